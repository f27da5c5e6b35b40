Module mdlFunctions
    ''' <summary>A database value, with DBNull as Nothing (so it compares equal to 0 and to "").</summary>
    Public Function CheckNull(ByVal objValue As Object) As Object
        Return If(IsDBNull(objValue), Nothing, objValue)
    End Function
    Public Function CheckNullToStr(ByVal objValue As Object) As String
        Return If(IsDBNull(objValue), "", CStr(objValue))
    End Function
    Public Function CheckNullToZero(ByVal objValue As Object) As Integer
        Return If(IsDBNull(objValue), 0, CInt(objValue))
    End Function
End Module
