' Windows form that creates or edits one fiscal record through the Fiscal web service, with
' e-mail, optional mobile number, SCA operator code and client sigla, ID number, name and CPF. The
' caption picks the mode: "Consulta Fiscal" only closes, "Novo Fiscal" calls inclui, and any other
' caption calls altera using the internal number given to the constructor. Pressing OK validates
' the fields, builds the record and calls the service. After a save it refreshes the local
' CAFFISCAL table. The SCA fields come from the user search button, and every close raises
' AtualizaGrid.
Imports System.ServiceModel
Imports PRCAFLIB

Public Class frmFiscalNovo

#Region "Variaveis"

    ''' <summary>
    ''' Internal key received in the constructor; it is read only on the edit path, where it
    ''' identifies the record to change.
    ''' </summary>
    Private nroIntFiscal As Integer

#End Region

#Region "Eventos"

    Private Sub txtEmail_Leave(ByVal sender As Object, _
                                ByVal e As System.EventArgs) Handles txtEmail.Leave

        Try
            ' Testa Se e Email Válido

            Dim bEmailValido As Boolean

            bEmailValido = CCafGen.EmailAddressCheck(txtEmail.Text)

            ' Clearing the field means an invalid address is not kept, so the user has to type it
            ' again.
            If bEmailValido = False Then
                MsgBox("E-mail inválido")
                txtEmail.Text = String.Empty
            End If

        Catch ex As Exception
            Call PRD1LibNET.CFunGen.TrataErro(ex)
        End Try

    End Sub

    Private Sub Ok_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrOkCancelarAjuda1.OKClick

        ' The client is created outside the Try so the Finally block can close it on every exit,
        ' including the early Exit Sub for consultation mode.
        Dim foFiscal As New PRCAFLIB.FiscalWS.FiscalRNImplClient(Modulo.GetBind(), Modulo.GetEndpointAddress("Fiscal"))
        Dim oFiscal As New PRCAFLIB.FiscalWS.fiscalED

        Try
            ' A user who is not logged in just has the form closed, with nothing sent.
            If Modulo.Logado() Then

                ' Seta Dados Usuario logado
                Modulo.gSubSetaDadosSessao(foFiscal)

                If Me.Text.Equals("Consulta Fiscal") Then
                    Me.Close()
                    Exit Sub
                End If

                If VerificaCampos() Then

                    oFiscal.email = txtEmail.Text

                    ' The two parts are joined as text before conversion, e.g. DDD "11" and
                    ' "98765432" become 1198765432. The Specified flags mark optional numeric
                    ' values that must be sent to the service.
                    If Not txtDDD.Text.Equals("") And Not txtCelular.Text.Equals("") Then
                        oFiscal.nroCelular = CLng(txtDDD.Text + txtCelular.Text)
                        oFiscal.nroCelularSpecified = True
                    End If

                    oFiscal.codOperSCASpecified = True
                    oFiscal.codOperSCA = CLng(txtCodOperSCA.Text)
                    oFiscal.siglaClienteSCA = txtSiglaClienteSCA.Text
                    oFiscal.nroMatriculaId = CLng(txtID.Text)
                    oFiscal.nroMatriculaIdSpecified = True
                    oFiscal.nomeFiscal = txtNome.Text
                    oFiscal.cpfFiscal = CLng(txtCPF.Text)
                    oFiscal.cpfFiscalSpecified = True

                    If Me.Text.Equals("Novo Fiscal") Then
                        ' inclui returns the record as the service stored it, replacing the
                        ' locally built object.
                        oFiscal = foFiscal.inclui(oFiscal)

                        ' Atualiza tabela de fiscais
                        goTrataBD.AtualizaUmaTabela("CAFFISCAL", True, True)

                        goGeral.FunGen.Aviso("Fiscal incluído com sucesso!")
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                        Me.Close()
                    Else

                        ' Edit mode sends the constructor's internal number so the service knows
                        ' which record to update.
                        oFiscal.nroIntFiscal = nroIntFiscal
                        oFiscal.nroIntFiscalSpecified = True

                        foFiscal.altera(oFiscal)

                        ' Atualiza tabela de fiscais
                        goTrataBD.AtualizaUmaTabela("CAFFISCAL", True, True)

                        goGeral.FunGen.Aviso("Fiscal alterado com sucesso!")
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                        Me.Close()
                    End If

                End If
            Else
                Me.Close()
            End If
        Catch faultEx As FaultException
            ' Faults with code "alerta" carry a message meant for the user and are shown as a
            ' plain notice. Other faults are reported as errors.
            If (faultEx.Code.Name.Equals("alerta")) Then
                goGeral.FunGen.Aviso(faultEx.Message)
            Else
                goGeral.FunGen.TrataErro("Não foi possível incluir o fiscal.", faultEx)
            End If
        Catch soapEx As Web.Services.Protocols.SoapException
            goGeral.FunGen.TrataErro("Não foi possível incluir o fiscal.", soapEx)
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao incluir o fiscal.", ex)
        Finally
            FechaCliente(foFiscal)
        End Try

    End Sub

#End Region

#Region "Métodos"

    ''' <summary>
    ''' Metodo para verificação dos campos do formulario
    ''' </summary>
    ''' <returns>Retorna confirmação da verificação dos campos</returns>
    ''' <remarks></remarks>
    Private Function VerificaCampos() As Boolean

        Try
            ' Checks run in order, and the first failure shows its message and returns False, so
            ' the user sees one problem at a time.
            If Trim(txtID.Text).Equals("") Then
                goGeral.FunGen.Aviso("O campo ID deve ser informado")
                Return False
            ElseIf Not IsNumeric(txtID.Text) Then
                goGeral.FunGen.Aviso("O campo ID deve possuir apenas números")
                Return False
            ElseIf txtNome.Text.Equals("") Then
                goGeral.FunGen.Aviso("O campo Nome deve ser informado")
                Return False
            ElseIf txtNome.Text.Equals("") Or txtSiglaClienteSCA.Text.Equals("") Or txtCodOperSCA.Text.Equals("") Then
                goGeral.FunGen.Aviso("Realize a pesquisa de usuário SCA antes de fazer a inclusão.")
                Return False
            ElseIf txtCPF.Text.Equals("") Then
                goGeral.FunGen.Aviso("O campo CPF deve ser informado")
                Return False
            ElseIf Not ValidaCPF(txtCPF.TextMask) Then
                goGeral.FunGen.Aviso("CPF inválido")
                Return False
            ElseIf (Not Trim(txtDDD.Text).Equals("") And Trim(txtCelular.Text).Equals("")) Or (Trim(txtDDD.Text).Equals("") And Not Trim(txtCelular.Text).Equals("")) Then
                goGeral.FunGen.Aviso("Para inserir o celular, preencha os dois campos")
                Return False
            ElseIf (Not Trim(txtDDD.Text).Equals("") And Not (Trim(txtDDD.Text).Length = 2)) Or (Not Trim(txtCelular.Text).Equals("") And Not (Trim(txtCelular.Text).Length = 8)) Then
                goGeral.FunGen.Aviso("O campo Celular deve possuir dois dígitos no primeiro campo e oito dígitos no segundo")
                Return False
            ElseIf Not Trim(txtDDD.Text).Equals("") And Not IsNumeric(txtDDD.Text) Then
                goGeral.FunGen.Aviso("O primeiro campo de Celular é inválido")
                Return False
            ElseIf Not Trim(txtCelular.Text).Equals("") And Not IsNumeric(txtCelular.Text) Then
                goGeral.FunGen.Aviso("O segundo campo de Celular é inválido")
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            ' Any exception during validation counts as invalid, with no message shown.
            Return False
        End Try

    End Function

    ''' <summary>
    ''' For a new record the value passed here is never read.
    ''' </summary>
    Public Sub New(ByVal iNroIntFiscal As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.nroIntFiscal = iNroIntFiscal

    End Sub

#End Region

#Region "Seguranca_usuario"

    ''' <summary>
    ''' Declaração do Evento Atualiza Grid
    ''' </summary>
    ''' <remarks></remarks>
    Public Event AtualizaGrid(ByVal sender As System.Object, _
                         ByVal e As System.EventArgs)

    ''' <summary>
    ''' Raised on every close, whether or not anything was saved, so subscribers can reload their
    ''' grid.
    ''' </summary>
    Public Sub frmFiscalNovo_FormClosing(ByVal sender As Object, _
                                          ByVal e As System.EventArgs) Handles MyBase.FormClosing

        ' Dispara o Evento Atualiza Grid
        RaiseEvent AtualizaGrid(Me, e)

    End Sub

    Private Sub btnPesquisaUsuario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPesquisaUsuario.Click

        Dim oAutoModuloPRASCA As Object, ovUsuario As Object, oSCA As Object
        Try
            ' The PRASCA module and the objects it returns are late bound, so their members are
            ' resolved only at run time.
            oAutoModuloPRASCA = goGeral.PegaAutoModulo("PRASCA")

            If Not oAutoModuloPRASCA Is Nothing Then
                oSCA = oAutoModuloPRASCA.CEspecifica.CreateCSCA()
                ovUsuario = oSCA.SelecionaUsuario3(CCafGen.goGeral.MDI.objSysCOM.Cliente)
                ' If the search returns Nothing, the SCA fields keep their previous values.
                If Not ovUsuario Is Nothing Then
                    txtCodOperSCA.Text = ovUsuario.codOperador
                    txtNome.Text = ovUsuario.nomeOperador
                    ' The sigla comes from the current session's client, not from the selected
                    ' user.
                    txtSiglaClienteSCA.Text = CCafGen.goGeral.MDI.objSysCOM.Cliente
                End If
            Else
                goGeral.FunGen.Aviso("Automódulo PRASCA não carregado.")
                Exit Sub
            End If
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao incializar a tela de pesquisa.", ex)
        End Try

    End Sub

#End Region

End Class
