' Holds one TipoDestino row of a Crd criterion and shows itself as the description of its
' destination type. ToString looks up the code in m_codGddTipoDestino through GddTipoDestinoRN
' each time it is called, so the text shown depends on that lookup rather than on a stored value.
' Any error during the lookup shows a message box and yields an empty string.
Imports PRD1LibC
Imports System.Data.OleDb
Imports PRCAFLIB
Public Class CrdTipoDestinoCriterioED
#Region " Declaracao de variaveis "

    Private m_nroIntTpDesCritCrd As Integer
    ''' <summary>
    ''' Nullable so that a DBNull column read by the list method stays Nothing; it is passed as is
    ''' to the lookup in ToString.
    ''' </summary>
    Private m_codGddTipoDestino As Nullable(Of Short)
    Private m_nroIntCritFiscCrd As Integer
    Private m_dthDownload As Date

#End Region

#Region " Propriedades "

    Public Property NroIntTpDesCritCrd() As Integer
        Get
            Return m_nroIntTpDesCritCrd
        End Get
        Set(ByVal Value As Integer)
            m_nroIntTpDesCritCrd = Value
        End Set
    End Property
    Public Property CodGddTipoDestino() As Nullable(Of Short)
        Get
            Return m_codGddTipoDestino
        End Get
        Set(ByVal Value As Nullable(Of Short))
            m_codGddTipoDestino = Value
        End Set
    End Property
    Public Property NroIntCritFiscCrd() As Integer
        Get
            Return m_nroIntCritFiscCrd
        End Get
        Set(ByVal Value As Integer)
            m_nroIntCritFiscCrd = Value
        End Set
    End Property
    Public Property DthDownload() As Date
        Get
            Return m_dthDownload
        End Get
        Set(ByVal Value As Date)
            m_dthDownload = Value
        End Set
    End Property

''' <summary>
''' Overriding ToString lets controls that display objects as text show the description instead of
''' the type name; each call runs a new Consulta.
''' </summary>
Public Overrides Function ToString() As String
        Dim objGddTipoDestinoRN As New GddTipoDestinoRN
        Dim objGddTipoDestinoED As New PRCAFLIB.GddTipoDestinoED
        Try
            objGddTipoDestinoED = objGddTipoDestinoRN.Consulta(m_codGddTipoDestino)
            Return objGddTipoDestinoED.Descricao
        Catch ex As Exception
            ' Any exception, including one raised when Consulta returns Nothing and Descricao is
            ' read, shows this message and falls through to the empty result.
            MsgBox("Ocorreu um erro ao popular o combo. Detalhes: " & ex.Message)
            Return ""
        End Try
    End Function    
#End Region

End Class
