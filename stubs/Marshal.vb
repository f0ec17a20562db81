' Stand-in for System.Runtime.InteropServices.Marshal off Windows, ReleaseComObject only (the one
' member the code calls). The Excel stand-in is plain managed objects, not COM, so there is no
' reference count to release; Mono's own Marshal would throw ArgumentException for them.
' Declared in the program's source, this class wins over the framework's Marshal; every other type
' of System.Runtime.InteropServices (ProgId, COMException, ...) stays the framework's.
Namespace Global.System.Runtime.InteropServices

    Public NotInheritable Class Marshal

        Private Sub New()
        End Sub

        ''' <summary>Releases nothing and returns 0, the count COM gives once the last reference is gone.</summary>
        Public Shared Function ReleaseComObject(ByVal o As Object) As Integer
            If o Is Nothing Then Throw New NullReferenceException()
            Return 0
        End Function
    End Class
End Namespace
