''' <summary>
''' Lets the forms load assemblies that ship embedded as resources of this library: the first
''' instance hooks AppDomain.AssemblyResolve, which then loads an assembly that cannot be found from
''' the resource whose name ends with its file name.
''' </summary>
Public Class EmbeddedAssemblyResolverClass

    Private Shared bolAngemeldet As Boolean = False

    Public Sub New()
        If Not bolAngemeldet Then
            bolAngemeldet = True
            AddHandler AppDomain.CurrentDomain.AssemblyResolve, AddressOf ResolveEmbeddedAssembly
        End If
    End Sub

    Private Shared Function ResolveEmbeddedAssembly(ByVal sender As Object, ByVal e As ResolveEventArgs) As Reflection.Assembly
        Dim asmAkt As Reflection.Assembly = GetType(EmbeddedAssemblyResolverClass).Assembly
        Dim strDatei As String = New Reflection.AssemblyName(e.Name).Name & ".dll"

        For Each strResource As String In asmAkt.GetManifestResourceNames()
            If strResource.EndsWith(strDatei, StringComparison.OrdinalIgnoreCase) Then
                Using stmResource As IO.Stream = asmAkt.GetManifestResourceStream(strResource)
                    Dim bytAssembly(CInt(stmResource.Length) - 1) As Byte
                    stmResource.Read(bytAssembly, 0, bytAssembly.Length)
                    Return Reflection.Assembly.Load(bytAssembly)
                End Using
            End If
        Next

        Return Nothing
    End Function

End Class
