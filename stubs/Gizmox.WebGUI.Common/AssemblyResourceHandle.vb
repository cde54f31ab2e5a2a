' Stand-in for the Visual WebGUI web framework, which no registry serves: only the resource handle
' that this library builds, so that its code runs and the file a handle names can be seen.
Namespace Resources
    ''' <summary>
    ''' A handle on a file embedded in an assembly, served when a page asks for it.
    ''' </summary>
    Public Class AssemblyResourceHandle
        Private ReadOnly _assembly As Reflection.Assembly
        Private ReadOnly _fileName As String

        Public Sub New(assembly As Reflection.Assembly, fileName As String)
            _assembly = assembly
            _fileName = fileName
        End Sub

        ''' <summary>
        ''' Opens the named resource from the assembly, as the framework does when a page asks
        ''' for it; Nothing when the assembly holds no resource of that name.
        ''' </summary>
        Public Function Open() As IO.Stream
            Return _assembly.GetManifestResourceStream(_fileName)
        End Function
    End Class
End Namespace
