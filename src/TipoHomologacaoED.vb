''' <summary>
''' One choice of the small code/description combos of the provider criterion screen (homologated
''' S/N, situation 1/2, automatic inclusion S/N). The combo shows Descricao.
''' </summary>
Public Class TipoHomologacaoED

    Private m_codHomologacao As String
    Public Property CodHomologacao() As String
        Get
            Return m_codHomologacao
        End Get
        Set(ByVal Value As String)
            m_codHomologacao = Value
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

    Public Overrides Function ToString() As String
        Return m_descricao
    End Function

    Public Sub New(ByVal sCodHomologacao As String, ByVal sDescricao As String)
        m_codHomologacao = sCodHomologacao
        m_descricao = sDescricao
    End Sub

End Class
