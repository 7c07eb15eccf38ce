' Lists fiscal records by search filters and opens dialogs to create, view, edit, delete them or
' manage their absences. Each operation picks its data source with Logado(): when true it calls
' the FiscalWS and AfastamentoFiscalWS service clients after gSubSetaDadosSessao has set session
' data; otherwise it uses the local FiscalRN and FiscalED types. The constructor binds grid
' columns to the property names of whichever entity type that mode returns, so AtualizaLista must
' fill prLista with the same type. Menu clicks on prLista are routed through prLista_MenuClick,
' and dialogs closed with OK trigger AtualizaLista to reload the grid.
Imports PRD1LibNET
Imports PRCAFLIB

Public Class frmFiscais
    Private WithEvents MySender As frmFiscalNovo

    ''' <summary>
    ''' Shared by the view and edit menu items: bEditar only changes the dialog when Logado() is
    ''' true. In local mode the fields are always disabled and the title is always "Consulta
    ''' Fiscal", so editing is not possible there.
    ''' </summary>
    Private Sub btnDetalhes(ByVal bEditar As Boolean)
        If prLista.ItemEDSelecionado Is Nothing Then
            goGeral.FunGen.Aviso("Selecione um fiscal na lista de Fiscais")
            Return
        End If
        Try
            Dim email As String = ""
            Dim cpf As String = ""
            Dim celular As String = ""
            Dim siglaCliente As String = ""
            Dim codOperSCA As String = ""
            ' The dialog is built with the selected row's internal id before the lookup. If the
            ' lookup finds nothing, the method returns and the dialog is never shown.
            Dim frmFiscal As New frmFiscalNovo(CInt(prLista.ItemEDSelecionado.nroIntFiscal))
            If Logado() Then
                Dim fiscal As FiscalWS.FiscalRNImplClient = New FiscalWS.FiscalRNImplClient(GetBind(), GetEndpointAddress("Fiscal"))
                gSubSetaDadosSessao(fiscal)
                Dim fiscalED_WS As New FiscalWS.fiscalED
                fiscalED_WS.nroIntFiscal = prLista.ItemEDSelecionado.nroIntFiscal
                ' The Specified flag must be set alongside the value, because the service proxy
                ' leaves out optional value fields whose flag is False.
                fiscalED_WS.nroIntFiscalSpecified = True
                fiscalED_WS = fiscal.consulta(fiscalED_WS)

                If Not IsNothing(fiscalED_WS) Then
                    celular = fiscalED_WS.nroCelular
                    email = fiscalED_WS.email
                    cpf = fiscalED_WS.cpfFiscal
                    siglaCliente = fiscalED_WS.siglaClienteSCA
                    codOperSCA = fiscalED_WS.codOperSCA

                    If bEditar Then
                        frmFiscal.Text = "Altera Fiscal"
                    Else
                        frmFiscal.Text = "Consulta Fiscal"
                    End If

                    ' In service mode the fields are made read-only rather than disabled, so a
                    ' consulted record's text can still be selected. The local branch below
                    ' disables them instead.
                    frmFiscal.btnPesquisaUsuario.Enabled = bEditar
                    frmFiscal.txtID.ReadOnly = Not bEditar
                    frmFiscal.txtCPF.ReadOnly = Not bEditar
                    frmFiscal.txtDDD.ReadOnly = Not bEditar
                    frmFiscal.txtCelular.ReadOnly = Not bEditar
                    frmFiscal.txtEmail.ReadOnly = Not bEditar
                    frmFiscal.PrOkCancelarAjuda1.ReadOnly = Not bEditar
                Else
                    goGeral.FunGen.Aviso("Fiscal não localizado.")
                    Return
                End If

            Else

                Dim cFiscal As New FiscalRN

                Dim Fiscal As FiscalED = cFiscal.Consulta(CLng(prLista.ItemEDSelecionado.nroIntFiscal))
                If Not IsNothing(Fiscal) Then
                    celular = Fiscal.NroCelular
                    email = Fiscal.Email
                    cpf = Fiscal.CpfFiscal
                    siglaCliente = Fiscal.siglaClienteKSca01
                    codOperSCA = Fiscal.codOperKSca01

                    frmFiscal.btnPesquisaUsuario.Enabled = False
                    frmFiscal.txtID.Enabled = False
                    frmFiscal.txtCPF.Enabled = False
                    frmFiscal.txtDDD.Enabled = False
                    frmFiscal.txtCelular.Enabled = False
                    frmFiscal.txtEmail.Enabled = False
                    frmFiscal.Text = "Consulta Fiscal"
                Else
                    goGeral.FunGen.Aviso("Fiscal não localizado.")
                    Return
                End If
            End If

            ' ID and name come from the selected grid row, not from the lookup result. The other
            ' fields come from the record fetched above.
            frmFiscal.txtID.Text = prLista.ItemEDSelecionado.NroMatriculaId
            frmFiscal.txtNome.Text = prLista.ItemEDSelecionado.NomeFiscal
            frmFiscal.txtCodOperSCA.Text = codOperSCA
            frmFiscal.txtSiglaClienteSCA.Text = siglaCliente
            ' The phone is split only when it has exactly 10 characters: "1198765432" gives DDD
            ' "11" and number "98765432". Any other length leaves both boxes empty.
            If celular.Length = 10 Then
                frmFiscal.txtDDD.Text = celular.Substring(0, 2)
                frmFiscal.txtCelular.Text = celular.Substring(2)
            End If
            frmFiscal.txtEmail.Text = email
            frmFiscal.txtCPF.Text = cpf

            ' Only the service path waits for a modal result and reloads the list on OK. The local
            ' path hands the form to goGeral.ShowForm and never refreshes.
            If Logado() Then
                frmFiscal.ShowDialog()
                If frmFiscal.DialogResult = Windows.Forms.DialogResult.OK Then
                    AtualizaLista()
                End If
            Else
                Modulo.goGeral.ShowForm(frmFiscal, True)
            End If

        Catch ex As Exception
            ' Errors are reported here and not rethrown, so the menu handler's own catch is not
            ' reached from this method.
            goGeral.FunGen.TrataErro("Ocorreu um erro ao consultar o fiscal.", ex)
        End Try
    End Sub

    Private Sub btnNovo()
        ' Passes 0 instead of an existing internal id, and the grid is reloaded only if the dialog
        ' returns OK.
        Dim frmFiscal As New frmFiscalNovo(0)
        frmFiscal.Text = "Novo Fiscal"

        frmFiscal.ShowDialog()
        If frmFiscal.DialogResult = Windows.Forms.DialogResult.OK Then
            AtualizaLista()
        End If
    End Sub

    ''' <summary>
    ''' Clears the grid first, then validates each filter box. Empty boxes add no filter. Any
    ''' invalid box shows a warning and exits, leaving the grid empty.
    ''' </summary>
    Private Sub AtualizaLista()
        Dim cpf As String = ""
        Dim matricula As String = ""
        Dim codigoOperadorSCA As String = ""
        Dim nomeFiscal As String = ""
        Dim siglaClienteSCA As String = ""
        Dim fiscal As FiscalWS.FiscalRNImplClient = Nothing
        Dim afastamentoWS As AfastamentoFiscalWS.AfastamentoFiscalRNImplClient = Nothing
        Try
            prLista.LimpaLista()

            If Not Me.txtCPF.Text.Equals("") Then
                ' Validation uses the masked value, but the stored filter is taken from Text
                ' through Val and then implicitly converted back to a string.
                If ValidaCPF(txtCPF.TextMask) Then
                    cpf = Val(txtCPF.Text)
                Else
                    goGeral.FunGen.Aviso("CPF inválido")
                    Exit Sub
                End If
            End If

            If Not Me.txtMatricula.Text.Equals("") Then
                If IsNumeric(Me.txtMatricula.Text) Then
                    matricula = Me.txtMatricula.Text
                Else
                    goGeral.FunGen.Aviso("Campo ID deve ser numérico")
                    Exit Sub
                End If
            End If

            If Not Me.txtCodOperSCA.Text.Equals("") Then
                codigoOperadorSCA = Me.txtCodOperSCA.Text
            End If

            If Not Me.txtNome.Text.Equals("") Then
                If Not ValidaNomePessoa(Me.txtNome.Text) Then
                    goGeral.FunGen.Aviso("O nome deve ter somente letras e no mínimo duas partículas")
                    Exit Sub
                End If
                nomeFiscal = Me.txtNome.Text
            End If

            ' Each filter is copied into the request only when non-empty, and numeric filters also
            ' set their Specified flag, so unset filters are left out of the query.
            If Logado() Then
                fiscal = New FiscalWS.FiscalRNImplClient(GetBind(), GetEndpointAddress("Fiscal"))
                gSubSetaDadosSessao(fiscal)

                afastamentoWS = New AfastamentoFiscalWS.AfastamentoFiscalRNImplClient(GetBind(), GetEndpointAddress("AfastamentoFiscal"))
                gSubSetaDadosSessao(afastamentoWS)

                Dim fiscalAfastamentoED_WS As New AfastamentoFiscalWS.fiscalED
                Dim fiscalED_WS As New FiscalWS.fiscalED
                Dim propriedadesDaLista As New FiscalWS.propriedadesLista

                If nomeFiscal <> "" Then fiscalED_WS.nomeFiscal = nomeFiscal

                If cpf <> "" Then
                    fiscalED_WS.cpfFiscal = CLng(cpf)
                    fiscalED_WS.cpfFiscalSpecified = True
                End If

                If matricula <> "" Then
                    fiscalED_WS.nroMatriculaId = CLng(matricula)
                    fiscalED_WS.nroMatriculaIdSpecified = True
                End If

                If codigoOperadorSCA <> "" Then
                    fiscalED_WS.codOperSCA = CLng(codigoOperadorSCA)
                    fiscalED_WS.codOperSCASpecified = True
                End If

                ' propriedadesDaLista is passed with default values.
                Dim arr As FiscalWS.fiscalED() = fiscal.lista(fiscalED_WS, propriedadesDaLista)

                Dim i As Integer

                If Not arr Is Nothing AndAlso arr.Length > 0 Then

                    prLista.AddElemento(arr, True)
                    prLista.AjustaColunas()
                    ' One verificaFiscalAfastado call is made per grid row, reusing the same
                    ' request object with its id overwritten. A Nothing reply writes "Sim" into
                    ' the Afastamento column, and any other reply writes "Não".
                    For i = 0 To prLista.ContaItens - 1
                        fiscalAfastamentoED_WS.nroIntFiscal = prLista.ItemED(i).nroIntFiscal
                        fiscalAfastamentoED_WS.nroIntFiscalSpecified = True
                        If afastamentoWS.verificaFiscalAfastado(fiscalAfastamentoED_WS) Is Nothing Then
                            prLista.Item("Afastamento", i) = "Sim"
                        Else
                            prLista.Item("Afastamento", i) = "Não"
                        End If
                    Next
                Else
                    goGeral.FunGen.Aviso("Nenhum resultado encontrado")
                End If

            Else
                ' The local query always sets every filter field: matricula falls back to 0 when
                ' empty, and the other fields may be empty strings. The Afastamento column is not
                ' filled in this mode.
                Dim cFiscal As New FiscalRN
                Dim arr As List(Of FiscalED) = New List(Of FiscalED)
                Dim FiscalED As New FiscalED
                FiscalED.CpfFiscal = cpf
                If matricula <> "" Then
                    FiscalED.NroMatriculaId = matricula
                Else
                    FiscalED.NroMatriculaId = 0
                End If
                FiscalED.codOperKSca01 = codigoOperadorSCA
                FiscalED.NomeFiscal = nomeFiscal
                arr = cFiscal.Lista(FiscalED)

                If Not arr Is Nothing AndAlso arr.Count > 0 Then
                    prLista.AddElemento(arr.ToArray(), True)
                    prLista.AjustaColunas()
                Else
                    goGeral.FunGen.Aviso("Nenhum resultado encontrado")
                End If
            End If


        Catch ex As Exception
            ' Wraps and rethrows so the caller's handler reports the error. The Finally block
            ' still runs first.
            Throw New Exception(ex.Message, ex)
        Finally
            ' Both clients are closed on every exit. They are still Nothing in local mode or when
            ' an exception occurred before they were created.
            FechaCliente(fiscal)
            FechaCliente(afastamentoWS)
        End Try
    End Sub

    ''' <summary>
    ''' Column DataPropertyName values differ by mode because the service entity uses camelCase
    ''' names and the local FiscalED uses other names. They must match the type that AtualizaLista
    ''' adds to prLista.
    ''' </summary>
    Public Sub New()

        MyBase.New()

        'Esta chamada é exigida pelo Windows Form Designer.
        InitializeComponent()

        'Adicione qualquer inicialização após a chamada a InitializeComponent().
        Try
            If Logado() Then
                prLista.Colunas("ID").DataPropertyName = "nroMatriculaId"
                prLista.Colunas("Nome").DataPropertyName = "nomeFiscal"
                prLista.Colunas("CPF").DataPropertyName = "cpfFiscal"
                prLista.Colunas("CodigoUsuarioSCA").DataPropertyName = "codOperSCA"
                prLista.Colunas("SiglaCliente").DataPropertyName = "siglaClienteSCA"


                ' Permissions are built from a module code, an entity and an action letter.
                ' Absence management checks a different entity and action than the fiscal create,
                ' edit and delete items.
                prLista.ItemMenu("btnNovo").SetaPermissao(New CPermTrans("CAF", "FISCAL", "I"))
                prLista.ItemMenu("btnEditar").SetaPermissao(New CPermTrans("CAF", "FISCAL", "A"))
                prLista.ItemMenu("btnExcluir").SetaPermissao(New CPermTrans("CAF", "FISCAL", "E"))
                prLista.ItemMenu("btnAfastamento").SetaPermissao(New CPermTrans("CAF", "AFAST-FISCAL", "L"))


            Else
                prLista.Colunas("ID").DataPropertyName = "NroMatriculaId"
                prLista.Colunas("Nome").DataPropertyName = "NomeFiscal"
                prLista.Colunas("CPF").DataPropertyName = "CpfFiscal"
                prLista.Colunas("CodigoUsuarioSCA").DataPropertyName = "codOperKSca01"
                prLista.Colunas("SiglaCliente").DataPropertyName = "siglaClienteKSca01"

                ' In local mode the create, edit, delete and absence items are hidden, so only
                ' view remains available from the menu.
                prLista.ItemMenu("btnNovo").Visible = False
                prLista.ItemMenu("btnEditar").Visible = False
                prLista.ItemMenu("btnExcluir").Visible = False
                prLista.ItemMenu("btnAfastamento").Visible = False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Always uses the web service with no Logado() check. It is reachable only through the delete
    ''' menu item, which is hidden in local mode.
    ''' </summary>
    Private Sub btnExcluir()
        If prLista.ItemEDSelecionado Is Nothing Then
            goGeral.FunGen.Aviso("Selecione um registro")
            Exit Sub
        End If

        Dim bResp As Windows.Forms.DialogResult
        ' MsgBox returns a MsgBoxResult. The comparison with DialogResult.OK works because both
        ' enumerations give OK the value 1.
        bResp = MsgBox("Deseja excluir o registro selecionado?", MsgBoxStyle.OkCancel, Nothing)
        Try
            If bResp = Windows.Forms.DialogResult.OK Then
                Dim fiscal As FiscalWS.FiscalRNImplClient = New FiscalWS.FiscalRNImplClient(GetBind(), GetEndpointAddress("Fiscal"))
                gSubSetaDadosSessao(fiscal)

                Dim fiscalED_WS As New FiscalWS.fiscalED
                fiscalED_WS.nroIntFiscal = prLista.ItemEDSelecionado.nroIntFiscal
                fiscalED_WS.nroIntFiscalSpecified = True
                fiscal.exclui(fiscalED_WS)

                ' Reached only if exclui did not throw. After that the row is removed from the
                ' grid directly instead of the list being re-queried.
                goTrataBD.AtualizaUmaTabela("CAFFISCAL")

                goGeral.FunGen.Aviso("Registro excluído com sucesso!")
                prLista.RemoveRegistro(prLista.LinhaSelecionada)
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the selected row into a local FiscalED for the absence dialog. The row's properties
    ''' are read late-bound, so case-insensitive member lookup lets the same code read either entity
    ''' type.
    ''' </summary>
    Private Sub btnAfastamento()
        If prLista.ItemEDSelecionado Is Nothing Then
            goGeral.FunGen.Aviso("Selecione um fiscal.")
            Exit Sub
        End If

        Dim fiscal As New FiscalED
        With fiscal
            .NroIntFiscal = CInt(prLista.ItemEDSelecionado.NroIntFiscal)
            .NroMatriculaId = CLng(prLista.ItemEDSelecionado.NroMatriculaId)
            .NomeFiscal = CStr(prLista.ItemEDSelecionado.NomeFiscal)
            .CpfFiscal = CStr(prLista.ItemEDSelecionado.CpfFiscal)
        End With

        Dim tela As New frmAfastamentoFiscalLista(fiscal)
        tela.ShowDialog()
        If tela.DialogResult = Windows.Forms.DialogResult.OK Then
            ' The list is reloaded on OK so the Afastamento column reflects any changes made in
            ' the absence dialog.
            AtualizaLista()
        End If
    End Sub

    ''' <summary>
    ''' Search button handler. Validation warnings exit AtualizaLista quietly, while exceptions it
    ''' rethrows are reported here.
    ''' </summary>
    Private Sub prLista_BotaoLocalizarEnvia() Handles prLista.BotaoLocalizarEnvia
        Try
            AtualizaLista()
        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps "btnNovo" always enabled. The four items that act on a selected record are enabled
    ''' only while a row is selected; enabling them does not undo the Visible = False set in local
    ''' mode.
    ''' </summary>
    Private Sub prLista_HabilitaItensMenuLista() Handles prLista.HabilitaItensMenuLista
        Try
            prLista.ItemMenu("btnNovo").Enabled = True

            If Not prLista.ItemEDSelecionado Is Nothing Then
                prLista.ItemMenu("btnDetalhes").Enabled = True
                prLista.ItemMenu("btnEditar").Enabled = True
                prLista.ItemMenu("btnExcluir").Enabled = True
                prLista.ItemMenu("btnAfastamento").Enabled = True
            Else
                prLista.ItemMenu("btnDetalhes").Enabled = False
                prLista.ItemMenu("btnEditar").Enabled = False
                prLista.ItemMenu("btnExcluir").Enabled = False
                prLista.ItemMenu("btnAfastamento").Enabled = False
            End If
        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches by item name. View and edit share btnDetalhes with a different flag, and unknown
    ''' names are ignored.
    ''' </summary>
    Private Sub prLista_MenuClick(ByRef texto As String) Handles prLista.MenuClick
        Try
            Select Case texto
                Case "btnNovo" : btnNovo()
                Case "btnDetalhes" : btnDetalhes(False)
                Case "btnEditar" : btnDetalhes(True)
                Case "btnExcluir" : btnExcluir()
                Case "btnAfastamento" : btnAfastamento()
            End Select
        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub

End Class
