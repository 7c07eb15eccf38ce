''' <summary>
''' One history entry of an inspection: a destination (pendency, note or possible infraction)
''' given to one criterion, with the inspection, group, item and criterion texts copied in.
''' </summary>
Public Class HistoricoFiscalizacaoED

#Region "Atributos"

    ''' <summary>
    ''' Key of this history entry. As a plain Integer it reads 0 until assigned, so 0 cannot be told
    ''' apart from an entry whose key was never set.
    ''' </summary>
    Private m_nroIntHistoricoFisc As Integer
    Private m_descricao As String
    ''' <summary>
    ''' Nullable, so Nothing means no destination type code was recorded. Readers must test HasValue
    ''' first, because taking Value while it is empty throws InvalidOperationException.
    ''' </summary>
    Private m_codGddTipoDestino As Nullable(Of Short)
    ''' <summary>
    ''' This string and the two document strings below start as Nothing. They are stored exactly as
    ''' given, with no trimming, length or format check in this class.
    ''' </summary>
    Private m_codClienteKgid200 As String
    Private m_docIdentKgid205 As String
    Private m_ufDocIdentKgid205 As String
    ''' <summary>
    ''' Nullable here, while ItemAvaliacaoCriteriosED keeps the same number as a plain Integer.
    ''' Converting an empty value from this field into that one throws InvalidOperationException, so
    ''' check HasValue before copying.
    ''' </summary>
    Private m_nroIntFiscalizacao As Nullable(Of Integer)
    ''' <summary>
    ''' The group, item and evaluation numbers are plain Integers and read 0 until set, unlike the
    ''' nullable inspection number above.
    ''' </summary>
    Private m_nroIntGrupoFiscalizado As Integer
    Private m_nroIntItemFiscalizado As Integer
    Private m_nroIntAvaliacao As Integer
    ''' <summary>
    ''' DateTime is a value type, so an unassigned timestamp reads as DateTime.MinValue rather than
    ''' Nothing. The same holds for the opening and closing times below.
    ''' </summary>
    Private m_dthDownload As DateTime
    ''' <summary>
    ''' The year and sequence parts are kept as text. Nothing here parses or pads them, so compare
    ''' them as strings.
    ''' </summary>
    Private m_anoCodFisc As String
    Private m_seqCodFisc As String
    Private m_seqCodApresentacao As String
    Private m_dthAbertura As DateTime
    ''' <summary>
    ''' The closing time is not checked against the opening time, so any pair can be stored,
    ''' including both left at DateTime.MinValue.
    ''' </summary>
    Private m_dthEncerramento As DateTime
    ''' <summary>
    ''' A Short that is not nullable, so an unset type code reads 0.
    ''' </summary>
    Private m_codGddTpFiscalizacao As Short
    Private m_codGddTipoExpediente As Nullable(Of Integer)
    ''' <summary>
    ''' Unlike the other dates, this one is nullable, so an absent limit is Nothing instead of
    ''' DateTime.MinValue.
    ''' </summary>
    Private m_dthLimitePendencia As Nullable(Of DateTime)
    ''' <summary>
    ''' The four description texts are string copies held by this entry. Assigning new text here
    ''' does not change the group, item, evaluation or criterion they came from.
    ''' </summary>
    Private m_descricaoNomeGrupo As String
    Private m_descricaoItemFisc As String
    Private m_descricaoAvaliacao As String
    Private m_descricaoCriterio As String
    ''' <summary>
    ''' Six nullable criterion numbers. Each one is read and written on its own, and the class does
    ''' not check how many of them hold a value at the same time.
    ''' </summary>
    Private m_nroIntCritFiscCreden As Nullable(Of Integer)
    Private m_nroIntCritFiscHab As Nullable(Of Integer)
    Private m_nroIntCritFiscVei As Nullable(Of Integer)
    Private m_nroIntCritFiscDenun As Nullable(Of Integer)
    Private m_nroIntCritFiscCrd As Nullable(Of Integer)
    Private m_nroIntCritFiscFpt As Nullable(Of Integer)
    ''' <summary>
    ''' The four Long numbers are not nullable, so an unset one reads 0.
    ''' </summary>
    Private m_nroProcessoKvin80Crva As Long
    Private m_nroAutorizaKvin245FPT As Long
    ''' <summary>
    ''' Starts as Nothing and is stored as given, like the other strings.
    ''' </summary>
    Private m_formRenachKgid161Cfc As String
    Private m_nroProcessoFPT As Long
    Private m_nsuKcrd100Crd As Long

#End Region

#Region "Propriedades"

    ''' <summary>
    ''' Every setter in this class stores the value as given and raises no event, so nothing is
    ''' notified when a value changes.
    ''' </summary>
    Public Property NroIntHistoricoFisc() As Integer
        Get
            Return m_nroIntHistoricoFisc
        End Get
        Set(value As Integer)
            m_nroIntHistoricoFisc = value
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

    ''' <summary>
    ''' Nullable is a structure, so the getter returns a copy. Changing the returned value does not
    ''' touch the stored one.
    ''' </summary>
    Public Property CodGddTipoDestino() As Nullable(Of Short)
        Get
            Return m_codGddTipoDestino
        End Get
        Set(value As Nullable(Of Short))
            m_codGddTipoDestino = value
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

    ''' <summary>
    ''' Assigning an Integer gives a Nullable whose HasValue is True, and assigning Nothing clears
    ''' it.
    ''' </summary>
    Public Property NroIntFiscalizacao() As Nullable(Of Integer)
        Get
            Return m_nroIntFiscalizacao
        End Get
        Set(value As Nullable(Of Integer))
            m_nroIntFiscalizacao = value
        End Set
    End Property

    Public Property NroIntGrupoFiscalizado() As Integer
        Get
            Return m_nroIntGrupoFiscalizado
        End Get
        Set(value As Integer)
            m_nroIntGrupoFiscalizado = value
        End Set
    End Property

    Public Property NroIntItemFiscalizado() As Integer
        Get
            Return m_nroIntItemFiscalizado
        End Get
        Set(value As Integer)
            m_nroIntItemFiscalizado = value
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

    ''' <summary>
    ''' Assigning Nothing to a DateTime property stores DateTime.MinValue, since Nothing stands for
    ''' the type's default value.
    ''' </summary>
    Public Property DthDownload() As DateTime
        Get
            Return m_dthDownload
        End Get
        Set(value As DateTime)
            m_dthDownload = value
        End Set
    End Property

    Public Property AnoCodFisc() As String
        Get
            Return m_anoCodFisc
        End Get
        Set(value As String)
            m_anoCodFisc = value
        End Set
    End Property

    Public Property SeqCodFisc() As String
        Get
            Return m_seqCodFisc
        End Get
        Set(value As String)
            m_seqCodFisc = value
        End Set
    End Property

    Public Property SeqCodApresentacao() As String
        Get
            Return m_seqCodApresentacao
        End Get
        Set(value As String)
            m_seqCodApresentacao = value
        End Set
    End Property

    Public Property DthAbertura() As DateTime
        Get
            Return m_dthAbertura
        End Get
        Set(value As DateTime)
            m_dthAbertura = value
        End Set
    End Property

    Public Property DthEncerramento() As DateTime
        Get
            Return m_dthEncerramento
        End Get
        Set(value As DateTime)
            m_dthEncerramento = value
        End Set
    End Property

    Public Property CodGddTpFiscalizacao() As Short
        Get
            Return m_codGddTpFiscalizacao
        End Get
        Set(value As Short)
            m_codGddTpFiscalizacao = value
        End Set
    End Property

    Public Property CodGddTipoExpediente() As Nullable(Of Integer)
        Get
            Return m_codGddTipoExpediente
        End Get
        Set(value As Nullable(Of Integer))
            m_codGddTipoExpediente = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning Nothing here clears the value instead of storing DateTime.MinValue, because the
    ''' type is nullable.
    ''' </summary>
    Public Property DthLimitePendencia() As Nullable(Of DateTime)
        Get
            Return m_dthLimitePendencia
        End Get
        Set(value As Nullable(Of DateTime))
            m_dthLimitePendencia = value
        End Set
    End Property

    Public Property DescricaoNomeGrupo() As String
        Get
            Return m_descricaoNomeGrupo
        End Get
        Set(value As String)
            m_descricaoNomeGrupo = value
        End Set
    End Property

    Public Property DescricaoItemFisc() As String
        Get
            Return m_descricaoItemFisc
        End Get
        Set(value As String)
            m_descricaoItemFisc = value
        End Set
    End Property

    Public Property DescricaoAvaliacao() As String
        Get
            Return m_descricaoAvaliacao
        End Get
        Set(value As String)
            m_descricaoAvaliacao = value
        End Set
    End Property

    Public Property DescricaoCriterio() As String
        Get
            Return m_descricaoCriterio
        End Get
        Set(value As String)
            m_descricaoCriterio = value
        End Set
    End Property

    ''' <summary>
    ''' The six criterion setters accept Nothing, which leaves that criterion number empty.
    ''' </summary>
    Public Property NroIntCritFiscCreden() As Nullable(Of Integer)
        Get
            Return m_nroIntCritFiscCreden
        End Get
        Set(value As Nullable(Of Integer))
            m_nroIntCritFiscCreden = value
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

    Public Property NroIntCritFiscVei() As Nullable(Of Integer)
        Get
            Return m_nroIntCritFiscVei
        End Get
        Set(value As Nullable(Of Integer))
            m_nroIntCritFiscVei = value
        End Set
    End Property

    Public Property NroIntCritFiscDenun() As Nullable(Of Integer)
        Get
            Return m_nroIntCritFiscDenun
        End Get
        Set(value As Nullable(Of Integer))
            m_nroIntCritFiscDenun = value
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

    Public Property NroIntCritFiscFpt() As Nullable(Of Integer)
        Get
            Return m_nroIntCritFiscFpt
        End Get
        Set(value As Nullable(Of Integer))
            m_nroIntCritFiscFpt = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning Nothing to a Long property stores 0, because Nothing for a Long is its default
    ''' value.
    ''' </summary>
    Public Property NroProcessoKvin80Crva() As Long
        Get
            Return m_nroProcessoKvin80Crva
        End Get
        Set(value As Long)
            m_nroProcessoKvin80Crva = value
        End Set
    End Property

    Public Property NroAutorizaKvin245FPT() As Long
        Get
            Return m_nroAutorizaKvin245FPT
        End Get
        Set(value As Long)
            m_nroAutorizaKvin245FPT = value
        End Set
    End Property

    Public Property FormRenachKgid161Cfc() As String
        Get
            Return m_formRenachKgid161Cfc
        End Get
        Set(value As String)
            m_formRenachKgid161Cfc = value
        End Set
    End Property

    Public Property NroProcessoFPT() As Long
        Get
            Return m_nroProcessoFPT
        End Get
        Set(value As Long)
            m_nroProcessoFPT = value
        End Set
    End Property

    Public Property NsuKcrd100Crd() As Long
        Get
            Return m_nsuKcrd100Crd
        End Get
        Set(value As Long)
            m_nsuKcrd100Crd = value
        End Set
    End Property

#End Region

End Class
