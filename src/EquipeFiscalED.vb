' Holds one membership record linking a team id and a member id over a validity period. It can
' also carry the full member object, from which NomeFiscal reads a display name. The two ids and
' the object are stored independently, so NroIntFiscal and FiscalED may disagree if a caller sets
' only one of them.
Imports PRCAFLIB


Public Class EquipeFiscalED


    Private m_nroIntEquipeFiscal As Integer

    ''' <summary>
    ''' Both dates are non-nullable. An open-ended period has to be expressed by some chosen date
    ''' value, and a new instance holds DateTime.MinValue in each.
    ''' </summary>
    Private m_dthInicioVigencia As DateTime

    Private m_dthFinalVigencia As DateTime

    Private m_nroIntEquipe As Integer

    Private m_nroIntFiscal As Integer

    Private m_seqAtu As Integer

    ''' <summary>
    ''' Optional attached object. It stays Nothing unless a caller assigns it, and NomeFiscal
    ''' depends on it.
    ''' </summary>
    Private m_fiscalED As FiscalED



    Public Property FiscalED() As FiscalED
        Get
            Return m_fiscalED
        End Get
        Set(value As FiscalED)
            m_fiscalED = value
        End Set
    End Property

    ''' <summary>
    ''' Read-only and computed on each access rather than stored. Its result changes whenever
    ''' FiscalED is reassigned.
    ''' </summary>
    Public ReadOnly Property NomeFiscal() As String
        Get
            If m_fiscalED IsNot Nothing Then
                Return m_fiscalED.NomeFiscal
            End If
            ' With no attached object the name is an empty string, not Nothing, so callers can
            ' concatenate or bind it without a null check.
            Return ""
        End Get
    End Property

    Public Property NroIntEquipeFiscal() As Integer
        Get
            Return m_nroIntEquipeFiscal
        End Get
        Set(value As Integer)
            m_nroIntEquipeFiscal = value
        End Set
    End Property

    Public Property DthInicioVigencia() As DateTime
        Get
            Return m_dthInicioVigencia
        End Get
        Set(value As DateTime)
            m_dthInicioVigencia = value
        End Set
    End Property

    Public Property DthFinalVigencia() As DateTime
        Get
            Return m_dthFinalVigencia
        End Get
        Set(value As DateTime)
            m_dthFinalVigencia = value
        End Set
    End Property

    Public Property NroIntEquipe() As Integer
        Get
            Return m_nroIntEquipe
        End Get
        Set(value As Integer)
            m_nroIntEquipe = value
        End Set
    End Property

    Public Property NroIntFiscal() As Integer
        Get
            Return m_nroIntFiscal
        End Get
        Set(value As Integer)
            m_nroIntFiscal = value
        End Set
    End Property

    Public Property SeqAtu() As Integer
        Get
            Return m_seqAtu
        End Get
        Set(value As Integer)
            m_seqAtu = value
        End Set
    End Property


End Class
