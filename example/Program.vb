Imports InovarMais.Core
Imports InovarMais.Core.Extensions

''' <summary>
''' Shows each call of the library on picture files and enum member names given on the command line.
''' </summary>
Module Program
    ''' <summary>
    ''' Main returns 1 when the first two arguments are missing or do not parse as integers, and
    ''' otherwise returns 0 once it has handled every further argument in order.
    ''' </summary>
    Function Main(args As String()) As Integer
        Dim width, height As Integer
        ' OrElse short-circuits, so args.Length is checked before args(0) and args(1) are read,
        ' and a short argument list prints the usage line instead of throwing.
        If args.Length < 2 OrElse Not Integer.TryParse(args(0), width) OrElse Not Integer.TryParse(args(1), height) Then
            Console.WriteLine("Usage: Example WIDTH HEIGHT [picture file | MyResourcesImages member | MyResourcesIcons member]...")
            Return 1
        End If
        ' An existing file path takes precedence over a member name of MyResourcesImages, which in
        ' turn takes precedence over MyResourcesIcons.
        For Each item As String In args.Skip(2)
            If IO.File.Exists(item) Then
                Dim bytes As Byte() = IO.File.ReadAllBytes(item)
                Dim resized As Byte() = bytes.TryResizeImage(width, height)
                ' Nothing and an empty array are both reported as undecodable, which keeps them
                ' away from Describe, since Describe decodes the bytes again.
                If resized Is Nothing OrElse resized.Length = 0 Then
                    Console.WriteLine($"{item}: does not decode as a picture")
                Else
                    ' Each handle is opened twice, once with the bounds and once without, and the
                    ' stream Length shows how many bytes each one serves.
                    Console.WriteLine($"{item}: {bytes.Length} -> {resized.Length} bytes, {Describe(resized)}, written to {MyResources.GetTempPath(resized)}; handles serve {MyResources.GetImageHandlerFromBytes(bytes, width, height).Open().Length} bytes shrunk and {MyResources.GetImageHandlerFromBytes(bytes).Open().Length} as given")
                End If
            ElseIf [Enum].IsDefined(GetType(MyResourcesImages), item) Then
                ' IsDefined with a string matches member names exactly and is case-sensitive, so
                ' this Parse call does not fail.
                Dim image As MyResourcesImages = [Enum].Parse(GetType(MyResourcesImages), item)
                Dim shrunk As Byte() = MyResources.GetImageAsByte(image, width, height)
                ' GetImageAsByte without bounds gives the size of the whole embedded picture, set
                ' beside the shrunk copy.
                Console.WriteLine($"image {item}: {image.GetDescription()}, {MyResources.GetImageAsByte(image).Length} bytes, shrunk {shrunk.Length} bytes {Describe(shrunk)}; GetImageHandler serves {MyResources.GetImageHandler(image, width, height).Open().Length} bytes, GetImage opens {MyResources.GetImage(image).Open().Length}")
            ElseIf [Enum].IsDefined(GetType(MyResourcesIcons), item) Then
                Dim icon As MyResourcesIcons = [Enum].Parse(GetType(MyResourcesIcons), item)
                Console.WriteLine($"icon {item}: {icon.GetDescription()}, GetIcon opens {MyResources.GetIcon(icon).Open().Length} bytes")
            Else
                Console.WriteLine($"{item}: neither a picture file nor a member of MyResourcesImages or MyResourcesIcons")
            End If
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Describe reads the dimensions through the decoder but takes the format from the leading
    ''' signature bytes, and it throws on bytes that do not decode.
    ''' </summary>
    Private Function Describe(bytes As Byte()) As String
        Using picture As Drawing.Image = Drawing.Image.FromStream(New IO.MemoryStream(bytes))
            Return $"{Images.GetImageFormat(bytes)} {picture.Width}x{picture.Height}"
        End Using
    End Function
End Module
