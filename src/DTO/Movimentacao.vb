' Plain data holder for a numbered item with a Produto, quantity, discount and total, linked to a
' Funcionario, a Venda and a caixa code.
Namespace DTO
Public Class Movimentacao
#Region "Atributos"
    Public Property cod As Integer
    Public Property ref As Integer
    Public Property loja As Integer
    Public Property data As Date
    Public Property hora As Date
    Public Property item As Integer
    ''' <summary>
    ''' As New creates a Produto, Funcionario and Venda for each instance, and the Funcionario adds
    ''' its own Cargo, Endereco and Contato.
    ''' </summary>
    Public Property produto As New Produto
    Public Property qtd As Decimal
    Public Property desconto As Decimal
    Public Property total As Decimal
    Public Property funcionario As New Funcionario
    Public Property venda As New Venda
    Public Property caixa As Integer
    Public Property acao As Byte
#End Region
End Class
End Namespace
