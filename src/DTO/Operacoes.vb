Namespace DTO
''' <summary>
''' Holds values only. acao is a Byte, so it only takes 0 to 255.
''' </summary>
Public Class Operacoes
    Public Property cod() As Integer

    Public Property ref() As Integer

    Public Property nome() As String

    Public Property tipo() As String

    Public Property acao() As Byte
End Class
End Namespace
