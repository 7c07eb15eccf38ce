''' <summary>
''' Has the same shape as TipoGrauED, with NroIntTipoResultado in place of NroIntTipoGrau: a
''' Descricao, an IndDestinoObriga string and a nullable SeqAtu, and it becomes text through
''' Descricao.
''' </summary>
Public Class TipoResultadoED

    Private m_nroIntTipoResultado As Integer
    Public Property NroIntTipoResultado() As Integer
        Get
            Return m_nroIntTipoResultado
        End Get
        Set(ByVal Value As Integer)
            m_nroIntTipoResultado = Value
        End Set
    End Property

    Private m_descricao As String
    Public Property Descricao() As String
        Get
            Return m_descricao
        End Get
        Set(ByVal Value As String)
            m_descricao = Value
        End Set
    End Property

    ''' <summary>
    ''' A free String, with no allowed values enforced in this class.
    ''' </summary>
    Private m_indDestinoObriga As String
    Public Property IndDestinoObriga() As String
        Get
            Return m_indDestinoObriga
        End Get
        Set(ByVal Value As String)
            m_indDestinoObriga = Value
        End Set
    End Property

    ''' <summary>
    ''' Nullable, so an unset SeqAtu reads as no value rather than 0.
    ''' </summary>
    Private m_seqAtu As Nullable(Of Integer)
    Public Property SeqAtu() As Nullable(Of Integer)
        Get
            Return m_seqAtu
        End Get
        Set(ByVal Value As Nullable(Of Integer))
            m_seqAtu = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns Nothing if Descricao is unset.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return m_descricao
    End Function

End Class
