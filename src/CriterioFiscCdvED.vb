' Holds one Cdv criterion row as plain properties: key, description, a CAF homologation indicator
' as text, an optional evaluation type, a situation code and a nature code. Nothing is validated
' or derived.
Imports PRD1LibC
Imports PRCAFLIB
Public Class CriterioFiscCdvED
#Region " Declaracao de variaveis "

    Private m_nroIntCritFiscCdv As Integer
    Private m_descricao As String
    Private m_indHomologacaoCaf As String
    ''' <summary>
    ''' The only nullable member; the Integer fields read 0 when unassigned.
    ''' </summary>
    Private m_codGddTipoAvaliacao As Nullable(Of Short)
    ''' <summary>
    ''' A plain Integer here, while the Creden criterion class keeps its situation code as
    ''' Nullable(Of Integer), so code that copies between them must handle Nothing.
    ''' </summary>
    Private m_tpSituacao As Integer
    Private m_codGddNaturezaInfr As Integer

#End Region

#Region " Propriedades "

    Public Property NroIntCritFiscCdv() As Integer
        Get
            Return m_nroIntCritFiscCdv
        End Get
        Set(ByVal Value As Integer)
            m_nroIntCritFiscCdv = Value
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
