' Plain data holder whose nested objects are created along with it.
Namespace DTO
Public Class Carrinho
    Public Property cod As Integer
    Public Property data As Date
    Public Property hora As Date
    Public Property item As Integer
    ''' <summary>
    ''' Both produto and funcionario get a fresh instance per object, so their members can be set
    ''' without a Nothing check.
    ''' </summary>
    Public Property produto As New Produto
    Public Property desconto As Decimal
    Public Property qtd As Decimal
    Public Property total As Decimal
    Public Property funcionario As New Funcionario
    Public Property caixa As Integer
    Public Property acao As Byte
End Class
End Namespace
