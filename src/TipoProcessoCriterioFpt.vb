''' <summary>
''' Holds four plain Integer properties, NroIntTpProcCritFpt, NroIntCritFiscFpt, TipoProcessoKvin83d
''' and TpSituacao, with no logic beyond storing them.
''' </summary>
Public Class TipoProcessoCriterioFpt

    Private m_nroIntTpProcCritFpt As Integer
    Public Property NroIntTpProcCritFpt() As Integer
        Get
            Return m_nroIntTpProcCritFpt
        End Get
        Set(ByVal value As Integer)
            m_nroIntTpProcCritFpt = value
        End Set
    End Property

    ''' <summary>
    ''' TipoDestinoCritFptED has a property with the same name, but nothing here checks that the two
    ''' match.
    ''' </summary>
    Private m_nroIntCritFiscFpt As Integer
    Public Property NroIntCritFiscFpt() As Integer
        Get
            Return m_nroIntCritFiscFpt
        End Get
        Set(ByVal value As Integer)
            m_nroIntCritFiscFpt = value
        End Set
    End Property

    Private m_tipoProcessoKvin83d As Integer
    Public Property TipoProcessoKvin83d() As Integer
        Get
            Return m_tipoProcessoKvin83d
        End Get
        Set(ByVal value As Integer)
            m_tipoProcessoKvin83d = value
        End Set
    End Property

    ''' <summary>
    ''' Integer, so an unassigned situation reads as 0 rather than empty.
    ''' </summary>
    Private m_tpSituacao As Integer
    Public Property TpSituacao() As Integer
        Get
            Return m_tpSituacao
        End Get
        Set(ByVal value As Integer)
            m_tpSituacao = value
        End Set
    End Property
End Class
