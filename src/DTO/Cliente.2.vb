Namespace DTO
Public Class Cliente
#Region "Atributos"
    Public Property cod As Integer
    Public Property ref As Integer
    Public Property tipo As String
    Public Property documento As String
    Public Property razao As String
    Public Property fantasia As String
    Public Property rg As String
    ''' <summary>
    ''' The constructor leaves this Nothing, unlike enderecos.
    ''' </summary>
    Public Property contato As Contato
    Public Property status As Integer
    Public Property enderecos As List(Of Endereco)
    Public Property acao As Byte
#End Region

#Region "Construtor"
    ''' <summary>
    ''' Starts enderecos empty so callers can Add without a null check.
    ''' </summary>
    Public Sub New()
        enderecos = New List(Of Endereco)
    End Sub
#End Region

End Class
End Namespace
