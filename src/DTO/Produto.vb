' Holds one product record as plain auto-properties: identifiers, stock levels, pricing figures
' and links to colour, size, complement and supplier objects.
Namespace DTO
Public Class Produto

    Public Property cod() As Integer

    Public Property ref() As String

    Public Property barras() As String

    Public Property produto() As String

    Public Property modelo() As String

    Public Property unidade() As String

    ''' <summary>
    ''' Stock levels are Decimal rather than Integer, so fractional quantities fit.
    ''' </summary>
    Public Property estminimo() As Decimal

    Public Property estatual() As Decimal

    ''' <summary>
    ''' Starts as a new Cor on construction, so it is never Nothing unless reassigned; tamanho,
    ''' complemento and fornecedor work the same way.
    ''' </summary>
    Public Property cor() As New Cor

    Public Property tamanho() As New Tamanho

    Public Property complemento() As New Complemento

    ''' <summary>
    ''' These are plain Integer values, not nested objects like cor or tamanho.
    ''' </summary>
    Public Property tecido() As Integer

    Public Property ferragem() As Integer

    Public Property dtcadastro() As Date

    Public Property dtatualizacao() As Date

    Public Property custo() As Decimal

    Public Property desconto() As Decimal

    Public Property ipi() As Decimal

    Public Property icms() As Decimal

    Public Property substri() As Decimal

    Public Property lucro() As Decimal

    Public Property venda() As Decimal

    Public Property fornecedor() As New Fornecedor

    Public Property status() As Integer

    Public Property entrega() As Integer

    Public Property acao() As Byte
End Class
End Namespace
