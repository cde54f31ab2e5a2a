Imports InovarMais.Core

''' <summary>
''' The library's calls, made as a web application makes them, then the rules they rest on.
''' </summary>
Public Class MyResourcesTests
    ''' <summary>
    ''' Picture builds a blank bitmap in the requested format, giving input whose dimensions and
    ''' signature are known.
    ''' </summary>
    Private Shared Function Picture(width As Integer, height As Integer, format As Drawing.Imaging.ImageFormat) As Byte()
        Using bitmap As New Drawing.Bitmap(width, height), stream As New IO.MemoryStream()
            bitmap.Save(stream, format)
            Return stream.ToArray()
        End Using
    End Function

    ''' <summary>
    ''' SizeOf throws when the bytes do not decode, and Decodes relies on that.
    ''' </summary>
    Private Shared Function SizeOf(bytes As Byte()) As Drawing.Size
        Using picture As Drawing.Image = Drawing.Image.FromStream(New IO.MemoryStream(bytes))
            Return picture.Size
        End Using
    End Function

    ''' <summary>
    ''' Served passes Nothing through, so a handle that opens no resource gives Nothing rather than
    ''' an exception.
    ''' </summary>
    Private Shared Function Served(stream As IO.Stream) As Byte()
        If stream Is Nothing Then Return Nothing
        Using bytes As New IO.MemoryStream()
            stream.CopyTo(bytes)
            Return bytes.ToArray()
        End Using
    End Function

    <Fact>
    Public Sub TryResizeImage_ShrinksToFitInsideTheBounds()
        Dim png As Byte() = Picture(800, 600, Drawing.Imaging.ImageFormat.Png)
        ' With a width of 200 and no height limit, the scale is 200/800 = 0.25, so 800x600 becomes
        ' 200x150.
        Assert.Equal(New Drawing.Size(200, 150), SizeOf(Extensions.TryResizeImage(png, 200, 0)))
        ' The width bound is the tighter one, since 100/800 = 0.125 is below 100/600 ≈ 0.167, so
        ' the result is 100x75. The requested format shows up as a JPEG signature.
        Dim jpeg As Byte() = Extensions.TryResizeImage(png, 100, 100, Drawing.Imaging.ImageFormat.Jpeg)
        Assert.Equal(New Drawing.Size(100, 75), SizeOf(jpeg))
        Assert.Equal(Images.MyImageFormat.Jpeg, Images.GetImageFormat(jpeg))
    End Sub

    <Fact>
    Public Sub GetIconAndGetImage_HandlesServeTheEmbeddedFileTheDescriptionNames()
        Assert.Equal(Images.MyImageFormat.Ico, Images.GetImageFormat(Served(MyResources.GetIcon(MyResourcesIcons.Inovar).Open())))
        Dim image As Byte() = Served(MyResources.GetImage(MyResourcesImages.MsgCritical).Open())
        Assert.Equal(Images.MyImageFormat.Jpeg, Images.GetImageFormat(image))
        ' The bytes the image handle serves must equal what GetImageAsByte returns for the same
        ' member.
        Assert.Equal(MyResources.GetImageAsByte(MyResourcesImages.MsgCritical), image)
    End Sub

    <Fact>
    Public Sub GetImageAsByte_GivesTheEmbeddedPictureWholeOrShrunk()
        Assert.Equal(New Drawing.Size(32, 32), SizeOf(MyResources.GetImageAsByte(MyResourcesImages.two_computers)))
        Dim shrunk As Byte() = MyResources.GetImageAsByte(MyResourcesImages.two_computers, 16, 0)
        ' The embedded picture is 32x32, and a width of 16 with no height limit halves both sides.
        Assert.Equal(New Drawing.Size(16, 16), SizeOf(shrunk))
        Assert.Equal(Images.MyImageFormat.Jpeg, Images.GetImageFormat(shrunk))
    End Sub

    <Fact>
    Public Sub GetImageHandler_ServesThePictureShrunkOrAsGiven()
        Assert.Equal(New Drawing.Size(16, 16), SizeOf(Served(MyResources.GetImageHandler(MyResourcesImages.ImgAlunos, 16, 16).Open())))
        Dim png As Byte() = Picture(800, 600, Drawing.Imaging.ImageFormat.Png)
        Assert.Equal(New Drawing.Size(200, 150), SizeOf(Served(MyResources.GetImageHandlerFromBytes(png, 200, 0).Open())))
        ' Without bounds, the handle serves the given bytes unchanged.
        Assert.Equal(png, Served(MyResources.GetImageHandlerFromBytes(png).Open()))
    End Sub

    <Fact>
    Public Sub GetImageHandlerFromBytes_NothingOnlyForNothingOrUndecodableBytes()
        ' Nothing and undecodable bytes give no handle, while an empty array still gives a handle
        ' that serves zero bytes.
        Assert.Null(MyResources.GetImageHandlerFromBytes(Nothing, 10, 10))
        Assert.Null(MyResources.GetImageHandlerFromBytes(Nothing))
        Assert.Null(MyResources.GetImageHandlerFromBytes(New Byte() {1, 2, 3}, 10, 10))
        Assert.Empty(Served(MyResources.GetImageHandlerFromBytes(New Byte() {}, 10, 10).Open()))
    End Sub

    <Fact>
    Public Sub GetTempPath_WritesTheBytesToANewFileOrGivesEmpty()
        Dim path As String = MyResources.GetTempPath(New Byte() {1, 2, 3})
        Try
            Assert.Equal(New Byte() {1, 2, 3}, IO.File.ReadAllBytes(path))
        Finally
            ' Finally deletes the temporary file even when the assertion fails.
            IO.File.Delete(path)
        End Try
        Assert.Equal("", MyResources.GetTempPath(Nothing))
    End Sub

    <Fact>
    Public Sub TryResizeImage_KeepsPngAndWritesOtherFormatsAsJpeg()
        ' PNG input stays PNG, while GIF input comes back as JPEG.
        Assert.Equal(Images.MyImageFormat.Png, Images.GetImageFormat(Extensions.TryResizeImage(Picture(64, 64, Drawing.Imaging.ImageFormat.Png), 32, 32)))
        Assert.Equal(Images.MyImageFormat.Jpeg, Images.GetImageFormat(Extensions.TryResizeImage(Picture(64, 64, Drawing.Imaging.ImageFormat.Gif), 32, 32)))
    End Sub

    <Fact>
    Public Sub TryResizeImage_OnlyShrinksAndTakesZeroOrLessAsNoLimit()
        Dim small As Byte() = Picture(150, 100, Drawing.Imaging.ImageFormat.Png)
        ' Assert.Same checks identity. A 150x100 picture already fits 200x200, so the same array
        ' comes back without being encoded again, and 0 and -1 both mean no limit.
        Assert.Same(small, Extensions.TryResizeImage(small, 200, 200))
        Dim large As Byte() = Picture(800, 600, Drawing.Imaging.ImageFormat.Png)
        Assert.Same(large, Extensions.TryResizeImage(large, 0, -1))
        ' A height of 300 alone gives a scale of 300/600 = 0.5, so the result is 400x300.
        Assert.Equal(New Drawing.Size(400, 300), SizeOf(Extensions.TryResizeImage(large, 0, 300)))
    End Sub

    <Fact>
    Public Sub TryResizeImage_GivesNothingAndEmptyBackAndNothingForUndecodableBytes()
        Dim empty As Byte() = {}
        ' The empty array comes back as the same instance. Nothing gives Nothing with or without a
        ' format, and five arbitrary bytes give Nothing instead of an exception.
        Assert.Same(empty, Extensions.TryResizeImage(empty, 10, 10))
        Assert.Null(Extensions.TryResizeImage(Nothing, 10, 10))
        Assert.Null(Extensions.TryResizeImage(Nothing, 10, 10, Drawing.Imaging.ImageFormat.Png))
        Assert.Null(Extensions.TryResizeImage(New Byte() {1, 2, 3, 4, 5}, 10, 10))
    End Sub

    <Fact>
    Public Sub GetImageFormat_ReadsTheLeadingSignature()
        ' Each signature is followed by extra bytes, since only the prefix is compared.
        Assert.Equal(Images.MyImageFormat.Png, Images.GetImageFormat(New Byte() {&H89, &H50, &H4E, &H47, &HD, &HA, &H1A, &HA, 0}))
        Assert.Equal(Images.MyImageFormat.Jpeg, Images.GetImageFormat(New Byte() {&HFF, &HD8, &HFF, &HE0}))
        Assert.Equal(Images.MyImageFormat.Gif, Images.GetImageFormat(New Byte() {&H47, &H49, &H46, &H38, &H39, &H61}))
        Assert.Equal(Images.MyImageFormat.Ico, Images.GetImageFormat(New Byte() {0, 0, 1, 0, 1, 0}))
        Assert.Equal(Images.MyImageFormat.Unknown, Images.GetImageFormat(New Byte() {&H42, &H4D, 0, 0}))
        ' Two bytes are fewer than the eight-byte PNG signature, so the result is Unknown even
        ' though they match its start.
        Assert.Equal(Images.MyImageFormat.Unknown, Images.GetImageFormat(New Byte() {&H89, &H50}))
        Assert.Equal(Images.MyImageFormat.Unknown, Images.GetImageFormat(Nothing))
    End Sub

    <Fact>
    Public Sub EveryEnumMember_LoadsToBytesThatDecode()
        ' Failing member names are collected rather than asserted one by one, so a single run
        ' reports every member that fails.
        Dim failed As New List(Of String)
        For Each image As MyResourcesImages In [Enum].GetValues(GetType(MyResourcesImages))
            If Not Decodes(MyResources.GetImageAsByte(image)) Then failed.Add(image.ToString())
        Next
        For Each icon As MyResourcesIcons In [Enum].GetValues(GetType(MyResourcesIcons))
            If Not Decodes(Served(MyResources.GetIcon(icon).Open())) Then failed.Add(icon.ToString())
        Next
        Assert.Empty(failed)
    End Sub

    ''' <summary>
    ''' Any exception from SizeOf counts as failure, including the one raised when a missing
    ''' resource leaves bytes as Nothing.
    ''' </summary>
    Private Shared Function Decodes(bytes As Byte()) As Boolean
        Try
            SizeOf(bytes)
            Return True
        Catch
            Return False
        End Try
    End Function
End Class
