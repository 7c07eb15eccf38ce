' Holds one link between a criterion id and a destination type code, plus a download timestamp.
' ToString looks up the description of that destination type through GddTipoDestinoRN on every
' call. A list or combo that displays these objects therefore triggers one lookup per item shown,
' and a failed lookup surfaces as a message box.
Imports PRCAFLIB


Public Class HabTipoDestinoCriterioED

#Region "Atributos"
    Private m_nroIntTipoDestinoCritHab As Integer

    Private m_nroIntCritFiscHab As Integer

    Private m_codGddTipoDestino As Nullable(Of Short)

    Private m_dthDownload As DateTime

#End Region

#Region "Propriedades"
    ''' <summary>
    ''' Exposed as NroIntTipoDestinoHab while the field is m_nroIntTipoDestinoCritHab. Callers use
    ''' the property name.
    ''' </summary>
    Public Property NroIntTipoDestinoHab() As Integer
        Get
            Return m_nroIntTipoDestinoCritHab
        End Get
        Set(value As Integer)
            m_nroIntTipoDestinoCritHab = value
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

    Public Property CodGddTipoDestino() As Nullable(Of Short)
        Get
            Return m_codGddTipoDestino
        End Get
        Set(value As Nullable(Of Short))
            m_codGddTipoDestino = value
        End Set
    End Property

    Public Property DthDownload() As DateTime
        Get
            Return m_dthDownload
        End Get
        Set(value As DateTime)
            m_dthDownload = value
        End Set
    End Property
#End Region

#Region "Métodos"
    ''' <summary>
    ''' Overridden so that display code calling ToString shows the looked-up description instead of
    ''' the type name.
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim rnGddTipoDestino As New GddTipoDestinoRN
        Dim edGddTipoDestino As New GddTipoDestinoED
        Dim s As String
        Try
            ' Passes the nullable code straight through, so Consulta receives an empty value when
            ' no code was set. Its returned object replaces the instance created above.
            edGddTipoDestino = rnGddTipoDestino.Consulta(m_codGddTipoDestino)
            ' If Consulta returns Nothing, reading Descricao throws a NullReferenceException,
            ' which lands in the Catch below.
            s = edGddTipoDestino.Descricao
        Catch ex As Exception
            ' MsgBox is modal, so the calling UI waits for the user on every failed item before
            ' ToString returns "".
            MsgBox("Ocorreu um erro ao popular o combo. Detalhes: " & ex.Message)
            s = ""

        End Try

        Return s
    End Function
#End Region
End Class
