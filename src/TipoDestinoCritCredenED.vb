' Holds NroIntTpDesCritCreden, a nullable Int16 CodGddTipoDestino, NroIntCritFiscCreden and a
' download timestamp. ToString resolves CodGddTipoDestino to a Descricao through
' GddTipoDestinoRN.Consulta on every call and falls back to a message box and an empty string on
' failure.
Imports PRCAFLIB
Public Class TipoDestinoCritCredenED

    Private m_nroIntTpDesCritCreden As Integer
    Public Property NroIntTpDesCritCreden() As Integer
        Get
            Return m_nroIntTpDesCritCreden
        End Get
        Set(ByVal value As Integer)
            m_nroIntTpDesCritCreden = value
        End Set
    End Property

    ''' <summary>
    ''' Nullable(Of Int16), so an unset code is empty rather than 0 and is handed to Consulta
    ''' unchanged.
    ''' </summary>
    Private m_codGddTipoDestino As Nullable(Of Int16)
    Public Property CodGddTipoDestino() As Nullable(Of Int16)
        Get
            Return m_codGddTipoDestino
        End Get
        Set(ByVal value As Nullable(Of Int16))
            m_codGddTipoDestino = value
        End Set
    End Property

    Private m_nroIntCritFiscCreden As Integer
    Public Property NroIntCritFiscCreden() As Integer
        Get
            Return m_nroIntCritFiscCreden
        End Get
        Set(ByVal value As Integer)
            m_nroIntCritFiscCreden = value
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
        ' The new object is overwritten by Consulta's return; a Nothing return makes the Descricao
        ' read throw, and that exception is caught below.
        Dim gddTipoDestinoED As New GddTipoDestinoED()
        Try
            gddTipoDestinoED = gddTipoDestinoRN.Consulta(m_codGddTipoDestino)
            Return gddTipoDestinoED.Descricao
        Catch ex As Exception
            ' Every exception type lands here, so the caller always gets a string back, an empty
            ' one after the modal message.
            MsgBox("Ocorreu um erro ao popular o combo. Detalhes: " & ex.Message)
            Return ""
        End Try
    End Function

End Class
