' Holds NroIntTpDesCritDenu, a nullable CodGddTipoDestino and NroIntCritFiscDenun, with no
' download timestamp. ToString looks up the description through GddTipoDestinoRN on every call and
' passes any failure to TrataErro before returning an empty string.
Imports PRCAFLIB
Imports PRD1LibNET.CFunGen
Public Class TipoDestinoCritDenunciaED

    Private m_nroIntTpDesCritDenu As Integer
    Public Property NroIntTpDesCritDenu() As Integer
        Get
            Return m_nroIntTpDesCritDenu
        End Get
        Set(ByVal value As Integer)
            m_nroIntTpDesCritDenu = value
        End Set
    End Property

    Private m_codGddTipoDestino As Nullable(Of Int16)
    Public Property CodGddTipoDestino() As Nullable(Of Int16)
        Get
            Return m_codGddTipoDestino
        End Get
        Set(ByVal value As Nullable(Of Int16))
            m_codGddTipoDestino = value
        End Set
    End Property

    Private m_nroIntCritFiscDenun As Integer
    Public Property NroIntCritFiscDenun() As Integer
        Get
            Return m_nroIntCritFiscDenun
        End Get
        Set(ByVal value As Integer)
            m_nroIntCritFiscDenun = value
        End Set
    End Property

    Public Overrides Function ToString() As String
        Dim gddTipoDestinoRN As New GddTipoDestinoRN()
        Dim gddTipoDestinoED As New GddTipoDestinoED()
        Try
            ' If Consulta returns Nothing, reading Descricao throws and control moves to the Catch
            ' branch.
            gddTipoDestinoED = gddTipoDestinoRN.Consulta(m_codGddTipoDestino)
            Return gddTipoDestinoED.Descricao
        Catch ex As Exception
            ' Errors go to TrataErro, imported from PRD1LibNET.CFunGen, rather than to the MsgBox
            ' used by the other ToString methods in this document; the method then returns an
            ' empty string.
            TrataErro(ex)
            Return ""
        End Try
    End Function

End Class
