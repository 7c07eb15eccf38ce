' Stand-in for the framework's PRD1LibNET list control (prLista): a DataGridView whose columns come
' from ColunaED definitions and whose rows are the objects handed to AddElemento (each column shows
' the property its DataPropertyName names), with the side menu of CItemMenu buttons (Novo, Detalhes,
' Editar, Excluir, the form's own items, Imprimir; Fechar/Ajuda or OK/Cancelar below), an optional
' criteria area on top (controls the form places there, Localizar/Limpar) and a status bar.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Reflection

''' <summary>
''' Arranges a grid, a side column of menu buttons, an optional criteria strip with Localizar and
''' Limpar, and a status bar in one user control, placed by hand in Arruma on each layout and size
''' change. Columns are rebuilt from the ColunaED collection only when they stop matching it. Rows
''' read each object's named properties or fields by reflection and keep the object in the row's
''' Tag. Side buttons are regenerated from the CItemMenu items in a fixed order, guarded against
''' re-entry by mbRecriando. Row numbers passed in count from one unless LinhaColunaBaseZERO is set.
''' </summary>
Public Class prLista
    Inherits UserControl

    Public Event MenuClick(ByRef texto As String)
    Public Event HabilitaItensMenuLista()
    Public Event BotaoLocalizarEnvia()
    Public Event Valida(ByRef validou As Boolean)
    Public Event BotaoOKClick(ByRef bCancelaUnloadAutomatico As Boolean)
    Public Event SelectionChanged(ByVal sender As Object, ByVal e As EventArgs)
    Public Event AjudaClick(ByVal sender As Object, ByVal e As EventArgs)

    Private WithEvents dgv As New DataGridView
    Private pnlLateral As New Panel
    Private pnlStatus As New Panel
    Private lblStatus As New Label
    Private WithEvents btnRodape As New Button
    Private WithEvents btnLocalizar As New Button
    Private WithEvents btnLimpar As New Button
    Private WithEvents btnFechar As New Button
    Private WithEvents btnAjuda As New Button
    Private WithEvents btnOK As New Button
    Private WithEvents btnCancelarDialogo As New Button
    Private WithEvents btnMovCima As New Button
    Private WithEvents btnMovBaixo As New Button
    Private oDica As New ToolTip

    Private WithEvents moColunas As New ColunaEDCollection
    Private WithEvents moMenusPersonalizados As New CItemMenuCollection
    Private WithEvents mItemNovo As New CItemMenu("btnNovo", "Novo...")
    Private WithEvents mItemDetalhes As New CItemMenu("btnDetalhes", "Detalhes...")
    Private WithEvents mItemEditar As New CItemMenu("btnEditar", "Editar...")
    Private WithEvents mItemExcluir As New CItemMenu("btnExcluir", "Excluir")
    Private WithEvents mItemImprimir As New CItemMenu("btnImprimir", "Imprimir")
    Private WithEvents mItemLocalizar As New CItemMenu("btnLocalizar", "Localizar")

    Private moTrataBD As PRD1LibC._GDDtrataBD
    Private mbTemCriterios As Boolean
    Private miAlturaCriterio As Integer = 88
    Private mbBarraStatus As Boolean = True
    Private mbBotoesLaterais As Boolean = True
    Private mbBotoesFecharAjuda As Boolean = True
    Private mbDialogo As Boolean
    Private meLargura As enLarguraBotoesLaterais = enLarguraBotoesLaterais.Padrao
    Private msContadorSingular As String = "item listado"
    Private msContadorPlural As String = "itens listados"
    Private msInfoStatus As String = ""
    Private msInfoCriterios As String = ""
    Private mbBotaoMovCima As Boolean
    Private mbBotaoMovBaixo As Boolean
    Private meBotoesMovimento As enBotoesMovimentoItens = enBotoesMovimentoItens.Nenhum
    Private mbRecriando As Boolean
    Private mbPreenchendo As Boolean

    Public Sub New()
        dgv.Name = "dgvLista"
        dgv.AllowUserToAddRows = False
        dgv.AllowUserToDeleteRows = False
        dgv.AllowUserToResizeRows = False
        dgv.RowHeadersVisible = False
        dgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        dgv.MultiSelect = True
        dgv.AutoGenerateColumns = False
        dgv.BackgroundColor = SystemColors.Window
        dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        dgv.EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2

        lblStatus.AutoSize = False
        lblStatus.TextAlign = ContentAlignment.MiddleLeft
        btnRodape.Name = "btnRodape"
        btnRodape.Text = "Mais"
        btnRodape.Enabled = False
        pnlStatus.Controls.Add(lblStatus)
        pnlStatus.Controls.Add(btnRodape)

        btnLocalizar.Name = "btnLocalizar"
        btnLocalizar.Text = "Localizar"
        btnLocalizar.Visible = False
        btnLimpar.Name = "btnLimpar"
        btnLimpar.Text = "Limpar"
        btnLimpar.Visible = False

        btnFechar.Name = "btnFechar"
        btnFechar.Text = "Fechar"
        btnAjuda.Name = "btnAjuda"
        btnAjuda.Text = "Ajuda"
        btnOK.Name = "btnOK"
        btnOK.Text = "OK"
        btnCancelarDialogo.Name = "btnCancelar"
        btnCancelarDialogo.Text = "Cancelar"
        btnMovCima.Name = "btnMovCima"
        btnMovCima.Text = "▲"
        btnMovBaixo.Name = "btnMovBaixo"
        btnMovBaixo.Text = "▼"
        mItemImprimir.Enabled = False
        mItemLocalizar.GerarBotao = False

        Controls.Add(dgv)
        Controls.Add(pnlLateral)
        Controls.Add(pnlStatus)
        Controls.Add(btnLocalizar)
        Controls.Add(btnLimpar)
        Size = New Size(500, 300)
        RecriaBotoes()
        Arruma()
    End Sub

#Region "Disposição"
    Private ReadOnly Property LarguraLateral As Integer
        Get
            If Not mbBotoesLaterais Then Return 0
            Return LarguraBotao + 10
        End Get
    End Property

    ''' <summary>The side buttons' width: the width chosen, or more when a caption needs it (up to 160).</summary>
    Private ReadOnly Property LarguraBotao As Integer
        Get
            Dim iLargura As Integer = CInt(meLargura)
            For Each oItem As CItemMenu In TodosItens()
                If Not oItem.Visible OrElse Not oItem.GerarBotao Then Continue For
                Dim sTexto As String = IIf(oItem.TituloBotao <> "", oItem.TituloBotao, oItem.Titulo)
                iLargura = Math.Max(iLargura, Math.Min(TextRenderer.MeasureText(sTexto, Font).Width + 16, 160))
            Next
            Return iLargura
        End Get
    End Property

    Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
        MyBase.OnLayout(e)
        Arruma()
    End Sub

    Private Sub Arruma()
        Dim W As Integer = ClientSize.Width
        Dim H As Integer = ClientSize.Height
        Dim iLateral As Integer = LarguraLateral
        Dim iTopo As Integer = 0
        If mbTemCriterios Then
            ' The criteria area holds the controls the form placed in the list; the grid starts below them.
            iTopo = miAlturaCriterio
            For Each ctl As Control In Controls
                If ctl Is dgv OrElse ctl Is pnlLateral OrElse ctl Is pnlStatus OrElse ctl Is btnLocalizar OrElse ctl Is btnLimpar OrElse Not ctl.Visible Then Continue For
                iTopo = Math.Max(iTopo, ctl.Bottom + 4)
            Next
        End If
        Dim iStatus As Integer = IIf(mbBarraStatus, 26, 0)

        pnlLateral.Visible = iLateral > 0
        pnlLateral.SetBounds(W - iLateral, 0, iLateral, Math.Max(H - iStatus, 0))
        pnlStatus.Visible = mbBarraStatus
        pnlStatus.SetBounds(0, H - iStatus, W, iStatus)
        btnRodape.SetBounds(W - 85, 1, 80, 23)
        lblStatus.SetBounds(2, 1, Math.Max(btnRodape.Left - 6, 10), 23)
        dgv.SetBounds(0, iTopo, Math.Max(W - iLateral, 10), Math.Max(H - iTopo - iStatus, 10))
        AjustaUltimaColuna(-1)

        btnLocalizar.Visible = mbTemCriterios AndAlso BotaoLocalizarVisible
        btnLimpar.Visible = mbTemCriterios AndAlso BotaoLimparVisible
        Dim xBotao As Integer = W - iLateral - 85
        btnLocalizar.SetBounds(xBotao, Math.Max(iTopo - 58, 2), 80, 23)
        btnLimpar.SetBounds(xBotao, Math.Max(iTopo - 30, 30), 80, 23)
        btnLocalizar.BringToFront()
        btnLimpar.BringToFront()
    End Sub

    ''' <summary>The side menu's buttons, made again from the items' state.</summary>
    Private Sub RecriaBotoes()
        If mbRecriando Then Exit Sub
        mbRecriando = True
        pnlLateral.SuspendLayout()
        Try
            For Each ctl As Control In pnlLateral.Controls.Cast(Of Control).ToList
                pnlLateral.Controls.Remove(ctl)
                If ctl IsNot btnFechar AndAlso ctl IsNot btnAjuda AndAlso ctl IsNot btnOK AndAlso ctl IsNot btnCancelarDialogo AndAlso ctl IsNot btnMovCima AndAlso ctl IsNot btnMovBaixo Then ctl.Dispose()
            Next
            Dim iLargura As Integer = LarguraBotao
            Dim y As Integer = 4
            For Each oItem As CItemMenu In TodosItens()
                oItem.oBotao = Nothing
                If Not oItem.Visible OrElse Not oItem.GerarBotao Then Continue For
                If oItem.BeginGroup AndAlso y > 4 Then y += 8
                Dim btn As New Button
                btn.Name = oItem.Nome
                btn.Text = IIf(oItem.TituloBotao <> "", oItem.TituloBotao, oItem.Titulo)
                btn.Enabled = oItem.Habilitado
                btn.Tag = oItem
                btn.SetBounds(5, y, iLargura, Math.Max(oItem.AlturaBotao, 23))
                If oItem.ToolTip <> "" Then oDica.SetToolTip(btn, oItem.ToolTip)
                AddHandler btn.Click, AddressOf BotaoMenu_Click
                pnlLateral.Controls.Add(btn)
                oItem.oBotao = btn
                y += btn.Height + 4
            Next
            If (mbBotaoMovCima OrElse mbBotaoMovBaixo) AndAlso meBotoesMovimento <> enBotoesMovimentoItens.Nenhum Then
                y += 8
                btnMovCima.SetBounds(5, y, iLargura \ 2 - 2, 23)
                btnMovBaixo.SetBounds(5 + iLargura \ 2 + 2, y, iLargura \ 2 - 2, 23)
                btnMovCima.Visible = mbBotaoMovCima
                btnMovBaixo.Visible = mbBotaoMovBaixo
                pnlLateral.Controls.Add(btnMovCima)
                pnlLateral.Controls.Add(btnMovBaixo)
            End If
            Dim aFundo() As Button = Nothing
            If mbDialogo Then
                aFundo = New Button() {btnOK, btnCancelarDialogo}
            ElseIf mbBotoesFecharAjuda Then
                aFundo = New Button() {btnFechar, btnAjuda}
            End If
            If aFundo IsNot Nothing Then
                Dim yFundo As Integer = pnlLateral.Height - 4 - aFundo.Length * 27
                For Each btn As Button In aFundo
                    btn.SetBounds(5, Math.Max(yFundo, y + 8), iLargura, 23)
                    btn.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
                    pnlLateral.Controls.Add(btn)
                    yFundo += 27
                Next
            End If
        Finally
            pnlLateral.ResumeLayout()
            mbRecriando = False
        End Try
    End Sub

    Protected Overrides Sub ScaleControl(ByVal factor As SizeF, ByVal specified As BoundsSpecified)
        MyBase.ScaleControl(factor, specified)
        miAlturaCriterio = CInt(miAlturaCriterio * factor.Height)
    End Sub

    Protected Overrides Sub OnSizeChanged(ByVal e As EventArgs)
        MyBase.OnSizeChanged(e)
        Arruma()
        RecriaBotoes()
    End Sub

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        RecriaColunas()
        Arruma()
        RecriaBotoes()
        AtualizaStatus()
        RaiseEvent HabilitaItensMenuLista()
    End Sub

    Private Function TodosItens() As List(Of CItemMenu)
        Dim lista As New List(Of CItemMenu)
        lista.Add(mItemNovo)
        lista.Add(mItemDetalhes)
        lista.Add(mItemEditar)
        lista.Add(mItemExcluir)
        lista.AddRange(moMenusPersonalizados)
        lista.Add(mItemImprimir)
        lista.Add(mItemLocalizar)
        Return lista
    End Function

    Private Sub Item_Mudou() Handles mItemNovo.Mudou, mItemDetalhes.Mudou, mItemEditar.Mudou, mItemExcluir.Mudou, mItemImprimir.Mudou
        AtualizaBotoes()
    End Sub

    Private Sub mItemLocalizar_Mudou() Handles mItemLocalizar.Mudou
        btnLocalizar.Enabled = mItemLocalizar.Habilitado
        btnLocalizar.Text = mItemLocalizar.Titulo
    End Sub

    Private Sub moMenusPersonalizados_Mudou() Handles moMenusPersonalizados.Mudou
        For Each oItem As CItemMenu In moMenusPersonalizados
            RemoveHandler oItem.Mudou, AddressOf Item_Mudou
            AddHandler oItem.Mudou, AddressOf Item_Mudou
        Next
        RecriaBotoes()
    End Sub

    ''' <summary>Brings the buttons in line with their items (made again when an item appears or goes).</summary>
    Private Sub AtualizaBotoes()
        If mbRecriando Then Exit Sub
        For Each oItem As CItemMenu In TodosItens()
            Dim bQuerBotao As Boolean = oItem.Visible AndAlso oItem.GerarBotao
            If bQuerBotao <> (oItem.oBotao IsNot Nothing) Then
                RecriaBotoes()
                Exit Sub
            End If
            If oItem.oBotao IsNot Nothing Then
                oItem.oBotao.Enabled = oItem.Habilitado
                oItem.oBotao.Text = IIf(oItem.TituloBotao <> "", oItem.TituloBotao, oItem.Titulo)
            End If
        Next
    End Sub
#End Region

#Region "Colunas e linhas"
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
    Public ReadOnly Property Colunas As ColunaEDCollection
        Get
            Return moColunas
        End Get
    End Property

    Private Sub moColunas_Mudou() Handles moColunas.Mudou
        RecriaColunas()
    End Sub

    Private Sub RecriaColunas()
        If dgv.Columns.Count = moColunas.Count Then
            Dim bIguais As Boolean = True
            For iCol As Integer = 0 To moColunas.Count - 1
                If moColunas(iCol).Coluna IsNot dgv.Columns(iCol) Then bIguais = False
            Next
            If bIguais Then Exit Sub
        End If
        dgv.Rows.Clear()
        dgv.Columns.Clear()
        Dim i As Integer = 0
        For Each oDef As ColunaED In moColunas
            Dim oCol As DataGridViewColumn
            If oDef.Type = BaseColunaED.enTypeColunm.checkBox Then
                oCol = New DataGridViewCheckBoxColumn
            Else
                oCol = New DataGridViewTextBoxColumn
            End If
            oCol.Name = IIf(oDef.Name <> "", oDef.Name, IIf(oDef.DataPropertyName <> "", oDef.DataPropertyName, "Coluna" & i))
            oCol.HeaderText = oDef.HeaderText
            oCol.Width = IIf(oDef.Width > 0, oDef.Width, 100)
            oCol.Visible = oDef.Visible
            oCol.ReadOnly = oDef.ReadOnly
            oCol.DefaultCellStyle.Alignment = oDef.Alinhamento
            oCol.SortMode = IIf(oDef.Ordenavel, DataGridViewColumnSortMode.Automatic, DataGridViewColumnSortMode.NotSortable)
            oCol.Tag = oDef
            oDef.Coluna = oCol
            dgv.Columns.Add(oCol)
            i += 1
        Next
        AjustaUltimaColuna(-1)
    End Sub

    Private Function UltimaVisivel() As DataGridViewColumn
        Dim oUltima As DataGridViewColumn = Nothing
        For Each oCol As DataGridViewColumn In dgv.Columns
            If oCol.Visible AndAlso (oUltima Is Nothing OrElse oCol.DisplayIndex > oUltima.DisplayIndex) Then oUltima = oCol
        Next
        Return oUltima
    End Function

    ''' <summary>The last visible column takes the grid's spare width (never less than iBase, or its designed width).</summary>
    Private Sub AjustaUltimaColuna(ByVal iBase As Integer)
        Dim oUltima As DataGridViewColumn = UltimaVisivel()
        If oUltima Is Nothing Then Exit Sub
        If iBase < 0 Then
            Dim oDef As ColunaED = TryCast(oUltima.Tag, ColunaED)
            iBase = IIf(oDef IsNot Nothing AndAlso oDef.Width > 0, oDef.Width, oUltima.Width)
        End If
        Dim iOutras As Integer = 0
        For Each oCol As DataGridViewColumn In dgv.Columns
            If oCol.Visible AndAlso oCol IsNot oUltima Then iOutras += oCol.Width
        Next
        Dim iLivre As Integer = dgv.ClientSize.Width - iOutras - SystemInformation.VerticalScrollBarWidth - 4
        oUltima.Width = Math.Max(Math.Max(iBase, iLivre), 5)
    End Sub

    ''' <summary>
    ''' Adds rows: an object (one row, its columns read from the properties the columns name), a list
    ''' or array of objects (one row each), or a two-dimensional array (column, row) of values.
    ''' </summary>
    Public Sub AddElemento(ByVal oElemento As Object, Optional ByVal bAtualiza As Boolean = True)
        If oElemento Is Nothing Then Exit Sub
        RecriaColunas()
        mbPreenchendo = True
        Try
            If TypeOf oElemento Is Array AndAlso CType(oElemento, Array).Rank = 2 Then
                Dim aValores As Array = CType(oElemento, Array)
                For iLinha As Integer = 0 To aValores.GetUpperBound(1)
                    Dim aLinha(dgv.Columns.Count - 1) As Object
                    For iCol As Integer = 0 To Math.Min(aValores.GetUpperBound(0), dgv.Columns.Count - 1)
                        aLinha(iCol) = ValorCelula(dgv.Columns(iCol), TraduzDominio(TryCast(dgv.Columns(iCol).Tag, ColunaED), aValores.GetValue(iCol, iLinha)))
                    Next
                    dgv.Rows.Add(aLinha)
                Next
            ElseIf Not TypeOf oElemento Is String AndAlso TypeOf oElemento Is IEnumerable Then
                For Each o As Object In CType(oElemento, IEnumerable)
                    If o IsNot Nothing Then AdicionaUm(o)
                Next
            Else
                AdicionaUm(oElemento)
            End If
        Finally
            mbPreenchendo = False
        End Try
        SelecionaPrimeiraSeNenhuma()
        AtualizaStatus()
        RaiseEvent HabilitaItensMenuLista()
    End Sub

    Private Sub AdicionaUm(ByVal oED As Object)
        Dim i As Integer = dgv.Rows.Add()
        dgv.Rows(i).Tag = oED
        PreencheLinha(dgv.Rows(i), oED)
    End Sub

    Private Sub PreencheLinha(ByVal oLinha As DataGridViewRow, ByVal oED As Object)
        For Each oCol As DataGridViewColumn In dgv.Columns
            Dim oDef As ColunaED = TryCast(oCol.Tag, ColunaED)
            If oDef Is Nothing OrElse oDef.DataPropertyName = "" Then Continue For
            Dim bAchou As Boolean
            Dim oValor As Object = LeValor(oED, oDef.DataPropertyName, bAchou)
            If bAchou Then oLinha.Cells(oCol.Index).Value = ValorCelula(oCol, TraduzDominio(oDef, oValor))
        Next
    End Sub

    ''' <summary>Reads a property or field by name (case ignored; "a.b" for nested ones).</summary>
    Friend Shared Function LeValor(ByVal oObj As Object, ByVal sCaminho As String, ByRef bAchou As Boolean) As Object
        bAchou = False
        Dim oAtual As Object = oObj
        For Each sNome As String In sCaminho.Split("."c)
            If oAtual Is Nothing Then
                bAchou = True
                Return Nothing
            End If
            Dim t As Type = oAtual.GetType
            Dim bf As BindingFlags = BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase
            Dim pi As PropertyInfo = Nothing
            Try
                pi = t.GetProperty(sNome, bf)
            Catch ex As AmbiguousMatchException
                pi = t.GetProperty(sNome)
            End Try
            If pi IsNot Nothing AndAlso pi.GetIndexParameters.Length = 0 Then
                oAtual = pi.GetValue(oAtual, Nothing)
            Else
                Dim fi As FieldInfo = t.GetField(sNome, bf)
                If fi Is Nothing Then Return Nothing
                oAtual = fi.GetValue(oAtual)
            End If
        Next
        bAchou = True
        Return oAtual
    End Function

    ''' <summary>
    ''' A column with Tabela_Dominio shows descriptions: "code=text|code=text" pairs, or the name of a
    ''' domain table (its descriptions; "code - text" when Mostrar_Codigo_Dominio). Unknown codes stay as they are.
    ''' </summary>
    Private Function TraduzDominio(ByVal oDef As ColunaED, ByVal oValor As Object) As Object
        If oDef Is Nothing OrElse oDef.Tabela_Dominio = "" OrElse oValor Is Nothing OrElse IsDBNull(oValor) Then Return oValor
        Dim sCodigo As String = PRD1LibC.DadosDominio.NormalizaCodigo(oValor)
        Dim sDescr As String = ""
        If oDef.Tabela_Dominio.Contains("=") Then
            For Each sPar As String In oDef.Tabela_Dominio.Split("|"c)
                Dim iIgual As Integer = sPar.IndexOf("="c)
                If iIgual > 0 AndAlso PRD1LibC.DadosDominio.NormalizaCodigo(sPar.Substring(0, iIgual)) = sCodigo Then
                    sDescr = sPar.Substring(iIgual + 1)
                    Exit For
                End If
            Next
        Else
            Dim oBD As PRD1LibC._GDDtrataBD = If(moTrataBD, New PRD1LibC.GDDtrataBD)
            sDescr = oBD.DescrDominio(oDef.Tabela_Dominio, oValor)
        End If
        If sDescr = "" Then Return oValor
        Return IIf(oDef.Mostrar_Codigo_Dominio, sCodigo & " - ", "") & sDescr
    End Function

    ''' <summary>Check-box columns hold Booleans (S, 1, True, Sim count as checked).</summary>
    Private Shared Function ValorCelula(ByVal oCol As DataGridViewColumn, ByVal oValor As Object) As Object
        If Not TypeOf oCol Is DataGridViewCheckBoxColumn OrElse TypeOf oValor Is Boolean Then Return oValor
        If oValor Is Nothing OrElse IsDBNull(oValor) Then Return False
        Dim s As String = UCase(Trim(CStr(oValor)))
        Return s = "S" OrElse s = "1" OrElse s = "TRUE" OrElse s = "SIM" OrElse s = "-1"
    End Function

    Private Sub SelecionaPrimeiraSeNenhuma()
        If dgv.Rows.Count > 0 AndAlso dgv.SelectedRows.Count = 0 Then
            SelecionarLinha(0)
        End If
    End Sub

    ''' <summary>Replaces the object of a row and shows its values again.</summary>
    Public Sub AtualizaElemento(ByVal oED As Object, ByVal iLinha As Integer, Optional ByVal bAtualiza As Boolean = True)
        iLinha = Linha(iLinha)
        If iLinha < 0 OrElse iLinha >= dgv.Rows.Count Then Throw New ArgumentOutOfRangeException("iLinha", "Linha " & iLinha & " não existe na lista.")
        dgv.Rows(iLinha).Tag = oED
        PreencheLinha(dgv.Rows(iLinha), oED)
        RaiseEvent HabilitaItensMenuLista()
    End Sub

    ''' <summary>Sets one cell (by column name or position), adding empty rows up to the row given.</summary>
    Public Sub AdicionaRegistro(ByVal oColuna As Object, ByVal iLinha As Integer, ByVal oValor As Object)
        RecriaColunas()
        iLinha = Linha(iLinha)
        While dgv.Rows.Count <= iLinha
            dgv.Rows.Add()
        End While
        Dim oCel As DataGridViewCell = Celula(oColuna, iLinha)
        oCel.Value = ValorCelula(oCel.OwningColumn, oValor)
        AtualizaStatus()
    End Sub

    Public Sub RemoveRegistro(ByVal iLinha As Integer)
        iLinha = Linha(iLinha)
        dgv.Rows.RemoveAt(iLinha)
        AtualizaStatus()
        RaiseEvent HabilitaItensMenuLista()
    End Sub

    Public Sub LimpaLista()
        dgv.Rows.Clear()
        AtualizaStatus()
        RaiseEvent HabilitaItensMenuLista()
    End Sub

    Public ReadOnly Property DgvListaNroRegistros As Integer
        Get
            Return dgv.Rows.Count
        End Get
    End Property

    Public Function ContaItens() As Integer
        Return dgv.Rows.Count
    End Function

    Public Sub AjustaColunas()
        dgv.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
        Dim oUltima As DataGridViewColumn = UltimaVisivel()
        If oUltima IsNot Nothing Then AjustaUltimaColuna(oUltima.Width)
    End Sub

    Private Function Linha(ByVal iLinha As Integer) As Integer
        Return IIf(LinhaColunaBaseZERO, iLinha, iLinha - 1)
    End Function

    Private Function Celula(ByVal oColuna As Object, ByVal iLinha As Integer) As DataGridViewCell
        Dim oCol As DataGridViewColumn
        If TypeOf oColuna Is String Then
            oCol = dgv.Columns(CStr(oColuna))
            If oCol Is Nothing Then
                ' Else the column showing that property, or with that title.
                For Each oOutra As DataGridViewColumn In dgv.Columns
                    Dim oDef As ColunaED = TryCast(oOutra.Tag, ColunaED)
                    If (oDef IsNot Nothing AndAlso String.Equals(oDef.DataPropertyName, CStr(oColuna), StringComparison.OrdinalIgnoreCase)) OrElse String.Equals(oOutra.HeaderText, CStr(oColuna), StringComparison.OrdinalIgnoreCase) Then
                        oCol = oOutra
                        Exit For
                    End If
                Next
            End If
            If oCol Is Nothing Then Throw New ArgumentException("A lista não tem a coluna '" & CStr(oColuna) & "'.")
        Else
            oCol = dgv.Columns(Linha(CInt(oColuna)))
        End If
        If iLinha < 0 OrElse iLinha >= dgv.Rows.Count Then Throw New ArgumentOutOfRangeException("iLinha", "Linha " & iLinha & " não existe na lista.")
        Return dgv.Rows(iLinha).Cells(oCol.Index)
    End Function

    ''' <summary>The value in a cell (column by name or position).</summary>
    Default Public Property Item(ByVal oColuna As Object, ByVal iLinha As Integer) As Object
        Get
            Dim oValor As Object = Celula(oColuna, Linha(iLinha)).Value
            If IsDBNull(oValor) Then Return Nothing
            Return oValor
        End Get
        Set(ByVal value As Object)
            Dim oCel As DataGridViewCell = Celula(oColuna, Linha(iLinha))
            oCel.Value = ValorCelula(oCel.OwningColumn, value)
        End Set
    End Property

    ''' <summary>The object of a row.</summary>
    Public Property ItemED(ByVal iLinha As Integer) As Object
        Get
            Return dgv.Rows(Linha(iLinha)).Tag
        End Get
        Set(ByVal value As Object)
            dgv.Rows(Linha(iLinha)).Tag = value
        End Set
    End Property

    Public Sub SetTrataBD(ByVal oTrataBD As Object)
        moTrataBD = TryCast(oTrataBD, PRD1LibC._GDDtrataBD)
    End Sub

    Private Sub dgv_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs) Handles dgv.CellFormatting
        If e.ColumnIndex < 0 OrElse e.RowIndex < 0 Then Exit Sub
        Dim oDef As ColunaED = TryCast(dgv.Columns(e.ColumnIndex).Tag, ColunaED)
        Dim oValor As Object = e.Value
        If oValor Is Nothing OrElse IsDBNull(oValor) Then Exit Sub
        If TypeOf dgv.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn Then
            If Not TypeOf oValor Is Boolean Then
                Dim s As String = UCase(Trim(CStr(oValor)))
                e.Value = (s = "S" OrElse s = "1" OrElse s = "TRUE" OrElse s = "SIM")
                e.FormattingApplied = True
            End If
            Exit Sub
        End If
        If TypeOf oValor Is Date Then
            Dim dt As Date = CDate(oValor)
            If dt.Year <= 1 Then
                e.Value = ""
            ElseIf oDef IsNot Nothing AndAlso oDef.Mascara <> "" AndAlso oDef.Mascara.IndexOfAny("dMyHhms".ToCharArray) >= 0 AndAlso oDef.Mascara.IndexOfAny("0#".ToCharArray) < 0 Then
                e.Value = dt.ToString(oDef.Mascara)
            ElseIf dt.TimeOfDay = TimeSpan.Zero Then
                e.Value = dt.ToString("dd/MM/yyyy")
            Else
                e.Value = dt.ToString("dd/MM/yyyy HH:mm:ss")
            End If
            e.FormattingApplied = True
        ElseIf TypeOf oValor Is Boolean Then
            e.Value = IIf(CBool(oValor), "Sim", "Não")
            e.FormattingApplied = True
        ElseIf oDef IsNot Nothing AndAlso oDef.Mascara <> "" Then
            ' An input mask (e.g. 000\.000\.000-00): numbers get their leading zeros back first.
            Dim sBruto As String = ""
            For Each c As Char In CStr(oValor)
                If Char.IsLetterOrDigit(c) Then sBruto &= c
            Next
            If IsNumeric(oValor) AndAlso Not TypeOf oValor Is String Then sBruto = sBruto.PadLeft(prTextBase.LugaresMascara(oDef.Mascara), "0"c)
            e.Value = prTextBase.AplicaMascaraEm(sBruto, oDef.Mascara)
            e.FormattingApplied = True
        End If
    End Sub

    Private Sub dgv_DataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs) Handles dgv.DataError
        e.ThrowException = False
    End Sub
#End Region

#Region "Seleção"
    ''' <summary>Index of the chosen row (the current one, else the first selected); -1 when none.</summary>
    Public Function LinhaSelecionada() As Integer
        If dgv.CurrentRow IsNot Nothing AndAlso dgv.CurrentRow.Selected Then Return dgv.CurrentRow.Index
        If dgv.SelectedRows.Count > 0 Then
            Dim iMenor As Integer = Integer.MaxValue
            For Each oLinha As DataGridViewRow In dgv.SelectedRows
                iMenor = Math.Min(iMenor, oLinha.Index)
            Next
            Return iMenor
        End If
        Return -1
    End Function

    ''' <summary>The i-th selected row.</summary>
    Public Function LinhaSelecionada(ByVal i As Integer) As DataGridViewRow
        Return dgv.SelectedRows(i)
    End Function

    Public ReadOnly Property LinhasSelecionadas As DataGridViewSelectedRowCollection
        Get
            Return dgv.SelectedRows
        End Get
    End Property

    ''' <summary>The object of the chosen row; setting it chooses the row holding that object.</summary>
    Public Property ItemEDSelecionado As Object
        Get
            Dim i As Integer = LinhaSelecionada()
            If i < 0 Then Return Nothing
            Return dgv.Rows(i).Tag
        End Get
        Set(ByVal value As Object)
            If value Is Nothing Then Exit Property
            For Each oLinha As DataGridViewRow In dgv.Rows
                If oLinha.Tag Is value Then
                    SelecionarLinha(oLinha.Index)
                    Exit Property
                End If
            Next
        End Set
    End Property

    ''' <summary>The value of a column in the chosen row.</summary>
    Public Property ItemSelecionadoPorColuna(ByVal oColuna As Object) As Object
        Get
            Dim i As Integer = LinhaSelecionada()
            If i < 0 Then Return Nothing
            Dim oValor As Object = Celula(oColuna, i).Value
            If IsDBNull(oValor) Then Return Nothing
            Return oValor
        End Get
        Set(ByVal value As Object)
            Dim i As Integer = LinhaSelecionada()
            If i < 0 Then Throw New InvalidOperationException("Nenhuma linha selecionada na lista.")
            Dim oCel As DataGridViewCell = Celula(oColuna, i)
            oCel.Value = ValorCelula(oCel.OwningColumn, value)
        End Set
    End Property

    Public Sub SelecionarLinha(ByVal ParamArray aLinhas() As Integer)
        dgv.ClearSelection()
        Dim bPrimeira As Boolean = True
        For Each i As Integer In aLinhas
            i = Linha(i)
            If i < 0 OrElse i >= dgv.Rows.Count Then Continue For
            If bPrimeira Then
                Dim oCel As DataGridViewCell = Nothing
                For Each oCol As DataGridViewColumn In dgv.Columns
                    If oCol.Visible Then
                        oCel = dgv.Rows(i).Cells(oCol.Index)
                        Exit For
                    End If
                Next
                If oCel IsNot Nothing Then
                    Try
                        dgv.CurrentCell = oCel
                    Catch ex As InvalidOperationException
                    End Try
                End If
                bPrimeira = False
            End If
            dgv.Rows(i).Selected = True
        Next
    End Sub

    Public Sub LimparSelecaoLinhas()
        dgv.ClearSelection()
    End Sub

    Private Sub dgv_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dgv.SelectionChanged
        If mbPreenchendo Then Exit Sub
        RaiseEvent SelectionChanged(Me, e)
        RaiseEvent HabilitaItensMenuLista()
    End Sub

    Private Sub dgv_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgv.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        Dim oPadrao As CItemMenu = Nothing
        For Each oItem As CItemMenu In TodosItens()
            If oItem.DefaultDblClick AndAlso oItem.Visible AndAlso oItem.Habilitado Then
                oPadrao = oItem
                Exit For
            End If
        Next
        If oPadrao Is Nothing Then
            For Each oItem As CItemMenu In New CItemMenu() {mItemEditar, mItemDetalhes}
                If oItem.Visible AndAlso oItem.Habilitado Then
                    oPadrao = oItem
                    Exit For
                End If
            Next
        End If
        If oPadrao IsNot Nothing Then ExecutaItem(oPadrao)
    End Sub
#End Region

#Region "Menu"
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
    Public ReadOnly Property ColecaoMenusPersonalizados As CItemMenuCollection
        Get
            Return moMenusPersonalizados
        End Get
    End Property

    ''' <summary>An item of the side menu by name (Novo, Detalhes, Editar, Excluir, Imprimir or the form's own).</summary>
    Public ReadOnly Property ItemMenu(ByVal sNome As String) As CItemMenu
        Get
            For Each oItem As CItemMenu In TodosItens()
                If String.Equals(oItem.Nome, sNome, StringComparison.OrdinalIgnoreCase) Then Return oItem
            Next
            Throw New ArgumentException("A lista não tem o item de menu '" & sNome & "'.")
        End Get
    End Property

    Public Sub AdicionaMenuItem(ByVal sNome As String, ByVal sTitulo As String, Optional ByVal bBeginGroup As Boolean = False, Optional ByVal iAlturaBotao As Integer = 0)
        Dim oItem As New CItemMenu(sNome, sTitulo)
        oItem.BeginGroup = bBeginGroup
        oItem.AlturaBotao = iAlturaBotao
        moMenusPersonalizados.Add(oItem)
    End Sub

    Private Sub BotaoMenu_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim oItem As CItemMenu = TryCast(CType(sender, Button).Tag, CItemMenu)
        If oItem IsNot Nothing Then ExecutaItem(oItem)
    End Sub

    Private Sub ExecutaItem(ByVal oItem As CItemMenu)
        If Not oItem.Habilitado Then Exit Sub
        If oItem Is mItemImprimir Then
            Imprimir()
            Exit Sub
        End If
        If ExecutaEventoMenuClick Then
            Dim sNome As String = oItem.Nome
            RaiseEvent MenuClick(sNome)
        End If
    End Sub

    Private Sub btnRodape_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRodape.Click
        Dim sNome As String = "btnRodape"
        RaiseEvent MenuClick(sNome)
    End Sub

    Private Sub btnLocalizar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLocalizar.Click
        Dim bValidou As Boolean = True
        RaiseEvent Valida(bValidou)
        If bValidou Then RaiseEvent BotaoLocalizarEnvia()
    End Sub

    Private Sub btnLimpar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLimpar.Click
        LimpaCriterios(If(Parent, CType(Me, Control)))
        LimpaLista()
    End Sub

    ''' <summary>Clears the criteria: the list's own and those the form placed beside it, inside user controls too.</summary>
    Private Sub LimpaCriterios(ByVal pai As Control)
        For Each ctl As Control In pai.Controls
            If ctl Is dgv OrElse ctl Is pnlLateral OrElse ctl Is pnlStatus Then Continue For
            If TypeOf ctl Is prTextBase OrElse TypeOf ctl Is TextBoxBase Then
                If Not (TypeOf ctl Is prTextBase AndAlso CType(ctl, prTextBase).ReadOnly) Then ctl.Text = ""
            ElseIf TypeOf ctl Is prCombo Then
                CType(ctl, prCombo).SelectedIndex = -1
            ElseIf TypeOf ctl Is ComboBox Then
                ' Mono moves a data-bound combo back to its first entry on the first -1; the second clears it.
                CType(ctl, ComboBox).SelectedIndex = -1
                CType(ctl, ComboBox).SelectedIndex = -1
            ElseIf ctl.HasChildren Then
                LimpaCriterios(ctl)
            End If
        Next
    End Sub

    Private Sub btnFechar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFechar.Click
        If ParentForm IsNot Nothing Then ParentForm.Close()
    End Sub

    Private Sub btnAjuda_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAjuda.Click
        If AjudaClickEvent IsNot Nothing Then
            RaiseEvent AjudaClick(Me, e)
        Else
            CFunGen.Aviso("Não há texto de ajuda para esta tela.")
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        Dim bCancela As Boolean = False
        RaiseEvent BotaoOKClick(bCancela)
        If Not bCancela AndAlso ParentForm IsNot Nothing AndAlso Not ParentForm.IsDisposed Then
            ParentForm.DialogResult = DialogResult.OK
            ParentForm.Close()
        End If
    End Sub

    Private Sub btnCancelarDialogo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancelarDialogo.Click
        If ParentForm IsNot Nothing Then
            ParentForm.DialogResult = DialogResult.Cancel
            ParentForm.Close()
        End If
    End Sub

    Private Sub MoveLinha(ByVal iPasso As Integer)
        Dim i As Integer = LinhaSelecionada()
        If i < 0 OrElse i + iPasso < 0 OrElse i + iPasso >= dgv.Rows.Count Then Exit Sub
        Dim oLinha As DataGridViewRow = dgv.Rows(i)
        dgv.Rows.RemoveAt(i)
        dgv.Rows.Insert(i + iPasso, oLinha)
        SelecionarLinha(i + iPasso)
    End Sub

    Private Sub btnMovCima_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnMovCima.Click
        MoveLinha(-1)
    End Sub

    Private Sub btnMovBaixo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnMovBaixo.Click
        MoveLinha(1)
    End Sub

    ''' <summary>Prints the list's visible columns (preview first) under CabecalhoTituloImpressao or the form's title.</summary>
    Public Sub Imprimir()
        Try
            Dim oDoc As New PrintDocument
            Dim sCabecalho As String = CabecalhoTituloImpressao
            If String.IsNullOrEmpty(sCabecalho) AndAlso ParentForm IsNot Nothing Then sCabecalho = ParentForm.Text
            oDoc.DocumentName = sCabecalho
            oDoc.DefaultPageSettings.Landscape = (OrientacaoImpressao = enOrientacaoImpressao.Paisagem)
            AddHandler oDoc.BeginPrint, Sub(s, ev) CFunGen.PrintDocument_BeginPrint(dgv)
            AddHandler oDoc.PrintPage, Sub(s, ev) CFunGen.PrintDocument_PrintPage(dgv, ev, sCabecalho)
            Using oPrevia As New PrintPreviewDialog
                oPrevia.Document = oDoc
                oPrevia.ShowDialog(Me)
            End Using
        Catch ex As Exception
            CFunGen.TrataErro("Não foi possível imprimir a lista.", ex)
        End Try
    End Sub
#End Region

#Region "Barra de status"
    Private Sub AtualizaStatus()
        Dim n As Integer = dgv.Rows.Count
        Dim sTexto As String = n & " " & IIf(n = 1, msContadorSingular, msContadorPlural)
        If msInfoStatus <> "" Then sTexto &= "   " & msInfoStatus
        If msInfoCriterios <> "" Then sTexto &= "   [" & msInfoCriterios.Replace(vbCrLf, "; ").Replace(vbLf, "; ") & "]"
        lblStatus.Text = sTexto
    End Sub

    Public Property ContadorSingular As String
        Get
            Return msContadorSingular
        End Get
        Set(ByVal value As String)
            msContadorSingular = If(value, "")
            AtualizaStatus()
        End Set
    End Property

    Public Property ContadorPlural As String
        Get
            Return msContadorPlural
        End Get
        Set(ByVal value As String)
            msContadorPlural = If(value, "")
            AtualizaStatus()
        End Set
    End Property

    Public Property InfoStatus As String
        Get
            Return msInfoStatus
        End Get
        Set(ByVal value As String)
            msInfoStatus = If(value, "")
            AtualizaStatus()
        End Set
    End Property

    ''' <summary>What the search used (shown in the status bar).</summary>
    Public Property BarraCriteriosInfoMsg As String
        Get
            Return msInfoCriterios
        End Get
        Set(ByVal value As String)
            msInfoCriterios = If(value, "")
            AtualizaStatus()
        End Set
    End Property

    Public Property BarraStatus As Boolean
        Get
            Return mbBarraStatus
        End Get
        Set(ByVal value As Boolean)
            mbBarraStatus = value
            Arruma()
        End Set
    End Property

    Public Property BotaoRodapeText As String
        Get
            Return btnRodape.Text
        End Get
        Set(ByVal value As String)
            btnRodape.Text = value
        End Set
    End Property

    Public Property BotaoRodapeEnable As Boolean
        Get
            Return btnRodape.Enabled
        End Get
        Set(ByVal value As Boolean)
            btnRodape.Enabled = value
        End Set
    End Property

    Public Property BotaoRodapeVisible As Boolean
        Get
            Return btnRodape.Visible
        End Get
        Set(ByVal value As Boolean)
            btnRodape.Visible = value
        End Set
    End Property
#End Region

#Region "Propriedades do desenho"
    Public Property TemCriterios As Boolean
        Get
            Return mbTemCriterios
        End Get
        Set(ByVal value As Boolean)
            mbTemCriterios = value
            Arruma()
        End Set
    End Property

    Public Property AlturaCriterio As Integer
        Get
            Return miAlturaCriterio
        End Get
        Set(ByVal value As Integer)
            miAlturaCriterio = Math.Max(0, value)
            Arruma()
        End Set
    End Property

    Public Property BotoesLaterais As Boolean
        Get
            Return mbBotoesLaterais
        End Get
        Set(ByVal value As Boolean)
            mbBotoesLaterais = value
            Arruma()
            RecriaBotoes()
        End Set
    End Property

    Public Property BotoesFecharAjuda As Boolean
        Get
            Return mbBotoesFecharAjuda
        End Get
        Set(ByVal value As Boolean)
            mbBotoesFecharAjuda = value
            RecriaBotoes()
        End Set
    End Property

    ''' <summary>A selection dialog: OK and Cancelar below the menu instead of Fechar and Ajuda.</summary>
    Public Property Dialogo As Boolean
        Get
            Return mbDialogo
        End Get
        Set(ByVal value As Boolean)
            mbDialogo = value
            RecriaBotoes()
        End Set
    End Property

    Public Property LaguraBotoesLaterais As enLarguraBotoesLaterais
        Get
            Return meLargura
        End Get
        Set(ByVal value As enLarguraBotoesLaterais)
            meLargura = IIf(value < enLarguraBotoesLaterais.Padrao, enLarguraBotoesLaterais.Padrao, value)
            Arruma()
            RecriaBotoes()
        End Set
    End Property

    Public Property BotaoOkEnabled As Boolean
        Get
            Return btnOK.Enabled
        End Get
        Set(ByVal value As Boolean)
            btnOK.Enabled = value
        End Set
    End Property

    Public Property BotaoOkTitulo As String
        Get
            Return btnOK.Text
        End Get
        Set(ByVal value As String)
            btnOK.Text = value
        End Set
    End Property

    Public Property BotaoMovCima As Boolean
        Get
            Return mbBotaoMovCima
        End Get
        Set(ByVal value As Boolean)
            mbBotaoMovCima = value
            RecriaBotoes()
        End Set
    End Property

    Public Property BotaoMovBaixo As Boolean
        Get
            Return mbBotaoMovBaixo
        End Get
        Set(ByVal value As Boolean)
            mbBotaoMovBaixo = value
            RecriaBotoes()
        End Set
    End Property

    Public Property BotoesMovimentoItens As enBotoesMovimentoItens
        Get
            Return meBotoesMovimento
        End Get
        Set(ByVal value As enBotoesMovimentoItens)
            meBotoesMovimento = value
            RecriaBotoes()
        End Set
    End Property

    Public Property BotaoLocalizarText As String
        Get
            Return mItemLocalizar.Titulo
        End Get
        Set(ByVal value As String)
            mItemLocalizar.Titulo = value
        End Set
    End Property

    Public Property BotaoLocalizarEnable As Boolean
        Get
            Return mItemLocalizar.Enabled
        End Get
        Set(ByVal value As Boolean)
            mItemLocalizar.Enabled = value
        End Set
    End Property

    Private mbBotaoLocalizarVisible As Boolean = True
    Public Property BotaoLocalizarVisible As Boolean
        Get
            Return mbBotaoLocalizarVisible
        End Get
        Set(ByVal value As Boolean)
            mbBotaoLocalizarVisible = value
            Arruma()
        End Set
    End Property

    Private mbBotaoLimparVisible As Boolean = True
    Public Property BotaoLimparVisible As Boolean
        Get
            Return mbBotaoLimparVisible
        End Get
        Set(ByVal value As Boolean)
            mbBotaoLimparVisible = value
            Arruma()
        End Set
    End Property

    ''' <summary>Localizar is the form's default (Enter) button.</summary>
    Public Property BotaoLocalizarDefault As Boolean

    Public Property BotaoImprimirText As String
        Get
            Return mItemImprimir.Titulo
        End Get
        Set(ByVal value As String)
            mItemImprimir.Titulo = value
        End Set
    End Property

    Public Property BotaoImprimirEnable As Boolean
        Get
            Return mItemImprimir.Enabled
        End Get
        Set(ByVal value As Boolean)
            mItemImprimir.Enabled = value
        End Set
    End Property

    Public Property BotaoImprimirVisible As Boolean
        Get
            Return mItemImprimir.Visible
        End Get
        Set(ByVal value As Boolean)
            mItemImprimir.Visible = value
        End Set
    End Property

    Public Property MultiSelect As Boolean
        Get
            Return dgv.MultiSelect
        End Get
        Set(ByVal value As Boolean)
            dgv.MultiSelect = value
        End Set
    End Property

    Public Property CabecalhoColunasVisivel As Boolean
        Get
            Return dgv.ColumnHeadersVisible
        End Get
        Set(ByVal value As Boolean)
            dgv.ColumnHeadersVisible = value
        End Set
    End Property

    Public Property CabecalhoMultiLinha As Boolean
        Get
            Return dgv.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.True
        End Get
        Set(ByVal value As Boolean)
            dgv.ColumnHeadersDefaultCellStyle.WrapMode = IIf(value, DataGridViewTriState.True, DataGridViewTriState.False)
        End Set
    End Property

    Public Property GridLines As Boolean
        Get
            Return dgv.CellBorderStyle <> DataGridViewCellBorderStyle.None
        End Get
        Set(ByVal value As Boolean)
            dgv.CellBorderStyle = IIf(value, DataGridViewCellBorderStyle.Single, DataGridViewCellBorderStyle.SingleHorizontal)
        End Set
    End Property

    Public Property PermitirInclusaoLinhasPeloUsuario As Boolean
        Get
            Return dgv.AllowUserToAddRows
        End Get
        Set(ByVal value As Boolean)
            dgv.AllowUserToAddRows = value
        End Set
    End Property

    Public Property PermitirExclusaoLinhasPeloUsuario As Boolean
        Get
            Return dgv.AllowUserToDeleteRows
        End Get
        Set(ByVal value As Boolean)
            dgv.AllowUserToDeleteRows = value
        End Set
    End Property

    ''' <summary>Rows cannot be chosen.</summary>
    Public Property SelecaoDesabilitada As Boolean
        Get
            Return Not dgv.Enabled
        End Get
        Set(ByVal value As Boolean)
            dgv.Enabled = Not value
        End Set
    End Property

    Public Property BotaoNovoTitulo As String
        Get
            Return mItemNovo.Titulo
        End Get
        Set(ByVal value As String)
            mItemNovo.Titulo = value
        End Set
    End Property
    Public Property BotaoNovoTituloBotao As String
        Get
            Return mItemNovo.TituloBotao
        End Get
        Set(ByVal value As String)
            mItemNovo.TituloBotao = value
        End Set
    End Property
    Public Property BotaoNovoToolTip As String
        Get
            Return mItemNovo.ToolTip
        End Get
        Set(ByVal value As String)
            mItemNovo.ToolTip = value
        End Set
    End Property
    Public Property BotaoNovoVisible As Boolean
        Get
            Return mItemNovo.Visible
        End Get
        Set(ByVal value As Boolean)
            mItemNovo.Visible = value
        End Set
    End Property
    Public Property BotaoNovoAlturaBotao As Integer
        Get
            Return mItemNovo.AlturaBotao
        End Get
        Set(ByVal value As Integer)
            mItemNovo.AlturaBotao = value
        End Set
    End Property
    Public Property BotaoNovoGerarBotao As Boolean
        Get
            Return mItemNovo.GerarBotao
        End Get
        Set(ByVal value As Boolean)
            mItemNovo.GerarBotao = value
        End Set
    End Property

    Public Property BotaoDetalhesTitulo As String
        Get
            Return mItemDetalhes.Titulo
        End Get
        Set(ByVal value As String)
            mItemDetalhes.Titulo = value
        End Set
    End Property
    Public Property BotaoDetalhesTituloBotao As String
        Get
            Return mItemDetalhes.TituloBotao
        End Get
        Set(ByVal value As String)
            mItemDetalhes.TituloBotao = value
        End Set
    End Property
    Public Property BotaoDetalhesToolTip As String
        Get
            Return mItemDetalhes.ToolTip
        End Get
        Set(ByVal value As String)
            mItemDetalhes.ToolTip = value
        End Set
    End Property
    Public Property BotaoDetalhesVisible As Boolean
        Get
            Return mItemDetalhes.Visible
        End Get
        Set(ByVal value As Boolean)
            mItemDetalhes.Visible = value
        End Set
    End Property
    Public Property BotaoDetalhesAlturaBotao As Integer
        Get
            Return mItemDetalhes.AlturaBotao
        End Get
        Set(ByVal value As Integer)
            mItemDetalhes.AlturaBotao = value
        End Set
    End Property
    Public Property BotaoDetalhesGerarBotao As Boolean
        Get
            Return mItemDetalhes.GerarBotao
        End Get
        Set(ByVal value As Boolean)
            mItemDetalhes.GerarBotao = value
        End Set
    End Property

    Public Property BotaoEditarTitulo As String
        Get
            Return mItemEditar.Titulo
        End Get
        Set(ByVal value As String)
            mItemEditar.Titulo = value
        End Set
    End Property
    Public Property BotaoEditarTituloBotao As String
        Get
            Return mItemEditar.TituloBotao
        End Get
        Set(ByVal value As String)
            mItemEditar.TituloBotao = value
        End Set
    End Property
    Public Property BotaoEditarToolTip As String
        Get
            Return mItemEditar.ToolTip
        End Get
        Set(ByVal value As String)
            mItemEditar.ToolTip = value
        End Set
    End Property
    Public Property BotaoEditarVisible As Boolean
        Get
            Return mItemEditar.Visible
        End Get
        Set(ByVal value As Boolean)
            mItemEditar.Visible = value
        End Set
    End Property
    Public Property BotaoEditarAlturaBotao As Integer
        Get
            Return mItemEditar.AlturaBotao
        End Get
        Set(ByVal value As Integer)
            mItemEditar.AlturaBotao = value
        End Set
    End Property
    Public Property BotaoEditarGerarBotao As Boolean
        Get
            Return mItemEditar.GerarBotao
        End Get
        Set(ByVal value As Boolean)
            mItemEditar.GerarBotao = value
        End Set
    End Property

    Public Property BotaoExcluirTitulo As String
        Get
            Return mItemExcluir.Titulo
        End Get
        Set(ByVal value As String)
            mItemExcluir.Titulo = value
        End Set
    End Property
    Public Property BotaoExcluirTituloBotao As String
        Get
            Return mItemExcluir.TituloBotao
        End Get
        Set(ByVal value As String)
            mItemExcluir.TituloBotao = value
        End Set
    End Property
    Public Property BotaoExcluirToolTip As String
        Get
            Return mItemExcluir.ToolTip
        End Get
        Set(ByVal value As String)
            mItemExcluir.ToolTip = value
        End Set
    End Property
    Public Property BotaoExcluirVisible As Boolean
        Get
            Return mItemExcluir.Visible
        End Get
        Set(ByVal value As Boolean)
            mItemExcluir.Visible = value
        End Set
    End Property
    Public Property BotaoExcluirAlturaBotao As Integer
        Get
            Return mItemExcluir.AlturaBotao
        End Get
        Set(ByVal value As Integer)
            mItemExcluir.AlturaBotao = value
        End Set
    End Property
    Public Property BotaoExcluirGerarBotao As Boolean
        Get
            Return mItemExcluir.GerarBotao
        End Get
        Set(ByVal value As Boolean)
            mItemExcluir.GerarBotao = value
        End Set
    End Property

    ''' <summary>MenuClick is raised for the items (False: the items do nothing).</summary>
    Public Property ExecutaEventoMenuClick As Boolean = True
    Public Property LinhaColunaBaseZERO As Boolean = True
    Public Property CabecalhoTituloImpressao As String
    Public Property OrientacaoImpressao As enOrientacaoImpressao = enOrientacaoImpressao.Retrato
    Public Property BarraCriteriosSSTab As TabControl
    Public Property BotoesAlinharAoTopoDoGrid As Boolean
    Public Property CheckBoxes As Boolean
    Public Property ListaDragImage As Image
    Public Property TotalizacaoAtiva As Boolean
#End Region
End Class
