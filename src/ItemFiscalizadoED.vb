''' <summary>
''' One inspected item of a group: the process, vehicle or exam it stands for. Only the fields
''' of the provider's kind (Crva, Crd, Cfc, Fpt) are filled; unread dates stay DateTime.MinValue.
''' </summary>
Public Class ItemFiscalizadoED

#Region "Atributos"

    ''' <summary>
    ''' Item number, 0 until a caller sets it. The class never assigns or compares it, so keeping it
    ''' unique within a group is up to whoever fills the object.
    ''' </summary>
    Private m_nroItemFiscalizado As Integer
    ''' <summary>
    ''' Integer key of the owning group and the only field linking the item to a group. Nothing here
    ''' keeps it consistent with any group object or with NroItemFiscalizado.
    ''' </summary>
    Private m_nroIntGrupoFiscalizado As Integer
    ''' <summary>
    ''' Free text stored exactly as given: no trimming, length limit or null check, so it reads
    ''' Nothing until set.
    ''' </summary>
    Private m_descricao As String
    ''' <summary>
    ''' The document and its state code in the next field are independent fields. Setting one never
    ''' clears or checks the other, so code copying an identity must set both or the pair ends up
    ''' half filled.
    ''' </summary>
    Private m_docIdentRgIvd As String
    Private m_ufDocIdentIvd As String
    ''' <summary>
    ''' Long, so values past Integer.MaxValue (2,147,483,647) fit here, unlike the Integer group and
    ''' item numbers above. This reads 0 until set.
    ''' </summary>
    Private m_nroProcessoKvin80Crva As Long
    ''' <summary>
    ''' Each kind has its own plate field (PlacaCrva, PlacaCrd, PlacaCfc, PlacaFPT) instead of one
    ''' shared field. Code that needs an item's plate must pick the property matching the provider's
    ''' kind, and the other three read Nothing.
    ''' </summary>
    Private m_placaCrva As String
    ''' <summary>
    ''' DateTime is a value type, so it can never hold Nothing. In VB, "= Nothing" on it compares
    ''' against the default date, which is how an unread date is recognised.
    ''' </summary>
    Private m_dtProcessoCrva As DateTime
    Private m_nomeIvdCrva As String
    ''' <summary>
    ''' Long and stored raw, with no range or sign check. It reads 0 when the item is not of this
    ''' kind.
    ''' </summary>
    Private m_nsuKcrd100Crd As Long
    Private m_placaCrd As String
    Private m_dtProcessoCrd As DateTime
    ''' <summary>
    ''' Stored as given, with no format, length or character check applied.
    ''' </summary>
    Private m_chassiCrd As String
    Private m_nomeCandidatoCfc As String
    ''' <summary>
    ''' Kept as a String even though it sits beside numeric codes, so any leading zeros the caller
    ''' supplies survive.
    ''' </summary>
    Private m_formRenachKgid161Cfc As String
    ''' <summary>
    ''' Date only as far as this class is concerned. The time of day for the same kind lives
    ''' separately in the String HoraCfc and is never merged into this value.
    ''' </summary>
    Private m_dtConclusaoCfc As DateTime
    Private m_codIndivCfc As Long
    ''' <summary>
    ''' Integer, so the largest mileage it can hold is 2,147,483,647. Assigning a larger Long under
    ''' Option Strict Off raises OverflowException at the assignment.
    ''' </summary>
    Private m_nroQuilometragemCfc As Integer
    Private m_docIdentCandCfc As String
    Private m_ufDocIdentCandCfc As String
    ''' <summary>
    ''' Raw Integer code. The class attaches no meaning, range or default other than 0.
    ''' </summary>
    Private m_situacaoKgid161Cfc As Integer
    Private m_codCursoK510Cfc As Integer
    ''' <summary>
    ''' Held as text and never parsed here. Callers that sort or compare by time must parse it
    ''' themselves, because string order only matches time order when every value uses the same
    ''' zero-padded format.
    ''' </summary>
    Private m_horaCfc As String
    ''' <summary>
    ''' Examiner and instructor each get a name, a document and a state field, all set separately.
    ''' An object can therefore name a person without a document, or the reverse.
    ''' </summary>
    Private m_nomeExaminadorCfc As String
    Private m_docIdentExamCfc As String
    Private m_ufDocIdentExamCfc As String
    Private m_docIdentInstrutorCfc As String
    Private m_ufDocIdentInstrutorCfc As String
    Private m_nomeInstrutorCfc As String
    Private m_placaCfc As String
    ''' <summary>
    ''' Another per-kind date, with the same MinValue default as the other DateTime fields.
    ''' </summary>
    Private m_dtFabrFPT As DateTime
    Private m_placaFPT As String
    ''' <summary>
    ''' The process number is Long and kept apart from the Crva process number. Both can be non-zero
    ''' at once only if a caller sets both, since the class does not enforce the one-kind rule.
    ''' </summary>
    Private m_nroProcessoFPT As Long
    Private m_nroAutorizKvin245FPT As Long
    ''' <summary>
    ''' This date and DthDownload carry no kind suffix, and nothing in the class ties them to a
    ''' particular kind.
    ''' </summary>
    Private m_dtAberturaProcesso As DateTime
    ''' <summary>
    ''' Stored as a plain DateTime with no Kind or time-zone handling, so any comparison assumes the
    ''' caller set it on the same clock basis as the value it is compared with.
    ''' </summary>
    Private m_dthDownload As DateTime

#End Region

#Region "Propriedades"

    ''' <summary>
    ''' Every property below is a straight pass-through to its field: no validation, no change
    ''' notification and no coupling between properties. Any combination of values, including fields
    ''' from several kinds at once, can be set and read back unchanged.
    ''' </summary>
    Public Property NroItemFiscalizado() As Integer
        Get
            Return m_nroItemFiscalizado
        End Get
        Set(value As Integer)
            m_nroItemFiscalizado = value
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

    Public Property Descricao() As String
        Get
            Return m_descricao
        End Get
        Set(value As String)
            m_descricao = value
        End Set
    End Property

    Public Property DocIdentRgIvd() As String
        Get
            Return m_docIdentRgIvd
        End Get
        Set(value As String)
            m_docIdentRgIvd = value
        End Set
    End Property

    Public Property UfDocIdentIvd() As String
        Get
            Return m_ufDocIdentIvd
        End Get
        Set(value As String)
            m_ufDocIdentIvd = value
        End Set
    End Property

    Public Property NroProcessoKvin80Crva() As Long
        Get
            Return m_nroProcessoKvin80Crva
        End Get
        Set(value As Long)
            m_nroProcessoKvin80Crva = value
        End Set
    End Property

    Public Property PlacaCrva() As String
        Get
            Return m_placaCrva
        End Get
        Set(value As String)
            m_placaCrva = value
        End Set
    End Property

    Public Property DtProcessoCrva() As DateTime
        Get
            Return m_dtProcessoCrva
        End Get
        Set(value As DateTime)
            m_dtProcessoCrva = value
        End Set
    End Property

    Public Property NomeIvdCrva() As String
        Get
            Return m_nomeIvdCrva
        End Get
        Set(value As String)
            m_nomeIvdCrva = value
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

    Public Property PlacaCrd() As String
        Get
            Return m_placaCrd
        End Get
        Set(value As String)
            m_placaCrd = value
        End Set
    End Property

    Public Property DtProcessoCrd() As DateTime
        Get
            Return m_dtProcessoCrd
        End Get
        Set(value As DateTime)
            m_dtProcessoCrd = value
        End Set
    End Property

    Public Property ChassiCrd() As String
        Get
            Return m_chassiCrd
        End Get
        Set(value As String)
            m_chassiCrd = value
        End Set
    End Property

    Public Property NomeCandidatoCfc() As String
        Get
            Return m_nomeCandidatoCfc
        End Get
        Set(value As String)
            m_nomeCandidatoCfc = value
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

    Public Property DtConclusaoCfc() As DateTime
        Get
            Return m_dtConclusaoCfc
        End Get
        Set(value As DateTime)
            m_dtConclusaoCfc = value
        End Set
    End Property

    Public Property CodIndivCfc() As Long
        Get
            Return m_codIndivCfc
        End Get
        Set(value As Long)
            m_codIndivCfc = value
        End Set
    End Property

    Public Property NroQuilometragemCfc() As Integer
        Get
            Return m_nroQuilometragemCfc
        End Get
        Set(value As Integer)
            m_nroQuilometragemCfc = value
        End Set
    End Property

    Public Property DocIdentCandCfc() As String
        Get
            Return m_docIdentCandCfc
        End Get
        Set(value As String)
            m_docIdentCandCfc = value
        End Set
    End Property

    Public Property UfDocIdentCandCfc() As String
        Get
            Return m_ufDocIdentCandCfc
        End Get
        Set(value As String)
            m_ufDocIdentCandCfc = value
        End Set
    End Property

    Public Property SituacaoKgid161Cfc() As Integer
        Get
            Return m_situacaoKgid161Cfc
        End Get
        Set(value As Integer)
            m_situacaoKgid161Cfc = value
        End Set
    End Property

    Public Property CodCursoK510Cfc() As Integer
        Get
            Return m_codCursoK510Cfc
        End Get
        Set(value As Integer)
            m_codCursoK510Cfc = value
        End Set
    End Property

    Public Property HoraCfc() As String
        Get
            Return m_horaCfc
        End Get
        Set(value As String)
            m_horaCfc = value
        End Set
    End Property

    Public Property NomeExaminadorCfc() As String
        Get
            Return m_nomeExaminadorCfc
        End Get
        Set(value As String)
            m_nomeExaminadorCfc = value
        End Set
    End Property

    Public Property DocIdentExamCfc() As String
        Get
            Return m_docIdentExamCfc
        End Get
        Set(value As String)
            m_docIdentExamCfc = value
        End Set
    End Property

    Public Property UfDocIdentExamCfc() As String
        Get
            Return m_ufDocIdentExamCfc
        End Get
        Set(value As String)
            m_ufDocIdentExamCfc = value
        End Set
    End Property

    Public Property DocIdentInstrutorCfc() As String
        Get
            Return m_docIdentInstrutorCfc
        End Get
        Set(value As String)
            m_docIdentInstrutorCfc = value
        End Set
    End Property

    Public Property UfDocIdentInstrutorCfc() As String
        Get
            Return m_ufDocIdentInstrutorCfc
        End Get
        Set(value As String)
            m_ufDocIdentInstrutorCfc = value
        End Set
    End Property

    Public Property NomeInstrutorCfc() As String
        Get
            Return m_nomeInstrutorCfc
        End Get
        Set(value As String)
            m_nomeInstrutorCfc = value
        End Set
    End Property

    Public Property PlacaCfc() As String
        Get
            Return m_placaCfc
        End Get
        Set(value As String)
            m_placaCfc = value
        End Set
    End Property

    Public Property DtFabrFPT() As DateTime
        Get
            Return m_dtFabrFPT
        End Get
        Set(value As DateTime)
            m_dtFabrFPT = value
        End Set
    End Property

    Public Property PlacaFPT() As String
        Get
            Return m_placaFPT
        End Get
        Set(value As String)
            m_placaFPT = value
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

    Public Property NroAutorizKvin245FPT() As Long
        Get
            Return m_nroAutorizKvin245FPT
        End Get
        Set(value As Long)
            m_nroAutorizKvin245FPT = value
        End Set
    End Property

    Public Property DtAberturaProcesso() As DateTime
        Get
            Return m_dtAberturaProcesso
        End Get
        Set(value As DateTime)
            m_dtAberturaProcesso = value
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

#End Region

End Class
