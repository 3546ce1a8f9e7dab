''' <summary>
''' Keeps a user name and password in module-level fields that any code in the program can read or
''' assign.
''' </summary>
Public Module UserInfo
    Public UserName As String
    Public PassWord As String
End Module
