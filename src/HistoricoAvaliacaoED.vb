''' <summary>
''' Holds one history record linking an evaluation to its origin, as seven private fields with
''' pass-through properties. The types are mixed: the origin ids are Integers, while NroIntAvaliacao
''' and the origin year and sequence are strings. Comparisons with other classes that use Integer
''' for similar ids need an explicit conversion.
''' </summary>
Public Class HistoricoAvaliacaoED

#Region "Atributos"
    Private m_nroIntHistAval As Integer

    Private m_nroIntAvalOrigem As Integer

    ''' <summary>
    ''' A String here, while the origin id beside it is an Integer. An unset value reads as Nothing
    ''' rather than 0.
    ''' </summary>
    Private m_nroIntAvaliacao As String

    Private m_dthDownload As DateTime

    ''' <summary>
    ''' Non-nullable, so a record with no origin carries 0.
    ''' </summary>
    Private m_nroIntFiscalizOrigem As Integer

    ''' <summary>
    ''' Year and sequence are held as separate strings and never combined here. Leading zeros are
    ''' kept as given, for example "0057" stays "0057".
    ''' </summary>
    Private m_anoCodFiscOrigem As String

    Private m_seqCodFiscOrigem As String

#End Region

#Region "Propriedades"

    Public Property NroIntHistAval() As Integer
        Get
            Return m_nroIntHistAval
        End Get
        Set(value As Integer)
            m_nroIntHistAval = value
        End Set
    End Property

    Public Property NroIntAvalOrigem() As Integer
        Get
            Return m_nroIntAvalOrigem
        End Get
        Set(value As Integer)
            m_nroIntAvalOrigem = value
        End Set
    End Property

    Public Property NroIntAvaliacao() As String
        Get
            Return m_nroIntAvaliacao
        End Get
        Set(value As String)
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

    Public Property NroIntFiscalizOrigem() As Integer
        Get
            Return m_nroIntFiscalizOrigem
        End Get
        Set(value As Integer)
            m_nroIntFiscalizOrigem = value
        End Set
    End Property

    Public Property AnoCodFiscOrigem() As String
        Get
            Return m_anoCodFiscOrigem
        End Get
        Set(value As String)
            m_anoCodFiscOrigem = value
        End Set
    End Property

    Public Property SeqCodFiscOrigem() As String
        Get
            Return m_seqCodFiscOrigem
        End Get
        Set(value As String)
            m_seqCodFiscOrigem = value
        End Set
    End Property

#End Region

End Class
