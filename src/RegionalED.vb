''' <summary>
''' A regional office, and its link to a team when read through the team.
''' </summary>
Public Class RegionalED

#Region "Atributos"

    ''' <summary>
    ''' Integer fields start at 0 and the String field starts at Nothing, so an instance that was
    ''' never filled reads 0 for every number and Nothing for Descricao, with no flag to mark a
    ''' value as unset.
    ''' </summary>
    Private m_nroIntRegional As Integer
    ''' <summary>
    ''' If this is never assigned it reads 0, the same as an explicit 0.
    ''' </summary>
    Private m_nroIntRegionalEquipe As Integer
    Private m_regionalAdmKgid32 As Integer
    Private m_descricao As String
    ''' <summary>
    ''' The setter stores any Integer, including zero or a negative number, without checking its
    ''' range.
    ''' </summary>
    Private m_nroDistanciaKmPoa As Integer

#End Region

#Region "Propriedades"

    Public Property NroIntRegional() As Integer
        Get
            Return m_nroIntRegional
        End Get
        Set(value As Integer)
            m_nroIntRegional = value
        End Set
    End Property

    Public Property NroIntRegionalEquipe() As Integer
        Get
            Return m_nroIntRegionalEquipe
        End Get
        Set(value As Integer)
            m_nroIntRegionalEquipe = value
        End Set
    End Property

    Public Property RegionalAdmKgid32() As Integer
        Get
            Return m_regionalAdmKgid32
        End Get
        Set(value As Integer)
            m_regionalAdmKgid32 = value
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

    Public Property NroDistanciaKmPoa() As Integer
        Get
            Return m_nroDistanciaKmPoa
        End Get
        Set(value As Integer)
            m_nroDistanciaKmPoa = value
        End Set
    End Property

#End Region

End Class
