' Plain data holder with auto-implemented properties and no logic of its own.
Namespace DTO
Public Class Cargo
    Public Property cod As Integer
    Public Property ref As Integer
    Public Property nome As String
    Public Property comissao As String
    Public Property acao As Byte
End Class
End Namespace
