' Holds NroIntTipoDestinoCritFpt, NroIntCritFiscFpt, a nullable Int16 CodGddTipodestino and a
' download timestamp. ToString resolves the code to a Descricao through GddTipoDestinoRN.Consulta
' each time the object is turned into text and shows a message box if that fails.
Imports PRCAFLIB
Public Class TipoDestinoCritFptED

    Private m_nroIntTipoDestinoCritFpt As Integer
    Public Property NroIntTipoDestinoCritFpt() As Integer
        Get
            Return m_nroIntTipoDestinoCritFpt
        End Get
        Set(ByVal value As Integer)
            m_nroIntTipoDestinoCritFpt = value
        End Set
    End Property

    Private m_nroIntCritFiscFpt As Integer
    Public Property NroIntCritFiscFpt() As Integer
        Get
            Return m_nroIntCritFiscFpt
        End Get
        Set(ByVal value As Integer)
            m_nroIntCritFiscFpt = value
        End Set
    End Property

    ''' <summary>
    ''' Nullable, so an unset code is empty rather than 0 and goes to Consulta as is.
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
        ' Replaced by the result of Consulta; if that result is Nothing, the Descricao read throws
        ' and is caught below.
        Dim gddTipoDestinoED As New GddTipoDestinoED()
        Try
            gddTipoDestinoED = gddTipoDestinoRN.Consulta(m_codGddTipoDestino)
            Return gddTipoDestinoED.Descricao
        Catch ex As Exception
            ' All exceptions are caught, so ToString never throws; it shows the modal message and
            ' returns an empty string.
            MsgBox("Ocorreu um erro ao popular o combo. Detalhes: " & ex.Message)
            Return ""
        End Try
    End Function

End Class
