''' <summary>
''' One penalty on the provider's record (the Samd fields are dates as YYYYMMDD numbers).
''' </summary>
Public Class PenalidadeED

#Region "Atributos"

    ''' <summary>
    ''' Nothing initializes the fields except their type defaults. A new instance reads 0 for every
    ''' number and Nothing, not an empty string, for every text until a setter runs.
    ''' </summary>
    Private m_nroIntPenalidade As Integer
    Private m_nroIntDadosCredenciados As Integer
    Private m_descricao As String
    Private m_tpHistK528 As Integer
    Private m_seqTextoKgid228 As Integer
    Private m_seqTextoKgid260 As Integer
    Private m_textoKgid260 As String
    ''' <summary>
    ''' Stored as a Double, so fractional amounts are kept as given. No rounding or scaling happens
    ''' in this class.
    ''' </summary>
    Private m_valorMultaKgid228D As Double
    ''' <summary>
    ''' An eight-digit date fits easily in an Integer, whose maximum is 2,147,483,647. Because the
    ''' digits run year, month, day, comparing two of these numbers orders them by date. An unset
    ''' one reads 0 and so sorts before any real date.
    ''' </summary>
    Private m_samdTransKgid228 As Integer
    Private m_samdEncvincKgid228 As Integer
    Private m_samdValidKgid228D As Integer
    Private m_samdImposicKgid228 As Integer
    ''' <summary>
    ''' Free text with no format check. Whatever the caller stores comes back unchanged.
    ''' </summary>
    Private m_hmsTransKgid228 As String

#End Region

#Region "Propriedades"

    ''' <summary>
    ''' Every property here is a plain pass-through to its field with no validation, conversion or
    ''' change notification. Any value is accepted, including negative numbers or Nothing.
    ''' </summary>
    Public Property NroIntPenalidade() As Integer
        Get
            Return m_nroIntPenalidade
        End Get
        Set(value As Integer)
            m_nroIntPenalidade = value
        End Set
    End Property

    Public Property NroIntDadosCredenciados() As Integer
        Get
            Return m_nroIntDadosCredenciados
        End Get
        Set(value As Integer)
            m_nroIntDadosCredenciados = value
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

    Public Property TpHistK528() As Integer
        Get
            Return m_tpHistK528
        End Get
        Set(value As Integer)
            m_tpHistK528 = value
        End Set
    End Property

    ''' <summary>
    ''' SeqTextoKgid228 and SeqTextoKgid260 are independent integers. Nothing in this class links
    ''' either sequence to Descricao or TextoKgid260.
    ''' </summary>
    Public Property SeqTextoKgid228() As Integer
        Get
            Return m_seqTextoKgid228
        End Get
        Set(value As Integer)
            m_seqTextoKgid228 = value
        End Set
    End Property

    Public Property SeqTextoKgid260() As Integer
        Get
            Return m_seqTextoKgid260
        End Get
        Set(value As Integer)
            m_seqTextoKgid260 = value
        End Set
    End Property

    Public Property TextoKgid260() As String
        Get
            Return m_textoKgid260
        End Get
        Set(value As String)
            m_textoKgid260 = value
        End Set
    End Property

    Public Property ValorMultaKgid228D() As Double
        Get
            Return m_valorMultaKgid228D
        End Get
        Set(value As Double)
            m_valorMultaKgid228D = value
        End Set
    End Property

    Public Property SamdTransKgid228() As Integer
        Get
            Return m_samdTransKgid228
        End Get
        Set(value As Integer)
            m_samdTransKgid228 = value
        End Set
    End Property

    Public Property SamdEncvincKgid228() As Integer
        Get
            Return m_samdEncvincKgid228
        End Get
        Set(value As Integer)
            m_samdEncvincKgid228 = value
        End Set
    End Property

    ''' <summary>
    ''' Same YYYYMMDD encoding and 0 default as the other Samd fields, and no check that the number
    ''' forms a real day.
    ''' </summary>
    Public Property SamdValidKgid228D() As Integer
        Get
            Return m_samdValidKgid228D
        End Get
        Set(value As Integer)
            m_samdValidKgid228D = value
        End Set
    End Property

    Public Property SamdImposicKgid228() As Integer
        Get
            Return m_samdImposicKgid228
        End Get
        Set(value As Integer)
            m_samdImposicKgid228 = value
        End Set
    End Property

    Public Property HmsTransKgid228() As String
        Get
            Return m_hmsTransKgid228
        End Get
        Set(value As String)
            m_hmsTransKgid228 = value
        End Set
    End Property

#End Region

End Class
