' Turns the enum members into Gizmox WebGUI resource handles or byte arrays, optionally shrinking
' images along the way. GetIcon and GetImage wrap the member's description text, used as a file
' name, in an AssemblyResourceHandle over this assembly. The byte path loads through
' EmbeddedResourceLoader, may pass through TryResizeImage, and is then wrapped in an
' ImageResourceHandle; a Nothing at any step makes the rest return Nothing. GetTempPath writes a
' byte array to a new temporary file.
Imports System.Runtime.CompilerServices
Imports InovarMais.Core
Imports InovarMais.Core.Extensions
Imports InovarMais.Core.Web


#Region "Funcoes Anexo - Validas também no InovarMais.Core"
Public Module Extensions
    <Extension()>
    Public Function TryResizeImage(image As Byte(), width As Integer, height As Integer) As Byte()
        ' Only data detected as PNG keeps its format; anything else, GIF included, is resized as
        ' JPEG.
        Dim format As Drawing.Imaging.ImageFormat = If(Images.GetImageFormat(image) = Images.MyImageFormat.Png, Drawing.Imaging.ImageFormat.Png, Drawing.Imaging.ImageFormat.Jpeg)
        Return TryResizeImage(image, width, height, format)
    End Function
    <Extension()>
    Public Function TryResizeImage(image As Byte(), width As Integer, height As Integer, format As Drawing.Imaging.ImageFormat) As Byte()
        ' Nothing or an empty array comes back unchanged without being decoded.
        If (Not image Is Nothing) AndAlso (image.Length > 0) Then
            Try
                Using s = New IO.MemoryStream(image)
                    Using imageFile As Drawing.Image = Drawing.Image.FromStream(s)
                        ' A limit of zero or less ignores that dimension, and images are only ever
                        ' shrunk. With width 400 and height 0, an 800x600 image is resized, while
                        ' a 300x200 one is returned as the original bytes.
                        If (width > 0 AndAlso imageFile.Width > width) OrElse (height > 0 AndAlso imageFile.Height > height) Then
                            image = Images.ResizeAs(s, format, width, height)
                        End If
                    End Using
                End Using

            Catch
                ' Undecodable data or a failing resize gives Nothing rather than the original
                ' bytes, so callers must check for it.
                image = Nothing
            End Try
        End If

        Return image
    End Function

End Module

#End Region

#Region "MyResources"
Public Class MyResources
    'Inicialização INOVAR
    Private Shared ass As System.Reflection.Assembly = Reflection.Assembly.GetExecutingAssembly()
    Public Shared Function GetIcon(icon As EmbeddedResources.MyResourcesIcons) As Gizmox.WebGUI.Common.Resources.AssemblyResourceHandle
        Return GetHandle(icon.GetDescription())
    End Function

    Public Shared Function GetImage(image As EmbeddedResources.MyResourcesImages) As Gizmox.WebGUI.Common.Resources.AssemblyResourceHandle
        Return GetHandle(image.GetDescription())
    End Function
    Public Shared Function GetImageAsByte(image As EmbeddedResources.MyResourcesImages) As Byte()
        Return EmbeddedResourceLoader.LoadEmbeddedBytes(image.GetDescription())
    End Function
    Public Shared Function GetImageAsByte(image As EmbeddedResources.MyResourcesImages, width As Integer, height As Integer) As Byte()
        Dim byt As Byte() = EmbeddedResourceLoader.LoadEmbeddedBytes(image.GetDescription())
        If byt Is Nothing Then Return Nothing
        Return byt.TryResizeImage(width, height)
    End Function
    ''' <summary>
    ''' Returns Nothing when GetImageAsByte gives Nothing or the resize fails, because
    ''' GetImageHandlerFromBytes checks both cases.
    ''' </summary>
    Public Shared Function GetImageHandler(image As EmbeddedResources.MyResourcesImages, width As Integer, height As Integer) As ImageResourceHandle
        Return GetImageHandlerFromBytes(GetImageAsByte(image), width, height)
    End Function

    Public Shared Function GetImageHandlerFromBytes(bytes As Byte(), width As Integer, height As Integer) As ImageResourceHandle
        If (bytes Is Nothing) Then Return Nothing
        Dim byt As Byte() = bytes.TryResizeImage(width, height)
        If byt Is Nothing Then Return Nothing
        Return New ImageResourceHandle(byt, "")
    End Function
    ''' <summary>
    ''' Wraps the bytes as they are, with no decoding or size check, so invalid image data is not
    ''' caught here.
    ''' </summary>
    Public Shared Function GetImageHandlerFromBytes(bytes As Byte()) As ImageResourceHandle
        If (bytes Is Nothing) Then Return Nothing
        Return New ImageResourceHandle(bytes, "")
    End Function
    Private Shared Function GetHandle(file As String) As Gizmox.WebGUI.Common.Resources.AssemblyResourceHandle
        Return New Gizmox.WebGUI.Common.Resources.AssemblyResourceHandle(ass, file)
    End Function
    ''' <summary>
    ''' Dado um array de bytes, cria um ficheiro temporario e retorna o path absoluto do ficheiro temporario
    ''' </summary>
    ''' <returns>String vazia em caso de excepção ou o caminho temporario ao criar ficheiro</returns>
    Public Shared Function GetTempPath(file As Byte()) As String
        Try
            ' GetTempFileName already creates an empty file, which WriteAllBytes then overwrites;
            ' nothing here deletes it afterwards.
            Dim tempFileName As String = IO.Path.GetTempFileName()
            IO.File.WriteAllBytes(tempFileName, file)
            GetTempPath = tempFileName
        Catch
            GetTempPath = ""
        End Try

    End Function
End Class
#End Region
