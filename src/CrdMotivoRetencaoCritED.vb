' Holds one row that links a Crd criterion (NroIntCritFiscCrd) to a retention reason
' (NroIntMotRetCrd), with its own key and a situation code. It mirrors the release-reason class
' field for field, using plain Integer get/set pairs.
Imports PRD1LibC
Imports System.Data.OleDb
Public Class CrdMotivoRetencaoCritED
#Region " Declaracao de variaveis "
    ''' <summary>
    ''' Every field is a non-nullable Integer, so an unassigned value reads 0 and cannot be told
    ''' apart from a stored 0.
    ''' </summary>
    Private m_nroIntMotRetCritCrd As Integer
    Private m_nroIntMotRetCrd As Integer
    Private m_nroIntCritFiscCrd As Integer
    ''' <summary>
    ''' The situation code is stored as given; this class does not restrict its range.
    ''' </summary>
    Private m_tpSituacao As Integer
#End Region

#Region " Propriedades "
    Public Property NroIntMotRetCritCrd() As Integer
        Get
            Return m_nroIntMotRetCritCrd
        End Get
        Set(ByVal Value As Integer)
            m_nroIntMotRetCritCrd = Value
        End Set
    End Property
    Public Property NroIntMotRetCrd() As Integer
        Get
            Return m_nroIntMotRetCrd
        End Get
        Set(ByVal Value As Integer)
            m_nroIntMotRetCrd = Value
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
    Public Property TpSituacao() As Integer
        Get
            Return m_tpSituacao
        End Get
        Set(ByVal Value As Integer)
            m_tpSituacao = Value
        End Set
    End Property

#End Region
End Class
