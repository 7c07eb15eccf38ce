' Form for adding a municipality as shared for a chosen year. The constructor offers the current
' and next year. Picking a year fills the municipality combo with those not yet shared that year,
' and picking a municipality shows its region and seat. OK sends the pair to the
' shared-municipality service. Each handler opens its own service client, sets session data on it
' and closes it in Finally. The mbMontandoCombo flag stops region lookups while the combo is being
' rebound.
Imports System.ServiceModel
Imports System.ServiceModel.Channels
Public Class frmMunicipioCompartilhadoNovo
    ''' <summary>
    ''' True only while cmbAno_SelectedIndexChanged rebinds cmbMunicipio, so the selection events
    ''' fired by that rebinding are ignored.
    ''' </summary>
    Private mbMontandoCombo As Boolean = False
    ''' <summary>
    ''' Set only after a successful insert, and read on close to choose the dialog result.
    ''' </summary>
    Private resultOK As Boolean = False
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        Try
            'popula combo de ano
            cmbMunicipio.Enabled = False

            ' For example, in 2024 the choices are 2024 and 2025.
            cmbAno.AddItem(Date.Now.Year, -1)
            cmbAno.AddItem(Date.Now.Year + 1, -1)

        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao buscar a lista de municípios compartilhados", ex)
        End Try
    End Sub
    Private Sub PrOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrOkCancelarAjuda1.OKClick

        Dim Servico As MunicipioCompartilhadoWS.MunicipioCompartilhadoRNImplClient
        Dim municCompartilhado As MunicipioCompartilhadoWS.municipioCompartilhadoED

        Servico = New MunicipioCompartilhadoWS.MunicipioCompartilhadoRNImplClient(GetBind(), GetEndpointAddress("MunicipioCompartilhado"))
        Call gSubSetaDadosSessao(Servico)

        'instanciando a classe de dados de envio
        municCompartilhado = New MunicipioCompartilhadoWS.municipioCompartilhadoED

        Try

            'validando o ano
            If cmbAno.SelectedItem Is Nothing Then
                goGeral.FunGen.Aviso("O Ano deve ser informado", Nothing)
                Exit Sub
            End If
            If cmbMunicipio.SelectedItem Is Nothing Then
                goGeral.FunGen.Aviso("O Município deve ser informado", Nothing)
                Exit Sub
            End If
            ' The year text is parsed as Integer and then narrowed to Short, which is the type of
            ' the ED field.
            municCompartilhado.anoMunicCompartilhado = CShort(Integer.Parse(cmbAno.Text))
            ' The Specified flags must be True, or the serializer leaves the year and the code out
            ' of the request.
            municCompartilhado.anoMunicCompartilhadoSpecified = True
            municCompartilhado.codMunicKgid32 = CInt(cmbMunicipio.SelectedItem.k32CodMunic)
            municCompartilhado.codMunicKgid32Specified = True
            Servico.inclui(municCompartilhado)
            MsgBox("Município compartilhado incluído com sucesso!", MsgBoxStyle.Information)
            resultOK = True
            ' Closing raises FormClosed, which turns resultOK into DialogResult.OK.
            Me.Close()
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao incluir o município", ex)
        Finally
            FechaCliente(Servico)
        End Try



    End Sub

    Private Sub cmbMunicipio_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMunicipio.SelectedIndexChanged


        Dim Servico As RegiaoWS.RegiaoRNImplClient
        Dim lEnt As RegiaoWS.regiaoED

        Servico = New RegiaoWS.RegiaoRNImplClient(GetBind(), GetEndpointAddress("Regiao"))
        Call gSubSetaDadosSessao(Servico)

        lEnt = New RegiaoWS.regiaoED


        Try

            ' Labels are cleared before the mbMontandoCombo check, so a rebind leaves them blank.
            lblRegiao.Text = String.Empty
            lblRegiao.ResetForeColor()
            lblMunicipioSede.Text = String.Empty
            If (mbMontandoCombo) Then Exit Sub
            If (cmbMunicipio.SelectedItem IsNot Nothing) And (Not cmbMunicipio.Text.Equals("")) Then

                ' A nroIntRegiao of zero or less means the municipality has no region, which leads
                ' to the blue message below.
                If cmbMunicipio.SelectedItem.nroIntRegiao > 0 Then

                    lEnt.nroIntRegiao = cmbMunicipio.SelectedItem.nroIntRegiao
                    lEnt.nroIntRegiaoSpecified = True

                    lEnt = Servico.consultaSimples(lEnt)
                    lblRegiao.Text = lEnt.codRegiao & " - " & lEnt.descricao
                    lblMunicipioSede.Text = goEndereco.DescrMunicCEP(lEnt.codMunicSede).NomeMunicipio
                    ' The item's own descricaoRegiao replaces the text from the service. The seat
                    ' name from the service stays unless the item has a positive codMunSedeRegiao.
                    lblRegiao.Text = cmbMunicipio.SelectedItem.descricaoRegiao

                    If cmbMunicipio.SelectedItem.codMunSedeRegiao > 0 Then
                        lblMunicipioSede.Text = PRCAFLIB.CCafGen.goEndereco.DescrMunicCEP(cmbMunicipio.SelectedItem.codMunSedeRegiao).NomeMunicipio
                    End If
                Else
                    lblRegiao.Text = "Município não esta associado a nenhuma região"
                    lblRegiao.ForeColor = System.Drawing.Color.Blue
                    lblMunicipioSede.Text = ""
                End If

            Else
                lblMunicipioSede.Text = String.Empty
            End If

        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao buscar o município compartilhado", ex)
        Finally
            FechaCliente(Servico)
        End Try
    End Sub


    Private Sub frmMunicipioCompartilhadoNovo_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Any close without a successful insert, including the window's close button, returns
        ' Cancel.
        If resultOK Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If

    End Sub

    Private Sub cmbAno_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAno.SelectedIndexChanged

        Dim Servico As RegiaoEquipeWS.RegiaoEquipeRNImplClient
        Dim lLista As RegiaoEquipeWS.municipioED()
        Dim lEnt As RegiaoEquipeWS.municipioED
        Dim lPropLista As MunicipioCompartilhadoWS.propriedadesLista

        Dim anoLancRFA As Short


        Servico = New RegiaoEquipeWS.RegiaoEquipeRNImplClient(GetBind(), GetEndpointAddress("RegiaoEquipe"))
        Call gSubSetaDadosSessao(Servico)
        lEnt = New RegiaoEquipeWS.municipioED
        lPropLista = New MunicipioCompartilhadoWS.propriedadesLista

        ' Setting DataSource and SelectedIndex below raises cmbMunicipio_SelectedIndexChanged.
        ' This flag makes that handler return early.
        mbMontandoCombo = True
        Try
            'Carregando as regiões X municipios
            anoLancRFA = Short.Parse(cmbAno.Text)
            ' Only municipalities not yet shared in the chosen year come back, so the same pair
            ' cannot be offered twice.
            lLista = Servico.listaMunicipiosNaoCompartilhadosPorAno(lEnt, anoLancRFA)
            cmbMunicipio.Sorted = False
            ' Sorted is off and the array is sorted by name here. A Nothing result skips sorting
            ' and is bound as is.
            If lLista IsNot Nothing Then Array.Sort(lLista, Function(a, b) String.Compare(a.k32NomeMunic, b.k32NomeMunic))
            cmbMunicipio.DataSource = lLista
            cmbMunicipio.DisplayMember = "k32NomeMunic"
            ' Clears the automatic first selection, so the user must pick a municipality before OK
            ' passes validation.
            cmbMunicipio.SelectedIndex = -1
            cmbMunicipio.Enabled = True
        Catch ex As Exception
            Call PRD1LibNET.CFunGen.TrataErro(ex)
        Finally
            FechaCliente(Servico)
        End Try
        ' Reset after Try because exceptions are handled in the Catch.
        mbMontandoCombo = False
    End Sub
End Class
