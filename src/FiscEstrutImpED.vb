''' <summary>
''' Holds one node of a tree-like text structure: a depth number, the key of its parent node as a
''' string, and the node's own text. No relation between nodes is checked here, so a consistent tree
''' depends entirely on the caller.
''' </summary>
Public Class FiscEstrutImpED
    Private miNivel As Integer
    ''' <summary>
    ''' Parent reference kept as a string key. A root node would carry Nothing or an agreed marker,
    ''' and this class does not decide which.
    ''' </summary>
    Private msNoPai As String
    Private msTexto As String

    Public Property Nivel() As Integer
        Get
            Return miNivel
        End Get
        Set(ByVal value As Integer)
            miNivel = value
        End Set
    End Property

    Public Property NoPai() As String
        Get
            Return msNoPai
        End Get
        Set(ByVal value As String)
            msNoPai = value
        End Set
    End Property

    Public Property Texto() As String
        Get
            Return msTexto
        End Get
        Set(ByVal value As String)
            msTexto = value
        End Set
    End Property
End Class
