' Plain data holder; valor is Decimal, which avoids binary floating-point rounding.
Namespace DTO
Public Class Complemento
    Public Property cod As Integer
    Public Property ref As Integer
    Public Property nome As String
    Public Property valor As Decimal
    Public Property acao As Byte
End Class
End Namespace
