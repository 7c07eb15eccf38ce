''' <summary>
''' Holds one record of five Integer values with pass-through properties and no logic. Each field
''' defaults to 0, so a freshly created instance cannot tell an unset link from a link to id 0. The
''' properties use lower camel case; callers can use any casing, since Visual Basic is
''' case-insensitive.
''' </summary>
Public Class EncaminhamentoED

#Region "Atributos"
    Private m_nroIntEncaminhamento As Integer
    Private m_tpSituacao As Integer
    Private m_codGddTipoEncamin As Integer
    ''' <summary>
    ''' Non-nullable link, so 0 is what an unassigned instance carries.
    ''' </summary>
    Private m_nroIntFiscalizacao As Integer
    Private m_nroIntObsEncamin As Integer

#End Region

#Region "Propriedades"

    Public Property nroIntEncaminhamento() As Integer
        Get
            Return m_nroIntEncaminhamento
        End Get
        Set(value As Integer)
            m_nroIntEncaminhamento = value
        End Set
    End Property
    Public Property tpSituacao() As Integer
        Get
            Return m_tpSituacao
        End Get
        Set(value As Integer)
            m_tpSituacao = value
        End Set
    End Property
    Public Property codGddTipoEncamin() As Integer
        Get
            Return m_codGddTipoEncamin
        End Get
        Set(value As Integer)
            m_codGddTipoEncamin = value
        End Set
    End Property
    Public Property nroIntFiscalizacao() As Integer
        Get
            Return m_nroIntFiscalizacao
        End Get
        Set(value As Integer)
            m_nroIntFiscalizacao = value
        End Set
    End Property
    Public Property nroIntObsEncamin() As Integer
        Get
            Return m_nroIntObsEncamin
        End Get
        Set(value As Integer)
            m_nroIntObsEncamin = value
        End Set
    End Property
#End Region

End Class
