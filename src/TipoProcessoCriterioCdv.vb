''' <summary>
''' Holds four plain Integer properties, NroIntTpProcCritCdv, NroIntCritFiscCdv, TipoProcessoKvin83d
''' and TpSituacao, with no logic beyond storing them.
''' </summary>
Public Class TipoProcessoCriterioCdv

    Private m_nroIntTpProcCritCdv As Integer
    Public Property NroIntTpProcCritCdv() As Integer
        Get
            Return m_nroIntTpProcCritCdv
        End Get
        Set(ByVal value As Integer)
            m_nroIntTpProcCritCdv = value
        End Set
    End Property

    ''' <summary>
    ''' TipoDestinoCritCdvED has a property with the same name, but nothing here ties the two
    ''' together or checks that they match.
    ''' </summary>
    Private m_nroIntCritFiscCdv As Integer
    Public Property NroIntCritFiscCdv() As Integer
        Get
            Return m_nroIntCritFiscCdv
        End Get
        Set(ByVal value As Integer)
            m_nroIntCritFiscCdv = value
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
