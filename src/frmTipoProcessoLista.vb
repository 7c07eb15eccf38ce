' Shows an editable list of process or service types with their quantities, for one of four
' credential kinds passed to the constructor. The constructor picks the web service for that kind,
' loads its list into prLista, binds the grid columns to that kind's entity properties and enables
' OK only if the user has the matching permission. On OK, every row whose edited quantity differs
' from its bound entity is sent back through the same kind's service, and then the form closes.
' miTPCreden, set once in the constructor, chooses the branch on both paths.
Imports PRD1LibNET.CFunGen
Imports PRCAFLIB.CCafGen

Public Class frmTipoProcessoLista

  ''' <summary>
  ''' Set only in the constructor. A value outside the four handled kinds leaves the list unloaded,
  ''' so the constructor throws; in the OK handler no branch runs and the form just closes.
  ''' </summary>
  Private miTPCreden As Geral.TPCreden

  ''' <summary>
  ''' Sends each changed row to the service for miTPCreden, one call per row. It compares each grid
  ''' cell with the entity object that row was loaded from.
  ''' </summary>
  Private Sub PrOkCancelarAjuda1_Click(sender As System.Object, e As System.EventArgs) Handles PrOkCancelarAjuda1.OKClick
    Dim loService As HabServicoWS.habServicoED
    Dim loServiceTipoProc As TipoProcessoWS.tipoProcessoED
    Dim loServiceTipoProcCdv As TipoProcessoCdvWS.tipoProcessoED
    Dim loServiceFpt As TipoProcessoFptWS.tipoProcessoED
    Dim loServiceClient As TELLEREN.HabServicoWS.HabServicoRNImplClient
    Dim loServiceTipoProcClient As TipoProcessoWS.TipoProcessoRNImplClient
    Dim loServiceTipoProcFptClient As TipoProcessoFptWS.TipoProcessoFptRNImplClient
    Dim loServiceTipoProcCdvClient As TipoProcessoCdvWS.TipoProcessoCdvRNImplClient

    ' All four clients are built whatever the kind, so the Finally block can close each one; only
    ' the client that matches miTPCreden is called.
    loServiceTipoProcClient = New TELLEREN.TipoProcessoWS.TipoProcessoRNImplClient(GetBind, GetEndpointAddress("TipoProcesso"))
    loServiceTipoProcFptClient = New TELLEREN.TipoProcessoFptWS.TipoProcessoFptRNImplClient(GetBind, GetEndpointAddress("TipoProcessoFpt"))
    loServiceTipoProcCdvClient = New TELLEREN.TipoProcessoCdvWS.TipoProcessoCdvRNImplClient(GetBind, GetEndpointAddress("TipoProcessoCdv"))
    loServiceClient = New TELLEREN.HabServicoWS.HabServicoRNImplClient(GetBind, GetEndpointAddress("HabServico"))
    ' Set once any row has been sent, so the success message appears only when at least one update
    ' happened.
    Dim lbAltTipoProc As Boolean = False
    Try
      If miTPCreden = Geral.TPCreden.eCRVA Then
        gSubSetaDadosSessao(loServiceTipoProcClient)
        ' Rows are sent in order. If row 3 holds a negative value, rows 0 to 2 may already be
        ' saved when the handler stops, and the form stays open.
        For liInd As Integer = 0 To prLista.ContaItens - 1
          ' The entity sent carries only the key k83TipoProcesso and the new quantity. Each has
          ' its Specified flag set so the value is included in the request.
          If prLista.Item("quantidade", liInd) <> CType(prLista.ItemED(liInd), TipoProcessoWS.tipoProcessoED).k83QtdItem Then
            loServiceTipoProc = New TipoProcessoWS.tipoProcessoED
            loServiceTipoProc.k83TipoProcesso = CType(prLista.ItemED(liInd), TipoProcessoWS.tipoProcessoED).k83TipoProcesso
            loServiceTipoProc.k83TipoProcessoSpecified = True

            ' For example, a cell holding "-1" converts to -1, so the user is warned and the sub
            ' exits. The Finally block still closes the clients.
            If CInt(prLista.Item("quantidade", liInd)) >= 0 Then
              loServiceTipoProc.k83QtdItem = prLista.Item("quantidade", liInd)
              loServiceTipoProc.k83QtdItemSpecified = True
            Else
              goGeral.FunGen.Aviso("Não são permitidos valores negativos.")
              Exit Sub
            End If

            loServiceTipoProcClient.alteraQtdItem(loServiceTipoProc)

            lbAltTipoProc = True
          End If
        Next
      ElseIf miTPCreden = Geral.TPCreden.eCFC Then
        gSubSetaDadosSessao(loServiceClient)
        For liInd As Integer = 0 To prLista.ContaItens - 1
          ' For the CFC kind a row counts as changed if either the closed count or the open count
          ' differs, and both are sent together.
          If CInt(prLista.Item("quantidade", liInd)) <> CType(prLista.ItemED(liInd), HabServicoWS.habServicoED).k154QtdItem OrElse
             CInt(prLista.Item("qtdAberto", liInd)) <> CType(prLista.ItemED(liInd), HabServicoWS.habServicoED).k154QtdItemAberto Then
            loService = New HabServicoWS.habServicoED
            loService.k154CodServ = CType(prLista.ItemED(liInd), HabServicoWS.habServicoED).k154CodServ
            loService.k154CodServSpecified = True

            ' Both counts must be non-negative. For example, quantidade 3 with qtdAberto -2 is
            ' rejected. And, not AndAlso, so both conversions always run.
            If CInt(prLista.Item("quantidade", liInd)) >= 0 And CInt(prLista.Item("qtdAberto", liInd)) >= 0 Then
              loService.k154QtdItem = CInt(prLista.Item("quantidade", liInd))
              loService.k154QtdItemSpecified = True
              loService.k154QtdItemAberto = CInt(prLista.Item("qtdAberto", liInd))
              loService.k154QtdItemAbertoSpecified = True
            Else
              goGeral.FunGen.Aviso("Não são permitidos valores negativos.")
              Exit Sub
            End If

            loServiceClient.alteraQtdItem(loService)

            lbAltTipoProc = True
          End If
        Next
      ElseIf miTPCreden = Geral.TPCreden.eFPT Then
        gSubSetaDadosSessao(loServiceTipoProcFptClient)
        For liInd As Integer = 0 To prLista.ContaItens - 1
          ' The FPT kind compares against k83QtdItemFpt and saves through alteraQtdItemFpt.
          If prLista.Item("quantidade", liInd) <> CType(prLista.ItemED(liInd), TipoProcessoFptWS.tipoProcessoED).k83QtdItemFpt Then
            loServiceFpt = New TipoProcessoFptWS.tipoProcessoED
            loServiceFpt.k83TipoProcesso = CType(prLista.ItemED(liInd), TipoProcessoFptWS.tipoProcessoED).k83TipoProcesso
            loServiceFpt.k83TipoProcessoSpecified = True

            If CInt(prLista.Item("quantidade", liInd)) >= 0 Then
              loServiceFpt.k83QtdItemFpt = prLista.Item("quantidade", liInd)
              loServiceFpt.k83QtdItemFptSpecified = True
            Else
              goGeral.FunGen.Aviso("Não são permitidos valores negativos.")
              Exit Sub
            End If

            loServiceTipoProcFptClient.alteraQtdItemFpt(loServiceFpt)

            lbAltTipoProc = True
          End If
        Next
      ElseIf miTPCreden = Geral.TPCreden.eCDV Then
        gSubSetaDadosSessao(loServiceTipoProcCdvClient)
        For liInd As Integer = 0 To prLista.ContaItens - 1
          ' The CDV entity also stores its quantity in a property named k83QtdItemFpt, but it is
          ' saved through the CDV client's alteraQtdItemCdv.
          If prLista.Item("quantidade", liInd) <> CType(prLista.ItemED(liInd), TipoProcessoCdvWS.tipoProcessoED).k83QtdItemFpt Then
            loServiceTipoProcCdv = New TipoProcessoCdvWS.tipoProcessoED
            loServiceTipoProcCdv.k83TipoProcesso = CType(prLista.ItemED(liInd), TipoProcessoCdvWS.tipoProcessoED).k83TipoProcesso
            loServiceTipoProcCdv.k83TipoProcessoSpecified = True

            If CInt(prLista.Item("quantidade", liInd)) >= 0 Then
              loServiceTipoProcCdv.k83QtdItemFpt = prLista.Item("quantidade", liInd)
              loServiceTipoProcCdv.k83QtdItemFptSpecified = True
            Else
              goGeral.FunGen.Aviso("Não são permitidos valores negativos.")
              Exit Sub
            End If

            loServiceTipoProcCdvClient.alteraQtdItemCdv(loServiceTipoProcCdv)

            lbAltTipoProc = True
          End If
        Next
      End If

      If lbAltTipoProc Then
        MsgBox("Os registros foram alterados com sucesso!", MsgBoxStyle.Information)
      End If

      ' Closes whether or not anything changed, but not after a negative value or an exception.
      Me.Close()

    Catch ex As Exception
      ' A failed conversion or service call ends up here, and the form stays open for another try.
      TrataErro(ex)
    Finally
      ' Closes all four clients, including the three this kind never used.
      FechaCliente(loServiceTipoProcClient)
      FechaCliente(loServiceTipoProcFptClient)
      FechaCliente(loServiceTipoProcCdvClient)
      FechaCliente(loServiceClient)
    End Try
  End Sub

  ' The icons of imgIcones, made once per run by IconeDaImagem.
  Private Shared maIcones(2) As Icon

  ''' <summary>
  ''' Fills the list for the given kind. With no rows it throws instead of showing an empty form, so
  ''' whoever creates the form must handle that exception.
  ''' </summary>
  Public Sub New(ByVal iTpCreden As Geral.TPCreden)

    ' This call is required by the designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.
    Dim loServiceServico As HabServicoWS.HabServicoRNImplClient = Nothing
    ' Every client starts as Nothing because only the one for this kind is created, while the
    ' Finally block hands all four to FechaCliente.
    Dim loServiceTipoProcesso As TipoProcessoWS.TipoProcessoRNImplClient = Nothing
    Dim loServiceTipoProcessoFpt As TipoProcessoFptWS.TipoProcessoFptRNImplClient = Nothing
    Dim loServiceTipoProcessoCdv As TipoProcessoCdvWS.TipoProcessoCdvRNImplClient = Nothing
    Try

      miTPCreden = iTpCreden

      Dim loServico As HabServicoWS.habServicoED
      Dim loTipoProc As TipoProcessoWS.tipoProcessoED
      Dim loTipoProcFpt As TipoProcessoFptWS.tipoProcessoED
      Dim loTipoProcCdv As TipoProcessoCdvWS.tipoProcessoED
      Dim loLista As Object()

      If miTPCreden = Geral.TPCreden.eCFC Then
        ' Icon index 0 is for CFC, 1 for CRVA, and 2 is shared by FPT and CDV, all cached in the
        ' shared maIcones.
        Icon = IconeDaImagem(maIcones, imgIcones, 0)
        Text = "Tipo de Serviço"
        prLista.Colunas("tipoProcesso").HeaderText = "Serviços"

        loServiceServico = New HabServicoWS.HabServicoRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("HabServico"))

        Modulo.gSubSetaDadosSessao(loServiceServico)

        loServico = New HabServicoWS.habServicoED

        loLista = loServiceServico.listaServicoQtdItem(loServico)

        ' OK stays disabled unless the permission check for HAB-SERV with "A" passes, so the user
        ' can view but not save.
        PrOkCancelarAjuda1.OKEnabled = Modulo.PossuiPerm("CAF", "HAB-SERV", "A")
        ' The CFC kind is the only one showing two counts. These DataPropertyName values must
        ' match the habServicoED properties the OK handler reads.
        prLista.Colunas.Item("quantidade").HeaderText = "Qtde Encerrado"
        prLista.Colunas("tipoProcesso").DataPropertyName = "k154Desc"
        prLista.Colunas("quantidade").DataPropertyName = "k154QtdItem"
        prLista.Colunas("qtdAberto").DataPropertyName = "k154QtdItemAberto"

      ElseIf miTPCreden = Geral.TPCreden.eCRVA Then
        Icon = IconeDaImagem(maIcones, imgIcones, 1)
        Text = "Tipo de Processo CRVA"
        prLista.Colunas("tipoProcesso").HeaderText = "Processos"

        loServiceTipoProcesso = New TipoProcessoWS.TipoProcessoRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("TipoProcesso"))

        Modulo.gSubSetaDadosSessao(loServiceTipoProcesso)

        loTipoProc = New TipoProcessoWS.tipoProcessoED

        loLista = loServiceTipoProcesso.listaTipoProcessoQtdItem(loTipoProc)

        PrOkCancelarAjuda1.OKEnabled = Modulo.PossuiPerm("CAF", "TIPO-PROC", "A")

        ' The other kinds hide the open-count column and clear its binding, so only one quantity
        ' is edited and compared.
        prLista.Colunas.Item("qtdAberto").Visible = False
        prLista.Colunas.Item("quantidade").HeaderText = "Quantidade"
        prLista.Colunas("tipoProcesso").DataPropertyName = "k83Descricao"
        prLista.Colunas("quantidade").DataPropertyName = "k83QtdItem"
        prLista.Colunas("qtdAberto").DataPropertyName = ""

      ElseIf miTPCreden = Geral.TPCreden.eFPT Then
        Icon = IconeDaImagem(maIcones, imgIcones, 2)
        Text = "Tipo de Processo FPT"
        prLista.Colunas("tipoProcesso").HeaderText = "Processos"

        loServiceTipoProcessoFpt = New TipoProcessoFptWS.TipoProcessoFptRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("TipoProcessoFpt"))

        Modulo.gSubSetaDadosSessao(loServiceTipoProcessoFpt)

        loTipoProcFpt = New TipoProcessoFptWS.tipoProcessoED

        loLista = loServiceTipoProcessoFpt.listaTipoProcessoQtdItemFpt(loTipoProcFpt)

        PrOkCancelarAjuda1.OKEnabled = Modulo.PossuiPerm("CAF", "TIPO-PROC-FPT", "A")

        prLista.Colunas.Item("qtdAberto").Visible = False
        prLista.Colunas.Item("quantidade").HeaderText = "Quantidade"
        prLista.Colunas("tipoProcesso").DataPropertyName = "k83Descricao"
        prLista.Colunas("quantidade").DataPropertyName = "k83QtdItemFpt"
        prLista.Colunas("qtdAberto").DataPropertyName = ""

      ElseIf miTPCreden = Geral.TPCreden.eCDV Then
        Icon = IconeDaImagem(maIcones, imgIcones, 2)
        Text = "Tipo de Processo CDV"
        prLista.Colunas("tipoProcesso").HeaderText = "Processos"

        loServiceTipoProcessoCdv = New TipoProcessoCdvWS.TipoProcessoCdvRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("TipoProcessoCdv"))

        Modulo.gSubSetaDadosSessao(loServiceTipoProcessoCdv)

        loTipoProcCdv = New TipoProcessoCdvWS.tipoProcessoED

        loLista = loServiceTipoProcessoCdv.listaTipoProcessoQtdItemCdv(loTipoProcCdv)

        ' CDV checks the same permission key as FPT.
        PrOkCancelarAjuda1.OKEnabled = Modulo.PossuiPerm("CAF", "TIPO-PROC-FPT", "A")

        prLista.Colunas.Item("qtdAberto").Visible = False
        prLista.Colunas.Item("quantidade").HeaderText = "Quantidade"
        prLista.Colunas("tipoProcesso").DataPropertyName = "k83Descricao"
        prLista.Colunas("quantidade").DataPropertyName = "k83QtdItemFpt"
        prLista.Colunas("qtdAberto").DataPropertyName = ""
      End If

      ' A Nothing or zero-length result raises a Portuguese message saying no process types are
      ' registered.
      If Not loLista Is Nothing AndAlso loLista.Length > 0 Then
        prLista.AddElemento(loLista, True)
        prLista.AjustaColunas()
      Else
        Throw New Exception("Não há tipos de processos cadastrados.")
      End If

    Catch ex As Exception
      ' Rethrows with the same message and keeps the original as the inner exception, so the
      ' caller sees one exception type for load failures.
      Throw New Exception(ex.Message, ex)
    Finally
      FechaCliente(loServiceServico)
      FechaCliente(loServiceTipoProcesso)
      FechaCliente(loServiceTipoProcessoFpt)
      FechaCliente(loServiceTipoProcessoCdv)
    End Try
  End Sub
End Class
