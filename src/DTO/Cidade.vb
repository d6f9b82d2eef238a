' Plain data holder for a loja, a postal address and three owner codes, without the cod, status
' and acao that Endereco has.
Namespace DTO
Public Class Cidade
    Public Property loja As Integer
    ''' <summary>
    ''' As an Integer, cep does not keep leading zeros.
    ''' </summary>
    Public Property cep As Integer
    Public Property logradouro As String
    Public Property numero As Integer
    Public Property complemento As String
    Public Property bairro As String
    Public Property cidade As String
    Public Property uf As String
    Public Property tipo As String
    Public Property codCliente As Integer
    Public Property codFornecedor As Integer
    Public Property codFuncionario As Integer

End Class
End Namespace
