Imports PRCAFLIB

''' <summary>
''' Asks for the code of one inspection and shows one of its reports. The integer given by the menu
''' is the report type of the stored PDFs: 2 internal procedure, 3 inspection report, 4 possible
''' infractions, 5 notification, 6 forwarding to internal affairs, 7 complement, 8 conclusion.
''' </summary>
Public Class frmSelecionaFiscalizacao

    ''' <summary>
    ''' This is the report type from the constructor. The OK handler uses it to choose between
    ''' building the report now and showing a stored PDF, and it is also the type passed to
    ''' ExibirPDF.
    ''' </summary>
    Private miTpRelatorio As Integer

    Public Sub New(ByVal iTpRelatorio As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        miTpRelatorio = iTpRelatorio

        ' Any value outside 2 to 8 keeps the title set in the designer.
        Select Case iTpRelatorio
            Case 2
                Me.Text = "Relatório de Procedimento Interno de Fiscalização"
            Case 3
                Me.Text = "Relatório de Fiscalização"
            Case 4
                Me.Text = "Relatório de Possíveis Infrações"
            Case 5
                Me.Text = "Relatório de Notificação"
            Case 6
                Me.Text = "Relatório de Encaminhamento à Corregedoria"
            Case 7
                Me.Text = "Relatório de Complementação"
            Case 8
                Me.Text = "Relatório de Conclusão de Fiscalização"
        End Select

    End Sub

    ''' <summary>
    ''' The handler resolves the typed code to the inspection's internal number and situation, then
    ''' either builds the report or shows the stored PDF. The status label is visible only while
    ''' this runs.
    ''' </summary>
    Private Sub PrOkCancelarAjuda1_OKClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrOkCancelarAjuda1.OKClick

        Dim sCodigo As String = Trim(txtCodFiscalizacao.Text)
        Dim iNroIntFiscalizacao As Integer = 0
        Dim iSituacao As Integer = 0

        Try
            ' The code is trimmed first, so a field holding only spaces is rejected before any
            ' lookup.
            If sCodigo.Equals("") Then
                goGeral.FunGen.Aviso("Informe o código da fiscalização.", Nothing)
                Exit Sub
            End If

            ' Refresh paints the label now, because the lookup and the report building below run
            ' on this thread before the form could repaint.
            lblStatus.Text = "Montando Relatório..."
            lblStatus.Visible = True
            lblStatus.Refresh()

            ' When logged in, the web service is searched; otherwise the local store is used.
            If Logado() Then
                Dim ws As New PRCAFLIB.FiscalizacaoWS.FiscalizacaoRNImplClient(GetBind, GetEndpointAddress("Fiscalizacao"))
                gSubSetaDadosSessao(ws)
                Dim ed As New PRCAFLIB.FiscalizacaoWS.fiscalizacaoED()
                Dim p As New PRCAFLIB.FiscalizacaoWS.propriedadesLista()
                Dim eds As PRCAFLIB.FiscalizacaoWS.fiscalizacaoED()

                ed.codAnoSeq = sCodigo
                eds = ws.pesquisaFiscalizacao(ed, p)

                ' Only the first record of the reply is used.
                If Not eds Is Nothing AndAlso eds.Length > 0 Then
                    iNroIntFiscalizacao = eds(0).nroIntFiscalizacao
                    iSituacao = eds(0).codGddSituacaoFiscaliz
                End If
            Else
                Dim oFiscalizacaoRN As New FiscalizacaoRN

                ' Every local inspection is listed and compared by its trimmed code. The loop does
                ' not stop at a match, so with duplicate codes the last one wins.
                For Each oFiscalizacaoED As FiscalizacaoED In oFiscalizacaoRN.ListaFiscalizacoes(New List(Of CriteriosBusca))
                    If Trim(oFiscalizacaoED.SeqCodFisc).Equals(sCodigo) Then
                        iNroIntFiscalizacao = oFiscalizacaoED.NroIntFiscalizacao
                        iSituacao = oFiscalizacaoED.CodGddSituacaoFiscaliz
                    End If
                Next
            End If

            ' Both lookups leave zero here when no inspection matched.
            If iNroIntFiscalizacao = 0 Then
                goGeral.FunGen.Aviso("Fiscalização " & sCodigo & " não encontrada.", Nothing)
                Exit Sub
            End If

            ' As in frmIdentificacao, reports 2 to 4 of an inspection not yet closed (situations 3
            ' and 6) are built now; every other report is the PDF stored when it was produced.
            If miTpRelatorio <= 4 And iSituacao <> 3 And iSituacao <> 6 Then
                Select Case miTpRelatorio
                    Case 2
                        If Logado() Then
                            MontaRelatorioProcIntOnLine(iNroIntFiscalizacao)
                        Else
                            MontaRelatorioProcInt(iNroIntFiscalizacao)
                        End If
                    Case 3
                        If Logado() Then
                            MontaRelatorioFiscalizacaoOnLine(iNroIntFiscalizacao)
                        Else
                            MontaRelatorioFiscalizacao(iNroIntFiscalizacao, "", "", "S")
                        End If
                    Case 4
                        If Logado() Then
                            MontaRelatorioPossiveisInfracoesOn(iNroIntFiscalizacao)
                        Else
                            MontaRelatorioPossiveisInfracoesOff(iNroIntFiscalizacao, "", "", "S", "")
                        End If
                End Select
            Else
                ' This branch is reached by types 5 to 8 always, and by types 2 to 4 when the
                ' situation is 3 or 6. For example, type 3 with situation 6 shows the stored PDF,
                ' while type 3 with situation 1 is built above.
                Dim rpFiscal As New FiscalizacaoPdfRN
                rpFiscal.ExibirPDF(iNroIntFiscalizacao, miTpRelatorio)
            End If

        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao gerar o relatório.", ex)
        Finally
            ' Finally also runs on the not-found exit, so the label shown earlier is always hidden
            ' again.
            lblStatus.Visible = False
            lblStatus.Text = String.Empty
        End Try

    End Sub

End Class
