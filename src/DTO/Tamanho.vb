' Holds one size record with integer keys and a name as plain auto-properties.
Namespace DTO
Public Class Tamanho
    Public Property cod() As Integer

    Public Property ref() As Integer

    Public Property nome() As String

    Public Property acao() As Byte
End Class
End Namespace
