' Holds one operator record (login, password text, reminder, integer status) as plain
' auto-properties with no logic.
Namespace DTO
Public Class Operador
    Public Property cod() As Integer

    Public Property login() As String

    Public Property senha() As String

    Public Property lembrete() As String

    Public Property status() As Integer

    Public Property acao() As Byte
End Class
End Namespace
