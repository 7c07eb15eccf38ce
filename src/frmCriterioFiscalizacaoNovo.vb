' A dialog for creating or editing a fiscalization criterion for one credential type. The
' constructor with one argument sets up an empty form in inclusion mode ("I"). The constructor
' with two arguments loads an existing criterion through TrataCriterios.consulta, fills the
' controls from it and enters edit mode ("A"). The OK handler checks the fields in a fixed order,
' copies them into m_critFisc and calls either inclui or altera. FormClosed turns the m_OK flag
' into the DialogResult. While the constructors run, mbInicializando is set so that ItemCheck
' skips its rules; after that, ItemCheck stops protected destinations from being unchecked.
Imports PRCAFLIB
Imports PRD1LibNET

Public Class frmCriterioFiscalizacaoNovo

#Region "VARIÁVEIS GLOBAIS"

    ''' <summary>
    ''' Becomes True only after a successful save; FormClosed reads it to return OK, and any other
    ''' way of closing returns Cancel.
    ''' </summary>
    Private m_OK As Boolean = False
    ''' <summary>
    ''' Becomes True only after the edit constructor has found the criterion. It decides whether the
    ''' OK handler updates or inserts, and which error message is shown.
    ''' </summary>
    Private altera As Boolean = False
    ''' <summary>
    ''' In edit mode this is the loaded record, changed in place and passed to altera. In inclusion
    ''' mode it is created fresh in the OK handler.
    ''' </summary>
    Private m_critFisc As CriterioED
    ''' <summary>
    ''' The credential type. It picks the icon and title in AjustaTela and is passed to every
    ''' TrataCriterios instance.
    ''' </summary>
    Private miTpCreden As Int32 = 0
    ''' <summary>
    ''' Stays 0 in inclusion mode, and AjustaTela reads 0 to mean a new criterion. The edit
    ''' constructor therefore has to assign it before calling AjustaTela.
    ''' </summary>
    Private mNroIntCritFisc As Int32 = 0
    ''' <summary>
    ''' True while the constructors fill the checklist, so ItemCheck does not enforce its rules on
    ''' the initial check states.
    ''' </summary>
    Private mbInicializando As Boolean = False
    ''' <summary>
    ''' Holds "I" for inclusion or "A" for edit; only ItemCheck reads it.
    ''' </summary>
    Private msFuncao As String = ""
    ''' <summary>
    ''' Destination codes already saved with the criterion being edited; ItemCheck refuses to
    ''' uncheck any of them.
    ''' </summary>
    Private m_listaDestino As New List(Of Int32)
    ' The icons of imgIcones, made once per run by IconeDaImagem.
    Private Shared maIcones(3) As System.Drawing.Icon

    ''' <summary>
    ''' The edit constructor attaches this to Load when the criterion is not found, so the form
    ''' closes as soon as it starts to show instead of opening empty.
    ''' </summary>
    Private Sub FechaAoCarregar(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

#End Region

#Region "NOVO"
    ''' <summary>
    ''' Inclusion constructor. Errors go to TrataErro rather than being rethrown, so the caller
    ''' still gets a form object.
    ''' </summary>
    Public Sub New(ByVal iTpCreden As Integer)
        InitializeComponent()
        Try
            ' Set before any list is filled; the Finally block clears it even if an error occurs.
            mbInicializando = True
            msFuncao = "I"
            miTpCreden = iTpCreden
            ' mNroIntCritFisc is still 0 here, so the title begins with "Novo".
            Call AjustaTela()
            Call goTrataBD.MontaComboDominio(cmbTipoAvaliacao, "TIPO_AVALIACAO", False, True)
            Call goTrataBD.MontaComboDominio(prNaturezaInfr, "NATUREZA_INFR", False, True)

            ' Situation is hidden because the OK handler always saves a new criterion as Ativo.
            cmbSituacao.Visible = False
            lblSituacao.Visible = False

            cmbHomologado.Items.Add(New TipoHomologacaoED("S", "Sim"))
            cmbHomologado.Items.Add(New TipoHomologacaoED("N", "Não"))
            ' Leaving Homologado unselected forces the user to choose; the OK handler rejects a
            ' missing selection.
            cmbHomologado.SelectedIndex = -1

            cmbImpRelProcFis.Text = "Sim"

            ' Inclui os destinos disponíveis, somente o destino Relatório vem selecionado por padrão
            Dim destinoRN As New GddTipoDestinoRN()
            Dim listaDestinos As List(Of GddTipoDestinoED) = New List(Of GddTipoDestinoED)

            listaDestinos = destinoRN.Lista()

            For Each destino As GddTipoDestinoED In listaDestinos
                ' Only code 4 starts checked, and in this mode ItemCheck keeps it checked.
                If destino.CodGddTipoDestino = 4 Then
                    clbDestino.Items.Add(destino, True)
                Else
                    clbDestino.Items.Add(destino)
                End If
            Next
        Catch ex As Exception
            Call goGeral.FunGen.TrataErro("Ocorreu um erro ao abrir a tela de inclusão", ex)
        Finally
            mbInicializando = False
        End Try
    End Sub

#End Region

#Region "ALTERA"
    ''' <summary>
    ''' Edit constructor. Unlike the inclusion constructor, it wraps any failure and rethrows it to
    ''' the caller.
    ''' </summary>
    Public Sub New(ByVal iTpCreden As Integer, ByVal nroIntCritFisc As Integer)
        InitializeComponent()
        Try
            mbInicializando = True
            msFuncao = "A"
            ' Assigned before AjustaTela so that the title reads "Edição de".
            mNroIntCritFisc = nroIntCritFisc
            miTpCreden = iTpCreden
            Call AjustaTela()

            Dim trataCriterio As New TrataCriterios(miTpCreden)

            m_critFisc = trataCriterio.consulta(nroIntCritFisc)
            ' Not found: the user is warned, the Load handler is attached and the constructor
            ' exits with altera still False. Finally still resets mbInicializando.
            If m_critFisc Is Nothing Then
                Call goGeral.FunGen.Aviso("Critério não localizado", Nothing)
                AddHandler Me.Load, AddressOf FechaAoCarregar
                Exit Sub
            End If
            altera = True

            ' ComboBox Tipo Avaliacao
            cmbTipoAvaliacao.AddItem(goTrataBD.DescrDominio("TIPO_AVALIACAO", m_critFisc.codGddTipoAvaliacao), -1)
            cmbTipoAvaliacao.Enabled = False
            cmbTipoAvaliacao.SelectedIndex = 0

            ' ComboBox Situação
            cmbSituacao.Items.Add("Ativo")
            cmbSituacao.Items.Add("Inativo")
            ' Any situation other than Ativo is shown as Inativo.
            If m_critFisc.tpSituacao = Geral.Situacao.Ativo Then
                cmbSituacao.SelectedIndex = 0
            Else
                cmbSituacao.SelectedIndex = 1
            End If

            ' Descrição
            txtDescricao.Text = m_critFisc.descricao
            ' When the criterion already has evaluations, its description and the print flag are
            ' locked.
            txtDescricao.ReadOnly = m_critFisc.temAvaliacao
            cmbImpRelProcFis.Enabled = If(m_critFisc.temAvaliacao, False, True)

            ' Combo Homologado
            cmbHomologado.Items.Add(New TipoHomologacaoED("S", "Sim"))
            cmbHomologado.Items.Add(New TipoHomologacaoED("N", "Não"))
            ' Any indicator other than "S" selects "Não".
            If m_critFisc.indHomologacaoCaf.Equals("S") Then
                cmbHomologado.SelectedIndex = 0
            Else
                cmbHomologado.SelectedIndex = 1
            End If

            ' Natureza Infração
            Call goTrataBD.MontaComboDominio(prNaturezaInfr, "NATUREZA_INFR", False, True)
            ' Values 1 to 3 are used directly as list indexes; any other value leaves the
            ' selection unchanged.
            Select Case m_critFisc.naturezaInfracao
                Case 1
                    prNaturezaInfr.SelectedIndex = 1
                Case 2
                    prNaturezaInfr.SelectedIndex = 2
                Case 3
                    prNaturezaInfr.SelectedIndex = 3
            End Select

            ' Same rule as Homologado: "S" shows "Sim" and anything else shows "Não".
            cmbImpRelProcFis.Text = IIf(m_critFisc.indRelatorioProcessoFisico = "S", "Sim", "Não")

            ' Inclui os destinos disponíveis e marca os já cadastrados como selecionados
            Dim destinoRN As New GddTipoDestinoRN()
            Dim listaDestinos As List(Of GddTipoDestinoED) = New List(Of GddTipoDestinoED)

            listaDestinos = destinoRN.Lista()

            If m_critFisc.codGddTipoDestino.Length > 0 Then
                Dim isChecked As Boolean = False
                Dim indice As Int32 = 0

                ' For each available destination, the saved codes are scanned. A match checks the
                ' item and records its code. For example, saved codes {2, 4} check destinations 2
                ' and 4 and give m_listaDestino = {2, 4}.
                For Each destino As GddTipoDestinoED In listaDestinos
                    For cont As Int32 = 0 To m_critFisc.codGddTipoDestino.Length - 1
                        If m_critFisc.codGddTipoDestino(cont).Equals(destino.CodGddTipoDestino) Then
                            isChecked = True
                            m_listaDestino.Add(destino.CodGddTipoDestino)
                        Else
                            ' Faz nada
                        End If
                    Next

                    indice = clbDestino.Items.Add(destino, isChecked)
                    ' Reset so the next destination starts unchecked.
                    isChecked = False
                Next
            Else
                For Each destino As GddTipoDestinoED In listaDestinos
                    clbDestino.Items.Add(destino)
                Next
            End If

        Catch ex As Exception
            Throw New Exception("Ocorreu um erro ao abrir a tela de edição", ex)
        Finally
            mbInicializando = False
        End Try
    End Sub
#End Region

#Region "AJUSTA TELA"

    ''' <summary>
    ''' Sets the icon and title by credential type; types not listed keep the designer's icon and
    ''' title. Fabricante de Placas and Desmanche share icon 3.
    ''' </summary>
    Private Sub AjustaTela()
        Try
            Select Case (miTpCreden)
                Case Geral.TPCreden.eLDA ' Habilitação

                    Me.Icon = IconeDaImagem(maIcones, imgIcones, 0)
                    ' For example, mNroIntCritFisc = 0 gives "Novo Critério Fiscalização
                    ' Habilitação", and any other value gives "Edição de Critério Fiscalização
                    ' Habilitação".
                    Me.Text = IIf(mNroIntCritFisc = 0, "Novo", "Edição de") & " Critério Fiscalização Habilitação"

                Case Geral.TPCreden.eVEI ' Veículo

                    Me.Icon = IconeDaImagem(maIcones, imgIcones, 1)
                    Me.Text = IIf(mNroIntCritFisc = 0, "Novo", "Edição de") & " Critério Fiscalização Veículo"

                Case Geral.TPCreden.eCRD ' Depósito

                    Me.Icon = IconeDaImagem(maIcones, imgIcones, 2)
                    Me.Text = IIf(mNroIntCritFisc = 0, "Novo", "Edição de") & " Critério Fiscalização Depósito"

                Case Geral.TPCreden.eFPT ' Fabricante de Placas

                    Me.Icon = IconeDaImagem(maIcones, imgIcones, 3)
                    Me.Text = IIf(mNroIntCritFisc = 0, "Novo", "Edição de") & " Critério Fiscalização Fabricante de Placas"
                    ' Fabricante de placas não tem Relatório de Processo Físico
                    cmbImpRelProcFis.Visible = False
                    lblImpRelProcFisc.Visible = False

                Case Geral.TPCreden.eDSM ' Desmanche

                    Me.Icon = IconeDaImagem(maIcones, imgIcones, 3)
                    Me.Text = IIf(mNroIntCritFisc = 0, "Novo", "Edição de") & " Critério Fiscalização Desmanche"
                    ' Desmanche não tem Relatório de Processo Físico
                    cmbImpRelProcFis.Visible = False
                    lblImpRelProcFisc.Visible = False

            End Select
        Catch ex As Exception
            ' The method name is wrapped into the exception, which the calling constructor's Catch
            ' handles.
            Throw New Exception("AjustaTela", ex)
        End Try
    End Sub

#End Region

#Region "BOTÃO OK"
    ''' <summary>
    ''' Each failed check shows a warning and exits, leaving the form open and m_OK False. Fields
    ''' copied before the failing check stay in m_critFisc and are overwritten on the next click.
    ''' ValidaTexto runs first, for both modes.
    ''' </summary>
    Private Sub PrOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrOkCancelarAjuda1.OKClick
        Try
            If CCafGen.ValidaTexto(txtDescricao.Text) Then

                Dim trataCriterio As New TrataCriterios(miTpCreden)

                If (altera) Then

                    ' Edit-mode checks run in this order: situation, Homologado, print flag,
                    ' nature, then description.
                    If (Not cmbSituacao.Text.Equals("")) Then
                        If cmbSituacao.Text.Equals("Ativo") Then
                            m_critFisc.tpSituacao = Geral.Situacao.Ativo
                        Else
                            m_critFisc.tpSituacao = Geral.Situacao.Inativo
                        End If
                    Else
                        Call goGeral.FunGen.Aviso("Selecione uma situação", Nothing)
                        Exit Sub
                    End If

                    If cmbHomologado.SelectedItem IsNot Nothing Then
                        ' A late-bound read that expects the selected item to be a
                        ' TipoHomologacaoED.
                        m_critFisc.indHomologacaoCaf = cmbHomologado.SelectedItem.codHomologacao
                    Else
                        Call goGeral.FunGen.Aviso("O campo Homologado deve ser informado", Nothing)
                        Exit Sub
                    End If

                    If cmbImpRelProcFis.SelectedItem IsNot Nothing Then
                        ' Stored as "S" when the text is "Sim", otherwise "N".
                        m_critFisc.indRelatorioProcessoFisico = IIf(cmbImpRelProcFis.Text = "Sim", "S", "N")
                    Else
                        Call goGeral.FunGen.Aviso("O campo Imprime no relatório de Processos Físicos deve ser informado", Nothing)
                        Exit Sub
                    End If

                    If prNaturezaInfr.Value IsNot Nothing Then
                        m_critFisc.naturezaInfracao = prNaturezaInfr.Value
                    Else
                        Call goGeral.FunGen.Aviso("O campo Natureza Infração deve ser informado", Nothing)
                        Exit Sub
                    End If

                    If Trim(txtDescricao.Text).Equals("") Then
                        Call goGeral.FunGen.Aviso("A descrição deve ser informada", Nothing)
                        Exit Sub
                    ElseIf txtDescricao.Text.Contains(Chr(34)) Or txtDescricao.Text.Contains("'") Then
                        Call goGeral.FunGen.Aviso("Descrição não deve conter aspas", Nothing)
                        Exit Sub
                    Else
                        m_critFisc.descricao = txtDescricao.Text
                    End If

                    ' Rebuilds the destination array from the checked items in list order, growing
                    ' it by one per checked item. For example, items 0 and 2 checked give an array
                    ' of length 2 holding their codes. If nothing is checked, the array keeps its
                    ' previous contents.
                    Dim arrayChecked As Boolean = False
                    Dim count As Int32 = 0
                    For cont As Int32 = 0 To clbDestino.Items.Count - 1
                        If (clbDestino.GetItemChecked(cont)) Then
                            arrayChecked = True
                            ReDim Preserve m_critFisc.codGddTipoDestino(count)
                            m_critFisc.codGddTipoDestino(count) = clbDestino.Items(cont).codGddTipoDestino
                            count = count + 1
                        End If
                    Next

                    ' Close raises FormClosed, which returns OK because m_OK was set just before.
                    Call trataCriterio.altera(m_critFisc)
                    Call goGeral.FunGen.Aviso("Critério alterado com sucesso!", Nothing)
                    m_OK = True
                    Me.Close()
                Else
                    ' A fresh record, so nothing from an earlier attempt carries over in this
                    ' mode.
                    m_critFisc = New CriterioED
                    If Not Trim(txtDescricao.Text).Equals("") Then
                        m_critFisc.descricao = txtDescricao.Text
                    Else
                        Call goGeral.FunGen.Aviso("A descrição deve ser informada", Nothing)
                        Exit Sub
                    End If

                    If cmbHomologado.SelectedItem IsNot Nothing Then
                        m_critFisc.indHomologacaoCaf = cmbHomologado.SelectedItem.codHomologacao
                    Else
                        Call goGeral.FunGen.Aviso("O campo Homologado deve ser informado", Nothing)
                        Exit Sub
                    End If

                    If cmbImpRelProcFis.SelectedItem IsNot Nothing Then
                        m_critFisc.indRelatorioProcessoFisico = IIf(cmbImpRelProcFis.Text = "Sim", "S", "N")
                    Else
                        Call goGeral.FunGen.Aviso("O campo Imprime no relatório de Processos Físicos deve ser informado", Nothing)
                        Exit Sub
                    End If

                    If prNaturezaInfr.Value IsNot Nothing Then
                        m_critFisc.naturezaInfracao = prNaturezaInfr.Value
                    Else
                        Call goGeral.FunGen.Aviso("O campo Natureza Infração deve ser informado", Nothing)
                        Exit Sub
                    End If

                    ' New criteria always start as Ativo.
                    m_critFisc.tpSituacao = Geral.Situacao.Ativo ' ativo

                    If Not cmbTipoAvaliacao.SelectedItem Is Nothing Then
                        m_critFisc.codGddTipoAvaliacao = cmbTipoAvaliacao.Value
                    Else
                        Call goGeral.FunGen.Aviso("O tipo de avaliação deve ser informado", Nothing)
                        Exit Sub
                    End If

                    Dim arrayChecked As Boolean = False
                    Dim count As Int32 = 0
                    For cont As Int32 = 0 To clbDestino.Items.Count - 1
                        If (clbDestino.GetItemChecked(cont)) Then
                            arrayChecked = True
                            ReDim Preserve m_critFisc.codGddTipoDestino(count)
                            m_critFisc.codGddTipoDestino(count) = clbDestino.Items(cont).codGddTipoDestino
                            count = count + 1
                        End If
                    Next

                    ' Inclusion requires at least one destination.
                    If Not arrayChecked Then
                        Call goGeral.FunGen.Aviso("Algum destino deve ser informado", Nothing)
                        Exit Sub
                    End If

                    Call trataCriterio.inclui(m_critFisc)
                    Call goGeral.FunGen.Aviso("Critério incluído com sucesso!", Nothing)
                    m_OK = True
                    Me.Close()

                End If

            Else
                ' Reached when ValidaTexto rejects the description, before either mode's checks
                ' run.
                Call goGeral.FunGen.Aviso("O campo Descrição possui caracter inválido", Nothing)
            End If

        Catch ex As Exception
            ' The message depends on the mode; the form stays open.
            If altera Then
                Call goGeral.FunGen.TrataErro("Ocorreu um erro ao editar o critério", ex)
            Else
                Call goGeral.FunGen.TrataErro("Ocorreu um erro ao incluir o critério", ex)
            End If
        End Try
    End Sub

    Private Sub frmCriterioFiscalizacaoNovo_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            If (m_OK) Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub
#End Region

#Region "CLIENTE"
    ''' <summary>
    ''' Setting NewValue back to CurrentValue cancels the change. The decision is based on
    ''' clbDestino.SelectedItem, and nothing is checked while mbInicializando is True.
    ''' </summary>
    Private Sub clbDestino_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles clbDestino.ItemCheck
        Try
            If Not mbInicializando Then
                If msFuncao = "I" Then ' Inclusão
                    ' Inclusion: the destination with code 4 cannot be unchecked.
                    If (clbDestino.SelectedItem.CodGddTipoDestino = 4) And (e.NewValue = CheckState.Unchecked) Then
                        Call goGeral.FunGen.Aviso("Destino Relatório é obrigatório.", Nothing)
                        e.NewValue = e.CurrentValue
                    End If
                ElseIf msFuncao = "A" Then ' Alteração
                    ' Edit: destinations already saved cannot be unchecked, while newly added ones
                    ' can still be cleared.
                    If (m_listaDestino.Contains(clbDestino.SelectedItem.CodGddTipoDestino)) And (e.NewValue = CheckState.Unchecked) Then
                        Call goGeral.FunGen.Aviso("O destino selecionado não pode ser removido.", Nothing)
                        e.NewValue = e.CurrentValue
                    End If
                End If
            End If
        Catch ex As Exception
            Call goGeral.FunGen.TrataErro("Erro ao modificar o valor do item selecionado", ex)
        End Try
    End Sub
#End Region

End Class
