' Plain data holder pairing numeric loja and status codes with their display names, plus open and
' close moments and a list of Movimentacao.
Namespace DTO
Public Class Caixa
    Public Property cod As Integer
    Public Property ref As Integer
    Public Property loja As Integer
    Public Property Loja_nome As String
    Public Property frente As String
    Public Property data_abrir As Date
    Public Property data_fechar As Date
    ''' <summary>
    ''' Date and DateTime are the same type here, so both pairs can hold a date and time.
    ''' </summary>
    Public Property hora_abrir As DateTime
    Public Property hora_fechar As DateTime
    Public Property status As Integer
    Public Property Status_nome As String
    ''' <summary>
    ''' Never initialized here, so it stays Nothing until a caller assigns a list.
    ''' </summary>
    Public Property movimentacoes As List(Of Movimentacao)

End Class
End Namespace
