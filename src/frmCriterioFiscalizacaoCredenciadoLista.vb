' Shows a paged list of criterioFiscalizacaoCredenciadoED records from a WCF service, sorted by
' description, with buttons to add, edit, delete and load more. The constructor builds the service
' client and calls AtualizaLista to load the first page. The footer button calls it again to
' append the next page of iQTDCont records. miContinuacao holds the offset of the last requested
' page and is shared by paging and deletion. Menu clicks arrive through PrLista_MenuClick, and
' habilitaBotoes re-evaluates button state after each load.
Imports System.ServiceModel
Imports TELLEREN.CriterioFiscalizacaoCredenciadoWS

Public Class frmCriterioFiscalizacaoCredenciadoLista

#Region "Constantes"

    ''' <summary>
    ''' Page size: each request asks for this many rows, and the footer button stays enabled only
    ''' when a full page comes back.
    ''' </summary>
    Private Const iQTDCont As Integer = 50

#End Region

#Region "Variáveis"
    ''' <summary>
    ''' Offset of the first record of the last requested page. Paging raises it and deletion lowers
    ''' it.
    ''' </summary>
    Private miContinuacao As Integer
    ''' <summary>
    ''' Client used for listing. BtnExcluir builds its own local client instead.
    ''' </summary>
    Dim ws As CriterioFiscalizacaoCredenciadoRNImplClient
#End Region

#Region "Rotinas"

    '''' <summary>
    ''' Atualiza lista de itens.
    ''' </summary>
    ''' <param name="bMais"></param>
    ''' <remarks></remarks>
    Private Sub AtualizaLista(ByVal bMais As Boolean)
        Dim objEntrada As New criterioFiscalizacaoCredenciadoED
        Dim objSaida As criterioFiscalizacaoCredenciadoED()
        Dim iId As Integer
        Dim pl As New propriedadesLista
        Dim ordenacao() As ordem

        Try
            ' Loading more adds one page to the offset (0 becomes 50 on the first click). A fresh
            ' load clears the grid and restarts at 0.
            If bMais Then
                miContinuacao = miContinuacao + iQTDCont
                iId = miContinuacao
            Else
                PrLista.LimpaLista()
                miContinuacao = 0
                iId = 0
            End If

            pl.primeiro = miContinuacao
            pl.quantidade = iQTDCont

            ' A single sort key, description ascending, keeps page boundaries stable between
            ' requests.
            ReDim ordenacao(0)

            ordenacao(0) = New ordem
            ordenacao(0).propriedade = "descricao"
            ordenacao(0).crescente = True

            pl.ordenacao = ordenacao

            ' An empty filter object, so the service returns all records in the requested window.
            objSaida = ws.lista(objEntrada, pl)

            If Not IsNothing(objSaida) Then
                ' New rows are appended to what is already shown. The footer button then stays on
                ' only when exactly iQTDCont rows came back, so a short page ends paging.
                PopulaLista(objSaida, iId)

                'Se o número total de registros retornados pela camada de negócio for igual à quantidade de linhas passadas, então habilita o botão "Mais".
                PrLista.BotaoRodapeEnable = objSaida.Length = iQTDCont
            Else
                ' The warning appears only when the footer button was already off, as on a fresh
                ' load. After a "Mais" click the button was on, so an empty extra page passes
                ' silently.
                If Not PrLista.BotaoRodapeEnable Then
                    PRCAFLIB.CCafGen.goGeral.FunGen.Aviso("Nenhum registro encontrado")
                End If
                PrLista.BotaoRodapeEnable = False
            End If

            habilitaBotoes()
        Catch ex As Exception
            Throw New Exception("AtualizaLista", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Popula lista.
    ''' </summary>
    ''' <remarks></remarks>
    '''' <param name="critFiscCredenLista">Critérios de Fiscalização do Credenciado a serem carregados na lista.</param>
    Private Sub PopulaLista(ByVal critFiscCredenLista() As criterioFiscalizacaoCredenciadoED,
                            Optional ByVal iLinha As Integer = 0)
        Try

            Dim objEntrada As criterioFiscalizacaoCredenciadoED = New criterioFiscalizacaoCredenciadoED
            ' Only the array is used. iLinha and objEntrada play no part in the result.
            PrLista.AddElemento(critFiscCredenLista, False)

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Habilita os botões
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub habilitaBotoes()
        Try
            Dim bHabilita As Boolean

            ' Delete, print and edit are on only when the grid has at least one row. Delete and
            ' edit also need the "E" and "A" permissions.
            bHabilita = CBool(IIf(PrLista.DgvListaNroRegistros > 0, True, False))

            With PrLista
                .ItemMenu("btnExcluir").Enabled = bHabilita And PossuiPerm("CAF", "CRIT-FISC-CRE", "E")
                .ItemMenu("btnImprimir").Enabled = bHabilita
                .ItemMenu("btnEditar").Enabled = bHabilita And PossuiPerm("CAF", "CRIT-FISC-CRE", "A")
            End With
        Catch ex As Exception
            Throw New Exception("habilitaBotoes", ex)
        End Try
    End Sub

#End Region

#Region "Construtores e Destrutores"

    ''' <summary>
    ''' Cria uma nova instância de frmCriterioFiscalizacaoCredenciadoLista.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        '' 09/05/2011 - Foi informado 0, pois a qtde. pode ser alterada nas constantes. No entanto, 
        ''               caso sejam alteradas as constantes, o âncora deve ser ajustado antes do preenchimento da primeira tela.
        miContinuacao = 0

        Try
            'Chamada obrigatória do Windows Form Designer.
            InitializeComponent()

            ' The client is created and given session data before AtualizaLista, which uses it
            ' immediately.
            ws = New CriterioFiscalizacaoCredenciadoRNImplClient(GetBind(), GetEndpointAddress("CriterioFiscalizacaoCredenciado"))
            gSubSetaDadosSessao(ws)

            ' Set before the first load, which fills PrLista.
            PrLista.SetTrataBD(goTrataBD)
            AtualizaLista(False)

            ' Only logged-in users with "IL" permission can add. Otherwise the edit button is
            ' relabelled "Detalhes".
            If Logado() Then
                PrLista.ItemMenu("btnNovo").Enabled = PossuiPerm("CAF", "CRIT-FISC-CRE", "IL")
            Else
                PrLista.ItemMenu("btnEditar").Titulo = "Detalhes"
            End If

        Catch ex As Exception
            Throw New Exception("Ocorreu um erro na inicialização do formulário de critérios de credenciados.", ex)
        End Try

    End Sub

#End Region

#Region "Implementação botões"

    'TEM QUE TER
    Private Sub BtnNovo()
        Try
            Dim CritFiscCredencDados As New frmCriterioFiscalizacaoCredenciado
            Dim CritFiscCredencAdicionados() As criterioFiscalizacaoCredenciadoED

            ' The detail form returns the added records, or Nothing when none were added, in which
            ' case the grid is left unchanged.
            CritFiscCredencAdicionados = CritFiscCredencDados.CarregaIncluir()

            If Not CritFiscCredencAdicionados Is Nothing Then
                PopulaLista(CritFiscCredencAdicionados, PrLista.DgvListaNroRegistros - 1)
            End If

        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu erro ao incluir critério de fiscalização do credenciado.", ex)
        End Try
    End Sub

    Private Sub BtnEditar()
        Dim objResultado As New criterioFiscalizacaoCredenciadoED
        Dim objRetorno As criterioFiscalizacaoCredenciadoED
        Dim critFiscCredDados As frmCriterioFiscalizacaoCredenciado

        Try
            ' A negative index means no row is selected, so nothing happens.
            If PrLista.LinhaSelecionada >= 0 Then
                critFiscCredDados = New frmCriterioFiscalizacaoCredenciado
                ' The detail form is opened with the key of the selected row. A returned record
                ' replaces that row in place, with no reload.
                objRetorno = critFiscCredDados.CarregaEditar(PrLista.Item("nroIntCritFiscCreden", PrLista.LinhaSelecionada))

                If Not IsNothing(objRetorno) Then
                    PrLista.AtualizaElemento(objRetorno, PrLista.LinhaSelecionada)
                End If
            End If
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro durante a edição do critério de fiscalização.", ex)
        End Try
    End Sub

    Private Sub BtnExcluir()
        Dim objExcluirCol() As criterioFiscalizacaoCredenciadoED
        Dim objResultado As DialogResult
        Dim objExcluir As criterioFiscalizacaoCredenciadoED
        Dim i As Integer
        ' Shadows the field, so this client is opened and closed only for this deletion.
        Dim ws As CriterioFiscalizacaoCredenciadoRNImplClient
        Dim z As Integer

        Try
            If PrLista.LinhaSelecionada < 0 Then
                goGeral.FunGen.Aviso("Selecione um registro.")
                Exit Sub
            End If

            If PrLista.LinhasSelecionadas().Count = 1 Then
                objResultado = MsgBox("Deseja excluir o registro selecionado?", MsgBoxStyle.OkCancel)
            Else
                objResultado = MsgBox("Deseja excluir os registros selecionados?", MsgBoxStyle.OkCancel)
            End If

            If objResultado = DialogResult.OK Then

                ws = New CriterioFiscalizacaoCredenciadoRNImplClient(GetBind(), GetEndpointAddress("CriterioFiscalizacaoCredenciado"))
                gSubSetaDadosSessao(ws)

                ' One key-only record is built per selected row. The Specified flag is set so the
                ' key is sent to the service.
                For i = 0 To PrLista.LinhasSelecionadas().Count - 1
                    ReDim Preserve objExcluirCol(i)

                    objExcluir = New criterioFiscalizacaoCredenciadoED
                    objExcluir.nroIntCritFiscCreden = PrLista.Item("nroIntCritFiscCreden", PrLista.LinhaSelecionada(i).Index)
                    objExcluir.nroIntCritFiscCredenSpecified = True

                    objExcluirCol(i) = objExcluir
                Next

                If objExcluirCol.Length > 0 Then
                    ' All selected records go to the service in a single call.
                    ws.excluiLista(objExcluirCol)

                    If objExcluirCol.Length > 1 Then
                        goGeral.FunGen.Aviso("Registros excluídos com sucesso.")
                    Else
                        goGeral.FunGen.Aviso("Registro excluído com sucesso.")
                    End If

                    ' The loop count is fixed when the loop starts. Each pass removes whichever
                    ' row is now first in the selection, because removal shrinks the selection.
                    For z = 0 To PrLista.LinhasSelecionadas().Count - 1
                        PrLista.RemoveRegistro(PrLista.LinhaSelecionada(0).Index)
                    Next

                    ' After the loop, z equals the number of deleted rows. Example: with 50 rows
                    ' loaded at offset 0, deleting 3 sets the offset to -3. The next "Mais" then
                    ' asks from 47, which is the record that used to be at 50, so none is skipped.
                    miContinuacao = miContinuacao - (z)
                End If
            End If
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao excluir o registro", ex)
        Finally
            FechaCliente(ws)
        End Try
    End Sub

    Private Sub BtnMais()
        Try
            AtualizaLista(True)
        Catch ex As Exception
            PRCAFLIB.CCafGen.goGeral.FunGen.TrataErro(ex)
        End Try
    End Sub

#End Region

#Region "Eventos"

    Private Sub PrLista_MenuClick(ByRef texto As String) Handles PrLista.MenuClick
        Try
            ' Dispatch is by the button name text. Names not listed here, such as btnImprimir, do
            ' nothing in this handler.
            Select Case texto
                Case "btnNovo" 'TEM QUE TER
                    BtnNovo()
                Case "btnEditar"
                    BtnEditar()
                Case "btnExcluir"
                    BtnExcluir()
                Case "btnRodape" 'TEM QUE TER
                    BtnMais()
            End Select

        Catch ex As Exception
            PRCAFLIB.CCafGen.goGeral.FunGen.TrataErro(ex)
        End Try
    End Sub

#End Region

End Class
