''' <summary>
''' Shows the history of one inspection team. The constructor stores the team id, sets the title and
''' name box, then builds the list once through AtualizaLista. AtualizaLista fetches the team's
''' history entries from EquipeFiscalRN.ListaHistorico and adds one GroupBox per entry, stacked down
''' the form. Each box holds a row of labels per inspector: name, start date and end date. Errors in
''' either method go to TrataErro with a message instead of propagating.
''' </summary>
Public Class frmEquipeHistorico
    ''' <summary>
    ''' Team id, set once by the constructor and used by AtualizaLista as the query key; it stays 0
    ''' until the constructor assigns it.
    ''' </summary>
    Private miNroIntEquipe As Integer = 0

    Private Sub btnFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        Me.Close()
    End Sub

    Public Sub New(ByVal iNroIntEquipe As Integer, ByVal sNomeEquipe As String)
        '---------------------------------------------------------------------------------
        'Finalidade: Inicializar form
        'Parametros: iNroIntEquipe -> Identificador da Equipe
        '            sNomeEquipe -> Nome da Equipe
        '---------------------------------------------------------------------------------
        Try
            ' Este chamado é exigido pelo Windows Form Designer.
            InitializeComponent()

            ' Must be set before AtualizaLista runs, because that method reads this field rather
            ' than taking a parameter.
            Me.miNroIntEquipe = iNroIntEquipe
            Me.Text = "Lista Histórico de Equipe [" & iNroIntEquipe & "]"
            Me.txtEquipe.Text = sNomeEquipe

            ' Runs after InitializeComponent so the form and its controls exist; errors here are
            ' handled by AtualizaLista's own catch.
            AtualizaLista()
        Catch ex As Exception
            Modulo.goGeral.FunGen.TrataErro("Ocorreu um erro ao inicializar o formulário de histórico da equipe.", ex)
        End Try
    End Sub

    Private Sub AtualizaLista()
        '---------------------------------------------------------------------------------
        'Finalidade: Atualiza lista de histórico da equipe
        '---------------------------------------------------------------------------------
        Try
            Dim cEquipe As New TELLEREN.EquipeFiscalRN()
            Dim lsHistorico As New List(Of TELLEREN.EquipeHistoricoED)()
            Dim equipeHistoricoED As New EquipeHistoricoED
            Dim liPos As Integer

            Dim group2 As GroupBox
            Dim txtFiscal1 As Label
            Dim txtFiscal2 As Label
            Dim txtDataInicio1 As Label
            Dim txtDataFim1 As Label
            Dim txtDataInicio2 As Label
            Dim txtDataFim2 As Label

            lsHistorico = cEquipe.ListaHistorico(miNroIntEquipe)
            ' Vertical position of the next group, starting at 40 to sit below the designer
            ' controls; each pass adds 65 (55 of height plus 10 of gap), so groups land at 40,
            ' 105, 170 and so on.
            liPos = 40
            For Each equipeHistoricoED In lsHistorico
                group2 = New GroupBox()
                group2.Location = New System.Drawing.Point(16, liPos)
                group2.Width = 565
                group2.Height = 55
                Me.Controls.Add(group2)

                txtFiscal1 = New Label()
                ' Each entry carries its first inspector. A missing one throws, and the handler
                ' stops the list there, keeping the groups already added.
                txtFiscal1.Text = equipeHistoricoED.EquipeFiscal1.NomeFiscal
                txtFiscal1.Location = New System.Drawing.Point(10, 10)
                txtFiscal1.AutoSize = True
                group2.Controls.Add(txtFiscal1)

                txtDataInicio1 = New Label()
                txtDataInicio1.Text = equipeHistoricoED.EquipeFiscal1.DthInicioVigencia
                txtDataInicio1.Location = New System.Drawing.Point(300, 10)
                txtDataInicio1.AutoSize = True
                group2.Controls.Add(txtDataInicio1)

                txtDataFim1 = New Label()
                ' A year of 1 is the default DateTime value, read here as "no end date", so that
                ' inspector is shown as still current ("Vigente"); any other date is converted to
                ' text implicitly.
                If equipeHistoricoED.EquipeFiscal1.DthFinalVigencia.Year <> 1 Then
                    txtDataFim1.Text = equipeHistoricoED.EquipeFiscal1.DthFinalVigencia
                Else
                    txtDataFim1.Text = "Vigente"
                End If
                txtDataFim1.Location = New System.Drawing.Point(450, 10)
                txtDataFim1.AutoSize = True
                group2.Controls.Add(txtDataFim1)

                '--------------------------------------------------------------

                ' A team with a single member has no second inspector in its entry.
                If equipeHistoricoED.EquipeFiscal2 IsNot Nothing Then
                    txtFiscal2 = New Label()
                    txtFiscal2.Text = equipeHistoricoED.EquipeFiscal2.NomeFiscal
                    ' Second row at y 35, under the first row at y 10, both fitting inside the
                    ' 55-high group; columns sit at x 10, 300 and 450.
                    txtFiscal2.Location = New System.Drawing.Point(10, 35)
                    txtFiscal2.AutoSize = True
                    group2.Controls.Add(txtFiscal2)

                    txtDataInicio2 = New Label()
                    txtDataInicio2.Text = equipeHistoricoED.EquipeFiscal2.DthInicioVigencia
                    txtDataInicio2.Location = New System.Drawing.Point(300, 35)
                    txtDataInicio2.AutoSize = True
                    group2.Controls.Add(txtDataInicio2)

                    txtDataFim2 = New Label()
                    ' Same end-date rule as the first inspector: year 1 means still current.
                    If equipeHistoricoED.EquipeFiscal2.DthFinalVigencia.Year <> 1 Then
                        txtDataFim2.Text = equipeHistoricoED.EquipeFiscal2.DthFinalVigencia
                    Else
                        txtDataFim2.Text = "Vigente"
                    End If
                    txtDataFim2.Location = New System.Drawing.Point(450, 35)
                    txtDataFim2.AutoSize = True
                    group2.Controls.Add(txtDataFim2)
                End If

                ' Lets the form grow to show groups placed below its designed height.
                Me.AutoSize = True
                liPos = liPos + 65
            Next
        Catch ex As Exception
            Modulo.goGeral.FunGen.TrataErro("Ocorreu um erro ao atualizar a lista de histórico da equipe.", ex)
        End Try
    End Sub

End Class
