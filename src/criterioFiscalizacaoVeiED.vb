''' <summary>
''' Holds one criterion row: NroIntCritFiscVei, Descricao, an IndHomologacaoCaf string, the codes
''' CodGddTipoAvaliacao and CodGddNaturezaInfr, a nullable TpSituacao and a download timestamp, each
''' as a plain property with no logic.
''' </summary>
Public Class criterioFiscalizacaoVeiED
    ''' <summary>
    ''' VeiTipoDestinoCriterioED and VeiTipoProcessoCriterioED have a property with this name, but
    ''' nothing here makes the values match.
    ''' </summary>
    Private m_nroIntCritFiscVei As Integer
    Public Property NroIntCritFiscVei() As Integer
        Get
            Return m_nroIntCritFiscVei
        End Get
        Set(ByVal value As Integer)
            m_nroIntCritFiscVei = value
        End Set
    End Property

    Private m_descricao As String
    Public Property Descricao() As String
        Get
            Return m_descricao
        End Get
        Set(ByVal value As String)
            m_descricao = value
        End Set
    End Property

    ''' <summary>
    ''' A String rather than a Boolean, so its allowed values are not fixed here.
    ''' </summary>
    Private m_indHomologacaoCaf As String
    Public Property IndHomologacaoCaf() As String
        Get
            Return m_indHomologacaoCaf
        End Get
        Set(ByVal value As String)
            m_indHomologacaoCaf = value
        End Set
    End Property

    ''' <summary>
    ''' Nullable(Of Int16), so an unset CodGddTipoAvaliacao is empty rather than 0.
    ''' </summary>
    Private m_codGddTipoAvaliacao As Nullable(Of Int16)
    Public Property CodGddTipoAvaliacao() As Nullable(Of Int16)
        Get
            Return m_codGddTipoAvaliacao
        End Get
        Set(ByVal value As Nullable(Of Int16))
            m_codGddTipoAvaliacao = value
        End Set
    End Property

    ''' <summary>
    ''' Nullable here, while TipoProcessoCriterioCdv, TipoProcessoCriterioFpt,
    ''' VeiTipoProcessoCriterioED and SubCriterioFiscED keep TpSituacao as a plain Integer, so code
    ''' that copies between them must handle the empty case.
    ''' </summary>
    Private m_tpSituacao As Nullable(Of Integer)
    Public Property TpSituacao() As Nullable(Of Integer)
        Get
            Return m_tpSituacao
        End Get
        Set(ByVal value As Nullable(Of Integer))
            m_tpSituacao = value
        End Set
    End Property

    ''' <summary>
    ''' A DateTime that starts at DateTime.MinValue when it is never assigned.
    ''' </summary>
    Private m_dthDownload As DateTime
    Public Property DthDownload() As DateTime
        Get
            Return m_dthDownload
        End Get
        Set(ByVal value As DateTime)
            m_dthDownload = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike CodGddTipoAvaliacao, this code is a non-nullable Integer, so an unset value reads as
    ''' 0.
    ''' </summary>
    Private m_codGddNaturezaInfr As Integer
    Public Property CodGddNaturezaInfr() As Integer
        Get
            Return m_codGddNaturezaInfr
        End Get
        Set(ByVal value As Integer)
            m_codGddNaturezaInfr = value
        End Set
    End Property

End Class
