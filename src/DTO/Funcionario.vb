' Plain data holder for a person with documents, names, salary, two dates, status and acao,
' embedding one Cargo, Endereco and Contato.
Namespace DTO
Public Class Funcionario
#Region "Atributos"
    Public Property cod As Integer
    Public Property ref As Integer
    Public Property loja As Integer
    Public Property cpf As String
    Public Property rg As String
    Public Property nome As String
    Public Property apelido As String
    ''' <summary>
    ''' As New makes a fresh Cargo, Endereco and Contato for each instance, so none start as
    ''' Nothing.
    ''' </summary>
    Public Property cargo As New Cargo
    Public Property salario As Decimal
    Public Property admissao As Date
    ''' <summary>
    ''' A Date defaults to its minimum value, so an unset demissao is never Nothing.
    ''' </summary>
    Public Property demissao As Date
    Public Property endereco As New Endereco
    Public Property contato As New Contato
    Public Property status As Integer
    Public Property acao As Byte
#End Region

#Region "Construtor"
    Public Sub New()

    End Sub
#End Region
End Class
End Namespace
