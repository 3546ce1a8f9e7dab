' Serializable entry types: Sun_Dir holds only a name, and Sun_File holds a name plus its bytes.
' Each constructor sets isFile, so code can tell the two apart through Father.
Option Strict On
Public Module Mod_Zip
    <Serializable()> _
    Public Class Father
        Property Name As String
        Property isFile As Boolean
    End Class

    <Serializable()> _
    Public Class Sun_Dir
        Inherits Father
        Sub New(Name As String)
            Me.Name = Name
            isFile = False
        End Sub
    End Class

    <Serializable()> _
    Public Class Sun_File
        Inherits Father
        Public data() As Byte
        Sub New(Name As String, data() As Byte)
            Me.Name = Name
            Me.data = data
            isFile = True
        End Sub
    End Class
End Module
