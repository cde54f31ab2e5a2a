''' <summary>
''' Tells picture formats apart and resizes pictures.
''' </summary>
Public Class Images
    Public Enum MyImageFormat
        ''' <summary>
        ''' None of the formats below.
        ''' </summary>
        Unknown
        Png
        Jpeg
        Gif
        Ico
    End Enum

    ''' <summary>
    ''' The format named by the leading signature bytes; Unknown for Nothing or too few bytes.
    ''' </summary>
    Public Shared Function GetImageFormat(bytes As Byte()) As MyImageFormat
        If StartsWith(bytes, &H89, &H50, &H4E, &H47, &HD, &HA, &H1A, &HA) Then Return MyImageFormat.Png
        If StartsWith(bytes, &HFF, &HD8, &HFF) Then Return MyImageFormat.Jpeg
        If StartsWith(bytes, &H47, &H49, &H46, &H38) Then Return MyImageFormat.Gif
        If StartsWith(bytes, 0, 0, 1, 0) Then Return MyImageFormat.Ico
        Return MyImageFormat.Unknown
    End Function

    Private Shared Function StartsWith(bytes As Byte(), ParamArray signature As Byte()) As Boolean
        If bytes Is Nothing OrElse bytes.Length < signature.Length Then Return False
        For i As Integer = 0 To signature.Length - 1
            If bytes(i) <> signature(i) Then Return False
        Next
        Return True
    End Function

    ''' <summary>
    ''' Decodes the picture from the start of the stream, scales it to fit inside width x height
    ''' keeping its proportions (0 or less is no limit on that side) and encodes it in format.
    ''' </summary>
    Public Shared Function ResizeAs(stream As IO.Stream, format As Drawing.Imaging.ImageFormat, width As Integer, height As Integer) As Byte()
        stream.Position = 0
        Using picture As Drawing.Image = Drawing.Image.FromStream(stream)
            Dim scale As Double = 1
            If width > 0 Then scale = width / picture.Width
            If height > 0 AndAlso (width <= 0 OrElse height / picture.Height < scale) Then scale = height / picture.Height
            Dim size As New Drawing.Size(Math.Max(1, CInt(Math.Round(picture.Width * scale))), Math.Max(1, CInt(Math.Round(picture.Height * scale))))
            Using resized As New Drawing.Bitmap(picture, size), output As New IO.MemoryStream()
                resized.Save(output, format)
                Return output.ToArray()
            End Using
        End Using
    End Function
End Class
