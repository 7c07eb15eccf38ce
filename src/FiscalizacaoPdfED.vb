''' <summary>
''' Holds one record describing a PDF file as seven private fields with pass-through properties and
''' no file access of its own. ArquivoPdf, CaminhoArquivo and NomeArquivo are separate strings.
''' Nothing joins or splits them, so they stay consistent only if callers set them together.
''' </summary>
Public Class FiscalizacaoPdfED

#Region "Atributos"

    Private m_nroIntFiscPdf As Integer
    ''' <summary>
    ''' A string; whatever content the caller assigns is returned unchanged, with no encoding or
    ''' decoding done here.
    ''' </summary>
    Private m_arquivoPdf As String
    Private m_nroIntFiscalizacao As Integer
    Private m_dthDownload As DateTime
    ''' <summary>
    ''' Integer report type that reads 0 until set, with no check against a list of allowed values.
    ''' </summary>
    Private m_tpRelatorio As Integer
    ''' <summary>
    ''' Path and name are not combined here. Callers build the full path themselves, for example
    ''' with System.IO.Path.Combine.
    ''' </summary>
    Private m_caminhoArquivo As String
    Private m_nomeArquivo As String

#End Region

#Region "Propriedades"

    Public Property NroIntFiscPdf() As Integer
        Get
            Return m_nroIntFiscPdf
        End Get
        Set(value As Integer)
            m_nroIntFiscPdf = value
        End Set
    End Property

    Public Property ArquivoPdf() As String
        Get
            Return m_arquivoPdf
        End Get
        Set(value As String)
            m_arquivoPdf = value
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

    Public Property TpRelatorio() As Integer
        Get
            Return m_tpRelatorio
        End Get
        Set(value As Integer)
            m_tpRelatorio = value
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
#End Region

End Class
