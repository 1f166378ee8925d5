' The program's hidden strings and numbers are not part of this source. These classes hold only
' the members the code calls and restore nothing: every string is "" and every number is 0.
Friend NotInheritable Class ResourceStrings
    Public Shared Function GetString(id As Integer) As String
        Return ""
    End Function
End Class

Friend NotInheritable Class StringConstants
    Public Shared Function GetString(id As Integer) As String
        Return ""
    End Function
End Class

Friend NotInheritable Class NumericConstants
    Public Shared Function GetValue(id As Integer) As Integer
        Return 0
    End Function
End Class

Friend NotInheritable Class ConnectionTypeProvider
    Public Shared Function GetValue(id As Integer) As Integer
        Return 0
    End Function
End Class
