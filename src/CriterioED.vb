''' <summary>
''' Holds one criterion's data in public fields. The constructor sets every number to zero,
''' temAvaliacao to False and every string to String.Empty, so those fields start as non-Nothing
''' values. The codGddTipoDestino array is left as Nothing until a caller assigns it.
''' </summary>
Public Class CriterioED

    Public nroIntCritFisc As Integer
    Public descricao As String
    Public indHomologacaoCaf As String
    Public codGddTipoAvaliacao As Integer
    Public tpSituacao As Byte
    Public temAvaliacao As Boolean
    Public codGddTipoDestino() As Integer
    Public indRelatorioProcessoFisico As String
    Public naturezaInfracao As Integer

    Public Sub New()
        Me.nroIntCritFisc = 0
        Me.descricao = String.Empty
        Me.indHomologacaoCaf = String.Empty
        Me.codGddTipoAvaliacao = 0
        Me.tpSituacao = 0
        Me.temAvaliacao = False
        Me.indRelatorioProcessoFisico = String.Empty
        Me.naturezaInfracao = 0
    End Sub

End Class
