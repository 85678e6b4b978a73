' Stand-in for the maker's licence server, which cannot be had here. It refuses every key and
' every cached licence, so the program stays a trial version; it makes no key.
Namespace TSSFL

    Public Module LicenseServer
        Public Function Verify(ByVal key As String, ByVal product As String, ByRef company As String, ByRef user As String, ByRef type As String, ByRef pcs As String, ByRef expire As String) As String
            Return "ERR_KEY"
        End Function

        Public Function VerifyCached(ByVal cache As String, ByRef company As String, ByRef user As String, ByRef type As String, ByRef pcs As String, ByRef expire As String) As String
            Return "ERR_KEY"
        End Function
    End Module

End Namespace
