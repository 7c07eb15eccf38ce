''' <summary>
''' Pairs a description string with a value string. The constructor sets both, and either can be
''' replaced later through its property. With no parameterless constructor, every instance must be
''' created with both arguments, and either may be Nothing.
''' </summary>
Public Class CriteriosBusca
    Private m_descricao As String
    Private m_valor As String
    Public Property Descricao As String
        Get
            Return m_descricao
        End Get
        Set(ByVal value As String)
            m_descricao = value
        End Set
    End Property

    Public Property Valor As String
        Get
            Return m_valor
        End Get
        Set(ByVal value As String)
            m_valor = value
        End Set
    End Property

    Public Sub New(ByVal descricao As String, ByVal valor As String)
        Me.m_descricao = descricao
        Me.m_valor = valor
    End Sub
End Class
