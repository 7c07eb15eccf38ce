' Holds one Creden criterion row as plain properties: key, description, optional evaluation type,
' situation, item and two further codes, a CAF homologation indicator as text and a download time.
' Most codes are nullable, so values absent in the source can stay Nothing. Option Explicit On
' requires every variable in this file to be declared.
Option Explicit On
Imports System.Data.OleDb
Imports PRD1LibC
Imports PRCAFLIB
Public Class CriterioFiscCredenED

#Region " Declaracao de variaveis "

    Private m_nroIntCritFiscCreden As Integer
    Private m_descricao As String
    Private m_codGddTipoAvaliacao As Nullable(Of Short)
    ''' <summary>
    ''' Nullable here, unlike the Integer situation code in the Cdv, Denun and Crd criterion
    ''' classes.
    ''' </summary>
    Private m_tpSituacao As Nullable(Of Integer)
    Private m_nroIntItemCreden As Nullable(Of Integer)
    ''' <summary>
    ''' TpProfisKgid206 and TpCredenKgid213 are stored exactly as given; no range is enforced.
    ''' </summary>
    Private m_tpProfisKgid206 As Nullable(Of Integer)
    Private m_tpCredenKgid213 As Nullable(Of Integer)
    Private m_indHomologacaoCaf As String
    ''' <summary>
    ''' Not nullable; an instance that was never downloaded keeps Date.MinValue.
    ''' </summary>
    Private m_dthDownload As Date
#End Region

#Region " Propriedades "

    Public Property NroIntCritFiscCreden() As Integer
        Get
            Return m_nroIntCritFiscCreden
        End Get
        Set(ByVal Value As Integer)
            m_nroIntCritFiscCreden = Value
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

    Public Property CodGddTipoAvaliacao() As Nullable(Of Short)
        Get
            Return m_codGddTipoAvaliacao
        End Get
        Set(ByVal Value As Nullable(Of Short))
            m_codGddTipoAvaliacao = Value
        End Set
    End Property

    Public Property TpSituacao() As Nullable(Of Integer)
        Get
            Return m_tpSituacao
        End Get
        Set(ByVal Value As Nullable(Of Integer))
            m_tpSituacao = Value
        End Set
    End Property

    Public Property NroIntItemCreden() As Nullable(Of Integer)
        Get
            Return m_nroIntItemCreden
        End Get
        Set(ByVal Value As Nullable(Of Integer))
            m_nroIntItemCreden = Value
        End Set
    End Property

    Public Property TpProfisKgid206() As Nullable(Of Integer)
        Get
            Return m_tpProfisKgid206
        End Get
        Set(ByVal Value As Nullable(Of Integer))
            m_tpProfisKgid206 = Value
        End Set
    End Property

    Public Property TpCredenKgid213() As Nullable(Of Integer)
        Get
            Return m_tpCredenKgid213
        End Get
        Set(ByVal Value As Nullable(Of Integer))
            m_tpCredenKgid213 = Value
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
Public Property DthDownload() As Date
        Get
            Return m_dthDownload
        End Get
        Set(ByVal Value As Date)
            m_dthDownload = Value
        End Set
    End Property
#End Region

End Class
