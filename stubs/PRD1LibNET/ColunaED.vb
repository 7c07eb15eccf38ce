' Stand-in for the framework's PRD1LibNET list definitions: the columns of a prLista (BaseColunaED /
' ColunaED: which property of the listed objects a column shows, how, and whether it can be edited),
' the items of its side menu (CItemMenu) and the enums the designers set on it.

Public Enum enLarguraBotoesLaterais
    Padrao = 75
    _75 = 75
    Width75 = 75
    Largura75 = 75
    Largura_75 = 75
    Largura_75_pixels = 75
    LARGURA_BOTAO_SUPERIOR_75 = 75
    Grande = 110
    cGrande = 110
    PRLarga = 110
End Enum

Public Enum enOrientacaoImpressao
    Retrato = 0
    cRetrato = 0
    Retatrato = 0
    Paisagem = 1
End Enum

Public Enum enBotoesMovimentoItens
    Nenhum = 0
    enNenhum = 0
    None = 0
    NenhumVisivel = 0
    OcultarMovimentoItens = 0
    NAO_DEFINIDO = 0
    Comum = 1
    Ambos = 1
    LadoADireita = 1
    Abaixo_Acima = 1
End Enum

Public Class BaseColunaED

    ''' <summary>How a column shows its value: text, editable text box, or check box.</summary>
    Public Enum enTypeColunm
        Texto = 0
        Text = 0
        txt = 0
        TypeText = 0
        Normal = 0
        ENString = 0
        ENText = 0
        enTexto = 0
        [String] = 0
        Caracter = 0
        [ENUM] = 0
        TextBox = 1
        tpTextBox = 1
        TIPO_TEXT_BOX = 1
        checkBox = 2
        Caixa_Selecao = 2
    End Enum

    ''' <summary>The kind of data a column holds.</summary>
    Public Enum enTypeTag
        Nenhum = 0
        None = 0
        tgNone = 0
        NaoDefinida = 0
        NAOINICIALIZADO = 0
        Normal = 0
        ENBranco = 0
        enOutro = 0
        Controle = 0
        Texto = 1
        [String] = 1
        txt = 1
        TIPO_STRING = 1
        Nome = 1
        ENInteiro = 2
        NUMERICASEMDECIMAIS = 2
        TIPO_DATA = 3
    End Enum

    Private msName As String = ""
    Private msHeaderText As String = ""
    Private msDataPropertyName As String = ""
    Private miWidth As Integer = 100
    Private mbVisible As Boolean = True
    Private mbReadOnly As Boolean = True
    Private meAlinhamento As DataGridViewContentAlignment = DataGridViewContentAlignment.MiddleLeft
    Private mbOrdenavel As Boolean = True
    Private msMascara As String = ""

    ''' <summary>The grid column made for this definition (set by prLista).</summary>
    Friend Coluna As DataGridViewColumn

    Public Property Name As String
        Get
            Return msName
        End Get
        Set(ByVal value As String)
            msName = If(value, "")
            If Coluna IsNot Nothing AndAlso msName <> "" Then Coluna.Name = msName
        End Set
    End Property

    Public Property HeaderText As String
        Get
            Return msHeaderText
        End Get
        Set(ByVal value As String)
            msHeaderText = If(value, "")
            If Coluna IsNot Nothing Then Coluna.HeaderText = msHeaderText
        End Set
    End Property

    ''' <summary>The property (or field; "a.b" for nested ones) of the listed object the column shows.</summary>
    Public Property DataPropertyName As String
        Get
            Return msDataPropertyName
        End Get
        Set(ByVal value As String)
            msDataPropertyName = If(value, "")
        End Set
    End Property

    Public Property Width As Integer
        Get
            Return miWidth
        End Get
        Set(ByVal value As Integer)
            miWidth = value
            If Coluna IsNot Nothing AndAlso value > 0 Then Coluna.Width = value
        End Set
    End Property

    Public Property Visible As Boolean
        Get
            Return mbVisible
        End Get
        Set(ByVal value As Boolean)
            mbVisible = value
            If Coluna IsNot Nothing Then
                Coluna.Visible = value
                If Coluna.DataGridView IsNot Nothing AndAlso Coluna.DataGridView.Parent IsNot Nothing Then Coluna.DataGridView.Parent.PerformLayout()
            End If
        End Set
    End Property

    Public Property [ReadOnly] As Boolean
        Get
            Return mbReadOnly
        End Get
        Set(ByVal value As Boolean)
            mbReadOnly = value
            If Coluna IsNot Nothing Then Coluna.ReadOnly = value
        End Set
    End Property

    Public Property ReadOnly_ As Boolean
        Get
            Return mbReadOnly
        End Get
        Set(ByVal value As Boolean)
            [ReadOnly] = value
        End Set
    End Property

    Public Property Alinhamento As DataGridViewContentAlignment
        Get
            Return meAlinhamento
        End Get
        Set(ByVal value As DataGridViewContentAlignment)
            meAlinhamento = value
            If Coluna IsNot Nothing Then Coluna.DefaultCellStyle.Alignment = value
        End Set
    End Property

    Public Property Ordenavel As Boolean
        Get
            Return mbOrdenavel
        End Get
        Set(ByVal value As Boolean)
            mbOrdenavel = value
            If Coluna IsNot Nothing Then Coluna.SortMode = IIf(value, DataGridViewColumnSortMode.Automatic, DataGridViewColumnSortMode.NotSortable)
        End Set
    End Property

    ''' <summary>Display format of the values (a .NET format string, e.g. dd/MM/yyyy).</summary>
    Public Property Mascara As String
        Get
            Return msMascara
        End Get
        Set(ByVal value As String)
            msMascara = If(value, "")
        End Set
    End Property

    Public Property Type As enTypeColunm = enTypeColunm.Texto
    Public Property Tag As enTypeTag = enTypeTag.Nenhum

    ''' <summary>Domain table whose descriptions the column shows for its codes.</summary>
    Public Property Tabela_Dominio As String = ""
    Public Property Mostrar_Codigo_Dominio As Boolean
    Public Property Historico_PRCombos As String = ""
    Public Property Somatorio As Boolean
    Public Property ColunaInicial As Integer = -1
    Public Property ColunaFinal As Integer = -1
    Public Property ColunaPai As String = ""
    Public Property Nivel As Integer
End Class

Public Class ColunaED
    Inherits BaseColunaED
End Class

''' <summary>A collection that tells its prLista (Mudou) whenever its entries change.</summary>
Public MustInherit Class ColecaoAvisada(Of T)
    Inherits System.Collections.ObjectModel.Collection(Of T)

    Friend Event Mudou()

    Public Sub AddRange(ByVal aItens() As T)
        For Each oItem As T In aItens
            Items.Add(oItem)
        Next
        RaiseEvent Mudou()
    End Sub

    Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As T)
        MyBase.InsertItem(index, item)
        RaiseEvent Mudou()
    End Sub

    Protected Overrides Sub RemoveItem(ByVal index As Integer)
        MyBase.RemoveItem(index)
        RaiseEvent Mudou()
    End Sub

    Protected Overrides Sub ClearItems()
        MyBase.ClearItems()
        RaiseEvent Mudou()
    End Sub
End Class

''' <summary>The columns of a prLista, by position or by name.</summary>
Public Class ColunaEDCollection
    Inherits ColecaoAvisada(Of ColunaED)

    Default Public Overloads ReadOnly Property Item(ByVal sNome As String) As ColunaED
        Get
            For Each oCol As ColunaED In Me
                If String.Equals(oCol.Name, sNome, StringComparison.OrdinalIgnoreCase) Then Return oCol
            Next
            Throw New ArgumentException("A lista não tem a coluna '" & sNome & "'.")
        End Get
    End Property

End Class

''' <summary>An item of a prLista's side menu (a button when GerarBotao); MenuClick gives its Name.</summary>
Public Class CItemMenu

    Friend Event Mudou()

    Private msNome As String = ""
    Private msTitulo As String = ""
    Private msTituloBotao As String = ""
    Private mbEnabled As Boolean = True
    Private mbVisible As Boolean = True
    Private mbTemPermissao As Boolean = True
    Private mbGerarBotao As Boolean = True
    Private miAlturaBotao As Integer = 23
    Private mbBeginGroup As Boolean

    Public Sub New()
    End Sub

    Public Sub New(ByVal sNome As String, ByVal sTitulo As String)
        msNome = sNome
        msTitulo = sTitulo
    End Sub

    Public Property Name As String
        Get
            Return msNome
        End Get
        Set(ByVal value As String)
            msNome = If(value, "")
        End Set
    End Property

    Public Property Nome As String
        Get
            Return msNome
        End Get
        Set(ByVal value As String)
            msNome = If(value, "")
        End Set
    End Property

    Public Property Titulo As String
        Get
            Return msTitulo
        End Get
        Set(ByVal value As String)
            msTitulo = If(value, "")
            RaiseEvent Mudou()
        End Set
    End Property

    ''' <summary>The button's caption when it differs from Titulo.</summary>
    Public Property TituloBotao As String
        Get
            Return msTituloBotao
        End Get
        Set(ByVal value As String)
            msTituloBotao = If(value, "")
            RaiseEvent Mudou()
        End Set
    End Property

    Public Property Enabled As Boolean
        Get
            Return mbEnabled
        End Get
        Set(ByVal value As Boolean)
            mbEnabled = value
            RaiseEvent Mudou()
        End Set
    End Property

    Public Property Visible As Boolean
        Get
            Return mbVisible
        End Get
        Set(ByVal value As Boolean)
            mbVisible = value
            RaiseEvent Mudou()
        End Set
    End Property

    ''' <summary>False when the user lacks the item's permission: the item stays disabled whatever Enabled says.</summary>
    Public Property TemPermissao As Boolean
        Get
            Return mbTemPermissao
        End Get
        Set(ByVal value As Boolean)
            mbTemPermissao = value
            RaiseEvent Mudou()
        End Set
    End Property

    Public Property GerarBotao As Boolean
        Get
            Return mbGerarBotao
        End Get
        Set(ByVal value As Boolean)
            mbGerarBotao = value
            RaiseEvent Mudou()
        End Set
    End Property

    Public Property AlturaBotao As Integer
        Get
            Return miAlturaBotao
        End Get
        Set(ByVal value As Integer)
            miAlturaBotao = IIf(value <= 0, 23, value)
            RaiseEvent Mudou()
        End Set
    End Property

    Public Property BeginGroup As Boolean
        Get
            Return mbBeginGroup
        End Get
        Set(ByVal value As Boolean)
            mbBeginGroup = value
            RaiseEvent Mudou()
        End Set
    End Property

    Public Property Checked As Boolean
    ''' <summary>The item a double click on a row runs.</summary>
    Public Property DefaultDblClick As Boolean
    Public Property Icone As Image
    Public Property ItemMenuPai As String = ""
    Public Property ToolTip As String = ""
    Public Property TransacoesAssociadas As String = ""

    ''' <summary>The button made for the item (set by prLista).</summary>
    Public Property oBotao As Button

    ''' <summary>Enabled and permitted.</summary>
    Public ReadOnly Property Habilitado As Boolean
        Get
            Return mbEnabled AndAlso mbTemPermissao
        End Get
    End Property

    ''' <summary>Takes the permission from the signed-in user's list.</summary>
    Public Sub SetaPermissao(ByVal oPerm As CPermTrans)
        TemPermissao = oPerm IsNot Nothing AndAlso oPerm.Possui()
    End Sub
End Class

''' <summary>The items of a prLista's side menu, by position or by name.</summary>
Public Class CItemMenuCollection
    Inherits ColecaoAvisada(Of CItemMenu)

    Default Public Overloads ReadOnly Property Item(ByVal sNome As String) As CItemMenu
        Get
            For Each oItem As CItemMenu In Me
                If String.Equals(oItem.Nome, sNome, StringComparison.OrdinalIgnoreCase) Then Return oItem
            Next
            Return Nothing
        End Get
    End Property

End Class
