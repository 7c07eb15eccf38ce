''' <summary>
''' Holds one record as twenty-three private fields with pass-through read/write properties and no
''' validation or derived values. The year and sequence parts are kept as separate numbers and never
''' combined here. Every date is a non-nullable DateTime, so a new instance reports
''' DateTime.MinValue for each until a caller assigns it. The code fields are Integers that read as
''' 0 when unset, and the text fields read as Nothing.
''' </summary>
Public Class ExpedienteED

#Region "Atributos"
    Private m_nroIntExpediente As Integer

    ''' <summary>
    ''' Year and sequence are stored apart. Any combined display form, such as joining 2021 and 57,
    ''' is built by callers, not here.
    ''' </summary>
    Private m_anoNroExp As Integer

    Private m_seqNroExp As Integer

    Private m_codGddTpExpediente As Integer

    ''' <summary>
    ''' Non-nullable like every date in this class. Code that must know whether a date was really
    ''' supplied has to compare against DateTime.MinValue or another agreed value.
    ''' </summary>
    Private m_dthInclusao As DateTime

    Private m_codGddSitExpediente As Integer

    Private m_tpProfisKgid206 As Integer

    Private m_tpCredenKgid213 As Integer

    ''' <summary>
    ''' These three identifiers are strings, so leading zeros and letters survive unchanged. The
    ''' neighbouring type fields are Integers.
    ''' </summary>
    Private m_codClienteKgid200 As String

    Private m_docIdentKgid205 As String

    Private m_ufDocIdentKgid205 As String

    ''' <summary>
    ''' Stays DateTime.MinValue on records where it was never assigned, since the type cannot hold
    ''' Nothing.
    ''' </summary>
    Private m_dthCancelamento As DateTime

    Private m_sinteseExpediente As String

    Private m_codGddTpProtocolo As Integer

    ''' <summary>
    ''' A Long, unlike the Integer codes around it.
    ''' </summary>
    Private m_nroProtocolo As Long

    ''' <summary>
    ''' A plain Integer with no range check, so negative or zero counts are stored as given.
    ''' </summary>
    Private m_nroFolhas As Integer

    ''' <summary>
    ''' Free text, stored and returned unchanged. Nothing here limits length or content.
    ''' </summary>
    Private m_nomeDenunciante As String

    Private m_contatoDenunciante As String

    ''' <summary>
    ''' All three dates are independent. No ordering between them is enforced, so a later value may
    ''' be stored in the earlier field.
    ''' </summary>
    Private m_dthFato As DateTime

    Private m_dthDenuncia As DateTime

    Private m_dthPrevFiscalizCompl As DateTime

    ''' <summary>
    ''' Integer links that read as 0 when unset.
    ''' </summary>
    Private m_nroIntTipoDenuncia As Integer

    Private m_nroIntMeioRecDenun As Integer

    Private m_dthDownload As DateTime

    ''' <summary>
    ''' Non-nullable link, so a record with no source carries 0.
    ''' </summary>
    Private m_nroIntFiscalizOrigem As Integer

#End Region

#Region "Propriedades"

    Public Property NroIntExpediente() As Integer
        Get
            Return m_nroIntExpediente
        End Get
        Set(value As Integer)
            m_nroIntExpediente = value
        End Set
    End Property

    Public Property AnoNroExp() As Integer
        Get
            Return m_anoNroExp
        End Get
        Set(value As Integer)
            m_anoNroExp = value
        End Set
    End Property

    Public Property SeqNroExp() As Integer
        Get
            Return m_seqNroExp
        End Get
        Set(value As Integer)
            m_seqNroExp = value
        End Set
    End Property

    Public Property CodGddTpExpediente() As Integer
        Get
            Return m_codGddTpExpediente
        End Get
        Set(value As Integer)
            m_codGddTpExpediente = value
        End Set
    End Property

    Public Property DthInclusao() As DateTime
        Get
            Return m_dthInclusao
        End Get
        Set(value As DateTime)
            m_dthInclusao = value
        End Set
    End Property

    Public Property CodGddSitExpediente() As Integer
        Get
            Return m_codGddSitExpediente
        End Get
        Set(value As Integer)
            m_codGddSitExpediente = value
        End Set
    End Property

    Public Property TpProfisKgid206() As Integer
        Get
            Return m_tpProfisKgid206
        End Get
        Set(value As Integer)
            m_tpProfisKgid206 = value
        End Set
    End Property

    Public Property TpCredenKgid213() As Integer
        Get
            Return m_tpCredenKgid213
        End Get
        Set(value As Integer)
            m_tpCredenKgid213 = value
        End Set
    End Property

    Public Property CodClienteKgid200() As String
        Get
            Return m_codClienteKgid200
        End Get
        Set(value As String)
            m_codClienteKgid200 = value
        End Set
    End Property

    Public Property DocIdentKgid205() As String
        Get
            Return m_docIdentKgid205
        End Get
        Set(value As String)
            m_docIdentKgid205 = value
        End Set
    End Property

    Public Property UfDocIdentKgid205() As String
        Get
            Return m_ufDocIdentKgid205
        End Get
        Set(value As String)
            m_ufDocIdentKgid205 = value
        End Set
    End Property

    Public Property DthCancelamento() As DateTime
        Get
            Return m_dthCancelamento
        End Get
        Set(value As DateTime)
            m_dthCancelamento = value
        End Set
    End Property

    Public Property SinteseExpediente() As String
        Get
            Return m_sinteseExpediente
        End Get
        Set(value As String)
            m_sinteseExpediente = value
        End Set
    End Property

    Public Property CodGddTpProtocolo() As Integer
        Get
            Return m_codGddTpProtocolo
        End Get
        Set(value As Integer)
            m_codGddTpProtocolo = value
        End Set
    End Property
    Public Property NroProtocolo() As Long
        Get
            Return m_nroProtocolo
        End Get
        Set(value As Long)
            m_nroProtocolo = value
        End Set
    End Property
    Public Property NroFolhas() As Integer
        Get
            Return m_nroFolhas
        End Get
        Set(value As Integer)
            m_nroFolhas = value
        End Set
    End Property
    Public Property NomeDenunciante() As String
        Get
            Return m_nomeDenunciante
        End Get
        Set(value As String)
            m_nomeDenunciante = value
        End Set
    End Property
    Public Property ContatoDenunciante() As String
        Get
            Return m_contatoDenunciante
        End Get
        Set(value As String)
            m_contatoDenunciante = value
        End Set
    End Property
    Public Property DthFato() As DateTime
        Get
            Return m_dthFato
        End Get
        Set(value As DateTime)
            m_dthFato = value
        End Set
    End Property
    Public Property DthDenuncia() As DateTime
        Get
            Return m_dthDenuncia
        End Get
        Set(value As DateTime)
            m_dthDenuncia = value
        End Set
    End Property
    Public Property DthPrevFiscalizCompl() As DateTime
        Get
            Return m_dthPrevFiscalizCompl
        End Get
        Set(value As DateTime)
            m_dthPrevFiscalizCompl = value
        End Set
    End Property
    Public Property NroIntTipoDenuncia() As Integer
        Get
            Return m_nroIntTipoDenuncia
        End Get
        Set(value As Integer)
            m_nroIntTipoDenuncia = value
        End Set
    End Property
    Public Property NroIntMeioRecDenun() As Integer
        Get
            Return m_nroIntMeioRecDenun
        End Get
        Set(value As Integer)
            m_nroIntMeioRecDenun = value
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
#End Region

End Class
