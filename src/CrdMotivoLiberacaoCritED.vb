' Holds one row that links a Crd criterion (NroIntCritFiscCrd) to a release reason
' (NroIntMotLibCrd), with its own key and a situation code. All members are plain Integer get/set
' pairs.
Imports PRD1LibC
Imports System.Data.OleDb
Public Class CrdMotivoLiberacaoCritED
#Region " Declaracao de variaveis "

    ''' <summary>
    ''' Every field is a non-nullable Integer, so an unassigned value reads 0 and cannot be told
    ''' apart from a stored 0.
    ''' </summary>
    Private m_nroIntMotLibCritCrd As Integer
    Private m_nroIntMotLibCrd As Integer
    Private m_nroIntCritFiscCrd As Integer
    ''' <summary>
    ''' The situation code is stored as given; this class does not restrict its range.
    ''' </summary>
    Private m_tpSituacao As Integer

#End Region

#Region " Propriedades "
    Public Property NroIntMotLibCritCrd() As Integer
        Get
            Return m_nroIntMotLibCritCrd
        End Get
        Set(ByVal Value As Integer)
            m_nroIntMotLibCritCrd = Value
        End Set
    End Property
    Public Property NroIntMotLibCrd() As Integer
        Get
            Return m_nroIntMotLibCrd
        End Get
        Set(ByVal Value As Integer)
            m_nroIntMotLibCrd = Value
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
