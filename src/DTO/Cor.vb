' Plain data holder for a code, a reference, a name and acao.
Namespace DTO
Public Class Cor
    Public Property cod As Integer
    Public Property ref As Integer
    Public Property nome As String
    Public Property acao As Byte

End Class
End Namespace
