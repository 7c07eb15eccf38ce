' Lets the user attach media files to one evaluation (moNroIntAvaliacao) of a fiscalização
' (moNroIntFiscalizacao), list them, open, delete and mark them for the report. Each action goes
' to the online web services when Logado() is true and to the local MidiaRN store otherwise. The
' constructor keeps the two numbers in fields and fills the grid through AtualizarLista, which
' saving and deleting call again to reload it. The grid is the shared state: its hidden columns
' hold the media number, type code, ctrDthAtu and the original report flag, and deleting,
' duplicate checking, opening and the update at closing all read them back. Report flag changes
' are sent only when the form closes, through AtualizaIndRelatorio.
Imports System.IO
Imports PRD1LibNET.Modulo

Public Class frmSelecionaImagem

    Private stream As Stream
    Private moNroIntAvaliacao As Integer
    Private moNroIntMidia As Integer
    ''' <summary>
    ''' Set by the constructor. When False, the editing controls are disabled, and btnExcluir_Click
    ''' takes the online delete path only when this is True.
    ''' </summary>
    Private podeEditar As Boolean
    Private moNroIntFiscalizacao As Integer

    ''' <summary>
    ''' Validates the inputs, then handles each path in txtMidia in turn. For each file it checks
    ''' the size, prepares the file to store (a resized image, the original image, or a copy made by
    ''' SalvaMidiaLocal) and sends it to the web service or writes it locally. A failed size check
    ''' exits the whole sub, and files earlier in the list are already stored by then. After the
    ''' loop the grid is reloaded and the inputs are cleared. On an exception the grid is still
    ''' reloaded, so it shows whatever was saved.
    ''' </summary>
    Private Sub PrSalvar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrOkCancelarAjuda1.OKClick
        Dim oMidiaRN As New MidiaRN
        Dim oMidiaED As New MidiaED
        Dim olstMidiaED As New List(Of MidiaED)
        Try
            Dim lsMensagem As String
            lsMensagem = ValidaCampos()

            If lsMensagem.Equals("") Then
                Dim sFoto() As Object
                Dim foto As FileInfo
                ' Paths are split on carriage return only. For example, "a.jpg" & vbCrLf & "b.jpg"
                ' & vbCrLf gives "a.jpg", vbLf & "b.jpg" and vbLf. The leading line feeds are
                ' removed when each FileInfo is built.
                sFoto = txtMidia.Text.Split(CChar(vbCr))

                ' The loop stops at Length - 2, so the piece after the last carriage return is
                ' skipped. Each path must therefore end with a line break to be processed.
                For i As Integer = 0 To sFoto.Length - 2
                    ' Verifica se o tamanho da mídia está dentro do especificado
                    foto = New FileInfo(sFoto(i).ToString.Replace(vbLf, ""))
                    ' 10485760 is 10 × 1024 × 1024 bytes. A larger file stops processing for
                    ' itself and for every file after it.
                    If foto.Length > 10485760 Then '10 mb
                        Call goGeral.FunGen.Aviso("Tamanho da mídia não deve ultrapassar 10 mb", Nothing)
                        Exit Sub
                    End If
                    'Redimensiona a imagem se ela for maior que 500 kb
                    Dim newFoto As String
                    Dim infoFotoG As FileInfo
                    ' Only type 1 media larger than 524288 bytes (512 × 1024) go through
                    ' ResizeImage, which returns the path of a new file that is stored in place of
                    ' the original. Smaller type 1 files are stored from where they are. Every
                    ' other type is first copied by SalvaMidiaLocal.
                    If cmbTipoMidia.SelectedItem.CodGddTipoMidia = 1 And foto.Length > 524288 Then
                        newFoto = ResizeImage(foto.DirectoryName & "\", foto.Name, moNroIntFiscalizacao, False)
                        infoFotoG = New FileInfo(newFoto)
                    ElseIf cmbTipoMidia.SelectedItem.CodGddTipoMidia = 1 And foto.Length <= 524288 Then
                        infoFotoG = foto
                    Else
                        Dim newArquivo As String
                        newArquivo = SalvaMidiaLocal(foto.FullName, foto.Name, moNroIntFiscalizacao)
                        infoFotoG = New FileInfo(newArquivo)
                    End If

                    ' Online path: the file content is sent as base64 inside a midiaED to the
                    ' FiscalizacaoOnline service.
                    If Logado() Then
                        Dim oFiscOnlineRN As New FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImplClient(GetBind(), GetEndpointAddress("FiscalizacaoOnline"))
                        Try
                        ' Session data must be set on the client before any service call.
                        gSubSetaDadosSessao(oFiscOnlineRN)
                        Dim oMidiaED_WS As New FiscalizacaoOnlineWS.midiaED()
                        oMidiaED_WS.nroIntAvaliacao = moNroIntAvaliacao
                        oMidiaED_WS.nroIntAvaliacaoSpecified = True

                        oMidiaED_WS.codGddTipoMidia = cmbTipoMidia.SelectedItem.CodGddTipoMidia
                        oMidiaED_WS.codGddTipoMidiaSpecified = True

                        ' caminhoArquivo always ends in a backslash, so caminhoArquivo +
                        ' nomeArquivo gives the full path. The grid and VerificaLista join the two
                        ' parts the same way.
                        oMidiaED_WS.caminhoArquivo = infoFotoG.DirectoryName & "\"
                        oMidiaED_WS.nomeArquivo = infoFotoG.Name

                        oMidiaED_WS.nroIntFiscalizacao = moNroIntFiscalizacao
                        oMidiaED_WS.nroIntFiscalizacaoSpecified = True
                        ' Both branches send the file the same way. Only the flag differs: type 1
                        ' media start marked for the report ("S") and all others start as "N".
                        If oMidiaED_WS.codGddTipoMidia = 1 Then
                            oMidiaED_WS.blobMidiaW = ConvertFileToBase64(oMidiaED_WS.caminhoArquivo + oMidiaED_WS.nomeArquivo)
                            oMidiaED_WS.indRelatorio = "S"
                        Else
                            oMidiaED_WS.blobMidiaW = ConvertFileToBase64(oMidiaED_WS.caminhoArquivo + oMidiaED_WS.nomeArquivo)
                            oMidiaED_WS.indRelatorio = "N"
                        End If

                        ' Nothing is sent unless VerificaPreencherFormularioOnLine allows it for
                        ' this fiscalização. PFC is checked before PFF, so a user with both
                        ' permissions goes through the coordinator call. A user with neither sends
                        ' nothing, yet the success message below still appears.
                        If VerificaPreencherFormularioOnLine(moNroIntFiscalizacao) Then
                            If PossuiPerm("CAF", "FISCALIZACAO", "PFC") Then
                                oFiscOnlineRN.incluiMidiaCoordenador(oMidiaED_WS)
                            ElseIf PossuiPerm("CAF", "FISCALIZACAO", "PFF") Then
                                oFiscOnlineRN.incluiMidiaFiscal(oMidiaED_WS)

                            End If
                        End If
                        Finally
                            ' The client is closed even when a call throws, and the exception then
                            ' reaches the outer Catch.
                            FechaCliente(oFiscOnlineRN)
                        End Try

                    Else
                        ' Local path: the record gets the next number from ObtemProxNroInt and the
                        ' size of the prepared file.
                        oMidiaED.NroIntMidia = oMidiaRN.ObtemProxNroInt()
                        oMidiaED.NroIntAvaliacao = moNroIntAvaliacao
                        oMidiaED.CodGddTipoMidia = cmbTipoMidia.SelectedItem.CodGddTipoMidia
                        oMidiaED.CaminhoArquivo = infoFotoG.DirectoryName & "\"
                        oMidiaED.NomeArquivo = infoFotoG.Name
                        'Verifica se é imagem ou relatorio
                        If oMidiaED.CodGddTipoMidia = 1 Then
                            oMidiaED.IndRelatorio = "S"
                        Else
                            oMidiaED.IndRelatorio = "N"
                        End If
                        'Busca lista de midias da fiscalizao
                        olstMidiaED = oMidiaRN.ListaMidiasDaFiscalizacao(moNroIntFiscalizacao)
                        'Busca tamnaho total da midia
                        Dim tamanhoTotal As Long = 0
                        ' Adds up the stored sizes of every medium already saved for this
                        ' fiscalização, not only for this evaluation.
                        For Each item As MidiaED In olstMidiaED
                            tamanhoTotal += item.TamanhoMidia
                        Next
                        'Verifica se Adicionando a midia não passa de 41,5 mb
                        If tamanhoTotal + infoFotoG.Length > 43515904 Then
                            ' 43515904 is 41.5 × 1024 × 1024 bytes. For example, 41943040 bytes
                            ' (40 MB) already stored plus a 2097152-byte (2 MB) file gives
                            ' 44040192, which is over the limit, so the file is refused.
                            goGeral.FunGen.Aviso("Inclusão não permitida, excedeu o limite de 41,5 mb. Já existem " & tamanhoTotal / 1024 / 1024 & _
                                                        " mb armazenados. Tamanho da mídia:" & infoFotoG.Length / 1024 / 1024 & " mb", Nothing)
                            ' The prepared file is deleted only when it is a new file (resized or
                            ' copied). When infoFotoG is the user's own small type 1 file, it is
                            ' left in place.
                            If Not infoFotoG Is foto Then File.Delete(infoFotoG.FullName)
                            Exit Sub
                        Else
                            oMidiaED.TamanhoMidia = infoFotoG.Length
                        End If
                        ' The duplicate check uses the grid as loaded before the loop, because
                        ' AtualizarLista runs only after all files. A duplicate only shows a
                        ' warning, and the loop goes on to the next file.
                        If Not (VerificaLista(oMidiaED)) Then
                            oMidiaRN.IncluirMidia(oMidiaED)
                        Else
                            Call goGeral.FunGen.Aviso("Mídia já foi incluída na lista!", Nothing)
                        End If
                    End If
                Next
            Else
                Call goGeral.FunGen.Aviso(lsMensagem, Nothing)
                Exit Sub
            End If
            Call goGeral.FunGen.Aviso("Mídia(s) incluída(s) com sucesso.", Nothing)
            AtualizarLista()
            txtMidia.Text = String.Empty
            cmbTipoMidia.SelectedIndex = -1
        Catch ex As Exception
            AtualizarLista()
            goGeral.FunGen.TrataErro("Ocorreu um erro ao salvar a(s) mídia(s).", ex)
        End Try
    End Sub

    ''' <summary>
    ''' The editing controls are disabled after AtualizarLista, because AtualizarLista enables
    ''' btnExcluir whenever rows exist. Disabling it afterwards means a read-only form keeps it off.
    ''' The menu items are synced last, so they follow the final button states.
    ''' </summary>
    Public Sub New(ByVal nroIntAvaliacao As Integer, ByVal sCriterio As String, ByVal nroIntFiscalizacao As Integer, ByVal podeEditar As Boolean)
        ' add any initialization after the InitializeComponent() call.
        InitializeComponent()
        Try

            moNroIntAvaliacao = nroIntAvaliacao
            moNroIntFiscalizacao = nroIntFiscalizacao
            lblCriterio.Text = sCriterio
            txtMidia.ReadOnly = True
            AtualizarLista()
            Me.podeEditar = podeEditar
            If podeEditar = False Then
                btnExcluir.Enabled = False
                btnProcurar.Enabled = False
                PrOkCancelarAjuda1.OKEnabled = False
                cmbTipoMidia.Enabled = False
                ' When editing is not allowed, the report checkbox column is locked for every row.
                dgvMidia.Columns("relatorio").ReadOnly = True
            End If
            mnuAbrirMidia.Enabled = btnAbrirMidia.Enabled
            mnuExcluir.Enabled = btnExcluir.Enabled
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao abrir a tela de seleção de imagem.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the message for the first required field left empty, or "" when the media can be saved.
    ''' </summary>
    Private Function ValidaCampos() As String
        If cmbTipoMidia.SelectedItem Is Nothing Then Return "Informe o tipo da mídia."
        If txtMidia.Text.Trim.Equals("") Then Return "Selecione a(s) mídia(s)."
        Return ""
    End Function

    ''' <summary>
    ''' Clears and refills the grid from the Midia web service when logged in, or from MidiaRN.Lista
    ''' otherwise. Only items whose evaluation number equals moNroIntAvaliacao are kept. It then
    ''' enables the delete and open buttons, and their menu items, only when at least one row
    ''' exists.
    ''' </summary>
    Private Sub AtualizarLista()
        Dim oMidiaRNWS As PRCAFLIB.MidiaWS.MidiaRNImplClient = Nothing
        Try
            dgvMidia.Rows.Clear()

            Dim oMidiaRN As New MidiaRN
            Dim olstMidiaED As New List(Of MidiaED)
            Dim oTipoMidiaRN As New PRCAFLIB.GddTipoMidiaRN
            ' The client is created before the branch so the Finally can close it in both cases.
            oMidiaRNWS = New PRCAFLIB.MidiaWS.MidiaRNImplClient(GetBind(), GetEndpointAddress("Midia"))

            If Logado() Then
                gSubSetaDadosSessao(oMidiaRNWS)
                Dim oMidiaED As New PRCAFLIB.MidiaWS.midiaED
                oMidiaED.nroIntAvaliacao = moNroIntAvaliacao
                oMidiaED.nroIntAvaliacaoSpecified = True

                Dim oPropLista As New PRCAFLIB.MidiaWS.propriedadesLista
                Dim ArrayMidiaEDWS As PRCAFLIB.MidiaWS.midiaED()

                ArrayMidiaEDWS = oMidiaRNWS.lista(oMidiaED, oPropLista)
                If Not ArrayMidiaEDWS Is Nothing Then

                    If ArrayMidiaEDWS.Length > 0 Then
                        ' iRow counts only the rows actually added, so items that are filtered out
                        ' leave no gaps in the grid.
                        Dim iRow As Integer = 0
                        For Each oMidiaED In ArrayMidiaEDWS

                            If oMidiaED.nroIntAvaliacao.Equals(moNroIntAvaliacao) Then
                                Dim row As New DataGridViewRow
                                dgvMidia.Rows.Add(row)
                                dgvMidia.Item("tp_midia", iRow).Value = oMidiaED.codGddTipoMidia
                                ' The type description is looked up for each row through
                                ' GddTipoMidiaRN.Consulta. btnAbrirMidia later reads this text
                                ' when offline.
                                dgvMidia.Item("tipo", iRow).Value = oTipoMidiaRN.Consulta(oMidiaED.codGddTipoMidia).Descricao
                                dgvMidia.Item("midia", iRow).Value = oMidiaED.caminhoArquivo & oMidiaED.nomeArquivo
                                dgvMidia.Item("nroIntMidia", iRow).Value = oMidiaED.nroIntMidia
                                If Not oMidiaED.indRelatorio Is Nothing Then
                                    ' relatorio and relatorioOriginal get the same value, so
                                    ' AtualizaIndRelatorio can later tell which rows the user
                                    ' changed. The test ignores case, so "s" also counts. When
                                    ' indRelatorio is Nothing, both cells stay empty.
                                    dgvMidia.Item("relatorio", iRow).Value = oMidiaED.indRelatorio.ToUpper.Equals("S")
                                    dgvMidia.Item("relatorioOriginal", iRow).Value = oMidiaED.indRelatorio.ToUpper.Equals("S")
                                End If
                                ' Only type 1 rows allow the report flag to be toggled.
                                If Not oMidiaED.codGddTipoMidia = 1 Then
                                    dgvMidia.Item("relatorio", iRow).ReadOnly = True
                                End If
                                ' The service timestamp is kept in the row and sent back with
                                ' deletes and flag updates.
                                dgvMidia.Item("ctrDthAtu", iRow).Value = oMidiaED.controlePropriedades.ctrDthAtu
                                iRow += 1
                            End If
                        Next
                    End If
                End If
            Else

                olstMidiaED = oMidiaRN.Lista(moNroIntAvaliacao)
                Dim iRow As Integer = 0
                If Not olstMidiaED Is Nothing Then
                    If olstMidiaED.Count > 0 Then
                        For Each oMidiaED As MidiaED In olstMidiaED
                            If oMidiaED.NroIntAvaliacao.Equals(moNroIntAvaliacao) Then
                                Dim row As New DataGridViewRow
                                dgvMidia.Rows.Add(row)
                                dgvMidia.Item("tp_midia", iRow).Value = oMidiaED.CodGddTipoMidia
                                dgvMidia.Item("tipo", iRow).Value = oTipoMidiaRN.Consulta(oMidiaED.CodGddTipoMidia).Descricao
                                dgvMidia.Item("midia", iRow).Value = oMidiaED.CaminhoArquivo & oMidiaED.NomeArquivo
                                dgvMidia.Item("nroIntMidia", iRow).Value = oMidiaED.NroIntMidia
                                ' The stored flag is read as a Char. Only "S" sets both cells to
                                ' True, and any other value leaves both empty, so they still
                                ' compare as equal.
                                Dim indRelatorio As Char = oMidiaED.IndRelatorio
                                If indRelatorio.Equals("S"c) Then
                                    dgvMidia.Item("relatorio", iRow).Value = True
                                    dgvMidia.Item("relatorioOriginal", iRow).Value = True
                                End If
                                If Not oMidiaED.CodGddTipoMidia = 1 Then
                                    dgvMidia.Item("relatorio", iRow).ReadOnly = True
                                End If
                            End If
                            ' Local rows take the current time as ctrDthAtu instead of a stored
                            ' value.
                            dgvMidia.Item("ctrDthAtu", iRow).Value = DateTime.Now
                            iRow += 1
                        Next
                    End If
                End If
            End If
            If dgvMidia.Rows.Count > 0 Then
                btnExcluir.Enabled = True
                btnAbrirMidia.Enabled = True
            Else
                btnExcluir.Enabled = False
                btnAbrirMidia.Enabled = False
            End If
            mnuAbrirMidia.Enabled = btnAbrirMidia.Enabled
            mnuExcluir.Enabled = btnExcluir.Enabled
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao abrir a tela de seleção de imagem.", ex)
        Finally
            FechaCliente(oMidiaRNWS)
        End Try
    End Sub

    ''' <summary>
    ''' After a Yes answer, deletes every selected row. When logged in and editable, all rows go in
    ''' one service call chosen by permission (PFC before PFF), each carrying the row's ctrDthAtu.
    ''' Otherwise each row is deleted through MidiaRN by its nroIntMidia. The grid is then reloaded.
    ''' </summary>
    Private Sub btnExcluir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExcluir.Click
        Dim oMidiaRN As New MidiaRN
        Try
            Dim ret As DialogResult = MsgBox("Deseja excluir os registros selecionados?", MsgBoxStyle.YesNo)
            If ret = DialogResult.Yes Then
                Dim oMidiaED As MidiaED
                If Logado() And podeEditar Then
                    Dim oFiscOnline As New FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImplClient(GetBind(), GetEndpointAddress("FiscalizacaoOnline"))
                    gSubSetaDadosSessao(oFiscOnline)
                    Dim ArrayMidiaEDWS As FiscalizacaoOnlineWS.midiaED()
                    ReDim ArrayMidiaEDWS(0)
                    For i As Integer = 0 To dgvMidia.SelectedRows.Count - 1
                        ' ReDim Preserve grows the array by one slot per selected row and keeps
                        ' the items already filled.
                        ReDim Preserve ArrayMidiaEDWS(i)
                        ArrayMidiaEDWS(i) = New FiscalizacaoOnlineWS.midiaED
                        ArrayMidiaEDWS(i).nroIntMidia = dgvMidia.Item("nroIntMidia", dgvMidia.SelectedRows(i).Index).Value
                        ArrayMidiaEDWS(i).nroIntMidiaSpecified = True
                        ArrayMidiaEDWS(i).nroIntAvaliacao = moNroIntAvaliacao
                        ArrayMidiaEDWS(i).nroIntAvaliacaoSpecified = True
                        ArrayMidiaEDWS(i).nroIntFiscalizacao = moNroIntFiscalizacao
                        ArrayMidiaEDWS(i).nroIntFiscalizacaoSpecified = True
                        ArrayMidiaEDWS(i).controlePropriedades = New FiscalizacaoOnlineWS.controlePropriedades()
                        ArrayMidiaEDWS(i).controlePropriedades.ctrDthAtu = dgvMidia.Item("ctrDthAtu", dgvMidia.SelectedRows(i).Index).Value
                        ArrayMidiaEDWS(i).controlePropriedades.ctrDthAtuSpecified = True
                    Next
                    'deleta a fotos
                    If PossuiPerm("CAF", "FISCALIZACAO", "PFC") Then
                        oFiscOnline.excluiListaMidiaCoordenador(ArrayMidiaEDWS)
                    ElseIf PossuiPerm("CAF", "FISCALIZACAO", "PFF") Then
                        oFiscOnline.excluiListaMidiaFiscal(ArrayMidiaEDWS)
                    End If
                Else
                    For i As Integer = 0 To dgvMidia.SelectedRows.Count - 1
                        oMidiaED = New MidiaED
                        oMidiaED.NroIntMidia = dgvMidia.Item("nroIntMidia", dgvMidia.SelectedRows(i).Index).Value
                        oMidiaRN.ExcluirMidia(oMidiaED)
                    Next
                End If
                Call goGeral.FunGen.Aviso("Registros excluídos com sucesso!", Nothing)
                AtualizarLista()
            Else
                Exit Sub
            End If
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao excluir um registro", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when some grid row's midia value equals the item's CaminhoArquivo &amp;
    ''' NomeArquivo, which is the same join AtualizarLista uses for that column. If an exception
    ''' occurs, it is reported and the result is False.
    ''' </summary>
    Private Function VerificaLista(ByVal midiaED As MidiaED) As Boolean
        Try
            Dim midiaEDAux As MidiaED
            Dim i As Integer
            For i = 0 To dgvMidia.Rows.Count - 1
                midiaEDAux = New MidiaED
                midiaEDAux.CaminhoArquivo = dgvMidia.Item("midia", dgvMidia.Rows(i).Index).Value
                If (midiaED.CaminhoArquivo & midiaED.NomeArquivo = midiaEDAux.CaminhoArquivo) Then
                    Return True
                End If
            Next i
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao percorrer a lista de mídias. " _
                                              , ex)
        End Try
        Return False
    End Function

    ''' <summary>
    ''' The menu entry reuses the button handler, so it asks the same confirmation.
    ''' </summary>
    Private Sub mnuExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ExcluirClick
        btnExcluir_Click(sender, e)
    End Sub

    Private Sub mnuAbrirMidia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.AbrirMidiaClick
        btnAbrirMidia_Click(sender, e)
    End Sub

    ''' <summary>
    ''' A right click on a cell selects only that row, so the context menu actions work on the row
    ''' under the pointer. Clicks outside cells keep the current selection.
    ''' </summary>
    Private Sub dgvMidia_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvMidia.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                Dim hti As DataGridView.HitTestInfo
                hti = dgvMidia.HitTest(e.X, e.Y)
                If hti.Type = DataGridViewHitTestType.Cell Then
                    dgvMidia.ClearSelection()
                    dgvMidia.Rows(hti.RowIndex).Selected = True
                End If
            End If
        Catch ex As Exception
            goGeral.FunGen.TrataErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Moving CurrentCell to the tipo column ends any edit still open in the relatorio checkbox, so
    ''' its last value is in the cell before AtualizaIndRelatorio reads it. The first selected row
    ''' is used, or row 0 when nothing is selected.
    ''' </summary>
    Private Sub frmSelecionaImagem_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Deixa a combox na coluna tipo
            'Salva a alteração do campo indRelatorio
            If Not dgvMidia.RowCount = 0 Then
                dgvMidia.CurrentCell = dgvMidia.Rows(If(dgvMidia.SelectedRows.Count > 0, dgvMidia.SelectedRows(0).Index, 0)).Cells("tipo")
            End If
            AtualizaIndRelatorio()
        Catch ex As Exception
            goGeral.FunGen.TrataErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Collects the rows whose relatorio differs from relatorioOriginal and builds one midiaED for
    ''' each. It sends the whole list once: to the service by permission (PFC before PFF) when
    ''' logged in, otherwise to MidiaRN.AtualizaIndRelatorio. When no row changed, nothing is
    ''' called. Exceptions go up to the FormClosing handler, which reports them.
    ''' </summary>
    Private Sub AtualizaIndRelatorio()
        Try
            Dim listaAtualizada As New List(Of FiscalizacaoOnlineWS.midiaED)
            For Each row As DataGridViewRow In dgvMidia.Rows
                'Verifica se o indRelatorio foi alterado para atualizar
                If Not row.Cells("relatorio").Value = row.Cells("relatorioOriginal").Value Then
                    Dim midiaED As New FiscalizacaoOnlineWS.midiaED
                    midiaED.nroIntMidia = row.Cells("nroIntMidia").Value
                    midiaED.nroIntMidiaSpecified = True
                    midiaED.codGddTipoMidia = row.Cells("tp_midia").Value
                    midiaED.codGddTipoMidiaSpecified = True
                    midiaED.nroIntAvaliacao = moNroIntAvaliacao
                    midiaED.nroIntAvaliacaoSpecified = True
                    midiaED.nroIntFiscalizacao = moNroIntFiscalizacao
                    midiaED.nroIntFiscalizacaoSpecified = True
                    ' A checked cell gives "S", and an unchecked one gives "N".
                    midiaED.indRelatorio = IIf(row.Cells("relatorio").Value, "S", "N")
                    midiaED.controlePropriedades = New FiscalizacaoOnlineWS.controlePropriedades()
                    midiaED.controlePropriedades.ctrDthAtu = row.Cells("ctrDthAtu").Value
                    midiaED.controlePropriedades.ctrDthAtuSpecified = True
                    listaAtualizada.Add(midiaED)
                End If
            Next
            If listaAtualizada.Count > 0 Then
                If Logado() Then
                    Dim fiscOnlineRN As New FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImplClient(GetBind(), GetEndpointAddress("FiscalizacaoOnline"))
                    gSubSetaDadosSessao(fiscOnlineRN)
                    If PossuiPerm("CAF", "FISCALIZACAO", "PFC") Then
                        fiscOnlineRN.alteraListaIndRelatorioMidiaCoordenador(listaAtualizada.ToArray)
                    ElseIf PossuiPerm("CAF", "FISCALIZACAO", "PFF") Then
                        fiscOnlineRN.alteraListaIndRelatorioMidiaFiscal(listaAtualizada.ToArray)
                    End If
                Else
                    Dim midiaLocal As New MidiaRN
                    midiaLocal.AtualizaIndRelatorio(listaAtualizada)
                End If
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Opens the one selected medium. Online, it fetches the record with its content by nroIntMidia
    ''' and chooses the viewer by codGddTipoMidia. Offline, it chooses by the tipo description in
    ''' the grid and uses the stored file path directly.
    ''' </summary>
    Private Sub btnAbrirMidia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbrirMidia.Click
        Try
            If dgvMidia.SelectedRows.Count > 1 Then
                PRCAFLIB.CCafGen.goGeral.FunGen.Aviso("Selecione apenas uma mídia", Nothing)
                Exit Sub
            End If
            If PRCAFLIB.CCafGen.Logado() Then
                Dim bind As System.ServiceModel.BasicHttpBinding = New System.ServiceModel.BasicHttpBinding()
                bind = PRCAFLIB.CCafGen.GetBind()
                ' Raises the message and string limits so a large base64 blob fits in the
                ' response.
                bind.MaxReceivedMessageSize = 2147399999
                bind.ReaderQuotas.MaxStringContentLength = 2147399999

                Dim oMidiaRN As New PRCAFLIB.MidiaWS.MidiaRNImplClient(bind, PRCAFLIB.CCafGen.GetEndpointAddress("Midia"))
                PRCAFLIB.CCafGen.gSubSetaDadosSessao(oMidiaRN)
                Dim oMidiaED As New PRCAFLIB.MidiaWS.midiaED
                Dim oPropLista As New PRCAFLIB.MidiaWS.propriedadesLista
                Dim bArq As Byte()

                oMidiaED.nroIntMidia = dgvMidia.Item("nroIntMidia", dgvMidia.SelectedRows(0).Index).Value
                oMidiaED.nroIntMidiaSpecified = True

                oMidiaED = oMidiaRN.consulta(oMidiaED)
                ' A result without avaliacaoED is treated as not found online.
                If Not oMidiaED.avaliacaoED Is Nothing Then
                    If Not oMidiaED.blobMidiaW Is Nothing Then bArq = System.Convert.FromBase64String(oMidiaED.blobMidiaW)
                    ' Type 1 bytes are loaded as an Image. Type 4 content is written under
                    ' PastaTemp with a "~" prefix and opened. Any other type is passed as bytes to
                    ' frmVisualizaVideo.
                    If oMidiaED.codGddTipoMidia = 1 Then
                        Dim memStream As New System.IO.MemoryStream(bArq)
                        Dim imageObj As System.Drawing.Image = System.Drawing.Image.FromStream(memStream)
                        Dim v As New PRCAFLIB.frmVisualizaImagem(imageObj, oMidiaED.caminhoArquivo & oMidiaED.nomeArquivo)
                    ElseIf oMidiaED.codGddTipoMidia = 4 Then
                        If Not oMidiaED.blobMidiaW Is Nothing Then
                            PRCAFLIB.CCafGen.AbrirArquivo(oMidiaED.blobMidiaW, "~" & oMidiaED.nomeArquivo, PRCAFLIB.CCafGen.PastaTemp() & "~" & oMidiaED.nomeArquivo)
                        Else
                            goGeral.FunGen.Aviso("Mídia " & oMidiaED.nomeArquivo & " não atualizada na base on-line.", Nothing)
                        End If
                    Else
                        Dim v As New PRCAFLIB.frmVisualizaVideo(bArq)
                    End If
                Else
                    PRCAFLIB.CCafGen.goGeral.FunGen.Aviso("Mídia não encontrada na base online!", Nothing)
                End If
            Else
                ' Offline, the choice rests on the description text: "Imagem" goes to the image
                ' viewer, "Texto" is started as a process, and anything else goes to the video
                ' viewer.
                If dgvMidia.Item("tipo", dgvMidia.SelectedRows(0).Index).Value.Equals("Imagem") Then
                    Dim v As New PRCAFLIB.frmVisualizaImagem(dgvMidia.Item("midia", dgvMidia.SelectedRows(0).Index).Value)
                ElseIf dgvMidia.Item("tipo", dgvMidia.SelectedRows(0).Index).Value.Equals("Texto") Then
                    Dim proc As New Process()
                    Dim fileName As String = dgvMidia.Item("midia", dgvMidia.SelectedRows(0).Index).Value
                    proc.StartInfo.FileName = fileName
                    proc.Start()
                Else
                    Dim v As New PRCAFLIB.frmVisualizaVideo(dgvMidia.Item("midia", dgvMidia.SelectedRows(0).Index).Value.ToString)
                End If
            End If

        Catch ex As Exception
            PRCAFLIB.CCafGen.goGeral.FunGen.TrataErro("Ocorreu um erro ao abrir a mídia.", ex)
        End Try
    End Sub


    Private Sub dgvMidia_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles dgvMidia.RowsAdded
        Try
            ' Adding and removing rows both refresh the count in the status bar.
            Me.ToolStripStatusLabel1.Text = dgvMidia.Rows.Count & " registros na lista"
        Catch ex As Exception
            ' Merda, deu pau
        End Try
    End Sub

    Private Sub dgvMidia_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgvMidia.RowsRemoved
        Try
            Me.ToolStripStatusLabel1.Text = dgvMidia.Rows.Count & " registros na lista"
        Catch ex As Exception
            ' Merda, deu pau
        End Try
    End Sub

End Class
