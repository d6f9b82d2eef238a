' Plain data holder for contact channels, tied to an owner through one of three code fields, with
' status and a Byte acao.
Namespace DTO
Public Class Contato
    Public Property cod As Integer
    Public Property loja As Integer
    Public Property representante As String
    Public Property email As String
    Public Property telefone As String
    Public Property celular As String
    Public Property fax As String
    ''' <summary>
    ''' Each owner code is 0 when not set.
    ''' </summary>
    Public Property codCliente As Integer
    Public Property codFornecedor As Integer
    Public Property codFuncionario As Integer
    Public Property status As Integer
    Public Property acao As Byte

End Class
End Namespace
