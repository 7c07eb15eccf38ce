' Stand-in for the framework's PRD1LibNET controls: prButton (a button), prFrame (a frame),
' prOkCancelarAjuda (the OK / Cancel / Help button column of the framework's dialogs) and prCombo (a
' labelled combo whose items carry a value: "text|value" strings, AddItem(text, value) or objects
' read through DisplayMember / ValueMember).
Imports System.ComponentModel

Public Class prButton
    Inherits Button
End Class

Public Class prFrame
    Inherits GroupBox
End Class

Public Class prOkCancelarAjuda
    Inherits UserControl

    Public Event OKClick(ByVal sender As Object, ByVal e As EventArgs)
    Public Event CancelarClick(ByRef CancelarFechamento As Boolean)
    Public Event AjudaClick(ByVal sender As Object, ByVal e As EventArgs)

    Private WithEvents btnOK As New Button
    Private WithEvents btnCancelar As New Button
    Private WithEvents btnAjuda As New Button
    Private mbReadOnly As Boolean
    Private mbOKEnabled As Boolean = True

    Public Sub New()
        btnOK.Name = "btnOK"
        btnOK.Text = "OK"
        btnCancelar.Name = "btnCancelar"
        btnCancelar.Text = "Cancelar"
        btnAjuda.Name = "btnAjuda"
        btnAjuda.Text = "Ajuda"
        Controls.Add(btnOK)
        Controls.Add(btnCancelar)
        Controls.Add(btnAjuda)
        Size = New Size(83, 88)
        Arruma()
    End Sub

    Protected Overrides Sub OnResize(ByVal e As EventArgs)
        MyBase.OnResize(e)
        Arruma()
    End Sub

    Private Sub Arruma()
        Dim iLargura As Integer = Math.Max(Width - 8, 40)
        Dim y As Integer = 0
        For Each btn As Button In New Button() {btnOK, btnCancelar, btnAjuda}
            btn.Location = New Point(4, y)
            btn.Size = New Size(iLargura, 23)
            y += 29
        Next
    End Sub

    Public Property OKText As String
        Get
            Return btnOK.Text
        End Get
        Set(ByVal value As String)
            btnOK.Text = value
        End Set
    End Property

    Public Property CancelarText As String
        Get
            Return btnCancelar.Text
        End Get
        Set(ByVal value As String)
            btnCancelar.Text = value
        End Set
    End Property

    Public Property OKEnabled As Boolean
        Get
            Return mbOKEnabled
        End Get
        Set(ByVal value As Boolean)
            mbOKEnabled = value
            btnOK.Enabled = value AndAlso Not mbReadOnly
        End Set
    End Property

    Public Property CancelarEnabled As Boolean
        Get
            Return btnCancelar.Enabled
        End Get
        Set(ByVal value As Boolean)
            btnCancelar.Enabled = value
        End Set
    End Property

    ''' <summary>A read-only dialog: OK is off and Cancel reads "Fechar".</summary>
    Public Property [ReadOnly] As Boolean
        Get
            Return mbReadOnly
        End Get
        Set(ByVal value As Boolean)
            mbReadOnly = value
            btnOK.Enabled = mbOKEnabled AndAlso Not value
            If value AndAlso btnCancelar.Text = "Cancelar" Then btnCancelar.Text = "Fechar"
        End Set
    End Property

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        RaiseEvent OKClick(Me, e)
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancelar.Click
        Dim bCancelaFechamento As Boolean = False
        RaiseEvent CancelarClick(bCancelaFechamento)
        If Not bCancelaFechamento AndAlso ParentForm IsNot Nothing Then
            ParentForm.DialogResult = DialogResult.Cancel
            ParentForm.Close()
        End If
    End Sub

    Private Sub btnAjuda_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAjuda.Click
        If AjudaClickEvent IsNot Nothing Then
            RaiseEvent AjudaClick(Me, e)
        Else
            CFunGen.Aviso("Não há texto de ajuda para esta tela.")
        End If
    End Sub
End Class

''' <summary>An entry of a prCombo: its text, its value and, for object entries, the object.</summary>
Public Class CItemCombo
    Public Property Texto As String
    Public Property Valor As Object
    Public Property Objeto As Object
    ''' <summary>The columns of a "text|value" entry (its value is the column ValueCol names).</summary>
    Public Property Colunas As String()

    Public Overrides Function ToString() As String
        Return Texto
    End Function
End Class

''' <summary>The "text|value" entries of a prCombo as the designer adds them.</summary>
Public Class ItensCombo
    Private moCombo As prCombo

    Friend Sub New(ByVal oCombo As prCombo)
        moCombo = oCombo
    End Sub

    Public Sub Add(ByVal sItem As String)
        moCombo.AddItem(sItem)
    End Sub

    Public Sub AddRange(ByVal aItens() As String)
        For Each s As String In aItens
            moCombo.AddItem(s)
        Next
    End Sub

    Public ReadOnly Property Count As Integer
        Get
            Return moCombo.ListCount
        End Get
    End Property

    Public Sub Clear()
        moCombo.Clear()
    End Sub
End Class

Public Class prCombo
    Inherits UserControl

    Public Event Changed(ByVal sender As Object, ByVal e As EventArgs)
    Public Event SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)

    Private WithEvents lblTexto As New Label
    Private WithEvents cbo As New ComboBox
    Private miLeftControl As Integer
    Private mbReadOnly As Boolean
    Private moItens As ItensCombo

    Public Sub New()
        moItens = New ItensCombo(Me)
        lblTexto.TextAlign = ContentAlignment.MiddleLeft
        cbo.DropDownStyle = ComboBoxStyle.DropDown
        Controls.Add(cbo)
        Controls.Add(lblTexto)
        Size = New Size(200, 21)
        Arruma()
    End Sub

#Region "Aparência"
    Public Property LabelText As String
        Get
            Return lblTexto.Text
        End Get
        Set(ByVal value As String)
            lblTexto.Text = value
            Arruma()
        End Set
    End Property

    Public Property LeftControl As Integer
        Get
            Return miLeftControl
        End Get
        Set(ByVal value As Integer)
            miLeftControl = Math.Max(0, value)
            Arruma()
        End Set
    End Property

    Protected Overrides Sub OnResize(ByVal e As EventArgs)
        MyBase.OnResize(e)
        Arruma()
    End Sub

    ''' <summary>Places the parts again after a layout (scaling moves them after ScaleControl runs).</summary>
    Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
        MyBase.OnLayout(e)
        Arruma()
    End Sub

    Protected Overrides Sub ScaleControl(ByVal factor As SizeF, ByVal specified As BoundsSpecified)
        ' Mono may call this more than once for one scaling: follow the width actually applied.
        Dim iLarguraAntes As Integer = Width
        MyBase.ScaleControl(factor, specified)
        If iLarguraAntes > 0 Then miLeftControl = CInt(miLeftControl * Width / iLarguraAntes)
        Arruma()
    End Sub

    Private Sub Arruma()
        Dim iEsq As Integer = IIf(lblTexto.Text = "", 0, miLeftControl)
        lblTexto.Visible = lblTexto.Text <> ""
        lblTexto.Location = New Point(0, 0)
        lblTexto.Size = New Size(Math.Max(iEsq - 2, 0), 21)
        cbo.Location = New Point(iEsq, 0)
        cbo.Width = Math.Max(Width - iEsq, 20)
    End Sub

    Public Property DropDownStyle As ComboBoxStyle
        Get
            Return cbo.DropDownStyle
        End Get
        Set(ByVal value As ComboBoxStyle)
            cbo.DropDownStyle = value
        End Set
    End Property

    Public Property AutoCompleteMode As AutoCompleteMode
        Get
            Return cbo.AutoCompleteMode
        End Get
        Set(ByVal value As AutoCompleteMode)
            cbo.AutoCompleteMode = value
        End Set
    End Property

    Public Property AutoCompleteSource As AutoCompleteSource
        Get
            Return cbo.AutoCompleteSource
        End Get
        Set(ByVal value As AutoCompleteSource)
            cbo.AutoCompleteSource = value
        End Set
    End Property

    Public Property MaxLength As Integer
        Get
            Return cbo.MaxLength
        End Get
        Set(ByVal value As Integer)
            cbo.MaxLength = Math.Max(0, value)
        End Set
    End Property

    Public Property Sorted As Boolean
        Get
            Return cbo.Sorted
        End Get
        Set(ByVal value As Boolean)
            cbo.Sorted = value
        End Set
    End Property

    Public Property SelectionStart As Integer
        Get
            Return cbo.SelectionStart
        End Get
        Set(ByVal value As Integer)
            If value >= 0 Then cbo.SelectionStart = value
        End Set
    End Property

    Public Property SelectionLength As Integer
        Get
            Return cbo.SelectionLength
        End Get
        Set(ByVal value As Integer)
            If value >= 0 Then cbo.SelectionLength = value
        End Set
    End Property

    Public Property [ReadOnly] As Boolean
        Get
            Return mbReadOnly
        End Get
        Set(ByVal value As Boolean)
            mbReadOnly = value
            cbo.Enabled = Not value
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

    Public Property AceitaAcentos As Boolean = True
    Public Property SomenteMaiusculas As Boolean
    Public Property ChaveHistorico As String = ""
    Public Property UsarHistorico As Boolean
    Public Property Tipo As CFunGen.enTipo = CFunGen.enTipo.T
    Public Property ColDelim As String = "|"
    Public Property ValueCol As Integer
    Private msDisplayMember As String = ""
    ''' <summary>May be set after the entries (frmRegiaoNova): object entries then take their text from it.</summary>
    Public Property DisplayMember As String
        Get
            Return msDisplayMember
        End Get
        Set(ByVal value As String)
            msDisplayMember = value
            For Each oEntrada As CItemCombo In cbo.Items.OfType(Of CItemCombo)()
                If oEntrada.Objeto IsNot Nothing AndAlso Not TypeOf oEntrada.Objeto Is IConvertible Then oEntrada.Texto = CStr(If(LeMembro(oEntrada.Objeto, value), oEntrada.Objeto.ToString))
            Next
            cbo.Refresh()
        End Set
    End Property
    Public Property ValueMember As String = ""
#End Region

#Region "Itens e valor"
    Public ReadOnly Property Itens As ItensCombo
        Get
            Return moItens
        End Get
    End Property

    Public ReadOnly Property ListCount As Integer
        Get
            Return cbo.Items.Count
        End Get
    End Property

    Public ReadOnly Property Items As ComboBox.ObjectCollection
        Get
            Return cbo.Items
        End Get
    End Property

    ''' <summary>
    ''' Adds entries: a list or array adds each element; an object is shown by DisplayMember and valued by
    ''' ValueMember; a text is "text|value" (ColDelim, ValueCol) unless the value is given.
    ''' </summary>
    Public Sub AddItem(ByVal oItem As Object, Optional ByVal oValor As Object = Nothing)
        If oItem IsNot Nothing AndAlso Not TypeOf oItem Is String AndAlso TypeOf oItem Is IEnumerable Then
            For Each o As Object In CType(oItem, IEnumerable)
                AddItem(o)
            Next
            Exit Sub
        End If
        Dim oEntrada As New CItemCombo
        If oItem Is Nothing OrElse TypeOf oItem Is String OrElse oItem.GetType.IsPrimitive OrElse TypeOf oItem Is Decimal OrElse TypeOf oItem Is Date Then
            Dim sTexto As String = IIf(oItem Is Nothing, "", CStr(oItem))
            If oValor IsNot Nothing Then
                oEntrada.Texto = sTexto
                oEntrada.Valor = oValor
            ElseIf ColDelim <> "" AndAlso sTexto.Contains(ColDelim) Then
                oEntrada.Colunas = Split(sTexto, ColDelim)
                oEntrada.Texto = oEntrada.Colunas(0)
            Else
                oEntrada.Texto = sTexto
                oEntrada.Valor = sTexto
            End If
            ' a number added as itself is chosen as itself (frmFiscalizacao: CType(cmbAnoRegiao.SelectedItem, Short))
            If oItem IsNot Nothing AndAlso Not TypeOf oItem Is String Then oEntrada.Objeto = oItem
        Else
            oEntrada.Objeto = oItem
            oEntrada.Texto = CStr(If(LeMembro(oItem, DisplayMember), oItem.ToString))
            oEntrada.Valor = IIf(ValueMember = "", oItem, LeMembro(oItem, ValueMember))
        End If
        cbo.Items.Add(oEntrada)
    End Sub

    Private Shared Function LeMembro(ByVal oItem As Object, ByVal sNome As String) As Object
        If oItem Is Nothing OrElse sNome = "" Then Return Nothing
        Dim bf As Reflection.BindingFlags = Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.IgnoreCase
        Dim pi As Reflection.PropertyInfo = oItem.GetType.GetProperty(sNome, bf)
        If pi IsNot Nothing Then Return pi.GetValue(oItem, Nothing)
        Dim fi As Reflection.FieldInfo = oItem.GetType.GetField(sNome, bf)
        If fi IsNot Nothing Then Return fi.GetValue(oItem)
        Return Nothing
    End Function

    Public Sub Clear()
        cbo.Items.Clear()
        cbo.Text = ""
    End Sub

    Public Property SelectedIndex As Integer
        Get
            Return cbo.SelectedIndex
        End Get
        Set(ByVal value As Integer)
            If value < cbo.Items.Count Then cbo.SelectedIndex = Math.Max(value, -1)
            If value < 0 Then cbo.Text = ""
        End Set
    End Property

    Public Property ListIndex As Integer
        Get
            Return SelectedIndex
        End Get
        Set(ByVal value As Integer)
            SelectedIndex = value
        End Set
    End Property

    ''' <summary>The chosen entry: the object itself for object entries, else the entry (its text is ToString).</summary>
    Public Property SelectedItem As Object
        Get
            Dim oEntrada As CItemCombo = TryCast(cbo.SelectedItem, CItemCombo)
            If oEntrada Is Nothing Then Return cbo.SelectedItem
            Return If(oEntrada.Objeto, oEntrada)
        End Get
        Set(ByVal value As Object)
            If value Is Nothing Then
                SelectedIndex = -1
                Exit Property
            End If
            For i As Integer = 0 To cbo.Items.Count - 1
                Dim oEntrada As CItemCombo = TryCast(cbo.Items(i), CItemCombo)
                If oEntrada IsNot Nothing AndAlso (oEntrada Is value OrElse oEntrada.Objeto Is value) Then
                    cbo.SelectedIndex = i
                    Exit Property
                End If
            Next
        End Set
    End Property

    ''' <summary>The chosen entry's value (numeric for numeric combos); Nothing when nothing is chosen. Setting selects the entry with that value.</summary>
    Public Property Value As Object
        Get
            Dim oEntrada As CItemCombo = TryCast(cbo.SelectedItem, CItemCombo)
            If oEntrada Is Nothing Then Return Nothing
            Dim oValor As Object = ValorDe(oEntrada)
            If oValor Is Nothing Then Return Nothing
            If Tipo = CFunGen.enTipo.Numero AndAlso TypeOf oValor Is String Then
                If Trim(CStr(oValor)) = "" Then Return Nothing
                Return Val(oValor)
            End If
            Return oValor
        End Get
        Set(ByVal value As Object)
            If value Is Nothing Then
                SelectedIndex = -1
                Exit Property
            End If
            Dim sValor As String = NormalizaValor(value)
            For i As Integer = 0 To cbo.Items.Count - 1
                Dim oEntrada As CItemCombo = TryCast(cbo.Items(i), CItemCombo)
                If oEntrada IsNot Nothing AndAlso ValorDe(oEntrada) IsNot Nothing AndAlso NormalizaValor(ValorDe(oEntrada)) = sValor Then
                    cbo.SelectedIndex = i
                    Exit Property
                End If
            Next
            SelectedIndex = -1
        End Set
    End Property

    Private Function ValorDe(ByVal oEntrada As CItemCombo) As Object
        If oEntrada.Colunas IsNot Nothing Then Return oEntrada.Colunas(Math.Min(Math.Max(ValueCol, 0), oEntrada.Colunas.Length - 1))
        ' ValueMember may be set after the entries (frmSubCritAssocCritFisc): an object entry is valued by it then
        If oEntrada.Objeto IsNot Nothing AndAlso oEntrada.Valor Is oEntrada.Objeto AndAlso ValueMember <> "" Then Return LeMembro(oEntrada.Objeto, ValueMember)
        Return oEntrada.Valor
    End Function

    Private Shared Function NormalizaValor(ByVal o As Object) As String
        If TypeOf o Is [Enum] Then Return Convert.ToInt64(o).ToString
        Dim s As String = Trim(CStr(o))
        Dim d As Decimal
        If Decimal.TryParse(s, Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, d) Then Return d.ToString(Globalization.CultureInfo.InvariantCulture)
        Return s
    End Function

    <Browsable(True), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)>
    Public Overrides Property Text As String
        Get
            Return cbo.Text
        End Get
        Set(ByVal value As String)
            Dim i As Integer = cbo.FindStringExact(If(value, ""))
            If i >= 0 Then
                cbo.SelectedIndex = i
            Else
                cbo.Text = If(value, "")
            End If
        End Set
    End Property

    Private Sub cbo_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbo.SelectedIndexChanged
        RaiseEvent SelectedIndexChanged(Me, e)
        RaiseEvent Changed(Me, e)
    End Sub

    Private Sub cbo_TextUpdate(ByVal sender As Object, ByVal e As EventArgs) Handles cbo.TextUpdate
        RaiseEvent Changed(Me, e)
    End Sub

    Private Sub cbo_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbo.TextChanged
        OnTextChanged(e)
    End Sub

    Private Sub cbo_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles cbo.KeyPress
        If Not Char.IsControl(e.KeyChar) AndAlso SomenteMaiusculas AndAlso Char.IsLower(e.KeyChar) Then
            e.KeyChar = Char.ToUpper(e.KeyChar)
        End If
    End Sub

    Protected Overrides Sub OnEnter(ByVal e As EventArgs)
        MyBase.OnEnter(e)
        cbo.Focus()
    End Sub
#End Region
End Class
