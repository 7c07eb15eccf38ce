' Shows the shared municipalities returned by a web service in a grid, and lets the user add or
' delete them. The constructor sets the menu permissions and loads the list. Menu clicks go either
' to a modal creation form or to deletion, and both paths reload the list afterward. Each service
' call builds its own client, applies session data to it, and closes it in Finally. Deletion
' depends on both the "E" permission and the selected row's year, and vemDaExclusao keeps a
' deletion that empties the list from showing a "no results" notice.
Imports TELLEREN.MunicipioCompartilhadoWS

Public Class frmMunicipioCompartilhadoLista
    ''' <summary>
    ''' Set just before the reload that follows a deletion; AtualizaLista clears it only when that
    ''' reload returns no items, so it can persist across later non-empty reloads.
    ''' </summary>
    Dim vemDaExclusao As Boolean = False
    Public Sub New()
        ' Esta chamada é necessária para o Windows Forms Designer.
        InitializeComponent()
        ' Adicione qualquer inicialização depois da chamada InitializeComponent().
        Try
            ' New is enabled only with the "I" permission on "CAF"/"MUN-COMPART"; edit and print
            ' are hidden because this form handles neither.
            PrLista.ItemMenu("btnNovo").Enabled = Modulo.PossuiPerm("CAF", "MUN-COMPART", "I")
            PrLista.ItemMenu("btnEditar").Visible = False
            PrLista.ItemMenu("btnImprimir").Visible = False
            AtualizaLista()
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub

#Region "Private class"
    ''' <summary>
    ''' Extends the service type with flat text properties so the grid can show fields that the
    ''' service nests inside municipioED.
    ''' </summary>
    Private Class municipioCompartilhadoED : Inherits TELLEREN.MunicipioCompartilhadoWS.municipioCompartilhadoED
        Public Property Regional As String
        Public Property MunicipioSede As String
        Public Property k32NomeMunic As String
        Public Property descricaoRegiao As String
    End Class
#End Region

#Region "Metodos privados"
    ''' <summary>
    ''' The creation form is shown modally over the MDI parent and disposed at once; the grid
    ''' reloads only when it returns OK.
    ''' </summary>
    Private Sub BtnNovo()
        Dim frmMunicipioCompartilhadoNovo As New TELLEREN.frmMunicipioCompartilhadoNovo
        Dim result As DialogResult = frmMunicipioCompartilhadoNovo.ShowDialog(Modulo.goGeral.MDI)
        frmMunicipioCompartilhadoNovo.Dispose()
        If result = DialogResult.OK Then
            AtualizaLista()
        End If
    End Sub
    Private Sub BtnExcluir()
        Dim bind As ServiceModel.Channels.Binding = Modulo.GetBind()
        Dim proxy As New MunicipioCompartilhadoRNImplClient(bind, Modulo.GetEndpointAddress("MunicipioCompartilhado"))
        Modulo.gSubSetaDadosSessao(proxy)


        Dim municipioCompENTRADA As New MunicipioCompartilhadoWS.municipioCompartilhadoED

        Try
            Dim resposta As MsgBoxResult
            ' With no selection, resposta keeps its default zero value, which is never Yes, so the
            ' block below is skipped after the notice.
            If PrLista.LinhasSelecionadas.Count = 0 Then
                Modulo.goGeral.FunGen.Aviso("Selecione um registro")
            ElseIf PrLista.LinhasSelecionadas.Count = 1 Then
                resposta = MsgBox("Deseja excluir o registro selecionado?", MsgBoxStyle.YesNo)
            Else
                resposta = MsgBox("Deseja excluir os registros selecionados?", MsgBoxStyle.YesNo)
            End If

            If resposta = MsgBoxResult.Yes Then
                For i As Integer = 0 To PrLista.LinhasSelecionadas.Count - 1
                    ' Rows whose Ano is below the current year are skipped, so past-year records
                    ' are never sent for deletion even when selected.
                    If PrLista.Item("Ano", PrLista.LinhasSelecionadas(i).Index) IsNot Nothing AndAlso Integer.Parse(PrLista.Item("Ano", PrLista.LinhasSelecionadas(i).Index)) < Date.Now.Year Then Continue For
                    ' One request object is reused for every row; only the id and its Specified
                    ' flag are set, so exclui receives just that key.
                    municipioCompENTRADA.nroIntMunicipioCompart = CInt(PrLista.Item("nroIntMunicipio", PrLista.LinhasSelecionadas(i).Index))
                    municipioCompENTRADA.nroIntMunicipioCompartSpecified = True
                    proxy.exclui(municipioCompENTRADA)
                Next
                MsgBox("Registros excluídos com sucesso!")
                ' The flag must be set before AtualizaLista, which reads it when the list comes
                ' back empty.
                vemDaExclusao = True
                AtualizaLista()
            End If
        Catch ex As Exception
            Modulo.goGeral.FunGen.TrataErro("Ocorreu um erro ao excluir os registros", ex)
        Finally
            FechaCliente(proxy)
        End Try
    End Sub
    ''' <summary>
    ''' Clears the grid and calls lista with an empty filter object and a default propriedadesLista.
    ''' Each returned item is then copied into the local display type.
    ''' </summary>
    Private Sub AtualizaLista()
        Dim bind As ServiceModel.Channels.Binding = Modulo.GetBind()
        Dim proxy As New MunicipioCompartilhadoRNImplClient(bind, Modulo.GetEndpointAddress("MunicipioCompartilhado"))
        Modulo.gSubSetaDadosSessao(proxy)

        Dim municipioCompENTRADA As New MunicipioCompartilhadoWS.municipioCompartilhadoED
        Dim _propriedades As New propriedadesLista

        Dim municipioCompSAIDA() As MunicipioCompartilhadoWS.municipioCompartilhadoED

        Try
            PrLista.LimpaLista()
            municipioCompSAIDA = proxy.lista(municipioCompENTRADA, _propriedades)

            Dim contMunicipios As Integer = 0
            If municipioCompSAIDA IsNot Nothing Then

                ' The array has exactly one slot per returned item; contMunicipios fills the slots
                ' in order.
                Dim municipios(municipioCompSAIDA.Length - 1) As municipioCompartilhadoED

                For Each municipioCS As MunicipioCompartilhadoWS.municipioCompartilhadoED In municipioCompSAIDA
                    Dim municipio As New municipioCompartilhadoED

                    municipio.anoMunicCompartilhado = municipioCS.anoMunicCompartilhado
                    municipio.k32NomeMunic = municipioCS.municipioED.k32NomeMunic
                    municipio.descricaoRegiao = municipioCS.municipioED.descricaoRegiao
                    municipio.nroIntMunicipioCompart = municipioCS.nroIntMunicipioCompart

                    ' The seat name is looked up only for a positive code; otherwise MunicipioSede
                    ' stays Nothing.
                    If municipioCS.municipioED.codMunSedeRegiao > 0 Then
                        municipio.MunicipioSede = PRCAFLIB.CCafGen.goEndereco.DescrMunicCEP(municipioCS.municipioED.codMunSedeRegiao).NomeMunicipio()
                    End If

                    municipios(contMunicipios) = municipio

                    contMunicipios = contMunicipios + 1
                Next

                PrLista.AddElemento(municipios, False)
                ' This enables delete by permission, then the year rule of SelectionChanged is
                ' applied to the current row.
                PrLista.ItemMenu("btnExcluir").Enabled = Modulo.PossuiPerm("CAF", "MUN-COMPART", "E")
                ' Calling the handler directly applies the year rule even when the grid does not
                ' raise SelectionChanged after reloading.
                PrLista_SelectionChanged(PrLista, EventArgs.Empty)
            Else
                ' A null result array counts as empty; the warning is shown only when the reload
                ' did not come from a deletion.
                If Not vemDaExclusao Then
                    Modulo.goGeral.FunGen.Aviso("Não foram encontrados resultados")
                Else
                    vemDaExclusao = False
                End If
                PrLista.ItemMenu("btnExcluir").Enabled = False
            End If
        Catch ex As Exception
            Modulo.goGeral.FunGen.TrataErro("Ocorreu um erro ao buscar os municipios compartilhados", ex)
        Finally
            FechaCliente(proxy)
        End Try
    End Sub
#End Region

#Region "Eventos menu click"
    ''' <summary>
    ''' texto is the key of the clicked menu item; keys not listed are ignored.
    ''' </summary>
    Private Sub PrLista_MenuClick(ByRef texto As String) Handles PrLista.MenuClick
        Try
            Select Case texto
                Case "btnNovo"
                    Me.BtnNovo()
                Case "btnExcluir"
                    Me.BtnExcluir()
            End Select
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Acts only when a row is selected and its Ano is present. For example, with Ano below
    ''' Date.Now.Year, delete is disabled regardless of permission. In every other case the current
    ''' enabled state is left unchanged.
    ''' </summary>
    Private Sub PrLista_SelectionChanged(sender As Object, e As EventArgs) Handles PrLista.SelectionChanged
        Try
            If PrLista.LinhaSelecionada > -1 Then
                If PrLista.Item("Ano", PrLista.LinhaSelecionada) IsNot Nothing Then
                    If Integer.Parse(PrLista.Item("Ano", PrLista.LinhaSelecionada)) < Date.Now.Year Then
                        PrLista.ItemMenu("btnExcluir").Enabled = False
                    Else
                        PrLista.ItemMenu("btnExcluir").Enabled = Modulo.PossuiPerm("CAF", "MUN-COMPART", "E")
                    End If
                End If
            End If
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub
#End Region

End Class
