' Carries one evaluation row as plain fields: its key, several nullable keys such as
' NroIntItemFiscalizado, NroIntTipoResultado and most criterion keys, the audit users and
' timestamps, a download time, help text, a service code and a modification flag. No member
' computes anything; each property only stores or returns its field. The Nullable(Of ...) fields
' can hold an absent value. The Integer criterion keys for Denun, Fpt and Cdv read 0 when never
' set, so for those three, 0 is the only way to appear unset.
Imports PRD1LibC
Imports PRCAFLIB


Public Class AvaliacaoED
    ''' <summary>
    ''' Non-nullable key; a new instance reads 0 until a value is assigned.
    ''' </summary>
    Private m_nroIntAvaliacao As Integer
    ''' <summary>
    ''' Nullable so a missing database value can stay as Nothing instead of being forced to 0.
    ''' </summary>
    Private m_nroIntItemFiscalizado As Nullable(Of Integer)
    Private m_nroIntTipoResultado As Nullable(Of Integer)
    Private m_nroIntTipoGrau As Nullable(Of Integer)
    Private m_nroIntCritFiscVei As Nullable(Of Integer)
    Private m_nroIntCritFiscHab As Nullable(Of Integer)
    Private m_nroIntCritFiscCreden As Nullable(Of Integer)
    Private m_codGddTipoAvaliacao As Nullable(Of Short)
    ''' <summary>
    ''' Date fields are not nullable; when never assigned they keep Date.MinValue (1 January of year
    ''' 1), which callers must treat as "not set".
    ''' </summary>
    Private m_ctrDthAtu As Date
    Private m_ctrDthInc As Date
    Private m_ctrUsuAtu As Integer
    Private m_ctrUsuInc As Integer
    Private m_dthDownload As Date
    Private m_nroIntCritFiscCrd As Nullable(Of Integer)
    Private m_ajuda As String
    ''' <summary>
    ''' Unlike the Vei, Hab, Creden and Crd criterion keys, these three are plain Integer, so
    ''' assigning Nothing to them stores 0.
    ''' </summary>
    Private m_nroIntCritFiscDenun As Integer
    Private m_nroIntCritFiscFpt As Integer
    Private m_nroIntCritFiscCdv As Integer
    ''' <summary>
    ''' Explicitly starts as False, so a new instance reports itself as unmodified until some caller
    ''' sets the flag.
    ''' </summary>
    Private m_AvaliacaoModificada As Boolean = False
    Private m_nroIntSubCritAssocCrit As Nullable(Of Integer)
    Private m_codServico As Integer
    Public Property NroIntAvaliacao() As Integer
        Get
            Return m_nroIntAvaliacao
        End Get
        Set(ByVal value As Integer)
            m_nroIntAvaliacao = value
        End Set
    End Property
    Public Property NroIntItemFiscalizado() As Nullable(Of Integer)
        Get
            Return m_nroIntItemFiscalizado
        End Get
        Set(ByVal value As Nullable(Of Integer))
            m_nroIntItemFiscalizado = value
        End Set
    End Property
    Public Property NroIntTipoResultado() As Nullable(Of Integer)
        Get
            Return m_nroIntTipoResultado
        End Get
        Set(ByVal value As Nullable(Of Integer))
            m_nroIntTipoResultado = value
        End Set
    End Property
    Public Property NroIntTipoGrau() As Nullable(Of Integer)
        Get
            Return m_nroIntTipoGrau
        End Get
        Set(ByVal value As Nullable(Of Integer))
            m_nroIntTipoGrau = value
        End Set
    End Property
    ''' <summary>
    ''' The property name NroIntCritVei differs from its backing field m_nroIntCritFiscVei; code
    ''' that binds by property name must use NroIntCritVei.
    ''' </summary>
    Public Property NroIntCritVei() As Nullable(Of Integer)
        Get
            Return m_nroIntCritFiscVei
        End Get
        Set(ByVal value As Nullable(Of Integer))
            m_nroIntCritFiscVei = value
        End Set
    End Property
    Public Property NroIntCritFiscHab() As Nullable(Of Integer)
        Get
            Return m_nroIntCritFiscHab
        End Get
        Set(ByVal value As Nullable(Of Integer))
            m_nroIntCritFiscHab = value
        End Set
    End Property
    Public Property NroIntCritFiscCreden() As Nullable(Of Integer)
        Get
            Return m_nroIntCritFiscCreden
        End Get
        Set(ByVal value As Nullable(Of Integer))
            m_nroIntCritFiscCreden = value
        End Set
    End Property
    Public Property CodGddTipoAvaliacao() As Nullable(Of Short)
        Get
            Return m_codGddTipoAvaliacao
        End Get
        Set(ByVal value As Nullable(Of Short))
            m_codGddTipoAvaliacao = value
        End Set
    End Property
    Public Property CtrDthAtu() As Date
        Get
            Return m_ctrDthAtu
        End Get
        Set(ByVal value As Date)
            m_ctrDthAtu = value
        End Set
    End Property
    Public Property CtrDthInc() As Date
        Get
            Return m_ctrDthInc
        End Get
        Set(ByVal value As Date)
            m_ctrDthInc = value
        End Set
    End Property
    Public Property CtrUsuAtu() As Integer
        Get
            Return m_ctrUsuAtu
        End Get
        Set(ByVal value As Integer)
            m_ctrUsuAtu = value
        End Set
    End Property
    Public Property CtrUsuInc() As Integer
        Get
            Return m_ctrUsuInc
        End Get
        Set(ByVal value As Integer)
            m_ctrUsuInc = value
        End Set
    End Property
    Public Property DthDownload() As Date
        Get
            Return m_dthDownload
        End Get
        Set(ByVal value As Date)
            m_dthDownload = value
        End Set
    End Property
    Public Property NroIntCritFiscCrd() As Nullable(Of Integer)
        Get
            Return m_nroIntCritFiscCrd
        End Get
        Set(ByVal value As Nullable(Of Integer))
            m_nroIntCritFiscCrd = value
        End Set
    End Property
    Public Property Ajuda() As String
        Get
            Return m_ajuda
        End Get
        Set(ByVal value As String)
            m_ajuda = value
        End Set
    End Property
    Public Property NroIntCritFiscDenun() As Integer
        Get
            Return m_nroIntCritFiscDenun
        End Get
        Set(ByVal value As Integer)
            m_nroIntCritFiscDenun = value
        End Set
    End Property
    Public Property NroIntCritFiscFpt() As Integer
        Get
            Return m_nroIntCritFiscFpt
        End Get
        Set(ByVal value As Integer)
            m_nroIntCritFiscFpt = value
        End Set
    End Property
    Public Property NroIntCritFiscCdv() As Integer
        Get
            Return m_nroIntCritFiscCdv
        End Get
        Set(ByVal value As Integer)
            m_nroIntCritFiscCdv = value
        End Set
    End Property
    ''' <summary>
    ''' Only stores the flag; no setter in this class raises it automatically when another property
    ''' changes.
    ''' </summary>
    Public Property AvaliacaoModificada() As Boolean
        Get
            Return m_AvaliacaoModificada
        End Get
        Set(ByVal value As Boolean)
            m_AvaliacaoModificada = value
        End Set
    End Property
    Public Property NroIntSubCritAssocCrit() As Nullable(Of Integer)
        Get
            Return m_nroIntSubCritAssocCrit
        End Get
        Set(ByVal value As Nullable(Of Integer))
            m_nroIntSubCritAssocCrit = value
        End Set
    End Property
    ''' <summary>
    ''' Plain Integer, so an instance that never received a service code reads 0.
    ''' </summary>
    Public Property CodServico As Integer
        Get
            Return m_codServico
        End Get
        Set(value As Integer)
            m_codServico = value
        End Set
    End Property
End Class
