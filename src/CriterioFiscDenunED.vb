' Holds one Denun criterion row as plain properties: key, description, a CAF homologation
' indicator, an optional evaluation type, a situation code and the indRelFisc flag. Only
' indRelFisc has a preset value; the other fields start at their defaults.
Imports PRD1LibC
Imports PRCAFLIB
Public Class CriterioFiscDenunED

#Region " Declaracao de variaveis "

    Private m_nroIntCritFiscDenun As Integer
    Private m_descricao As String
    Private m_indHomologacaoCaf As String
    ''' <summary>
    ''' Nullable so an absent evaluation type stays Nothing, while the Integer situation code reads
    ''' 0 when unset.
    ''' </summary>
    Private m_codGddTipoAvaliacao As Nullable(Of Short)
    Private m_tpSituacao As Integer
    ''' <summary>
    ''' Starts as "N", so a new instance reports "N" until a caller assigns another value; the
    ''' setter accepts any string, including Nothing.
    ''' </summary>
    Private m_indRelFisc As String = "N"

#End Region


#Region " Propriedades "

    Public Property NroIntCritFiscDenun() As Integer
        Get
            Return m_nroIntCritFiscDenun
        End Get
        Set(ByVal Value As Integer)
            m_nroIntCritFiscDenun = Value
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

    Public Property indRelFisc() As String
        Get
            Return m_indRelFisc
        End Get
        Set(value As String)
            m_indRelFisc = value
        End Set
    End Property

#End Region

End Class
