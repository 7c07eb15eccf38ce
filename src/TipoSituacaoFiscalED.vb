''' <summary>
''' Pairs a CodTpSituacao with a Descricao, filled either by the two-argument constructor or by
''' setting the properties after the empty one, and turns itself into text as Descricao.
''' </summary>
Public Class TipoSituacaoFiscalED

    Private m_descricao As String
    Public Property Descricao() As String
        Get
            Return m_descricao
        End Get
        Set(ByVal Value As String)
            m_descricao = Value
        End Set
    End Property

    Private m_codTpSituacao As Integer
    Public Property CodTpSituacao() As Integer
        Get
            Return m_codTpSituacao
        End Get
        Set(ByVal Value As Integer)
            m_codTpSituacao = Value
        End Set
    End Property

    Public Overrides Function ToString() As String
        ' Reads through the Descricao property, so it yields Nothing when the empty constructor
        ' was used and Descricao was never set.
        Return Descricao
    End Function

    Public Sub New(ByVal codTpSituacao As Integer, ByVal descricao As String)
        m_codTpSituacao = codTpSituacao
        m_descricao = descricao
    End Sub

    Public Sub New()

    End Sub

End Class
