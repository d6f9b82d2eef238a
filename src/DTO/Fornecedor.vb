' Plain data holder with type, document, two names and status, embedding one Endereco and one
' Contato.
Namespace DTO
Public Class Fornecedor
    Public Property cod As Integer
    Public Property ref As Integer
    Public Property tipo As String
    Public Property documento As String
    Public Property razao As String
    Public Property fantasia As String
    Public Property status As Integer
    ''' <summary>
    ''' As New gives each instance its own Endereco and Contato, so nested fields can be set
    ''' directly.
    ''' </summary>
    Public Property endereco As New Endereco
    Public Property contato As New Contato
    Public Property acao As Byte

End Class
End Namespace
