' Stand-in for the maker's TSSFL.Utility library, which can't be had here. InStrings does the
' real work; VerifyLicense stands in for the licence server and refuses every key.
Namespace TSSFL.Utility

    Public Module General

        ''' <summary>
        ''' True when str equals one of the items.
        ''' </summary>
        Public Function InStrings(str As String, items As String()) As Boolean
            Return Array.IndexOf(items, str) >= 0
        End Function

        ''' <summary>
        ''' The licence server's stand-in: every key is refused and no licence field is set.
        ''' </summary>
        Public Function VerifyLicense(key As String, product As String, ByRef company As String, ByRef user As String,
                                      ByRef type As String, ByRef pcs As String, ByRef expire As String) As String
            Return "ERR_KEY"
        End Function

    End Module

End Namespace
