' Handles the confirm button of a team dialog whose caption picks one of three actions on the
' Equipe web service: creating a team with two fiscals, reactivating an existing team with two
' fiscals, or changing a team's description. Every action first requires a logged-in session and a
' non-empty name, then builds its request from the form controls. After a successful call,
' CAFEQUIPE and CAFEQUIPEFISCAL are refreshed, and the dialog returns OK and closes. With strict
' typing off, the late-bound SelectedItem.NroIntFiscal and the label text can be assigned without
' casts.
Option Strict Off
Option Explicit On

Imports PRD1LibNET
Imports System.ServiceModel
Imports PRD1LibC
Imports PRD1LibRpt
Imports CrystalDecisions.CrystalReports.Engine

Public Class frmEquipeNova
    Inherits System.Windows.Forms.Form

    Private Sub PrOkCancelarAjuda1_OKClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrOkCancelarAjuda1.OKClick
        ' This check runs before the client is created, so leaving here needs no cleanup and the
        ' dialog closes without an OK result.
        If Not Logado() Then
            Me.Close()

            Exit Sub
        End If
        Dim moEquipeWS As EquipeWS.EquipeRNImplClient = New EquipeWS.EquipeRNImplClient(GetBind(), GetEndpointAddress("Equipe"))
        Dim oItem As EquipeWS.equipeED = New EquipeWS.equipeED
        ' Each Exit Sub inside this block still runs Finally, so the client is closed after a
        ' validation warning as well as after success or an error.
        Try
            gSubSetaDadosSessao(moEquipeWS)
            ' An upper bound of 1 gives two slots: index 0 for the first fiscal and index 1 for
            ' the second.
            Dim oaFiscaisEquipe(1) As EquipeWS.fiscalED
            Dim oFiscal1 As New PRCAFLIB.FiscalWS.fiscalED
            Dim oFiscal2 As New PRCAFLIB.FiscalWS.fiscalED
            Dim oItemFiscal1 As New EquipeWS.fiscalED
            Dim oItemFiscal2 As New EquipeWS.fiscalED
            ' Only an exactly empty string is rejected, so a name of spaces passes. This check
            ' runs in all three modes, including activation.
            If Not txtNome.Text.Equals("") Then
                oItem.descricao = txtNome.Text
            Else
                goGeral.FunGen.Aviso("Digite o nome da equipe")
                Exit Sub
            End If
            ' The caption must match exactly; any other caption falls through to the description
            ' change.
            If Me.Text.Equals("Nova Equipe") Then
                If PrSelecionaFiscal.cmbFiscal1.SelectedItem IsNot Nothing Then
                    oFiscal1.nroIntFiscal = PrSelecionaFiscal.cmbFiscal1.SelectedItem.NroIntFiscal
                    oItemFiscal1.nroIntFiscal = oFiscal1.nroIntFiscal
                    oItemFiscal1.nroIntFiscalSpecified = True
                    oaFiscaisEquipe(0) = oItemFiscal1
                Else
                    goGeral.FunGen.Aviso("Selecione o fiscal 1")
                    Exit Sub
                End If
                If PrSelecionaFiscal2.cmbFiscal1.SelectedItem IsNot Nothing Then
                    oFiscal2.nroIntFiscal = PrSelecionaFiscal2.cmbFiscal1.SelectedItem.NroIntFiscal
                    oItemFiscal2.nroIntFiscal = oFiscal2.nroIntFiscal
                    oItemFiscal2.nroIntFiscalSpecified = True
                    oaFiscaisEquipe(1) = oItemFiscal2
                Else
                    goGeral.FunGen.Aviso("Selecione o fiscal 2")
                    Exit Sub
                End If
                ' This comparison runs only after both fiscals are selected. For example, choosing
                ' fiscal 7 in both boxes shows the warning and sends nothing.
                If (oFiscal2.nroIntFiscal = oFiscal1.nroIntFiscal) Then
                    goGeral.FunGen.Aviso("Não é permitido escolher dois fiscais iguais")
                    Exit Sub
                End If
                oItem = moEquipeWS.adicionaEquipeFiscal(oItem, oaFiscaisEquipe)


                goTrataBD.AtualizaUmaTabela("CAFEQUIPE")
                goTrataBD.AtualizaUmaTabela("CAFEQUIPEFISCAL")

                goGeral.FunGen.Aviso("Equipe incluída com sucesso!")
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            ElseIf Me.Text.Equals("Ativar Equipe") Then
                Dim oEquipe As New EquipeWS.equipeED
                Dim oaFiscais(1) As EquipeWS.fiscalED
                ' The label text is converted implicitly; text that is not a number throws and is
                ' reported by the Catch below.
                oEquipe.nroIntEquipe = lblNroIntEquipe.Text
                oEquipe.nroIntEquipeSpecified = True
                If PrSelecionaFiscal.cmbFiscal1.SelectedItem IsNot Nothing Then
                    oaFiscais(0) = New EquipeWS.fiscalED
                    oaFiscais(0).nroIntFiscal = PrSelecionaFiscal.cmbFiscal1.SelectedItem.NroIntFiscal
                    oaFiscais(0).nroIntFiscalSpecified = True
                Else
                    goGeral.FunGen.Aviso("Selecione o fiscal 1")
                    Exit Sub
                End If
                If PrSelecionaFiscal2.cmbFiscal1.SelectedItem IsNot Nothing Then
                    oaFiscais(1) = New EquipeWS.fiscalED
                    oaFiscais(1).nroIntFiscal = PrSelecionaFiscal2.cmbFiscal1.SelectedItem.NroIntFiscal
                    oaFiscais(1).nroIntFiscalSpecified = True
                Else
                    goGeral.FunGen.Aviso("Selecione o fiscal 2")
                    Exit Sub
                End If
                If (oaFiscais(0).nroIntFiscal = oaFiscais(1).nroIntFiscal) Then
                    goGeral.FunGen.Aviso("Não é permitido escolher dois fiscais iguais")
                    Exit Sub
                End If
                moEquipeWS.ativar(oEquipe, oaFiscais)

                goTrataBD.AtualizaUmaTabela("CAFEQUIPE")
                goTrataBD.AtualizaUmaTabela("CAFEQUIPEFISCAL")

                goGeral.FunGen.Aviso("Equipe ativada com sucesso!")
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Else
                ' The existing id comes from the label and the new description was set above; the
                ' fiscal selectors play no part in this branch.
                oItem.nroIntEquipe = lblNroIntEquipe.Text
                oItem.nroIntEquipeSpecified = True
                moEquipeWS.alteraDescricaoEquipe(oItem)


                goTrataBD.AtualizaUmaTabela("CAFEQUIPE")
                goTrataBD.AtualizaUmaTabela("CAFEQUIPEFISCAL")

                goGeral.FunGen.Aviso("Equipe alterada com sucesso!")
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            ' One message covers all three modes. DialogResult is not set here, so the dialog
            ' stays open for another attempt.
            goGeral.FunGen.TrataErro("Não foi possível incluir ou alterar a equipe. ", ex)
        Finally
            FechaCliente(moEquipeWS)
        End Try
    End Sub
End Class
