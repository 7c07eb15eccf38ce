' Holds header data for one fiscalization as plain properties: the credentialed party code, the
' fiscalization code, an opening date and time, a team name and a team key. Nothing is validated
' or derived.
Imports PRD1LibC
Public Class CabecalhoED

#Region " Declaracao de variaveis "

    ''' <summary>
    ''' Both codes are kept as strings, so any leading zeros or letters in them are preserved.
    ''' </summary>
    Private m_codigoCredenciado As String
    Private m_codigoFiscalizacao As String
    Private m_dthAbertura As Date
    Private m_equipe As String
    ''' <summary>
    ''' The team key is Int64, wider than the Integer keys used in the other classes, and reads 0
    ''' until assigned.
    ''' </summary>
    Private m_nroIntEquipe As Int64
#End Region

#Region " Propriedades "
    Public Property codigoCredenciado() As String
        Get
            Return m_codigoCredenciado
        End Get
        Set(ByVal Value As String)
            m_codigoCredenciado = Value
        End Set
    End Property
    Public Property codigoFiscalizacao() As String
        Get
            Return m_codigoFiscalizacao
        End Get
        Set(ByVal Value As String)
            m_codigoFiscalizacao = Value
        End Set
    End Property
    Public Property DthAbertura() As Date
        Get
            Return m_dthAbertura
        End Get
        Set(ByVal Value As Date)
            m_dthAbertura = Value
        End Set
    End Property
    Public Property equipe() As String
        Get
            Return m_equipe
        End Get
        Set(ByVal Value As String)
            m_equipe = Value
        End Set
    End Property
    Public Property nroIntEquipe() As Int64
        Get
            Return m_nroIntEquipe
        End Get
        Set(ByVal Value As Int64)
            m_nroIntEquipe = Value
        End Set
    End Property


#End Region

End Class
