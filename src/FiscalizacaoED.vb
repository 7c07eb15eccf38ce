''' <summary>
''' Inspection record. Referrals, provider details, PDFs and inspected groups point back to it
''' through NroIntFiscalizacao.
''' </summary>
Public Class FiscalizacaoED

#Region "Atributos"

    ''' <summary>
    ''' A plain Integer, so a record whose NroIntFiscalizacao was never set reads as 0 rather than
    ''' having no value.
    ''' </summary>
    Private m_nroIntFiscalizacao As Integer
    Private m_tpProfisKgid206 As Integer
    Private m_docIdentKgid205 As String
    Private m_ufDocIdentKgid205 As String
    Private m_tpCredenKgid213 As Integer
    Private m_codClienteKgid200 As String
    Private m_dthAbertura As DateTime
    ''' <summary>
    ''' Only these date fields and the two codes below are Nullable. DthInicio and DthEncerramento
    ''' read as 12/30/1899, the year callers treat as unset, when never assigned. The other DateTime
    ''' fields read as DateTime.MinValue when never assigned.
    ''' </summary>
    Private m_dthInicio As Nullable(Of DateTime)
    ''' <summary>
    ''' Like m_dthInicio, this is only Nullable inside the class: the DthEncerramento property takes
    ''' and returns a plain DateTime, so callers never see an empty value.
    ''' </summary>
    Private m_dthEncerramento As Nullable(Of DateTime)
    ''' <summary>
    ''' Stored as a number but exposed as a String by CodGddSituacaoFiscaliz, which converts in both
    ''' directions.
    ''' </summary>
    Private m_codGddSituacaoFiscaliz As Nullable(Of Integer)
    Private m_nroIntEquipe As Integer
    Private m_ctrDthInc As DateTime
    Private m_ctrDthAtu As DateTime
    Private m_ctrUsuAtu As Integer
    Private m_ctrUsuInc As Integer
    ''' <summary>
    ''' CodGddTipoFiscaliz reads this with GetValueOrDefault, so an unset value and an explicit 0
    ''' look the same to callers.
    ''' </summary>
    Private m_codGddTipoFiscaliz As Nullable(Of Short)
    Private m_dthDownload As DateTime
    ''' <summary>
    ''' Held as a String, like the origin codes in HistoricoAvaliacaoED, so it compares as text, not
    ''' as a number.
    ''' </summary>
    Private m_seqCodFisc As String
    Private m_dthCargaOnline As DateTime
    Private m_dthCargaOffline As DateTime
    ''' <summary>
    ''' A plain Integer, so when no auxiliary inspector is assigned it reads as 0.
    ''' </summary>
    Private m_nroIntFiscalAuxiliar As Integer
    ''' <summary>
    ''' Of the Nullable fields, only this one is passed through its property unchanged, so
    ''' DthCancelamento can be set back to Nothing.
    ''' </summary>
    Private m_dthCancelamento As Nullable(Of DateTime)
    ''' <summary>
    ''' The four indicators are Strings. They are stored as given, with no check on their content.
    ''' </summary>
    Private m_indProfisVinc As String
    Private m_indProfisDesvinc As String
    Private m_indVeicVinc As String
    Private m_indVeicDesvinc As String

#End Region

#Region "Propriedades"

    ''' <summary>
    ''' The value is returned exactly as assigned, so "007" is read back as "007", with no trimming
    ''' or padding.
    ''' </summary>
    Public Property SeqCodFisc() As String
        Get
            Return m_seqCodFisc
        End Get
        Set(value As String)
            m_seqCodFisc = value
        End Set
    End Property

    ''' <summary>
    ''' Exposed as Nullable, so callers can test HasValue to tell a cancelled inspection from one
    ''' that is still open.
    ''' </summary>
    Public Property DthCancelamento() As Nullable(Of DateTime)
        Get
            Return m_dthCancelamento
        End Get
        Set(value As Nullable(Of DateTime))
            m_dthCancelamento = value
        End Set
    End Property

    ''' <summary>
    ''' A plain DateTime with no Nullable wrapper, so an unset DthCargaOffline cannot be told apart
    ''' from a real DateTime.MinValue.
    ''' </summary>
    Public Property DthCargaOffline() As DateTime
        Get
            Return m_dthCargaOffline
        End Get
        Set(value As DateTime)
            m_dthCargaOffline = value
        End Set
    End Property
    ''' <summary>
    ''' This is the key that related records use to find this record, and the class puts no limit on
    ''' the values it accepts.
    ''' </summary>
    Public Property NroIntFiscalizacao() As Integer
        Get
            Return m_nroIntFiscalizacao
        End Get
        Set(value As Integer)
            m_nroIntFiscalizacao = value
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

    Public Property DthAbertura() As DateTime
        Get
            Return m_dthAbertura
        End Get
        Set(value As DateTime)
            m_dthAbertura = value
        End Set
    End Property

    Public Property DthInicio() As DateTime
        Get
            ' If DthInicio was never assigned, GetValueOrDefault supplies the literal, so the
            ' getter returns 12/30/1899 at midnight.
            Return m_dthInicio.GetValueOrDefault(#12/30/1899#)
        End Get
        Set(value As DateTime)
            ' A DateTime widened to Nullable always has a value, so once DthInicio is set through
            ' this property the field cannot be returned to empty.
            m_dthInicio = value
        End Set
    End Property

    Public Property DthEncerramento() As DateTime
        Get
            ' Uses the same fallback as DthInicio, so both dates return 12/30/1899 when unset.
            Return m_dthEncerramento.GetValueOrDefault(#12/30/1899#)
        End Get
        Set(value As DateTime)
            ' As with DthInicio, assigning here always leaves the field with a value, so the
            ' 12/30/1899 fallback applies only to records where the property was never set.
            m_dthEncerramento = value
        End Set
    End Property

    Public Property CodGddSituacaoFiscaliz() As String
        Get
            ' A stored 3 is returned as "3", and an empty field is returned as Nothing rather than
            ' an empty string.
            Return If(m_codGddSituacaoFiscaliz.HasValue, m_codGddSituacaoFiscaliz.Value.ToString(), Nothing)
        End Get
        Set(value As String)
            ' Nothing and "" both clear the field. Other text goes through CInt, so "07" is stored
            ' as 7 and reads back as "7". "2.5" rounds to 2. Text that is not numeric, including a
            ' string made only of spaces, makes CInt throw, and the field keeps its old value.
            m_codGddSituacaoFiscaliz = If(String.IsNullOrEmpty(value), New Nullable(Of Integer)(), CInt(value))
        End Set
    End Property

    Public Property NroIntEquipe() As Integer
        Get
            Return m_nroIntEquipe
        End Get
        Set(value As Integer)
            m_nroIntEquipe = value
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

    Public Property CtrDthAtu() As DateTime
        Get
            Return m_ctrDthAtu
        End Get
        Set(value As DateTime)
            m_ctrDthAtu = value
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

    Public Property CodGddTipoFiscaliz() As Short
        Get
            ' GetValueOrDefault() with no argument gives 0 for an empty field.
            Return m_codGddTipoFiscaliz.GetValueOrDefault()
        End Get
        Set(value As Short)
            ' A Short widened to Nullable always has a value, so this setter cannot clear the
            ' field.
            m_codGddTipoFiscaliz = value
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

    ''' <summary>
    ''' Like DthCargaOffline, this is a plain DateTime: it reads DateTime.MinValue until it is
    ''' assigned.
    ''' </summary>
    Public Property DthCargaOnline() As DateTime
        Get
            Return m_dthCargaOnline
        End Get
        Set(value As DateTime)
            m_dthCargaOnline = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing stops this value from being the same as any other inspector field, and 0 is accepted
    ''' like any other number.
    ''' </summary>
    Public Property NroIntFiscalAuxiliar() As Integer
        Get
            Return m_nroIntFiscalAuxiliar
        End Get
        Set(value As Integer)
            m_nroIntFiscalAuxiliar = value
        End Set
    End Property

    ''' <summary>
    ''' These four indicators have matching plain String getters and setters, and reading one that
    ''' was never set returns Nothing.
    ''' </summary>
    Public Property IndProfisVinc() As String
        Get
            Return m_indProfisVinc
        End Get
        Set(value As String)
            m_indProfisVinc = value
        End Set
    End Property

    Public Property IndProfisDesvinc() As String
        Get
            Return m_indProfisDesvinc
        End Get
        Set(value As String)
            m_indProfisDesvinc = value
        End Set
    End Property

    Public Property IndVeicVinc() As String
        Get
            Return m_indVeicVinc
        End Get
        Set(value As String)
            m_indVeicVinc = value
        End Set
    End Property

    Public Property IndVeicDesvinc() As String
        Get
            Return m_indVeicDesvinc
        End Get
        Set(value As String)
            m_indVeicDesvinc = value
        End Set
    End Property
#End Region

End Class
