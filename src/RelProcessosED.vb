''' <summary>
''' One row of a report's detail table (TELLEREN_RelProcessosED): the text columns the report
''' prints and an optional picture.
''' </summary>
Public Class RelProcessosED

#Region "Atributos"

    ''' <summary>
    ''' The five text columns default to Nothing, and the setters accept Nothing, empty text or text
    ''' of any length, so whatever reads a row must handle a missing column.
    ''' </summary>
    Private m_campo1 As String
    Private m_campo2 As String
    Private m_campo3 As String
    Private m_campo4 As String
    Private m_campo5 As String
    ''' <summary>
    ''' The array reference is stored as given, not copied, so later changes to the caller's array
    ''' show through Imagem1. It stays Nothing until assigned, which marks a row with no picture.
    ''' </summary>
    Private m_imagem1 As Byte()

#End Region

#Region "Propriedades"

    Public Property Campo1() As String
        Get
            Return m_campo1
        End Get
        Set(value As String)
            m_campo1 = value
        End Set
    End Property

    Public Property Campo2() As String
        Get
            Return m_campo2
        End Get
        Set(value As String)
            m_campo2 = value
        End Set
    End Property

    Public Property Campo3() As String
        Get
            Return m_campo3
        End Get
        Set(value As String)
            m_campo3 = value
        End Set
    End Property

    Public Property Campo4() As String
        Get
            Return m_campo4
        End Get
        Set(value As String)
            m_campo4 = value
        End Set
    End Property

    Public Property Campo5() As String
        Get
            Return m_campo5
        End Get
        Set(value As String)
            m_campo5 = value
        End Set
    End Property

    Public Property Imagem1() As Byte()
        Get
            Return m_imagem1
        End Get
        Set(value As Byte())
            ' Assigning Nothing removes the picture from the row.
            m_imagem1 = value
        End Set
    End Property

#End Region

End Class
