' Builds and displays the Crystal Reports inspection report for one fiscalização. It loads the
' fiscalização, its credenciado and its expedientes. It then walks each fiscalized group, item and
' avaliação criterion, writing pendência and apontamento rows into an in-memory XML document that
' becomes the report's data source. Flags gathered during that XML pass decide which header,
' analysis and conclusion texts go into the report formulas: whether any row was written, whether
' any Infracao destination exists, and the extra Relatorio descriptions. The first expediente in
' the list decides the wording for expediente-based fiscalizações. The finished report is either
' exported to PDF and shown modally, or shown non-modally.
Imports System.Security.Principal
Imports PRCAFLIB
Imports PRCAFLIB.Constantes
Imports System.Reflection
Imports PRCAFLIB.Utils
Imports PRD1LibC.wfRegistros
Imports PRD1LibC.Utils
Imports PRD1LibC.Constantes
Imports PRCAFLIB.InterfaceOrgaos.WebServiceSISCAF
Imports System.ServiceModel
Imports PRD1LibRpt
Imports System.Xml
Imports PRD1LibC._GDDtrataBD


Partial Module Modulo


    ' * função que monta relatório de fiscalização
    Public Function MontaRelatorioFiscalizacao( _
        ByVal nroIntFiscalizacao As Integer, _
        ByVal nomeResponsavel As String, _
        ByVal funcaoResponsavel As String, _
        ByVal respPresente As String, _
        Optional ByVal sArquivoPDF As String = "", _
        Optional ByVal conn As OleDb.OleDbConnection = Nothing, _
        Optional ByVal transaction As OleDb.OleDbTransaction = Nothing _
    ) As Boolean

        ' Outer guard for the whole build. The section handlers below rethrow with their own
        ' messages, and this Catch wraps them again, so the most specific message sits in the
        ' InnerException chain. Only the fiscalização lookup uses conn and transaction; the
        ' credenciado, expediente and later lookups are called without them. The function returns
        ' True when it finishes and otherwise throws; no path in this code returns False.
        Try

            ' * criando o objeto de regras de negócio de fiscalização
            Dim objFiscalizacaoRN As New FiscalizacaoRN
            ' * criando o objeto de entidades de domínio de fiscalização
            Dim objFiscalizacaoED As New FiscalizacaoED
            ' * criando o objeto de entidades de domínio de fiscal
            Dim lstFiscalED As New List(Of FiscalED)
            ' * criando o objeto de regras de negócio de fiscal
            Dim objFiscalRN As New FiscalRN
            ' * criando objeto string para equipe
            Dim equipe As String = ""
            ' * criando objeto de regras de negócios de equipe
            Dim objEquipeRN As New PRCAFLIB.EquipeRN
            ' * criando objeto de entidade de dados do credenciado
            Dim credenciadoED As New DadosCredenciadoED
            ' * criando objeto de regras de negócios de dados do credenciado
            Dim credenciadoRN As New DadosCredenciadoRN
            ' * verifica se possui destino com conclusão do tipo C - Coclusão Total
            Dim existeConclusaoEncerramento As Boolean = False
            '* Verifica se possui destino com conclusão parcial do tipo P 
            Dim existeConclusaoParcial As Boolean = False
            ' * V 2.4.7.8
            ' * variável boolean para definir se já imprimiu o título destinos
            Dim boolApontamentoImpresso As Boolean = False
            ' * contador para item a item dos destinos
            Dim contadorDestino As Integer = 0
            'Criando objeto crystalReport
            Dim cr As New CrystalDecisions.CrystalReports.Engine.ReportDocument()
            'Criando objeto primeiroExpediente            
            Dim primeiroExpediente As ExpedienteED
            'Criando o objeto de regras de negócios de expediente
            Dim objExpedienteRN As New ExpedienteRN()
            'Criando uma lista de entidades de domínio de expediente
            Dim lstExpediente As New List(Of ExpedienteED)
            'Criando uma string para atendimento adicional
            Dim strAtendimentoAdiciona42 As String = ""
            'Criando booblean para apontamento sem registro
            Dim apontamentoSemRegistro = False


            ' *** INÍCIO GERAÇÃO DO FORMULÁRIO CRYSTAL ***

            ' * verifica conexão
            If conn Is Nothing Then
                ' * preenchendo fiscalizacaoED com consulta
                objFiscalizacaoED = objFiscalizacaoRN.ConsultaFiscalizacao(nroIntFiscalizacao)
            Else
                ' * preenchendo fiscalizacaoED com consulta
                objFiscalizacaoED = objFiscalizacaoRN.ConsultaFiscalizacao(nroIntFiscalizacao, conn, transaction)
            End If

            ' * atribuindo entidadeDomínio com a consulta do credenciado
            credenciadoED = credenciadoRN.BuscaCredenciado(nroIntFiscalizacao)

            ' *carrega o objeto ExpedienteED com o primeiro da fiscalização
            lstExpediente = objExpedienteRN.BuscaExpedientesDaFiscalizacao(objFiscalizacaoED.NroIntFiscalizacao)

            ' *Verifica se a lista está preenchida e atribui o objeto
            If Not lstExpediente Is Nothing Then
                ' primeiroExpediente is filled only when at least one expediente exists; otherwise
                ' it stays Nothing. Later branches that read primeiroExpediente.CodGddTpExpediente
                ' for non-type-1 fiscalizações depend on this list having at least one entry.
                If lstExpediente.Count > 0 Then
                    ' Only the first expediente drives the tipo description, the team/fiscal
                    ' distribution, the adaptação check and the choice of conclusion text. The
                    ' full list is used only to count origins and to list every origin
                    ' fiscalização in the analysis text.
                    primeiroExpediente = lstExpediente(0)
                End If
            End If

            ' * montando xmlWritterSetting
            Dim xmlWritterSetting As XmlWriterSettings = New XmlWriterSettings()
            ' Indentation and one attribute per line only affect the layout of the XML text; the
            ' report reads the same elements either way.
            xmlWritterSetting.Indent = True
            ' The writer emits no attributes, so NewLineOnAttributes has no visible effect on this
            ' document; only Indent changes the output.
            xmlWritterSetting.NewLineOnAttributes = True
            ' Latin-1 encoding lets the accented labels and descriptions, such as "Pendências", be
            ' written as single bytes in the stream the report later reads.
            xmlWritterSetting.Encoding = System.Text.Encoding.GetEncoding("ISO-8859-1")
            ' * criando o objeto memoryStream
            Dim xmlMemoryStream As New System.IO.MemoryStream()
            ' * criando o objeto xmlWritter
            Using objXmlWriter As XmlWriter = XmlWriter.Create(xmlMemoryStream, xmlWritterSetting)
                ' * escrevendo cabeçalho
                objXmlWriter.WriteStartDocument()
                ' * começando elemento raiz
                objXmlWriter.WriteStartElement("tabela")
                ' * criando objeto de regras de negócio de grupo fiscalizado
                Dim objGrupoFiscalizadoRN As New GrupoFiscalizadoRN()
                ' * criando objeto de lista genérica de entidade de domínio de grupo fiscalizado
                Dim lstGrupoFiscalizado As New List(Of GrupoFiscalizadoED)()
                ' * criando objeto de lista genérica de entidade de domínio de item fiscalizado
                Dim lstItemFiscalizado As New List(Of ItemFiscalizadoED)()
                ' * criando objeto de regras de negócio de item fiscalizado
                Dim objItemFiscalizadoRN As New ItemFiscalizadoRN()
                ' * criando objeto de lista genérica de entidade de domínio de avaliação
                Dim lstAvaliacao As New List(Of AvaliacaoED)
                Dim objAvaliacaoRN As New AvaliacaoRN
                ' * criando objeto de regras de negócio de destino
                Dim objDestinoRN As New DestinoRN()
                ' * criando objeto de lista genérica de entidade de domínio de destino
                Dim lstDestino As New List(Of DestinoED)()
                ' * criando objeto de lista genérica de entidade de domínio de apontamento
                Dim lstApontamento As New List(Of DestinoED)()
                ' * guarda o código de grupo
                Dim codGrupo As Integer = 1
                ' * variável de controle de contador
                Dim contadorGrupo As Integer = 1
                ' Two independent numbering sequences run across the whole report, not per group.
                ' codGrupo numbers pendência rows and contadorItem numbers apontamento rows.
                ' Example: two pendências in group A, one apontamento in group B and one pendência
                ' in group B give pendências 1, 2, 3 and apontamento 1.
                Dim contadorItem As Integer = 1
                ' * declarando string
                Dim strCriterio As String = ""
                ' ' * criando objeto de lista genérica de entidade de domínio de itemAvaliacaoCriterios
                Dim lstItemAvaliacaoCriterios As New List(Of ItemAvaliacaoCriteriosED)()

                ' Any failure while reading groups, items, criteria or destinations, or while
                ' writing XML, is rethrown with the "itens fiscalizados" message and the original
                ' exception as InnerException.
                Try

                    '* busca todos os grupos fiscalizados
                    lstGrupoFiscalizado = objGrupoFiscalizadoRN.BuscaTodosGrupos(nroIntFiscalizacao)
                    ' * percorrendo os grupos fiscalizados
                    For Each itemGrupoFiscalizado As GrupoFiscalizadoED In lstGrupoFiscalizado

                        ' * filtrando itens fiscalizados do grupo fiscalizado
                        lstItemFiscalizado = objItemFiscalizadoRN.Lista(itemGrupoFiscalizado.NroIntGrupoFiscalizado)
                        ' * percorrendo lista de itens fiscalizados
                        For Each itemFiscalizado As ItemFiscalizadoED In lstItemFiscalizado

                            ' Nesting is grupo fiscalizado, then item fiscalizado, then
                            ' item-avaliação-critério list, then each avaliação criterion. Every
                            ' avaliação reached here is examined once for the extra Relatorio text
                            ' and once for pendência/apontamento rows.
                            lstItemAvaliacaoCriterios = objItemFiscalizadoRN.BuscaAvaliacaoCriterios(itemFiscalizado.NroItemFiscalizado, nroIntFiscalizacao)
                            ' An item with no avaliação criteria contributes nothing to the XML or
                            ' to any flag.
                            For Each itemAvaliacaoCriterios As ItemAvaliacaoCriteriosED In lstItemAvaliacaoCriterios
                                ' Each AvaliacaoCriterioED carries its Avaliacao plus the
                                ' criterion objects; only the criterion matching the non-zero id
                                ' in the avaliação is read below.
                                For Each avaliacaoCriterio As AvaliacaoCriterioED In itemAvaliacaoCriterios.AvaliacaoCriterio
                                    'entidade de domínio da avaliação
                                    Dim objAvaliacaoED As AvaliacaoED = avaliacaoCriterio.Avaliacao

                                    ' Extra text for the analysis paragraph is collected only for
                                    ' denúncia criteria flagged indRelFisc = "S" that have exactly
                                    ' one Relatorio-type destination with a non-empty description.
                                    ' Each match appends CRLF plus that description, and the
                                    ' result is appended after textoNegrito in TEXTO2. Zero or
                                    ' several Relatorio destinations add nothing.
                                    If Not avaliacaoCriterio.CriterioFiscDenun Is Nothing Then
                                        ' The comparison is against the literal "S"; any other
                                        ' value, including an empty string, skips the Relatorio
                                        ' text for this criterion.
                                        If avaliacaoCriterio.CriterioFiscDenun.indRelFisc = "S" Then
                                            ' ListaAvaliacaoTipo is called up to four times here
                                            ' with identical arguments. Each call fetches the list
                                            ' again; no result is cached between the checks.
                                            If Not objDestinoRN.ListaAvaliacaoTipo(objAvaliacaoED.NroIntAvaliacao, _GDDConstantesMTM.GDDTpDestinos.Relatorio) Is Nothing Then
                                                If objDestinoRN.ListaAvaliacaoTipo(objAvaliacaoED.NroIntAvaliacao, _GDDConstantesMTM.GDDTpDestinos.Relatorio).Count = 1 Then
                                                    ' An empty description is skipped so that no bare
                                                    ' line break is added to TEXTO2.
                                                    If objDestinoRN.ListaAvaliacaoTipo(objAvaliacaoED.NroIntAvaliacao, _GDDConstantesMTM.GDDTpDestinos.Relatorio)(0).Descricao <> "" Then
                                                        strAtendimentoAdiciona42 += ControlChars.CrLf & objDestinoRN.ListaAvaliacaoTipo(objAvaliacaoED.NroIntAvaliacao, _GDDConstantesMTM.GDDTpDestinos.Relatorio)(0).Descricao
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If

                                    ' *Verifica se é a avaliação sem sanação
                                    If (objAvaliacaoED.NroIntTipoResultado <> 0 Or objAvaliacaoED.NroIntTipoGrau <> 0) Or objAvaliacaoED.NroIntCritFiscDenun > 0 Then

                                        ' Clearing the prefix stops the previous avaliação's
                                        ' group/item/criterion text from being reused when none of
                                        ' the criterion ids below is non-zero. The enclosing
                                        ' condition admits an avaliação when it has a result type
                                        ' or grade, or when it has a denúncia criterion.
                                        strCriterio = ""
                                        ' *Verifica onde está o critério
                                        If Not objAvaliacaoED.NroIntCritFiscCreden.Equals(0) Then
                                            ' The first non-zero criterion id wins, checked in
                                            ' this order: credenciado, denúncia, habilitação, crd,
                                            ' veículo, fpt. The prefix ends with ":" and CRLF, so
                                            ' each XML description starts on a new line after it.
                                            ' Example: group "Instalações", item "Sala" and
                                            ' criterion "Iluminação" give "Instalações / Sala /
                                            ' Iluminação:" followed by a line break.
                                            strCriterio = _
                                            itemGrupoFiscalizado.NomeGrupoFiscalizado & " / " & _
                                            itemFiscalizado.Descricao & " / " & _
                                            avaliacaoCriterio.CriterioFiscCreden.Descricao & ":" & ControlChars.CrLf
                                        ElseIf Not objAvaliacaoED.NroIntCritFiscDenun.Equals(0) Then
                                            ' Same layout as the credenciado branch, but the
                                            ' description comes from the denúncia criterion
                                            ' object.
                                            strCriterio = _
                                            itemGrupoFiscalizado.NomeGrupoFiscalizado & " / " & _
                                            itemFiscalizado.Descricao & " / " & _
                                            avaliacaoCriterio.CriterioFiscDenun.Descricao & ":" & ControlChars.CrLf
                                        ElseIf Not objAvaliacaoED.NroIntCritFiscHab.Equals(0) Then
                                            ' Habilitação criteria are identified by the RENACH
                                            ' form number on the item, followed by the group name;
                                            ' the item description is not included.
                                            strCriterio = _
                                            "RENACH: " & itemFiscalizado.FormRenachKgid161Cfc & " / " & _
                                            itemGrupoFiscalizado.NomeGrupoFiscalizado & " / " & _
                                            avaliacaoCriterio.CriterioFiscHab.Descricao & ":" & ControlChars.CrLf
                                        ElseIf Not objAvaliacaoED.NroIntCritFiscCrd.Equals(0) Then
                                            ' Crd criteria are identified by the item's process
                                            ' number instead of its description.
                                            strCriterio = _
                                            "PROCESSO: " & itemFiscalizado.NsuKcrd100Crd & " / " & _
                                            itemGrupoFiscalizado.NomeGrupoFiscalizado & " / " & _
                                            avaliacaoCriterio.CriterioFiscCrd.Descricao & ":" & ControlChars.CrLf
                                        ElseIf Not objAvaliacaoED.NroIntCritVei.Equals(0) Then
                                            ' Vehicle criteria use the item's CRVA process number;
                                            ' the separator after the number is " /" with no
                                            ' following space.
                                            strCriterio = _
                                            "PROCESSO: " & itemFiscalizado.NroProcessoKvin80Crva & " /" & _
                                            itemGrupoFiscalizado.NomeGrupoFiscalizado & " / " & _
                                            avaliacaoCriterio.CriterioFiscVei.Descricao & ":" & ControlChars.CrLf
                                        ElseIf Not objAvaliacaoED.NroIntCritFiscFpt.Equals(0) Then
                                            ' FPT criteria use the item's authorization number,
                                            ' with the same " /" separator as the vehicle branch.
                                            strCriterio = _
                                            "AUTORIZAÇÃO: " & itemFiscalizado.NroAutorizKvin245FPT & " /" & _
                                            itemGrupoFiscalizado.NomeGrupoFiscalizado & " / " & _
                                            avaliacaoCriterio.CriterioFiscFpt.Descricao & ":" & ControlChars.CrLf
                                        End If

                                        ' *criando e buscando destino
                                        lstDestino = objDestinoRN.ListaAvaliacaoTipo(objAvaliacaoED.NroIntAvaliacao, _GDDConstantesMTM.GDDTpDestinos.Pendencia)
                                        ' Pendencia and Apontamento destinations become XML rows.
                                        ' Infracao destinations produce no row; they only set the
                                        ' apontamentoSemRegistro flag used in the conclusion.
                                        lstApontamento = objDestinoRN.ListaAvaliacaoTipo(objAvaliacaoED.NroIntAvaliacao, _GDDConstantesMTM.GDDTpDestinos.Apontamento)
                                        ' *Verifica se não tem apontamento sem registro
                                        If apontamentoSemRegistro = False Then
                                            ' The flag latches: once any avaliação has an Infracao
                                            ' destination it stays True, and later avaliações skip
                                            ' this query. It later selects the non-compliance
                                            ' conclusion text and sets SEM_PEND_APO_COM_INF to
                                            ' "S".
                                            apontamentoSemRegistro = objDestinoRN.ListaAvaliacaoTipo(objAvaliacaoED.NroIntAvaliacao, _GDDConstantesMTM.GDDTpDestinos.Infracao).Count > 0
                                        End If


                                        ' * filtrando destinos pendencia   
                                        For Each pendencia As DestinoED In lstDestino
                                            ' Any pendência or apontamento row sets
                                            ' existeConclusaoEncerramento. That flag later drives
                                            ' the TEM_REGISTRO formula, suppresses the placeholder
                                            ' row and chooses between the "no records" and
                                            ' "registro de:" conclusion texts.
                                            existeConclusaoParcial = True
                                            ' * vendo se tem no minimo um destino pendência e sub pendencia ou conclusao
                                            existeConclusaoEncerramento = True
                                            ' Records from type 1 (lstDestino) are labelled
                                            ' "Pendências" and records from type 2
                                            ' (lstApontamento) are labelled "Apontamentos".
                                            objXmlWriter.WriteStartElement("registro")
                                            ' tipo_destino, seq_descricao and descricao are the
                                            ' element names inside each registro that the report
                                            ' reads as fields; renaming them here breaks the
                                            ' binding.
                                            objXmlWriter.WriteStartElement("tipo_destino")
                                            ' The label groups rows in the report: every row from
                                            ' this loop is labelled "Pendências".
                                            objXmlWriter.WriteValue("Pendências")
                                            objXmlWriter.WriteEndElement()

                                            ' *Sequência da descrição do destino
                                            objXmlWriter.WriteStartElement("seq_descricao")
                                            ' Pendência rows are numbered by codGrupo, which is
                                            ' never reset, so numbering continues across groups,
                                            ' items and avaliações.
                                            objXmlWriter.WriteValue(codGrupo)
                                            objXmlWriter.WriteEndElement()

                                            ' *Descrição do destino
                                            objXmlWriter.WriteStartElement("descricao")
                                            ' The text is the criterion prefix, then "Data Limite:
                                            ' " with the limit date as dd/MM/yyyy, then " - " and
                                            ' the pendência description. Calling .Value on an
                                            ' empty Nullable date throws
                                            ' InvalidOperationException, which the Catch below
                                            ' wraps, so each pendência needs a limit date.
                                            objXmlWriter.WriteValue(strCriterio & "Data Limite: " & pendencia.DthLimitePendencia.Value.ToString("dd/MM/yyyy") & " - " & pendencia.Descricao)
                                            objXmlWriter.WriteEndElement()

                                            ' Closes the registro element; every row opened in
                                            ' this loop is closed before the next one starts.
                                            objXmlWriter.WriteEndElement()
                                            ' Incremented after writing, so the first pendência is
                                            ' numbered 1 because codGrupo starts at 1.
                                            codGrupo += 1
                                        Next

                                        ' * filtrando apontamentos
                                        For Each apontamento As DestinoED In lstApontamento
                                            ' Apontamentos also count as records for
                                            ' existeConclusaoEncerramento, so an avaliação with
                                            ' only apontamentos switches the conclusion to the
                                            ' "registro de:" wording.
                                            boolApontamentoImpresso = True
                                            ' * vendo se tem no minimo um destino pendência e sub pendencia ou conclusao
                                            existeConclusaoEncerramento = True
                                            ' Same registro layout as the pendência rows, so both
                                            ' kinds share one set of report fields.
                                            objXmlWriter.WriteStartElement("registro")
                                            objXmlWriter.WriteStartElement("tipo_destino")
                                            ' Rows from this loop are labelled "Apontamentos" so
                                            ' the report can separate them from pendências.
                                            objXmlWriter.WriteValue("Apontamentos")
                                            objXmlWriter.WriteEndElement()

                                            ' *Sequência da descrição do destino
                                            objXmlWriter.WriteStartElement("seq_descricao")
                                            ' Apontamento rows use their own counter, so their
                                            ' numbering restarts at 1 regardless of how many
                                            ' pendências were written.
                                            objXmlWriter.WriteValue(contadorItem)
                                            objXmlWriter.WriteEndElement()

                                            ' *Descrição do destino
                                            objXmlWriter.WriteStartElement("descricao")
                                            ' Unlike pendências, apontamento rows carry no limit
                                            ' date: only the criterion prefix and the description.
                                            objXmlWriter.WriteValue(strCriterio & apontamento.Descricao)
                                            objXmlWriter.WriteEndElement()
                                            ' Closes the apontamento registro element.
                                            objXmlWriter.WriteEndElement()
                                            ' Incremented after use, so the sequence runs 1, 2, 3
                                            ' across the whole report.
                                            contadorItem += 1
                                        Next

                                    End If

                                Next
                            Next
                        Next

                    Next
                    ' * verifica se não encontrou nenhum registro
                    If Not existeConclusaoEncerramento Then
                        ' When no pendência or apontamento was written, one registro with empty
                        ' ordem_destino, tipo_destino, seq_descricao and descricao elements is
                        ' emitted, so the XML data source still holds one row.
                        objXmlWriter.WriteStartElement("registro")
                        objXmlWriter.WriteStartElement("ordem_destino")
                        objXmlWriter.WriteEndElement()
                        objXmlWriter.WriteStartElement("tipo_destino")
                        objXmlWriter.WriteEndElement()
                        objXmlWriter.WriteStartElement("seq_descricao")
                        objXmlWriter.WriteEndElement()
                        objXmlWriter.WriteStartElement("descricao")
                        objXmlWriter.WriteEndElement()
                        objXmlWriter.WriteEndElement()
                    End If
                    ' Flush pushes the buffered output into the MemoryStream before the Using
                    ' block disposes the writer. XmlWriterSettings.CloseOutput defaults to False,
                    ' so disposing the writer leaves xmlMemoryStream open for the data-source call
                    ' further down.
                    objXmlWriter.Flush()
                Catch ex As Exception
                    ' This message is specific to the XML section; the outer handler wraps it
                    ' again.
                    Throw New Exception("Ocorreu um erro ao montar a sessão de itens fiscalizados do relatório de fiscalização", ex)
                End Try
            End Using


            ' Header section: report file, identification, credenciado, team, fiscais, responsible
            ' person, dates and login placeholders. Errors here are rethrown with the "cabeçalho"
            ' message.
            Try

                ' * buscando o caminho do report
                SetaCaminhoRel(cr, "CAFRelFiscalizacao.rpt")

                ' * setando formulas do report

                ' * setando o número da fiscalização
                SetaFormulaRel(cr, "COD_FISC", objFiscalizacaoED.SeqCodFisc)

                ' * setando a situação da fiscalização
                SetaFormulaRel(cr, "SITUACAO", goTrataBD.DescrDominio("SITUACAO_FISCALIZ", objFiscalizacaoED.CodGddSituacaoFiscaliz))

                ' * setando o tipo da fiscalização
                If objFiscalizacaoED.CodGddTipoFiscaliz = 1 Then
                    ' For tipo 1 only the fiscalização type name is shown. Any other tipo appends
                    ' " - " and the expediente type description taken from primeiroExpediente, so
                    ' those fiscalizações need at least one expediente loaded.
                    SetaFormulaRel(cr, "TIPO_FISC", GetTipoFiscalizacao(objFiscalizacaoED.CodGddTipoFiscaliz))
                Else
                    'Se for uma fiscalização por expediente deve ser exibido o tipo de expediente
                    SetaFormulaRel(cr, "TIPO_FISC", _
                        GetTipoFiscalizacao(objFiscalizacaoED.CodGddTipoFiscaliz) & " - " & _
                        goTrataBD.DescrDominio("TIPO_EXPEDIENTE", primeiroExpediente.CodGddTpExpediente))
                End If

                ' * setando dados do credenciado

                If objFiscalizacaoED.TpCredenKgid213 > 0 Then
                    ' * setando código e nome fantasia
                    SetaFormulaRel(cr, "CREDEN_TITULO", objFiscalizacaoED.CodClienteKgid200 & " - " & credenciadoED.NomeFantasia)
                    ' * setando código
                    SetaFormulaRel(cr, "COD_CREDEN", objFiscalizacaoED.CodClienteKgid200)
                    ' * setando municipio
                    SetaFormulaRel(cr, "MUNIC_CREDEN", credenciadoED.TxtMunicipio)
                    'v.2417
                    If objFiscalizacaoED.TpCredenKgid213 = _GDDConstantesMTM.GDDTpCreden.Cfc And respPresente = "S" And funcaoResponsavel = "Diretor de Ensino CFC" Then
                        ' SUBSTITUINDO is set only when all three hold: the credenciado is of type
                        ' Cfc, the responsible person was present ("S"), and the function text
                        ' equals "Diretor de Ensino CFC" exactly. Otherwise the formula keeps the
                        ' report's own default.
                        SetaFormulaRel(cr, "SUBSTITUINDO", "Substituindo o Diretor Geral")
                    End If
                Else
                    ' * setando nome do credenciado avaliado 
                    SetaFormulaRel(cr, "CREDEN_TITULO", credenciadoED.Nome)
                    ' * setando código
                    SetaFormulaRel(cr, "COD_CREDEN", "")
                    ' * setando municipio
                    SetaFormulaRel(cr, "MUNIC_CREDEN", credenciadoED.TxtMunicipio)
                End If

                ' * setando equipe e fiscais
                If objFiscalizacaoED.CodGddTipoFiscaliz = 1 Then
                    ' * Consulta fiscais e equipe se for do tipo fiscalização 
                    ' * carregando fiscais
                    lstFiscalED = objFiscalRN.BuscaFiscaisDaFiscalizacao(nroIntFiscalizacao)
                    ' * carregando a string equipe
                    equipe = objEquipeRN.BuscaNomeEquipe(objFiscalizacaoED.NroIntEquipe)
                ElseIf objFiscalizacaoED.CodGddTipoFiscaliz = 2 Then
                    ' * Busca a equipe e os fiscais de acordo com a distribuição
                    ' * criando objeto de regras de negocios da distribuição de expediente
                    Dim distRN As New DistribuicaoExpedienteRN
                    ' *Verifica se o objeto está populado
                    If Not primeiroExpediente Is Nothing Then
                        ' For expediente fiscalizações the fiscal and team come from the
                        ' distribution of the first expediente, not from the fiscalização record.
                        ' A result of 0 or less is treated as "none" by the checks below.
                        Dim nroIntFiscal As Integer = distRN.BuscaNroIntFiscal(primeiroExpediente.NroIntExpediente)
                        ' The team id is fetched separately from the fiscal id; either one can be
                        ' present without the other.
                        Dim nroIntEquipe As Integer = distRN.BuscaNroIntEquipe(primeiroExpediente.NroIntExpediente)
                        ' *Verifica se veio alguma equipe 
                        If nroIntEquipe > 0 Then
                            ' * carregando a string equipe
                            equipe = objEquipeRN.BuscaNomeEquipe(nroIntEquipe)
                            ' The team's fiscais replace the list first, and the distributed
                            ' fiscal and the auxiliary fiscal are appended after them. Only the
                            ' first two entries reach the report. Example: a team of two fiscais
                            ' plus a distributed fiscal fills FISCAL1 and FISCAL2 from the team,
                            ' and the distributed fiscal does not appear.
                            lstFiscalED = objEquipeRN.BuscaNomeFiscaisPorEquipe(nroIntEquipe)
                        End If
                        ' *Verifica se veio fiscal
                        If nroIntFiscal > 0 Then
                            ' With no team, the list is still the empty one created at the start,
                            ' so the distributed fiscal becomes FISCAL1 and the auxiliary, if any,
                            ' becomes FISCAL2.
                            lstFiscalED.Add(objFiscalRN.Consulta(nroIntFiscal))
                            If objFiscalizacaoED.NroIntFiscalAuxiliar > 0 Then
                                ' The auxiliary fiscal is added only inside the distributed-fiscal
                                ' check; with no distributed fiscal it is never listed.
                                lstFiscalED.Add(objFiscalRN.Consulta(objFiscalizacaoED.NroIntFiscalAuxiliar))
                            End If
                        End If
                    End If
                End If

                ' * setando fiscal 1
                If lstFiscalED.Count >= 1 Then
                    ' FISCAL1 is left untouched when the list is empty, while FISCAL2 is always
                    ' set, to "" when there is no second fiscal.
                    SetaFormulaRel(cr, "FISCAL1", lstFiscalED(0).NomeFiscal)
                End If

                ' * setando fiscal 2
                If lstFiscalED.Count >= 2 Then
                    ' Index 1 is the second entry in the order built above: team fiscais first,
                    ' then the distributed fiscal, then the auxiliary fiscal.
                    SetaFormulaRel(cr, "FISCAL2", lstFiscalED(1).NomeFiscal)
                Else
                    ' An explicit empty value makes the report show a blank second fiscal instead
                    ' of a formula default.
                    SetaFormulaRel(cr, "FISCAL2", "")
                End If

                ' * setando equipe
                SetaFormulaRel(cr, "EQUIPE", equipe)

                ' * setando nome titular
                If Not nomeResponsavel Is Nothing Then
                    ' Nothing leaves TITULAR at the report default, while an empty string is still
                    ' passed through and printed blank.
                    SetaFormulaRel(cr, "TITULAR", nomeResponsavel)
                End If

                ' * setando função titular
                If Not funcaoResponsavel Is Nothing Then
                    ' Same Nothing rule as TITULAR; an empty function string is still written.
                    SetaFormulaRel(cr, "FUNCAO_TITULAR", funcaoResponsavel)
                End If

                ' * setando data de encerramento e data do relatório
                If objFiscalizacaoED.DthEncerramento.Year <> 1899 Then
                    ' An encerramento date in year 1899 is shown as an empty DATA_ENCER; any other
                    ' year is formatted as dd/MM/yyyy.
                    SetaFormulaRel(cr, "DATA_ENCER", objFiscalizacaoED.DthEncerramento.ToString("dd/MM/yyyy"))
                Else
                    ' The empty value keeps the date field blank for fiscalizações whose
                    ' encerramento date falls in 1899.
                    SetaFormulaRel(cr, "DATA_ENCER", "")
                End If

                ' *Setando se não tem registro *** v2.4.7.2 - 05/02/2010
                SetaFormulaRel(cr, "TEM_REGISTRO", IIf((existeConclusaoEncerramento), "S", "N"))

                ' *Seta se é parcial V2.4.7.8
                If objFiscalizacaoED.CodGddSituacaoFiscaliz = _
                    6 Then
                    ' CONCLUSAO_PARCIAL is set to "S" only for situação 6, the same code that
                    ' selects the "CONCLUSÃO PARCIAL" title below. For other situações the formula
                    ' is not set here.
                    SetaFormulaRel(cr, "CONCLUSAO_PARCIAL", "S")
                End If

                ' *Seta os os dados do login como FORA DA REDE ***** V2.4.6.3 - 08/12/2008
                SetaFormulaRel(cr, "CLIENTE_LOGADO", "OFFLINE")
                ' The operator and municipality login fields are always blank, and CLIENTE_LOGADO
                ' is the fixed text "OFFLINE".
                SetaFormulaRel(cr, "OPERADOR_LOGADO", "")
                ' These login values do not depend on any input to this function.
                SetaFormulaRel(cr, "MUNICIPIO_LOGADO", "")

            Catch ex As Exception
                ' Wraps header-section failures, for example a Nothing primeiroExpediente reached
                ' while building TIPO_FISC.
                Throw New Exception("Ocorreu um erro ao montar a sessão de cabeçalho do relatório de fiscalização", ex)
            End Try

            ' Text section: builds the analysis paragraph, the bold text, the conclusion title and
            ' the conclusion, then binds the XML. DENUN_SEM_REG and SEM_PEND_APO_COM_INF start as
            ' "N" and are raised to "S" only by specific conclusion branches.
            Try

                ' *seta denuncia sem registro 
                SetaFormulaRel(cr, "DENUN_SEM_REG", "N")

                ' *v2.4.7.2 - 05/02/2010
                SetaFormulaRel(cr, "SEM_PEND_APO_COM_INF", "N")

                ' Mapping to formulas at the end of this block: analise goes to TEXTO1, titulo to
                ' TEXTO_NEGRITO, textoNegrito plus the extra Relatorio text to TEXTO2,
                ' strTituloConclusao to TITULO_CONCLUSAO and strConclusao to CONCLUSAO. Any of
                ' them may stay empty when no branch assigns it.
                Dim analise As String = ""
                Dim titulo As String = ""
                Dim textoNegrito As String = ""
                Dim strTituloConclusao As String = ""
                Dim strConclusao As String = ""
                ' Marks an expediente fiscalização whose first expediente has type 2 (adaptação).
                ' Such a fiscalização gets the same analysis and conclusion texts as a tipo 1
                ' fiscalização.
                Dim boolExisteExpedienteAdaptacao As Boolean = False

                ' * montando título texto analise do relatório
                If objFiscalizacaoED.CodGddTipoFiscaliz = 2 Then
                    If Not primeiroExpediente Is Nothing Then
                        '* Verifica se o expediente é do tipo adaptação
                        If primeiroExpediente.CodGddTpExpediente = 2 Then
                            ' Only the first expediente is checked; adaptação expedientes later in
                            ' the list do not set this flag.
                            boolExisteExpedienteAdaptacao = True
                        End If
                    End If
                End If

                ' *Compara o tipo de fiscalização
                If objFiscalizacaoED.CodGddTipoFiscaliz = 1 Or boolExisteExpedienteAdaptacao = True Then
                    ' Credenciado fiscalizações name the client code twice in the text;
                    ' non-credenciado ones use the generic wording in the Else branch.
                    If objFiscalizacaoED.TpCredenKgid213 > 0 Then
                        ' The Cdv wording omits the sentence about randomly selected processes;
                        ' all other credenciado types include it.
                        If objFiscalizacaoED.TpCredenKgid213 = _GDDConstantesMTM.GDDTpCreden.Cdv Then
                            analise = "Examinamos as instalações do " & objFiscalizacaoED.CodClienteKgid200 & _
                                ", os procedimentos técnicos de seus profissionais e a procedência ou não " & _
                                "de outros expedientes envolvendo o " & objFiscalizacaoED.CodClienteKgid200 & _
                                " e seus profissionais, tudo confrontado com registros no Sistema GID e, " & _
                                "com base nesse exame, emitimos o presente "
                        Else
                            ' Example: client code 123 gives "Examinamos as instalações do 123, os
                            ' procedimentos técnicos…" followed by "…envolvendo o 123 e seus
                            ' profissionais…".
                            analise = "Examinamos as instalações do " & objFiscalizacaoED.CodClienteKgid200 & _
                                ", os procedimentos técnicos de seus profissionais e a documentação de " & _
                                "alguns processos, aleatoriamente selecionados, e a procedência ou não de " & _
                                "outros expedientes envolvendo o " & objFiscalizacaoED.CodClienteKgid200 & _
                                " e seus profissionais, tudo confrontado com registros no Sistema GID e, " & _
                                "com base nesse exame, emitimos o presente "
                        End If
                    Else
                        ' Without a credenciado type, no client code appears in the analysis
                        ' paragraph.
                        analise = "Examinamos as instalações, os procedimentos técnicos de seus " & _
                            "profissionais e a documentação de alguns processos, aleatoriamente selecionados, " & _
                            "e a procedência ou não de outros expedientes envolvendo seus profissionais, " & _
                            "tudo confrontado com registros no Sistema GID e, com base nesse exame, emitimos " & _
                            "o presente "
                    End If
                    ' titulo is set only on this branch; expediente fiscalizações of other types
                    ' leave TEXTO_NEGRITO empty.
                    titulo = "Relatório de Fiscalização"
                    ' This text goes to TEXTO2, not TEXTO_NEGRITO; the variable names and formula
                    ' names cross over.
                    textoNegrito = " contendo a conclusão sobre os exames realizados."
                    'Determinada as comparações para fiscalizações do tipo expediente
                ElseIf objFiscalizacaoED.CodGddTipoFiscaliz = 2 And primeiroExpediente.CodGddTpExpediente > 0 Then
                    ' * atribui padrão para evitar erro na visualização do relatório   
                    Dim codFiscalizacao As String = ""
                    ' Starts empty, so the analysis text never concatenates an uninitialised code.
                    Dim strFiscalizacaoOrigem As String = ""  'armazena o código formatado da fiscalização que criou o expediente
                    ' fiscalizacaoOrigemED is assigned only in the single-origin and multi-origin
                    ' branches, each time just before it is read.
                    Dim fiscalizacaoOrigemED As HistoricoFiscalizacaoED 'Armazena os dados da fiscalização que criou o expediente
                    ' Supplies the formatted code and the encerramento date of each origin
                    ' fiscalização for the analysis text.
                    Dim historicoRN As HistoricoFiscalizacaoRN = New HistoricoFiscalizacaoRN
                    ' Expediente type 1 gets the denúncia wording. textoNegrito then introduces
                    ' the summary, and TEXTO2 places the collected Relatorio descriptions right
                    ' after it.
                    If primeiroExpediente.CodGddTpExpediente = 1 Then

                        ' The client code is inserted even when the credenciado type is 0; in that
                        ' case the text reads with whatever CodClienteKgid200 holds.
                        analise = "Esta fiscalização examinou denúncias sobre supostas irregularidades que, " & _
                                "em tese, estariam ocorrendo e envolvendo este Credenciado - " & objFiscalizacaoED.CodClienteKgid200 & _
                                ". "
                        ' The extra Relatorio text appended later in TEXTO2 follows this line,
                        ' each description on its own line.
                        textoNegrito = "Em Síntese, a denúncia informa o seguinte:"
                    Else
                        ' Every non-1 expediente type starts from this sentence. Types 3 to 6 add
                        ' a subject below; any other type keeps just this stem plus the origin
                        ' list.
                        analise = "Esta fiscalização verificou a situação"

                        ' Example: type 5 gives "Esta fiscalização verificou a situação das
                        ' Pendências registradas".
                        Select Case primeiroExpediente.CodGddTpExpediente
                            Case 3
                                analise &= " dos critérios com exames suspensos"
                            Case 4
                                analise &= " das Pendências/Apontamentos registrados"
                            Case 5
                                analise &= " das Pendências registradas"
                            Case 6
                                analise &= " dos Apontamentos registrados"
                        End Select

                        'Se for apenas um Expediente de Origem
                        If lstExpediente.Count = 1 Then
                            ' With exactly one expediente the text names its origin fiscalização
                            ' in the singular.
                            codFiscalizacao = historicoRN.BuscaCodFiscalizacaoFormatado(primeiroExpediente.NroIntFiscalizOrigem)
                            'Se for um credenciado
                            If objFiscalizacaoED.TpCredenKgid213 > 0 Then
                                ' Credenciados are looked up by client code; other fiscalizados by
                                ' document UF and number. Both lookups are keyed by the origin
                                ' fiscalização.
                                fiscalizacaoOrigemED = historicoRN.BuscaDadosFiscalizacao(objFiscalizacaoED.CodClienteKgid200, primeiroExpediente.NroIntFiscalizOrigem)
                            Else
                                'Se o avaliado for um fiscalizado
                                fiscalizacaoOrigemED = historicoRN.BuscaDadosFiscalizacao(objFiscalizacaoED.UfDocIdentKgid205, objFiscalizacaoED.DocIdentKgid205, primeiroExpediente.NroIntFiscalizOrigem)

                            End If
                            ' Appends " na fiscalização Nº <code> realizada em <dd/MM/yyyy> na
                            ' sede deste Credenciado."
                            analise &= " na fiscalização Nº " & codFiscalizacao & " realizada em " & fiscalizacaoOrigemED.dthEncerramento.ToString("dd/MM/yyyy") & " na sede deste Credenciado."
                        ElseIf lstExpediente.Count > 1 Then
                            'Se tiver mais de um acrescenta "nas fiscalizações"
                            analise &= " nas fiscalizações"
                            ' The loop uses its own variable, so primeiroExpediente still holds
                            ' the first expediente in the list. The conclusion further down reads
                            ' CodGddTpExpediente from that first one.
                            For Each expedienteOrigem As ExpedienteED In lstExpediente
                                ' Each origin adds " Nº <code>, realizada em <dd/MM/yyyy>,", and
                                ' the closing phrase follows the loop. Example with two origins A
                                ' and B: " nas fiscalizações Nº A, realizada em …, Nº B, realizada
                                ' em …, todas na sede deste Credenciado."
                                codFiscalizacao = historicoRN.BuscaCodFiscalizacaoFormatado(expedienteOrigem.NroIntFiscalizOrigem)
                                ' The same credenciado-or-document choice as the single-origin
                                ' branch, applied to each origin in turn.
                                If objFiscalizacaoED.TpCredenKgid213 > 0 Then
                                    fiscalizacaoOrigemED = historicoRN.BuscaDadosFiscalizacao(objFiscalizacaoED.CodClienteKgid200, expedienteOrigem.NroIntFiscalizOrigem)
                                Else
                                    'Se o avaliado for um fiscalizado
                                    fiscalizacaoOrigemED = historicoRN.BuscaDadosFiscalizacao(objFiscalizacaoED.UfDocIdentKgid205, objFiscalizacaoED.DocIdentKgid205, expedienteOrigem.NroIntFiscalizOrigem)

                                End If
                                ' Every entry, including the last, ends with a comma, and the
                                ' closing sentence follows directly after it.
                                analise &= " Nº " & codFiscalizacao & ", realizada em " & fiscalizacaoOrigemED.dthEncerramento.ToString("dd/MM/yyyy") & ","

                            Next
                            ' Closes the list; with exactly one expediente this branch is skipped
                            ' and the singular sentence above is used instead.
                            analise &= " todas na sede deste Credenciado."
                        End If
                    End If
                End If

                ' * montando texto conclusao do relatório de fiscalização
                If Not existeConclusaoEncerramento Then
                    ' No pendência or apontamento row was written. Tipo 1 and adaptação
                    ' fiscalizações report an encerramento; other expediente types use their own
                    ' wording below.
                    If objFiscalizacaoED.CodGddTipoFiscaliz = 1 Or boolExisteExpedienteAdaptacao = True Then
                        ' The sentence is built in pieces; see the example on the title line
                        ' below.
                        strConclusao = "Encerrada"
                        If objFiscalizacaoED.CodGddSituacaoFiscaliz = 6 Then
                            strConclusao = strConclusao + " parcialmente"
                            ' Example: situação 6, SeqCodFisc "F1" and client "C9" give "Encerrada
                            ' parcialmente a fiscalização Nº F1 no C9," followed by one of the two
                            ' endings below.
                            strTituloConclusao = "CONCLUSÃO PARCIAL"
                        Else
                            ' Any situação other than 6 gives the full "CONCLUSÃO" title and drops
                            ' "parcialmente".
                            strTituloConclusao = "CONCLUSÃO"
                        End If
                        ' SeqCodFisc identifies the fiscalização in the sentence, the same value
                        ' shown in COD_FISC.
                        strConclusao = strConclusao + " a fiscalização Nº " & _
                            objFiscalizacaoED.SeqCodFisc
                        ' The client code is added only for credenciados, matching the header's
                        ' CREDEN_TITULO rule.
                        If objFiscalizacaoED.TpCredenKgid213 > 0 Then
                            strConclusao = strConclusao & " no " & _
                                objFiscalizacaoED.CodClienteKgid200
                        End If
                        'Verifica se existe apontamento sem registro
                        If apontamentoSemRegistro Then
                            ' Infracao destinations without any pendência or apontamento row
                            ' produce the non-compliance text with a closing salutation, and
                            ' SEM_PEND_APO_COM_INF is raised from "N" to "S".
                            strConclusao &= ", constatou-se a ocorrência de descumprimento das normativas vigentes nos procedimentos examinados. " & _
                                ControlChars.CrLf & _
                                "Tais ocorrências serão encaminhadas às áreas responsáveis para apuração de responsabilidade e regularização, conforme o caso. " & _
                                "Se necessário, V. Sa. será cientificado oportunamente para conhecimento e providências necessárias." & ControlChars.CrLf & ControlChars.CrLf & _
                                "Atenciosamente, " & ControlChars.CrLf & ControlChars.CrLf
                            ' This overrides the "N" set at the start of the text section.
                            SetaFormulaRel(cr, "SEM_PEND_APO_COM_INF", "S")

                        Else
                            ' Without infractions the conclusion states that nothing needed
                            ' recording.
                            strConclusao = strConclusao + ", não foi constatada a existência de " & _
                                    "Pendências e nem de Apontamentos que mereçam registro neste Relatório de Fiscalização."
                        End If
                    Else
                        ' Chooses the no-records conclusion by the first expediente's type. Type 2
                        ' never reaches here because adaptação takes the branch above; types
                        ' outside 1 and 3 to 6 leave the title and conclusion empty.
                        Select Case primeiroExpediente.CodGddTpExpediente
                            Case 1
                                ' * Caso não tenha registro de denúncia 
                                respPresente = "N"
                                ' Tells the report that the denúncia produced no records; every
                                ' other path leaves DENUN_SEM_REG at "N".
                                SetaFormulaRel(cr, "DENUN_SEM_REG", "S")

                                ' Situação 6 gives the partial title here too, while the denúncia
                                ' text itself does not change.
                                If objFiscalizacaoED.CodGddSituacaoFiscaliz = 6 Then
                                    strTituloConclusao = "CONCLUSÃO PARCIAL"
                                Else
                                    strTituloConclusao = "CONCLUSÃO"
                                End If
                                ' The denúncia conclusion is the archiving text, whatever the
                                ' value of apontamentoSemRegistro.
                                strConclusao = "Os exames e as diligências realizadas foram executados no " & _
                                        "intuito de apurar a verdade sobre os fatos denunciados e de acordo com " & _
                                        "as exigências que o caso requeria, e, ao final, concluiu-se pelo arquivamento " & _
                                        "do presente relatório tendo em vista que dos fatos " & _
                                        "denunciados nada foi comprovado que justificasse o registro de Pendências e/ou Apontamentos."
                            ' Type 3 uses the partial title rule but a single fixed archiving
                            ' sentence.
                            Case 3
                                If objFiscalizacaoED.CodGddSituacaoFiscaliz = 6 Then
                                    strTituloConclusao = "CONCLUSÃO PARCIAL"
                                Else
                                    strTituloConclusao = "CONCLUSÃO"
                                End If
                                ' The literals "ao fim" and "al" join into "ao final"; the same
                                ' split appears in the records branch.
                                strConclusao = "Os critérios com exames suspensos foram examinados de acordo " & _
                                    "com o que constava no Relatório de Fiscalização acima referido e, ao fim" & _
                                    "al, concluiu-se pelo arquivamento " & _
                                    "do processo."
                            ' Types 4, 5 and 6 share one pattern: a singular or plural reference
                            ' to the origin reports, then the infraction text or the "all
                            ' resolved" text.
                            Case 4
                                ' Types 4 to 6 always use "CONCLUSÃO", even for situação 6.
                                strTituloConclusao = "CONCLUSÃO"
                                ' This type lists both pendências and apontamentos.
                                strConclusao = "As Pendências/Apontamentos foram examinadas de acordo " & _
                                    "com o que constava"
                                ' A count of exactly 1 gives the singular phrase and above 1 the
                                ' plural; a count of 0 adds no reference.
                                If lstExpediente.Count = 1 Then
                                    ' Matches the single origin fiscalização named in the analysis
                                    ' paragraph.
                                    strConclusao &= " no Relatório de Fiscalização acima referido"
                                Else
                                    If lstExpediente.Count > 1 Then
                                        ' Matches the list of origin fiscalizações in the analysis
                                        ' paragraph.
                                        strConclusao &= " nos Relatórios de Fiscalizações acima referidos"
                                    End If
                                End If
                                'Verifica se existe apontamento sem registro
                                If apontamentoSemRegistro Then
                                    ' Same non-compliance text and SEM_PEND_APO_COM_INF flag as
                                    ' the tipo 1 branch.
                                    strConclusao &= ", constatou-se a ocorrência de descumprimento das normativas vigentes nos procedimentos examinados. " & _
                                        ControlChars.CrLf & _
                                        "Tais ocorrências serão encaminhadas às áreas responsáveis para apuração de responsabilidade e regularização, conforme o caso. " & _
                                        "Se necessário, V. Sa. será cientificado oportunamente para conhecimento e providências necessárias." & ControlChars.CrLf & ControlChars.CrLf & _
                                        "Atenciosamente, " & ControlChars.CrLf & ControlChars.CrLf
                                    ' Raises the flag only when apontamentoSemRegistro latched
                                    ' during the XML pass.
                                    SetaFormulaRel(cr, "SEM_PEND_APO_COM_INF", "S")

                                Else
                                    ' Without infractions, the conclusion says the credenciado
                                    ' resolved every earlier record.
                                    strConclusao += " e, ao final, concluiu-se que " & _
                                    "todas foram providenciadas pelo Credenciado não restando, " & _
                                    "nesse momento, nenhum outro registro a fazer sobre elas."
                                End If
                            ' Type 5 covers pendências only; the structure matches type 4.
                            Case 5
                                ' Fixed full title regardless of situação.
                                strTituloConclusao = "CONCLUSÃO"
                                ' The feminine "examinadas" agrees with "Pendências".
                                strConclusao = "As Pendências foram examinadas de acordo " & _
                                    "com o que constava"
                                ' Same singular/plural rule by expediente count as type 4.
                                If lstExpediente.Count = 1 Then
                                    ' Singular reference for exactly one origin.
                                    strConclusao &= " no Relatório de Fiscalização acima referido"
                                Else
                                    If lstExpediente.Count > 1 Then
                                        ' Plural reference for several origins.
                                        strConclusao &= " nos Relatórios de Fiscalizações acima referidos"
                                    End If
                                End If
                                'Verifica se existe apontamento sem registro
                                If apontamentoSemRegistro Then
                                    ' Same infraction paragraph as the other cases.
                                    strConclusao &= ", constatou-se a ocorrência de descumprimento das normativas vigentes nos procedimentos examinados. " & _
                                        ControlChars.CrLf & _
                                        "Tais ocorrências serão encaminhadas às áreas responsáveis para apuração de responsabilidade e regularização, conforme o caso. " & _
                                        "Se necessário, V. Sa. será cientificado oportunamente para conhecimento e providências necessárias." & ControlChars.CrLf & ControlChars.CrLf & _
                                        "Atenciosamente, " & ControlChars.CrLf & ControlChars.CrLf
                                    ' Overrides the initial "N".
                                    SetaFormulaRel(cr, "SEM_PEND_APO_COM_INF", "S")

                                Else
                                    ' Same closing text as type 4.
                                    strConclusao += " e, ao final, concluiu-se que " & _
                                    "todas foram providenciadas pelo Credenciado não restando, " & _
                                    "nesse momento, nenhum outro registro a fazer sobre elas."
                                End If
                            ' Type 6 covers apontamentos only.
                            Case 6
                                ' Fixed full title, as in types 4 and 5.
                                strTituloConclusao = "CONCLUSÃO"
                                ' The masculine "examinados" agrees with "Apontamentos".
                                strConclusao = "Os Apontamentos foram examinados de acordo " & _
                                    "com o que constava"
                                ' Same singular/plural rule by expediente count.
                                If lstExpediente.Count = 1 Then
                                    ' Singular reference for exactly one origin.
                                    strConclusao &= " no Relatório de Fiscalização acima referido"
                                Else
                                    If lstExpediente.Count > 1 Then
                                        ' Plural reference for several origins.
                                        strConclusao &= " nos Relatórios de Fiscalizações acima referidos"
                                    End If
                                End If
                                'Verifica se existe apontamento sem registro
                                If apontamentoSemRegistro Then
                                    ' Same infraction paragraph.
                                    strConclusao &= ", constatou-se a ocorrência de descumprimento das normativas vigentes nos procedimentos examinados. " & _
                                        ControlChars.CrLf & _
                                        "Tais ocorrências serão encaminhadas às áreas responsáveis para apuração de responsabilidade e regularização, conforme o caso. " & _
                                        "Se necessário, V. Sa. será cientificado oportunamente para conhecimento e providências necessárias." & ControlChars.CrLf & ControlChars.CrLf & _
                                        "Atenciosamente, " & ControlChars.CrLf & ControlChars.CrLf
                                    ' Overrides the initial "N".
                                    SetaFormulaRel(cr, "SEM_PEND_APO_COM_INF", "S")

                                Else
                                    ' Same closing text as types 4 and 5.
                                    strConclusao += " e, ao final, concluiu-se que " & _
                                    "todas foram providenciadas pelo Credenciado não restando, " & _
                                    "nesse momento, nenhum outro registro a fazer sobre elas."
                                End If
                        End Select
                    End If
                Else
                    ' setando o texto da conclusão para quando existe o destino pendencia ou apontamento ou conclusão
                    ' setando conclusão quando existe retorno
                    If objFiscalizacaoED.CodGddTipoFiscaliz = 1 Or boolExisteExpedienteAdaptacao = True Then
                        ' At least one pendência or apontamento row exists. Each sentence here
                        ' ends with "registro de:", which introduces the rows the report prints
                        ' from the XML.
                        strConclusao = "Encerrada"
                        ' Same partial rule as the no-records branch: situação 6 adds
                        ' "parcialmente" and the partial title.
                        If objFiscalizacaoED.CodGddSituacaoFiscaliz = 6 Then
                            ' Example: "Encerrada parcialmente a fiscalização Nº F1 no C9,
                            ' constatou-se necessário o registro de:".
                            strConclusao = strConclusao + " parcialmente"
                            strTituloConclusao = "CONCLUSÃO PARCIAL"
                        Else
                            ' Full title for every other situação.
                            strTituloConclusao = "CONCLUSÃO"
                        End If
                        ' Uses the same SeqCodFisc as COD_FISC in the header.
                        strConclusao = strConclusao + " a fiscalização Nº " & _
                            objFiscalizacaoED.SeqCodFisc
                        ' The client code is added only for credenciados.
                        If objFiscalizacaoED.TpCredenKgid213 > 0 Then
                            strConclusao = strConclusao & " no " & _
                                objFiscalizacaoED.CodClienteKgid200
                        End If
                        ' No infraction text here; the listed rows carry the detail.
                        strConclusao += ", constatou-se necessário o registro de:"
                    Else
                        ' When tipo is 2, primeiroExpediente must be set here. After the
                        ' multi-origin loop it still holds the first expediente.
                        If objFiscalizacaoED.CodGddTipoFiscaliz = 2 And primeiroExpediente.CodGddTpExpediente <> 2 Then
                            ' Unlike the no-records branch, types 4 to 6 here also get the partial
                            ' title when situação is 6.
                            If objFiscalizacaoED.CodGddSituacaoFiscaliz = 6 Then
                                strTituloConclusao = "CONCLUSÃO PARCIAL"
                            Else
                                ' Full title for every other situação.
                                strTituloConclusao = "CONCLUSÃO"
                            End If
                            ' Types outside 1 and 3 to 6 set a title but leave strConclusao empty.
                            Select Case primeiroExpediente.CodGddTpExpediente
                                ' The denúncia wording ends in "concluiu-se pelo registro de:"
                                ' instead of archiving.
                                Case 1
                                    ' No DENUN_SEM_REG or respPresente change on this path, so the
                                    ' responsible person's signature keeps the caller's value.
                                    strConclusao = "Os exames e as diligências realizadas foram executados no " & _
                                        "intuito de apurar a verdade sobre os fatos denunciados e de acordo com " & _
                                        "as exigências que o caso requeria, e, ao final, concluiu-se pelo registro de:"
                                ' Type 3 has no singular/plural variant; it always names one
                                ' report.
                                Case 3
                                    ' The same "ao fim" plus "al" split as the no-records branch
                                    ' forms "ao final".
                                    strConclusao = "Os critérios com exames suspensos foram examinados de acordo " & _
                                                "com o que constava no Relatório de Fiscalização acima referido e, ao fim" & _
                                                "al, concluiu-se pelo registro de:"
                                ' Types 4 to 6 add the report reference by expediente count, then
                                ' the common "registro de:" ending.
                                Case 4
                                    ' Here the gender is "examinados"; the no-records text for
                                    ' type 4 uses "examinadas".
                                    strConclusao = "As Pendências/Apontamentos foram examinados de acordo " & _
                                        "com o que constava"
                                    ' Exactly one expediente gives the singular reference.
                                    If lstExpediente.Count = 1 Then
                                        ' Singular reference to the origin report.
                                        strConclusao &= " no Relatório de Fiscalização acima referido"
                                    Else
                                        If lstExpediente.Count > 1 Then
                                            ' More than one gives the plural reference; zero adds
                                            ' none.
                                            strConclusao &= " nos Relatórios de Fiscalizações acima referidos"
                                        End If
                                    End If
                                    ' Common ending for this type.
                                    strConclusao += " e, ao final, concluiu-se pelo registro de:"
                                ' Pendências only.
                                Case 5
                                    ' Feminine agreement with "Pendências".
                                    strConclusao = "As Pendências foram examinadas de acordo " & _
                                        "com o que constava"
                                    ' Same count rule.
                                    If lstExpediente.Count = 1 Then
                                        ' Singular reference.
                                        strConclusao &= " no Relatório de Fiscalização acima referido"
                                    Else
                                        If lstExpediente.Count > 1 Then
                                            ' Plural reference.
                                            strConclusao &= " nos Relatórios de Fiscalizações acima referidos"
                                        End If
                                    End If
                                    ' Common ending.
                                    strConclusao += " e, ao final, concluiu-se pelo registro de:"
                                ' Apontamentos only.
                                Case 6
                                    ' Masculine agreement with "Apontamentos".
                                    strConclusao = "Os Apontamentos foram examinados de acordo " & _
                                         "com o que constava"
                                    ' Same count rule.
                                    If lstExpediente.Count = 1 Then
                                        ' Singular reference.
                                        strConclusao &= " no Relatório de Fiscalização acima referido"
                                    Else
                                        If lstExpediente.Count > 1 Then
                                            ' Plural reference.
                                            strConclusao &= " nos Relatórios de Fiscalizações acima referidos"
                                        End If
                                    End If
                                    ' Common ending.
                                    strConclusao += " e, ao final, concluiu-se pelo registro de:"
                            End Select

                        End If
                    End If
                End If
                'setando primeiro parágrafo do relatório de fiscalização
                SetaFormulaRel(cr, "TEXTO1", analise)
                ' titulo feeds TEXTO_NEGRITO; it is "Relatório de Fiscalização" for tipo 1 and
                ' adaptação, and empty otherwise.
                SetaFormulaRel(cr, "TEXTO_NEGRITO", titulo)
                ' Example: denúncia text "Em Síntese, a denúncia informa o seguinte:" followed by
                ' CRLF and each collected Relatorio description.
                SetaFormulaRel(cr, "TEXTO2", textoNegrito & strAtendimentoAdiciona42)
                ' Empty when no branch above assigned a title.
                SetaFormulaRel(cr, "TITULO_CONCLUSAO", strTituloConclusao)
                ' Empty when the expediente type matched no case.
                SetaFormulaRel(cr, "CONCLUSAO", strConclusao)

                ' Carries the caller's respPresente, or "N" after the denúncia-without-records
                ' case.
                SetaFormulaRel(cr, "ASSINATURA_TITULAR", respPresente)

                ' * passando xml para o report
                SetaDataSourceXMLRel(cr, xmlMemoryStream, Nothing)

            Catch ex As Exception
                ' Binding the XML stream comes last in this section, so failures in the text
                ' formulas and in binding share this message.
                Throw New Exception("Ocorreu um erro ao montar a sessão de itens fiscalizados do relatório de fiscalização", ex)
            End Try

            ' * setando mensagens de exception
            Dim strMsgException As String = IIf(sArquivoPDF = "", "Ocorreu um erro ao abrir o relatório de fiscalização", "Ocorreu um erro ao gerar PDF do relatório de fiscalização")

            ' * gerando PDF
            Try
                ' * verificando se deve gerar PDF
                If sArquivoPDF <> "" Then
                    ' * montando caminho e gerando PDF
                    cr.ExportToDisk(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat, CaminhoPDF(sArquivoPDF, nroIntFiscalizacao))
                    ' * instanciando tela para visualizar relatório modo dialog
                    Dim frRel As New frmShowRelatorio(cr)
                    ' * exibindo forma
                    frRel.ShowDialog()
                Else
                    ' * instanciando tela para visualizar relatório
                    Dim frRel As New frmShowRelatorio(cr)
                    ' * exibindo forma
                    frRel.Show()
                End If
            Catch ex As Exception
                ' The message was chosen before this Try: PDF export failures and viewer failures
                ' get different texts. When a PDF path is given, the file is written with the path
                ' built from sArquivoPDF and the fiscalização number, then the viewer opens
                ' modally; without it the viewer opens non-modally and this function returns
                ' immediately.
                Throw New Exception(strMsgException, ex)
            End Try


            ' Reached only after the viewer has opened. In the non-modal case the report document
            ' is still in use by the open form.
            Return True
        Catch ex As Exception
            ' Every inner message, including the section-specific ones, stays available through
            ' InnerException.
            Throw New Exception("Ocorreu um erro ao montar o relatório de fiscalização", ex)
        End Try
    End Function

End Module
