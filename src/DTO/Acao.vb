' Plain data holder for a code, a reference, a name and a Byte acao.
Namespace DTO
Public Class Acao
#Region "Atributos"
    Public Property cod As Integer
    Public Property ref As Integer
    Public Property nome As String
    Public Property acao As Byte
#End Region

#Region "Enum"
    ''' <summary>
    ''' Members start at 1, so an unset value of 0 matches neither.
    ''' </summary>
    Enum PermissaoNegadaAcao
        alterarNome = 1
        excluir = 2
    End Enum
#End Region

End Class
End Namespace
