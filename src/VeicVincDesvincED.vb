''' <summary>
''' Carries one row of data as plain properties: an integer identifier, NroPlaca, several text
''' fields, Ano, KmAtual, NroIntDadosCredenciado and four timestamps. Three of those timestamps,
''' DthVenctoLicenc, DthVinculacao and DthDesvinculacao, are stored as Long, while DthDownload is a
''' DateTime, so the two kinds need different handling when read or compared. The class does no
''' conversion or validation of its own.
''' </summary>
Public Class VeicVincDesvincED

    Private m_nroIntVeicVincDesvinc As Integer
    Public Property NroIntVeicVincDesvinc() As Integer
        Get
            Return m_nroIntVeicVincDesvinc
        End Get
        Set(ByVal value As Integer)
            m_nroIntVeicVincDesvinc = value
        End Set
    End Property

    Private m_nroPlaca As String
    Public Property NroPlaca() As String
        Get
            Return m_nroPlaca
        End Get
        Set(ByVal value As String)
            m_nroPlaca = value
        End Set
    End Property

    ''' <summary>
    ''' The text fields, such as TxtK203TpVeiculo, TxtMarca and TxtCategoria, start as Nothing until
    ''' assigned.
    ''' </summary>
    Private m_txtK203TpVeiculo As String
    Public Property TxtK203TpVeiculo() As String
        Get
            Return m_txtK203TpVeiculo
        End Get
        Set(ByVal value As String)
            m_txtK203TpVeiculo = value
        End Set
    End Property

    Private m_txtMarca As String
    Public Property TxtMarca() As String
        Get
            Return m_txtMarca
        End Get
        Set(ByVal value As String)
            m_txtMarca = value
        End Set
    End Property

    ''' <summary>
    ''' Stays 0 until set, and nothing here rejects zero or negative values.
    ''' </summary>
    Private m_ano As Integer
    Public Property Ano() As Integer
        Get
            Return m_ano
        End Get
        Set(ByVal value As Integer)
            m_ano = value
        End Set
    End Property

    Private m_txtCategoria As String
    Public Property TxtCategoria() As String
        Get
            Return m_txtCategoria
        End Get
        Set(ByVal value As String)
            m_txtCategoria = value
        End Set
    End Property

    ''' <summary>
    ''' Held as a String rather than a Boolean, so this class does not fix its allowed values.
    ''' </summary>
    Private m_txtEnsinaCnh As String
    Public Property TxtEnsinaCnh() As String
        Get
            Return m_txtEnsinaCnh
        End Get
        Set(ByVal value As String)
            m_txtEnsinaCnh = value
        End Set
    End Property

    ''' <summary>
    ''' A Long, not a Date, and this class never interprets the number, so its encoding is decided
    ''' wherever it is filled or read; an unset value is 0.
    ''' </summary>
    Private m_dthVenctoLicenc As Long
    Public Property DthVenctoLicenc() As Long
        Get
            Return m_dthVenctoLicenc
        End Get
        Set(ByVal value As Long)
            m_dthVenctoLicenc = value
        End Set
    End Property

    ''' <summary>
    ''' A String, stored separately from the numeric DthVinculacao, with no check that the two
    ''' agree.
    ''' </summary>
    Private m_txtVinculacao As String
    Public Property TxtVinculacao() As String
        Get
            Return m_txtVinculacao
        End Get
        Set(ByVal value As String)
            m_txtVinculacao = value
        End Set
    End Property

    ''' <summary>
    ''' Has the same Long form as DthVenctoLicenc, so any ordering check against DthVinculacao
    ''' compares raw numbers, not dates.
    ''' </summary>
    Private m_dthDesvinculacao As Long
    Public Property DthDesvinculacao() As Long
        Get
            Return m_dthDesvinculacao
        End Get
        Set(ByVal value As Long)
            m_dthDesvinculacao = value
        End Set
    End Property

    ''' <summary>
    ''' An Integer that stays 0 until set; nothing here confirms that it refers to an existing
    ''' record.
    ''' </summary>
    Private m_nroIntDadosCredenciado As Integer
    Public Property NroIntDadosCredenciado() As Integer
        Get
            Return m_nroIntDadosCredenciado
        End Get
        Set(ByVal value As Integer)
            m_nroIntDadosCredenciado = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the other three timestamps this is a DateTime, and it starts at DateTime.MinValue.
    ''' </summary>
    Private m_dthDownload As DateTime
    Public Property DthDownload() As DateTime
        Get
            Return m_dthDownload
        End Get
        Set(ByVal value As DateTime)
            m_dthDownload = value
        End Set
    End Property

    ''' <summary>
    ''' A Long like DthDesvinculacao, so the pair can be compared directly only if both were filled
    ''' with the same encoding.
    ''' </summary>
    Private m_dthVinculacao As Long
    Public Property DthVinculacao() As Long
        Get
            Return m_dthVinculacao
        End Get
        Set(ByVal value As Long)
            m_dthVinculacao = value
        End Set
    End Property

    ''' <summary>
    ''' An Integer, so it holds values up to Integer.MaxValue and starts at 0.
    ''' </summary>
    Private m_KmAtual As Integer
    Public Property KmAtual() As Integer
        Get
            Return m_KmAtual
        End Get
        Set(ByVal value As Integer)
            m_KmAtual = value
        End Set
    End Property

End Class
