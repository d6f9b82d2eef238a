' Holds one sale record as plain auto-properties, with payment amounts kept as Decimal.
Namespace DTO
Public Class Venda
    Public Property cod() As Integer

    Public Property ref() As Integer

    Public Property loja() As Integer

    Public Property data() As Date

    ''' <summary>
    ''' Holds a full Date value just as data does, so date and time are stored in separate fields.
    ''' </summary>
    Public Property hora() As Date

    Public Property pago() As Decimal

    ''' <summary>
    ''' Starts as a new Forma on construction, so it is not Nothing unless reassigned.
    ''' </summary>
    Public Property forma() As New Forma

    Public Property desconto() As Decimal

    Public Property caixa() As Integer

    Public Property referencia() As Integer

    Public Property troco() As Decimal

    Public Property acao() As Byte
End Class
End Namespace
