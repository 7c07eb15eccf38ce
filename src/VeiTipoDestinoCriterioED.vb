Imports PRCAFLIB
''' <summary>
''' Holds NroIntTipoDestinoCritVei, NroIntCritFiscVei, a nullable Int16 CodGddTipodestino and a
''' download timestamp. ToString turns the code into a Descricao through a fresh
''' GddTipoDestinoRN.Consulta on every call, and any failure becomes a message box and an empty
''' string.
''' </summary>
Public Class VeiTipoDestinoCriterioED

    Private m_nroIntTipoDestinoCritVei As Integer
    Public Property NroIntTipoDestinoCritVei() As Integer
        Get
            Return m_nroIntTipoDestinoCritVei
        End Get
        Set(ByVal value As Integer)
            m_nroIntTipoDestinoCritVei = value
        End Set
    End Property

    Private m_nroIntCritFiscVei As Integer
    Public Property NroIntCritFiscVei() As Integer
        Get
            Return m_nroIntCritFiscVei
        End Get
        Set(ByVal value As Integer)
            m_nroIntCritFiscVei = value
        End Set
    End Property

    ''' <summary>
    ''' Nullable(Of Int16), so an unset code is empty rather than 0 and is passed to Consulta
    ''' unchanged.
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
        ' Overwritten by Consulta's result; if that result is Nothing, reading Descricao throws
        ' and the Catch branch handles it.
        Dim gddTipoDestinoED As New GddTipoDestinoED()
        Try
            gddTipoDestinoED = gddTipoDestinoRN.Consulta(m_codGddTipoDestino)
            Return gddTipoDestinoED.Descricao
        Catch ex As Exception
            ' Every exception ends here, so ToString always returns a string, an empty one after
            ' the modal message.
            MsgBox("Ocorreu um erro ao popular o combo. Detalhes: " & ex.Message)
            Return ""
        End Try
    End Function

End Class
