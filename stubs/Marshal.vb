' Stand-in for System.Runtime.InteropServices.Marshal.ReleaseComObject, which Mono refuses for
' every object that is not a COM object. Compiled into the program only off Windows, where the
' stand-in browser holds no COM reference: there is nothing to release.
Namespace Global.System.Runtime.InteropServices

    Friend Class Marshal

        ' The count of references left.
        Public Shared Function ReleaseComObject(ByVal o As Object) As Integer
            Return 0
        End Function

    End Class

End Namespace
