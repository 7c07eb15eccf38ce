' Lists the current-year and next-year regions returned by the Regiao web service in the PrLista
' grid, and routes its menu clicks to handlers that open create, edit, history and generate
' dialogs or delete the selected rows. AtualizaLista reloads the grid, sets m_temAnoPosterior when
' a loaded row belongs to next year, and then calls HabilitarBotoes, which enables menu items from
' the row count, the user's permissions and that flag. Each service call opens its own client and
' closes it in a Finally block through FechaCliente. Every handler catches its own exceptions and
' passes them to CFunGen.TrataErro.
Imports PRD1LibNET
Imports PRCAFLIB
''' -----------------------------------------------------------------------------
''' <summary>
''' Listar Regioes 
''' </summary>
''' -----------------------------------------------------------------------------
Public Class frmRegiaoLista
#Region " Windows Form Designer generated code "
    Public Sub New()
        MyBase.New()
        'Este método é exigido pelo Windows Form Designer.
        InitializeComponent()
        'Adicione qualquer inicialização depois de chamar InitializeComponent()
        Try
            ' Loading in the constructor means the grid and the button states are ready before the
            ' form is shown. A failure is reported here, and construction still completes.
            Call AtualizaLista()
        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' True when a loaded region's year equals the clock's year plus one (clock year N, row year
    ''' N+1). HabilitarBotoes uses it to block region generation.
    ''' </summary>
    Dim m_temAnoPosterior As Boolean
#Region "Métodos Privados"

    Private Sub BtnNovo()
        Try
            Dim obj As New frmRegiaoNova
            ' The result is read right after construction, with no show call in this method. The
            ' list is reloaded only on OK.
            If obj.DialogResult = DialogResult.OK Then
                Call AtualizaLista()
            End If
        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub

    Private Sub BtnEditar()
        Try
            If PrLista.LinhasSelecionadas.Count > 0 Then
                ' Only the single LinhaSelecionada is edited, even if several rows are selected.
                ' Its nroInt is passed together with the mode "E".
                Dim obj As New frmRegiaoNova(PrLista.Item("nroInt", PrLista.LinhaSelecionada), "E")
                If obj.DialogResult = DialogResult.OK Then
                    Call AtualizaLista()
                End If
            Else
                goGeral.FunGen.Aviso("Selecione um registro", Nothing)
            End If
        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub

    Private Sub BtnHistorico()
        ' The result is not checked, so the list is never refreshed after viewing history.
        Dim obj As New frmRegiaoHistorico
    End Sub

    Private Sub BtnGerarRegioes()
        Try
            Dim obj As New frmGerarRegioes
            If obj.DialogResult = DialogResult.OK Then
                Call AtualizaLista()
            End If
        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub

    'Excluir registros selecionados
    Private Sub BtnExcluir()
        Try
            If PrLista.LinhasSelecionadas.Count > 0 Then
                Dim existeAnoPosterior As Boolean
                Dim resp As Windows.Forms.DialogResult
                resp = MsgBox("Deseja excluir as regiões selecionadas?", MsgBoxStyle.YesNo)
                If resp = DialogResult.Yes Then
                    Dim oExcServ As New RegiaoWS.RegiaoRNImplClient(CCafGen.GetBind, CCafGen.GetEndpointAddress("Regiao"))
                    Try
                        CCafGen.gSubSetaDadosSessao(oExcServ)
                        Dim ExcClass As New RegiaoWS.regiaoED
                        Dim msg As String
                        ' The loop count is fixed at the start. Each pass reads
                        ' LinhasSelecionadas(0) and later removes that row, so the next pass
                        ' reaches another row only if the removal also drops it from the
                        ' selection.
                        For i As Integer = 0 To PrLista.LinhasSelecionadas.Count - 1
                            ExcClass = New RegiaoWS.regiaoED
                            ExcClass.nroIntRegiao = PrLista.Item("nroInt", PrLista.LinhasSelecionadas(0).Index)
                            ExcClass.nroIntRegiaoSpecified = True
                            ExcClass.anoRegiao = PrLista.Item("Ano", PrLista.LinhasSelecionadas(0).Index)
                            ExcClass.anoRegiaoSpecified = True
                            ' Deleting a next-year row forces a full reload afterwards, which
                            ' recomputes m_temAnoPosterior.
                            If ExcClass.anoRegiao = DateTime.Now.Year + 1 Then
                                existeAnoPosterior = True
                            End If
                            ' An empty string means no warning. Any other text is shown with the
                            ' row's Código. Answering No leaves the whole method: rows already
                            ' deleted stay deleted, and the success message and the refresh are
                            ' skipped, while Finally still closes the client.
                            msg = oExcServ.validaExclusao(ExcClass)
                            If Not msg.Equals("") Then
                                Dim resposta As Windows.Forms.DialogResult
                                resposta = MsgBox("Código: " & PrLista.Item("Código", PrLista.LinhasSelecionadas(0).Index) & " - " & msg, MsgBoxStyle.YesNo)
                                If resposta = DialogResult.No Then
                                    Exit Sub
                                End If
                            End If
                            ' The row is removed from the grid only after the server delete
                            ' returns. If the delete throws, the row stays visible.
                            oExcServ.exclui(ExcClass)
                            PrLista.RemoveRegistro(PrLista.LinhasSelecionadas(0).Index)
                        Next
                        MsgBox("Regiões excluídas com sucesso!")
                    Finally
                        FechaCliente(oExcServ)
                    End Try
                End If
                ' Otherwise only the button states are recomputed from the smaller row count, and
                ' m_temAnoPosterior keeps its old value. This also runs when the confirmation was
                ' declined.
                If existeAnoPosterior Then
                    AtualizaLista()
                Else
                    Call HabilitarBotoes()
                End If

            Else
                goGeral.FunGen.Aviso("Selecione um registro", Nothing)
            End If

        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub

    Private Sub HabilitarBotoes()
        Try
            Dim existemRegistros As Boolean = (PrLista.DgvListaNroRegistros > 0)

            Me.PrLista.ItemMenu("btnNovo").Enabled = PossuiPerm("CAF", "REGIAO", "I")
            ' Editing needs either the "A" or the "C" permission.
            Me.PrLista.ItemMenu("btnEditar").Enabled = existemRegistros And (PossuiPerm("CAF", "REGIAO", "A") Or PossuiPerm("CAF", "REGIAO", "C"))
            Me.PrLista.ItemMenu("btnExcluir").Enabled = existemRegistros And PossuiPerm("CAF", "REGIAO", "E")
            Me.PrLista.ItemMenu("btnHistorico").Enabled = existemRegistros And PossuiPerm("CAF", "REGIAO", "LH")
            ' Generation stays disabled while any next-year region is loaded.
            Me.PrLista.ItemMenu("btnGerarRegioes").Enabled = existemRegistros And PossuiPerm("CAF", "REGIAO", "GR") And Not m_temAnoPosterior


        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' texto is the menu item name. Unmatched names are ignored.
    ''' </summary>
    Private Sub PrLista_MenuClick(ByRef texto As String) Handles PrLista.MenuClick
        Try
            Select Case texto
                Case "btnNovo"
                    Call BtnNovo()
                Case "btnEditar"
                    Call BtnEditar()
                Case "btnExcluir"
                    Call BtnExcluir()
                Case "btnHistorico"
                    Call BtnHistorico()
                Case "btnGerarRegioes"
                    Call BtnGerarRegioes()
            End Select
        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub

    Private Sub AtualizaLista()
        Try
            ' The flag and the grid are reset before the fetch, so a failed call leaves an empty
            ' list.
            m_temAnoPosterior = False
            PrLista.LimpaLista()
            Dim rn As New RegiaoWS.RegiaoRNImplClient(CCafGen.GetBind, CCafGen.GetEndpointAddress("Regiao"))
            Try
                CCafGen.gSubSetaDadosSessao(rn)
                Dim ed As New RegiaoWS.regiaoED
                Dim propLista As New RegiaoWS.propriedadesLista
                ' The filter and the list properties are sent empty.
                Dim eds() As RegiaoWS.regiaoED = rn.listarRegiaoAnoAtualeAnoPosterior(ed, propLista)

                If Not eds Is Nothing Then
                    ' One Regiao per returned record, filled in order through i.
                    Dim feds(eds.Length - 1) As Regiao
                    Dim i As Integer = 0
                    For Each ed In eds
                        Dim feditaveis As New Regiao
                        feditaveis.anoRegiao = ed.anoRegiao
                        feditaveis.codRegiao = ed.codRegiao
                        feditaveis.descricao = ed.descricao
                        ' The municipality name is looked up for each record from its
                        ' codMunicSede.
                        feditaveis.Município_Sede = CCafGen.goEndereco.DescrMunicCEP(ed.codMunicSede).NomeMunicipio
                        feditaveis.nroIntRegiao = ed.nroIntRegiao
                        feds(i) = feditaveis
                        If ed.anoRegiao = DateTime.Now.Year + 1 Then
                            m_temAnoPosterior = True
                        End If
                        i += 1
                    Next
                    PrLista.AddElemento(feds, False)
                End If
            Finally
                FechaCliente(rn)
            End Try
            ' Runs after the client is closed, so the button states match the new contents. It is
            ' skipped if the fetch throws.
            Call HabilitarBotoes()
        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub

End Class
