' Lets the user reassign the two fiscal entries of each team in a given list. The constructor
' loads each team from the Equipe service, gathers all their current fiscais into mFiscalEDWS, and
' builds one label row and two combo boxes per team; subPopulaFiscais fills each combo. On OK,
' funValidaCampos walks the combos in creation order, groups them by the team number in their Tag,
' and rejects empty or repeated picks. The teams it returns go to substituiFiscal, and mbOK, set
' only on success, decides the DialogResult when the form closes.
Imports System.ServiceModel
Imports PRCAFLIB.FiscalWS
Imports PRCAFLIB.FiscalWS.FiscalRNImplClient
Imports TELLEREN.EquipeWS
Imports TELLEREN.EquipeWS.EquipeRNImplClient
Imports PRD1LibNET.CFunDD


Public Class frmSubstituirFiscal
    ''' <summary>
    ''' Every fiscal of every loaded team, flattened in team order. subPopulaFiscais adds these to
    ''' each combo's options, so a fiscal can be moved between teams.
    ''' </summary>
    Dim mFiscalEDWS() As EquipeWS.fiscalED
    ''' <summary>
    ''' The name being checked for duplicates. It is set just before Array.FindAll, because the
    ''' NomesIguais predicate reads it instead of taking a parameter.
    ''' </summary>
    Dim msNomeFiscal As String
    ''' <summary>
    ''' Set only after substituiFiscal returns. FormClosed turns it into OK or Cancel.
    ''' </summary>
    Dim mbOK As Boolean

    ''' <summary>
    ''' Each number in listaNroEquipe becomes one team block. Each loaded team must have at least
    ''' two equipeFiscal entries, because indices 0 and 1 are read directly.
    ''' </summary>
    Public Sub New(ByVal listaNroEquipe() As Integer)
        InitializeComponent()

        Dim obj As EquipeWS.EquipeRNImplClient = Nothing
        Try
            mbOK = False

            obj = New EquipeWS.EquipeRNImplClient(Modulo.GetBind(), Modulo.GetEndpointAddress("Equipe"))
            Call Modulo.gSubSetaDadosSessao(obj)

            Dim objEquipe As New EquipeWS.equipeED()
            Dim objRetEquipe() As EquipeWS.equipeED
            Dim iEquipe As Integer = 1
            Dim y As Integer = 12
            Dim i As Integer
            Dim k As Integer = 0
            Dim n As Integer = 0

            For i = 0 To listaNroEquipe.Length - 1
                objEquipe.nroIntEquipe = listaNroEquipe(i)
                objEquipe.nroIntEquipeSpecified = True
                ReDim Preserve objRetEquipe(k)
                objRetEquipe(k) = obj.consulta(objEquipe)
                k = k + 1
            Next

            ' Flattening runs before any combo is built, so every combo sees the fiscais of all
            ' teams, not only earlier ones.
            For k = 0 To objRetEquipe.Length - 1
                For i = 0 To objRetEquipe(k).equipeFiscal.Length - 1
                    ReDim Preserve mFiscalEDWS(n)
                    mFiscalEDWS(n) = objRetEquipe(k).equipeFiscal(i).fiscalED
                    n += 1
                Next
            Next

            ' Layout per team, starting at y=12: the team labels sit at 12, "Fiscais:" at 42, the
            ' first combo at 39 and the second at 66. The next team then starts at 106.
            For k = 0 To objRetEquipe.Length - 1

                Dim lblEquipe As New Label()
                lblEquipe.Text = "Equipe " & iEquipe & ": "
                lblEquipe.Location = New Point(12, y)
                lblEquipe.AutoSize = True
                Me.Controls.Add(lblEquipe)

                Dim lblNome As New Label()
                lblNome.Text = objRetEquipe(k).descricao
                lblNome.Location = New Point(70, y)
                lblNome.AutoSize = True
                Me.Controls.Add(lblNome)
                y = y + 30

                Dim lblFiscais As New Label()
                lblFiscais.Text = "Fiscais: "
                lblFiscais.Location = New Point(28, y)
                lblFiscais.AutoSize = True
                Me.Controls.Add(lblFiscais)
                y = y - 3

                Dim cbxFiscal1 As New ComboBox()
                cbxFiscal1.Width = 256
                cbxFiscal1.DropDownStyle = ComboBoxStyle.DropDownList
                cbxFiscal1.Sorted = True
                cbxFiscal1.Location = New Point(80, y)
                cbxFiscal1.Name = "fiscal1"
                ' The Tag holds the team number. funValidaCampos relies on it to tell where one
                ' team's combos end and the next team's begin.
                cbxFiscal1.Tag = objRetEquipe(k).nroIntEquipe
                Me.Controls.Add(cbxFiscal1)
                ' The first combo preselects fiscal 0 and is passed fiscal 1 as the partner to
                ' exclude. The second combo reverses the two.
                subPopulaFiscais(cbxFiscal1, objRetEquipe(k).equipeFiscal(0).fiscalED.nomeFiscal, objRetEquipe(k).equipeFiscal(1).fiscalED.nomeFiscal)

                y = y + 27
                Dim cbxFiscal2 As New ComboBox()
                cbxFiscal2.Width = 256
                cbxFiscal2.DropDownStyle = ComboBoxStyle.DropDownList
                cbxFiscal2.Sorted = True
                cbxFiscal2.Location = New Point(80, y)
                cbxFiscal2.Name = "fiscal2"
                cbxFiscal2.Tag = objRetEquipe(k).nroIntEquipe
                Me.Controls.Add(cbxFiscal2)
                subPopulaFiscais(cbxFiscal2, objRetEquipe(k).equipeFiscal(1).fiscalED.nomeFiscal, objRetEquipe(k).equipeFiscal(0).fiscalED.nomeFiscal)

                Me.AutoSize = True
                iEquipe = iEquipe + 1
                y = y + 40
            Next

        Catch ex As Exception
            Throw New Exception("frmSubstituirFiscal.New", ex)
        Finally
            ' Runs on success and on failure alike, so the Equipe client is closed even when a
            ' lookup or population step throws.
            Modulo.FechaCliente(obj)
        End Try
    End Sub

    Private Sub PrOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrOkCancelarAjuda1.OKClick
        Dim obj As EquipeWS.EquipeRNImplClient = Nothing
        Try

            obj = New EquipeWS.EquipeRNImplClient(Modulo.GetBind(), Modulo.GetEndpointAddress("Equipe"))
            Call Modulo.gSubSetaDadosSessao(obj)

            ' Nothing here means validation already showed its own message, so the form stays open
            ' for correction.
            Dim objRetEquipe() As EquipeWS.equipeED = funValidaCampos()

            If Not objRetEquipe Is Nothing Then
                obj.substituiFiscal(objRetEquipe)
                ' Must be set before Me.Close, because Close raises FormClosed, which reads this
                ' flag to set DialogResult.
                mbOK = True
                Modulo.goGeral.FunGen.Aviso("Fiscais substituídos com sucesso!", Nothing)
                ' Refreshes the locally held CAFEQUIPEFISCAL table so it reflects the substitution
                ' just saved.
                goTrataBD.AtualizaUmaTabela("CAFEQUIPEFISCAL", -1, True)
                Me.Close()
                Me.Dispose()
            Else
                Exit Sub
            End If

        Catch ex As Exception
            Modulo.goGeral.FunGen.TrataErro("Ocorreu um erro ao substituir fiscais.", ex)
        Finally
            Modulo.FechaCliente(obj)
        End Try
    End Sub

    ''' <summary>
    ''' Returns one equipeED per team with its selected fiscais, or Nothing after warning about an
    ''' empty or duplicated choice.
    ''' </summary>
    Private Function funValidaCampos() As EquipeWS.equipeED()
        Try
            Dim i As Integer = 0
            Dim objFiscal As New EquipeWS.fiscalED
            Dim objRetEquipe() As EquipeWS.equipeED
            Dim j As Integer = 0
            Dim k As Integer = 0
            Dim objListaFiscal() As EquipeWS.equipeFiscalED
            Dim nEquipe As Integer = 0
            Dim listaNomeFiscal() As String
            Dim resultados() As String

            ' Controls are visited in the order they were added. Both combos of a team are
            ' therefore adjacent, which the grouping by Tag needs.
            For Each objControle As Control In Me.Controls
                If objControle.Name.Equals("fiscal1") Or objControle.Name.Equals("fiscal2") Then

                    Dim Combo As ComboBox = objControle
                    ' nEquipe stays 0 until the first combo opens the first team. A change of Tag
                    ' later closes the current team and opens the next one.
                    If nEquipe.Equals(0) Then
                        nEquipe = CInt(Combo.Tag)
                        ReDim Preserve objRetEquipe(j)
                        objRetEquipe(j) = New EquipeWS.equipeED
                        k = 0
                        ReDim objListaFiscal(k)
                    ElseIf Not Combo.Tag.Equals(nEquipe) Then
                        objRetEquipe(j).equipeFiscal = objListaFiscal
                        objRetEquipe(j).nroIntEquipeSpecified = True
                        objRetEquipe(j).nroIntEquipe = nEquipe
                        j = j + 1
                        ReDim Preserve objRetEquipe(j)
                        objRetEquipe(j) = New EquipeWS.equipeED
                        k = 0
                        ReDim objListaFiscal(k)
                        nEquipe = CInt(Combo.Tag)
                    End If

                    ' Grows only up to the current combo. Names from every team accumulate here,
                    ' so duplicates are caught across teams as well as within one.
                    ReDim Preserve listaNomeFiscal(i)

                    If Not Combo.SelectedItem Is Nothing Then

                        listaNomeFiscal(i) = Combo.SelectedItem.nomeFiscal
                        msNomeFiscal = listaNomeFiscal(i)
                        i += 1

                        ' The list includes the name just added. A count above 1 therefore means
                        ' an earlier combo already picked the same fiscal.
                        resultados = Array.FindAll(listaNomeFiscal, AddressOf NomesIguais)

                        If resultados.Length > 1 Then
                            Modulo.goGeral.FunGen.Aviso("O fiscal " & msNomeFiscal & " está em mais de uma equipe.", MsgBoxStyle.Information)
                            objControle.Focus()
                            ' Leaving here returns Nothing, which PrOk_Click treats as a failed
                            ' validation.
                            Exit Function
                        End If

                        ReDim Preserve objListaFiscal(k)
                        objListaFiscal(k) = New EquipeWS.equipeFiscalED()
                        objListaFiscal(k).nroIntFiscalSpecified = True
                        objListaFiscal(k).nroIntFiscal = CInt(Combo.SelectedItem.NroIntFiscal)
                        objListaFiscal(k).nroIntEquipeSpecified = True
                        objListaFiscal(k).nroIntEquipe = nEquipe
                        k += 1

                    Else
                        ' An unselected combo occurs when subPopulaFiscais got no list from the
                        ' service, or when the preset name matched no item.
                        Modulo.goGeral.FunGen.Aviso("Todas as equipes devem ter dois fiscais", Nothing)
                        Exit Function
                    End If
                End If

            Next
            objRetEquipe(j).equipeFiscal = objListaFiscal
            objRetEquipe(j).nroIntEquipeSpecified = True
            objRetEquipe(j).nroIntEquipe = nEquipe

            Return objRetEquipe

        Catch ex As Exception
            Throw New Exception("funValidaCampos.", ex)
        End Try
    End Function

    ''' <summary>
    ''' A predicate for Array.FindAll that compares each name with msNomeFiscal.
    ''' </summary>
    Private Function NomesIguais(ByVal s As String) As Boolean
        If s = msNomeFiscal Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Fills a combo with the fiscais the service reports as available, plus those already in the
    ''' loaded teams, then preselects nomeFiscal by its displayed name.
    ''' </summary>
    Private Sub subPopulaFiscais(ByRef Combo As ComboBox, ByVal nomeFiscal As String, ByVal nomeOutroFiscal As String)
        Dim obj As PRCAFLIB.FiscalWS.FiscalRNImplClient = Nothing
        Try
            obj = New PRCAFLIB.FiscalWS.FiscalRNImplClient(Modulo.GetBind(), Modulo.GetEndpointAddress("Fiscal"))
            Call Modulo.gSubSetaDadosSessao(obj)

            Dim fiscal As New PRCAFLIB.FiscalWS.fiscalED
            Dim props As New PRCAFLIB.FiscalWS.propriedadesLista
            ' An empty fiscalED and default propriedadesLista are passed, so the service's
            ' unfiltered available list is requested.
            Dim objRetFiscal() As PRCAFLIB.FiscalWS.fiscalED = obj.listaFiscaisDisponiveisParaEquipe(fiscal, props)
            Dim i As Integer
            Dim j As Integer

            If Not objRetFiscal Is Nothing Then
                j = objRetFiscal.Length
                ' Equipe-side entries are copied field by field into Fiscal-service fiscalED
                ' objects, so all items in the DataSource share one type.
                For i = 0 To mFiscalEDWS.Length - 1
                    ' Example: a team with A and B. The combo showing A omits B, so a team cannot
                    ' be given the same fiscal in both slots through its own partner.
                    If Not mFiscalEDWS(i).nomeFiscal.Equals(nomeOutroFiscal) Then
                        ReDim Preserve objRetFiscal(j)
                        objRetFiscal(j) = New PRCAFLIB.FiscalWS.fiscalED
                        objRetFiscal(j).nroIntFiscal = mFiscalEDWS(i).nroIntFiscal
                        objRetFiscal(j).nomeFiscal = mFiscalEDWS(i).nomeFiscal
                        j = j + 1
                    End If
                Next

                Combo.DataSource = objRetFiscal
                Combo.DisplayMember = "nomeFiscal"
                Combo.Refresh()
                ' With DropDownList, setting Text selects the item whose display text matches,
                ' which restores the current fiscal as the default choice.
                Combo.Text = nomeFiscal
            End If


        Catch ex As Exception
            Throw New Exception("subPopulaFiscais.", ex)
        Finally
            Modulo.FechaCliente(obj)
        End Try
    End Sub

    ''' <summary>
    ''' Maps the outcome onto DialogResult, so the caller gets OK only after a successful
    ''' substitution and Cancel for any other close.
    ''' </summary>
    Private Sub frmSubstituirFiscal_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            If mbOK Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro na finalização da tela.", ex)
        End Try
    End Sub
End Class
