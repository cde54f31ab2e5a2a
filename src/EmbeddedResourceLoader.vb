''' <summary>
''' Reads resources embedded in this assembly.
''' </summary>
Friend Class EmbeddedResourceLoader
    ''' <summary>
    ''' The bytes of the embedded resource of that name, or Nothing when there is none.
    ''' </summary>
    Public Shared Function LoadEmbeddedBytes(fileName As String) As Byte()
        Using stream As IO.Stream = GetType(EmbeddedResourceLoader).Assembly.GetManifestResourceStream(fileName)
            If stream Is Nothing Then Return Nothing
            Using bytes As New IO.MemoryStream()
                stream.CopyTo(bytes)
                Return bytes.ToArray()
            End Using
        End Using
    End Function
End Class
