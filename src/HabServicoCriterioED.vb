''' <summary>
''' Holds one link between a service code and a criterion id, plus a situation value, as four
''' Integer fields with pass-through properties. All four default to 0 on a new instance. The class
''' checks nothing.
''' </summary>
Public Class HabServicoCriterioED

    Private m_nroIntServicoCritHab As Integer

    Private m_codServKgid154 As Integer

    ''' <summary>
    ''' Non-nullable here, while DestinoED keeps the same-named link as Nullable(Of Integer).
    ''' Copying an empty value across needs an explicit choice such as GetValueOrDefault.
    ''' </summary>
    Private m_nroIntCritFiscHab As Integer

    Private m_tpSituacao As Integer

    Public Property NroIntServicoCritHab() As Integer
        Get
            Return m_nroIntServicoCritHab
        End Get
        Set(value As Integer)
            m_nroIntServicoCritHab = value
        End Set
    End Property

    Public Property CodServKgid154() As Integer
        Get
            Return m_codServKgid154
        End Get
        Set(value As Integer)
            m_codServKgid154 = value
        End Set
    End Property

    Public Property NroIntCritFiscHab() As Integer
        Get
            Return m_nroIntCritFiscHab
        End Get
        Set(value As Integer)
            m_nroIntCritFiscHab = value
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
End Class
