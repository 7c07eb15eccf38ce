''' <summary>
''' Dialog for viewing and editing the conclusion of one fiscalization, which consists of an SPD
''' number and a description text. CarregaForm stores the fiscalization context in the form's fields
''' and asks the ConclusaoFiscalizacao web service for an existing conclusion to prefill the fields.
''' It then shows the form modally. Saving and PDF generation both run ValidarConclusao first, then
''' reuse those stored fields, so CarregaForm must be the entry point.
''' </summary>
Public Class frmConclusao

    Private msCreden As String
    Private msCidade As String
    Private msSeqCodFisc As String
    Private miNroIntFisc As Integer

    Public Function CarregaForm(ByVal iNroIntFisc As Integer, ByVal sSeqCodFisc As String, ByVal sCreden As String, ByVal sCidade As String) As Boolean

        Dim wcf As ConclusaoFiscalizacaoWS.ConclusaoFiscalizacaoRNImplClient = Nothing
        Try

            Me.Text = "Conclusão da Fiscalização " & sSeqCodFisc

            msSeqCodFisc = sSeqCodFisc
            msCreden = sCreden
            msCidade = sCidade
            miNroIntFisc = iNroIntFisc
            prCredenciado.Text = msCreden
            prCidade.Text = msCidade

            ' A new service client is created for each operation, and it is closed again in
            ' Finally.
            wcf = New ConclusaoFiscalizacaoWS.ConclusaoFiscalizacaoRNImplClient(PRCAFLIB.CCafGen.GetBind, PRCAFLIB.CCafGen.GetEndpointAddress("ConclusaoFiscalizacao"))
            PRCAFLIB.CCafGen.gSubSetaDadosSessao(wcf)

            Dim ed As New ConclusaoFiscalizacaoWS.conclusaoFiscalizacaoED
            With ed
                ' The Specified flag must be set, or the serialized request omits the integer
                ' field.
                .nroIntFiscalizacaoSpecified = True
                .nroIntFiscalizacao = miNroIntFisc
            End With
            Dim ListaConc = wcf.consultaPorNroIntFiscalizacao(ed)
            ' The client is closed before the modal dialog opens, so no connection stays open
            ' while the user edits.
            FechaCliente(wcf)

            ' When no conclusion exists yet, both fields stay blank for a new entry.
            If ListaConc IsNot Nothing Then
                prSPD.Text = ListaConc.nroSpd
                prDescricao.Text = ListaConc.texto
            End If

            ' This call blocks until the form is closed; if an exception occurs before it, the
            ' function falls through to its default value, False.
            Me.ShowDialog()

            Return True

        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        Finally
            FechaCliente(wcf)
        End Try

    End Function

    Private Sub btnSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvar.Click
        Try

            If ValidarConclusao() Then
                Salvar()
            End If

        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub

    Private Sub btnFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        Me.Close()
    End Sub

    Private Sub btnGerarPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGerarPDF.Click

        Try

            If ValidarConclusao() Then

                Dim sNomeArq As String = ""
                ' For example, miNroIntFisc 123 gives "~CAFRelFiscConc-123.pdf" in the temp
                ' folder; any earlier copy is deleted first.
                sNomeArq = PRCAFLIB.CCafGen.PastaTemp() & "~CAFRelFiscConc-" & miNroIntFisc & ".pdf"
                If IO.File.Exists(sNomeArq) Then
                    Kill(sNomeArq)
                End If

                MontaRelatorioConclusao(msCreden, msCidade, prSPD.TextMask, prDescricao.Text, msSeqCodFisc, miNroIntFisc, sNomeArq)
            End If

        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try

    End Sub

    Private Sub Salvar()
        Dim wcf As ConclusaoFiscalizacaoWS.ConclusaoFiscalizacaoRNImplClient = Nothing
        Try

            wcf = New ConclusaoFiscalizacaoWS.ConclusaoFiscalizacaoRNImplClient(PRCAFLIB.CCafGen.GetBind, PRCAFLIB.CCafGen.GetEndpointAddress("ConclusaoFiscalizacao"))
            PRCAFLIB.CCafGen.gSubSetaDadosSessao(wcf)

            Dim ed As New ConclusaoFiscalizacaoWS.conclusaoFiscalizacaoED
            With ed
                .nroIntFiscalizacaoSpecified = True
                .nroIntFiscalizacao = miNroIntFisc
                .nroSpd = prSPD.TextMask
                .texto = prDescricao.Text.Trim
            End With
            Dim ListaConc = wcf.salva(ed)
            ' The success message appears only when the service returns a conclusion with a
            ' positive id; any other result is silent.
            If ListaConc IsNot Nothing AndAlso ListaConc.nroIntConclusaoFiscalizacao > 0 Then
                goGeral.FunGen.Aviso("Conclusão Salva com Sucesso.", prSPD)
            End If

        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        Finally
            FechaCliente(wcf)
        End Try

    End Sub

    Private Function ValidarConclusao() As Boolean

        Try

            ' Only the SPD number is required, and the description may be empty.
            If prSPD.TextMask.Trim = String.Empty Then
                goGeral.FunGen.Aviso("Número do SPD é obrigatório.", prSPD)
                Return False
            End If

            Return True

        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try

    End Function

End Class
