''' <summary>
''' One photo or file attached to an evaluation. The file lives at CaminhoArquivo & NomeArquivo;
''' IndRelatorio is 'S' when it goes into the reports.
''' </summary>
Public Class MidiaED

#Region "Atributos"

    ''' <summary>
    ''' Long key of this media record. The next field is the Long key of the evaluation it belongs
    ''' to, and nothing here checks that the evaluation exists.
    ''' </summary>
    Private m_nroIntMidia As Long
    Private m_nroIntAvaliacao As Long
    ''' <summary>
    ''' Raw Integer type code that reads 0 until set. No meaning is attached to it in this class.
    ''' </summary>
    Private m_codGddTipoMidia As Integer
    ''' <summary>
    ''' The two parts are joined with &amp; and no separator, so "C:\fotos\" &amp; "a.jpg" gives
    ''' C:\fotos\a.jpg but "C:\fotos" &amp; "a.jpg" gives C:\fotosa.jpg. A Nothing part counts as
    ''' empty.
    ''' </summary>
    Private m_caminhoArquivo As String
    Private m_nomeArquivo As String
    ''' <summary>
    ''' A Char defaults to ChrW(0), so a record never given a flag does not equal "S"c.
    ''' </summary>
    Private m_indRelatorio As Char
    ''' <summary>
    ''' Long, reading 0 until set. Its unit is not fixed by this class.
    ''' </summary>
    Private m_tamanhoMidia As Long

#End Region

#Region "Propriedades"

    Public Property NroIntMidia() As Long
        Get
            Return m_nroIntMidia
        End Get
        Set(value As Long)
            m_nroIntMidia = value
        End Set
    End Property

    Public Property NroIntAvaliacao() As Long
        Get
            Return m_nroIntAvaliacao
        End Get
        Set(value As Long)
            m_nroIntAvaliacao = value
        End Set
    End Property

    Public Property CodGddTipoMidia() As Integer
        Get
            Return m_codGddTipoMidia
        End Get
        Set(value As Integer)
            m_codGddTipoMidia = value
        End Set
    End Property

    Public Property CaminhoArquivo() As String
        Get
            Return m_caminhoArquivo
        End Get
        Set(value As String)
            m_caminhoArquivo = value
        End Set
    End Property

    Public Property NomeArquivo() As String
        Get
            Return m_nomeArquivo
        End Get
        Set(value As String)
            m_nomeArquivo = value
        End Set
    End Property

    Public Property IndRelatorio() As Char
        Get
            Return m_indRelatorio
        End Get
        Set(value As Char)
            m_indRelatorio = value
        End Set
    End Property

    Public Property TamanhoMidia() As Long
        Get
            Return m_tamanhoMidia
        End Get
        Set(value As Long)
            m_tamanhoMidia = value
        End Set
    End Property

#End Region

End Class
