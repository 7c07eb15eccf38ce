''' <summary>
''' Carries one set of registration details as a flat record of twenty-one private fields, each
''' exposed by a read/write property that stores and returns the value unchanged. Nothing is
''' validated or derived here. Related code and name fields are only as consistent as the code that
''' fills them, since setting one never updates another.
''' </summary>
Public Class DadosCredenciadoED

#Region "Atributos"

    Private m_nroIntDadosCreden As Integer
    Private m_nome As String
    Private m_nomeFantasia As String
    Private m_endereco As String
    ''' <summary>
    ''' The code fields are Nullable(Of Integer), so a missing code reads as no value rather than 0.
    ''' The text fields next to them are plain strings that default to Nothing.
    ''' </summary>
    Private m_codMunicipio As Nullable(Of Integer)
    Private m_txtMunicipio As String
    ''' <summary>
    ''' Kept as a number, not text, so leading zeros are not stored. For example, an input of
    ''' "01234567" parsed into this field becomes 1234567, and any caller that needs the padded form
    ''' must restore it.
    ''' </summary>
    Private m_cep As Nullable(Of Integer)
    ''' <summary>
    ''' A free string with no format check. Whatever the caller passes, including Nothing or an
    ''' empty string, is returned as is.
    ''' </summary>
    Private m_telefone As String
    Private m_codMunicipioSede As Nullable(Of Integer)
    Private m_nomeMunicipioSede As String
    Private m_codRegional As Nullable(Of Integer)
    Private m_codRegiao As Nullable(Of Integer)
    Private m_nroIntRegiao As Nullable(Of Integer)
    Private m_descricaoRegiao As String
    Private m_nomeRegional As String
    ''' <summary>
    ''' Non-nullable, so an instance not yet linked reads as 0, not as empty.
    ''' </summary>
    Private m_nroIntFiscalizacao As Integer
    ''' <summary>
    ''' A new instance holds DateTime.MinValue until this is set, because DateTime cannot be
    ''' Nothing.
    ''' </summary>
    Private m_dthDownload As DateTime
    Private m_codigoCredenciado As String
    ''' <summary>
    ''' Stored as a Long, not a DateTime. Any conversion to or from a date happens outside this
    ''' class.
    ''' </summary>
    Private m_dthValidadeCreden As Long
    ''' <summary>
    ''' An independent string. It is not built from CodMunicipioSede, CodRegional or NomeRegional,
    ''' and changing those leaves it as it was.
    ''' </summary>
    Private m_munSedeCodRegNomeReg As String
    ''' <summary>
    ''' A Char defaults to ChrW(0) until set. Code comparing it against a letter sees neither value
    ''' on a fresh instance.
    ''' </summary>
    Private m_indResponsPresente As Char

#End Region

#Region "Propriedades"

    Public Property NroIntDadosCreden() As Integer
        Get
            Return m_nroIntDadosCreden
        End Get
        Set(value As Integer)
            m_nroIntDadosCreden = value
        End Set
    End Property
    Public Property Nome() As String
        Get
            Return m_nome
        End Get
        Set(value As String)
            m_nome = value
        End Set
    End Property
    Public Property NomeFantasia() As String
        Get
            Return m_nomeFantasia
        End Get
        Set(value As String)
            m_nomeFantasia = value
        End Set
    End Property
    Public Property Endereco() As String
        Get
            Return m_endereco
        End Get
        Set(value As String)
            m_endereco = value
        End Set
    End Property
    Public Property CodMunicipio() As Nullable(Of Integer)
        Get
            Return m_codMunicipio
        End Get
        Set(value As Nullable(Of Integer))
            m_codMunicipio = value
        End Set
    End Property

    Public Property TxtMunicipio() As String
        Get
            Return m_txtMunicipio
        End Get
        Set(value As String)
            m_txtMunicipio = value
        End Set
    End Property

    Public Property Cep() As Nullable(Of Integer)
        Get
            Return m_cep
        End Get
        Set(value As Nullable(Of Integer))
            m_cep = value
        End Set
    End Property
    Public Property Telefone() As String
        Get
            Return m_telefone
        End Get
        Set(value As String)
            m_telefone = value
        End Set
    End Property
    Public Property CodMunicipioSede() As Nullable(Of Integer)
        Get
            Return m_codMunicipioSede
        End Get
        Set(value As Nullable(Of Integer))
            m_codMunicipioSede = value
        End Set
    End Property
    Public Property NomeMunicipioSede() As String
        Get
            Return m_nomeMunicipioSede
        End Get
        Set(value As String)
            m_nomeMunicipioSede = value
        End Set
    End Property
    Public Property CodRegional() As Nullable(Of Integer)
        Get
            Return m_codRegional
        End Get
        Set(value As Nullable(Of Integer))
            m_codRegional = value
        End Set
    End Property
    Public Property CodRegiao() As Nullable(Of Integer)
        Get
            Return m_codRegiao
        End Get
        Set(value As Nullable(Of Integer))
            m_codRegiao = value
        End Set
    End Property

    Public Property NroIntRegiao() As Nullable(Of Integer)
        Get
            Return m_nroIntRegiao
        End Get
        Set(value As Nullable(Of Integer))
            m_nroIntRegiao = value
        End Set
    End Property
    Public Property DescricaoRegiao() As String
        Get
            Return m_descricaoRegiao
        End Get
        Set(value As String)
            m_descricaoRegiao = value
        End Set
    End Property

    Public Property NomeRegional() As String
        Get
            Return m_nomeRegional
        End Get
        Set(value As String)
            m_nomeRegional = value
        End Set
    End Property
    Public Property NroIntFiscalizacao() As Integer
        Get
            Return m_nroIntFiscalizacao
        End Get
        Set(value As Integer)
            m_nroIntFiscalizacao = value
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
    ''' Visual Basic resolves member names without regard to case, so callers may write this as
    ''' CodigoCredenciado.
    ''' </summary>
    Public Property codigoCredenciado() As String
        Get
            Return m_codigoCredenciado
        End Get
        Set(value As String)
            m_codigoCredenciado = value
        End Set
    End Property
    Public Property DthValidadeCreden() As Long
        Get
            Return m_dthValidadeCreden
        End Get
        Set(value As Long)
            m_dthValidadeCreden = value
        End Set
    End Property
    Public Property MunSedeCodRegNomeReg() As String
        Get
            Return m_munSedeCodRegNomeReg
        End Get
        Set(value As String)
            m_munSedeCodRegNomeReg = value
        End Set
    End Property
    Public Property IndResponsPresente() As Char
        Get
            Return m_indResponsPresente
        End Get
        Set(value As Char)
            m_indResponsPresente = value
        End Set
    End Property
#End Region

End Class
