' Holds two integer identifiers, a nullable Int16 CodGddTipodestino and a download timestamp, and
' turns itself into text by looking up CodGddTipodestino through GddTipoDestinoRN. ToString runs a
' fresh Consulta each time the object is formatted and shows a message box when that lookup fails.
Imports PRCAFLIB
Public Class TipoDestinoCritCdvED

    Private m_nroIntTipoDestinoCritCdv As Integer
    Public Property NroIntTipoDestinoCritCdv() As Integer
        Get
            Return m_nroIntTipoDestinoCritCdv
        End Get
        Set(ByVal value As Integer)
            m_nroIntTipoDestinoCritCdv = value
        End Set
    End Property

    Private m_nroIntCritFiscCdv As Integer
    Public Property NroIntCritFiscCdv() As Integer
        Get
            Return m_nroIntCritFiscCdv
        End Get
        Set(ByVal value As Integer)
            m_nroIntCritFiscCdv = value
        End Set
    End Property

    ''' <summary>
    ''' Nullable, so it may be empty, and an empty value is passed to Consulta as is.
    ''' </summary>
    Private m_codGddTipoDestino As Nullable(Of Int16)
    Public Property CodGddTipodestino() As Nullable(Of Int16)
        Get
            Return m_codGddTipoDestino
        End Get
        Set(ByVal value As Nullable(Of Int16))
            m_codGddTipoDestino = value
        End Set
    End Property

    Private m_dthDownload As DateTime
    Public Property DthDownload() As DateTime
        Get
            Return m_dthDownload
        End Get
        Set(ByVal value As DateTime)
            m_dthDownload = value
        End Set
    End Property

    Public Overrides Function ToString() As String
        Dim gddTipoDestinoRN As New GddTipoDestinoRN()
        ' This instance is thrown away and replaced by Consulta's result; if Consulta returns
        ' Nothing, reading Descricao throws and the Catch branch runs.
        Dim gddTipoDestinoED As New GddTipoDestinoED()
        Try
            gddTipoDestinoED = gddTipoDestinoRN.Consulta(m_codGddTipoDestino)
            Return gddTipoDestinoED.Descricao
        Catch ex As Exception
            ' Any exception, whether from the lookup or from reading Descricao, ends in a modal
            ' message and an empty string, so it never reaches the caller of ToString.
            MsgBox("Ocorreu um erro ao popular o combo. Detalhes: " & ex.Message)
            Return ""
        End Try
    End Function

End Class
