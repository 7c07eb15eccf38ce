' Part of the host stand-in: the main window. Its menu holds every item that TELLEREN.Geral.MenuClicado
' handles, each enabled by Geral.HabilitarItemMenu; a click asks MenuClicado for the form and shows it
' through ShowForm (action-only items do their work and return nothing).
Imports System.Configuration

''' <summary>
''' Builds the main MDI window from the Itens table, where each row is a menu group, an optional
''' subgroup, the item name and its caption. Acha finds or creates each group and subgroup by
''' caption, so rows that share a group land in the same menu. Each item is enabled or disabled by
''' moGeral.HabilitarItemMenu when the menu is built. A click passes the item's Name to MenuClicado,
''' and any Form it returns is shown through ShowForm.
''' </summary>
Public Class frmPrincipal
    Inherits PRD1LibNET.PRMDIForm

    Private ReadOnly moGeral As TELLEREN.Geral
    Private ReadOnly mnuPrincipal As New MenuStrip
    Private ReadOnly stsPrincipal As New StatusStrip

    ''' <summary>The menu: group, subgroup ("" for none), item name as MenuClicado knows it, caption.</summary>
    Private Shared ReadOnly Itens As String(,) = {
        {"&Fiscalização", "", "mnuFiscalizacao", "Fiscalizações"},
        {"&Fiscalização", "", "mnuFiscais", "Fiscais"},
        {"&Fiscalização", "", "mnuListaEquipes", "Equipes"},
        {"&Fiscalização", "", "mnuNovaEquipe", "Nova equipe"},
        {"&Fiscalização", "", "mnuRegiao", "Regiões"},
        {"&Fiscalização", "", "mnuMunicipioCompartilhado", "Municípios compartilhados"},
        {"&Cadastros", "", "mnuItemCredenciado", "Itens de credenciado"},
        {"&Cadastros", "", "mnuCriterioFiscalizacaoCred", "Critérios de fiscalização de credenciado"},
        {"&Cadastros", "Critérios de fiscalização por tipo", "mnuCriterioFiscalizacaoVeiculo", "Veículos (CRVA)"},
        {"&Cadastros", "Critérios de fiscalização por tipo", "mnuCriterioFiscalizacaoDeposito", "Depósitos (CRD)"},
        {"&Cadastros", "Critérios de fiscalização por tipo", "mnuCriterioFiscalizacaoHab", "Habilitação (CFC)"},
        {"&Cadastros", "Critérios de fiscalização por tipo", "mnuCriterioFiscalizacaoFPT", "FPT"},
        {"&Cadastros", "Critérios de fiscalização por tipo", "mnuCriterioFiscalizacaoCDV", "CDV"},
        {"&Cadastros", "", "mnuSubcriterio", "Subcritérios"},
        {"&Cadastros", "Tipos de processo", "mnuTiposProcessos", "Tipos de processos (CRVA)"},
        {"&Cadastros", "Tipos de processo", "mnuTiposServicos", "Tipos de serviços (CFC)"},
        {"&Cadastros", "Tipos de processo", "mnuTipoProcessoFPT", "Tipos de processos (FPT)"},
        {"&Cadastros", "Tipos de processo", "mnuTipoProcessoCDV", "Tipos de processos (CDV)"},
        {"&Cadastros", "", "mnuConGrupoItemCriterio", "Consulta grupo / item / critério"},
        {"&Cadastros", "Motivos", "mnuMotivoCancelFisc", "Motivos de cancelamento"},
        {"&Cadastros", "Motivos", "mnuMotivoAfastFiscal", "Motivos de afastamento de fiscal"},
        {"&Cadastros", "Motivos", "mnuMotivoLiberacao", "Motivos de liberação"},
        {"&Cadastros", "Motivos", "mnuMotivoRetencao", "Motivos de retenção"},
        {"&Cadastros", "", "mnuParametros", "Parâmetros"},
        {"&Cadastros", "", "mnuObsEncaminhamento", "Observações de encaminhamento"},
        {"&Cadastros", "", "mnuDominios", "Tabelas de domínio"},
        {"&Cadastros", "", "mnuAtualizarTiposDestino", "Atualizar tipos de destino"},
        {"&Relatórios", "Da fiscalização", "mnuProcedimentoInternoFiscalizacao", "Procedimento interno de fiscalização"},
        {"&Relatórios", "Da fiscalização", "mnuRelatorioFiscalizacao", "Relatório de fiscalização"},
        {"&Relatórios", "Da fiscalização", "mnuPossiveisInfracoes", "Possíveis infrações"},
        {"&Relatórios", "Da fiscalização", "mnuRelatorioNotificacao", "Notificação"},
        {"&Relatórios", "Da fiscalização", "mnuRelEncaminhamentoCorrege", "Encaminhamento à corregedoria"},
        {"&Relatórios", "Da fiscalização", "mnuRelatorioComplementacao", "Complementação"},
        {"&Relatórios", "Da fiscalização", "mnuRelConclusaoFiscalizacao", "Conclusão da fiscalização"},
        {"&Relatórios", "Resumos", "mnuRelResumoGeralFisc", "Resumo geral das fiscalizações"},
        {"&Relatórios", "Resumos", "mnuRelResumoFiscRegional", "Resumo das fiscalizações por regional"},
        {"&Relatórios", "Resumos", "mnuRelDetFiscCreden", "Fiscalizações por credenciado"},
        {"&Relatórios", "Resumos", "mnuRelDetFiscCredenTri", "Fiscalizações por credenciado e trimestre"},
        {"&Relatórios", "Resumos", "mnuRelDetFiscCredenTriRegiao", "Fiscalizações por credenciado, trimestre e região"},
        {"&Relatórios", "Resumos", "mnuRelTotalFiscTri", "Total de fiscalizações por trimestre"},
        {"&Relatórios", "Resumos", "mnuRelTotalFiscTriRegiao", "Total de fiscalizações por trimestre e região"},
        {"&Relatórios", "", "mnuRelPorItemCriterio", "Por item / critério"},
        {"&Relatórios", "Processos", "mnuProcessosExaminados", "Processos examinados"},
        {"&Relatórios", "Processos", "mnuProcNaoLocalizados", "Processos físicos não localizados"},
        {"&Relatórios", "Processos", "mnuProcessosNaoLocalizados", "Processos não localizados"},
        {"&Off-line", "", "mnuAtualizacaoBaseOffline", "Carregar a base off-line"},
        {"&Off-line", "", "mnuAtualizacaoOnline", "Enviar fiscalizações off-line"},
        {"&Off-line", "", "mnuLimparBaseOff", "Limpar a base off-line"}
    }

    Public Sub New(ByVal oGeral As TELLEREN.Geral)
        moGeral = oGeral
        Me.Text = "Módulo " & oGeral.GDDModuloID
        Me.IsMdiContainer = True
        Me.WindowState = FormWindowState.Maximized
        Me.Size = New Size(1024, 740)
        Me.MainMenuStrip = mnuPrincipal

        MontaMenu()
        Dim lblSessao As New ToolStripStatusLabel
        If oGeral.Logado Then
            lblSessao.Text = "On-line: " & oGeral.MTM.pMTM.NomeOperador & " (" & oGeral.MTM.pMTM.Operador & "), cliente " & oGeral.MTM.pMTM.Cliente & ", " & oGeral.MTM.pMTM.NomeMunic & " - serviços em " & ConfigurationManager.AppSettings("CafBaseAddress")
        Else
            lblSessao.Text = "Off-line (sem logon)"
        End If
        stsPrincipal.Items.Add(lblSessao)
        Me.Controls.Add(stsPrincipal)
        Me.Controls.Add(mnuPrincipal)
        oGeral.MDI = Me
    End Sub

    Private Sub MontaMenu()
        For i As Integer = 0 To Itens.GetUpperBound(0)
            Dim oGrupo As ToolStripMenuItem = Acha(mnuPrincipal.Items, Itens(i, 0))
            Dim oPai As ToolStripMenuItem = oGrupo
            If Itens(i, 1) <> "" Then oPai = Acha(oGrupo.DropDownItems, Itens(i, 1))
            Dim oItem As New ToolStripMenuItem(Itens(i, 3))
            oItem.Name = Itens(i, 2)
            oItem.Enabled = moGeral.HabilitarItemMenu(Itens(i, 2))
            AddHandler oItem.Click, AddressOf ItemClicado
            oPai.DropDownItems.Add(oItem)
        Next
        ' The framework's own entry to an inspection's forms (Geral.AbrirFormBase), e.g. one loaded offline.
        Dim mnuFormBase As New ToolStripMenuItem("Abrir formulários de uma fiscalização...")
        AddHandler mnuFormBase.Click, AddressOf AbreFormBase
        Acha(mnuPrincipal.Items, "&Off-line").DropDownItems.Add(mnuFormBase)
        Dim mnuJanela As New ToolStripMenuItem("&Janela")
        Dim mnuSair As New ToolStripMenuItem("Sair")
        AddHandler mnuSair.Click, Sub() Me.Close()
        mnuJanela.DropDownItems.Add(mnuSair)
        mnuJanela.DropDownItems.Add(New ToolStripSeparator)
        mnuPrincipal.Items.Add(mnuJanela)
        mnuPrincipal.MdiWindowListItem = mnuJanela
    End Sub

    Private Sub AbreFormBase(ByVal sender As Object, ByVal e As EventArgs)
        Dim sNumero As String = InputBox("Número interno da fiscalização:", "Abrir formulários")
        If sNumero.Trim() = "" Then Exit Sub
        Console.WriteLine("[Host] AbrirFormBase " & sNumero)
        If IsNumeric(sNumero) Then moGeral.AbrirFormBase(CLng(sNumero)) Else PRD1LibNET.CFunGen.TrataErro("Informe o número interno da fiscalização.")
    End Sub

    ''' <summary>The menu entry with this caption in the given list, added when missing.</summary>
    Private Function Acha(ByVal lista As ToolStripItemCollection, ByVal sTexto As String) As ToolStripMenuItem
        For Each o As ToolStripItem In lista
            If o.Text = sTexto AndAlso TypeOf o Is ToolStripMenuItem Then Return CType(o, ToolStripMenuItem)
        Next
        Dim oNovo As New ToolStripMenuItem(sTexto)
        lista.Add(oNovo)
        Return oNovo
    End Function

    Private Sub ItemClicado(ByVal sender As Object, ByVal e As EventArgs)
        Dim sNome As String = CType(sender, ToolStripMenuItem).Name
        Console.WriteLine("[Host] Menu " & sNome)
        Try
            Dim oRetorno As Object = moGeral.MenuClicado(sNome)
            If TypeOf oRetorno Is Form Then moGeral.ShowForm(CType(oRetorno, Form), False)
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro("Erro ao abrir o item de menu '" & sNome & "'.", ex)
        End Try
    End Sub

End Class
