Imports PRD1LibNET
Imports TELLEREN
Imports FWS = PRCAFLIB.FiscalizacaoWS

''' <summary>Records the inspection tests start from, written through the services the module itself calls.</summary>
Public Module Dados
    ''' <summary>
    ''' Provider types already seeded in this process, shared by every test that calls
    ''' GaranteCatalogo. A type is added only after both service calls have returned, so if either
    ''' call throws, the type stays unrecorded and the next call tries again.
    ''' </summary>
    Private ReadOnly moCatalogos As New List(Of Integer)
    ''' <summary>
    ''' Provider code used as the default client by NovaFiscalizacao and NovoExpediente.
    ''' AbreComExpediente and several tests count or look up inspections by this code through
    ''' DoCredenciado.
    ''' </summary>
    Public Const CRVA As String = "CRVA001"
    ''' <summary>
    ''' Fixed when the module is first initialised, with Sufixo's result appended. GaranteCatalogo
    ''' gives this description to the criterion of every type it seeds. The Historico and Fotos
    ''' tests build their expected text from it.
    ''' </summary>
    Public ReadOnly CriterioCRVA As String = "Criterio CRVA base " & Sufixo()

    ''' <summary>
    ''' Each call builds a new client from CCafGen's binding and the "Fiscalizacao" endpoint
    ''' address. Callers use it for one or two calls and keep no reference, so no client state is
    ''' carried from one call to the next.
    ''' </summary>
    Public Function Servico() As FWS.FiscalizacaoRNImplClient
        Return New FWS.FiscalizacaoRNImplClient(PRCAFLIB.CCafGen.GetBind, PRCAFLIB.CCafGen.GetEndpointAddress("Fiscalizacao"))
    End Function

    ''' <summary>One item of the provider type (CRVA unless told) with one criterion (evaluated by result; destinations apontamento and relatório), so an opened inspection of that type has forms to fill.</summary>
    Public Sub GaranteCatalogo(Optional ByVal iTpCreden As Integer = 5)
        ' Repeated calls for a type do nothing, so the item and criterion are created once per
        ' type per run. For example, GaranteCatalogo() followed by GaranteCatalogo(1) seeds type 5
        ' and then type 1 separately.
        If moCatalogos.Contains(iTpCreden) Then Exit Sub
        ' The item is created first because the criterion below needs the nroIntItemCreden the
        ' service returns. Verificacoes finds this item in the tree by its description, "Item CRVA
        ' base", whatever type it was seeded for.
        Dim wsItem As New ItemCredenciadoWS.ItemCredenciadoRNImplClient(PRCAFLIB.CCafGen.GetBind, PRCAFLIB.CCafGen.GetEndpointAddress("ItemCredenciado"))
        Dim oItem = wsItem.inclui(New ItemCredenciadoWS.itemCredenciadoED With {.descricao = "Item CRVA base", .tpCredenKgid213 = iTpCreden, .tpCredenKgid213Specified = True, .indHomologacaoCaf = "S", .tpSituacao = 1, .tpSituacaoSpecified = True})
        Dim wsCrit As New CriterioFiscalizacaoCredenciadoWS.CriterioFiscalizacaoCredenciadoRNImplClient(PRCAFLIB.CCafGen.GetBind, PRCAFLIB.CCafGen.GetEndpointAddress("CriterioFiscalizacaoCredenciado"))
        ' The criterion is tied to both the provider type and the new item. The Select turns each
        ' destination code into an ED with its Specified flag set. In these generated SOAP
        ' classes, a value-type field whose Specified flag is False is not sent, so every such
        ' field here has its flag set.
        wsCrit.incluiLista({New CriterioFiscalizacaoCredenciadoWS.criterioFiscalizacaoCredenciadoED With {
            .descricao = CriterioCRVA, .codTipoCredenciado = iTpCreden, .codTipoCredenciadoSpecified = True,
            .nroIntItemCreden = oItem.nroIntItemCreden, .nroIntItemCredenSpecified = True,
            .codGddTipoAvaliacao = 1, .codGddTipoAvaliacaoSpecified = True, .indHomologacaoCaf = "S",
            .tipoDestinoCriterioCredenciado = {2, 4}.Select(Function(t) New CriterioFiscalizacaoCredenciadoWS.tipoDestinoCriterioCredenciadoED With {.codGddTipoDestino = CShort(t), .codGddTipoDestinoSpecified = True}).ToArray,
            .tpSituacao = 1, .tpSituacaoSpecified = True}})
        ' Reached only when both calls have succeeded, which keeps the early exit above from
        ' skipping a type whose seeding failed.
        moCatalogos.Add(iTpCreden)
    End Sub

    ''' <summary>A vehicle criterion on process type 10 (with help there) and a sub-criterion linked to it for that type (made once), so CRVA inspections have a process group with sub-criterion evaluations; its description.</summary>
    Public Function CriterioDeProcesso() As String
        ' A Static local keeps the description for the life of the process. The first call creates
        ' the records and later calls only return the description, so tests can call this freely
        ' in any order.
        Static sCrit As String = Nothing
        If sCrit IsNot Nothing Then Return sCrit
        sCrit = "Criterio processo " & Sufixo()
        ' The criterion is made through TrataCriterios for the vehicle provider type. Its number
        ' is then found by listing and matching the description. Single throws if the description
        ' matches no criterion or more than one.
        Dim tc As New TrataCriterios(Geral.TPCreden.VEICULO)
        tc.inclui(New CriterioED With {.descricao = sCrit, .indHomologacaoCaf = "S", .codGddTipoAvaliacao = 1, .tpSituacao = 1, .codGddTipoDestino = {4}})
        Dim nCrit As Integer = tc.lista.Single(Function(c) c.descricao = sCrit).nroIntCritFisc
        ' Links the criterion to process type 10, with a help text. Sub-criteria can then be tied
        ' to it for that same process type below.
        tc.associa(nCrit, {New ItemAssociativoED With {.nroInt = 10, .ajuda = "Ajuda de " & sCrit}})
        ' The sub-criterion is created first so that its returned nroIntSubCriterioFisc can be
        ' used in the association.
        Dim ws As New SubCriterioFiscWS.SubCriterioFiscRNImplClient(PRCAFLIB.CCafGen.GetBind, PRCAFLIB.CCafGen.GetEndpointAddress("SubCriterioFisc"))
        Dim oSub = ws.inclui(New SubCriterioFiscWS.subCriterioFiscED With {.descricao = "Subcriterio de " & sCrit, .tpSituacao = 1, .tpSituacaoSpecified = True})
        ' Ties the sub-criterion to the criterion for process type 10, with association type 1.
        ' Every value field has its Specified flag set so that it is sent.
        ws.associa({New SubCriterioFiscWS.subCriterioFiscED With {.nroIntCriterio = nCrit, .nroIntCriterioSpecified = True, .tipoProcesso = 10, .tipoProcessoSpecified = True,
            .tipoAssociacao = 1, .tipoAssociacaoSpecified = True, .nroIntSubCriterioFisc = oSub.nroIntSubCriterioFisc, .nroIntSubCriterioFiscSpecified = True}})
        Return sCrit
    End Function

    ''' <summary>The inspection's forms (Geral.AbrirFormBase) showing the base item's criteria, chosen in the tree as a click does.</summary>
    Public Function Verificacoes(ByVal g As Geral, ByVal nroIntFiscalizacao As Integer) As frmVerificacoes
        ' The last frmBase among the open forms is taken to be the one AbrirFormBase just opened.
        ' This works only if no other frmBase was opened after it.
        g.AbrirFormBase(nroIntFiscalizacao)
        Dim fb As Form = Application.OpenForms.OfType(Of frmBase).Last
        ' Controls are looked up by name through Ctl, so renaming a control in the designer breaks
        ' this lookup.
        Dim tree As TreeView = CType(Ctl(fb, "treeMenu"), TreeView)
        ' Only an "Item CRVA base" node whose parent is "Verificações" counts, so an item node of
        ' the same name under another group is ignored. First throws if the item was never seeded
        ' or the tree lacks it.
        Dim noItem As TreeNode = Nos(tree).First(Function(n) n.Text = "Item CRVA base" AndAlso n.Parent IsNot Nothing AndAlso n.Parent.Text = "Verificações")
        ' Calls the form's own AfterSelect handler with a ByMouse action, so the panel is filled
        ' as it would be by a real click in the tree.
        Chama(fb, "TreeView1_AfterSelect", tree, New TreeViewEventArgs(noItem, TreeViewAction.ByMouse))
        ' Single requires the handler to have placed exactly one frmVerificacoes on the panel. It
        ' throws if there is none or more than one.
        Return Ctl(fb, "pnlControl").Controls.OfType(Of frmVerificacoes).Single
    End Function

    ''' <summary>frmAberturaFiscalizacaoNova: team, region, municipality, search, the one row whose column holds the value, to the list, OK.</summary>
    Public Sub AbreComUm(ByVal dlg As Form, ByVal sColuna As String, ByVal sValor As String)
        ' The team is chosen by its displayed text, so the seed must contain a team with this
        ' exact name.
        Escolhe(CType(Ctl(dlg, "cmbEquipe"), ComboBox), "EQUIPE METRO")
        ' The first region is taken, whatever it is. The municipality list is then searched below
        ' by text.
        CType(Ctl(dlg, "cmbRegiao"), ComboBox).SelectedIndex = 0
        Dim cmbMun As ComboBox = CType(Ctl(dlg, "cmbMunicipio"), ComboBox)
        ' Takes the first municipality whose display text contains the name, so a longer name that
        ' includes it would also match. First throws if none matches.
        cmbMun.SelectedIndex = Enumerable.Range(0, cmbMun.Items.Count).First(Function(i) cmbMun.GetItemText(cmbMun.Items(i)).Contains("PORTO ALEGRE"))
        Clica(Ctl(dlg, "btnLocalizar"))
        Dim dgv As DataGridView = CType(Ctl(dlg, "dgvCredenciadosFiscalizar"), DataGridView)
        ' Selection is cleared first so that only the row matched below is selected when Button3
        ' moves the selection into the list.
        dgv.ClearSelection()
        ' Cell values are compared as strings. For example, sColuna "nroIntCredenciado" with
        ' sValor "CRVA001" selects the first row whose cell reads exactly that. First throws if no
        ' row matches.
        dgv.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(sColuna).Value) = sValor).Selected = True
        Clica(Ctl(dlg, "Button3"))
        Clica(Ctl(dlg, "btnOK"))
    End Sub

    ''' <summary>An open inspection of CRVA001 by team 1 unless told (needs a logged-on Geral).</summary>
    Public Function NovaFiscalizacao(Optional ByVal iEquipe As Integer = 1) As FWS.fiscalizacaoED
        ' Seeds the type-5 item and criterion first. Without them, the opened inspection would
        ' have no forms for Verificacoes to show.
        GaranteCatalogo()
        Dim ws = Servico()
        ' Opens a type-1 inspection directly through the service, bypassing the forms, for the
        ' given team, provider type 5 and CRVA001.
        Dim r = ws.incluiFiscalizacaoCoordenador(New FWS.fiscalizacaoED With {
            .codGddTipoFiscalizacao = 1, .codGddTipoFiscalizacaoSpecified = True,
            .nroIntEquipe = iEquipe, .nroIntEquipeSpecified = True,
            .tpCredenKgid213 = 5, .tpCredenKgid213Specified = True, .codClienteKgid200 = CRVA})
        ' The record is read back by its number, so callers get the service's stored view of it,
        ' such as codAnoSeq and situation, rather than the bare reply of the include.
        Return Consulta(r.nroIntFiscalizacao)
    End Function

    ''' <summary>A new team of one inspector, Carla Dias (inspector 3); its nroInt.</summary>
    Public Function EquipeDeUmFiscal() As Integer
        ' Creates the team with a description made unique by Sufixo and a single inspector, number
        ' 3. It returns the nroIntEquipe from the reply, which NovaFiscalizacao and the tests then
        ' use as the team.
        Return New EquipeWS.EquipeRNImplClient(PRCAFLIB.CCafGen.GetBind, PRCAFLIB.CCafGen.GetEndpointAddress("Equipe")).adicionaEquipeFiscal(
            New EquipeWS.equipeED With {.descricao = "EQUIPE UM FISCAL " & Sufixo()}, {New EquipeWS.fiscalED With {.nroIntFiscal = 3, .nroIntFiscalSpecified = True}}).nroIntEquipe
    End Function

    ''' <summary>
    ''' The Long is narrowed with CInt, so a value above Integer.MaxValue throws an
    ''' OverflowException before any call is made.
    ''' </summary>
    Public Function Consulta(ByVal nroInt As Long) As FWS.fiscalizacaoED
        Return Servico().consultaSimples(New FWS.fiscalizacaoED With {.nroIntFiscalizacao = CInt(nroInt), .nroIntFiscalizacaoSpecified = True})
    End Function

    ''' <summary>
    ''' Lists the inspections whose client code matches. A Nothing reply becomes an empty array, so
    ''' callers can take Length or order the result without a null check. AbreComExpediente and
    ''' AbreFiscalizacaoProgramadaPelaTela count before and after with this.
    ''' </summary>
    Public Function DoCredenciado(ByVal sCodCliente As String) As FWS.fiscalizacaoED()
        Dim r = Servico().lista(New FWS.fiscalizacaoED With {.codClienteKgid200 = sCodCliente}, New FWS.propriedadesLista)
        Return If(r, New FWS.fiscalizacaoED() {})
    End Function
    ''' <summary>An expedient distributed to team 1 (or iEquipe) and, when given, to inspector iFiscal (a record another system owns: the module only reads it), put in the service stand-in by a plain SOAP call (over expedient nroInt when given); of CRVA001 unless told, naming oOrigem as its origin inspection when given; its nroInt.</summary>
    Public Function NovoExpediente(ByVal sCodAnoSeq As String, ByVal iTipo As Integer, Optional ByVal oOrigem As FWS.fiscalizacaoED = Nothing,
                              Optional ByVal sCliente As String = CRVA, Optional ByVal iTpCreden As Integer = 5, Optional ByVal iSituacao As Integer = 2, Optional ByVal nroInt As Integer = 0, Optional ByVal iFiscal As Integer = 0, Optional ByVal iEquipe As Integer = 1) As Integer
        ' The element for the expedient number is written only when nroInt is nonzero. The default
        ' 0 therefore asks for a new expedient, while a given number saves over that one;
        ' ExpedienteTipo4 relies on this to point an existing expedient at another origin. The
        ' origin elements appear only when oOrigem is given. The distribution block is always
        ' sent, with inspector 0 when iFiscal is left out. For example, NovoExpediente("X", 4)
        ' sends codAnoSeq X, client CRVA001, provider type 5, expedient type 4 and situation 2.
        Dim sRegistro As String = "<arg0>" & If(nroInt = 0, "", "<nroIntExpediente>" & nroInt & "</nroIntExpediente>") & "<codAnoSeq>" & sCodAnoSeq & "</codAnoSeq><codClienteKgid200>" & sCliente & "</codClienteKgid200><tpCredenKgid213>" & iTpCreden & "</tpCredenKgid213>" &
            "<codGddTipoExpediente>" & iTipo & "</codGddTipoExpediente><codGddSituacaoExpediente>" & iSituacao & "</codGddSituacaoExpediente>" &
            If(oOrigem Is Nothing, "", "<nroIntFiscalizacaoOrigem>" & oOrigem.nroIntFiscalizacao & "</nroIntFiscalizacaoOrigem><codFiscalizacaoFormatado>" & oOrigem.codAnoSeq & "</codFiscalizacaoFormatado>") &
            "<distribuicaoExpedienteDevolNull><nroIntFiscal>" & iFiscal & "</nroIntFiscal><nroIntEquipe>" & iEquipe & "</nroIntEquipe></distribuicaoExpedienteDevolNull></arg0>"
        ' Takes the first nroIntExpediente element anywhere in the reply, matched by name with no
        ' namespace, and converts it with XElement's integer conversion. First throws if the reply
        ' has no such element.
        Return CInt(Soap("Expediente", "salva", sRegistro).Descendants("nroIntExpediente").First)
    End Function

    ''' <summary>A plain SOAP call to the service stand-in, for records the module only reads; the answer.</summary>
    Public Function Soap(ByVal sServico As String, ByVal sOperacao As String, ByVal sArgumentos As String) As XElement
        ' The WebClient is disposed by the Using block once the reply has been read.
        Using wc As New Net.WebClient
            ' Sets the SOAP 1.1 content type. Without it, an HTTP endpoint expecting SOAP may
            ' reject the post.
            wc.Headers(Net.HttpRequestHeader.ContentType) = "text/xml; charset=utf-8"
            ' UploadString posts the envelope and returns the reply text. The arguments are placed
            ' inside the operation element exactly as given, in namespace urn:teste. An HTTP error
            ' status raises a WebException instead of returning a parsed fault, and a reply that
            ' is not XML makes XElement.Parse throw.
            Return XElement.Parse(wc.UploadString(PRCAFLIB.CCafGen.GetEndpointAddress(sServico).Uri, "<s:Envelope xmlns:s=""http://schemas.xmlsoap.org/soap/envelope/""><s:Body><t:" & sOperacao & " xmlns:t=""urn:teste"">" & sArgumentos & "</t:" & sOperacao & "></s:Body></s:Envelope>"))
        End Using
    End Function

    ''' <summary>The inspection's forms opened, today typed as its start on Identificação and Encerrar clicked.</summary>
    Public Sub EncerraPelaIdentificacao(ByVal g As Geral, ByVal nroInt As Integer)
        ' The Identificação panel must be the one shown when the form opens, since Single below
        ' throws if it is not on the panel.
        g.AbrirFormBase(nroInt)
        Dim fb As Form = Application.OpenForms.OfType(Of frmBase).Last
        Dim ident As frmIdentificacao = Ctl(fb, "pnlControl").Controls.OfType(Of frmIdentificacao).Single
        ' The start date is typed in dd/MM/yyyy form. Identificacao_EncerraComResponsavel checks
        ' that the stored start date equals today, which depends on this value.
        Ctl(ident, "txtInicioFiscalizacao").Text = Date.Today.ToString("dd/MM/yyyy")
        ' Clicking Encerrar may raise further dialogs, such as asking for the responsible person.
        ' Callers must register handlers for them before calling.
        Clica(Ctl(ident, "btnEncerrarFiscalizacao"))
    End Sub

    ''' <summary>An unprogrammed inspection opened through the forms from the team's expedients sExps (checked in frmAberturaNaoProgComExpediente, all of the structure, confirmed); the one new inspection of CRVA001 (Nothing when none). When it opens, no checked row is left in the list.</summary>
    Public Function AbreComExpediente(ByVal g As Geral, ByVal ParamArray sExps() As String) As FWS.fiscalizacaoED
        GaranteCatalogo()
        ' Taken before the dialogs run, so the new inspection can be found afterwards by skipping
        ' this many records.
        Dim iAntes As Integer = DoCredenciado(CRVA).Length
        ' Filled inside the first dialog handler, after OK has been clicked, and checked once the
        ' dialogs are done.
        Dim restantes As New List(Of String)
        Dim f As Form = Abre(g, "mnuFiscalizacao")
        Using c As New SaidaConsole, d As New Dialogos(
                Sub(dlg)
                    ' frmAberturaNaoProgComExpediente: the team's expedients, the new ones checked, OK; the rows left noted.
                    Escolhe(CType(Ctl(dlg, "cmbEquipe"), ComboBox), "EQUIPE METRO")
                    ' The expedients are read from the dialog's prLista, after Localiza has run
                    ' the team's search.
                    Dim pr As prLista = CType(Ctl(dlg, "prLista"), prLista)
                    Localiza(pr)
                    For Each sExp As String In sExps
                        ' Each requested code ticks the one row whose codAnoSeq equals it. Single
                        ' throws if the code is missing from the list or appears more than once.
                        pr.Item("selecionado", Enumerable.Range(0, pr.ContaItens).Single(Function(n) CStr(pr.ItemED(n).codAnoSeq) = sExp)) = True
                    Next
                    ' The codes still listed are recorded after OK, so the final check can confirm
                    ' that the opened expedients left the list.
                    Clica(pr, "btnOK")
                    restantes.AddRange(Enumerable.Range(0, pr.ContaItens).Select(Function(n) CStr(pr.ItemED(n).codAnoSeq)))
                    dlg.Close()
                End Sub,
                Sub(dlg)
                    ' frmSelGrupoItemCrit (type 2): the provider type's structure, all of it; a type 4 goes straight to frmInclusaoFiscalAuxiliar: confirm.
                    If Not TypeOf dlg Is frmSelGrupoItemCrit Then
                        OK(CType(Ctl(dlg, "PrOkCancelarAjuda1"), prOkCancelarAjuda))
                        Exit Sub
                    End If
                    Clica(Ctl(dlg, "btnLocalizar"))
                    ' Every node of the structure is checked, so the inspection takes all of the
                    ' provider type's groups, items and criteria.
                    Nos(CType(Ctl(dlg, "treeEstrutura"), TreeView)).ForEach(Sub(n) n.Checked = True)
                    Clica(Ctl(dlg, "btnOK"))
                End Sub,
                Sub(dlg)
                    ' frmInclusaoFiscalAuxiliar: confirm (once: a second one is unexpected).
                    OK(CType(Ctl(dlg, "PrOkCancelarAjuda1"), prOkCancelarAjuda))
                End Sub)
            ' Clicking the list's unprogrammed-opening button starts the chain of dialogs handled
            ' above.
            Clica(CType(Ctl(f, "prLista"), prLista), "btnNovaNaoProgramada")
            ' Passes only if nothing was written as an error to the console while the dialogs ran.
            ' The captured text is shown on failure.
            Assert.False(c.Erros, c.Texto)
        End Using
        ' The fiscalização form is closed only after the Using block has ended, so the dialog
        ' hooks are gone by then.
        f.Close()
        ' Relies on the new inspection having a higher number than every earlier one. For example,
        ' with 7 inspections before and 8 after, Skip(7) leaves only the new one. SingleOrDefault
        ' gives Nothing when none was opened and throws when more than one was.
        Dim oNova = DoCredenciado(CRVA).OrderBy(Function(x) x.nroIntFiscalizacao).Skip(iAntes).SingleOrDefault
        ' Checked only when an inspection opened. After a refusal, the ticked rows may
        ' legitimately remain in the list.
        If oNova IsNot Nothing Then Assert.Empty(restantes.Intersect(sExps))
        Return oNova
    End Function
End Module

''' <summary>Inspections and their forms.</summary>
Public Class Fiscalizacoes

    <Fact>
    Public Sub AbreFiscalizacaoProgramadaPelaTela()
        ' Each test starts its own session through Sessao(True), so no test depends on forms left
        ' by another.
        Dim g As Geral = Sessao(True)
        GaranteCatalogo()
        ' Counted before opening so the assertion below can require exactly one new inspection for
        ' CRVA001.
        Dim iAntes As Integer = DoCredenciado(CRVA).Length
        Dim f As Form = Abre(g, "mnuFiscalizacao")
        Using c As New SaidaConsole, d As New Dialogos(
                Sub(dlg)
                    ' frmAberturaFiscalizacaoNova: team, region, municipality, search, one provider, OK.
                    AbreComUm(dlg, "nroIntCredenciado", CRVA)
                    dlg.Close()
                End Sub,
                Sub(dlg)
                    ' frmSelGrupoItemCrit: search the provider type's structure, take all of it.
                    Clica(Ctl(dlg, "btnLocalizar"))
                    Nos(CType(Ctl(dlg, "treeEstrutura"), TreeView)).ForEach(Sub(n) n.Checked = True)
                    Clica(Ctl(dlg, "btnOK"))
                End Sub,
                Sub(dlg)
                    ' frmInclusaoFiscalAuxiliar (batch): confirm.
                    OK(CType(Ctl(dlg, "PrOkCancelarAjuda1"), prOkCancelarAjuda))
                End Sub)
            ' Clicking the programmed-opening button runs the three dialog handlers above in turn.
            Clica(CType(Ctl(f, "prLista"), prLista), "btnNovaProgramada")
            Assert.Empty(d.Inesperados)
            Assert.Contains("Fiscalizações abertas com sucesso!", c.Texto)
            Assert.False(c.Erros, c.Texto)
        End Using
        ' The new inspection is taken as the one with the highest number, on the same assumption
        ' as in AbreComExpediente.
        Dim oNova = DoCredenciado(CRVA).OrderBy(Function(x) x.nroIntFiscalizacao).Last
        Assert.Equal(iAntes + 1, DoCredenciado(CRVA).Length)
        ' Checks the situation code 1 and team number 1 stored for the inspection opened through
        ' the forms.
        Assert.Equal(1, oNova.codGddSituacaoFiscaliz)
        Assert.Equal(1, oNova.nroIntEquipe)
        f.Close()
    End Sub

    <Fact>
    Public Sub AbreFiscalizacaoSemItensDoTipo_RecusadaComAviso()
        Dim g As Geral = Sessao(True)
        ' PesquisaPorMunicipio_AchaFiscalizacaoDeProfissional may have opened one of the professional's already.
        Dim iAntes As Integer = If(Servico().lista(New FWS.fiscalizacaoED With {.docIdentKgid205 = "7004004"}, New FWS.propriedadesLista), {}).Length
        Dim f As Form = Abre(g, "mnuFiscalizacao")
        Using c As New SaidaConsole, d As New Dialogos(
                Sub(dlg)
                    ' frmAberturaFiscalizacaoNova: the seed's professional (type 14, no items of that type), OK.
                    AbreComUm(dlg, "credenciadoAberta", "HELENA MARTINS")
                    dlg.Close()
                End Sub,
                Sub(dlg) dlg.Close(),
                Sub(dlg)
                    ' frmInclusaoFiscalAuxiliar: the opening is refused and the dialog stays.
                    OK(CType(Ctl(dlg, "PrOkCancelarAjuda1"), prOkCancelarAjuda))
                    dlg.Close()
                End Sub)
            Clica(CType(Ctl(f, "prLista"), prLista), "btnNovaProgramada")
            Assert.Empty(d.Inesperados)
            ' The refusal is reported on the console, naming the document and the provider type
            ' that has no items.
            Assert.Contains("A fiscalização de 7004004 não foi aberta: não há itens de fiscalização do tipo DESPACHANTE.", c.Texto)
        End Using
        ' An unchanged count shows that the refused opening stored nothing.
        Assert.Equal(iAntes, If(Servico().lista(New FWS.fiscalizacaoED With {.docIdentKgid205 = "7004004"}, New FWS.propriedadesLista), {}).Length)
        f.Close()
    End Sub

    <Fact>
    Public Sub PesquisaPorMunicipio_AchaFiscalizacaoDeProfissional()
        Dim g As Geral = Sessao(True)
        ' The seed's professional HELENA MARTINS (type 14, in PORTO ALEGRE) opened while an item of type 14 exists (removed after: the test above needs none).
        Dim wsItem As New ItemCredenciadoWS.ItemCredenciadoRNImplClient(PRCAFLIB.CCafGen.GetBind, PRCAFLIB.CCafGen.GetEndpointAddress("ItemCredenciado"))
        ' A type-14 item is created so that the service accepts opening an inspection for the
        ' professional.
        Dim oItem = wsItem.inclui(New ItemCredenciadoWS.itemCredenciadoED With {.descricao = "Item despachante", .tpProfisKgid206 = 14, .tpProfisKgid206Specified = True, .indHomologacaoCaf = "S", .tpSituacao = 1, .tpSituacaoSpecified = True})
        Dim r = Servico().incluiFiscalizacaoCoordenador(New FWS.fiscalizacaoED With {.codGddTipoFiscalizacao = 1, .codGddTipoFiscalizacaoSpecified = True,
            .nroIntEquipe = 1, .nroIntEquipeSpecified = True, .tpProfisKgid206 = 14, .tpProfisKgid206Specified = True, .docIdentKgid205 = "7004004", .ufDocIdentKgid205 = "RS"})
        ' The item is removed right after the inspection is opened, so
        ' AbreFiscalizacaoSemItensDoTipo still finds no items of type 14. The order of creating,
        ' opening and removing matters.
        wsItem.exclui(oItem)
        Dim f As Form = Abre(g, "mnuFiscalizacao")
        ' Filters by provider type and municipality before searching, so the list shows only
        ' inspections matching both.
        Escolhe(Combo(Ctl(f, "prTipoCredenciado")), "DESPACHANTE")
        Escolhe(CType(Ctl(f, "cmbMunicipio"), ComboBox), "PORTO ALEGRE")
        Dim lista As prLista = CType(Ctl(f, "prLista"), prLista)
        Localiza(lista)
        ' Passes if the opened inspection's number is among the listed rows, whatever else the
        ' list holds.
        Assert.Contains(r.nroIntFiscalizacao, Enumerable.Range(0, lista.ContaItens).Select(Function(i) CInt(lista.ItemED(i).nroIntFiscalizacao)))
        f.Close()
    End Sub

    <Fact>
    Public Sub PesquisaNaoProgramadaSemDistribuicao_SelecionadaHabilitaEditar()
        Dim g As Geral = Sessao(True)
        GaranteCatalogo()
        ' An unprogrammed inspection (type 2) opened with no expedient: its row has no team, the cell is empty.
        Dim r = Servico().incluiFiscalizacaoCoordenador(New FWS.fiscalizacaoED With {.codGddTipoFiscalizacao = 2, .codGddTipoFiscalizacaoSpecified = True,
            .tpCredenKgid213 = 5, .tpCredenKgid213Specified = True, .codClienteKgid200 = CRVA})
        Dim f As Form = Abre(g, "mnuFiscalizacao")
        ' Filtering by provider type keeps the list small enough to find the new row.
        Escolhe(Combo(Ctl(f, "prTipoCredenciado")), "CRVA")
        Dim lista As prLista = CType(Ctl(f, "prLista"), prLista)
        Using c As New SaidaConsole
            Localiza(lista)
            ' Selects the row with the new inspection's number. Single throws if the search did
            ' not return it exactly once.
            lista.SelecionarLinha(Enumerable.Range(0, lista.ContaItens).Single(Function(i) CInt(lista.ItemED(i).nroIntFiscalizacao) = r.nroIntFiscalizacao))
            Assert.False(c.Erros, c.Texto)
        End Using
        ' The menu item's title is read from the list after the selection.
        Assert.Equal("Editar", lista.ItemMenu("btnEditarPer").Titulo)
        f.Close()
    End Sub

    <Fact>
    Public Sub CancelaFiscalizacao_ExigeMotivoEDescricao()
        Dim g As Geral = Sessao(True)
        Dim oFisc = NovaFiscalizacao()
        ' A cancellation reason is created first so the reason combo has at least one entry for
        ' index 0.
        Dim oMotivo = New MotivoCancFiscalizacaoRN().inclui(New MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED With {.descricao = "Motivo p/ cancelar " & Sufixo()})
        Dim frm As frmCancelaFiscalizacao = Nothing
        Using c As New SaidaConsole, d As New Dialogos(
                Sub(dlg)
                    Dim botoes = CType(Ctl(dlg, "PrOkCancelarAjuda1"), prOkCancelarAjuda)
                    ' OK is pressed three times: first with nothing filled in, then with only a
                    ' reason chosen, then with the description as well. This produces the two
                    ' warnings and then the success message asserted below.
                    OK(botoes)
                    CType(Ctl(dlg, "cmbMotivo"), ComboBox).SelectedIndex = 0
                    OK(botoes)
                    Ctl(dlg, "txtDescricao").Text = "Cancelada em teste"
                    OK(botoes)
                End Sub)
            ' As frmFiscalizacao's Cancelar does for the selected row.
            frm = New frmCancelaFiscalizacao(oFisc.nroIntFiscalizacao, oFisc.codAnoSeq)
            Assert.Contains("É obrigatório escolher um motivo", c.Texto)
            Assert.Contains("Descrição dever ser informada.", c.Texto)
            Assert.Contains("Fiscalização cancelada com sucesso!", c.Texto)
            Assert.False(c.Erros, c.Texto)
        End Using
        Assert.Equal(DialogResult.OK, frm.DialogResult)
        ' Reads the stored record back to check the situation code after cancelling.
        Assert.Equal(4, Consulta(oFisc.nroIntFiscalizacao).codGddSituacaoFiscaliz)
    End Sub

    <Fact>
    Public Sub Formularios_AvaliaCriterioEGravaAoFechar()
        Dim g As Geral = Sessao(True)
        Dim oFisc = NovaFiscalizacao()
        Using c As New SaidaConsole
            Dim verif As frmVerificacoes = Verificacoes(g, oFisc.nroIntFiscalizacao)
            Assert.False(c.Erros, c.Texto)
            ' Takes the first evaluation control in the group, which belongs to the criterion
            ' seeded by GaranteCatalogo.
            Dim aval As prTipoAvaliacaoPesquisa = Ctl(verif, "gbxVerificacoes").Controls.OfType(Of prTipoAvaliacaoPesquisa).First
            Dim cmb As ComboBox = CType(Ctl(aval, "cmbTipoAvaliacao"), ComboBox)
            Assert.True(aval.Enabled, "o formulário de uma fiscalização aberta deve ser editável")
            cmb.SelectedIndex = 0
            ' The result number is read by late binding on the selected item, which needs Option
            ' Strict Off in this file.
            Dim iResultado As Integer = CInt(cmb.SelectedItem.NroIntTipoResultado)
            ' The evaluation chosen above must be saved when Fechar is clicked, or the service
            ' check below fails.
            Clica(Ctl(verif, "btnFechar"))
            Assert.False(c.Erros, c.Texto)
            ' The service's evaluations for the inspection must include one with the chosen result
            ' number.
            Dim avals = Servico().listaAvaliacoes(New FWS.fiscalizacaoED With {.nroIntFiscalizacao = oFisc.nroIntFiscalizacao, .nroIntFiscalizacaoSpecified = True})
            Assert.Contains(avals, Function(a) a.nroIntTipoResultado = iResultado)
        End Using
    End Sub

    <Fact>
    Public Sub Formularios_DenunciaEditavelAposCriterioComSubcriterioAvaliado()
        Dim g As Geral = Sessao(True)
        Dim oFisc = NovaFiscalizacao()
        ' Only evaluations of a credentialed criterion are kept, since they are the ones that get
        ' sub-criterion and complaint records below.
        Dim oAvals = Servico().listaAvaliacoes(New FWS.fiscalizacaoED With {.nroIntFiscalizacao = oFisc.nroIntFiscalizacao, .nroIntFiscalizacaoSpecified = True}).Where(Function(a) a.nroIntCritFiscCreden > 0).ToList
        ' The service's records of the opened inspection: an evaluated sub-criterion of each credentialed criterion, and a complaint criterion on each item after them.
        For Each iCrit In oAvals.Select(Function(a) a.nroIntCritFiscCreden).Distinct
            Soap("Avaliacao", "inclui", "<arg0><nroIntFiscalizacao>" & oFisc.nroIntFiscalizacao & "</nroIntFiscalizacao><nroIntCritFiscCreden>" & iCrit & "</nroIntCritFiscCreden><nroIntSubCritAssocCrit>1</nroIntSubCritAssocCrit><codGddTipoAvaliacao>1</codGddTipoAvaliacao><nroIntTipoResultado>1</nroIntTipoResultado></arg0>")
        Next
        ' One complaint evaluation, type 3, is added for each distinct item.
        For Each iItem In oAvals.Select(Function(a) a.nroIntItemFiscalizado).Distinct
            Soap("Avaliacao", "inclui", "<arg0><nroIntFiscalizacao>" & oFisc.nroIntFiscalizacao & "</nroIntFiscalizacao><nroIntItemFiscalizado>" & iItem & "</nroIntItemFiscalizado><codGddTipoAvaliacao>3</codGddTipoAvaliacao>" &
                 "<criterioFiscDenunciaED><nroIntCritFiscDenuncia>1</nroIntCritFiscDenuncia><descricao>Denuncia de cobranca indevida</descricao><codGddTipoAvaliacao>3</codGddTipoAvaliacao><tpSituacao>1</tpSituacao></criterioFiscDenunciaED></arg0>")
        Next
        Using c As New SaidaConsole
            Dim verif As frmVerificacoes = Verificacoes(g, oFisc.nroIntFiscalizacao)
            Assert.False(c.Erros, c.Texto)
            Dim avals = Ctl(verif, "gbxVerificacoes").Controls.OfType(Of prTipoAvaliacaoPesquisa).ToList
            ' Every control tied to a credentialed criterion must be disabled. Assert.All also
            ' passes when there are none.
            Assert.All(avals.Where(Function(p) Campo(p, "m_itemCriterio").CriterioFiscCreden IsNot Nothing), Sub(p) Assert.False(p.Enabled))
            ' Single requires exactly one complaint control among them, and it must stay enabled.
            Assert.True(avals.Single(Function(p) Campo(p, "m_itemCriterio").CriterioFiscDenun IsNot Nothing).Enabled, "a denúncia de uma fiscalização aberta deve ser editável")
            ' Closes the frmBase that holds the verification panel.
            verif.ParentForm.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Formularios_VistoriaPropriaAbreSemAsSecoesDeGrupos()
        Dim g As Geral = Sessao(True)
        GaranteCatalogo()
        ' The process criterion must exist before the inspection is opened for the process group
        ' to be available.
        CriterioDeProcesso()
        ' An expedient of type 7 is created and attached to the inspection below.
        Dim nExp As Integer = NovoExpediente("2026/" & Sufixo(), 7)
        Dim r = Servico().incluiFiscalizacaoCoordenador(New FWS.fiscalizacaoED With {.codGddTipoFiscalizacao = 2, .codGddTipoFiscalizacaoSpecified = True,
            .nroIntEquipe = 1, .nroIntEquipeSpecified = True, .tpCredenKgid213 = 5, .tpCredenKgid213Specified = True, .codClienteKgid200 = CRVA,
            .expedientes = {New FWS.expedienteED With {.nroIntExpediente = nExp, .nroIntExpedienteSpecified = True}}})
        Using c As New SaidaConsole
            g.AbrirFormBase(r.nroIntFiscalizacao)
            Assert.False(c.Erros, c.Texto)
        End Using
        Dim fb As Form = Application.OpenForms.OfType(Of frmBase).Last
        ' Only the top-level nodes are checked, so "Verificações" or "Processos" nested deeper
        ' would not fail the test.
        Assert.DoesNotContain(CType(Ctl(fb, "treeMenu"), TreeView).Nodes.Cast(Of TreeNode), Function(n) n.Text = "Verificações" OrElse n.Text = "Processos")
        fb.Close()
    End Sub

    <Fact>
    Public Sub Identificacao_EncerraComResponsavel()
        Dim g As Geral = Sessao(True)
        Dim oFisc = NovaFiscalizacao()
        ' The inspection's criteria are evaluated first through AvaliaTudo.
        AvaliaTudo(oFisc.nroIntFiscalizacao)
        ' An infraction and a pending item on the one criterion: closing asks to turn both into infractions.
        Dim iAval As Integer = Servico().listaAvaliacoes(New FWS.fiscalizacaoED With {.nroIntFiscalizacao = oFisc.nroIntFiscalizacao, .nroIntFiscalizacaoSpecified = True})(0).nroIntAvaliacao
        ' Adds destination type 3 and then type 1 to that evaluation.
        For Each iTipo As Short In {3, 1}
            ServicoOnline().incluiDestinoCoordenador(New FiscalizacaoOnlineWS.destinoED With {.nroIntAvaliacao = iAval, .nroIntAvaliacaoSpecified = True, .codGddTipoDestino = iTipo, .codGddTipoDestinoSpecified = True, .descricao = "Destino " & iTipo})
        Next
        Using c As New SaidaConsole, d As New Dialogos(
                Sub(dlg)
                    ' frmListarResponsavel: name and function are required.
                    Dim botoes = CType(Ctl(dlg, "PrOkCancelarAjuda1"), prOkCancelarAjuda)
                    ' The first OK is pressed with both fields empty and the second with only the
                    ' name. This produces the two warnings before the third OK is accepted.
                    OK(botoes)
                    Ctl(dlg, "txtNome").Text = "RESPONSAVEL PRESENTE"
                    OK(botoes)
                    Ctl(dlg, "txtFuncao").Text = "GERENTE"
                    OK(botoes)
                End Sub)
            EncerraPelaIdentificacao(g, oFisc.nroIntFiscalizacao)
            Assert.Contains("Informe o nome do responsável.", c.Texto)
            Assert.Contains("Informe a função do responsável.", c.Texto)
            Assert.Contains("Fiscalização encerrada com sucesso!", c.Texto)
            ' The question about infraction destinations is read from the captured dialog
            ' messages, not from the console.
            Assert.Contains(d.Mensagens, Function(m) m.StartsWith("A fiscalização não pode possuir destinos do tipo Infração"))
            Assert.False(c.Erros, c.Texto)
        End Using
        Dim wsDestino As New DestinoWS.DestinoRNImplClient(PRCAFLIB.CCafGen.GetBind, PRCAFLIB.CCafGen.GetEndpointAddress("Destino"))
        ' Both destinations must now be of type 3, compared in the order the service lists them.
        Assert.Equal({3, 3}, wsDestino.lista(New DestinoWS.destinoED With {.nroIntAvaliacao = iAval, .nroIntAvaliacaoSpecified = True}, New DestinoWS.propriedadesLista).Select(Function(x) CInt(x.codGddTipoDestino)))
        Dim oFim = Consulta(oFisc.nroIntFiscalizacao)
        ' Either situation code 3 or 6 is accepted after closing.
        Assert.Contains(oFim.codGddSituacaoFiscaliz, {3, 6})
        ' The stored start date must equal the date EncerraPelaIdentificacao typed.
        Assert.Equal(Date.Today, oFim.dthInicio.Date)
    End Sub

    <Fact>
    Public Sub Identificacao_EncerraComSubcriteriosAvaliados()
        Dim g As Geral = Sessao(True)
        ' Creating the process criterion first gives the inspection a process group with
        ' sub-criterion evaluations.
        CriterioDeProcesso()
        Dim oFisc = NovaFiscalizacao()
        AvaliaTudo(oFisc.nroIntFiscalizacao)
        Using c As New SaidaConsole, d As New Dialogos(
                Sub(dlg)
                    ' Both required fields are filled before the first OK, so no warning should
                    ' appear.
                    Ctl(dlg, "txtNome").Text = "RESPONSAVEL PRESENTE"
                    Ctl(dlg, "txtFuncao").Text = "GERENTE"
                    OK(CType(Ctl(dlg, "PrOkCancelarAjuda1"), prOkCancelarAjuda))
                End Sub)
            EncerraPelaIdentificacao(g, oFisc.nroIntFiscalizacao)
            Assert.False(c.Erros, c.Texto)
            Assert.Contains("Fiscalização encerrada com sucesso!", c.Texto)
        End Using
        Assert.Contains(Consulta(oFisc.nroIntFiscalizacao).codGddSituacaoFiscaliz, {3, 6})
        ' An ordinary inspection of a one-member team opens on Identificação naming its inspector.
        Using c As New SaidaConsole
            ' A new one-inspector team is made and an inspection opened for it through the
            ' service, then its forms are opened.
            g.AbrirFormBase(NovaFiscalizacao(EquipeDeUmFiscal()).nroIntFiscalizacao)
            Assert.False(c.Erros, c.Texto)
        End Using
        Dim fb As Form = Application.OpenForms.OfType(Of frmBase).Last
        ' The Identificação panel's first inspector label must show the inspector of the
        ' one-member team.
        Assert.Equal("Carla Dias", Ctl(Ctl(fb, "pnlControl").Controls.OfType(Of frmIdentificacao).Single, "lblNomeFiscal1").Text)
        fb.Close()
    End Sub

    <Fact>
    Public Sub Processos_SubcriterioQueVoltaAAtenderTiraONaoAtende()
        Dim g As Geral = Sessao(True)
        CriterioDeProcesso()
        Dim oFisc = NovaFiscalizacao()
        ' A process's sub-criterion answered Não Atende (2), then Atende (1); each time the user goes on to Histórico, which saves the group.
        For Each iResultado As Integer In {2, 1}
            Using c As New SaidaConsole
                g.AbrirFormBase(oFisc.nroIntFiscalizacao)
                Dim fb As Form = Application.OpenForms.OfType(Of frmBase).Last
                Dim tree As TreeView = CType(Ctl(fb, "treeMenu"), TreeView)
                ' The process node is found by key under "nodoProcessos" and then by its text.
                ' First throws if that process is not listed.
                Chama(fb, "TreeView1_AfterSelect", tree, New TreeViewEventArgs(tree.Nodes("nodoProcessos").Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "PRIMEIRO EMPLACAMENTO"), TreeViewAction.ByMouse))
                Dim gbx As Control = Ctl(Ctl(fb, "pnlControl").Controls.OfType(Of frmGeral).Single, "gbxGeral")
                ' Of the evaluation controls, the first one holding a sub-criterion association is
                ' used.
                Dim cmb As ComboBox = CType(Ctl(gbx.Controls.OfType(Of prTipoAvaliacaoPesquisa).First(Function(p) Campo(p, "m_subCriterioAssoc") IsNot Nothing), "cmbTipoAvaliacao"), ComboBox)
                ' Picks the first option whose result number equals the one for this pass. First
                ' throws if there is none.
                cmb.SelectedIndex = Enumerable.Range(0, cmb.Items.Count).First(Function(i) CInt(cmb.Items(i).NroIntTipoResultado) = iResultado)
                Chama(fb, "TreeView1_AfterSelect", tree, New TreeViewEventArgs(tree.Nodes.Find("nodoHistorico", True).First, TreeViewAction.ByMouse))
                fb.Close()
                Assert.False(c.Erros, c.Texto)
            End Using
        Next
        ' No sub-criterion fails any more: no evaluation is left at Não Atende.
        Dim avals = Servico().listaAvaliacoes(New FWS.fiscalizacaoED With {.nroIntFiscalizacao = oFisc.nroIntFiscalizacao, .nroIntFiscalizacaoSpecified = True})
        ' After the second pass, no evaluation of the inspection may be left with result 2.
        Assert.DoesNotContain(avals, Function(a) a.nroIntTipoResultado = 2)
    End Sub

    <Fact>
    Public Sub Destino_ApontamentoDoCriterio()
        Dim g As Geral = Sessao(True)
        Dim oFisc = NovaFiscalizacao()
        Dim sTexto As String = "Apontamento " & Sufixo()
        Dim lidos As New List(Of String)
        Using c As New SaidaConsole, d As New Dialogos(
                Sub(dlg)
                    ' frmDestinoSeleciona: a description and a destination type are required.
                    Dim botoes = CType(Ctl(dlg, "PrOkCancelarAjuda1"), prOkCancelarAjuda)
                    OK(botoes)
                    Dim cmb As ComboBox = CType(Ctl(dlg, "cmbTipoDestino"), ComboBox)
                    ' Picks the first destination type whose code is not 1.
                    cmb.SelectedIndex = Enumerable.Range(0, cmb.Items.Count).First(Function(i) CInt(cmb.Items(i).CodGddTipoDestino) <> 1)
                    Ctl(dlg, "txtTexto").Text = sTexto
                    ' The first OK, pressed with nothing filled in, gives the "Informe Descrição"
                    ' warning. This second OK is pressed after both fields are filled.
                    OK(botoes)
                    dlg.Close()
                End Sub,
                Sub(dlg)
                    ' The second handler records every destination description shown in the grid
                    ' when the dialog opens.
                    For Each r As DataGridViewRow In CType(Ctl(dlg, "dgvDestinos"), DataGridView).Rows
                        lidos.Add(CStr(r.Cells("descricao").Value))
                    Next
                    dlg.Close()
                End Sub)
            ' The destination control is taken from the same verification panel as the first
            ' criterion.
            Dim verif As frmVerificacoes = Verificacoes(g, oFisc.nroIntFiscalizacao)
            Dim destino As prDestino = Ctl(verif, "gbxVerificacoes").Controls.OfType(Of prDestino).First
            Clica(Ctl(destino, "btnDestino"))
            Assert.Contains("Informe Descrição", c.Texto)
            ' Opened again, the list comes back from the service.
            Clica(Ctl(destino, "btnDestino"))
            Assert.False(c.Erros, c.Texto)
        End Using
        ' The text saved through the first dialog must be among those read back in the second.
        Assert.Contains(sTexto, lidos)
    End Sub

    <Fact>
    Public Sub Historico_MostraItemGrupoECriterioDoApontamento()
        Dim g As Geral = Sessao(True)
        Dim sTexto As String = "Apontamento anterior " & Sufixo()
        ' An earlier, closed inspection of the same provider is given a destination with this
        ' text, so the new inspection's history has something to show.
        FiscalizacaoEncerrada(sApontamento:=sTexto)
        Dim oFisc = NovaFiscalizacao()
        Using c As New SaidaConsole
            g.AbrirFormBase(oFisc.nroIntFiscalizacao)
            Dim fb As Form = Application.OpenForms.OfType(Of frmBase).Last
            Dim tree As TreeView = CType(Ctl(fb, "treeMenu"), TreeView)
            Chama(fb, "TreeView1_AfterSelect", tree, New TreeViewEventArgs(tree.Nodes.Find("nodoHistorico", True).First, TreeViewAction.ByMouse))
            Dim hist As frmHistorico = Ctl(fb, "pnlControl").Controls.OfType(Of frmHistorico).Single
            ' Collects the text of every label in the history panel's group boxes.
            Dim linhas = hist.Controls.OfType(Of GroupBox).SelectMany(Function(b) b.Controls.OfType(Of Label)).Select(Function(l) l.Text).ToList
            ' Expected form: item, group, criterion and text. For example: "Item CRVA base/
            ' Verificações/ " then CriterioCRVA, ": " and the note text.
            Assert.Contains("Item CRVA base/ Verificações/ " & CriterioCRVA & ": " & sTexto, linhas)
            Assert.False(c.Erros, c.Texto)
            fb.Close()
        End Using
    End Sub

    <Fact>
    Public Sub HistoricoDaOrigem_BotaoHECopiaDoExpedienteTipo4()
        Dim g As Geral = Sessao(True)
        Dim sTexto As String = "Apontamento da origem " & Sufixo()
        Dim sExp As String = "2026/" & Sufixo()
        ' A type-4 expedient names the closed inspection as its origin. The second inspection's
        ' history button then shows that origin's notes.
        NovoExpediente(sExp, 4, FiscalizacaoEncerrada(sApontamento:=sTexto))
        ' The second inspection opened from the expedient through the forms.
        Dim n As Integer = AbreComExpediente(g, sExp).nroIntFiscalizacao
        Dim lidos As New List(Of String)
        Using c As New SaidaConsole, d As New Dialogos(
                Sub(dlg)
                    ' frmHistoricoFiscalizacaoLista (H): the origin's destinations of the criterion.
                    lidos.AddRange(dlg.Controls.OfType(Of GroupBox).SelectMany(Function(b) b.Controls.OfType(Of TextBox)).Select(Function(t) t.Text))
                    dlg.Close()
                End Sub,
                Sub(dlg)
                    ' frmDestinoSeleciona: copy from the history.
                    Clica(Ctl(dlg, "btnCopiar"))
                    lidos.Add(Ctl(dlg, "txtTexto").Text)
                    dlg.Close()
                End Sub)
            Dim gbx As Control = Ctl(Verificacoes(g, n), "gbxVerificacoes")
            Clica(Ctl(gbx.Controls.OfType(Of prHistorico).First, "btnHistorico"))
            Clica(Ctl(gbx.Controls.OfType(Of prDestino).First, "btnDestino"))
            Assert.False(c.Erros, c.Texto)
        End Using
        ' In order: the text seen in the history dialog, then the text copied into the destination
        ' dialog.
        Assert.Equal({sTexto, sTexto}, lidos)
    End Sub

    <Fact>
    Public Sub ExpedienteTipo4_RecusadoEnquantoPendenciaDaOrigemAVencer()
        Dim g As Geral = Sessao(True)
        Dim sExp As String = "2026/" & Sufixo()
        ' The origin's pending item has a limit date 30 days ahead, which the opening below must
        ' refuse.
        Dim oOrigem = FiscalizacaoEncerrada(sApontamento:="Pendência da origem", dLimite:=Date.Today.AddDays(30))
        Dim nExp As Integer = NovoExpediente(sExp, 4, oOrigem)
        Using c As New SaidaConsole
            ' AbreComExpediente returns Nothing because no inspection was opened.
            Assert.Null(AbreComExpediente(g, sExp))
            ' The refusal message names the origin by its codAnoSeq.
            Assert.Contains("porque a data limite da pendência da fiscalização " & oOrigem.codAnoSeq & " é maior que a data atual.", c.Texto)
        End Using
        ' Its origin one whose pendência's limit has passed: it opens.
        NovoExpediente(sExp, 4, FiscalizacaoEncerrada(sApontamento:="Pendência vencida", dLimite:=Date.Today.AddDays(-1)), nroInt:=nExp)
        ' With the limit past, the same expedient now opens an inspection.
        Assert.NotNull(AbreComExpediente(g, sExp))
    End Sub

    <Fact>
    Public Sub AlteraEquipeDaFiscalizacao()
        Dim g As Geral = Sessao(True)
        ' Its team before the change has one inspector, shown alone.
        Dim r = NovaFiscalizacao(EquipeDeUmFiscal())
        Using c As New SaidaConsole, d As New Dialogos(
                Sub(dlg)
                    Assert.Equal("Carla Dias", Ctl(dlg, "lblFiscal1").Text)
                    ' The blank entry is no team: the form warns and saves nothing.
                    Dim cmb As ComboBox = CType(Ctl(dlg, "cmbEquipeFiscais"), ComboBox)
                    ' The last entry of the team combo is taken to be the blank one.
                    cmb.SelectedIndex = cmb.Items.Count - 1
                    OK(CType(Ctl(dlg, "PrOkCancelarAjuda1"), prOkCancelarAjuda))
                    Assert.Contains("Selecione uma equipe.", c.Texto)
                    ' Choosing a real team by its text and pressing OK again stores the change.
                    Escolhe(cmb, "EQUIPE METRO")
                    OK(CType(Ctl(dlg, "PrOkCancelarAjuda1"), prOkCancelarAjuda))
                End Sub)
            ' As frmFiscalizacao's Editar does for the selected row.
            g.ShowForm(New frmAlteracaoFiscalizacao("A", r.nroIntFiscalizacao), True)
            Assert.Contains("Fiscalização alterada com sucesso.", d.Mensagens)
            Assert.False(c.Erros, c.Texto)
        End Using
        ' The stored team must now be 1.
        Assert.Equal(1, Consulta(r.nroIntFiscalizacao).nroIntEquipe)
    End Sub

    <Fact>
    Public Sub Conclusao_ExigeSPDEGrava()
        Dim g As Geral = Sessao(True)
        Dim oFisc = NovaFiscalizacao()
        Dim sSpd As String = Sufixo()
        Dim lidos As New List(Of String)
        Using c As New SaidaConsole, d As New Dialogos(
                Sub(dlg)
                    ' Save is first pressed with no SPD, giving the warning asserted below, and
                    ' then pressed again with both fields filled.
                    Clica(Ctl(dlg, "btnSalvar"))
                    Ctl(dlg, "prSPD").Text = sSpd
                    Ctl(dlg, "prDescricao").Text = "Concluida em teste"
                    Clica(Ctl(dlg, "btnSalvar"))
                    dlg.Close()
                End Sub,
                Sub(dlg)
                    ' The second handler reads both fields after the form is loaded again.
                    lidos.Add(Ctl(dlg, "prSPD").Text)
                    lidos.Add(Ctl(dlg, "prDescricao").Text)
                    dlg.Close()
                End Sub)
            ' As frmFiscalizacao's Conclusão does for the selected row; opened again, it shows what was saved.
            For i As Integer = 1 To 2
                Dim frm As New frmConclusao
                ' Only CarregaForm is called; the asserts after the loop show the dialog handlers
                ' have run by then.
                frm.CarregaForm(oFisc.nroIntFiscalizacao, oFisc.codAnoSeq, CRVA, "PORTO ALEGRE")
            Next
            Assert.Contains("Número do SPD é obrigatório.", c.Texto)
            Assert.Contains("Conclusão Salva com Sucesso.", c.Texto)
            Assert.False(c.Erros, c.Texto)
        End Using
        ' Reads back exactly what the first pass saved.
        Assert.Equal({sSpd, "Concluida em teste"}, lidos)
    End Sub

    <Fact>
    Public Sub Veiculos_DoCredenciadoComKmAtual()
        Dim g As Geral = Sessao(True)
        ' Seeds provider type 1, the type of CFC003, which the inspection below uses.
        GaranteCatalogo(1)
        Dim r = Servico().incluiFiscalizacaoCoordenador(New FWS.fiscalizacaoED With {
            .codGddTipoFiscalizacao = 1, .codGddTipoFiscalizacaoSpecified = True,
            .nroIntEquipe = 1, .nroIntEquipeSpecified = True,
            .tpCredenKgid213 = 1, .tpCredenKgid213Specified = True, .codClienteKgid200 = "CFC003"})
        Using c As New SaidaConsole
            g.AbrirFormBase(r.nroIntFiscalizacao)
            Dim fb As Form = Application.OpenForms.OfType(Of frmBase).Last
            Dim tree As TreeView = CType(Ctl(fb, "treeMenu"), TreeView)
            ' Selecting the Veículos node fills the panel with frmVeiculos.
            Chama(fb, "TreeView1_AfterSelect", tree, New TreeViewEventArgs(tree.Nodes.Find("nodoVeiculos", True).First, TreeViewAction.ByMouse))
            Dim veic As frmVeiculos = Ctl(fb, "pnlControl").Controls.OfType(Of frmVeiculos).Single
            Dim dgv As DataGridView = CType(Ctl(veic, "dgvVinculados"), DataGridView)
            Assert.True(dgv.Columns("KmAtual").Visible)
            ' The vehicle row is found by plate. Single throws if it appears zero times or more
            ' than once.
            Dim linha = dgv.Rows.Cast(Of DataGridViewRow).Single(Function(x) CStr(x.Cells("placa").Value) = "ABC1D23")
            ' The km value shown must be the one stored for that plate.
            Assert.Equal(45000, CInt(linha.Cells("KmAtual").Value))
            Assert.False(c.Erros, c.Texto)
            fb.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Fotos_FechaSemLinhaSelecionadaGravaAMarcaDoRelatorio()
        Dim g As Geral = Sessao(True)
        Dim oFisc = NovaFiscalizacao()
        ' The photo is attached to the inspection's first listed evaluation.
        Dim iAval As Integer = Servico().listaAvaliacoes(New FWS.fiscalizacaoED With {.nroIntFiscalizacao = oFisc.nroIntFiscalizacao, .nroIntFiscalizacaoSpecified = True})(0).nroIntAvaliacao
        ' The photo starts marked for the report, with indRelatorio "S".
        ServicoOnline().incluiMidiaCoordenador(New FiscalizacaoOnlineWS.midiaED With {.nroIntAvaliacao = iAval, .nroIntAvaliacaoSpecified = True,
            .nroIntFiscalizacao = oFisc.nroIntFiscalizacao, .nroIntFiscalizacaoSpecified = True, .codGddTipoMidia = 1, .codGddTipoMidiaSpecified = True,
            .caminhoArquivo = "C:\fotos\", .nomeArquivo = "foto.jpg", .indRelatorio = "S"})
        ' The photo's report tick taken off, no row selected, then the form closed: the change is saved.
        Using c As New SaidaConsole
            ' Opened for that evaluation, captioned with the seeded criterion's description.
            Dim frm As New frmSelecionaImagem(iAval, CriterioCRVA, oFisc.nroIntFiscalizacao, True)
            frm.Show()
            Dim dgv As DataGridView = CType(Ctl(frm, "dgvMidia"), DataGridView)
            ' Clearing the selection covers the case where the form closes with no row selected.
            dgv.ClearSelection()
            ' Untick the report column of the first row.
            dgv.Item("relatorio", 0).Value = False
            ' Closing the form must store the unticked value.
            frm.Close()
            Assert.False(c.Erros, c.Texto)
        End Using
        Dim wsMidia As New PRCAFLIB.MidiaWS.MidiaRNImplClient(PRCAFLIB.CCafGen.GetBind, PRCAFLIB.CCafGen.GetEndpointAddress("Midia"))
        ' Assert.Single requires exactly one photo for the evaluation, and its report mark must
        ' now be "N".
        Assert.Equal("N", Assert.Single(wsMidia.lista(New PRCAFLIB.MidiaWS.midiaED With {.nroIntAvaliacao = iAval, .nroIntAvaliacaoSpecified = True}, New PRCAFLIB.MidiaWS.propriedadesLista)).indRelatorio)
    End Sub

    <Fact>
    Public Sub AbreNaoProgramadaComExpedienteTipo2_UmaFiscalizacao()
        Dim sExp As String = "2026/" & Sufixo()
        NovoExpediente(sExp, 2)
        ' A type-2 expedient opens an unprogrammed inspection, type 2.
        Assert.Equal(2, AbreComExpediente(Sessao(True), sExp).codGddTipoFiscalizacao)
        ' Two adjacent expedients checked: one inspection of both, and both rows leave the list.
        NovoExpediente(sExp & "1", 2)
        NovoExpediente(sExp & "2", 2)
        Assert.NotNull(AbreComExpediente(Sessao(True), sExp & "1", sExp & "2"))
    End Sub

    <Fact>
    Public Sub AbreProgramada_PerguntaSeHaExpedienteComplementarDistribuido()
        Dim g As Geral = Sessao(True)
        GaranteCatalogo()
        Dim f As Form = Abre(g, "mnuFiscalizacao")
        ' CRVA001 with a distributed OF/OS (type 2): no question; with a distributed Fiscalização Complementar (type 4): asked.
        For Each iTipo As Integer In {2, 4}
            ' Each pass adds one expedient of the given type for CRVA001, distributed to team 1.
            NovoExpediente("2026/" & Sufixo(), iTipo)
            Using d As New Dialogos(
                    Sub(dlg)
                        AbreComUm(dlg, "nroIntCredenciado", CRVA)
                        dlg.Close()
                    End Sub,
                    Sub(dlg) dlg.Close(),
                    Sub(dlg) OK(CType(Ctl(dlg, "PrOkCancelarAjuda1"), prOkCancelarAjuda)))
                Clica(CType(Ctl(f, "prLista"), prLista), "btnNovaProgramada")
                ' The question about a complementary expedient must appear only in the pass with
                ' type 4, and never in the type-2 pass.
                Assert.Equal(iTipo = 4, d.Mensagens.Any(Function(m) m.StartsWith("Existe expediente de fiscalização complementar distribuído ou a distribuir")))
            End Using
        Next
        f.Close()
    End Sub

    <Fact>
    Public Sub Complementos_ExcluiTodosOsSelecionados()
        Dim g As Geral = Sessao(True)
        ' The complements are attached to an inspection that has already been closed.
        Dim oFisc = FiscalizacaoEncerrada()
        ' Two complements of the inspection closed today, as an inspector (not a coordinator) includes them.
        Dim ws As New ComplementacaoFiscalizacaoWS.ComplementacaoFiscRNImplClient(PRCAFLIB.CCafGen.GetBind, PRCAFLIB.CCafGen.GetEndpointAddress("ComplementacaoFisc"))
        Dim oCompl As New ComplementacaoFiscalizacaoWS.complementacaoFiscED With {.nroIntFiscalizacao = oFisc.nroIntFiscalizacao, .nroIntFiscalizacaoSpecified = True, .observacao = "Complemento"}
        ws.inclui(oCompl)
        ' The same ED is included twice, giving two complements.
        ws.inclui(oCompl)
        ' Made as frmFiscalizacao's Complementar makes it (shown modeless here); both rows selected, Excluir, confirmed.
        Using c As New SaidaConsole, d As New Dialogos()
            Dim f As New frmComplementacaoFiscalizacaoLista(oFisc.nroIntFiscalizacao, oFisc.codAnoSeq)
            g.ShowForm(f)
            Dim pr As prLista = CType(Ctl(f, "PrLista"), prLista)
            ' Selects both rows, indexes 0 and 1.
            pr.SelecionarLinha(0, 1)
            Clica(pr, "btnExcluir")
            Assert.Contains("Registros excluídos com sucesso!", c.Texto)
            Assert.False(c.Erros, c.Texto)
            ' The list must be empty afterwards. This holds because the fresh inspection had only
            ' the two complements made above.
            Assert.Equal(0, pr.ContaItens)
            f.Close()
        End Using
    End Sub

End Class
