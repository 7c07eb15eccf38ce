Imports System.IO
Imports System.Reflection
Imports PRD1LibNET

''' <summary>
''' How the tests reach the module as the host does: a new Geral (goGeral), logon or not, the form
''' MenuClicado gives shown by goGeral.ShowForm; clicks go through the controls' own handlers.
''' Each test makes its own Geral, so logon state never leaks from one test to another.
''' </summary>
Public Module Apoio

    Public Const Todas As BindingFlags = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance

    Public Function Sessao(ByVal bLogon As Boolean) As TELLEREN.Geral
        Dim g As New TELLEREN.Geral
        If bLogon Then g.Logon(Nothing, Nothing, "")
        Return g
    End Function

    ''' <summary>The form behind a menu item, shown as the host shows it.</summary>
    Public Function Abre(ByVal g As TELLEREN.Geral, ByVal sMenu As String) As Form
        Dim f As Form = CType(g.MenuClicado(sMenu), Form)
        Assert.NotNull(f)
        g.ShowForm(f)
        Application.DoEvents()
        Return f
    End Function

    Public Function Campo(ByVal o As Object, ByVal sNome As String) As Object
        Dim t As Type = o.GetType
        While t IsNot Nothing
            Dim fi As FieldInfo = t.GetField(sNome, Todas Or BindingFlags.DeclaredOnly)
            If fi IsNot Nothing Then Return fi.GetValue(o)
            Dim pi As PropertyInfo = t.GetProperty(sNome, Todas Or BindingFlags.DeclaredOnly)
            If pi IsNot Nothing Then Return pi.GetValue(o, Nothing)
            t = t.BaseType
        End While
        Throw New MissingMemberException(o.GetType.Name, sNome)
    End Function

    ''' <summary>Calls a (private) member by name, as its event would.</summary>
    Public Function Chama(ByVal o As Object, ByVal sNome As String, ByVal ParamArray args() As Object) As Object
        Dim t As Type = o.GetType
        While t IsNot Nothing
            For Each mi As MethodInfo In t.GetMethods(Todas Or BindingFlags.DeclaredOnly)
                If mi.Name = sNome AndAlso mi.GetParameters.Length = args.Length Then
                    Try
                        Return mi.Invoke(o, args)
                    Catch ex As TargetInvocationException
                        Throw ex.InnerException
                    End Try
                End If
            Next
            t = t.BaseType
        End While
        Throw New MissingMethodException(o.GetType.Name, sNome)
    End Function

    ''' <summary>A click on a button (or any control), through its own OnClick.</summary>
    Public Sub Clica(ByVal c As Control)
        ' No DoEvents here: inside a modal dialog it would take the message that ends the dialog.
        Chama(c, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>A click on an item of a prLista side menu (honours Enabled, as the button does).</summary>
    Public Sub Clica(ByVal lista As prLista, ByVal sItem As String)
        Chama(lista, "ExecutaItem", lista.ItemMenu(sItem))
    End Sub

    ''' <summary>The Localizar button of a prLista's criteria area.</summary>
    Public Sub Localiza(ByVal lista As prLista)
        Clica(CType(Campo(lista, "btnLocalizar"), Control))
    End Sub

    ''' <summary>The OK button of a prOkCancelarAjuda.</summary>
    Public Sub OK(ByVal botoes As prOkCancelarAjuda)
        Clica(CType(Campo(botoes, "btnOK"), Control))
    End Sub

End Module

''' <summary>
''' Plays the user at the modal dialogs a step opens: each new modal form gets the next action (run
''' after the timer's tick returns, so the action may open further dialogs);
''' message boxes are confirmed (Yes/OK) and their text kept in Mensagens. A modal form that
''' appears when no action is left is cancelled and noted in Inesperados, so a test never hangs.
''' </summary>
Public Class Dialogos
    Implements IDisposable

    Private ReadOnly moFila As Queue(Of Action(Of Form))
    Private ReadOnly moVistos As New List(Of Form)
    Private WithEvents moTimer As New Timer With {.Interval = 150}
    Public ReadOnly Inesperados As New List(Of String)
    Public ReadOnly Vistos As New List(Of String)
    Public ReadOnly Mensagens As New List(Of String)
    Public ReadOnly Relatorios As New List(Of String)
    Public ReadOnly Falhas As New List(Of String)

    Public Sub New(ByVal ParamArray acoes() As Action(Of Form))
        moFila = New Queue(Of Action(Of Form))(acoes)
        moTimer.Start()
    End Sub

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs) Handles moTimer.Tick
        Dim oModal As Form = Nothing
        For Each f As Form In Application.OpenForms
            If f.Modal AndAlso f.Visible Then oModal = f
        Next
        If oModal Is Nothing OrElse moVistos.Contains(oModal) Then Exit Sub
        moVistos.Add(oModal)
        Vistos.Add(oModal.GetType.Name & ": " & oModal.Text)
        If oModal.GetType.Name.Contains("MessageBox") Then
            ' A message box is read and confirmed (Yes, else OK), as the user would.
            Dim fi = oModal.GetType.GetField("msgbox_text", Apoio.Todas)
            Mensagens.Add(If(fi IsNot Nothing, CStr(fi.GetValue(oModal)), oModal.Text))
            Dim bSim As Boolean = oModal.Controls.OfType(Of Button).Any(Function(b) b.Text.Replace("&", "") = "Yes")
            oModal.BeginInvoke(Sub() oModal.DialogResult = If(bSim, DialogResult.Yes, DialogResult.OK))
            Exit Sub
        End If
        If TypeOf oModal Is PRD1LibRpt.frmShowRelatorio Then
            ' A report preview is read (its plain listing) and closed.
            Relatorios.Add(TextoDe(CType(oModal, PRD1LibRpt.frmShowRelatorio)))
            oModal.BeginInvoke(Sub() oModal.Close())
            Exit Sub
        End If
        If moFila.Count = 0 Then
            Inesperados.Add(oModal.GetType.Name & ": " & oModal.Text)
            oModal.BeginInvoke(Sub() oModal.DialogResult = DialogResult.Cancel)
            Exit Sub
        End If
        Dim a As Action(Of Form) = moFila.Dequeue
        oModal.BeginInvoke(Sub()
                               Try
                                   a(oModal)
                                   If Not oModal.IsDisposed AndAlso oModal.Visible AndAlso oModal.DialogResult = DialogResult.None Then
                                       Falhas.Add(oModal.GetType.Name & " ficou aberto depois do passo do teste")
                                       oModal.DialogResult = DialogResult.Cancel
                                   End If
                               Catch ex As Exception
                                   ' A failed step (or assertion) closes the dialog, so the test ends and reports it.
                                   Falhas.Add(oModal.GetType.Name & ": " & ex.ToString)
                                   If Not oModal.IsDisposed Then oModal.DialogResult = DialogResult.Cancel
                               End Try
                           End Sub)
    End Sub

    ''' <summary>The plain listing of a report preview.</summary>
    Public Shared Function TextoDe(ByVal f As PRD1LibRpt.frmShowRelatorio) As String
        Using st As IO.Stream = f.Relatorio.ExportToStream(CrystalDecisions.Shared.ExportFormatType.Text), rd As New IO.StreamReader(st)
            Return rd.ReadToEnd
        End Using
    End Function

    ''' <summary>Report previews left open (shown modeless): their listings, and they are closed.</summary>
    Public Sub ColheRelatoriosAbertos()
        For Each f As PRD1LibRpt.frmShowRelatorio In Application.OpenForms.OfType(Of PRD1LibRpt.frmShowRelatorio).ToList
            Relatorios.Add(TextoDe(f))
            f.Close()
        Next
    End Sub

    Public ReadOnly Property Restantes As Integer
        Get
            Return moFila.Count
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        moTimer.Stop()
        moTimer.Dispose()
        ' What the user would have seen go wrong at the dialogs fails the test.
        Assert.True(Falhas.Count = 0, String.Join(vbLf, Falhas))
        Assert.True(Inesperados.Count = 0, "Diálogo inesperado: " & String.Join(vbLf, Inesperados))
    End Sub
End Class

''' <summary>What the module writes to the console (TrataErro/Aviso under TELLEREN_SEM_MSGBOX=1) while it lives.</summary>
Public Class SaidaConsole
    Implements IDisposable

    Private ReadOnly moAntes As TextWriter = Console.Out
    Private ReadOnly moTexto As New StringWriter

    Public Sub New()
        Console.SetOut(moTexto)
    End Sub

    Public ReadOnly Property Texto As String
        Get
            Return moTexto.ToString
        End Get
    End Property

    Public ReadOnly Property Erros As Boolean
        Get
            Return Texto.Contains("[Erro]")
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        Console.SetOut(moAntes)
        moAntes.Write(moTexto.ToString)
    End Sub
End Class

Public Module ApoioNomes
    ''' <summary>A (Friend) control of a form by name.</summary>
    Public Function Ctl(ByVal f As Object, ByVal sNome As String) As Control
        Return CType(Campo(f, sNome), Control)
    End Function

    Public Function Sufixo() As String
        Return (DateTime.Now.Ticks Mod 100000000).ToString
    End Function
End Module

Public Module ApoioEscolhas
    ''' <summary>
    ''' The user picking the first non-empty entry of every visible, enabled, still empty list on a
    ''' form (combos, prCombos) and the first entry of every checked list with nothing checked.
    ''' </summary>
    Public Sub Preenche(ByVal c As Control)
        For Each filho As Control In c.Controls
            If Not filho.Visible OrElse Not filho.Enabled Then Continue For
            If TypeOf filho Is prCombo Then
                Dim pc As prCombo = CType(filho, prCombo)
                If pc.SelectedIndex < 0 OrElse Trim(pc.Text) = "" Then
                    For i As Integer = 0 To pc.ListCount - 1
                        pc.SelectedIndex = i
                        If Trim(pc.Text) <> "" Then Exit For
                    Next
                End If
            ElseIf TypeOf filho Is ComboBox Then
                Dim cmb As ComboBox = CType(filho, ComboBox)
                If cmb.SelectedIndex < 0 Then
                    For i As Integer = 0 To cmb.Items.Count - 1
                        cmb.SelectedIndex = i
                        If Trim(cmb.Text) <> "" Then Exit For
                    Next
                End If
            ElseIf TypeOf filho Is CheckedListBox Then
                Dim clb As CheckedListBox = CType(filho, CheckedListBox)
                If clb.CheckedItems.Count = 0 AndAlso clb.Items.Count > 0 Then clb.SetItemChecked(0, True)
            Else
                Preenche(filho)
            End If
        Next
    End Sub

    ''' <summary>Selects the entry of a combo whose text starts with sTexto.</summary>
    Public Sub Escolhe(ByVal cmb As ComboBox, ByVal sTexto As String)
        For i As Integer = 0 To cmb.Items.Count - 1
            If cmb.GetItemText(cmb.Items(i)).StartsWith(sTexto, StringComparison.OrdinalIgnoreCase) Then
                cmb.SelectedIndex = i
                Exit Sub
            End If
        Next
        Throw New ArgumentException("'" & sTexto & "' não está na lista " & cmb.Name & ": " &
                                    String.Join(" | ", cmb.Items.Cast(Of Object).Select(Function(o) cmb.GetItemText(o))))
    End Sub

    ''' <summary>The inner ComboBox of a prCombo or a CAF selection control.</summary>
    Public Function Combo(ByVal c As Control) As ComboBox
        If TypeOf c Is ComboBox Then Return CType(c, ComboBox)
        For Each filho As Control In c.Controls
            Dim r As ComboBox = Combo(filho)
            If r IsNot Nothing Then Return r
        Next
        Return Nothing
    End Function

    ''' <summary>Every node of a tree, each before its children.</summary>
    Public Function Nos(ByVal tree As TreeView) As List(Of TreeNode)
        Dim lista As New List(Of TreeNode)
        Dim visita As Action(Of TreeNodeCollection) = Nothing
        visita = Sub(col)
                     For Each n As TreeNode In col
                         lista.Add(n)
                         visita(n.Nodes)
                     Next
                 End Sub
        visita(tree.Nodes)
        Return lista
    End Function
End Module
