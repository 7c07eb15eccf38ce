' Holds one Crd criterion row as plain properties: key, description, two text indicators, an
' optional evaluation type, a situation code, a download time and a nature code. These are the
' values that CrdTipoDestinoCriterioED rows reference through NroIntCritFiscCrd.
Imports PRD1LibC
Imports PRCAFLIB
Public Class CriterioFiscalizacaoCrdED
#Region " Declaracao de variaveis "

    Private m_nroIntCritFiscCrd As Integer
    Private m_descricao As String
    Private m_indHomologacaoCaf As String
    ''' <summary>
    ''' Kept as free text like IndHomologacaoCaf; no allowed values are enforced, and it starts as
    ''' Nothing rather than any preset value.
    ''' </summary>
    Private m_indRelatorioProcessoFisico As String
    Private m_codGddTipoAvaliacao As Nullable(Of Short)
    Private m_tpSituacao As Integer
    ''' <summary>
    ''' Not nullable; an unset download time reads Date.MinValue.
    ''' </summary>
    Private m_dthDownload As Date
    ''' <summary>
    ''' Plain Integer, so an unset nature code reads 0; the Cdv criterion class uses the same type
    ''' for its matching field.
    ''' </summary>
    Private m_codGddNaturezaInfr As Integer

#End Region

#Region " Propriedades "

    Public Property NroIntCritFiscCrd() As Integer
        Get
            Return m_nroIntCritFiscCrd
        End Get
        Set(ByVal Value As Integer)
            m_nroIntCritFiscCrd = Value
        End Set
    End Property
    Public Property Descricao() As String
        Get
            Return m_descricao
        End Get
        Set(ByVal Value As String)
            m_descricao = Value
        End Set
    End Property
    Public Property IndHomologacaoCaf() As String
        Get
            Return m_indHomologacaoCaf
        End Get
        Set(ByVal Value As String)
            m_indHomologacaoCaf = Value
        End Set
    End Property
    Public Property indRelatorioProcessoFisico() As String
        Get
            Return m_indRelatorioProcessoFisico
        End Get
        Set(value As String)
            m_indRelatorioProcessoFisico = value
        End Set
    End Property
    Public Property CodGddTipoAvaliacao() As Nullable(Of Short)
        Get
            Return m_codGddTipoAvaliacao
        End Get
        Set(ByVal Value As Nullable(Of Short))
            m_codGddTipoAvaliacao = Value
        End Set
    End Property
    Public Property TpSituacao() As Integer
        Get
            Return m_tpSituacao
        End Get
        Set(ByVal Value As Integer)
            m_tpSituacao = Value
        End Set
    End Property
    Public Property DthDownload() As Date
        Get
            Return m_dthDownload
        End Get
        Set(ByVal Value As Date)
            m_dthDownload = Value
        End Set
    End Property
    Public Property CodGddNaturezaInfr() As Integer
        Get
            Return m_codGddNaturezaInfr
        End Get
        Set(ByVal Value As Integer)
            m_codGddNaturezaInfr = Value
        End Set
    End Property
#End Region

End Class
