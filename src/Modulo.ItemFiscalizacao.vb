' Writes the item section of an inspection report as XML into a writer supplied by the caller, in
' two ways. MontaItemFiscalizacao reads groups, items, evaluations, destinations and images
' through lookup classes keyed by an inspection number. MontaItemFiscalizacaoOnline walks an
' inspection object already received from the FiscalizacaoWS service and asks the Destino and
' Midia web services for the rest. Both write one item_fiscalizacao element per evaluation,
' holding titulo, descricao and avaliacao, followed by destination rows tagged D and image rows
' tagged M. Each of those rows is a destino_midia element with the same five children. Neither
' method opens or closes an enclosing element, and each returns False after handing any exception
' to goGeral.FunGen.TrataErro.
Imports TELLEREN.FiscalizacaoWS
Imports TELLEREN.ModeloPRAWS
Imports TELLEREN.EncerramentoWS
Imports TELLEREN.ClassesCAF
Imports PRCAFLIB.FuncoesCAFLIB
Imports System
Imports System.Windows.Forms


Imports TELLEREN.CodigosCAF
Imports PRD1LibC._GDDtrataBD


Partial Module Modulo


    ''' <summary>
    ''' Builds the item section from the inspection number by walking fixed groups, then their
    ''' items, then each item's evaluations. Each evaluation becomes one item_fiscalizacao element.
    ''' Its text values come from one RN/BD Consulta call per criterion or result id, and its
    ''' destinations and images come from destinoBD and midiaBD. Elements are streamed straight into
    ''' writer, so whatever was written before a failure stays in the output.
    ''' </summary>
    Private Function MontaItemFiscalizacao(ByRef writer As System.Xml.XmlWriter, ByVal nroIntFiscalizacao As Integer) As Boolean
        ' One ED/RN pair is kept per criterion kind and reused across every evaluation; each
        ' Consulta call replaces the ED, so the New instances here only matter if no lookup runs.
        Dim criterioFiscalizacaoED As New criterioFiscalizacaoVeiED
        Dim criterioFiscalizacaoBD As New CafCriterioFiscalizacaoVeiRN

        Dim criterioHabED As New criterioFiscalizacaoHabED
        Dim criterioFiscalizacaoHabBD As New CafCriterioFiscalizacaoHabRN

        Dim criterioCrdED As New CriterioFiscalizacaoCrdED
        Dim criterioFiscalizacaoCrdBD As New CafCriterioFiscalizacaoCrdRN

        Dim criterioDenunED As New CriterioFiscDenunED
        Dim criterioDenunBD As New CriterioFiscDenunBD

        Dim fptED As New CriterioFiscFptED
        Dim fptBD As New CriterioFiscFptBD

        ' Declared without New because the value is always taken from the Consulta result before
        ' it is read.
        Dim avaliacaoTipoResultadoED As TipoResultadoED
        Dim avaliacaoTipoResultadoBD As New TipoResultadoRN

        Dim avaliacaoTipoGrauED As TipoGrauED
        Dim avaliacaoTipoGrauBD As New TipoGrauRN
        Dim avaliacao As String
        Dim descricao As String

        ' Reset to False before each evaluation's destination lookups, so one evaluation's
        ' destinations never suppress another evaluation's placeholder row.
        Dim bTemDestino As Boolean = False

        Dim midiaBD As New MidiaRN

        Try

            ' Each of these lists is reassigned by the lookup that fills it inside the loops, so
            ' these initial empty lists are simply replaced.
            Dim listaGrupoFiscalizadoED As New List(Of GrupoFiscalizadoED)
            Dim listaItensFiscalizadoED As New List(Of ItemFiscalizadoED)
            Dim listaAvaliacaoED As New List(Of AvaliacaoED)
            Dim listaDestinoED As New List(Of DestinoED)

            Dim grupoFiscalizadoBD As New GrupoFiscalizadoRN
            Dim itemFiscalizadoBD As New ItemFiscalizadoRN
            Dim avaliacaoBD As New AvaliacaoRN
            Dim destinoBD As New DestinoRN
            Dim criterioFiscalizacaoCredBD As New CriterioFiscCredenRN
            Dim criterioFiscalizacaoCredED As New CriterioFiscCredenED

            'busco lista de grupo de itens
            listaGrupoFiscalizadoED = grupoFiscalizadoBD.BuscaGruposFixos(nroIntFiscalizacao)

            ' The empty placeholder item is written only when there are no groups at all; if
            ' groups exist but none has items or evaluations, no item_fiscalizacao is written.
            If listaGrupoFiscalizadoED.Count > 0 Then
                ' Groups are emitted in the order BuscaGruposFixos returns them, and that order
                ' becomes the order of items in the XML.
                For Each grupoFiscalizadoItemED As GrupoFiscalizadoED In listaGrupoFiscalizadoED
                    'busco lista dos itens dentro do grupo
                    listaItensFiscalizadoED = itemFiscalizadoBD.Lista(grupoFiscalizadoItemED.NroIntGrupoFiscalizado)

                    ' Items come from the current group's NroIntGrupoFiscalizado, so an item never
                    ' appears under a title with another group's name.
                    For Each itemFiscalizado As ItemFiscalizadoED In listaItensFiscalizadoED
                        'busco avaliacoes do item
                        listaAvaliacaoED = avaliacaoBD.ListaAvaliacao(itemFiscalizado.NroItemFiscalizado)


                        ' Every evaluation yields exactly one item_fiscalizacao, so an item with
                        ' three evaluations produces three elements sharing the same titulo.
                        For Each avaliacaoItem As AvaliacaoED In listaAvaliacaoED
                            ' Cleared for every evaluation so a description from the previous
                            ' evaluation never carries over when this one has no criterion or
                            ' result id.
                            avaliacao = ""
                            descricao = ""
                            ' The ElseIf chain takes only the first non-zero criterion id, in this
                            ' order: credenciado, Vei, Hab, Crd, Denun, Fpt. For example, an
                            ' evaluation with both NroIntCritVei and NroIntCritFiscFpt set gets
                            ' the Vei description. If every id is zero, descricao stays empty.
                            If avaliacaoItem.NroIntCritFiscCreden <> 0 Then
                                criterioFiscalizacaoCredED = criterioFiscalizacaoCredBD.Consulta(avaliacaoItem.NroIntCritFiscCreden)
                                descricao = criterioFiscalizacaoCredED.Descricao
                            ElseIf avaliacaoItem.NroIntCritVei <> 0 Then
                                criterioFiscalizacaoED = criterioFiscalizacaoBD.Consulta(avaliacaoItem.NroIntCritVei)
                                descricao = criterioFiscalizacaoED.Descricao
                            ElseIf avaliacaoItem.NroIntCritFiscHab <> 0 Then
                                criterioHabED = criterioFiscalizacaoHabBD.Consulta(avaliacaoItem.NroIntCritFiscHab)
                                descricao = criterioHabED.Descricao
                            ElseIf avaliacaoItem.NroIntCritFiscCrd <> 0 Then
                                criterioCrdED = criterioFiscalizacaoCrdBD.Consulta(avaliacaoItem.NroIntCritFiscCrd)
                                descricao = criterioCrdED.Descricao
                            ElseIf avaliacaoItem.NroIntCritFiscDenun <> 0 Then
                                criterioDenunED = criterioDenunBD.Consulta(avaliacaoItem.NroIntCritFiscDenun)
                                descricao = criterioDenunED.Descricao
                            ElseIf avaliacaoItem.NroIntCritFiscFpt <> 0 Then
                                fptED = fptBD.Consulta(avaliacaoItem.NroIntCritFiscFpt)
                                descricao = fptED.Descricao
                            End If

                            ' The ids are nullable, and both Nothing and 0 count as absent. A
                            ' result id takes priority over a grade id; when neither is present,
                            ' avaliacao is written as an empty string.
                            If avaliacaoItem.NroIntTipoResultado IsNot Nothing AndAlso Not avaliacaoItem.NroIntTipoResultado.Equals(0) Then
                                ' This New instance is immediately replaced by the Consulta result
                                ' on the next line.
                                avaliacaoTipoResultadoED = New TipoResultadoED
                                avaliacaoTipoResultadoED = avaliacaoTipoResultadoBD.Consulta(avaliacaoItem.NroIntTipoResultado)
                                avaliacao = avaliacaoTipoResultadoED.Descricao
                            ElseIf avaliacaoItem.NroIntTipoGrau IsNot Nothing AndAlso Not avaliacaoItem.NroIntTipoGrau.Equals(0) Then
                                ' Same pattern as the result branch: the grade's Descricao becomes
                                ' the avaliacao text.
                                avaliacaoTipoGrauED = New TipoGrauED
                                avaliacaoTipoGrauED = avaliacaoTipoGrauBD.Consulta(avaliacaoItem.NroIntTipoGrau)
                                avaliacao = avaliacaoTipoGrauED.Descricao
                            End If

                            'sessao item_fiscalizacao
                            'grupo - titulo
                            writer.WriteStartElement("item_fiscalizacao")
                            ' Title joins the group name and the item description with " - ", so
                            ' group "Grupo A" and item "Pneus" give "Grupo A - Pneus".
                            writer.WriteStartElement("titulo")
                            writer.WriteValue(grupoFiscalizadoItemED.NomeGrupoFiscalizado & " - " & itemFiscalizado.Descricao)
                            writer.WriteEndElement() '</titulo>

                            ' Holds the criterion description chosen by the chain above, possibly
                            ' empty.
                            writer.WriteStartElement("descricao")
                            writer.WriteValue(descricao)
                            writer.WriteEndElement() '</descricao>

                            'legenda avaliação
                            writer.WriteStartElement("avaliacao")
                            writer.WriteValue(avaliacao)
                            writer.WriteEndElement() '</avaliacao>

                            'sessao destino_midia
                            'destino relatorio
                            bTemDestino = False
                            ' First of four destination lookups for this evaluation. They run in
                            ' the fixed order Relatório, Pendência, Apontamento, Infração, which
                            ' sets the order of D rows inside the item.
                            listaDestinoED = destinoBD.ListaAvaliacaoTipo(avaliacaoItem.NroIntAvaliacao, _GDDConstantesMTM.GDDTpDestinos.Relatorio)
                            For Each destinoItem As DestinoED In listaDestinoED
                                ' Any returned destination, of any of the four kinds, marks the
                                ' evaluation as having destinations and so prevents the empty D
                                ' placeholder below.
                                bTemDestino = True
                                writer.WriteStartElement("destino_midia")
                                writer.WriteStartElement("tipo_registro")
                                ' "D" tags this destino_midia as a destination row, as opposed to
                                ' the "M" image rows written afterwards.
                                writer.WriteValue("D")
                                writer.WriteEndElement() '</tipo_registro>

                                writer.WriteStartElement("tipo_destino")
                                writer.WriteValue("Relatório")
                                writer.WriteEndElement() '</tipo_destino>

                                writer.WriteStartElement("descr_destino")
                                writer.WriteValue(destinoItem.Descricao)
                                writer.WriteEndElement() '</descr_destino>

                                ' tem_imagem and imagem are written empty so every destino_midia
                                ' has the same five children whether it is a destination or an
                                ' image row.
                                writer.WriteStartElement("tem_imagem")
                                writer.WriteEndElement() '</tem_imagem>

                                writer.WriteStartElement("imagem")
                                writer.WriteEndElement() '</imagem>

                                writer.WriteEndElement() '</destino_midia>
                            Next

                            'destino pendencia
                            listaDestinoED = destinoBD.ListaAvaliacaoTipo(avaliacaoItem.NroIntAvaliacao, _GDDConstantesMTM.GDDTpDestinos.Pendencia)
                            ' Pending destinations differ from the other three kinds only in their
                            ' descr_destino, which adds the deadline.
                            For Each destinoItem As DestinoED In listaDestinoED
                                bTemDestino = True
                                writer.WriteStartElement("destino_midia")
                                writer.WriteStartElement("tipo_registro")
                                writer.WriteValue("D")
                                writer.WriteEndElement() '</tipo_registro>

                                writer.WriteStartElement("tipo_destino")
                                writer.WriteValue("Pendência")
                                writer.WriteEndElement() '</tipo_destino>

                                writer.WriteStartElement("descr_destino")
                                ' Text is "Data Limite - ", then the deadline formatted as
                                ' day/month/four-digit year, then ". " and the description. For
                                ' description "Trocar pneu" it reads "Data Limite - dd/MM/yyyy.
                                ' Trocar pneu" with the actual date in place of the pattern.
                                ' DthLimitePendencia is read through .Value, so every pending
                                ' destination must carry a deadline.
                                writer.WriteValue("Data Limite - " & destinoItem.DthLimitePendencia.Value.ToString("dd/MM/yyyy") & ". " & destinoItem.Descricao)
                                writer.WriteEndElement() '</descr_destino>

                                writer.WriteStartElement("tem_imagem")
                                writer.WriteEndElement() '</tem_imagem>

                                writer.WriteStartElement("imagem")
                                writer.WriteEndElement() '</imagem>

                                writer.WriteEndElement() '</destino_midia>
                            Next

                            'destino apontamento
                            listaDestinoED = destinoBD.ListaAvaliacaoTipo(avaliacaoItem.NroIntAvaliacao, _GDDConstantesMTM.GDDTpDestinos.Apontamento)
                            ' Apontamento rows reuse the Relatório row shape with a different
                            ' tipo_destino label.
                            For Each destinoItem As DestinoED In listaDestinoED
                                bTemDestino = True
                                writer.WriteStartElement("destino_midia")
                                writer.WriteStartElement("tipo_registro")
                                writer.WriteValue("D")
                                writer.WriteEndElement() '</tipo_registro>

                                writer.WriteStartElement("tipo_destino")
                                writer.WriteValue("Apontamento")
                                writer.WriteEndElement() '</tipo_destino>

                                writer.WriteStartElement("descr_destino")
                                writer.WriteValue(destinoItem.Descricao)
                                writer.WriteEndElement() '</descr_destino>

                                writer.WriteStartElement("tem_imagem")
                                writer.WriteEndElement() '</tem_imagem>

                                writer.WriteStartElement("imagem")
                                writer.WriteEndElement() '</imagem>

                                writer.WriteEndElement() '</destino_midia>
                            Next

                            'destino infracao
                            listaDestinoED = destinoBD.ListaAvaliacaoTipo(avaliacaoItem.NroIntAvaliacao, _GDDConstantesMTM.GDDTpDestinos.Infracao)
                            ' Infração is the last of the four destination kinds, so its rows
                            ' close the D block of this item.
                            For Each destinoItem As DestinoED In listaDestinoED
                                bTemDestino = True
                                writer.WriteStartElement("destino_midia")
                                writer.WriteStartElement("tipo_registro")
                                writer.WriteValue("D")
                                writer.WriteEndElement() '</tipo_registro>

                                writer.WriteStartElement("tipo_destino")
                                writer.WriteValue("Infração")
                                writer.WriteEndElement() '</tipo_destino>

                                writer.WriteStartElement("descr_destino")
                                writer.WriteValue(destinoItem.Descricao)
                                writer.WriteEndElement() '</descr_destino>

                                writer.WriteStartElement("tem_imagem")
                                writer.WriteEndElement() '</tem_imagem>

                                writer.WriteStartElement("imagem")
                                writer.WriteEndElement() '</imagem>

                                writer.WriteEndElement() '</destino_midia>
                            Next
                            ' When none of the four lookups returned a row, one D row with empty
                            ' destination fields is written. As a result, every item_fiscalizacao
                            ' carries at least one D row.
                            If bTemDestino = False Then
                                writer.WriteStartElement("destino_midia")
                                writer.WriteStartElement("tipo_registro")
                                writer.WriteValue("D")
                                writer.WriteEndElement() '</tipo_registro>

                                writer.WriteStartElement("tipo_destino")
                                writer.WriteEndElement() '</tipo_destino>

                                writer.WriteStartElement("descr_destino")
                                writer.WriteEndElement() '</descr_destino>

                                writer.WriteStartElement("tem_imagem")
                                writer.WriteEndElement() '</tem_imagem>

                                writer.WriteStartElement("imagem")
                                writer.WriteEndElement() '</imagem>
                                writer.WriteEndElement() '</destino_midia>
                            End If


                            'buscando imagens da avaliacao 
                            Dim listaMidiaED As List(Of MidiaED) = midiaBD.ListaImagemRelatorio(avaliacaoItem.NroIntAvaliacao)
                            ' Image rows always follow the D rows: either one M row per image
                            ' returned by ListaImagemRelatorio, or a single M row with tem_imagem
                            ' "N". Every item therefore carries at least one M row.
                            If listaMidiaED.Count > 0 Then
                                For Each midiaItem As MidiaED In listaMidiaED
                                    'tag de midia a partir daqui
                                    'tag de tipo registro de ImagemRelatorio
                                    writer.WriteStartElement("destino_midia")
                                    writer.WriteStartElement("tipo_registro")
                                    ' "M" tags the row as media, so tipo_destino and descr_destino
                                    ' stay empty for it.
                                    writer.WriteValue("M")
                                    writer.WriteEndElement() '</tipo_registro>

                                    writer.WriteStartElement("tipo_destino")
                                    writer.WriteEndElement() '</tipo_destino>

                                    writer.WriteStartElement("descr_destino")
                                    writer.WriteEndElement() '</descr_destino>

                                    writer.WriteStartElement("tem_imagem")
                                    ' "S" marks that the imagem child of this row holds content
                                    ' written by CarregaMidiaRelatorio.
                                    writer.WriteValue("S")
                                    writer.WriteEndElement() '</tem_imagem>

                                    writer.WriteStartElement("imagem")
                                    ' The file name is built by plain concatenation of
                                    ' CaminhoArquivo and NomeArquivo, so CaminhoArquivo must
                                    ' already end with a path separator. Whatever
                                    ' CarregaMidiaRelatorio writes lands inside the open imagem
                                    ' element.
                                    CarregaMidiaRelatorio(writer, ImagemRelatorio(midiaItem.CaminhoArquivo & midiaItem.NomeArquivo))
                                    writer.WriteEndElement() '</Imagem>

                                    writer.WriteEndElement() '</destino_midia>
                                Next
                            Else
                                ' Placeholder used when the evaluation has no images; it has the
                                ' same five children, with tem_imagem "N" and an empty imagem.
                                writer.WriteStartElement("destino_midia")
                                writer.WriteStartElement("tipo_registro")
                                writer.WriteValue("M")
                                writer.WriteEndElement() '</tipo_registro>

                                writer.WriteStartElement("tipo_destino")
                                writer.WriteEndElement() '</tipo_destino>

                                writer.WriteStartElement("descr_destino")
                                writer.WriteEndElement() '</descr_destino>

                                writer.WriteStartElement("tem_imagem")
                                writer.WriteValue("N")
                                writer.WriteEndElement() '</tem_imagem>

                                writer.WriteStartElement("imagem")
                                writer.WriteEndElement() '</imagem>

                                writer.WriteEndElement() '</destino_midia>
                            End If

                            ' Closes the item only after all of its D and M rows, so every
                            ' destino_midia stays nested inside its own evaluation's item.
                            writer.WriteEndElement() '</item_fiscalizacao>
                        Next
                    Next
                Next
            Else
                ' Single placeholder item with every child empty, including an empty
                ' tipo_registro, written only when BuscaGruposFixos returned no groups.
                writer.WriteStartElement("item_fiscalizacao")
                writer.WriteStartElement("titulo")
                writer.WriteEndElement() '</titulo>

                writer.WriteStartElement("descricao")
                writer.WriteEndElement() '</descricao>

                writer.WriteStartElement("avaliacao")
                writer.WriteEndElement() '</avaliacao>

                writer.WriteStartElement("destino_midia")
                writer.WriteStartElement("tipo_registro")
                writer.WriteEndElement() '</tipo_registro>

                writer.WriteStartElement("tipo_destino")
                writer.WriteEndElement() '</tipo_destino>

                writer.WriteStartElement("descr_destino")
                writer.WriteEndElement() '</descr_destino>

                writer.WriteStartElement("tem_imagem")
                writer.WriteEndElement() '</tem_imagem>

                writer.WriteStartElement("imagem")
                writer.WriteEndElement() '</imagem>

                writer.WriteEndElement() '</destino_midia>

                writer.WriteEndElement() '</item_fiscalizacao>
            End If


        Catch ex As Exception
            ' Any exception from a lookup, a writer call or the image loading ends up here.
            ' Elements already written stay in writer, possibly unclosed, and False tells the
            ' caller the section is incomplete.
            goGeral.FunGen.TrataErro("Ocorreu um erro ao montar a sessão de itens", ex)
            Return False
        End Try

        ' Reached only when every group, item and evaluation was written without an exception.
        Return True

    End Function
    ''' <summary>
    ''' Builds the same XML shape as MontaItemFiscalizacao from an inspection object already loaded
    ''' from FiscalizacaoWS. Only items in four named groups are written. Destinations and image
    ''' lists come from the Destino and Midia web services, one lista call per destination kind and
    ''' one consulta call per image. Result and grade texts still come from the TipoResultadoRN and
    ''' TipoGrauRN lookups. Both service clients are closed in Finally, whatever the outcome.
    ''' </summary>
    Private Function MontaItemFiscalizacaoOnline(ByRef writer As System.Xml.XmlWriter, ByVal fiscalizacaoED As PRCAFLIB.FiscalizacaoWS.fiscalizacaoED, Optional ByVal sArquivoPDF As String = "", Optional ByVal sDataEncerramento As String = "", Optional ByVal iSituacao As Integer = 0) As Boolean
        ' Reset before each evaluation's destination lookups, with the same role as in
        ' MontaItemFiscalizacao.
        Dim bTemDestino As Boolean = False
        ' Tracks whether any item in one of the four accepted groups was seen; it decides whether
        ' the empty placeholder item is written at the end.
        Dim bTemAvaliacao As Boolean = False
        ' Reused for two texts in turn: first the criterion description, then the result or grade
        ' description.
        Dim sDescricao As String

        ' Service lista calls return arrays that may be Nothing, so every use below is guarded by
        ' a Nothing check instead of a Count test.
        Dim oDestinoED() As TELLEREN.DestinoWS.destinoED
        Dim oListaMidiaED() As PRCAFLIB.MidiaWS.midiaED
        Dim oMidiaED As PRCAFLIB.MidiaWS.midiaED
        Dim oMidiaDetED As PRCAFLIB.MidiaWS.midiaED

        ' Both clients are created before the Try so that the Finally block can always close them,
        ' including when an exception is thrown early.
        Dim oDestinoWS As New TELLEREN.DestinoWS.DestinoRNImplClient(GetBind(), GetEndpointAddress("Destino"))
        Dim oMidiaWS As New PRCAFLIB.MidiaWS.MidiaRNImplClient(GetBind(), GetEndpointAddress("Midia"))

        Try
            ' Session data is set on each client before its first service call below.
            gSubSetaDadosSessao(oDestinoWS)
            gSubSetaDadosSessao(oMidiaWS)

            ' Groups are taken in the order held by fiscalizacaoED.gruposFiscalizados, which sets
            ' the item order in the XML.
            For Each oGrupoFiscalizadoED As PRCAFLIB.FiscalizacaoWS.grupoFiscalizadoED In fiscalizacaoED.gruposFiscalizados
                ' Groups without items are skipped rather than iterated.
                If oGrupoFiscalizadoED.itensFiscalizados IsNot Nothing Then
                    For Each oItenFiscalizadoED As PRCAFLIB.FiscalizacaoWS.itemFiscalizadoED In oGrupoFiscalizadoED.itensFiscalizados

                        ' Only groups whose name equals one of these four literals are written;
                        ' items in any other group produce no XML and do not count toward
                        ' bTemAvaliacao.
                        If ((oGrupoFiscalizadoED.nomeGrupoFiscalizado = "Verificações") Or (oGrupoFiscalizadoED.nomeGrupoFiscalizado = "Pesquisa de Satisfação") Or (oGrupoFiscalizadoED.nomeGrupoFiscalizado = "Fiscalização Geral") Or (oGrupoFiscalizadoED.nomeGrupoFiscalizado = "Denúncia")) Then

                            ' Set for each item in an accepted group, before its evaluations are
                            ' read, so an accepted item with no evaluations still suppresses the
                            ' placeholder while writing nothing.
                            bTemAvaliacao = True
                            ' Each evaluation becomes one item_fiscalizacao, as in
                            ' MontaItemFiscalizacao.
                            For Each oAvaliacaoED As PRCAFLIB.FiscalizacaoWS.avaliacaoED In oItenFiscalizadoED.avaliacoes
                                ' Criteria are checked one after another without ElseIf, so a
                                ' later non-null criterion overwrites an earlier one. The last
                                ' present one wins, in the order credenciado, Vei, Crd, Hab,
                                ' Denúncia, FPT. This is the reverse of the first-wins chain in
                                ' MontaItemFiscalizacao.
                                sDescricao = ""
                                If Not IsNothing(oAvaliacaoED.criterioFiscalizacaoCredenciadoED) Then
                                    sDescricao = oAvaliacaoED.criterioFiscalizacaoCredenciadoED.descricao
                                End If
                                If Not IsNothing(oAvaliacaoED.veiCriterioFiscalizacaoED) Then
                                    sDescricao = oAvaliacaoED.veiCriterioFiscalizacaoED.descricao
                                End If
                                If Not IsNothing(oAvaliacaoED.crdCriterioFiscalizacaoED) Then
                                    sDescricao = oAvaliacaoED.crdCriterioFiscalizacaoED.descricao
                                End If
                                If Not IsNothing(oAvaliacaoED.habCriterioFiscalizacaoED) Then
                                    sDescricao = oAvaliacaoED.habCriterioFiscalizacaoED.descricao
                                End If
                                If Not IsNothing(oAvaliacaoED.criterioFiscDenunciaED) Then
                                    sDescricao = oAvaliacaoED.criterioFiscDenunciaED.descricao
                                End If
                                If Not IsNothing(oAvaliacaoED.criterioFiscFptED) Then
                                    sDescricao = oAvaliacaoED.criterioFiscFptED.descricao
                                End If
                                'sessao item_fiscalizacao
                                'grupo - titulo
                                writer.WriteStartElement("item_fiscalizacao")
                                writer.WriteStartElement("titulo")
                                ' Same title rule as MontaItemFiscalizacao: group name, " - ",
                                ' item description.
                                writer.WriteValue(oGrupoFiscalizadoED.nomeGrupoFiscalizado & " - " & oItenFiscalizadoED.descricao)
                                writer.WriteEndElement() '</titulo>

                                writer.WriteStartElement("descricao")
                                writer.WriteValue(sDescricao)
                                writer.WriteEndElement() '</descricao>

                                'legenda avaliação
                                sDescricao = ""
                                ' The evaluation type code picks result or grade, rather than
                                ' whichever id is present. A zero id, or any other type code,
                                ' leaves avaliacao empty.
                                If oAvaliacaoED.codGddTipoAvaliacao = _GDDConstantesMTM.GDDTpAvaliacao.RESULTADO Then
                                    If Not oAvaliacaoED.nroIntTipoResultado = 0 Then
                                        ' A new TipoResultadoRN is created for each lookup, and
                                        ' its Descricao is read directly from the Consulta result.
                                        sDescricao = (New TipoResultadoRN).Consulta(oAvaliacaoED.nroIntTipoResultado).Descricao
                                    End If
                                ElseIf oAvaliacaoED.codGddTipoAvaliacao = _GDDConstantesMTM.GDDTpAvaliacao.GRAU Then
                                    If Not oAvaliacaoED.nroIntTipoGrau = 0 Then
                                        sDescricao = (New TipoGrauRN).Consulta(oAvaliacaoED.nroIntTipoGrau).Descricao
                                    End If
                                End If

                                writer.WriteStartElement("avaliacao")
                                writer.WriteValue(sDescricao)
                                writer.WriteEndElement() '</avaliacao>

                                'sessao destino_midia
                                'destino relatorio
                                bTemDestino = False
                                ' One filter object serves all four destination queries for this
                                ' evaluation; only codGddTipoDestino changes between calls, while
                                ' nroIntAvaliacao stays set.
                                Dim oDestino As New TELLEREN.DestinoWS.destinoED
                                oDestino.nroIntAvaliacao = oAvaliacaoED.nroIntAvaliacao
                                ' The Specified flags are set to True alongside nroIntAvaliacao
                                ' and codGddTipoDestino, and the type flag stays True for the four
                                ' type changes below.
                                oDestino.nroIntAvaliacaoSpecified = True
                                oDestino.codGddTipoDestino = _GDDConstantesMTM.GDDTpDestinos.Relatorio
                                oDestino.codGddTipoDestinoSpecified = True
                                ' A new propriedadesLista with default values is passed on each
                                ' call; a Nothing result is treated the same as an empty list.
                                oDestinoED = oDestinoWS.lista(oDestino, New TELLEREN.DestinoWS.propriedadesLista)
                                ' Without this guard, a Nothing array would make the For Each
                                ' throw and send the whole section to the Catch block.
                                If Not oDestinoED Is Nothing Then
                                    For Each oDestinoED2 As TELLEREN.DestinoWS.destinoED In oDestinoED
                                        bTemDestino = True
                                        writer.WriteStartElement("destino_midia")
                                        writer.WriteStartElement("tipo_registro")
                                        writer.WriteValue("D")
                                        writer.WriteEndElement() '</tipo_registro>

                                        writer.WriteStartElement("tipo_destino")
                                        writer.WriteValue("Relatório")
                                        writer.WriteEndElement() '</tipo_destino>

                                        writer.WriteStartElement("descr_destino")
                                        writer.WriteValue(oDestinoED2.descricao)
                                        writer.WriteEndElement() '</descr_destino>

                                        writer.WriteStartElement("tem_imagem")
                                        writer.WriteEndElement() '</tem_imagem>

                                        writer.WriteStartElement("imagem")
                                        writer.WriteEndElement() '</imagem>

                                        writer.WriteEndElement() '</destino_midia>
                                    Next
                                End If
                                'destino pendencia
                                oDestino.codGddTipoDestino = _GDDConstantesMTM.GDDTpDestinos.Pendencia
                                ' Pending query: same filter with only the destination type
                                ' switched.
                                oDestinoED = oDestinoWS.lista(oDestino, New TELLEREN.DestinoWS.propriedadesLista)
                                If Not oDestinoED Is Nothing Then
                                    For Each oDestinoED2 As TELLEREN.DestinoWS.destinoED In oDestinoED
                                        bTemDestino = True
                                        writer.WriteStartElement("destino_midia")
                                        writer.WriteStartElement("tipo_registro")
                                        writer.WriteValue("D")
                                        writer.WriteEndElement() '</tipo_registro>

                                        writer.WriteStartElement("tipo_destino")
                                        writer.WriteValue("Pendência")
                                        writer.WriteEndElement() '</tipo_destino>

                                        writer.WriteStartElement("descr_destino")
                                        ' Same "Data Limite - " format as MontaItemFiscalizacao,
                                        ' but dthLimitePendencia is formatted directly here,
                                        ' without reading a Value property.
                                        writer.WriteValue("Data Limite - " & oDestinoED2.dthLimitePendencia.ToString("dd/MM/yyyy") & ". " & oDestinoED2.descricao)
                                        writer.WriteEndElement() '</descr_destino>

                                        writer.WriteStartElement("tem_imagem")
                                        writer.WriteEndElement() '</tem_imagem>

                                        writer.WriteStartElement("imagem")
                                        writer.WriteEndElement() '</imagem>

                                        writer.WriteEndElement() '</destino_midia>
                                    Next
                                End If

                                'destino apontamento
                                oDestino.codGddTipoDestino = _GDDConstantesMTM.GDDTpDestinos.Apontamento
                                ' Apontamento query, third in the fixed destination order.
                                oDestinoED = oDestinoWS.lista(oDestino, New TELLEREN.DestinoWS.propriedadesLista)
                                If Not oDestinoED Is Nothing Then
                                    For Each oDestinoED2 As TELLEREN.DestinoWS.destinoED In oDestinoED
                                        bTemDestino = True
                                        writer.WriteStartElement("destino_midia")
                                        writer.WriteStartElement("tipo_registro")
                                        writer.WriteValue("D")
                                        writer.WriteEndElement() '</tipo_registro>

                                        writer.WriteStartElement("tipo_destino")
                                        writer.WriteValue("Apontamento")
                                        writer.WriteEndElement() '</tipo_destino>

                                        writer.WriteStartElement("descr_destino")
                                        writer.WriteValue(oDestinoED2.descricao)
                                        writer.WriteEndElement() '</descr_destino>

                                        writer.WriteStartElement("tem_imagem")
                                        writer.WriteEndElement() '</tem_imagem>

                                        writer.WriteStartElement("imagem")
                                        writer.WriteEndElement() '</imagem>

                                        writer.WriteEndElement() '</destino_midia>
                                    Next
                                End If

                                'destino infracao
                                oDestino.codGddTipoDestino = _GDDConstantesMTM.GDDTpDestinos.Infracao
                                ' Infração query, last of the four, so its rows close the D block.
                                oDestinoED = oDestinoWS.lista(oDestino, New TELLEREN.DestinoWS.propriedadesLista)
                                If Not oDestinoED Is Nothing Then
                                    For Each oDestinoED2 As TELLEREN.DestinoWS.destinoED In oDestinoED
                                        bTemDestino = True
                                        writer.WriteStartElement("destino_midia")
                                        writer.WriteStartElement("tipo_registro")
                                        writer.WriteValue("D")
                                        writer.WriteEndElement() '</tipo_registro>

                                        writer.WriteStartElement("tipo_destino")
                                        writer.WriteValue("Infração")
                                        writer.WriteEndElement() '</tipo_destino>

                                        writer.WriteStartElement("descr_destino")
                                        writer.WriteValue(oDestinoED2.descricao)
                                        writer.WriteEndElement() '</descr_destino>

                                        writer.WriteStartElement("tem_imagem")
                                        writer.WriteEndElement() '</tem_imagem>

                                        writer.WriteStartElement("imagem")
                                        writer.WriteEndElement() '</imagem>

                                        writer.WriteEndElement() '</destino_midia>
                                    Next
                                End If

                                ' Empty D placeholder when none of the four queries returned a
                                ' row, keeping at least one D row per item.
                                If bTemDestino = False Then
                                    writer.WriteStartElement("destino_midia")
                                    writer.WriteStartElement("tipo_registro")
                                    writer.WriteValue("D")
                                    writer.WriteEndElement() '</tipo_registro>

                                    writer.WriteStartElement("tipo_destino")
                                    writer.WriteEndElement() '</tipo_destino>

                                    writer.WriteStartElement("descr_destino")
                                    writer.WriteEndElement() '</descr_destino>

                                    writer.WriteStartElement("tem_imagem")
                                    writer.WriteEndElement() '</tem_imagem>

                                    writer.WriteStartElement("imagem")
                                    writer.WriteEndElement() '</imagem>
                                    writer.WriteEndElement() '</destino_midia>
                                End If

                                'buscando imagens da avaliacao 
                                oMidiaED = New PRCAFLIB.MidiaWS.midiaED
                                ' Image filter is the evaluation number plus indRelatorio "S", and
                                ' the Specified flag makes the evaluation number part of the
                                ' request.
                                oMidiaED.nroIntAvaliacao = oAvaliacaoED.nroIntAvaliacao
                                oMidiaED.nroIntAvaliacaoSpecified = True
                                oMidiaED.indRelatorio = "S"
                                ' A Nothing result leads to the single "N" placeholder below,
                                ' instead of one row per image.
                                oListaMidiaED = oMidiaWS.lista(oMidiaED, New PRCAFLIB.MidiaWS.propriedadesLista)
                                If Not oListaMidiaED Is Nothing Then
                                    ' The loop variable is the same oMidiaED that held the filter;
                                    ' the filter is no longer needed once oListaMidiaED has been
                                    ' returned.
                                    For Each oMidiaED In oListaMidiaED
                                        'tag de midia a partir daqui
                                        'tag de tipo registro de ImagemRelatorio
                                        writer.WriteStartElement("destino_midia")
                                        writer.WriteStartElement("tipo_registro")
                                        writer.WriteValue("M")
                                        writer.WriteEndElement() '</tipo_registro>

                                        writer.WriteStartElement("tipo_destino")
                                        writer.WriteEndElement() '</tipo_destino>

                                        writer.WriteStartElement("descr_destino")
                                        writer.WriteEndElement() '</descr_destino>

                                        writer.WriteStartElement("tem_imagem")
                                        writer.WriteValue("S")
                                        writer.WriteEndElement() '</tem_imagem>

                                        writer.WriteStartElement("imagem")
                                        ' The list entries are used only for their nroIntMidia; a
                                        ' separate consulta call per image fetches the record
                                        ' whose blobMidiaW and nomeArquivo are used below.
                                        oMidiaDetED = New PRCAFLIB.MidiaWS.midiaED
                                        oMidiaDetED.nroIntMidia = oMidiaED.nroIntMidia
                                        oMidiaDetED.nroIntMidiaSpecified = True
                                        oMidiaDetED = oMidiaWS.consulta(oMidiaDetED)
                                        If Not oMidiaDetED Is Nothing Then
                                            ' blobMidiaW is Base64 text and is decoded into bytes
                                            ' before being passed with the file name to
                                            ' ImagemRelatorio. Invalid Base64 raises a
                                            ' FormatException that ends in the Catch block. If
                                            ' consulta returns Nothing, imagem stays empty even
                                            ' though tem_imagem was already written as "S".
                                            CarregaMidiaRelatorio(writer, ImagemRelatorio(oMidiaDetED.nomeArquivo, System.Convert.FromBase64String(oMidiaDetED.blobMidiaW)))
                                        End If
                                        writer.WriteEndElement() '</Imagem>

                                        writer.WriteEndElement() '</destino_midia>
                                    Next
                                Else
                                    ' No-image placeholder, identical in shape to the one in
                                    ' MontaItemFiscalizacao.
                                    writer.WriteStartElement("destino_midia")
                                    writer.WriteStartElement("tipo_registro")
                                    writer.WriteValue("M")
                                    writer.WriteEndElement() '</tipo_registro>

                                    writer.WriteStartElement("tipo_destino")
                                    writer.WriteEndElement() '</tipo_destino>

                                    writer.WriteStartElement("descr_destino")
                                    writer.WriteEndElement() '</descr_destino>

                                    writer.WriteStartElement("tem_imagem")
                                    writer.WriteValue("N")
                                    writer.WriteEndElement() '</tem_imagem>

                                    writer.WriteStartElement("imagem")
                                    writer.WriteEndElement() '</imagem>

                                    writer.WriteEndElement() '</destino_midia>
                                End If

                                ' Closes the evaluation's item after its D and M rows.
                                writer.WriteEndElement() '</item_fiscalizacao>
                            Next

                        End If

                    Next
                End If
            Next

            ' Placeholder written when no item in the four accepted groups was found. Its
            ' tipo_registro is empty, unlike the D and M rows.
            If Not bTemAvaliacao Then
                writer.WriteStartElement("item_fiscalizacao")
                writer.WriteStartElement("titulo")
                writer.WriteEndElement() '</titulo>

                writer.WriteStartElement("descricao")
                writer.WriteEndElement() '</descricao>

                writer.WriteStartElement("avaliacao")
                writer.WriteEndElement() '</avaliacao>

                writer.WriteStartElement("destino_midia")
                writer.WriteStartElement("tipo_registro")
                writer.WriteEndElement() '</tipo_registro>

                writer.WriteStartElement("tipo_destino")
                writer.WriteEndElement() '</tipo_destino>

                writer.WriteStartElement("descr_destino")
                writer.WriteEndElement() '</descr_destino>

                writer.WriteStartElement("tem_imagem")
                writer.WriteEndElement() '</tem_imagem>

                writer.WriteStartElement("imagem")
                writer.WriteEndElement() '</imagem>

                writer.WriteEndElement() '</destino_midia>

                writer.WriteEndElement() '</item_fiscalizacao>
            End If

        Catch ex As Exception
            ' Any exception from a service call, a lookup, Base64 decoding or the writer ends up
            ' here. Partial XML stays in writer, and False is returned after the Finally block has
            ' run.
            goGeral.FunGen.TrataErro("Ocorreu um erro ao montar a sessão de itens", ex)
            Return False
        Finally
            ' Finally runs after a normal exit and after the Return False in Catch alike, so both
            ' clients are handed to FechaCliente on every path.
            FechaCliente(oDestinoWS)
            FechaCliente(oMidiaWS)
        End Try

        ' Reached only when every accepted group, item and evaluation was written without an
        ' exception.
        Return True

    End Function
End Module
