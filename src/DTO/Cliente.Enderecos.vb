' Partial Cliente declaration adding a reference, two names, rg and an address list.
Namespace DTO
Partial Public Class Cliente
#Region "Atributos"
    Public Property ref As Integer
    Public Property razao As String
    Public Property fantasia As String
    Public Property rg As String
    Public Property enderecos As List(Of Endereco)
#End Region

#Region "Construtor"
    Public Sub New()
        ' An empty list lets callers add addresses without a Nothing check.
        enderecos = New List(Of Endereco)
    End Sub
#End Region

End Class
End Namespace
