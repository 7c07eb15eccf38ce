' Dialog that asks the region service to generate regions for the next calendar year, sending
' along a reference year the user picks. The constructor fills the reference-year combo from the
' service and then shows itself modally, so creating the form blocks until it closes. On OK, the
' handler checks that the target year has no regions yet, asks for confirmation and calls the
' generation. Each method opens its own service client and closes it in its Finally block.
Imports TELLEREN.RegiaoWS
Imports PRD1LibNET.CFunGen
Imports PRCAFLIB

Public Class frmGerarRegioes

#Region " Construtores e Destrutores "

    Sub New()
        MyBase.New()

        ' This method is required by the Windows Form Designer.
        InitializeComponent()

        Dim regiaoRN As RegiaoRNImplClient = Nothing

        Try
            ' The target year is always the current year plus one. The OK handler recomputes it
            ' the same way and does not read this label.
            lblAno.Text = (Date.Now.Year + 1)

            ' The client is built from the shared binding and the "Regiao" endpoint, and it gets
            ' the session data before any call.
            regiaoRN = New RegiaoRNImplClient(CCafGen.GetBind(), CCafGen.GetEndpointAddress("Regiao"))
            CCafGen.gSubSetaDadosSessao(regiaoRN)
            Dim regiaoED As New RegiaoWS.regiaoED

            Dim arrAnoReferencia() As Integer

            arrAnoReferencia = regiaoRN.listaAnoReferencia(regiaoED)
            If Not arrAnoReferencia Is Nothing Then
                cmbAnoReferencia.Sorted = True
                cmbAnoReferencia.DataSource = regiaoRN.listaAnoReferencia(regiaoED)
                ' An index of -1 leaves no year chosen, so the user has to pick one before
                ' confirming.
                cmbAnoReferencia.SelectedIndex = -1
            End If

            ' ShowDialog runs inside the constructor, so the Finally below closes the client only
            ' after the dialog has been dismissed.
            Me.ShowDialog()

        Catch ex As Exception
            TrataErro(ex)
        Finally
            FechaCliente(regiaoRN)
        End Try
    End Sub

#End Region

#Region " Métodos Privados "

    Private Sub PrOkCancelarAjuda1_OKClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrOkCancelarAjuda1.OKClick

        Dim resposta As DialogResult
        Dim regiaoRN As RegiaoRNImplClient = Nothing

        Try
            regiaoRN = New RegiaoRNImplClient(CCafGen.GetBind(), CCafGen.GetEndpointAddress("Regiao"))
            CCafGen.gSubSetaDadosSessao(regiaoRN)
            Dim regiaoED As New RegiaoWS.regiaoED
            Dim propriedadesLista As New propriedadesLista

            ' Verifica se já não possui região para o ano informado.
            Dim arrregiaoED() As RegiaoWS.regiaoED

            ' Looks up regions already recorded for the target year (current year plus one) so
            ' that the same year is not generated twice.
            regiaoED.anoRegiao = Date.Now.Year + 1
            regiaoED.anoRegiaoSpecified = True

            arrregiaoED = regiaoRN.lista(regiaoED, propriedadesLista)
            ' The empty-field check comes after the lookup, so the service is queried even when
            ' the click is rejected.
            If cmbAnoReferencia.Text.Trim.Equals("") Then
                Modulo.goGeral.FunGen.Aviso("O campo Ano Referência deve ser informado.", Nothing)
            Else
                If Not arrregiaoED Is Nothing Then
                    ' When regions already exist, resposta keeps its default value, which is not
                    ' OK, so the generation below is skipped.
                    If arrregiaoED.Length > 0 Then
                        Call Modulo.goGeral.FunGen.Aviso("Já existe região para o ano de " & (Date.Now.Year + 1).ToString, Nothing)
                    Else
                        resposta = MsgBox(
                        "Confirma a geração de regiões para o ano de " &
                        (Date.Now.Year + 1).ToString() & "?", MsgBoxStyle.OkCancel)
                    End If
                Else
                    resposta = MsgBox("Confirma a geração de regiões para o ano de " & (Date.Now.Year + 1).ToString() & "?", MsgBoxStyle.OkCancel)
                End If

                If resposta = DialogResult.OK Then
                    ' CInt throws on non-numeric text. The exception reaches TrataErro and nothing
                    ' is generated.
                    regiaoED.anoReferencia = CInt(cmbAnoReferencia.Text)
                    regiaoED.anoReferenciaSpecified = True

                    regiaoRN.geraRegioes(regiaoED)
                    MsgBox("Regiões geradas com sucesso!")

                    ' Closing with DialogResult OK ends the ShowDialog that was started in the
                    ' constructor.
                    Me.DialogResult = DialogResult.OK
                    Me.Close()
                End If
            End If

        Catch ex As Exception
            TrataErro(ex)
        Finally
            FechaCliente(regiaoRN)
        End Try

    End Sub

#End Region

End Class
