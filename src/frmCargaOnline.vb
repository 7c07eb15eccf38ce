''' <summary>
''' Lists the inspections waiting for online upload and uploads them when OK is pressed. The
''' constructor connects the list to the shared database handler, enables OK, and fills the list
''' through Localiza_Fiscalizacoes, which disables OK when nothing is found. On OK,
''' CargaOnLineRN.PopulaON sends each listed inspection; rows that succeed are removed and failed
''' rows stay. If FiscalizacaoRN then finds no inspection left in the base, the local base is
''' cleared without asking.
''' </summary>
Public Class frmCargaOnline

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Try
            ‘Passa o handle do arquivo para controle da lista
            prLista.SetTrataBD(goTrataBD)
            ' Enabling comes first so that the fill below can disable OK again when the list is
            ' empty.
            HabilitaBotoes()
            'Exibe as Fiscalizações já cadastradas na grid/lista
            If Not Localiza_Fiscalizacoes() Then
                goGeral.FunGen.Aviso("Nenhum registro encontrado")
                Exit Sub
            End If

        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao localizar as fiscalizações. ", ex)
        End Try
    End Sub

    Private Sub PrOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrOkCancelarAjuda1.OKClick
        Dim lRN As CargaOnLineRN = New CargaOnLineRN
        Dim lFiscRN As FiscalizacaoRN = New FiscalizacaoRN
        Dim _erro As String = ""
        Try
            lblCarregando.Text = "Carregando..."
            lblCarregando.Visible = True
            lblCarregando.Refresh()

            ' _erro is reassigned before each stage so that the catch reports the stage that
            ' failed.
            _erro = "Ocorreu erro ao realizar a carga online. "

            Dim cont As Integer = 0
            For i As Integer = 0 To prLista.ContaItens - 1

                ' The upper bound is read once, so each original row is tried once, and cont
                ' advances only on failure because removing a row shifts the next one into
                ' position cont. Example: for rows A, B and C where B fails, A is removed (cont
                ' 0), B stays (cont 1), and C, now at index 1, is removed; cont ends at 1.
                If lRN.PopulaON(CType(prLista.ItemED(cont), FiscalizacaoED).NroIntFiscalizacao) Then
                    ‘Remove registro da Lista
                    prLista.RemoveRegistro(cont)
                Else
                    cont = cont + 1
                End If
            Next

            lblCarregando.Text = String.Empty

            ' cont ends equal to the number of failed rows.
            If (cont = 0) Then goGeral.FunGen.Aviso("Carga On-line feita com sucesso!") Else goGeral.FunGen.Aviso("Algumas fiscalizações não puderam ser carregadas")

            _erro = "Ocorreu um erro ao limpar a base local"

            ' The cleanup depends on what is left in the base, not on cont.
            If (Not lFiscRN.ExisteFiscalizacaoNaBase()) Then
                ‘Limpa a base local
                ExecutaLimpezaOffLineSemConfirmacao()
            End If

        Catch ex As Exception
            goGeral.FunGen.TrataErro(_erro, ex)
            lblCarregando.Text = String.Empty
        End Try
    End Sub

    Private Function Localiza_Fiscalizacoes() As Boolean
        Dim oFiscRN As New FiscalizacaoRN
        Dim oArrFisc As New List(Of FiscalizacaoED)
        Dim DadosCredRN As New DadosCredenciadoRN
        Dim oExpRN As New ExpedienteRN
        Dim DadosCred As DadosCredenciadoED

        Try
            prLista.LimpaLista()

            oArrFisc = oFiscRN.ListaFiscalizacoesCargaOnline()

            If oArrFisc.Count = 0 Then
                ‘Desabilita botões de Ok em Caso de Lista Vazia;
                DesabilitaBotoes()
                ' False makes the constructor show the "no record found" warning.
                Return False
            End If
            prLista.AddElemento(oArrFisc.ToArray)

            'Começar a inserir os credenciados
            For i As Integer = 0 To prLista.ContaItens - 1
                Dim fisc = CType(prLista.ItemED(i), FiscalizacaoED)

                DadosCred = New DadosCredenciadoED
                DadosCred.NroIntFiscalizacao = fisc.NroIntFiscalizacao
                ' The empty object built above is replaced by the lookup, which is keyed only by
                ' inspection number.
                DadosCred = DadosCredRN.BuscaCredenciado(DadosCred.NroIntFiscalizacao)

                ' Profession type 0 shows the client code with the trade name, and otherwise only
                ' credential type 0 shows the name. Other combinations leave the cell unset.
                If fisc.TpProfisKgid206 = 0 Then
                    prLista.AdicionaRegistro("Credenciado", i, fisc.CodClienteKgid200 & " - " & DadosCred.NomeFantasia)
                Else
                    If fisc.TpCredenKgid213 = 0 Then
                        prLista.AdicionaRegistro("Credenciado", i, DadosCred.Nome)
                    End If
                End If

                'Começar a inserir os expedientes baixados
                If fisc.CodGddTipoFiscaliz = 2 Then 'fiscalização de baixa
                    Dim lstExpUmaFiscalizacao As New List(Of ExpedienteED)
                    lstExpUmaFiscalizacao = oExpRN.BuscaExpedientesDaFiscalizacao(fisc.NroIntFiscalizacao)
                    If Not lstExpUmaFiscalizacao Is Nothing Then
                        ' Only the first expediente's type description is appended.
                        If lstExpUmaFiscalizacao.Count > 0 Then
                            prLista.Item("TipoFiscalizacao", i) = prLista.Item("TipoFiscalizacao", i) & " - " & goTrataBD.DescrDominio("TIPO_EXPEDIENTE", lstExpUmaFiscalizacao(0).CodGddTpExpediente)
                        End If
                    End If
                End If
            Next

            ‘Ajustar largura das colunas
            prLista.AjustaColunas()
        Catch ex As System.Exception
            Throw New System.Exception(ex.Message)
        End Try
        Return True
    End Function

    Private Sub DesabilitaBotoes()
        PrOkCancelarAjuda1.Enabled = False
    End Sub

    Private Sub HabilitaBotoes()
        PrOkCancelarAjuda1.Enabled = True
    End Sub

End Class
