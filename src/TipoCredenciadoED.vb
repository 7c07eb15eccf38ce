''' <summary>
''' Holds a code, a Sigla and a Descricao, with constructors that fill none, two or all three of
''' them. ToString shows only Descricao, so anything that formats the object as text gets that
''' value.
''' </summary>
Public Class TipoCredenciadoED

    Private m_codigoTpCredenciado As Integer
    Public Property CodigoTpCredenciado() As Integer
        Get
            Return m_codigoTpCredenciado
        End Get
        Set(ByVal Value As Integer)
            m_codigoTpCredenciado = Value
        End Set
    End Property

    Private m_descricao As String
    Public Property Descricao() As String
        Get
            Return m_descricao
        End Get
        Set(ByVal Value As String)
            m_descricao = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns Nothing when the object came from the parameterless constructor and Descricao was
    ''' never set.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return m_descricao
    End Function

    Private m_Sigla As String
    Public Property Sigla() As String
        Get
            Return m_Sigla
        End Get
        Set(ByVal Value As String)
            m_Sigla = Value
        End Set
    End Property

    ' Construtor para inclusão
    Public Sub New()

    End Sub

    ' Construtor para alteração
    Public Sub New(ByRef iCodTpCredenciado As Integer, ByRef sDescricao As String)
        ' The parameters are ByRef but are only read, so the caller's variables are never changed;
        ' Sigla is left Nothing in this form.
        m_codigoTpCredenciado = iCodTpCredenciado
        m_descricao = sDescricao
    End Sub

    ' Construtor para grid
    Public Sub New(ByRef iCodTpCredenciado As Integer, ByRef sSigla As String, ByRef sDescricao As String)
        ' The argument order here is code, Sigla, Descricao, unlike the two-argument form, where
        ' Descricao comes second.
        m_codigoTpCredenciado = iCodTpCredenciado
        m_Sigla = sSigla
        m_descricao = sDescricao
    End Sub

End Class
