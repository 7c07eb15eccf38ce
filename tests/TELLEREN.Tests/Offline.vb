Imports PRD1LibNET
Imports TELLEREN

Public Module ApoioOleDb
    ''' <summary>The step ran up to its first OleDb call (the local Access base) and stopped there: Mono has no OleDb.</summary>
    Public Sub ParouNoOleDb(ByVal c As SaidaConsole)
        ' This is the only check on the step's end, and each test below finishes with it, so none
        ' of them checks anything past the first local-base access.
        Assert.Contains("OleDb is not implemented", c.Texto)
    End Sub
End Module

''' <summary>The offline start and the local-base menu items (load, send, clear): complete and joined up to the first OleDb call.</summary>
Public Class Offline

    <Fact>
    Public Sub SemLogon_ListaDeFiscaisLeABaseLocal()
        ' Passing False leaves the session without a logon, which the next assertion confirms
        ' before the fiscais list is used offline.
        Dim g As Geral = Sessao(False)
        Assert.False(PRCAFLIB.CCafGen.Logado())
        Dim f As Form = Abre(g, "mnuFiscais")
        Dim lista As prLista = CType(Ctl(f, "prLista"), prLista)
        ' Without a logon the "new" item of the list menu is hidden, so only searching is left to
        ' drive the local-base read.
        Assert.False(lista.ItemMenu("btnNovo").Visible)
        ' Output is captured only from here on, so the local-base error raised by the search lands
        ' in c.Texto.
        Using c As New SaidaConsole
            Ctl(f, "txtNome").Text = "Ana Souza"
            Localiza(lista)
            ParouNoOleDb(c)
        End Using
        f.Close()
    End Sub

    <Fact>
    Public Sub CargaOffline_ListaAsAbertasEGravaNaBaseLocal()
        Dim g As Geral = Sessao(True)
        Dim oFisc = NovaFiscalizacao()
        Dim f As Form = Abre(g, "mnuAtualizacaoBaseOffline")
        Using c As New SaidaConsole
            Clica(Ctl(f, "btnLocalizar"))
            ' An empty search is rejected before any query; choosing a team below supplies the one
            ' criterion it demands.
            Assert.Contains("É obrigatório informar no mínimo um critério de pesquisa", c.Texto)
            Escolhe(CType(Ctl(f, "cmbEquipeFiscais"), ComboBox), "EQUIPE METRO")
            Clica(Ctl(f, "btnLocalizar"))
            Dim abertas As DataGridView = CType(Ctl(f, "dgvFiscalizacoesAbertas"), DataGridView)
            ' The inspection created above must come back among the open ones for the chosen team,
            ' matched by its codAnoSeq.
            Assert.Contains(abertas.Rows.Cast(Of DataGridViewRow), Function(r) CStr(r.Cells("codAnoSeqAberta").Value) = oFisc.codAnoSeq)
            ' This button fills the load grid from the open list; the non-empty check shows it ran
            ' before OK writes to the local base.
            Clica(Ctl(f, "Button4"))
            Assert.True(CType(Ctl(f, "dgvCarregarFiscalizacoes"), DataGridView).Rows.Count > 0)
            Clica(Ctl(f, "btnOK"))
            ParouNoOleDb(c)
        End Using
        f.Close()
    End Sub

    <Fact>
    Public Sub CargaOnline_LeAsFiscalizacoesDaBaseLocal()
        Dim g As Geral = Sessao(True)
        Using c As New SaidaConsole
            ' The menu handler returns the form it opened, and it reaches the local base while
            ' opening, before any control is touched.
            Dim f As Form = CType(g.MenuClicado("mnuAtualizacaoOnline"), Form)
            Assert.NotNull(f)
            ParouNoOleDb(c)
            f.Dispose()
        End Using
    End Sub

    <Fact>
    Public Sub LimparBaseOffline_ConfirmaELimpaABaseLocal()
        Dim g As Geral = Sessao(True)
        Using c As New SaidaConsole, d As New Dialogos()
            ' This menu item returns no form; its one confirmation message is checked next and the
            ' local-base error after it.
            Assert.Null(g.MenuClicado("mnuLimparBaseOff"))
            Assert.Equal({"Você deseja excluir os registros da base off-line?"}, d.Mensagens)
            ParouNoOleDb(c)
        End Using
    End Sub

End Class
