''' <summary>
''' A standard remark that goes with a forwarding. Only entries with tpSituacao 1 are active.
''' </summary>
Public Class ObsEncaminhamentoED

#Region "Atributos"

    ''' <summary>
    ''' Long, so numbers beyond the Integer range fit. It is 0 until set.
    ''' </summary>
    Private m_nroIntObsEncamin As Long
    ''' <summary>
    ''' Nothing until assigned, since no constructor fills it.
    ''' </summary>
    Private m_descricao As String
    ''' <summary>
    ''' A plain Integer: this class stores any value and enforces none.
    ''' </summary>
    Private m_tpSituacao As Integer

#End Region

#Region "Propriedades"

    Public Property NroIntObsEncamin() As Long
        Get
            Return m_nroIntObsEncamin
        End Get
        Set(value As Long)
            m_nroIntObsEncamin = value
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

    Public Property TpSituacao() As Integer
        Get
            Return m_tpSituacao
        End Get
        Set(value As Integer)
            m_tpSituacao = value
        End Set
    End Property

#End Region

End Class
