' Shows the professionals linked to and unlinked from an inspection record in two grids, one row
' per professional. Either constructor fills both grids once, at construction, and the form keeps
' no state beyond them. One constructor reads the lists through a local business object, gated by
' indicators equal to "S" on the record. The other calls two web services and picks the source by
' the inspection's status code and a professional-type field. In both, a zero-valued date leaves
' its cell blank, and any error is rethrown wrapped with a fixed message.
Imports PRCAFLIB

Imports System.ServiceModel
Imports System.ServiceModel.Channels

''' <summary>
''' Grid columns are addressed by name, so renaming a designer column breaks the matching string
''' lookups in both constructors.
''' </summary>
Public Class frmProfissionais

    ''' <summary>
    ''' Builds both grids from lists fetched by ProfisVincDesvincRN for the record's
    ''' NroIntFiscalizacao. A list is fetched only when its indicator is "S"; otherwise it stays the
    ''' empty list created below and its grid gets no rows.
    ''' </summary>
    Public Sub New(ByVal fiscalizacaoED As FiscalizacaoED)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Dim prosvincDesvincRN As New ProfisVincDesvincRN
        Dim prosvincDesvincED As New ProfisVincDesvincED
        ' Starting with empty lists lets the Count checks below run without a Nothing test when an
        ' indicator is not "S".
        Dim listProsvincDesvincVinculado As New List(Of ProfisVincDesvincED)
        Dim listProsvincDesvincDesvinculado As New List(Of ProfisVincDesvincED)
        Dim i As Int32

        Try
            ' String.Equals is case-sensitive, so only an upper-case "S" triggers the lookup. An
            ' indicator of Nothing throws here, and the Catch below wraps that exception.
            If fiscalizacaoED.IndProfisVinc.Equals("S") Then
                listProsvincDesvincVinculado = prosvincDesvincRN.BuscaProfissionaisVinculados(fiscalizacaoED.NroIntFiscalizacao)

            End If
            If fiscalizacaoED.IndProfisDesvinc.Equals("S") Then
                listProsvincDesvincDesvinculado = prosvincDesvincRN.BuscaProfissionaisDesvinculados(fiscalizacaoED.NroIntFiscalizacao)
            End If

            ' i is the row index for the current professional. It matches the row just added only
            ' because this grid is filled from its first row, one row per list item.
            i = 0
            If listProsvincDesvincVinculado.Count > 0 Then
                For Each prosvincDesvincED In listProsvincDesvincVinculado
                    Dim row As New DataGridViewRow
                    ' The row must be added first, so the cells that the name-and-index lookups
                    ' below write into exist.
                    dgvVinculados.Rows.Add(row)

                    dgvVinculados("nome", i).Value = prosvincDesvincED.NomeProfis
                    ' Document and state are joined with one space, so "1234567" and "RS" give
                    ' "1234567 RS".
                    dgvVinculados("rg", i).Value = prosvincDesvincED.DocIdentProfis & " " & prosvincDesvincED.UfDocIdentProfis
                    dgvVinculados("funcao", i).Value = prosvincDesvincED.TxtFuncao
                    Dim dataEmLong As Long = prosvincDesvincED.DthContrat

                    ' A date value of 0 means none, and the cell is left empty. Otherwise the
                    ' result of Modulo.FormataDataYYYYMMDD is rendered with the dd/MM/yyyy
                    ' pattern: two-digit day and month, four-digit year, and the culture's date
                    ' separator in place of "/".
                    If dataEmLong.Equals(0) = False Then
                        dgvVinculados("dataContrat", i).Value = Modulo.FormataDataYYYYMMDD(prosvincDesvincED.DthContrat).ToString("dd/MM/yyyy")
                    End If

                    ' The same zero check repeats for each date field, so each date cell is filled
                    ' or left blank independently of the others.
                    dataEmLong = prosvincDesvincED.DthEncerram
                    If dataEmLong.Equals(0) = False Then
                        dgvVinculados("dataEncerram", i).Value = Modulo.FormataDataYYYYMMDD(prosvincDesvincED.DthEncerram).ToString("dd/MM/yyyy")
                    End If

                    dgvVinculados("CNH", i).Value = prosvincDesvincED.NroCnh

                    dataEmLong = prosvincDesvincED.DthValidadeCnh
                    If dataEmLong.Equals(0) = False Then
                        dgvVinculados("validadeCnh", i).Value = Modulo.FormataDataYYYYMMDD(prosvincDesvincED.DthValidadeCnh).ToString("dd/MM/yyyy")
                    End If
                    dgvVinculados("categoria", i).Value = prosvincDesvincED.Categoria

                    dataEmLong = prosvincDesvincED.DthVenctoGad
                    If dataEmLong.Equals(0) = False Then
                        dgvVinculados("venctoGAD", i).Value = Modulo.FormataDataYYYYMMDD(prosvincDesvincED.DthVenctoGad).ToString("dd/MM/yyyy")
                    End If

                    ' Advance to the index the next added row will take.
                    i = i + 1
                Next
            End If

            ' The second grid numbers its rows from 0 on its own. Its column names carry a
            ' "Desvinc" suffix but otherwise mirror the first grid.
            i = 0
            If listProsvincDesvincDesvinculado.Count > 0 Then
                For Each prosvincDesvincED In listProsvincDesvincDesvinculado
                    Dim rowDesvinculado As New DataGridViewRow
                    dgvDesvinculados.Rows.Add(rowDesvinculado)

                    dgvDesvinculados("nomeDesvinc", i).Value = prosvincDesvincED.NomeProfis
                    dgvDesvinculados("rgDesvinc", i).Value = prosvincDesvincED.DocIdentProfis & " " & prosvincDesvincED.UfDocIdentProfis
                    dgvDesvinculados("funcaoDesvinc", i).Value = prosvincDesvincED.TxtFuncao
                    Dim dataEmLong As Long = prosvincDesvincED.DthContrat

                    If dataEmLong.Equals(0) = False Then
                        dgvDesvinculados("dataContratDesvinc", i).Value = Modulo.FormataDataYYYYMMDD(prosvincDesvincED.DthContrat).ToString("dd/MM/yyyy")
                    End If

                    dataEmLong = prosvincDesvincED.DthEncerram
                    If dataEmLong.Equals(0) = False Then
                        dgvDesvinculados("dataEncerramDesvinc", i).Value = Modulo.FormataDataYYYYMMDD(prosvincDesvincED.DthEncerram).ToString("dd/MM/yyyy")
                    End If

                    dgvDesvinculados("cnhDesvinc", i).Value = prosvincDesvincED.NroCnh

                    dataEmLong = prosvincDesvincED.DthValidadeCnh
                    If dataEmLong.Equals(0) = False Then
                        dgvDesvinculados("validadeCnhDesvinc", i).Value = Modulo.FormataDataYYYYMMDD(prosvincDesvincED.DthValidadeCnh).ToString("dd/MM/yyyy")
                    End If

                    dgvDesvinculados("categoriaDesvinc", i).Value = prosvincDesvincED.Categoria

                    dataEmLong = prosvincDesvincED.DthVenctoGad
                    If dataEmLong.Equals(0) = False Then
                        dgvDesvinculados("venctoGADDesvinc", i).Value = Modulo.FormataDataYYYYMMDD(prosvincDesvincED.DthVenctoGad).ToString("dd/MM/yyyy")
                    End If

                    i = i + 1
                Next
            End If

        Catch ex As Exception
            ' Any failure, from the lookup or from filling a cell, is rethrown as a new Exception
            ' with the original as InnerException. The caller sees the fixed message and can still
            ' reach the cause, and the constructor does not complete.
            Throw New Exception("Ocorreu um erro ao popular a lista de profissionais", ex)
        End Try


    End Sub

    ''' <summary>
    ''' Fills the grids from web-service data. Status codes 3 and 6 take both lists from the
    ''' DadosCredenciado service. Any other status takes them from the Fiscalizacao service's
    ''' consultaDadosCredenciado, but only when tpProfisKgid206 is 0; otherwise both grids stay
    ''' empty. The record is only read here.
    ''' </summary>
    Public Sub New(ByRef fiscalizacaoEDWS As PRCAFLIB.FiscalizacaoWS.fiscalizacaoED)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Dim fiscalizacaoBridge As New PRCAFLIB.FiscalizacaoWS.FiscalizacaoRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("Fiscalizacao"))
        ' Both clients use the same Modulo binding and a named endpoint. They are created before
        ' the Try, so the Finally can close each of them whichever branch runs.
        Dim credenciadoBridge As New PRCAFLIB.DadosCredenciadoWS.DadosCredenciadoRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("DadosCredenciado"))

        Dim credenciadoProfissionalED As New PRCAFLIB.FiscalizacaoWS.credenciadoED
        Dim profissionalED As New PRCAFLIB.FiscalizacaoWS.profissionalED

        Dim dadosCredenciadoProfissionalED As New PRCAFLIB.DadosCredenciadoWS.dadosCredenciadoED
        Dim dadosCredenciadoProfissionalEDArr() As PRCAFLIB.DadosCredenciadoWS.dadosCredenciadoED
        Dim profisVincDesvincED As PRCAFLIB.DadosCredenciadoWS.profisVincDesvincED
        Dim propriedades As PRCAFLIB.DadosCredenciadoWS.propriedadesLista

        Dim i As Int32

        Try
            ' Session data is applied to the Fiscalizacao client on every path. The credenciado
            ' client gets it only inside the branch that calls it.
            Modulo.gSubSetaDadosSessao(fiscalizacaoBridge)
            If fiscalizacaoEDWS.codGddSituacaoFiscaliz = 3 Or fiscalizacaoEDWS.codGddSituacaoFiscaliz = 6 Then
                propriedades = New PRCAFLIB.DadosCredenciadoWS.propriedadesLista
                profisVincDesvincED = New PRCAFLIB.DadosCredenciadoWS.profisVincDesvincED
                Modulo.gSubSetaDadosSessao(credenciadoBridge)

                ' The Specified flag must be set alongside the value. With XmlSerializer-style
                ' proxies, an optional numeric field is sent only when its Specified flag is True,
                ' so without it the filter would not reach the service.
                dadosCredenciadoProfissionalED.nroIntFiscalizacao = fiscalizacaoEDWS.nroIntFiscalizacao
                dadosCredenciadoProfissionalED.nroIntFiscalizacaoSpecified = True

                ' lista searches by inspection number with an empty propriedadesLista. Its result
                ' is used only to obtain the key for the detailed consulta call.
                dadosCredenciadoProfissionalEDArr = credenciadoBridge.lista(dadosCredenciadoProfissionalED, propriedades)

                If Not dadosCredenciadoProfissionalEDArr Is Nothing Then


                    ' Only the first match is used. Its key is copied into the same request
                    ' object, which still carries the inspection number.
                    dadosCredenciadoProfissionalED.nroIntDadosCredenciado = dadosCredenciadoProfissionalEDArr(0).nroIntDadosCredenciado
                    dadosCredenciadoProfissionalED.nroIntDadosCredenciadoSpecified = True

                    ' The request variable is overwritten by the reply, so from here it holds the
                    ' service's full record, including both professional lists, or Nothing.
                    dadosCredenciadoProfissionalED = credenciadoBridge.consulta(dadosCredenciadoProfissionalED)

                    If Not dadosCredenciadoProfissionalED Is Nothing Then

                        i = 0
                        ' Either list can come back as Nothing, in which case its grid gets no
                        ' rows.
                        If Not dadosCredenciadoProfissionalED.listaProfissionaisVinculados Is Nothing Then
                            For Each profisVincDesvincED In dadosCredenciadoProfissionalED.listaProfissionaisVinculados


                                Dim rowVinculado As New DataGridViewRow
                                dgvVinculados.Rows.Add(rowVinculado)


                                dgvVinculados("nome", i).Value = profisVincDesvincED.nomeProfis
                                dgvVinculados("rg", i).Value = profisVincDesvincED.docIdentProfis & " " & profisVincDesvincED.ufDocIdentProfis
                                dgvVinculados("funcao", i).Value = profisVincDesvincED.txtFuncao


                                ' The fields read here are the proxy's lower-case service
                                ' properties rather than the first constructor's ED. Zero dates
                                ' again leave the cell blank.
                                If Not profisVincDesvincED.dthValidadeCnh.Equals(0) Then
                                    dgvVinculados("validadeCnh", i).Value = Modulo.FormataDataYYYYMMDD(profisVincDesvincED.dthValidadeCnh).ToString("dd/MM/yyyy")
                                End If

                                dgvVinculados("CNH", i).Value = profisVincDesvincED.nroCnh

                                ' Category joins tpCateg2r and tpCateg4r with one space, so if
                                ' only one of them is filled the cell shows a leading or trailing
                                ' space.
                                dgvVinculados("categoria", i).Value = profisVincDesvincED.tpCateg2r & " " & profisVincDesvincED.tpCateg4r
                                dgvVinculados("dataContrat", i).Value = Modulo.FormataDataYYYYMMDD(profisVincDesvincED.dthContrat).ToString("dd/MM/yyyy")

                                If Not profisVincDesvincED.dthEncerram.Equals(0) Then
                                    dgvVinculados("dataEncerram", i).Value = Modulo.FormataDataYYYYMMDD(profisVincDesvincED.dthEncerram).ToString("dd/MM/yyyy")
                                End If

                                If Not profisVincDesvincED.dthVenctoGad.Equals(0) Then
                                    dgvVinculados("venctoGAD", i).Value = Modulo.FormataDataYYYYMMDD(profisVincDesvincED.dthVenctoGad).ToString("dd/MM/yyyy")
                                End If


                                i = i + 1

                            Next
                        End If
                        ' The unlinked grid restarts its own row index at 0 and is filled by the
                        ' same steps, with "Desvinc" column names.
                        i = 0
                        If Not dadosCredenciadoProfissionalED.listaProfissionaisDesvinculados Is Nothing Then
                            For Each profisVincDesvincED In dadosCredenciadoProfissionalED.listaProfissionaisDesvinculados


                                Dim rowDesvinculado As New DataGridViewRow
                                dgvDesvinculados.Rows.Add(rowDesvinculado)


                                dgvDesvinculados("nomeDesvinc", i).Value = profisVincDesvincED.nomeProfis
                                dgvDesvinculados("rgDesvinc", i).Value = profisVincDesvincED.docIdentProfis & " " & profisVincDesvincED.ufDocIdentProfis
                                dgvDesvinculados("funcaoDesvinc", i).Value = profisVincDesvincED.txtFuncao

                                If Not profisVincDesvincED.dthValidadeCnh.Equals(0) Then
                                    dgvDesvinculados("validadeCnhDesvinc", i).Value = Modulo.FormataDataYYYYMMDD(profisVincDesvincED.dthValidadeCnh).ToString("dd/MM/yyyy")
                                End If

                                dgvDesvinculados("CNHDesvinc", i).Value = profisVincDesvincED.nroCnh

                                dgvDesvinculados("categoriaDesvinc", i).Value = profisVincDesvincED.tpCateg2r & " " & profisVincDesvincED.tpCateg4r
                                dgvDesvinculados("dataContratDesvinc", i).Value = Modulo.FormataDataYYYYMMDD(profisVincDesvincED.dthContrat).ToString("dd/MM/yyyy")
                                If Not profisVincDesvincED.dthEncerram.Equals(0) Then
                                    dgvDesvinculados("dataEncerramDesvinc", i).Value = Modulo.FormataDataYYYYMMDD(profisVincDesvincED.dthEncerram).ToString("dd/MM/yyyy")
                                End If
                                If Not profisVincDesvincED.dthVenctoGad.Equals(0) Then
                                    dgvDesvinculados("venctoGADDesvinc", i).Value = Modulo.FormataDataYYYYMMDD(profisVincDesvincED.dthVenctoGad).ToString("dd/MM/yyyy")
                                End If

                                i = i + 1

                            Next
                        End If
                    End If
                End If
            Else
                ' Only a tpProfisKgid206 of 0 loads data in this branch; any other value leaves
                ' both grids empty.
                If fiscalizacaoEDWS.tpProfisKgid206 = 0 Then
                    credenciadoProfissionalED.k200CodCliente = fiscalizacaoEDWS.codClienteKgid200
                    ' consultaDadosCredenciado receives the whole inspection record, and its reply
                    ' replaces credenciadoProfissionalED. The reply's profissionaisVinculados and
                    ' profissionaisDesvinculados arrays feed the two grids.
                    credenciadoProfissionalED = fiscalizacaoBridge.consultaDadosCredenciado(fiscalizacaoEDWS)
                    i = 0
                    If Not credenciadoProfissionalED.profissionaisVinculados Is Nothing Then
                        For Each profissionalED In credenciadoProfissionalED.profissionaisVinculados


                            Dim rowVinculado As New DataGridViewRow
                            dgvVinculados.Rows.Add(rowVinculado)


                            dgvVinculados("nome", i).Value = profissionalED.credenciadoProfissionalED.k205Nome
                            dgvVinculados("rg", i).Value = profissionalED.k228DocIdent & " " & profissionalED.k228UfDocIdent
                            dgvVinculados("funcao", i).Value = profissionalED.tipoProfissionalED.atividadeProfissionalED.k208Nome


                            ' k205CodIndiv chooses the licence source. When it is 0, number,
                            ' validity and category come from credenciadoProfissionalED's own k205
                            ' fields, with the category made of k205Categ2r and k205Categ4r joined
                            ' by a space. Any other value reads them from the nested individuoED,
                            ' whose k251CategAtual is a single field.
                            If profissionalED.credenciadoProfissionalED.k205CodIndiv = 0 Then
                                If Not profissionalED.credenciadoProfissionalED.k205DtValCnh.Equals(0) Then
                                    dgvVinculados("validadeCnh", i).Value = Modulo.FormataDataYYYYMMDD(profissionalED.credenciadoProfissionalED.k205DtValCnh).ToString("dd/MM/yyyy")
                                End If
                                dgvVinculados("CNH", i).Value = profissionalED.credenciadoProfissionalED.k205Registro.ToString()
                                dgvVinculados("categoria", i).Value = profissionalED.credenciadoProfissionalED.k205Categ2r & " " & profissionalED.credenciadoProfissionalED.k205Categ4r
                            Else
                                If Not profissionalED.credenciadoProfissionalED.individuoED.k251SamdValid.Equals(0) Then
                                    dgvVinculados("validadeCnh", i).Value = Modulo.FormataDataYYYYMMDD(profissionalED.credenciadoProfissionalED.individuoED.k251SamdValid).ToString("dd/MM/yyyy")
                                End If
                                dgvVinculados("CNH", i).Value = profissionalED.credenciadoProfissionalED.individuoED.k251Registro.ToString()
                                dgvVinculados("categoria", i).Value = profissionalED.credenciadoProfissionalED.individuoED.k251CategAtual
                            End If


                            ' Contract and end dates come from the link record's k228 fields, and
                            ' the GAD due date comes from tipoProfissionalED.
                            dgvVinculados("dataContrat", i).Value = Modulo.FormataDataYYYYMMDD(profissionalED.k228SamdTrans).ToString("dd/MM/yyyy")
                            If Not profissionalED.k228SamdEncvinc.Equals(0) Then
                                dgvVinculados("dataEncerram", i).Value = Modulo.FormataDataYYYYMMDD(profissionalED.k228SamdEncvinc).ToString("dd/MM/yyyy")
                            End If
                            If Not profissionalED.tipoProfissionalED.k206SamdVenGad.Equals(0) Then
                                dgvVinculados("venctoGAD", i).Value = Modulo.FormataDataYYYYMMDD(profissionalED.tipoProfissionalED.k206SamdVenGad).ToString("dd/MM/yyyy")
                            End If


                            i = i + 1

                        Next
                    End If
                    ' The unlinked grid restarts at row 0 and uses the same field sources as the
                    ' linked grid above.
                    i = 0
                    If Not credenciadoProfissionalED.profissionaisDesvinculados Is Nothing Then
                        For Each profissionalED In credenciadoProfissionalED.profissionaisDesvinculados


                            Dim rowDesvinculado As New DataGridViewRow
                            dgvDesvinculados.Rows.Add(rowDesvinculado)


                            dgvDesvinculados("nomeDesvinc", i).Value = profissionalED.credenciadoProfissionalED.k205Nome
                            dgvDesvinculados("rgDesvinc", i).Value = profissionalED.k228DocIdent & " " & profissionalED.k228UfDocIdent
                            dgvDesvinculados("funcaoDesvinc", i).Value = profissionalED.tipoProfissionalED.atividadeProfissionalED.k208Nome

                            ' In this grid the contract date also goes through the zero check, so
                            ' a zero leaves the cell blank.
                            If Not profissionalED.k228SamdTrans.Equals(0) Then
                                dgvDesvinculados("dataContratDesvinc", i).Value = Modulo.FormataDataYYYYMMDD(profissionalED.k228SamdTrans).ToString("dd/MM/yyyy")
                            End If
                            If Not profissionalED.k228SamdEncvinc.Equals(0) Then
                                dgvDesvinculados("dataEncerramDesvinc", i).Value = Modulo.FormataDataYYYYMMDD(profissionalED.k228SamdEncvinc).ToString("dd/MM/yyyy")
                            End If


                            ' The same k205CodIndiv switch as in the linked grid, here writing the
                            ' registration number before the validity date.
                            If profissionalED.credenciadoProfissionalED.k205CodIndiv = 0 Then
                                dgvDesvinculados("cnhDesvinc", i).Value = profissionalED.credenciadoProfissionalED.k205Registro.ToString()
                                If Not profissionalED.credenciadoProfissionalED.k205DtValCnh.Equals(0) Then
                                    dgvDesvinculados("validadeCnhDesvinc", i).Value = Modulo.FormataDataYYYYMMDD(profissionalED.credenciadoProfissionalED.k205DtValCnh).ToString("dd/MM/yyyy")
                                End If
                                dgvDesvinculados("categoriaDesvinc", i).Value = profissionalED.credenciadoProfissionalED.k205Categ2r & " " & profissionalED.credenciadoProfissionalED.k205Categ4r
                            Else
                                dgvDesvinculados("cnhDesvinc", i).Value = profissionalED.credenciadoProfissionalED.individuoED.k251Registro.ToString()
                                If Not profissionalED.credenciadoProfissionalED.individuoED.k251SamdValid.Equals(0) Then
                                    dgvDesvinculados("validadeCnhDesvinc", i).Value = Modulo.FormataDataYYYYMMDD(profissionalED.credenciadoProfissionalED.individuoED.k251SamdValid).ToString("dd/MM/yyyy")
                                End If
                                dgvDesvinculados("categoriaDesvinc", i).Value = profissionalED.credenciadoProfissionalED.individuoED.k251CategAtual
                            End If


                            ' The GAD due date again comes from tipoProfissionalED, with 0 leaving
                            ' the cell empty.
                            If Not profissionalED.tipoProfissionalED.k206SamdVenGad.Equals(0) Then
                                dgvDesvinculados("venctoGADDesvinc", i).Value = Modulo.FormataDataYYYYMMDD(profissionalED.tipoProfissionalED.k206SamdVenGad).ToString("dd/MM/yyyy")
                            End If

                            i = i + 1

                        Next
                    End If
                End If
            End If
        Catch ex As Exception
            ' Wraps the failure the same way as the other constructor. The Finally below still
            ' runs before the exception leaves.
            Throw New Exception("Ocorreu um erro ao popular a lista de profissionais", ex)
        Finally
            ' This runs on success and on failure, so both clients are closed even when an
            ' exception is rethrown or when credenciadoBridge was never called.
            FechaCliente(fiscalizacaoBridge)
            FechaCliente(credenciadoBridge)
        End Try

    End Sub

    ''' <summary>
    ''' Closes the form returned by ParentForm, the one containing this form, rather than calling
    ''' Close on this form directly.
    ''' </summary>
    Private Sub btnFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        Me.ParentForm.Close()
    End Sub
End Class
