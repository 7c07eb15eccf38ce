' Lists the complementary records attached to one inspection and lets the user add, view, delete
' or print them through a list control's menu. The constructor loads the inspection from a web
' service, derives two day-window flags from its online load date or, failing that, its closing
' date, and then fills the list. PopulaLista reloads the records from a second service and notes
' whether any was included by a coordinator. The menu-enabling handler combines permissions, the
' item count and these flags. Adding (when confirmed with OK) and deleting both end by calling
' PopulaLista again.
Imports TELLEREN.ComplementacaoFiscalizacaoWS
Imports PRCAFLIB.FiscalizacaoWS

Public Class frmComplementacaoFiscalizacaoLista
    Private mlNroIntFiscalizacao As Long
    Private mbOK As Boolean
    ''' <summary>
    ''' Shared by PopulaLista and BtnExcluir; each closes the current client and assigns a fresh one
    ''' before calling the service.
    ''' </summary>
    Private ComplementacaoFiscWS As ComplementacaoFiscalizacaoWS.ComplementacaoFiscRNImplClient
    ''' <summary>
    ''' Filter reused by every PopulaLista call; BtnExcluir declares its own local of the same name,
    ''' so deletions never touch this one.
    ''' </summary>
    Private ComplementacaoFiscED As New ComplementacaoFiscalizacaoWS.complementacaoFiscED
    Private listaComplementacaoFiscED() As ComplementacaoFiscalizacaoWS.complementacaoFiscED
    Private prop As New ComplementacaoFiscalizacaoWS.propriedadesLista

    ''' <summary>
    ''' True when the reference date is within 7 days of today, in either direction; it is the only
    ''' gate that can enable deletion.
    ''' </summary>
    Private bMenor7Dias As Boolean
    Private bEntre7e30Dias As Boolean
    ''' <summary>
    ''' Recomputed on each PopulaLista; blocks deletion of the whole list when set.
    ''' </summary>
    Private binclusaoCoordenador As Boolean
    Private mFiscalizacaoED As PRCAFLIB.FiscalizacaoWS.fiscalizacaoED
    Public Sub New(ByVal nroIntFiscalizacao As Long, ByVal seqCod As String)

        ' Created before the Try so the Finally block can close it whether or not the lookup
        ' succeeds.
        Dim mFiscalizacaoWS As New PRCAFLIB.FiscalizacaoWS.FiscalizacaoRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("Fiscalizacao"))

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Try
            mbOK = False
            mlNroIntFiscalizacao = nroIntFiscalizacao
            Me.Text = "Complemento de Fiscalização [" & seqCod & "]"

            mFiscalizacaoED = New PRCAFLIB.FiscalizacaoWS.fiscalizacaoED
            mFiscalizacaoED.nroIntFiscalizacao = mlNroIntFiscalizacao
            mFiscalizacaoED.nroIntFiscalizacaoSpecified = True

            Modulo.gSubSetaDadosSessao(mFiscalizacaoWS)
            mFiscalizacaoED = mFiscalizacaoWS.consulta(mFiscalizacaoED)


            If mFiscalizacaoED.dthCargaOnlineSpecified Then
                ' The online load date wins over the closing date. Example: a load 10 days ago
                ' gives a difference of -10 and an absolute value of 10, so bMenor7Dias is False
                ' and bEntre7e30Dias is True. If neither date is specified, both flags keep their
                ' default False.
                bMenor7Dias = Math.Abs(DateDiff(DateInterval.Day, Date.Today, mFiscalizacaoED.dthCargaOnline)) <= 7
                bEntre7e30Dias = Not bMenor7Dias And Math.Abs(DateDiff(DateInterval.Day, Date.Today, mFiscalizacaoED.dthCargaOnline)) <= 30
            ElseIf mFiscalizacaoED.dthEncerramentoSpecified Then
                bMenor7Dias = Math.Abs(DateDiff(DateInterval.Day, Date.Today, mFiscalizacaoED.dthEncerramento)) <= 7
                bEntre7e30Dias = Not bMenor7Dias And Math.Abs(DateDiff(DateInterval.Day, Date.Today, mFiscalizacaoED.dthEncerramento)) <= 30
            End If


            ' The flags must be set first, because PopulaLista can call the menu handler, which
            ' reads bMenor7Dias.
            Call PopulaLista()

        Catch ex As Exception
            ' Wraps the failure and rethrows it, so the caller that builds the form receives the
            ' error.
            Throw New Exception("frmComplementacaoFiscalizacaoLista.New.", ex)
        Finally
            FechaCliente(mFiscalizacaoWS)
        End Try
    End Sub

    Private Sub BtnNovo()
        Try
            ' Opens the form in inclusion mode with record number 0, passing the 7–30 day flag
            ' along.
            Dim foComplFiscal As New frmComplementacaoFiscalizacao(mlNroIntFiscalizacao, True, 0, bEntre7e30Dias)

            foComplFiscal.Text = "Incluir Complementação Fiscalização"
            goGeral.ShowForm(foComplFiscal, True)
            ' The list is only reloaded when the dialog is confirmed.
            If foComplFiscal.DialogResult = Windows.Forms.DialogResult.OK Then
                PopulaLista()
            End If
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu erro ao incluir complementação de fiscalização.", ex)
        End Try
    End Sub

    Private Sub PopulaLista()
        Try
            ' Reset before reloading, so a deleted coordinator entry does not keep blocking
            ' deletion.
            binclusaoCoordenador = False

            PrLista.LimpaLista()

            ComplementacaoFiscED.nroIntFiscalizacao = Me.mlNroIntFiscalizacao
            ComplementacaoFiscED.nroIntFiscalizacaoSpecified = True

            FechaCliente(ComplementacaoFiscWS)
            ComplementacaoFiscWS = New ComplementacaoFiscalizacaoWS.ComplementacaoFiscRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("ComplementacaoFisc"))
            Modulo.gSubSetaDadosSessao(ComplementacaoFiscWS)

            listaComplementacaoFiscED = ComplementacaoFiscWS.lista(ComplementacaoFiscED, prop)

            If Not listaComplementacaoFiscED Is Nothing Then
                For x As Integer = 0 To listaComplementacaoFiscED.Length - 1
                    PrLista.AddElemento(listaComplementacaoFiscED(x), True)

                    ' A single record with inclusaoCoordenador = 1 is enough to set the flag.
                    If listaComplementacaoFiscED(x).inclusaoCoordenador = 1 Then
                        binclusaoCoordenador = True
                    End If
                Next

                PrLista.AjustaColunas()
            Else
                ' When the service returns Nothing, the menu state is recomputed directly in this
                ' branch.
                PrLista_HabilitaItensMenuLista()
            End If
        Catch ex As Exception
            Throw New Exception("frmComplementacaoFiscalizacaoLista.PopulaLista", ex)
        End Try
    End Sub

    Private Sub BtnExcluir()
        Dim ComplementacaoFiscED As New ComplementacaoFiscalizacaoWS.complementacaoFiscED
        ' Client setup happens outside the Try, so a failure here goes to the handler in
        ' PrLista_MenuClick instead of the local one.
        FechaCliente(ComplementacaoFiscWS)
        ComplementacaoFiscWS = New ComplementacaoFiscalizacaoWS.ComplementacaoFiscRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("ComplementacaoFisc"))

        Modulo.gSubSetaDadosSessao(ComplementacaoFiscWS)

        Try
            If PrLista.LinhasSelecionadas.Count = 0 Then
                goGeral.FunGen.Aviso("Selecione um registro")
            Else
                Dim resposta As DialogResult

                resposta = CType(MsgBox("Deseja excluir os registros selecionados?", MsgBoxStyle.YesNo), DialogResult)

                If resposta = Windows.Forms.DialogResult.Yes Then
                    ' One exclui call is made per selected row. If a call throws, the rows already
                    ' deleted stay deleted, the loop stops, and the refresh below is skipped.
                    For i As Integer = 0 To PrLista.LinhasSelecionadas.Count - 1
                        ComplementacaoFiscED.nroIntComplementacaoFisc = PrLista.ItemED(PrLista.LinhasSelecionadas(i).Index).NroIntComplementacaoFisc
                        ComplementacaoFiscED.nroIntComplementacaoFiscSpecified = True

                        ComplementacaoFiscWS.exclui(ComplementacaoFiscED)
                    Next
                    goGeral.FunGen.Aviso("Registros excluídos com sucesso!")
                End If
            End If

            ' Runs even when nothing was selected or the user answered No.
            Call PopulaLista()
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao excluir o registro.", ex)
        End Try
    End Sub

    Private Sub BtnDetalhes()
        Try
            With PrLista.ItemEDSelecionado
                ' Opens the selected record in view mode, with both flags False.
                Dim foComplFiscal As New frmComplementacaoFiscalizacao(.NroIntFiscalizacao, False, .NroIntComplementacaoFisc, False)
                foComplFiscal.Text = "Detalhes Complementação Fiscalização"
                goGeral.ShowForm(foComplFiscal, True)
            End With

        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu erro ao editar complementação de fiscalização.", ex)
        End Try
    End Sub

    Private Sub BtnImprimirRel()
        Try
            Dim eFiscalPdf As New FiscalizacaoPdfED
            Dim bFiscalPdf As New FiscalizacaoPdfBD
            Dim sArquivo As String = ""

            eFiscalPdf = bFiscalPdf.Consulta(mlNroIntFiscalizacao, enTipoRelatorio.Complementacao)

            If Not eFiscalPdf Is Nothing Then 'Se o pdf da complementação existir, mandar para tela assim não ter discrepancias
                Dim rPdf As New FiscalizacaoPdfRN
                rPdf.ExibirPDF(PrLista.ItemEDSelecionado.nroIntFiscalizacao, enTipoRelatorio.Complementacao)
            Else
                ' With no stored PDF, the report is built from the inspection loaded in the
                ' constructor, using its codAnoSeq.
                Modulo.MontaRelatorioComplementacao(mlNroIntFiscalizacao, mFiscalizacaoED.codAnoSeq, True)
            End If
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub

    Private Sub PrLista_HabilitaItensMenuLista() Handles PrLista.HabilitaItensMenuLista
        Me.PrLista.ItemMenu("btnNovo").Enabled = PossuiPerm("CAF", "COMPL-FISC", "I") Or
            PossuiPerm("CAF", "COMPL-FISC", "IC")
        Me.PrLista.ItemMenu("btnDetalhes").Enabled = Me.PrLista.ContaItens > 0 And PossuiPerm("CAF", "COMPL-FISC", "C")
        Me.PrLista.ItemMenu("btnImprimirRel").Enabled = Me.PrLista.ContaItens > 0 And PossuiPerm("CAF", "COMPL-FISC", "C")

        ' Disabled by default. It is enabled only inside the 7-day window, with items present,
        ' with the E permission and with no coordinator-included record.
        Me.PrLista.ItemMenu("btnExcluir").Enabled = False
        If bMenor7Dias Then Me.PrLista.ItemMenu("btnExcluir").Enabled = Me.PrLista.ContaItens > 0 And PossuiPerm("CAF", "COMPL-FISC", "E") And (Not binclusaoCoordenador)

    End Sub

    ''' <summary>
    ''' Dispatches on the menu item key; any key not listed is ignored.
    ''' </summary>
    Private Sub PrLista_MenuClick(ByRef texto As String) Handles PrLista.MenuClick
        Try
            Select Case texto
                Case "btnNovo"
                    Call BtnNovo()
                Case "btnExcluir"
                    Call BtnExcluir()
                Case "btnDetalhes"
                    Call BtnDetalhes()
                Case "btnImprimirRel"
                    Call BtnImprimirRel()
            End Select
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub
End Class

''' <summary>
''' Report types of the stored inspection PDFs (tpRelatorio) this list reads.
''' </summary>
Public Enum enTipoRelatorio
    ''' <summary>
    ''' Passed to FiscalizacaoPdfBD.Consulta and FiscalizacaoPdfRN.ExibirPDF to select the
    ''' complementation report.
    ''' </summary>
    Complementacao = 7
End Enum
