Namespace Web
    ''' <summary>
    ''' A handle that serves picture bytes held in memory to a page.
    ''' </summary>
    Public Class ImageResourceHandle
        Private ReadOnly _bytes As Byte()

        ''' <param name="name">The name a page sees; nothing here reads it.</param>
        Public Sub New(bytes As Byte(), name As String)
            _bytes = bytes
        End Sub

        ''' <summary>
        ''' Opens the bytes that the handle serves.
        ''' </summary>
        Public Function Open() As IO.Stream
            Return New IO.MemoryStream(_bytes, False)
        End Function
    End Class
End Namespace
