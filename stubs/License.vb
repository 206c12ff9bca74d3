' Stand-in for the licence check. The real key scheme cannot be had, so this refuses every code:
' no code, setting or start passes it.
Namespace Global.Helpers

    Public Module License

        Public Function checkLicense(code As String) As Boolean
            Return False
        End Function

    End Module

End Namespace
