' Stand-in for the maker's TorvatecFile2 library, which no registry serves. The program uses it to
' hide strings; this stand-in refuses both ways and never encodes or decodes anything.
Namespace Global.TorvatecFile2

    Public Class TorvatecFile2

        Public Function Encode(ByVal strText As String, ByVal strKey As String) As String
            Throw New NotSupportedException("TorvatecFile2 is not available on this machine.")
        End Function

        Public Function Decode(ByVal strText As String, ByVal strKey As String) As String
            Throw New NotSupportedException("TorvatecFile2 is not available on this machine.")
        End Function

    End Class

End Namespace
