Imports PRD1LibNET
Imports TELLEREN
Imports FWS = PRCAFLIB.FiscalizacaoWS

''' <summary>Records the inspection tests start from, written through the services the module itself calls.</summary>
Public Module Dados
    Private mbCatalogo As Boolean
    Public Const CRVA As String = "CRVA001"
    Public ReadOnly CriterioCRVA As String = "Criterio CRVA base " & Sufixo()

    Public Function Servico() As FWS.FiscalizacaoRNImplClient
        Return New FWS.FiscalizacaoRNImplClient(PRCAFLIB.CCafGen.GetBind, PRCAFLIB.CCafGen.GetEndpointAddress("Fiscalizacao"))
    End Function

    ''' <summary>One item of CRVA with one criterion (evaluated by result; destinations apontamento and relatório), so an opened CRVA inspection has forms to fill.</summary>
    Public Sub GaranteCatalogo()
        If mbCatalogo Then Exit Sub
        Dim wsItem As New ItemCredenciadoWS.ItemCredenciadoRNImplClient(PRCAFLIB.CCafGen.GetBind, PRCAFLIB.CCafGen.GetEndpointAddress("ItemCredenciado"))
        Dim oItem = wsItem.inclui(New ItemCredenciadoWS.itemCredenciadoED With {.descricao = "Item CRVA base", .tpCredenKgid213 = 5, .tpCredenKgid213Specified = True, .indHomologacaoCaf = "S", .tpSituacao = 1, .tpSituacaoSpecified = True})
        Dim wsCrit As New CriterioFiscalizacaoCredenciadoWS.CriterioFiscalizacaoCredenciadoRNImplClient(PRCAFLIB.CCafGen.GetBind, PRCAFLIB.CCafGen.GetEndpointAddress("CriterioFiscalizacaoCredenciado"))
        wsCrit.incluiLista({New CriterioFiscalizacaoCredenciadoWS.criterioFiscalizacaoCredenciadoED With {
            .descricao = CriterioCRVA, .codTipoCredenciado = 5, .codTipoCredenciadoSpecified = True,
            .nroIntItemCreden = oItem.nroIntItemCreden, .nroIntItemCredenSpecified = True,
            .codGddTipoAvaliacao = 1, .codGddTipoAvaliacaoSpecified = True, .indHomologacaoCaf = "S",
            .tipoDestinoCriterioCredenciado = {2, 4}.Select(Function(t) New CriterioFiscalizacaoCredenciadoWS.tipoDestinoCriterioCredenciadoED With {.codGddTipoDestino = CShort(t), .codGddTipoDestinoSpecified = True}).ToArray,
            .tpSituacao = 1, .tpSituacaoSpecified = True}})
        mbCatalogo = True
    End Sub

    ''' <summary>An open inspection of CRVA001 by team 1 (needs a logged-on Geral).</summary>
    Public Function NovaFiscalizacao() As FWS.fiscalizacaoED
        GaranteCatalogo()
        Dim ws = Servico()
        Dim r = ws.incluiFiscalizacaoCoordenador(New FWS.fiscalizacaoED With {
            .codGddTipoFiscalizacao = 1, .codGddTipoFiscalizacaoSpecified = True,
            .nroIntEquipe = 1, .nroIntEquipeSpecified = True,
            .tpCredenKgid213 = 5, .tpCredenKgid213Specified = True, .codClienteKgid200 = CRVA})
        Return Consulta(r.nroIntFiscalizacao)
    End Function

    Public Function Consulta(ByVal nroInt As Long) As FWS.fiscalizacaoED
        Return Servico().consultaSimples(New FWS.fiscalizacaoED With {.nroIntFiscalizacao = CInt(nroInt), .nroIntFiscalizacaoSpecified = True})
    End Function

    Public Function DoCredenciado(ByVal sCodCliente As String) As FWS.fiscalizacaoED()
        Dim r = Servico().lista(New FWS.fiscalizacaoED With {.codClienteKgid200 = sCodCliente}, New FWS.propriedadesLista)
        Return If(r, New FWS.fiscalizacaoED() {})
    End Function
End Module

''' <summary>Inspections (job 3) and their forms (job 4).</summary>
Public Class Fiscalizacoes

    <Fact>
    Public Sub J03_AbreFiscalizacaoProgramadaPelaTela()
        Dim g As Geral = Sessao(True)
        GaranteCatalogo()
        Dim iAntes As Integer = DoCredenciado(CRVA).Length
        Dim f As Form = Abre(g, "mnuFiscalizacao")
        Using c As New Console2, d As New Dialogos(
                Sub(dlg)
                    ' frmAberturaFiscalizacaoNova: team, region, municipality, search, one provider, OK.
                    Escolhe(CType(Ctl(dlg, "cmbEquipe"), ComboBox), "EQUIPE METRO")
                    CType(Ctl(dlg, "cmbRegiao"), ComboBox).SelectedIndex = 0
                    Dim cmbMun As ComboBox = CType(Ctl(dlg, "cmbMunicipio"), ComboBox)
                    cmbMun.SelectedIndex = Enumerable.Range(0, cmbMun.Items.Count).First(Function(i) cmbMun.GetItemText(cmbMun.Items(i)).Contains("PORTO ALEGRE"))
                    Clica(Ctl(dlg, "btnLocalizar"))
                    Dim dgv As DataGridView = CType(Ctl(dlg, "dgvCredenciadosFiscalizar"), DataGridView)
                    dgv.ClearSelection()
                    dgv.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("nroIntCredenciado").Value) = CRVA).Selected = True
                    Clica(Ctl(dlg, "Button3"))
                    Clica(Ctl(dlg, "btnOK"))
                    dlg.Close()
                End Sub,
                Sub(dlg)
                    ' frmSelGrupoItemCrit: search the provider type's structure, take all of it.
                    Clica(Ctl(dlg, "btnLocalizar"))
                    Dim tree As TreeView = CType(Ctl(dlg, "treeEstrutura"), TreeView)
                    Dim marca As Action(Of TreeNodeCollection) = Nothing
                    marca = Sub(nos)
                                For Each n As TreeNode In nos
                                    n.Checked = True
                                    marca(n.Nodes)
                                Next
                            End Sub
                    marca(tree.Nodes)
                    Clica(Ctl(dlg, "btnOK"))
                End Sub,
                Sub(dlg)
                    ' frmInclusaoFiscalAuxiliar (batch): confirm.
                    OK(CType(Ctl(dlg, "PrOkCancelarAjuda1"), prOkCancelarAjuda))
                End Sub)
            Clica(CType(Ctl(f, "prLista"), prLista), "btnNovaProgramada")
            Assert.Empty(d.Inesperados)
            Assert.Contains("Fiscalizações abertas com sucesso!", c.Texto)
            Assert.False(c.Erros, c.Texto)
        End Using
        Dim oNova = DoCredenciado(CRVA).OrderBy(Function(x) x.nroIntFiscalizacao).Last
        Assert.Equal(iAntes + 1, DoCredenciado(CRVA).Length)
        Assert.Equal(1, CInt(oNova.codGddSituacaoFiscaliz))
        Assert.Equal(1, CInt(oNova.nroIntEquipe))
        f.Close()
    End Sub

    <Fact>
    Public Sub J03_CancelaFiscalizacao_ExigeMotivoEDescricao()
        Dim g As Geral = Sessao(True)
        Dim oFisc = NovaFiscalizacao()
        Dim oMotivo = New MotivoCancFiscalizacaoRN().inclui(New MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED With {.descricao = "Motivo p/ cancelar " & Sufixo()})
        Dim frm As frmCancelaFiscalizacao = Nothing
        Using c As New Console2, d As New Dialogos(
                Sub(dlg)
                    Dim botoes = CType(Ctl(dlg, "PrOkCancelarAjuda1"), prOkCancelarAjuda)
                    OK(botoes)
                    CType(Ctl(dlg, "cmbMotivo"), ComboBox).SelectedIndex = 0
                    OK(botoes)
                    Ctl(dlg, "txtDescricao").Text = "Cancelada em teste"
                    OK(botoes)
                End Sub)
            ' As frmFiscalizacao's Cancelar does for the selected row.
            frm = New frmCancelaFiscalizacao(oFisc.nroIntFiscalizacao, CStr(oFisc.codAnoSeq))
            Assert.Contains("É obrigatório escolher um motivo", c.Texto)
            Assert.Contains("Descrição dever ser informada.", c.Texto)
            Assert.Contains("Fiscalização cancelada com sucesso!", c.Texto)
            Assert.False(c.Erros, c.Texto)
        End Using
        Assert.Equal(DialogResult.OK, frm.DialogResult)
        Assert.Equal(4, CInt(Consulta(oFisc.nroIntFiscalizacao).codGddSituacaoFiscaliz))
    End Sub

    <Fact>
    Public Sub J04_Formularios_AvaliaCriterioEGravaAoFechar()
        Dim g As Geral = Sessao(True)
        Dim oFisc = NovaFiscalizacao()
        Using c As New Console2
            g.AbrirFormBase(oFisc.nroIntFiscalizacao)
            Assert.False(c.Erros, c.Texto)
            Dim fb As Form = Application.OpenForms.OfType(Of frmBase).Last
            Dim tree As TreeView = CType(Ctl(fb, "treeMenu"), TreeView)
            Dim nos As New List(Of TreeNode)
            Dim visita As Action(Of TreeNodeCollection) = Nothing
            visita = Sub(col)
                         For Each n As TreeNode In col
                             nos.Add(n)
                             visita(n.Nodes)
                         Next
                     End Sub
            visita(tree.Nodes)
            Dim noItem As TreeNode = nos.First(Function(n) n.Parent IsNot Nothing AndAlso n.Parent.Text = "Verificações")
            Chama(fb, "TreeView1_AfterSelect", tree, New TreeViewEventArgs(noItem, TreeViewAction.ByMouse))
            Dim painel As Control = Ctl(fb, "pnlControl")
            Dim verif As frmVerificacoes = painel.Controls.OfType(Of frmVerificacoes).Single
            Dim aval As prTipoAvaliacaoPesquisa = Ctl(verif, "gbxVerificacoes").Controls.OfType(Of prTipoAvaliacaoPesquisa).First
            Dim cmb As ComboBox = CType(Ctl(aval, "cmbTipoAvaliacao"), ComboBox)
            Assert.True(aval.Enabled, "o formulário de uma fiscalização aberta deve ser editável")
            cmb.SelectedIndex = 0
            Dim iResultado As Integer = CInt(cmb.SelectedItem.NroIntTipoResultado)
            Clica(Ctl(verif, "btnFechar"))
            Assert.False(c.Erros, c.Texto)
            Dim avals = Servico().listaAvaliacoes(New FWS.fiscalizacaoED With {.nroIntFiscalizacao = oFisc.nroIntFiscalizacao, .nroIntFiscalizacaoSpecified = True})
            Assert.Contains(avals, Function(a) CInt(a.nroIntTipoResultado) = iResultado)
        End Using
    End Sub

    <Fact>
    Public Sub J04_Identificacao_EncerraComResponsavel()
        Dim g As Geral = Sessao(True)
        Dim oFisc = NovaFiscalizacao()
        AvaliaTudo(oFisc.nroIntFiscalizacao)
        Using c As New Console2, d As New Dialogos(
                Sub(dlg)
                    ' frmListarResponsavel: name and function are required.
                    Dim botoes = CType(Ctl(dlg, "PrOkCancelarAjuda1"), prOkCancelarAjuda)
                    OK(botoes)
                    Ctl(dlg, "txtNome").Text = "RESPONSAVEL PRESENTE"
                    OK(botoes)
                    Ctl(dlg, "txtFuncao").Text = "GERENTE"
                    OK(botoes)
                End Sub)
            g.AbrirFormBase(oFisc.nroIntFiscalizacao)
            Dim fb As Form = Application.OpenForms.OfType(Of frmBase).Last
            Dim ident As frmIdentificacao = Ctl(fb, "pnlControl").Controls.OfType(Of frmIdentificacao).Single
            Ctl(ident, "txtInicioFiscalizacao").Text = Date.Today.ToString("dd/MM/yyyy")
            Clica(Ctl(ident, "btnEncerrarFiscalizacao"))
            Assert.Contains("Informe o nome do responsável.", c.Texto)
            Assert.Contains("Informe a função do responsável.", c.Texto)
            Assert.Contains("Fiscalização encerrada com sucesso!", c.Texto)
            Assert.False(c.Erros, c.Texto)
        End Using
        Dim oFim = Consulta(oFisc.nroIntFiscalizacao)
        Assert.Contains(CInt(oFim.codGddSituacaoFiscaliz), {3, 6})
        Assert.Equal(Date.Today, oFim.dthInicio.Date)
    End Sub

    <Fact>
    Public Sub J04_Destino_ApontamentoDoCriterio()
        Dim g As Geral = Sessao(True)
        Dim oFisc = NovaFiscalizacao()
        Dim sTexto As String = "Apontamento " & Sufixo()
        Dim lidos As New List(Of String)
        Using c As New Console2, d As New Dialogos(
                Sub(dlg)
                    ' frmDestinoSeleciona: a description and a destination type are required.
                    Dim botoes = CType(Ctl(dlg, "PrOkCancelarAjuda1"), prOkCancelarAjuda)
                    OK(botoes)
                    Dim cmb As ComboBox = CType(Ctl(dlg, "cmbTipoDestino"), ComboBox)
                    cmb.SelectedIndex = Enumerable.Range(0, cmb.Items.Count).First(Function(i) CInt(cmb.Items(i).CodGddTipoDestino) <> 1)
                    Ctl(dlg, "txtTexto").Text = sTexto
                    OK(botoes)
                    dlg.Close()
                End Sub,
                Sub(dlg)
                    For Each r As DataGridViewRow In CType(Ctl(dlg, "dgvDestinos"), DataGridView).Rows
                        lidos.Add(CStr(r.Cells("descricao").Value))
                    Next
                    dlg.Close()
                End Sub)
            g.AbrirFormBase(oFisc.nroIntFiscalizacao)
            Dim fb As Form = Application.OpenForms.OfType(Of frmBase).Last
            Dim tree As TreeView = CType(Ctl(fb, "treeMenu"), TreeView)
            Dim nos As New List(Of TreeNode)
            Dim visita As Action(Of TreeNodeCollection) = Nothing
            visita = Sub(col)
                         For Each n As TreeNode In col
                             nos.Add(n)
                             visita(n.Nodes)
                         Next
                     End Sub
            visita(tree.Nodes)
            Dim noItem As TreeNode = nos.First(Function(n) n.Parent IsNot Nothing AndAlso n.Parent.Text = "Verificações")
            Chama(fb, "TreeView1_AfterSelect", tree, New TreeViewEventArgs(noItem, TreeViewAction.ByMouse))
            Dim verif As frmVerificacoes = Ctl(fb, "pnlControl").Controls.OfType(Of frmVerificacoes).Single
            Dim destino As prDestino = Ctl(verif, "gbxVerificacoes").Controls.OfType(Of prDestino).First
            Clica(Ctl(destino, "btnDestino"))
            Assert.Contains("Informe Descrição", c.Texto)
            ' Opened again, the list comes back from the service.
            Clica(Ctl(destino, "btnDestino"))
            Assert.False(c.Erros, c.Texto)
        End Using
        Assert.Contains(sTexto, lidos)
    End Sub

End Class
