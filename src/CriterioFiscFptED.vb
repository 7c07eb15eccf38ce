' Holds one criterion record as six plain values behind matching read/write properties, with no
' validation, conversion or behaviour of its own. Callers fill and read it field by field. Its
' shape matches criterioFiscalizacaoHabED except that it has no download timestamp. Its fields are
' declared with Dim, which inside a class means Private.
Imports PRCAFLIB

Public Class CriterioFiscFptED

#Region "Atributos"

    Dim m_nroIntCritFiscFpt As Integer
    Dim m_descricao As String
    Dim m_indHomologacaoCaf As String
    ''' <summary>
    ''' Nullable, so an absent code stays distinct from zero. The Integer fields beside it read as 0
    ''' on a new instance.
    ''' </summary>
    Dim m_codGddTipoAvaliacao As Nullable(Of Short)
    Dim m_tpSituacao As Integer
    ''' <summary>
    ''' Plain Integer, so a criterion with no value here is indistinguishable from one whose value
    ''' is 0.
    ''' </summary>
    Dim m_codGddNaturezaInfr As Integer

#End Region

#Region "Propriedades"
    Public Property NroIntCritFiscFpt() As Integer
        Get
            Return m_nroIntCritFiscFpt
        End Get
        Set(value As Integer)
            m_nroIntCritFiscFpt = value
        End Set
    End Property
    Public Property Descricao() As String
        Get
            Return m_descricao
        End Get
        Set(value As String)
            m_descricao = value
        End Set
    End Property
    Public Property IndHomologacaoCaf() As String
        Get
            Return m_indHomologacaoCaf
        End Get
        Set(value As String)
            m_indHomologacaoCaf = value
        End Set
    End Property
    Public Property CodGddTipoAvaliacao() As Nullable(Of Short)
        Get
            Return m_codGddTipoAvaliacao
        End Get
        Set(value As Nullable(Of Short))
            m_codGddTipoAvaliacao = value
        End Set
    End Property
    Public Property TpSituacao() As Integer
        Get
            Return m_tpSituacao
        End Get
        Set(value As Integer)
            m_tpSituacao = value
        End Set
    End Property
    Public Property CodGddNaturezaInfr() As Integer
        Get
            Return m_codGddNaturezaInfr
        End Get
        Set(value As Integer)
            m_codGddNaturezaInfr = value
        End Set
    End Property
   
#End Region

End Class
