''' <summary>
''' A reason an inspection can be cancelled with.
''' </summary>
Public Class MotivoCancFiscalizacaoED

#Region "Atributos"

    ''' <summary>
    ''' Integer backing field, so it reads 0 until set and is never Nothing.
    ''' </summary>
    Private m_nroIntMotCancFiscaliz As Integer
    ''' <summary>
    ''' Nothing until assigned, since no constructor fills it.
    ''' </summary>
    Private m_descricao As String

#End Region

#Region "Propriedades"

    Public Property NroIntMotCancFiscaliz() As Integer
        Get
            Return m_nroIntMotCancFiscaliz
        End Get
        Set(value As Integer)
            m_nroIntMotCancFiscaliz = value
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

#End Region

End Class
