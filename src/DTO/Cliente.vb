' Declared Partial, so other declarations can add members to this same class.
Namespace DTO
Partial Public Class Cliente
    Public Property cod As Integer
    Public Property loja As Integer
    Public Property tipo As String
    Public Property documento As String
    Public Property nome As String
    Public Property apelido As String
    Public Property status As Integer
    ''' <summary>
    ''' Both endereco and contato are created with each instance and stay non-Nothing unless
    ''' reassigned.
    ''' </summary>
    Public Property endereco As New Endereco
    Public Property contato As New Contato
    Public Property nascimento As String
    Public Property acao As Byte
End Class
End Namespace
