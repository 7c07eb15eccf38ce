''' <summary>
''' Holds one record as fifteen private fields with pass-through read/write properties and no logic.
''' Four of the identifier fields point at different criterion records. Three of these are nullable
''' and the fourth is a plain Integer, so only the first three can express "not set" without a
''' sentinel. The control dates and user fields are stored as given; nothing here stamps them.
''' </summary>
Public Class DestinoED

#Region "Atributos"

    Private m_nroIntDestino As Integer
    Private m_descricao As String
    ''' <summary>
    ''' Nullable(Of DateTime), so having no limit is represented by an empty value rather than
    ''' DateTime.MinValue.
    ''' </summary>
    Private m_dthLimitePendencia As Nullable(Of DateTime)
    ''' <summary>
    ''' The insert and update dates and users are plain values. A new instance reads MinValue for
    ''' the dates and 0 for the users until a caller assigns them.
    ''' </summary>
    Private m_ctrDthAtu As DateTime
    Private m_ctrDthInc As DateTime
    Private m_ctrUsuAtu As Integer
    Private m_ctrUsuInc As Integer
    ''' <summary>
    ''' Nullable Short, matching the type used for the same code in HabTipoDestinoCriterioED, so
    ''' values pass between them without conversion.
    ''' </summary>
    Private m_codGddTipoDestino As Nullable(Of Short)
    Private m_nroIntAvaliacao As Integer
    Private m_dthDownload As DateTime
    Private m_codServico As Integer
    ''' <summary>
    ''' These three criterion links are nullable. The one below is a plain Integer, so an unlinked
    ''' value there reads as 0.
    ''' </summary>
    Private m_nroIntCritFiscVei As Nullable(Of Integer)
    Private m_nroIntCritFiscHab As Nullable(Of Integer)
    Private m_nroIntCritFiscCrd As Nullable(Of Integer)
    Private m_nroIntCritFiscFpt As Integer

#End Region

#Region "Propriedades"

    Public Property NroIntDestino() As Integer
        Get
            Return m_nroIntDestino
        End Get
        Set(value As Integer)
            m_nroIntDestino = value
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

    Public Property DthLimitePendencia() As Nullable(Of DateTime)
        Get
            Return m_dthLimitePendencia
        End Get
        Set(value As Nullable(Of DateTime))
            m_dthLimitePendencia = value
        End Set
    End Property

    Public Property CtrDthAtu() As DateTime
        Get
            Return m_ctrDthAtu
        End Get
        Set(value As DateTime)
            m_ctrDthAtu = value
        End Set
    End Property

    Public Property CtrDthInc() As DateTime
        Get
            Return m_ctrDthInc
        End Get
        Set(value As DateTime)
            m_ctrDthInc = value
        End Set
    End Property

    Public Property CtrUsuAtu() As Integer
        Get
            Return m_ctrUsuAtu
        End Get
        Set(value As Integer)
            m_ctrUsuAtu = value
        End Set
    End Property

    Public Property CtrUsuInc() As Integer
        Get
            Return m_ctrUsuInc
        End Get
        Set(value As Integer)
            m_ctrUsuInc = value
        End Set
    End Property

    Public Property CodGddTipoDestino() As Nullable(Of Short)
        Get
            Return m_codGddTipoDestino
        End Get
        Set(value As Nullable(Of Short))
            m_codGddTipoDestino = value
        End Set
    End Property

    Public Property NroIntAvaliacao() As Integer
        Get
            Return m_nroIntAvaliacao
        End Get
        Set(value As Integer)
            m_nroIntAvaliacao = value
        End Set
    End Property

    Public Property DthDownload() As DateTime
        Get
            Return m_dthDownload
        End Get
        Set(value As DateTime)
            m_dthDownload = value
        End Set
    End Property

    Public Property CodServico() As Integer
        Get
            Return m_codServico
        End Get
        Set(value As Integer)
            m_codServico = value
        End Set
    End Property

    ''' <summary>
    ''' Exposed under the name NroIntCritVei while the backing field is m_nroIntCritFiscVei. Callers
    ''' must use the property name as written.
    ''' </summary>
    Public Property NroIntCritVei() As Nullable(Of Integer)
        Get
            Return m_nroIntCritFiscVei
        End Get
        Set(value As Nullable(Of Integer))
            m_nroIntCritFiscVei = value
        End Set
    End Property

    Public Property NroIntCritFiscHab() As Nullable(Of Integer)
        Get
            Return m_nroIntCritFiscHab
        End Get
        Set(value As Nullable(Of Integer))
            m_nroIntCritFiscHab = value
        End Set
    End Property

    Public Property NroIntCritFiscCrd() As Nullable(Of Integer)
        Get
            Return m_nroIntCritFiscCrd
        End Get
        Set(value As Nullable(Of Integer))
            m_nroIntCritFiscCrd = value
        End Set
    End Property

    Public Property NroIntCritFiscFpt() As Integer
        Get
            Return m_nroIntCritFiscFpt
        End Get
        Set(value As Integer)
            m_nroIntCritFiscFpt = value
        End Set
    End Property
#End Region

End Class
