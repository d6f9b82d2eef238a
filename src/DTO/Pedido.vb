' Holds one order record as plain auto-properties, linking an order to a customer and an employee.
Namespace DTO
Public Class Pedido
    Public Property cod() As Integer

    Public Property ref() As Integer

    Public Property loja() As Integer

    Public Property data() As Date

    Public Property tipo() As Integer

    ''' <summary>
    ''' Starts as a new Cliente when the Pedido is constructed, so it is not Nothing unless it is
    ''' reassigned; the same holds for funcionario.
    ''' </summary>
    Public Property cliente() As New Cliente

    Public Property total() As Double

    Public Property obs() As String

    Public Property status() As Integer

    Public Property funcionario() As New Funcionario

    Public Property acao() As Byte
End Class
End Namespace
