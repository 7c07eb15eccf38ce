''' <summary>
''' Holds one group record as five private fields with read/write properties. The service code is
''' kept internally as nullable but exposed as a plain Integer, so readers never see an empty value.
''' Everything else passes through unchanged.
''' </summary>
Public Class GrupoFiscalizadoED

#Region "Atributos"
    Private m_nroIntGrupoFiscalizado As Integer
    ''' <summary>
    ''' Nullable storage behind a non-nullable property. A new instance starts with no value, but
    ''' the property hides that difference.
    ''' </summary>
    Private m_codServico As Nullable(Of Integer)
    Private m_nomeGrupoFiscalizado As String
    Private m_dthDownload As DateTime
    Private m_nroIntFiscalizacao As Integer

#End Region

#Region "Propriedades"
    Public Property NroIntGrupoFiscalizado() As Integer
        Get
            Return m_nroIntGrupoFiscalizado
        End Get
        Set(value As Integer)
            m_nroIntGrupoFiscalizado = value
        End Set
    End Property

    Public Property CodServico() As Integer
        Get
            ' GetValueOrDefault turns an unset field into 0. A group that was never given a code
            ' and one set to 0 both read back as 0.
            Return m_codServico.GetValueOrDefault()
        End Get
        Set(value As Integer)
            ' The setter takes an Integer, so once assigned the field always holds a value and
            ' cannot be returned to the unset state through this property.
            m_codServico = value
        End Set
    End Property

    Public Property NomeGrupoFiscalizado() As String
        Get
            Return m_nomeGrupoFiscalizado
        End Get
        Set(value As String)
            m_nomeGrupoFiscalizado = value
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

    Public Property NroIntFiscalizacao() As Integer
        Get
            Return m_nroIntFiscalizacao
        End Get
        Set(value As Integer)
            m_nroIntFiscalizacao = value
        End Set
    End Property
#End Region
End Class
