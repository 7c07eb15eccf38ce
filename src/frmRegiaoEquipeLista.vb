Imports PRCAFLIB
''' <summary>
''' Lists the regions of one team. Like frmRegiaoHistorico, the constructor shows the form modally.
''' </summary>
Public Class frmRegiaoEquipeLista

    ''' <summary>
    ''' The constructor does all the work: it fetches the team's regions, converts them, fills the
    ''' list and then blocks in ShowDialog. New therefore returns only after the user closes the
    ''' form, and any failure is sent to TrataErro instead of showing the form.
    ''' </summary>
    Sub New(ByVal iNroIntEquipe As Integer, ByVal sNomeEquipe As String)

        InitializeComponent()

        Try

            Me.Text = "Regiões da Equipe [" & sNomeEquipe & "]"

            ' The service client is given the session data before its first call.
            Dim wsRes As New RegiaoEquipeWS.RegiaoEquipeRNImplClient(Modulo.GetBind(), Modulo.GetEndpointAddress("RegiaoEquipe"))
            CCafGen.gSubSetaDadosSessao(wsRes)

            Dim regEquipe As New RegiaoEquipeWS.regiaoEquipeED
            regEquipe.nroIntEquipe = iNroIntEquipe
            regEquipe.nroIntEquipeSpecified = True

            ' No year is given, so the regions of every year come back.
            Dim reg_Matriz() As RegiaoEquipeWS.regiaoED = wsRes.listaRegiaoPorEquipe(New RegiaoEquipeWS.regiaoED, regEquipe)

            ' A Nothing reply skips filling, and the form still opens with an empty list.
            If reg_Matriz IsNot Nothing Then
                ' The upper bound is Length - 1, so there is one slot per returned region: 3
                ' regions give indices 0 to 2, filled in turn through I.
                Dim reg_Matriz_RegiaoBase(reg_Matriz.Length - 1) As Regiao
                Dim I As Integer = 0
                For Each item As RegiaoEquipeWS.regiaoED In reg_Matriz
                    Dim reg_RegiaoBase As New Regiao
                    reg_RegiaoBase.anoRegiao = item.anoRegiao
                    reg_RegiaoBase.codRegiao = item.codRegiao
                    reg_RegiaoBase.descricao = item.descricao
                    ' The municipality name comes from a lookup by codMunicSede. An exception here
                    ' goes to the Catch, so the whole list is abandoned and the form is not shown.
                    reg_RegiaoBase.Município_Sede = CCafGen.goEndereco.DescrMunicCEP(item.codMunicSede).NomeMunicipio
                    reg_RegiaoBase.nroIntRegiao = item.nroIntRegiao
                    reg_Matriz_RegiaoBase(I) = reg_RegiaoBase
                    I += 1
                Next
                PrLista.AddElemento(reg_Matriz_RegiaoBase, False)
            End If

            Me.ShowDialog()
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub

End Class
