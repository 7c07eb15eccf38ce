' Drives a form that builds a list of credenciados and profissionais and passes it on as
' fiscalizacaoED records. The constructor loads active teams and, depending on the user's
' permissions, may lock the team to the operator's own. Picking a team loads that year's regions,
' picking a region loads its municipalities, and btnLocalizar fills dgvCredenciadosFiscalizar for
' the chosen municipality. Four move buttons shuttle rows between that grid and
' dgvAbrirFiscalizacoes, with the transferindoRegistro flag suspending the SelectionChanged
' handlers while a row is copied. btnOK then converts every row of dgvAbrirFiscalizacoes into a
' fiscalizacaoED and hands the list to frmInclusaoFiscalAuxiliar.
Imports System.ServiceModel.Channels
Imports System.ServiceModel
Imports System.ServiceModel.Description
Imports System.Data.SqlClient
Imports PRD1LibC.CFunGen
Imports System.NullReferenceException

Public Class frmAberturaFiscalizacaoNova

    ''' <summary>
    ''' True only while a row is being copied between the two grids. Both SelectionChanged handlers
    ''' exit early while it is set, so adding a row cannot clear the selection that the move loop
    ''' still reads through SelectedRows(0).
    ''' </summary>
    Private transferindoRegistro As Boolean

    ''' <summary>
    ''' Fills cmbEquipe and applies the permission rules before the user can act. Any failure from a
    ''' service call is reported through TrataErro, and the form stays open in whatever state it had
    ''' reached.
    ''' </summary>
    Public Sub New()


        ' Chamada necessária pelo designer.
        InitializeComponent()

        Try

            ' Every web-service client in this form is built from Modulo.GetBind plus a named
            ' endpoint, and gets session data through gSubSetaDadosSessao before its first call.
            Dim lEquipeClient As New EquipeWS.EquipeRNImplClient(Modulo.GetBind(), Modulo.GetEndpointAddress("Equipe"))
            gSubSetaDadosSessao(lEquipeClient)
            Dim lEquipeED As New EquipeWS.equipeED
            Dim lEquipeListaED As EquipeWS.equipeED()
            Dim lPropLista As New EquipeWS.propriedadesLista
            Dim liEquipeProp As EquipeWS.propriedadesInfo

            Dim lFiscalClient As New PRCAFLIB.FiscalWS.FiscalRNImplClient(Modulo.GetBind(), Modulo.GetEndpointAddress("Fiscal"))
            gSubSetaDadosSessao(lFiscalClient)
            Dim lFiscalED As New PRCAFLIB.FiscalWS.fiscalED
            Dim lFiscalListaED As PRCAFLIB.FiscalWS.fiscalED()
            Dim lPropListaFiscal As New PRCAFLIB.FiscalWS.propriedadesLista

            ' Only teams whose situation is Ativo are requested; the Specified flag must be set or
            ' the filter value is not sent.
            lEquipeED.tpSituacao = Geral.Situacao.Ativo
            lEquipeED.tpSituacaoSpecified = True

            lEquipeListaED = lEquipeClient.lista(lEquipeED, lPropLista)

            If Not lEquipeListaED Is Nothing Then

                ' SelectedIndex -1 leaves no team chosen, so cmbEquipe_SelectedIndexChanged sees
                ' SelectedItem as Nothing and loads no regions until the user picks a team.
                Me.cmbEquipe.Sorted = True
                Me.cmbEquipe.DataSource = lEquipeListaED
                Me.cmbEquipe.DisplayMember = "descricao"
                Me.cmbEquipe.SelectedIndex = -1

            End If

            ' With the IC permission the user may choose any team, but cmbRegiao stays disabled
            ' until cmbEquipe_SelectedIndexChanged finds regions for the chosen team. IC is
            ' checked first, so a user holding both IC and IF takes this branch.
            If Modulo.PossuiPerm("CAF", "FISCALIZACAO", "IC") Then
                'Abertura inicial bloqueada
                Me.cmbRegiao.Enabled = False


            ElseIf Modulo.PossuiPerm("CAF", "FISCALIZACAO", "IF") Then

                ' Looks up the fiscal records of the logged-in operator and client. The same
                ' filter object is reused below to fetch that fiscal's team.
                lFiscalED.codOperSCA = goGeral.MTM.pMTM.Operador
                lFiscalED.codOperSCASpecified = True
                lFiscalED.siglaClienteSCA = goGeral.MTM.pMTM.Cliente
                lFiscalListaED = lFiscalClient.lista(lFiscalED, lPropListaFiscal)

                ' Only a Nothing result is treated as "not a fiscal". The Exit Sub also skips the
                ' block at the end that disables cmbMunicipio, btnOK and the four move buttons.
                If lFiscalListaED Is Nothing Then
                    goGeral.FunGen.Aviso("Operador não é fiscal e não pode abrir fiscalização")
                    Me.btnLocalizar.Enabled = False
                    Me.btnOK.Enabled = False
                    Me.cmbEquipe.Enabled = False
                    Exit Sub
                Else
                    ' Pre-selects the first fiscal. An empty but non-null array would make index 0
                    ' throw, and control would pass to the Catch below.
                    Me.cmbFiscais.DataSource = lFiscalListaED
                    Me.cmbFiscais.DisplayMember = "NomeFiscal"
                    'SELECIONA O PRIMEIRO ITEM DO COMBO
                    Me.cmbFiscais.Text = lFiscalListaED(0).nomeFiscal
                End If

                'Trazendo a equipe
                Dim lEquipeED2 As PRCAFLIB.FiscalWS.equipeED
                lEquipeED2 = lFiscalClient.getEquipeED(lFiscalED)
                If Not lEquipeED2 Is Nothing Then
                    ' Setting Text on the bound combo selects the team whose description matches.
                    ' That change fires cmbEquipe_SelectedIndexChanged, which loads the team's
                    ' regions.
                    Me.cmbEquipe.Text = lEquipeED2.descricao
                    'Libera o combo de região
                    Me.cmbRegiao.Enabled = True
                Else
                    goGeral.FunGen.Aviso("Fiscal não pode abrir fiscalização")
                    Me.btnLocalizar.Enabled = False
                    Me.btnOK.Enabled = False

                End If

                'Para evitar que o usuario "IF" abra uma fiscalização com credenciado de outra equipe.
                Me.cmbEquipe.Enabled = False

            End If

            ' The municipality combo, OK and the move buttons start disabled. They are enabled
            ' later by the region handler, by btnLocalizar, and by the grids' RowsAdded handlers.
            Me.cmbMunicipio.Enabled = False
            Me.btnOK.Enabled = False

            Me.Button1.Enabled = False
            Me.Button2.Enabled = False
            Me.Button3.Enabled = False
            Me.Button4.Enabled = False


        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao abrir a tela", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Resets both grids whenever the team changes, then reloads cmbRegiao with the team's regions
    ''' for the current calendar year. SelectedItem is read late-bound (.nroIntEquipe on an Object),
    ''' which compiles only with Option Strict Off.
    ''' </summary>
    Private Sub cmbEquipe_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbEquipe.SelectedIndexChanged

        Dim RegiaoEquipeClient As RegiaoEquipeWS.RegiaoEquipeRNImplClient
        Dim lRegiaoEquipeED As New RegiaoEquipeWS.regiaoEquipeED
        Dim lPropLista As New RegiaoEquipeWS.propriedadesLista
        Dim lRegiaoED As New RegiaoEquipeWS.regiaoED
        Dim liRegiaoEquipeProp As RegiaoEquipeWS.propriedadesInfo
        Dim lRegiaoListaED As RegiaoEquipeWS.regiaoED()

        Try

            dgvAbrirFiscalizacoes.Rows.Clear()
            dgvCredenciadosFiscalizar.Rows.Clear()
            If Not cmbEquipe.SelectedItem Is Nothing Then
                RegiaoEquipeClient = New RegiaoEquipeWS.RegiaoEquipeRNImplClient(Modulo.GetBind(), Modulo.GetEndpointAddress("RegiaoEquipe"))
                gSubSetaDadosSessao(RegiaoEquipeClient)
                ' Regions are requested for Year(Now()) only; for example, a team with regions
                ' registered only for an earlier year gets Nothing back, and cmbRegiao is
                ' disabled.
                lRegiaoED.anoRegiao = Year(Now())
                lRegiaoED.anoRegiaoSpecified = True
                lRegiaoEquipeED.nroIntEquipe = cmbEquipe.SelectedItem.nroIntEquipe
                lRegiaoEquipeED.nroIntEquipeSpecified = True
                lRegiaoListaED = RegiaoEquipeClient.listaRegiaoPorEquipe(lRegiaoED, lRegiaoEquipeED)
                If Not lRegiaoListaED Is Nothing Then
                    ' Binding the list with SelectedIndex -1 fires cmbRegiao_SelectedIndexChanged
                    ' with no region selected, which disables cmbMunicipio.
                    cmbRegiao.DataSource = lRegiaoListaED
                    cmbRegiao.DisplayMember = "nomeMunicSedeECodRegiao"
                    cmbRegiao.SelectedIndex = -1
                    cmbRegiao.Enabled = True
                Else
                    cmbRegiao.DataSource = Nothing
                    cmbRegiao.Enabled = False
                End If
                ' Clears the municipalities, because they belonged to the previous team's region.
                cmbMunicipio.DataSource = Nothing
            End If

        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Moves the selected rows of dgvCredenciadosFiscalizar to dgvAbrirFiscalizacoes, one per pass,
    ''' and finally selects the last row added.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Dim iIni As Integer
        Dim iFim As Integer
        Dim iNovo As Integer

        Try

            ' The count is captured once. Each pass removes one selected row, so the loop always
            ' reads SelectedRows(0); for example, with 3 rows selected, iFim is 2 and the loop
            ' runs three passes until the selection is empty.
            iFim = dgvCredenciadosFiscalizar.SelectedRows.Count - 1

            For iIni = 0 To iFim

                ' Rows.Add fills cells in the destination grid's column order. The values are
                ' passed as name, code, type, document, UF, so dgvAbrirFiscalizacoes must keep its
                ' columns in that order.
                Me.transferindoRegistro = True

                'Adicionando o novo item no grid de fiscalizações
                iNovo = dgvAbrirFiscalizacoes.Rows.Add(dgvCredenciadosFiscalizar.Item("credenciadoAberta", dgvCredenciadosFiscalizar.SelectedRows(0).Index).Value, _
                                                       dgvCredenciadosFiscalizar.Item("nroIntCredenciado", dgvCredenciadosFiscalizar.SelectedRows(0).Index).Value, _
                                                       dgvCredenciadosFiscalizar.Item("tpCreden", dgvCredenciadosFiscalizar.SelectedRows(0).Index).Value, _
                                                       dgvCredenciadosFiscalizar.Item("docIdent", dgvCredenciadosFiscalizar.SelectedRows(0).Index).Value, _
                                                       dgvCredenciadosFiscalizar.Item("ufDocIdent", dgvCredenciadosFiscalizar.SelectedRows(0).Index).Value)

                ' The flag is cleared before RemoveAt, so selection events from the removal are
                ' handled normally.
                Me.transferindoRegistro = False
                'Removendo o item do grid de credenciados para fiscalizar
                dgvCredenciadosFiscalizar.Rows.RemoveAt(dgvCredenciadosFiscalizar.SelectedRows(0).Index)

                ' Selecting the new row after the last pass fires
                ' dgvAbrirFiscalizacoes_SelectionChanged with the flag off, which clears any
                ' selection left in the source grid.
                If iIni = iFim Then

                    dgvAbrirFiscalizacoes.ClearSelection()
                    dgvAbrirFiscalizacoes.Rows(iNovo).Selected = True

                End If

            Next


        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Moves every row of dgvCredenciadosFiscalizar to dgvAbrirFiscalizacoes, always taking row 0
    ''' until the source is empty, so the order of the rows is kept.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        Try

            ' The loop ends when the source grid is empty. If it is empty from the start, nothing
            ' happens.
            Do Until (dgvCredenciadosFiscalizar.Rows.Count.Equals(0))

                Me.transferindoRegistro = True

                'Percorre todos os itens no grid de crenciados para fiscalizar
                dgvAbrirFiscalizacoes.Rows.Add(dgvCredenciadosFiscalizar.Item("credenciadoAberta", 0).Value, _
                                               dgvCredenciadosFiscalizar.Item("nroIntCredenciado", 0).Value, _
                                               dgvCredenciadosFiscalizar.Item("tpCreden", 0).Value, _
                                               dgvCredenciadosFiscalizar.Item("docIdent", 0).Value, _
                                               dgvCredenciadosFiscalizar.Item("ufDocIdent", 0).Value)

                Me.transferindoRegistro = False

                'Devido ao comportamento do grid a seleção dos itens acontece sequencialmente
                dgvCredenciadosFiscalizar.ClearSelection()

                'Se o gride for alterado para o modo de seleção múltipla 
                'o modo de adição dos selecionados deve ser alterado 
                dgvCredenciadosFiscalizar.Rows.RemoveAt(0)


            Loop

        Catch ex As Exception

            PRD1LibNET.CFunGen.TrataErro(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Mirror of Button3_Click: returns the selected rows of dgvAbrirFiscalizacoes to
    ''' dgvCredenciadosFiscalizar, then selects the last row returned.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Dim iIni As Integer
        Dim iFim As Integer
        Dim iNovo As Integer

        Try

            ' As in Button3_Click, the count is taken once and SelectedRows(0) is read on each
            ' pass, because every removal shrinks the selection by one.
            iFim = dgvAbrirFiscalizacoes.SelectedRows.Count - 1

            For iIni = 0 To iFim

                Me.transferindoRegistro = True

                'Devolvendo o item para o grid de credenciados a fiscalizar
                iNovo = dgvCredenciadosFiscalizar.Rows.Add(dgvAbrirFiscalizacoes.Item("credenciadoAbrir", dgvAbrirFiscalizacoes.SelectedRows(0).Index).Value, _
                                                           dgvAbrirFiscalizacoes.Item("nroIntCredenciadoAbrir", dgvAbrirFiscalizacoes.SelectedRows(0).Index).Value, _
                                                           dgvAbrirFiscalizacoes.Item("tpCredenAbrir", dgvAbrirFiscalizacoes.SelectedRows(0).Index).Value, _
                                                           dgvAbrirFiscalizacoes.Item("docIdentAbrir", dgvAbrirFiscalizacoes.SelectedRows(0).Index).Value, _
                                                           dgvAbrirFiscalizacoes.Item("ufDocIdentAbrir", dgvAbrirFiscalizacoes.SelectedRows(0).Index).Value)

                Me.transferindoRegistro = False
                'Removendo o item do grid de fiscalizações a abrir
                dgvAbrirFiscalizacoes.Rows.RemoveAt(dgvAbrirFiscalizacoes.SelectedRows(0).Index)

                If iIni = iFim Then

                    dgvCredenciadosFiscalizar.ClearSelection()
                    dgvCredenciadosFiscalizar.Rows(iNovo).Selected = True

                End If

            Next

        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Mirror of Button4_Click: empties dgvAbrirFiscalizacoes back into dgvCredenciadosFiscalizar,
    ''' taking row 0 each time.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Try

            Do Until (dgvAbrirFiscalizacoes.Rows.Count.Equals(0))

                Me.transferindoRegistro = True

                'Percorre todos os itens no grid de fiscalizações a abrir
                dgvCredenciadosFiscalizar.Rows.Add(dgvAbrirFiscalizacoes.Item("credenciadoAbrir", 0).Value, _
                                                   dgvAbrirFiscalizacoes.Item("nroIntCredenciadoAbrir", 0).Value, _
                                                   dgvAbrirFiscalizacoes.Item("tpCredenAbrir", 0).Value, _
                                                   dgvAbrirFiscalizacoes.Item("docIdentAbrir", 0).Value, _
                                                   dgvAbrirFiscalizacoes.Item("ufDocIdentAbrir", 0).Value)

                Me.transferindoRegistro = False

                dgvAbrirFiscalizacoes.Rows.RemoveAt(0)
                'Devido ao comportamento do grid a seleção dos itens acontece sequencialmente
                dgvCredenciadosFiscalizar.ClearSelection()


            Loop

        Catch ex As Exception

            PRD1LibNET.CFunGen.TrataErro(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Requires team, region and municipality, then lists credenciados and profissionais of that
    ''' municipality and region into dgvCredenciadosFiscalizar. Both grids are cleared before
    ''' validation, so a failed check leaves them empty.
    ''' </summary>
    Private Sub btnLocalizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLocalizar.Click

        Dim liContador As Integer
        Dim liFiscalizacaoClient As PRCAFLIB.FiscalizacaoWS.FiscalizacaoRNImplClient = Nothing

        Try

            ' The client is closed in Finally. That also runs on the Exit Sub paths below, because
            ' Exit Sub inside Try still goes through Finally.
            liFiscalizacaoClient = New PRCAFLIB.FiscalizacaoWS.FiscalizacaoRNImplClient(Modulo.GetBind(), Modulo.GetEndpointAddress("Fiscalizacao"))
            Dim lFiscalizacao As New PRCAFLIB.FiscalizacaoWS.fiscalizacaoED
            Dim liCredenciado As New PRCAFLIB.FiscalizacaoWS.credenciadoED
            Dim liCredenciadoPr As New PRCAFLIB.FiscalizacaoWS.credenciadoProfissionalED
            Dim liCredenciadoED() As PRCAFLIB.FiscalizacaoWS.credenciadoED
            Dim liCredenciadoPrED() As PRCAFLIB.FiscalizacaoWS.credenciadoProfissionalED
            Dim liCredenciadoItem As PRCAFLIB.FiscalizacaoWS.credenciadoED

            gSubSetaDadosSessao(liFiscalizacaoClient)

            dgvCredenciadosFiscalizar.Rows.Clear()
            dgvAbrirFiscalizacoes.Rows.Clear()

            If cmbEquipe.SelectedItem Is Nothing Then
                goGeral.FunGen.Aviso("Informe equipe")
                Exit Sub
            End If

            If cmbRegiao.SelectedItem Is Nothing Then
                goGeral.FunGen.Aviso("Informe região")
                Exit Sub
            End If

            If cmbMunicipio.SelectedItem Is Nothing Then
                goGeral.FunGen.Aviso("Informe município")
                Exit Sub
            End If

            'GRID DE CREDENCIADOS
            liCredenciado.k200CodMunic = cmbMunicipio.SelectedItem.codMunicKgid32
            liCredenciado.k200CodMunicSpecified = True
            liCredenciado.nroIntRegiao = cmbRegiao.SelectedItem.nroIntRegiao
            liCredenciado.nroIntRegiaoSpecified = True
            ' The same codGddTipoFiscalizacao value is written into every fiscalizacaoED built in
            ' btnOK_Click.
            lFiscalizacao.codGddTipoFiscalizacao = 1
            lFiscalizacao.codGddTipoFiscalizacaoSpecified = True

            liCredenciadoED = liFiscalizacaoClient.listaCredenciadoAFiscalizar(liCredenciado, lFiscalizacao)

            If Not liCredenciadoED Is Nothing Then
                ' liContador is the row index for writing cells. It is valid only because the grid
                ' was cleared above, so each newly added row has index liContador.
                liContador = 0
                For Each liCredenciadoItem In liCredenciadoED
                    Dim Row As New DataGridViewRow
                    dgvCredenciadosFiscalizar.Rows.Add(Row)
                    ' Credenciado rows show "code - short name" and leave the document and UF
                    ' cells empty. Only profissional rows fill those two cells.
                    dgvCredenciadosFiscalizar.Item("credenciadoAberta", liContador).Value = liCredenciadoItem.k200CodCliente & " - " & liCredenciadoItem.k200NomeAbrev
                    dgvCredenciadosFiscalizar.Item("nroIntCredenciado", liContador).Value = liCredenciadoItem.k200CodCliente
                    dgvCredenciadosFiscalizar.Item("tpCreden", liContador).Value = liCredenciadoItem.k200TpCreden
                    dgvCredenciadosFiscalizar.Item("ufDocIdent", liContador).Value = ""
                    dgvCredenciadosFiscalizar.Item("docIdent", liContador).Value = ""
                    liContador = liContador + 1
                Next
            End If

            'GRID DE PROFISSIONAIS
            liCredenciadoPr.k205CodMunic = cmbMunicipio.SelectedItem.codMunicKgid32
            liCredenciadoPr.k205CodMunicSpecified = True
            liCredenciadoPr.nroIntRegiao = cmbRegiao.SelectedItem.nroIntRegiao
            liCredenciadoPr.nroIntRegiaoSpecified = True
            liCredenciadoPrED = liFiscalizacaoClient.listaProfissionalAFiscalizar(liCredenciadoPr, lFiscalizacao)

            If Not liCredenciadoPrED Is Nothing Then
                For Each liCredenciadoPr In liCredenciadoPrED
                    Dim Row As New DataGridViewRow
                    dgvCredenciadosFiscalizar.Rows.Add(Row)
                    dgvCredenciadosFiscalizar.Item("credenciadoAberta", liContador).Value = liCredenciadoPr.k205Nome
                    dgvCredenciadosFiscalizar.Item("nroIntCredenciado", liContador).Value = liCredenciadoPr.k205CodIndiv
                    ' For profissionais the tpCreden column holds the profissional type from
                    ' tipoProfissionalED. btnOK_Click reads it back from the same column.
                    dgvCredenciadosFiscalizar.Item("tpCreden", liContador).Value = liCredenciadoPr.tipoProfissionalED.k206TpProfis
                    dgvCredenciadosFiscalizar.Item("ufDocIdent", liContador).Value = liCredenciadoPr.k205UfDocIdent
                    dgvCredenciadosFiscalizar.Item("docIdent", liContador).Value = liCredenciadoPr.k205DocIdent
                    liContador = liContador + 1
                Next
            End If

            ' liContador holds the total number of rows from both lists, so OK is enabled only if
            ' at least one row was found.
            If liContador = 0 Then
                goGeral.FunGen.Aviso("Nenhum credenciado ou profissional encontrado")
                Me.btnOK.Enabled = False
            Else
                Me.btnOK.Enabled = True
            End If

        Catch ex As Exception

            PRD1LibNET.CFunGen.TrataErro(ex)

        Finally
            FechaCliente(liFiscalizacaoClient)
        End Try

    End Sub

    ''' <summary>
    ''' Loads the municipalities of the chosen team-and-region pair, or disables cmbMunicipio when
    ''' either combo has no selection. In both cases it clears the grids and leaves no municipality
    ''' selected.
    ''' </summary>
    Private Sub cmbRegiao_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbRegiao.SelectedIndexChanged

        Dim liRegiaoEquipeClient As RegiaoEquipeWS.RegiaoEquipeRNImplClient = Nothing
        Dim lRegiaoEquipeED As New RegiaoEquipeWS.regiaoEquipeED
        Dim lMunicListaED As RegiaoEquipeWS.municipioRegiaoEquipeED()

        Try

            liRegiaoEquipeClient = New RegiaoEquipeWS.RegiaoEquipeRNImplClient(Modulo.GetBind(), Modulo.GetEndpointAddress("RegiaoEquipe"))
            gSubSetaDadosSessao(liRegiaoEquipeClient)
            ' VB's And evaluates all three conditions; each one is a plain Nothing or index check.
            If Not cmbEquipe.SelectedItem Is Nothing And _
               Not cmbRegiao.SelectedItem Is Nothing And _
               cmbRegiao.SelectedIndex > -1 Then
                lRegiaoEquipeED.nroIntEquipe = cmbEquipe.SelectedItem.nroIntEquipe
                lRegiaoEquipeED.nroIntEquipeSpecified = True
                lRegiaoEquipeED.nroIntRegiao = cmbRegiao.SelectedItem.nroIntRegiao
                lRegiaoEquipeED.nroIntRegiaoSpecified = True
                ' municipioRegiaoEquipeList is read straight from the consulta result, so a
                ' Nothing result throws here and is reported by the Catch.
                lMunicListaED = liRegiaoEquipeClient.consultaPorRegiaoEquipe(lRegiaoEquipeED).municipioRegiaoEquipeList
                cmbMunicipio.Sorted = False
                cmbMunicipio.DataSource = lMunicListaED
                cmbMunicipio.DisplayMember = "codMunicENomeMunic"
                cmbMunicipio.Enabled = True
            Else
                cmbMunicipio.Enabled = False
            End If
            dgvAbrirFiscalizacoes.Rows.Clear()
            dgvCredenciadosFiscalizar.Rows.Clear()
            ' Leaves no municipality chosen, so btnLocalizar refuses to run until the user picks
            ' one.
            cmbMunicipio.SelectedIndex = -1

        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        Finally
            FechaCliente(liRegiaoEquipeClient)
        End Try

    End Sub

    ''' <summary>
    ''' Converts each row of dgvAbrirFiscalizacoes into a fiscalizacaoED tied to the selected team,
    ''' then passes the list to frmInclusaoFiscalAuxiliar. A single row first goes through the
    ''' criteria dialog.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click


        Dim liFiscalizacaoClient As New PRCAFLIB.FiscalizacaoWS.FiscalizacaoRNImplClient(Modulo.GetBind(), Modulo.GetEndpointAddress("Fiscalizacao"))
        Dim lFiscalizacao As New PRCAFLIB.FiscalizacaoWS.fiscalizacaoED
        Dim listFiscalizacao As New List(Of PRCAFLIB.FiscalizacaoWS.fiscalizacaoED)
        Dim listFiscalizacaoRetorno As New List(Of PRCAFLIB.FiscalizacaoWS.fiscalizacaoED)
        Dim liTpCreden As Integer

        Try

            gSubSetaDadosSessao(liFiscalizacaoClient)

            ' Refresh forces the label to repaint at once, because the calls that follow run on
            ' the UI thread and would otherwise delay painting.
            lblCarregando.Text = "Carregando..."
            lblCarregando.Refresh()

            For Each linha As DataGridViewRow In Me.dgvAbrirFiscalizacoes.Rows

                ' A new object is created for each row. Reusing one instance would add the same
                ' reference to the list many times.
                lFiscalizacao = New PRCAFLIB.FiscalizacaoWS.fiscalizacaoED
                lFiscalizacao.codGddTipoFiscalizacao = 1
                lFiscalizacao.codGddTipoFiscalizacaoSpecified = True

                lFiscalizacao.nroIntEquipe = cmbEquipe.SelectedItem.nroIntEquipe
                lFiscalizacao.nroIntEquipeSpecified = True

                ' The cell value is converted implicitly. After the loop, liTpCreden holds the type
                ' of the last row, which the single-row branch passes to frmSelGrupoItemCrit.
                liTpCreden = linha.Cells("tpCredenAbrir").Value

                ' Only rows whose type equals Geral.TPCreden.eDespachante are sent with the
                ' profissional fields (document, UF, profissional type). Any other value is sent
                ' as a credenciado, using the type and the client code.
                If liTpCreden = Geral.TPCreden.eDespachante Then

                    lFiscalizacao.docIdentKgid205 = linha.Cells("docIdentAbrir").Value
                    lFiscalizacao.ufDocIdentKgid205 = linha.Cells("ufDocIdentAbrir").Value
                    lFiscalizacao.tpProfisKgid206 = liTpCreden
                    lFiscalizacao.tpProfisKgid206Specified = True

                Else

                    lFiscalizacao.tpCredenKgid213 = liTpCreden
                    lFiscalizacao.tpCredenKgid213Specified = True
                    lFiscalizacao.codClienteKgid200 = linha.Cells("nroIntCredenciadoAbrir").Value

                End If

                listFiscalizacao.Add(lFiscalizacao)

            Next

            ' The zero-row check runs after the loop; with no rows the loop simply adds nothing.
            If dgvAbrirFiscalizacoes.RowCount = 0 Then

                goGeral.FunGen.Aviso("É obrigatório informar no mínimo um credenciado.")

            ElseIf dgvAbrirFiscalizacoes.RowCount = 1 Then

                ' Only the single-row path asks for group and item criteria. The dialog gets the
                ' type of that one row.
                Dim lgrupoItemCriterioForm As New frmSelGrupoItemCrit(liTpCreden)
                lgrupoItemCriterioForm.ShowDialog()

                If lgrupoItemCriterioForm.DialogResult = DialogResult.OK Then

                    ' When the dialog is confirmed, its fiscalizacaoRetorno becomes the only entry
                    ' of the return list. If it is cancelled, the list goes on empty.
                    listFiscalizacaoRetorno.Add(lgrupoItemCriterioForm.fiscalizacaoRetorno)

                    Dim abrirFiscalizacaoForm As New frmInclusaoFiscalAuxiliar(listFiscalizacao, listFiscalizacaoRetorno)

                    ' The grid is cleared only when frmInclusaoFiscalAuxiliar reports OK.
                    ' Otherwise the rows stay so the user can try again.
                    If abrirFiscalizacaoForm.DialogResult = DialogResult.OK Then dgvAbrirFiscalizacoes.Rows.Clear()

                Else

                    Dim abrirFiscalizacaoForm2 As New frmInclusaoFiscalAuxiliar(listFiscalizacao, listFiscalizacaoRetorno)

                    If abrirFiscalizacaoForm2.DialogResult = DialogResult.OK Then dgvAbrirFiscalizacoes.Rows.Clear()

                End If

            Else

                ' With two or more rows the criteria dialog is skipped, so
                ' frmInclusaoFiscalAuxiliar receives an empty return list.
                Dim abrirFiscalizacaoForm As New frmInclusaoFiscalAuxiliar(listFiscalizacao, listFiscalizacaoRetorno)

                If abrirFiscalizacaoForm.DialogResult = DialogResult.OK Then dgvAbrirFiscalizacoes.Rows.Clear()

            End If

            ' The label is cleared on the success path and again in the Catch, so it does not stay
            ' showing after an error.
            lblCarregando.Text = String.Empty

        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
            lblCarregando.Text = String.Empty
        End Try

    End Sub

    Private Sub btnFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        Me.Close()
    End Sub

    'Habilitar botões navegar quando alguém é adicionado
    Private Sub dgvAbrirFiscalizacoes_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles dgvAbrirFiscalizacoes.RowsAdded
        ' Any added row makes both move-back buttons usable. Disabling them is left to the
        ' RowsRemoved handler.
        Try
            Me.Button1.Enabled = True
            Me.Button2.Enabled = True
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub

    'Desabilitar botões navegar quando alguém é removido
    Private Sub dgvAbrirFiscalizacoes_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgvAbrirFiscalizacoes.RowsRemoved

        Try

            ' The state depends on the count that remains. For example, removing 1 of 3 rows keeps
            ' the buttons on, while removing the last one turns them off.
            If Me.dgvAbrirFiscalizacoes.Rows.Count = 0 Then
                Me.Button1.Enabled = False
                Me.Button2.Enabled = False
            Else
                Me.Button1.Enabled = True
                Me.Button2.Enabled = True
            End If

        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Enables the buttons that move rows out of dgvCredenciadosFiscalizar as soon as btnLocalizar
    ''' or a move adds a row there.
    ''' </summary>
    Private Sub dgvCredenciadosFiscalizar_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles dgvCredenciadosFiscalizar.RowsAdded

        Try
            Me.Button3.Enabled = True
            Me.Button4.Enabled = True
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Disables Button3 and Button4 once dgvCredenciadosFiscalizar is empty, so a move is never
    ''' tried with no source rows.
    ''' </summary>
    Private Sub dgvCredenciadosFiscalizar_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgvCredenciadosFiscalizar.RowsRemoved

        Try

            If Me.dgvCredenciadosFiscalizar.Rows.Count = 0 Then
                Me.Button3.Enabled = False
                Me.Button4.Enabled = False
            Else
                Me.Button3.Enabled = True
                Me.Button4.Enabled = True
            End If

        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Keeps selections exclusive: selecting in dgvAbrirFiscalizacoes deselects
    ''' dgvCredenciadosFiscalizar. This is skipped while transferindoRegistro is set, so a move
    ''' loop's source selection survives the Rows.Add.
    ''' </summary>
    Private Sub dgvAbrirFiscalizacoes_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvAbrirFiscalizacoes.SelectionChanged

        Try


            If Me.transferindoRegistro Then Exit Sub

            If Me.dgvAbrirFiscalizacoes.SelectedRows.Count > 0 Then
                If Not Me.dgvCredenciadosFiscalizar.SelectedRows Is Nothing Then
                    For Each row As DataGridViewRow In Me.dgvCredenciadosFiscalizar.SelectedRows
                        'Desmarca os itens selecionados
                        row.Selected = False
                    Next
                End If
            End If

        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Counterpart of the handler above: selecting in dgvCredenciadosFiscalizar deselects
    ''' dgvAbrirFiscalizacoes, except during a transfer.
    ''' </summary>
    Private Sub dgvCredenciadosFiscalizar_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvCredenciadosFiscalizar.SelectionChanged

        Try


            If Me.transferindoRegistro Then Exit Sub

            If Me.dgvCredenciadosFiscalizar.SelectedRows.Count > 0 Then
                If Not Me.dgvAbrirFiscalizacoes.SelectedRows Is Nothing Then
                    For Each row As DataGridViewRow In Me.dgvAbrirFiscalizacoes.SelectedRows
                        'Desmarca os itens selecionados
                        row.Selected = False
                    Next
                End If
            End If

        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try

    End Sub

End Class
