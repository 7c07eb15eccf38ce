''' <summary>
''' One inspected item with everything filled in for it: its criteria (AvaliacaoCriterio holds
''' AvaliacaoCriterioED), the destinations and the media to save with it.
''' </summary>
Public Class ItemAvaliacaoCriteriosED

#Region "Atributos"

    ''' <summary>
    ''' A plain Integer, so it reads 0 until set, while HistoricoFiscalizacaoED keeps the same
    ''' number as a Nullable.
    ''' </summary>
    Private m_nroIntFiscalizacao As Integer
    Private m_codClienteKgid200 As String
    Private m_itemFiscalizado As ItemFiscalizadoED
    ''' <summary>
    ''' An untyped ArrayList. Entries come back as Object and must be cast to AvaliacaoCriterioED,
    ''' and an entry of another type fails only at that cast.
    ''' </summary>
    Private m_avaliacaoCriterio As ArrayList
    ''' <summary>
    ''' No list is created in this class, so DestinoLista and MidiaLista are Nothing until assigned.
    ''' The getters hand out the stored list itself, so adding to it changes this object.
    ''' </summary>
    Private m_destinoLista As List(Of DestinoED)
    Private m_midiaLista As List(Of MidiaED)

#End Region

#Region "Propriedades"

    Public Property NroIntFiscalizacao() As Integer
        Get
            Return m_nroIntFiscalizacao
        End Get
        Set(value As Integer)
            m_nroIntFiscalizacao = value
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

    Public Property ItemFiscalizado() As ItemFiscalizadoED
        Get
            Return m_itemFiscalizado
        End Get
        Set(value As ItemFiscalizadoED)
            m_itemFiscalizado = value
        End Set
    End Property

    Public Property AvaliacaoCriterio() As ArrayList
        Get
            Return m_avaliacaoCriterio
        End Get
        Set(value As ArrayList)
            m_avaliacaoCriterio = value
        End Set
    End Property

    Public Property DestinoLista() As List(Of DestinoED)
        Get
            Return m_destinoLista
        End Get
        Set(value As List(Of DestinoED))
            m_destinoLista = value
        End Set
    End Property

    Public Property MidiaLista() As List(Of MidiaED)
        Get
            Return m_midiaLista
        End Get
        Set(value As List(Of MidiaED))
            m_midiaLista = value
        End Set
    End Property

#End Region

End Class
