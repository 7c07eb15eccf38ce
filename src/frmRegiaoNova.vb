' Creates, edits or shows a region: its year, code, description, seat municipality, travel figures
' and the municipalities associated with it. The constructor that is called sets the mode and
' shows the form itself. With the empty constructor a new region is started, and picking a year
' fills the available grid and the seat list from the region web service. The other constructor
' loads an existing region and either edits it ("E") or shows it read-only. Four buttons move
' municipalities between the available and associated grids; for an existing region each removal
' is first checked with the MunicipioRegiaoEquipe service, and the results gather in
' listaDesassociados. OK validates the fields, rebuilds the association list from the associated
' grid, and then either inserts the region or sends the change together with the disassociated
' list.
Imports TELLEREN.MunicipioRegiaoEquipeWS
Imports PRCAFLIB
Imports PRD1LibNET
Public Class frmRegiaoNova
    ''' <summary>
    ''' Zero for a new region. A positive value, set only after a successful lookup, switches the
    ''' move buttons to server validation and OK to the update path.
    ''' </summary>
    Dim m_nroIntRegiao As Integer
    ''' <summary>
    ''' Stays "" for a new region. It is "E" when editing, and any other value passed to the second
    ''' constructor opens the form read-only. The year handler only warns about an empty year while
    ''' this is "".
    ''' </summary>
    Dim m_funcao As String = ""
    ''' <summary>
    ''' Reused by Button4 as the request for each row and then replaced by the service's reply. Each
    ''' reply object is the one appended to listaDesassociados.
    ''' </summary>
    Dim municipioRegiaoEDWS As municipioRegiaoEquipeED = New municipioRegiaoEquipeED()
    ''' <summary>
    ''' Stays Nothing until Button3 or Button4 is clicked. From then on it keeps validation results
    ''' across clicks, and Button1 and Button2 take entries back out when a municipality is
    ''' re-associated.
    ''' </summary>
    Dim listaDesassociados As List(Of municipioRegiaoEquipeED)
    Sub New()
        InitializeComponent()
        ' ShowDialog is called inside the constructor, so the form stays modal and the constructor
        ' only returns after the dialog closes.
        Try
            Me.Text = "Nova Região"
            Me.cmbAno.AddItem(Date.Now.Year)
            Me.cmbAno.AddItem(Date.Now.Year + 1)
            ' No year is preselected, so the available grid stays empty until the user picks a
            ' year and the year handler runs.
            cmbAno.SelectedIndex = -1
            Me.ShowDialog()
        Catch ex As Exception
            CFunGen.TrataErro(ex)
            Me.Close()
        End Try
    End Sub
    Sub New(ByVal nroIntRegiao As Integer, ByVal funcao As String)
        InitializeComponent()
        Try
            ' The region is looked up first, and the fields and mode are set only when the service
            ' returns it.
            Dim wsRn = New RegiaoWS.RegiaoRNImplClient(CCafGen.GetBind, CCafGen.GetEndpointAddress("Regiao"))
            CCafGen.gSubSetaDadosSessao(wsRn)
            Dim regiaoED = New RegiaoWS.regiaoED()
            regiaoED.nroIntRegiao = nroIntRegiao
            regiaoED.nroIntRegiaoSpecified = True
            Try
                regiaoED = wsRn.consulta(regiaoED)
            Finally
                ' The client is closed before the result is used, even when consulta throws.
                FechaCliente(wsRn)
            End Try
            If Not regiaoED Is Nothing Then
                m_nroIntRegiao = nroIntRegiao
                m_funcao = funcao
                dgvMunicipios.ClearSelection()

                ' Only edit mode offers the current and next year; read-only mode lists just the
                ' region's own year. The year combo is disabled below in both modes, so a region's
                ' year cannot be changed here.
                If funcao.Equals("E") Then
                    Me.Text = "Editar Região"
                    cmbAno.AddItem(Date.Now.Year.ToString)
                    cmbAno.AddItem((Date.Now.Year + 1).ToString)
                    cmbAno.Text = regiaoED.anoRegiao.ToString
                Else
                    Me.Text = "Detalhes Região"
                    cmbAno.AddItem(regiaoED.anoRegiao.ToString)
                    cmbAno.Text = regiaoED.anoRegiao.ToString
                End If

                cmbAno.Enabled = False
                txtCodigo.Text = regiaoED.codRegiao
                txtDescricao.Text = regiaoED.descricao
                ' Only the seat is placed in the combo, built from the region's seat code and the
                ' name looked up for that code.
                Dim municipioSede = New RegiaoWS.municipioED
                municipioSede.k32CodMunic = regiaoED.codMunicSede
                municipioSede.k32NomeMunic = CCafGen.goEndereco.DescrMunicCEP(regiaoED.codMunicSede).NomeMunicipio
                cmbMunicipioSede.DisplayMember = "k32NomeMunic"
                cmbMunicipioSede.AddItem(municipioSede)
                cmbMunicipioSede.Text = CCafGen.goEndereco.DescrMunicCEP(regiaoED.codMunicSede).NomeMunicipio
                ' A distance of zero or less leaves the box empty.
                If regiaoED.nroDistanciaKmPoa > 0 Then
                    txtDistanciaPOA.Text = regiaoED.nroDistanciaKmPoa
                End If
                ' Hours and minutes are written as four digits, e.g. 1:05 becomes "0105". OK later
                ' reads the masked text back as "HH:mm".
                txtDeslocamentoRegiao.Text = Format(regiaoED.hsDeslocDentroRegiao.Hour, "00") & Format(regiaoED.hsDeslocDentroRegiao.Minute, "00")
                ' These rows are added after the year is set. If setting the year text runs the
                ' year handler, that handler clears both grids and the seat combo.
                If Not regiaoED.regiaoMunicipioList Is Nothing Then
                    For Each object_ As RegiaoWS.regiaoMunicipioED In regiaoED.regiaoMunicipioList
                        dgvMunicipiosAssociados.Rows.Add(New Object() {CCafGen.goEndereco.DescrMunicCEP(object_.codMunicKgid32).NomeMunicipio, object_.codMunicKgid32})
                    Next
                End If
                ' Edit mode is modal. Read-only mode disables every input and the four move
                ' buttons, then shows the form without blocking.
                If funcao.Equals("E") Then
                    Me.ShowDialog()
                    Exit Sub
                Else
                    txtCodigo.Enabled = False
                    txtDescricao.Enabled = False
                    cmbMunicipioSede.Enabled = False
                    txtDistanciaPOA.Enabled = False
                    txtDeslocamentoRegiao.Enabled = False
                    Button1.Enabled = False
                    Button2.Enabled = False
                    Button3.Enabled = False
                    Button4.Enabled = False
                    Me.Show()
                End If
            Else
                goGeral.FunGen.Aviso("Região não encontrada!")
                Me.Close()
            End If
        Catch ex As Exception
            CFunGen.TrataErro(ex)
            Me.Close()
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim i, cont As Integer
            cont = 0
            ' The count is taken once at the start. Each pass moves the first row still selected,
            ' and removing that row drops it from the selection, so every selected row is moved
            ' once.
            For i = 0 To dgvMunicipios.SelectedRows.Count - 1
                Dim iCod As Integer = CInt(dgvMunicipios.Item("nroIntMunicipio", dgvMunicipios.SelectedRows(0).Index).Value)
                ' A municipality moved back is no longer sent as disassociated on OK.
                If Not listaDesassociados Is Nothing Then listaDesassociados.RemoveAll(Function(m) m.codMunicKgid32 = iCod)
                ' Rows.Add returns the new row's index, which is used to leave the last moved
                ' municipality selected in the associated grid.
                cont = dgvMunicipiosAssociados.Rows.Add(New Object() {dgvMunicipios.Item("nomeMunicipio", dgvMunicipios.SelectedRows(0).Index).Value, dgvMunicipios.Item("nroIntMunicipio", dgvMunicipios.SelectedRows(0).Index).Value})
                dgvMunicipios.Rows.RemoveAt(dgvMunicipios.SelectedRows.Item(0).Index)
                dgvMunicipiosAssociados.ClearSelection()
                dgvMunicipiosAssociados.Rows(cont).Selected = True
            Next
            OrdenaListas()
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao mover os municípios selecionados.", ex)
        End Try

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            Dim cont As Integer
            Dim i As Integer
            i = 0
            ' Moves every available row by always taking row 0 until the grid is empty; the
            ' indices shift after each RemoveAt.
            While Not dgvMunicipios.Rows.Count.Equals(0)
                Dim iCod As Integer = CInt(dgvMunicipios.Item("nroIntMunicipio", 0).Value)
                If Not listaDesassociados Is Nothing Then listaDesassociados.RemoveAll(Function(m) m.codMunicKgid32 = iCod)
                cont = dgvMunicipiosAssociados.Rows.Add(New Object() {dgvMunicipios.Item("nomeMunicipio", 0).Value, dgvMunicipios.Item("nroIntMunicipio", 0).Value})
                dgvMunicipios.Rows.RemoveAt(0)
                dgvMunicipiosAssociados.ClearSelection()
                dgvMunicipiosAssociados.Rows(cont).Selected = True
            End While
            OrdenaListas()
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao mover os municípios selecionados.", ex)
        End Try

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            Dim cont As Integer = 0
            Dim i As Integer
            Dim deleta_pressed As Boolean = False
            Dim valida As municipioRegiaoEquipeED = Nothing
            ' The list is created on the first click and kept across later clicks, so it holds the
            ' municipalities validated in every click. OK sends it as municipiosDesassociados.
            If listaDesassociados Is Nothing Then listaDesassociados = New List(Of municipioRegiaoEquipeED)
            ' Each pass handles the first selected row of the associated grid and removes it, so
            ' the next selected row becomes the first one.
            For i = 0 To dgvMunicipiosAssociados.SelectedRows.Count - 1

                ' For a new region, rows move without any service call and valida stays Nothing,
                ' so nothing is recorded.
                If m_nroIntRegiao > 0 Then
                    ' A new client is opened and closed for each row.
                    Dim ws = New MunicipioRegiaoEquipeWS.MunicipioRegiaoEquipeRNImplClient(CCafGen.GetBind, CCafGen.GetEndpointAddress("MunicipioRegiaoEquipe"))
                    gSubSetaDadosSessao(ws)
                    valida = New municipioRegiaoEquipeED
                    Dim regiao = New MunicipioRegiaoEquipeWS.regiaoED
                    Dim tempnumint As Integer
                    tempnumint = CInt(cmbMunicipioSede.SelectedItem.k32CodMunic)
                    valida.codMunicKgid32 = CInt(dgvMunicipiosAssociados.Item("nroIntMunicipioAssociado", dgvMunicipiosAssociados.SelectedRows.Item(0).Index).Value)
                    valida.codMunicKgid32Specified = True
                    ' The seat can never be removed. Exit Sub stops the whole click, so rows moved
                    ' earlier in the same click stay moved and the lists are not re-sorted.
                    If tempnumint = valida.codMunicKgid32 Then
                        goGeral.FunGen.Aviso("Município Sede não pode ser desassociado")
                        Exit Sub
                    End If
                    regiao.nroIntRegiao = m_nroIntRegiao
                    regiao.nroIntRegiaoSpecified = True
                    regiao.anoRegiao = CInt(cmbAno.Text)
                    regiao.anoRegiaoSpecified = True
                    Try
                        ' The service checks this municipality against this region and year. The
                        ' reply replaces valida, and the reply is what is stored below.
                        valida = ws.validaDesassociacao(valida, regiao)
                    Finally
                        FechaCliente(ws)
                    End Try
                    ' An open or in-progress inspection blocks the move and ends the click.
                    If valida.municipioFiscalizacaoAberta Then
                        goGeral.FunGen.Aviso("Município não pode ser desassociado pois possui fiscalizações abertas ou em andamento")
                        Exit Sub
                    ElseIf valida.municipioRegiaoEquipe Then
                        Dim perguntou As DialogResult
                        ' The question is asked once per click. After it is answered, later
                        ' team-linked rows in the same click move without asking, and a No ends
                        ' the click at once.
                        If Not deleta_pressed Then
                            perguntou = MsgBox("Município associado a uma ou mais equipes. Deseja desassociar?", MsgBoxStyle.YesNo)
                            deleta_pressed = True
                        Else
                            perguntou = DialogResult.Yes
                        End If
                        If perguntou = DialogResult.Yes Then
                            cont = dgvMunicipios.Rows.Add(New Object() {dgvMunicipiosAssociados.Item("nomeMunicipioAssociado", dgvMunicipiosAssociados.SelectedRows.Item(0).Index).Value, _
                                                                    dgvMunicipiosAssociados.Item("nroIntMunicipioAssociado", dgvMunicipiosAssociados.SelectedRows.Item(0).Index).Value})
                            dgvMunicipiosAssociados.Rows.RemoveAt(dgvMunicipiosAssociados.SelectedRows.Item(0).Index)
                        Else
                            Exit Sub
                        End If
                    Else
                        cont = dgvMunicipios.Rows.Add(New Object() {dgvMunicipiosAssociados.Item("nomeMunicipioAssociado", dgvMunicipiosAssociados.SelectedRows.Item(0).Index).Value, _
                                                            dgvMunicipiosAssociados.Item("nroIntMunicipioAssociado", dgvMunicipiosAssociados.SelectedRows.Item(0).Index).Value, _
                                                            dgvMunicipiosAssociados.Item("nroIntMunicipioAssociado", dgvMunicipiosAssociados.SelectedRows.Item(0).Index).Value})
                        dgvMunicipiosAssociados.Rows.RemoveAt(dgvMunicipiosAssociados.SelectedRows.Item(0).Index)
                    End If
                Else
                    cont = dgvMunicipios.Rows.Add(New Object() {dgvMunicipiosAssociados.Item("nomeMunicipioAssociado", dgvMunicipiosAssociados.SelectedRows.Item(0).Index).Value, _
                                                            dgvMunicipiosAssociados.Item("nroIntMunicipioAssociado", dgvMunicipiosAssociados.SelectedRows.Item(0).Index).Value, _
                                                            dgvMunicipiosAssociados.Item("nroIntMunicipioAssociado", dgvMunicipiosAssociados.SelectedRows.Item(0).Index).Value})
                    dgvMunicipiosAssociados.Rows.RemoveAt(dgvMunicipiosAssociados.SelectedRows.Item(0).Index)
                End If
                ' valida is declared outside the loop. Once a reply is stored, later passes in the
                ' same click keep it unless a new reply replaces it.
                If Not valida Is Nothing Then
                    listaDesassociados.Add(valida)
                End If
            Next
            dgvMunicipiosAssociados.ClearSelection()
            ' cont is the index of the last row added to the available grid, so that row is the
            ' one left selected.
            If dgvMunicipios.Rows.Count > cont Then
                dgvMunicipios.Rows(cont).Selected = True
            End If
            OrdenaListas()
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao mover os municípios selecionados.", ex)
        End Try
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        Try
            Dim cont2, i, cont As Integer
            Dim deleta_pressed As Boolean = False
            cont2 = 0
            i = 0
            If listaDesassociados Is Nothing Then listaDesassociados = New List(Of municipioRegiaoEquipeED)
            ' Runs once for each row present at the start. cont is the index of the row now being
            ' handled: it stays put when a row is removed and goes up by one when a row is kept.
            ' Example with three rows, the seat at row 1: pass 0 moves row 0; pass 1 finds the
            ' seat at row 0 and sets cont to 1; pass 2 moves the last row, now at index 1.
            For i = 0 To dgvMunicipiosAssociados.Rows.Count - 1
                ' For a new region every row moves without calling the service.
                If m_nroIntRegiao > 0 Then
                    Dim ws = New MunicipioRegiaoEquipeWS.MunicipioRegiaoEquipeRNImplClient(CCafGen.GetBind, CCafGen.GetEndpointAddress("MunicipioRegiaoEquipe"))
                    gSubSetaDadosSessao(ws)
                    municipioRegiaoEDWS = New municipioRegiaoEquipeED
                    Dim regiao = New MunicipioRegiaoEquipeWS.regiaoED
                    Dim tempnumint As Integer
                    tempnumint = cmbMunicipioSede.SelectedItem.k32CodMunic
                    municipioRegiaoEDWS.codMunicKgid32 = CInt(dgvMunicipiosAssociados.Item("nroIntMunicipioAssociado", dgvMunicipiosAssociados.Rows(cont).Index).Value)
                    municipioRegiaoEDWS.codMunicKgid32Specified = True
                    ' The seat is kept and the loop goes on to the next row, warning again for the
                    ' seat on each pass that reaches it.
                    If tempnumint = municipioRegiaoEDWS.codMunicKgid32 Then
                        goGeral.FunGen.Aviso("Município Sede não pode ser desassociado")
                        cont = cont + 1
                        Continue For
                    End If
                    regiao.nroIntRegiao = m_nroIntRegiao
                    regiao.nroIntRegiaoSpecified = True
                    regiao.anoRegiao = CInt(cmbAno.Text)
                    regiao.anoRegiaoSpecified = True
                    Try
                        municipioRegiaoEDWS = ws.validaDesassociacao(municipioRegiaoEDWS, regiao)
                    Finally
                        FechaCliente(ws)
                    End Try

                    ' An open inspection stops the whole click. Rows already moved stay moved, and
                    ' the lists are not re-sorted.
                    If municipioRegiaoEDWS.municipioFiscalizacaoAberta Then
                        goGeral.FunGen.Aviso("Município não pode ser desassociado pois possui fiscalizações abertas ou em andamento")
                        Exit Sub
                    ElseIf municipioRegiaoEDWS.municipioRegiaoEquipe Then
                        Dim perguntou As DialogResult
                        ' The flag turns on only after a Yes. A No keeps that row and the question
                        ' is asked again for the next team-linked row.
                        If Not deleta_pressed Then
                            perguntou = MsgBox("Município associado a uma ou mais equipes. Deseja desassociar?", MsgBoxStyle.YesNo)
                            deleta_pressed = (perguntou = DialogResult.Yes)
                        Else
                            perguntou = DialogResult.Yes
                        End If
                        If perguntou = DialogResult.Yes Then
                            cont2 = dgvMunicipios.Rows.Add( _
                                            New Object() {dgvMunicipiosAssociados.Item("nomeMunicipioAssociado", cont).Value, _
                                                          dgvMunicipiosAssociados.Item("nroIntMunicipioAssociado", cont).Value _
                                                          })
                            dgvMunicipiosAssociados.Rows.RemoveAt(cont)
                        Else
                            cont = cont + 1
                            Continue For
                        End If
                    Else
                        cont2 = dgvMunicipios.Rows.Add( _
                                        New Object() {dgvMunicipiosAssociados.Item("nomeMunicipioAssociado", cont).Value, _
                                                      dgvMunicipiosAssociados.Item("nroIntMunicipioAssociado", cont).Value _
                                                      })
                        dgvMunicipiosAssociados.Rows.RemoveAt(cont)
                    End If
                Else
                    cont2 = dgvMunicipios.Rows.Add( _
                                        New Object() {dgvMunicipiosAssociados.Item("nomeMunicipioAssociado", cont).Value, _
                                                      dgvMunicipiosAssociados.Item("nroIntMunicipioAssociado", cont).Value _
                                                      })
                    dgvMunicipiosAssociados.Rows.RemoveAt(cont)
                End If
                ' Rows that were skipped with Continue For never reach this line, so their replies
                ' are not added.
                If Not municipioRegiaoEDWS Is Nothing Then
                    listaDesassociados.Add(municipioRegiaoEDWS)
                End If
            Next
            dgvMunicipios.ClearSelection()
            If dgvMunicipios.Rows.Count > cont2 Then
                dgvMunicipios.Rows(cont2).Selected = True
            End If
            OrdenaListas()
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao mover os municípios selecionados.", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Sorts each grid by its name column, and skips a grid that has no rows.
    ''' </summary>
    Private Sub OrdenaListas()
        Try
            If dgvMunicipiosAssociados.Rows.Count > 0 Then
                dgvMunicipiosAssociados.Sort(dgvMunicipiosAssociados.Columns("nomeMunicipioAssociado"), System.ComponentModel.ListSortDirection.Ascending)
            End If
            If dgvMunicipios.Rows.Count > 0 Then
                dgvMunicipios.Sort(dgvMunicipios.Columns("nomeMunicipio"), System.ComponentModel.ListSortDirection.Ascending)
            End If
        Catch ex As Exception
            ' The error is wrapped with the method name and rethrown, so the calling button's
            ' handler reports it.
            Throw New Exception("OrdenaListas", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Public and returns False on the first failed field after showing a warning for it. The
    ''' checks run in screen order: year, code, description, seat, at least one associated
    ''' municipality, then travel time.
    ''' </summary>
    Public Function ValidaCampos() As Boolean
        Try
            Dim nroInt As Integer
            If Not cmbAno.Text Is Nothing Then
                If cmbAno.Text.Equals("") Then
                    goGeral.FunGen.Aviso("O campo Ano deve ser informado")
                    Return False
                End If
            Else
                goGeral.FunGen.Aviso("O campo Ano deve ser informado")
                Return False
            End If
            If Not txtCodigo.Text Is Nothing Then
                If Trim(txtCodigo.Text).Equals("") Then
                    goGeral.FunGen.Aviso("O campo Código deve ser informado")
                    Return False
                End If
                ' The code must be a whole number, because OK converts it with CInt.
                If Not Integer.TryParse(Trim(txtCodigo.Text), nroInt) Then
                    goGeral.FunGen.Aviso("O campo Código contém caracteres inválidos")
                    Return False
                End If
            Else
                goGeral.FunGen.Aviso("O campo Código deve ser informado")
                Return False
            End If
            If Not txtDescricao.Text Is Nothing Then
                If txtDescricao.Text.Equals("") Then
                    goGeral.FunGen.Aviso("O campo Descrição deve ser informado")
                    Return False
                End If
            Else
                goGeral.FunGen.Aviso("O campo Descrição deve ser informado")
                Return False
            End If
            ' A double quote fails, and so do two single quotes in a row. A single apostrophe
            ' passes.
            If txtDescricao.Text.Contains("""") _
            Or txtDescricao.Text.Contains("''") Then
                goGeral.FunGen.Aviso("O campo Descrição possui caracter inválido")
                Return False
            End If
            If Not cmbMunicipioSede.Text Is Nothing Then
                If cmbMunicipioSede.Text.Equals("") Then
                    goGeral.FunGen.Aviso("O campo Município Sede deve ser informado")
                    Return False
                End If
            Else
                goGeral.FunGen.Aviso("O campo Município Sede deve ser informado")
                Return False
            End If
            ' Choosing a seat adds it to this grid, so this also catches a form where no seat was
            ' ever chosen.
            If dgvMunicipiosAssociados.Rows.Count() = 0 Then
                goGeral.FunGen.Aviso("É obrigatório associar no mínimo o Município Sede")
                Return False
            End If

            ' A text of only ":" counts as no value. Anything else must read as a time in the
            ' masked text.
            If Not txtDeslocamentoRegiao.Text Is Nothing And Not txtDeslocamentoRegiao.Text.Equals("") Then
                If Not Trim(txtDeslocamentoRegiao.Text).Equals(":") Then
                    If Not IsDate(txtDeslocamentoRegiao.TextMask) Then
                        goGeral.FunGen.Aviso("O campo Deslocamento dentro da Região inválido")
                        Return False
                    End If
                End If
            End If
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Private Sub PrOkCancelarAjuda1_OKClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrOkCancelarAjuda1.OKClick
        Dim wsRn As RegiaoWS.RegiaoRNImplClient = Nothing
        Try
            ' The client is opened before validation, and Finally closes it on every path,
            ' including failed validation and an early Exit Sub.
            wsRn = New RegiaoWS.RegiaoRNImplClient(CCafGen.GetBind, CCafGen.GetEndpointAddress("Regiao"))
            CCafGen.gSubSetaDadosSessao(wsRn)
            Dim regiaoED = New RegiaoWS.regiaoED()
            If ValidaCampos() Then
                Dim nroInt As Integer
                regiaoED.anoRegiao = CInt(cmbAno.Text)
                regiaoED.anoRegiaoSpecified = True
                regiaoED.codRegiao = CInt(txtCodigo.Text)
                regiaoED.codRegiaoSpecified = True
                regiaoED.descricao = txtDescricao.Text
                regiaoED.codMunicSede = CInt(cmbMunicipioSede.SelectedItem.k32CodMunic)
                regiaoED.codMunicSedeSpecified = True

                If Not Me.txtDistanciaPOA.Text Is Nothing Then
                    If Not Trim(Me.txtDistanciaPOA.Text).Equals("") Then
                        ' A distance that is not a whole number stops the save after the warning.
                        ' An empty box leaves the distance unspecified.
                        If Integer.TryParse(Trim(Me.txtDistanciaPOA.Text), nroInt) Then
                            regiaoED.nroDistanciaKmPoa = CInt(Trim(Me.txtDistanciaPOA.Text))
                            regiaoED.nroDistanciaKmPoaSpecified = True
                        Else
                            goGeral.FunGen.Aviso("O campo Distância de Porto Alegre contém caracteres inválidos")
                            Exit Sub
                        End If
                    End If
                End If
                If Not Me.txtDeslocamentoRegiao.Text Is Nothing And Not Trim(Me.txtDeslocamentoRegiao.Text).Equals("") Then
                    If Not Trim(Me.txtDeslocamentoRegiao.Text).Equals(":") Then
                        ' The masked text is read as "HH:mm": characters 1–2 are hours and 4–5 are
                        ' minutes. For example, "02:30" gives today's date at 02:30:00. Only the
                        ' time part carries the value.
                        If Integer.TryParse(Mid(Trim(Me.txtDeslocamentoRegiao.TextMask), 1, 2), nroInt) And Integer.TryParse(Mid(Trim(Me.txtDeslocamentoRegiao.TextMask), 4, 2), nroInt) Then
                            regiaoED.hsDeslocDentroRegiao = New Date(Today.Year, Today.Month, Today.Day, Integer.Parse(Mid(Trim(Me.txtDeslocamentoRegiao.TextMask), 1, 2)), Integer.Parse(Mid(Trim(Me.txtDeslocamentoRegiao.TextMask), 4, 2)), 0)
                            regiaoED.hsDeslocDentroRegiaoSpecified = True
                        Else
                            goGeral.FunGen.Aviso("O campo Horas Deslocamento Dentro da Região contém caracteres inválidos")
                            Exit Sub
                        End If
                    End If
                End If
                Dim object_ As RegiaoWS.regiaoMunicipioED
                Dim i As Integer
                Dim list() As RegiaoWS.regiaoMunicipioED = Nothing

                ' The list is rebuilt from the associated grid on every save. ValidaCampos
                ' requires at least one row, so the array is never left as Nothing here.
                For i = 0 To dgvMunicipiosAssociados.Rows.Count - 1
                    object_ = New RegiaoWS.regiaoMunicipioED
                    object_.codMunicKgid32 = CInt(dgvMunicipiosAssociados.Item("nroIntMunicipioAssociado", i).Value)
                    object_.codMunicKgid32Specified = True

                    ' Existing regions tag each entry with the region number; new ones leave it
                    ' unset.
                    If m_nroIntRegiao > 0 Then
                        object_.nroIntRegiao = m_nroIntRegiao
                        object_.nroIntRegiaoSpecified = True
                    End If

                    ' The array grows one slot per row, so its length always equals the row count;
                    ' both branches do the same thing.
                    If i = 0 Then
                        ReDim Preserve list(0)
                        list(i) = object_
                    Else
                        ReDim Preserve list(i)
                        list(i) = object_
                    End If
                Next
                regiaoED.regiaoMunicipioList = list

                ' Only the edit path sends disassociations. An empty list becomes a zero-length
                ' array, and a list that was never created leaves the field unset.
                If m_nroIntRegiao > 0 And m_funcao.Equals("E") Then
                    If Not listaDesassociados Is Nothing Then
                        Dim desassociados(listaDesassociados.Count - 1) As RegiaoWS.municipioRegiaoEquipeED
                        regiaoED.municipiosDesassociados = desassociados
                        ' The stored entries are of the MunicipioRegiaoEquipeWS type, while the
                        ' request needs the RegiaoWS type. ClonarObjeto is passed the new target
                        ' array and the source entries.
                        CFunGen.ClonarObjeto(regiaoED.municipiosDesassociados, listaDesassociados.ToArray)
                    End If
                    regiaoED.nroIntRegiao = m_nroIntRegiao
                    regiaoED.nroIntRegiaoSpecified = True
                    Dim mensagem As String
                    mensagem = wsRn.alteraRegiao(regiaoED)
                    ' Nothing means success: the message is shown and control falls through to set
                    ' DialogResult, which closes the modal dialog.
                    If mensagem Is Nothing Then
                        goGeral.FunGen.Aviso("Registro alterado com sucesso!")
                    Else
                        goGeral.FunGen.Aviso(mensagem)
                        ' Any other message is only shown. The dialog closes with OK only when
                        ' that text is found anywhere in the message, because the test is
                        ' IndexOf >= 0.
                        If mensagem.IndexOf("Municípios alterados com sucesso") >= 0 Then
                            Me.DialogResult = DialogResult.OK
                            Me.Close()
                        End If
                        Exit Sub
                    End If

                Else
                    ' Read-only mode only closes the form. Any other mode with no region number
                    ' inserts a new region.
                    If m_nroIntRegiao > 0 And m_funcao.Equals("D") Then
                        Me.Close()
                    Else
                        wsRn.inclui(regiaoED)
                        goGeral.FunGen.Aviso("Registro incluído com sucesso!")
                    End If
                End If
                ' Reached after a successful update or insert, and also after a read-only Close.
                Me.DialogResult = DialogResult.OK
            End If
        Catch ex As Exception
            CFunGen.TrataErro(ex)
        Finally
            FechaCliente(wsRn)
        End Try
    End Sub

    Private Sub cmbAno_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAno.SelectedIndexChanged
        Try
            Dim ws = New RegiaoWS.RegiaoRNImplClient(CCafGen.GetBind, CCafGen.GetEndpointAddress("Regiao"))
            CCafGen.gSubSetaDadosSessao(ws)
            Dim regiao = New RegiaoWS.regiaoED
            Dim lista = New RegiaoWS.propriedadesLista
            Dim municipios() As RegiaoWS.municipioED
            Dim municipio = New RegiaoWS.municipioED
            ' An empty year returns before the service is called, but the client created above is
            ' not closed on that path.
            If Not cmbAno.Text.Equals("") Then
                regiao.anoRegiao = CInt(cmbAno.Text)
                regiao.anoRegiaoSpecified = True
            Else
                Exit Sub
            End If
            ' Refresh paints the loading label right away, before the blocking service call.
            Me.lblAvisoCarregando.Visible = True
            Me.lblAvisoCarregando.Refresh()
            Try
                municipios = ws.listarMunicipiosDisponiveis(regiao, lista)
            Finally
                FechaCliente(ws)
            End Try
            ' Both grids and the seat combo are cleared on every year change, so associations made
            ' for another year are lost.
            dgvMunicipios.Rows.Clear()
            dgvMunicipiosAssociados.Rows.Clear()
            cmbMunicipioSede.Clear()
            If Not municipios Is Nothing Then
                cmbMunicipioSede.Sorted = True
                cmbMunicipioSede.AddItem(municipios)
                cmbMunicipioSede.DisplayMember = "k32NomeMunic"
                cmbMunicipioSede.SelectedIndex = -1
                Dim i As Integer
                i = 0
                ' Rows are added in the order of the result, so i always matches the index of the
                ' row just added.
                For Each municipio In municipios
                    Dim dgrow1 As New DataGridViewRow()
                    dgvMunicipios.Rows.Add(dgrow1)
                    dgvMunicipios.Item("nomeMunicipio", i).Value = municipio.k32NomeMunic
                    dgvMunicipios.Item("nroIntMunicipio", i).Value = municipio.k32CodMunic
                    i = i + 1
                Next
            Else
                ' The warning is shown only when creating a new region.
                If m_funcao.Equals("") Then
                    goGeral.FunGen.Aviso("Não existem municípios disponíveis para o ano selecionado")
                End If
            End If
            dgvMunicipios.Refresh()
            dgvMunicipios.ClearSelection()
            ' Makes sure no available municipality is left selected after the reload.
            If dgvMunicipios.SelectedRows.Count > 0 Then
                dgvMunicipios.SelectedRows.Item(0).Selected = False
            End If
            Me.lblAvisoCarregando.Visible = False
            Me.lblAvisoCarregando.Refresh()
        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub

    Private Sub cmbMunicipioSede_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMunicipioSede.SelectedIndexChanged
        Try
            ' Selecting a seat moves it from the available grid to the associated grid. If it is
            ' not in the available grid, nothing is added.
            If Not cmbMunicipioSede.Text.Equals("") Then
                Dim numint As Integer
                numint = CInt(cmbMunicipioSede.SelectedItem.k32CodMunic)
                For i = 0 To dgvMunicipios.Rows.Count - 1
                    If dgvMunicipios.Item("nroIntMunicipio", i).Value = numint Then
                        dgvMunicipiosAssociados.Rows.Add( _
                            New Object() {dgvMunicipios.Item("nomeMunicipio", i).Value, _
                                          dgvMunicipios.Item("nroIntMunicipio", i).Value _
                                          })
                        ' Exit For is needed because RemoveAt shifts the later rows and shortens
                        ' the grid under the running loop.
                        dgvMunicipios.Rows.RemoveAt(i)
                        Exit For
                    End If
                Next
            End If
        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Previews the associated municipalities through PrintDocument1, whose handlers below delegate
    ''' to the shared print routines.
    ''' </summary>
    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Dim printpreview = New PrintPreviewDialog
        printpreview.Document = Me.PrintDocument1
        printpreview.ShowDialog()

    End Sub

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        PrintDocument_BeginPrint(Me.dgvMunicipiosAssociados)
    End Sub
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Header printed above the grid: the region's fields from the screen, separated by " | ",
        ' across three lines.
        Dim titulo As String = " Região " & vbCrLf &
        " | Ano: " & Me.cmbAno.Text & " | " & "Código: " & txtCodigo.Text & " | " & "Descrição: " & txtDescricao.Text & vbCrLf &
         " | " & "Município Sede: " & Me.cmbMunicipioSede.Text & _
        " | " & "Distância de Porto Alegre: " & txtDistanciaPOA.Text & " | " & "Horas Deslocamento dentro da Região: " & txtDeslocamentoRegiao.Text
        PrintDocument_PrintPage(Me.dgvMunicipiosAssociados, e, titulo)
    End Sub

    ''' <summary>
    ''' Clears any row the grid selected by itself when the form first appears.
    ''' </summary>
    Private Sub frmRegiaoNova_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If dgvMunicipios.SelectedRows.Count > 0 Then
            dgvMunicipios.Rows(0).Selected = False
            dgvMunicipios.ClearSelection()
        End If
    End Sub

    Private Sub txtDeslocamentoRegiao_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtDeslocamentoRegiao.TextChanged

    End Sub
End Class
