' Plain data holder for a code, reference, name, taxa text and acao.
Namespace DTO
Public Class Forma
    Public Property cod As Integer
    Public Property ref As Integer
    Public Property nome As String
    Public Property taxa As String
    Public Property acao As Byte

End Class
End Namespace
