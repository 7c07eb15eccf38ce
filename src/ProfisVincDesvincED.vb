''' <summary>
''' A professional linked to (or unlinked from) the provider. The dates are YYYYMMDD numbers, 0
''' when unknown; Categoria joins the two licence categories for display.
''' </summary>
Public Class ProfisVincDesvincED

#Region "Atributos"

    ''' <summary>
    ''' Fields start at their type defaults: 0 for the Integer and Long numbers and Nothing for
    ''' every String. The 0 default matches the 0-for-unknown rule for the dates.
    ''' </summary>
    Private m_nroIntProfisVincDesvinc As Integer
    Private m_nomeProfis As String
    ''' <summary>
    ''' Kept as a String, so characters such as leading zeros or punctuation survive exactly as the
    ''' caller gave them.
    ''' </summary>
    Private m_docIdentProfis As String
    Private m_ufDocIdentProfis As String
    Private m_txtFuncao As String
    ''' <summary>
    ''' Long is wider than an eight-digit date needs. The value is stored exactly as given, with no
    ''' check that it forms a real day.
    ''' </summary>
    Private m_dthContrat As Long
    Private m_dthEncerram As Long
    ''' <summary>
    ''' Held as a number, so any leading zeros in the source text are lost once the text is
    ''' converted into this property.
    ''' </summary>
    Private m_nroCnh As Long
    Private m_dthValidadeCnh As Long
    ''' <summary>
    ''' Categoria is only stored here; the class never builds it from TpCateg2R and TpCateg4R.
    ''' Whoever changes either of those must also refresh Categoria, or the display text keeps
    ''' showing the old values.
    ''' </summary>
    Private m_categoria As String
    Private m_tpCateg2R As String
    Private m_tpCateg4R As String
    Private m_dthVenctoGad As Long
    Private m_tpProfisKgid206 As Integer
    ''' <summary>
    ''' Any text is accepted, including an empty string or Nothing. No set of allowed values is
    ''' enforced.
    ''' </summary>
    Private m_indResponsavel As String

#End Region

#Region "Propriedades"

    ''' <summary>
    ''' Each property is a direct pass-through to its field with no validation or change
    ''' notification.
    ''' </summary>
    Public Property NroIntProfisVincDesvinc() As Integer
        Get
            Return m_nroIntProfisVincDesvinc
        End Get
        Set(value As Integer)
            m_nroIntProfisVincDesvinc = value
        End Set
    End Property

    Public Property NomeProfis() As String
        Get
            Return m_nomeProfis
        End Get
        Set(value As String)
            m_nomeProfis = value
        End Set
    End Property

    Public Property DocIdentProfis() As String
        Get
            Return m_docIdentProfis
        End Get
        Set(value As String)
            m_docIdentProfis = value
        End Set
    End Property

    Public Property UfDocIdentProfis() As String
        Get
            Return m_ufDocIdentProfis
        End Get
        Set(value As String)
            m_ufDocIdentProfis = value
        End Set
    End Property

    Public Property TxtFuncao() As String
        Get
            Return m_txtFuncao
        End Get
        Set(value As String)
            m_txtFuncao = value
        End Set
    End Property

    Public Property DthContrat() As Long
        Get
            Return m_dthContrat
        End Get
        Set(value As Long)
            m_dthContrat = value
        End Set
    End Property

    ''' <summary>
    ''' Unknown is stored as 0, so a numeric comparison puts an unknown value before every real
    ''' date. Test for 0 first wherever that order matters.
    ''' </summary>
    Public Property DthEncerram() As Long
        Get
            Return m_dthEncerram
        End Get
        Set(value As Long)
            m_dthEncerram = value
        End Set
    End Property

    Public Property NroCnh() As Long
        Get
            Return m_nroCnh
        End Get
        Set(value As Long)
            m_nroCnh = value
        End Set
    End Property

    Public Property DthValidadeCnh() As Long
        Get
            Return m_dthValidadeCnh
        End Get
        Set(value As Long)
            m_dthValidadeCnh = value
        End Set
    End Property

    Public Property Categoria() As String
        Get
            Return m_categoria
        End Get
        Set(value As String)
            m_categoria = value
        End Set
    End Property

    Public Property TpCateg2R() As String
        Get
            Return m_tpCateg2R
        End Get
        Set(value As String)
            m_tpCateg2R = value
        End Set
    End Property

    Public Property TpCateg4R() As String
        Get
            Return m_tpCateg4R
        End Get
        Set(value As String)
            m_tpCateg4R = value
        End Set
    End Property

    Public Property DthVenctoGad() As Long
        Get
            Return m_dthVenctoGad
        End Get
        Set(value As Long)
            m_dthVenctoGad = value
        End Set
    End Property

    Public Property TpProfisKgid206() As Integer
        Get
            Return m_tpProfisKgid206
        End Get
        Set(value As Integer)
            m_tpProfisKgid206 = value
        End Set
    End Property

    Public Property IndResponsavel() As String
        Get
            Return m_indResponsavel
        End Get
        Set(value As String)
            m_indResponsavel = value
        End Set
    End Property

#End Region

End Class
