''' <summary>
''' Holds NroIntTipoGrau, a Descricao, an IndDestinoObriga string and a nullable SeqAtu, and turns
''' itself into text as its Descricao.
''' </summary>
Public Class TipoGrauED

    Private m_nroIntTipoGrau As Integer
    Public Property NroIntTipoGrau() As Integer
        Get
            Return m_nroIntTipoGrau
        End Get
        Set(ByVal Value As Integer)
            m_nroIntTipoGrau = Value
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
    ''' Kept as a String rather than a Boolean, and nothing in this class checks its content.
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
    ''' Nullable(Of Integer), so an unset SeqAtu stays distinct from 0.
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
    ''' Returns Nothing when Descricao was never assigned.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return m_descricao
    End Function

End Class
