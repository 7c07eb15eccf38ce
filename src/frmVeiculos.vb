' Loads the vehicles tied to one inspection into two grids: dgvVinculados for linked vehicles and
' dgvDesvinculados for unlinked ones. One constructor reads a local FiscalizacaoED through
' VeicVincDesvincRN. The other reads a FiscalizacaoWS record through two web-service clients and
' chooses between two service calls. Both append one empty row per vehicle and then write its
' cells by column name at the index held in linha, which counts from zero separately for each
' grid. Numeric date fields pass through FormataDataYYYYMMDD and are shown as dd/MM/yyyy, and a
' failure is handed to goGeral.FunGen.TrataErro.
Imports PRCAFLIB

''' <summary>
''' Both grids and their column names, such as "placa" and "placaDesvinc", come from the designer
''' half of this form, so renaming a column there means renaming every matching string here.
''' </summary>
Public Class frmVeiculos

    ''' <summary>
    ''' Builds the form from a local inspection record. Each list is queried only when its flag on
    ''' fiscalizacaoED is "S".
    ''' </summary>
    Public Sub New(ByVal fiscalizacaoED As FiscalizacaoED)


        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Dim veicVincDesvincRN As New VeicVincDesvincRN
        ' The For Each loops below reuse this variable as their iteration variable, so each pass
        ' overwrites it with the current list item.
        Dim veicVincDesvincED As New VeicVincDesvincED
        Dim listVeicVincDesvincED As New List(Of VeicVincDesvincED)
        Try
            ' linha is the index of the row just added, which holds only because
            ' InitializeComponent leaves the grid empty. For example, three linked vehicles are
            ' written to rows 0, 1 and 2, and linha ends at 3.
            Dim linha As Integer = 0
            dgvVinculados.Columns("KmAtual").Visible = (fiscalizacaoED.TpCredenKgid213 = Geral.TPCreden.eCFC)
            ' IndVeicVinc is tested with Equals on the instance, so a Nothing flag raises an
            ' exception that the Catch below reports, and neither grid is filled.
            If fiscalizacaoED.IndVeicVinc.Equals("S") Then
                ' The same list variable is reused for both queries. Each search replaces it, so
                ' the linked rows must be written before BuscaVeiculosDesvinculados runs.
                listVeicVincDesvincED = veicVincDesvincRN.BuscaVeiculosVinculados(fiscalizacaoED.NroIntFiscalizacao)
                If listVeicVincDesvincED.Count > 0 Then
                    For Each veicVincDesvincED In listVeicVincDesvincED
                        ' The row is added empty and then filled cell by cell through the grid's
                        ' Item(column, row) indexer, which depends on linha matching the new row's
                        ' index.
                        Dim Row As New DataGridViewRow()
                        dgvVinculados.Rows.Add(Row)

                        dgvVinculados.Item("placa", linha).Value = veicVincDesvincED.NroPlaca
                        dgvVinculados.Item("tipo", linha).Value = veicVincDesvincED.TxtK203TpVeiculo
                        dgvVinculados.Item("ano", linha).Value = veicVincDesvincED.Ano
                        dgvVinculados.Item("marca", linha).Value = veicVincDesvincED.TxtMarca
                        dgvVinculados.Item("categoria", linha).Value = veicVincDesvincED.TxtCategoria
                        dgvVinculados.Item("ensinaCNH", linha).Value = veicVincDesvincED.TxtEnsinaCnh
                        ' A date field equal to zero skips formatting, so the cell stays blank
                        ' instead of holding a converted zero.
                        If (Not (veicVincDesvincED.DthVenctoLicenc.Equals(0))) Then
                            dgvVinculados.Item("venctoLicenciam", linha).Value = FormataDataYYYYMMDD(veicVincDesvincED.DthVenctoLicenc).ToString("dd/MM/yyyy")
                        End If
                        dgvVinculados.Item("vinculacao", linha).Value = veicVincDesvincED.TxtVinculacao
                        If (Not (veicVincDesvincED.DthDesvinculacao.Equals(0))) Then
                            dgvVinculados.Item("desvinculacao", linha).Value = FormataDataYYYYMMDD(veicVincDesvincED.DthDesvinculacao).ToString("dd/MM/yyyy")
                        End If
                        If (Not (veicVincDesvincED.DthVinculacao.Equals(0))) Then
                            dgvVinculados.Item("dthVinculacao", linha).Value = FormataDataYYYYMMDD(veicVincDesvincED.DthVinculacao).ToString("dd/MM/yyyy")
                        End If
                        ' KmAtual is copied only into the linked grid, since dgvDesvinculados has
                        ' no such column.
                        dgvVinculados.Item("KmAtual", linha).Value = veicVincDesvincED.KmAtual
                        linha = linha + 1
                    Next
                End If
            End If

            ' IndVeicDesvinc gates the second query on its own, so either grid, both or neither
            ' can be filled.
            If fiscalizacaoED.IndVeicDesvinc.Equals("S") Then
                listVeicVincDesvincED = veicVincDesvincRN.BuscaVeiculosDesvinculados(fiscalizacaoED.NroIntFiscalizacao)
                ' linha is reset because the unlinked rows go into the other grid, which starts
                ' again at index 0.
                linha = 0
                If listVeicVincDesvincED.Count > 0 Then
                    For Each veicVincDesvincED In listVeicVincDesvincED
                        Dim Row As New DataGridViewRow()
                        ' The same column order as the linked grid is used, with the "Desvinc"
                        ' suffix on every column name.
                        dgvDesvinculados.Rows.Add(Row)

                        dgvDesvinculados.Item("placaDesvinc", linha).Value = veicVincDesvincED.NroPlaca
                        dgvDesvinculados.Item("tipoDesvinc", linha).Value = veicVincDesvincED.TxtK203TpVeiculo
                        dgvDesvinculados.Item("anoDesvinc", linha).Value = veicVincDesvincED.Ano
                        dgvDesvinculados.Item("marcaDesvinc", linha).Value = veicVincDesvincED.TxtMarca
                        dgvDesvinculados.Item("categoriaDesvinc", linha).Value = veicVincDesvincED.TxtCategoria
                        dgvDesvinculados.Item("ensinaCNHDesvinc", linha).Value = veicVincDesvincED.TxtEnsinaCnh
                        If (Not (veicVincDesvincED.DthVenctoLicenc.Equals(0))) Then
                            dgvDesvinculados.Item("venctoLicenciamDesvinc", linha).Value = FormataDataYYYYMMDD(veicVincDesvincED.DthVenctoLicenc).ToString("dd/MM/yyyy")
                        End If
                        dgvDesvinculados.Item("vinculacaoDesvinc", linha).Value = veicVincDesvincED.TxtVinculacao
                        If (Not (veicVincDesvincED.DthDesvinculacao.Equals(0))) Then
                            dgvDesvinculados.Item("desvinculacaoDesvinc", linha).Value = FormataDataYYYYMMDD(veicVincDesvincED.DthDesvinculacao).ToString("dd/MM/yyyy")
                        End If
                        If (Not (veicVincDesvincED.DthVinculacao.Equals(0))) Then
                            dgvDesvinculados.Item("dthVinculacaoDesvinc", linha).Value = FormataDataYYYYMMDD(veicVincDesvincED.DthVinculacao).ToString("dd/MM/yyyy")
                        End If
                        linha = linha + 1

                    Next
                End If
            End If


        Catch ex As Exception
            ' Rows added before an exception remain in the grids, so the form can open partly
            ' filled after the error is reported.
            goGeral.FunGen.TrataErro("Ocorreu um erro ao popular a lista de veículos. ", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the form from a web-service inspection record. Which data are loaded depends on
    ''' tpProfisKgid206 and codGddSituacaoFiscaliz. The record is only read here, although it is
    ''' passed ByRef.
    ''' </summary>
    Public Sub New(ByRef fiscalizacaoEDWS As FiscalizacaoWS.fiscalizacaoED)


        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Dim FiscalizacaoRNWS As New FiscalizacaoWS.FiscalizacaoRNImplClient(GetBind, GetEndpointAddress("Fiscalizacao"))
        Dim DadosCredenciadoRNWS As New DadosCredenciadoWS.DadosCredenciadoRNImplClient(GetBind, GetEndpointAddress("DadosCredenciado"))
        Dim credenciadoEDWS As New FiscalizacaoWS.credenciadoED
        Dim dadosCredenciadoED As New DadosCredenciadoWS.dadosCredenciadoED

        Try
            ' gSubSetaDadosSessao runs on each client before any service call, and every later
            ' request goes through these two prepared clients.
            gSubSetaDadosSessao(FiscalizacaoRNWS)
            gSubSetaDadosSessao(DadosCredenciadoRNWS)

            ' The same eCFC rule as the local constructor decides whether the KmAtual column is
            ' shown.
            dgvVinculados.Columns("KmAtual").Visible = (fiscalizacaoEDWS.tpCredenKgid213 = Geral.TPCreden.eCFC)

            ' When tpProfisKgid206 is not zero, no branch runs, and the form opens with both grids
            ' empty.
            If fiscalizacaoEDWS.tpProfisKgid206 = 0 Then
                ' Situation codes 3 and 6 read the data through DadosCredenciadoWS, and every
                ' other code reads through FiscalizacaoRNWS.consultaDadosCredenciado.
                If fiscalizacaoEDWS.codGddSituacaoFiscaliz = 3 Or fiscalizacaoEDWS.codGddSituacaoFiscaliz = 6 Then
                    Dim propriedadesListaWS As New DadosCredenciadoWS.propriedadesLista
                    Dim veicVincDesvincEDWS As New DadosCredenciadoWS.veicVincDesvincED
                    Dim dadosCredenciadoEDWS() As DadosCredenciadoWS.dadosCredenciadoED
                    dadosCredenciadoED.nroIntFiscalizacao = fiscalizacaoEDWS.nroIntFiscalizacao
                    dadosCredenciadoED.nroIntFiscalizacaoSpecified = True
                    ' lista is a search filtered by inspection number. propriedadesListaWS is sent
                    ' with its default contents.
                    dadosCredenciadoEDWS = DadosCredenciadoRNWS.lista(dadosCredenciadoED, propriedadesListaWS)


                    If Not dadosCredenciadoEDWS Is Nothing Then
                        ' Only the first returned record is used. An empty but non-null array
                        ' would raise an exception here, which the Catch reports.
                        dadosCredenciadoED.nroIntDadosCredenciado = dadosCredenciadoEDWS(0).nroIntDadosCredenciado
                        dadosCredenciadoED.nroIntDadosCredenciadoSpecified = True
                        ' consulta returns the full record for that id and replaces
                        ' dadosCredenciadoED. Both vehicle lists are read from this returned
                        ' object.
                        dadosCredenciadoED = DadosCredenciadoRNWS.consulta(dadosCredenciadoED)
                        Dim linha As Integer = 0

                        If Not dadosCredenciadoED.listaVeiculosVinculados Is Nothing Then
                            For Each veicVincDesvincEDWS In dadosCredenciadoED.listaVeiculosVinculados

                                Dim Row As New DataGridViewRow()
                                dgvVinculados.Rows.Add(Row)
                                ' Only the plate is checked for Nothing in the linked rows. The
                                ' other fields are assigned directly, and a Nothing value simply
                                ' leaves the cell empty.
                                If Not IsNothing(veicVincDesvincEDWS.nroPlaca) Then
                                    dgvVinculados.Item("placa", linha).Value = veicVincDesvincEDWS.nroPlaca
                                End If
                                dgvVinculados.Item("tipo", linha).Value = veicVincDesvincEDWS.txtK230TpVeiculo
                                dgvVinculados.Item("ano", linha).Value = veicVincDesvincEDWS.ano
                                dgvVinculados.Item("marca", linha).Value = veicVincDesvincEDWS.txtMarca
                                dgvVinculados.Item("categoria", linha).Value = veicVincDesvincEDWS.txtCategoria
                                dgvVinculados.Item("ensinaCNH", linha).Value = veicVincDesvincEDWS.txtEnsinaCnh
                                If (Not (veicVincDesvincEDWS.dthVenctoLicenc.Equals(0))) Then
                                    dgvVinculados.Item("venctoLicenciam", linha).Value = FormataDataYYYYMMDD(veicVincDesvincEDWS.dthVenctoLicenc).ToString("dd/MM/yyyy")
                                End If
                                ' The service type carries the link date as dthVinculacao and the
                                ' unlink date as dthDesvinculacao. Each one is formatted only when
                                ' it is not zero.
                                If (Not (veicVincDesvincEDWS.dthVinculacao.Equals(0))) Then
                                    dgvVinculados.Item("dthVinculacao", linha).Value = FormataDataYYYYMMDD(veicVincDesvincEDWS.dthVinculacao).ToString("dd/MM/yyyy")
                                End If
                                If (Not (veicVincDesvincEDWS.dthDesvinculacao.Equals(0))) Then
                                    dgvVinculados.Item("desvinculacao", linha).Value = FormataDataYYYYMMDD(veicVincDesvincEDWS.dthDesvinculacao).ToString("dd/MM/yyyy")
                                End If
                                dgvVinculados.Item("vinculacao", linha).Value = veicVincDesvincEDWS.txtVinculacao
                                dgvVinculados.Item("KmAtual", linha).Value = veicVincDesvincEDWS.kmAtual
                                linha = linha + 1

                            Next
                        End If

                        ' linha restarts at 0 only inside this check, so a missing unlinked list
                        ' leaves dgvDesvinculados untouched.
                        If Not dadosCredenciadoED.listaVeiculosDesvinculados Is Nothing Then
                            linha = 0
                            For Each veicVincDesvincEDWS In dadosCredenciadoED.listaVeiculosDesvinculados

                                Dim Row As New DataGridViewRow()
                                dgvDesvinculados.Rows.Add(Row)

                                ' In the unlinked rows every text field is checked for Nothing
                                ' before it is assigned, so only the fields that hold data are
                                ' set.
                                If Not IsNothing(veicVincDesvincEDWS.nroPlaca) Then
                                    dgvDesvinculados.Item("placaDesvinc", linha).Value = veicVincDesvincEDWS.nroPlaca
                                End If
                                If Not IsNothing(veicVincDesvincEDWS.txtK230TpVeiculo) Then
                                    dgvDesvinculados.Item("tipoDesvinc", linha).Value = veicVincDesvincEDWS.txtK230TpVeiculo
                                End If
                                If Not IsNothing(veicVincDesvincEDWS.ano) Then
                                    dgvDesvinculados.Item("anoDesvinc", linha).Value = veicVincDesvincEDWS.ano
                                End If
                                If Not IsNothing(veicVincDesvincEDWS.txtMarca) Then
                                    dgvDesvinculados.Item("marcaDesvinc", linha).Value = veicVincDesvincEDWS.txtMarca
                                End If
                                If Not IsNothing(veicVincDesvincEDWS.txtCategoria) Then
                                    dgvDesvinculados.Item("categoriaDesvinc", linha).Value = veicVincDesvincEDWS.txtCategoria
                                End If
                                If Not IsNothing(veicVincDesvincEDWS.txtEnsinaCnh) Then
                                    dgvDesvinculados.Item("ensinaCNHDesvinc", linha).Value = veicVincDesvincEDWS.txtEnsinaCnh
                                End If
                                If (Not (veicVincDesvincEDWS.dthVenctoLicenc.Equals(0))) Then
                                    dgvDesvinculados.Item("venctoLicenciamDesvinc", linha).Value = FormataDataYYYYMMDD(veicVincDesvincEDWS.dthVenctoLicenc).ToString("dd/MM/yyyy")
                                End If
                                If (Not (veicVincDesvincEDWS.dthDesvinculacao.Equals(0))) Then
                                    dgvDesvinculados.Item("desvinculacaoDesvinc", linha).Value = FormataDataYYYYMMDD(veicVincDesvincEDWS.dthDesvinculacao).ToString("dd/MM/yyyy")
                                End If
                                If (Not (veicVincDesvincEDWS.dthVinculacao.Equals(0))) Then
                                    dgvDesvinculados.Item("dthVinculacaoDesvinc", linha).Value = FormataDataYYYYMMDD(veicVincDesvincEDWS.dthVinculacao).ToString("dd/MM/yyyy")
                                End If
                                If Not IsNothing(veicVincDesvincEDWS.txtVinculacao) Then
                                    dgvDesvinculados.Item("vinculacaoDesvinc", linha).Value = veicVincDesvincEDWS.txtVinculacao
                                End If

                                linha = linha + 1
                            Next
                        End If

                    End If
                Else
                    ' In this branch the vehicles come from FiscalizacaoRNWS as veiculoED items,
                    ' whose field names differ from veicVincDesvincED.
                    Dim linha As Integer = 0
                    Dim veiculoEDWS As New FiscalizacaoWS.veiculoED
                    ' The whole inspection record is sent, and the returned credenciadoED carries
                    ' both vehicle lists.
                    credenciadoEDWS = FiscalizacaoRNWS.consultaDadosCredenciado(fiscalizacaoEDWS)

                    If Not credenciadoEDWS.veiculosVinculados Is Nothing Then
                        For Each veiculoEDWS In credenciadoEDWS.veiculosVinculados

                            Dim Row As New DataGridViewRow()
                            dgvVinculados.Rows.Add(Row)
                            ' The k230 fields map onto the same grid columns as in the other
                            ' branches: k230Placa to placa, k230AnoFab to ano, and k230Marca to
                            ' marca.
                            If Not IsNothing(veiculoEDWS.k230Placa) Then
                                dgvVinculados.Item("placa", linha).Value = veiculoEDWS.k230Placa
                            End If
                            dgvVinculados.Item("tipo", linha).Value = veiculoEDWS.k230TpVeiculo
                            dgvVinculados.Item("ano", linha).Value = veiculoEDWS.k230AnoFab
                            dgvVinculados.Item("marca", linha).Value = veiculoEDWS.k230Marca
                            dgvVinculados.Item("categoria", linha).Value = veiculoEDWS.txtCategoria
                            dgvVinculados.Item("ensinaCNH", linha).Value = veiculoEDWS.ensinaCNH
                            If (Not (veiculoEDWS.vencimentoLicenciamento.Equals(0))) Then
                                dgvVinculados.Item("venctoLicenciam", linha).Value = FormataDataYYYYMMDD(veiculoEDWS.vencimentoLicenciamento).ToString("dd/MM/yyyy")
                            End If
                            ' k230SamdVinc fills the link-date column and k230SamdDesvinc fills
                            ' the unlink-date column, and each goes through the same zero test and
                            ' dd/MM/yyyy formatting.
                            If (Not (veiculoEDWS.k230SamdVinc.Equals(0))) Then
                                dgvVinculados.Item("dthVinculacao", linha).Value = FormataDataYYYYMMDD(veiculoEDWS.k230SamdVinc).ToString("dd/MM/yyyy")
                            End If
                            If (Not (veiculoEDWS.k230SamdDesvinc.Equals(0))) Then
                                dgvVinculados.Item("desvinculacao", linha).Value = FormataDataYYYYMMDD(veiculoEDWS.k230SamdDesvinc).ToString("dd/MM/yyyy")
                            End If
                            dgvVinculados.Item("vinculacao", linha).Value = veiculoEDWS.vinculacao
                            ' k230KmAtual fills KmAtual, which is visible only when the credential
                            ' type is eCFC.
                            dgvVinculados.Item("KmAtual", linha).Value = veiculoEDWS.k230KmAtual
                            linha = linha + 1
                        Next
                    End If

                    ' The unlinked list from the same response goes to dgvDesvinculados, with
                    ' linha reset to 0.
                    If Not credenciadoEDWS.veiculosDesvinculados Is Nothing Then
                        linha = 0
                        For Each veiculoEDWS In credenciadoEDWS.veiculosDesvinculados

                            Dim Row As New DataGridViewRow()
                            dgvDesvinculados.Rows.Add(Row)

                            If Not IsNothing(veiculoEDWS.k230Placa) Then
                                dgvDesvinculados.Item("placaDesvinc", linha).Value = veiculoEDWS.k230Placa
                            End If
                            If Not IsNothing(veiculoEDWS.k230TpVeiculo) Then
                                dgvDesvinculados.Item("tipoDesvinc", linha).Value = veiculoEDWS.k230TpVeiculo
                            End If
                            If Not IsNothing(veiculoEDWS.k230AnoFab) Then
                                dgvDesvinculados.Item("anoDesvinc", linha).Value = veiculoEDWS.k230AnoFab
                            End If
                            If Not IsNothing(veiculoEDWS.k230Marca) Then
                                dgvDesvinculados.Item("marcaDesvinc", linha).Value = veiculoEDWS.k230Marca
                            End If
                            If Not IsNothing(veiculoEDWS.txtCategoria) Then
                                dgvDesvinculados.Item("categoriaDesvinc", linha).Value = veiculoEDWS.txtCategoria
                            End If
                            If Not IsNothing(veiculoEDWS.ensinaCNH) Then
                                dgvDesvinculados.Item("ensinaCNHDesvinc", linha).Value = veiculoEDWS.ensinaCNH
                            End If
                            If (Not (veiculoEDWS.vencimentoLicenciamento.Equals(0))) Then
                                dgvDesvinculados.Item("venctoLicenciamDesvinc", linha).Value = FormataDataYYYYMMDD(veiculoEDWS.vencimentoLicenciamento).ToString("dd/MM/yyyy")
                            End If
                            If (Not (veiculoEDWS.k230SamdVinc.Equals(0))) Then
                                dgvDesvinculados.Item("dthVinculacaoDesvinc", linha).Value = FormataDataYYYYMMDD(veiculoEDWS.k230SamdVinc).ToString("dd/MM/yyyy")
                            End If
                            If (Not (veiculoEDWS.k230SamdDesvinc.Equals(0))) Then
                                dgvDesvinculados.Item("desvinculacaoDesvinc", linha).Value = FormataDataYYYYMMDD(veiculoEDWS.k230SamdDesvinc).ToString("dd/MM/yyyy")
                            End If
                            ' The text of the link is written last and only when it is not
                            ' Nothing, like the other text fields in this loop.
                            If Not IsNothing(veiculoEDWS.vinculacao) Then
                                dgvDesvinculados.Item("vinculacaoDesvinc", linha).Value = veiculoEDWS.vinculacao
                            End If
                            linha = linha + 1
                        Next
                    End If

                End If
            End If

        Catch ex As Exception
            ' The error is reported with the same message as the local constructor, and any rows
            ' already written are kept.
            goGeral.FunGen.TrataErro("Ocorreu um erro ao popular a lista de veículos. ", ex)
        Finally
            ' Both clients are closed in Finally, so they are released after a success, after an
            ' error, or when no service call was made.
            FechaCliente(FiscalizacaoRNWS)
            FechaCliente(DadosCredenciadoRNWS)
        End Try

    End Sub

    ''' <summary>
    ''' The button closes ParentForm, the form that contains this one, rather than this form itself.
    ''' </summary>
    Private Sub btnFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        ParentForm.Close()
    End Sub
End Class
