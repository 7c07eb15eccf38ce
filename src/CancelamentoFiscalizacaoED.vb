Imports PRD1LibC
Imports System.Data.OleDb
Imports PRCAFLIB
''' <summary>
''' One cancellation of an inspection. It links the inspection, the cancellation reason and the
''' cancelling user.
''' </summary>
Public Class CancelamentoFiscalizacaoED


#Region " Declaracao de variaveis "
    ''' <summary>
    ''' Integer keys default to 0 until set, so 0 cannot be used as a real key value.
    ''' </summary>
    Private m_nroIntCancFiscaliz As Int32
    ''' <summary>
    ''' Descricao and both user fields hold Nothing until assigned, so code reading them must allow
    ''' for a null string, not only an empty one.
    ''' </summary>
    Private m_descricao As String
    Private m_nroIntFiscalizacao As Int32
    ''' <summary>
    ''' Any Int32 is stored here; nothing checks it against an existing cancellation reason.
    ''' </summary>
    Private m_nroIntMotCancFiscal As Int32
    ''' <summary>
    ''' The user is kept by name and by code; nothing keeps the two in step, so setting one leaves
    ''' the other unchanged.
    ''' </summary>
    Private m_nomeUsuarioCancelamento As String
    Private m_codUsuarioCancelamento As Integer
    ''' <summary>
    ''' DthDownload stays DateTime.MinValue until assigned.
    ''' </summary>
    Private m_dthDownload As DateTime
#End Region

#Region " Propriedades "

    ''' <summary>
    ''' Each property below passes straight through to its field, storing the value without
    ''' validation, range checks or trimming.
    ''' </summary>
    Public Property NroIntCancFiscaliz() As Int32
        Get
            Return m_nroIntCancFiscaliz
        End Get
        Set(ByVal Value As Int32)
            m_nroIntCancFiscaliz = Value
        End Set
    End Property
    Public Property Descricao() As String
        Get
            Return m_descricao
        End Get
        Set(ByVal Value As String)
            m_descricao = Value
        End Set
    End Property
    Public Property NroIntFiscalizacao() As Int32
        Get
            Return m_nroIntFiscalizacao
        End Get
        Set(ByVal Value As Int32)
            m_nroIntFiscalizacao = Value
        End Set
    End Property
    Public Property NroIntMotCancFiscal() As Int32
        Get
            Return m_nroIntMotCancFiscal
        End Get
        Set(ByVal Value As Int32)
            m_nroIntMotCancFiscal = Value
        End Set
    End Property
    Public Property NomeUsuarioCancelamento() As String
        Get
            Return m_nomeUsuarioCancelamento
        End Get
        Set(ByVal Value As String)
            m_nomeUsuarioCancelamento = Value
        End Set
    End Property
    ''' <summary>
    ''' The backing field is declared Integer while the property uses Int32; these are the same
    ''' Visual Basic type, so no conversion occurs.
    ''' </summary>
    Public Property CodUsuarioCancelamento() As Int32
        Get
            Return m_codUsuarioCancelamento
        End Get
        Set(ByVal Value As Int32)
            m_codUsuarioCancelamento = Value
        End Set
    End Property
Public Property DthDownload() As DateTime
        Get
            Return m_dthDownload
        End Get
        Set(ByVal Value As DateTime)
            ' Any DateTime is accepted, so an explicitly assigned MinValue cannot be told apart
            ' from one never set.
            m_dthDownload = Value
        End Set
    End Property
#End Region

End Class
