' Builds and shows the inspection (fiscalização) report for one inspection id. It loads the
' inspection from the Fiscalizacao service, walks its groups, items and evaluations, and asks the
' Destino service for each evaluation's pendência, apontamento, ressalva and aprovação
' destinations. Pendências and apontamentos become registro rows in an in-memory ISO-8859-1 XML
' document, which later becomes the Crystal Reports data source; ressalvas and the aprovação flag
' only shape paragraph text. Header formulas come from the credenciado lookup (company or
' professional), the inspection or distribution team and fiscais, and the logged session. The
' conclusion text depends on inspection type, expediente type, situation and whether any row was
' written, and each stage rethrows failures wrapped in its own Portuguese message.
Imports System.Xml
Imports System.IO

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Imports PRD1LibRpt
Imports System.ServiceModel

Imports TELLEREN.DestinoWS
Imports TELLEREN.EquipeWS
Imports PRCAFLIB.FiscalizacaoWS
Imports PRCAFLIB.CredenciadoWS
Imports PRCAFLIB.CredenciadoProfissionalWS
Imports PRD1LibC._GDDtrataBD

Partial Module Modulo

#Region "Métodos Públicos"

    ''' <summary>
    ''' Monta relatório de fiscalização
    ''' </summary>
    ''' <param name="nroIntFiscalizacao">Número interno da fiscalização</param>
    ''' <param name="nomeResponsavel">Nome do responsável</param>
    ''' <param name="funcaoResponsavel">Função do responsável</param>
    ''' <param name="respPresente">Se o responsável está presente</param>
    ''' <param name="sArquivoPDF">Se informado, o relatório é gerado no arquivo PDF com o nome indicado por esse parâmetro.</param>
    ''' <param name="sDataEncerramento">Data do encerramento. Caso informada, deve ser preenchida com o valor no formato "dd/mm/yyyy".</param>
    ''' <param name="iSituacao">Situação a ser descrita no relatório</param>
    Public Function MontaRelatorioFiscalizacaoOnLine(ByVal nroIntFiscalizacao As Integer, Optional ByVal nomeResponsavel As String = "",
                                                     Optional ByVal funcaoResponsavel As String = "",
                                                     Optional ByVal respPresente As String = "S",
                                                     Optional ByVal sArquivoPDF As String = "",
                                                     Optional ByVal sDataEncerramento As String = "",
                                                     Optional ByVal iSituacao As Integer = 0) As Boolean

        ' The whole build runs inside this Try, so any exception, including those already wrapped
        ' by the inner stage handlers, reaches the caller wrapped once more with a general
        ' message; the function never returns False, it either returns True or throws.
        Try
            ' Each service client is built from GetBind and a named endpoint, then passed to
            ' gSubSetaDadosSessao before any call is made on it; the Destino, Credenciado,
            ' CredenciadoProfissional, Equipe and second Fiscalizacao clients below follow the
            ' same pattern.
            Dim oFiscalizacaoWS As New FiscalizacaoRNImplClient(GetBind, GetEndpointAddress("Fiscalizacao"))
            gSubSetaDadosSessao(oFiscalizacaoWS)

            Dim oFiscalizacaoED As New PRCAFLIB.FiscalizacaoWS.fiscalizacaoED()
            ' Collects ressalva texts from every qualifying denúncia evaluation across the whole
            ' inspection; it is read only at the end, where it is appended to the TEXTO2 formula.
            Dim sTextoRessalva As String = ""

            Dim oDestinoWS = New DestinoRNImplClient(GetBind, GetEndpointAddress("Destino"))
            gSubSetaDadosSessao(oDestinoWS)
            'Instanciando lista de propriedades
            Dim oPropListaDestino As New DestinoWS.propriedadesLista()

            ' One ascending sort on nroIntDestino is shared by every Destino lista call below, so
            ' the rows of one evaluation are written in that order.
            oPropListaDestino.ordenacao = New DestinoWS.ordem(0) {}
            oPropListaDestino.ordenacao(0) = New DestinoWS.ordem()
            oPropListaDestino.ordenacao(0).propriedade = "nroIntDestino"
            oPropListaDestino.ordenacao(0).crescente = True

            'Variaveis utilizadas para composição do XML (Memory Stream) que será usado como fonte de dados
            Dim sAssinaturas As String = ""
            Dim bTem_Apontamento As Boolean = False 'Variável que armazena se na Fiscalização possui Apontamento 
            Dim bTem_Pendencia As Boolean = False
            Dim iContdr As Integer = 0

            Dim rptRelFiscalizacao As ReportDocument = New ReportDocument

            ' Becomes True once any counted evaluation has at least one aprovação destino; it
            ' selects the non-compliance wording in the conclusion and stops further aprovação
            ' lookups.
            Dim bGerarRelatorio As Boolean = False

            ' True once any pendência or apontamento row is written; it decides between the
            ' placeholder row and real rows, the TEM_REGISTRO formula and which family of
            ' conclusion texts is used.
            Dim bExisteDestino As Boolean = False

            Dim oExpediente As PRCAFLIB.FiscalizacaoWS.expedienteED = Nothing
            Dim oDistribuicao As distribuicaoExpedienteED = Nothing

            ' Fiscais gathered for the signature lines, kept in the order they are added; only the
            ' first two entries are read later.
            Dim lSfiEquipe As New List(Of PRCAFLIB.FiscalizacaoWS.fiscalED)

            ' The query object carries only the id, with its Specified flag set so the value is
            ' sent; consulta returns a new object that replaces it and is used for the rest of the
            ' method.
            oFiscalizacaoED.nroIntFiscalizacao = nroIntFiscalizacao
            oFiscalizacaoED.nroIntFiscalizacaoSpecified = True
            oFiscalizacaoED = oFiscalizacaoWS.consulta(oFiscalizacaoED)

            ' Both stay Nothing unless the inspection came from a distribution. oExpediente is
            ' only ever taken from oDistribuicao, so wherever oExpediente is non-null,
            ' oDistribuicao is non-null too.
            If oFiscalizacaoED.distribuicaoExpedienteEDOrigemFiscalizacao IsNot Nothing Then
                oDistribuicao = oFiscalizacaoED.distribuicaoExpedienteEDOrigemFiscalizacao
                If oDistribuicao.expedienteAux IsNot Nothing Then
                    oExpediente = oDistribuicao.expedienteAux
                End If
            End If
            ' With no expediente, its type reads as 0, which no expediente type matches.
            Dim iTipoExpediente As Integer = If(oExpediente Is Nothing, 0, oExpediente.codGddTipoExpediente)

            Dim stream As MemoryStream
            Dim settings As XmlWriterSettings

            ' Indented output with one attribute per line, encoded as ISO-8859-1, so accented
            ' words such as Pendências are written as single-byte characters.
            settings = New XmlWriterSettings()
            settings.Indent = True
            settings.NewLineOnAttributes = True
            settings.Encoding = System.Text.Encoding.GetEncoding("ISO-8859-1")
            stream = New IO.MemoryStream()

            ' Disposing the writer closes any elements still open, including tabela. The
            ' MemoryStream stays open because CloseOutput is False by default, which is why the
            ' stream can still be passed to the report after this block.
            Using writer As XmlWriter = XmlWriter.Create(stream, settings)
                'Montando sessão de itens fiscalizados
                writer.WriteStartDocument()
                writer.WriteStartElement("tabela")

                Dim iSeqDestAprov As Integer = 1
                Dim iSeqDestAp As Integer = 1
                ' Pendência and apontamento rows are numbered separately, each from 1, across the
                ' whole inspection rather than per evaluation: two pendências in one evaluation
                ' and one in the next get 1, 2 and 3.
                Dim iSeqDestPend As Integer = 1
                Dim iSeqDestRessLeg As Integer = 1
                Dim iNumAvaliacoes As Integer = 0

                ' The label put before the text of every row of the current evaluation; it is
                ' rebuilt for each evaluation.
                Dim sTextoApontamento As String = ""

                Try
                    ' Null collections at any level are skipped, so an inspection with no groups,
                    ' items or evaluations writes only the placeholder row below.
                    If oFiscalizacaoED.gruposFiscalizados IsNot Nothing Then
                        For Each oGrupoFiscalizado As PRCAFLIB.FiscalizacaoWS.grupoFiscalizadoED In oFiscalizacaoED.gruposFiscalizados
                            If oGrupoFiscalizado.itensFiscalizados IsNot Nothing Then
                                For Each oItemFiscalizado As PRCAFLIB.FiscalizacaoWS.itemFiscalizadoED In oGrupoFiscalizado.itensFiscalizados
                                    If oItemFiscalizado.avaliacoes IsNot Nothing Then
                                        For Each oAvaliacao As PRCAFLIB.FiscalizacaoWS.avaliacaoED In oItemFiscalizado.avaliacoes
                                            ' Only evaluations with a result, a grau or a denúncia
                                            ' criterion are processed. VB's Or does not
                                            ' short-circuit, so all three tests are read. Other
                                            ' evaluations write no rows and make no Destino calls.
                                            If oAvaliacao.nroIntTipoResultado <> 0 Or oAvaliacao.nroIntTipoGrau <> 0 Or oAvaliacao.nroIntCritFiscDenuncia > 0 Then
                                                ' Reset so that a label from the previous evaluation
                                                ' never carries into this one; if none of the
                                                ' criterion ids below is non-zero, the rows get an
                                                ' empty label.
                                                sTextoApontamento = ""
                                                ' The first non-zero criterion id wins, in the order
                                                ' credenciado, denúncia, Hab, Crd, Vei, Fpt.
                                                ' Example: group Instalações, item Sala and
                                                ' credenciado criterion Iluminação give "Instalações
                                                ' / Sala / Iluminação:" followed by CRLF.
                                                If oAvaliacao.nroIntCritFiscCreden <> 0 Then
                                                    sTextoApontamento = oGrupoFiscalizado.nomeGrupoFiscalizado & " / " & oItemFiscalizado.descricao & " / " &
                                                     oAvaliacao.criterioFiscalizacaoCredenciadoED.descricao & ":" & vbCrLf
                                                ElseIf oAvaliacao.nroIntCritFiscDenuncia <> 0 Then
                                                    ' Ressalva text is collected only for denúncia
                                                    ' criteria whose indRelatorioFiscalizacao is "S".
                                                    If oAvaliacao.criterioFiscDenunciaED IsNot Nothing Then
                                                        If oAvaliacao.criterioFiscDenunciaED.indRelatorioFiscalizacao = "S" Then
                                                            'Verificando se na avaliação possui destino Ressalva
                                                            Dim oDestinoRessalva As DestinoWS.destinoED = New DestinoWS.destinoED()
                                                            Dim lstDestinoRessalva As DestinoWS.destinoED() = Nothing

                                                            oDestinoRessalva.codGddTipoDestino = enumGddTipoDestino.ressalva
                                                            oDestinoRessalva.codGddTipoDestinoSpecified = True
                                                            oDestinoRessalva.nroIntAvaliacao = oAvaliacao.nroIntAvaliacao
                                                            oDestinoRessalva.nroIntAvaliacaoSpecified = True
                                                            lstDestinoRessalva = oDestinoWS.lista(oDestinoRessalva, oPropListaDestino)

                                                            ' A ressalva is used only when the lookup returns
                                                            ' exactly one destino with a non-empty description;
                                                            ' zero or several results are ignored. Each accepted
                                                            ' one is appended after a CRLF, so TEXTO2 lists them
                                                            ' one per line after its lead sentence.
                                                            If lstDestinoRessalva IsNot Nothing Then
                                                                If lstDestinoRessalva.Length = 1 Then
                                                                    If Not lstDestinoRessalva(0).descricao = "" Then
                                                                        sTextoRessalva = sTextoRessalva & vbCrLf & lstDestinoRessalva(0).descricao
                                                                    End If
                                                                End If
                                                            End If
                                                        End If
                                                    End If
                                                    ' The denúncia label is built whether or not a
                                                    ' ressalva was found, and a missing criterion object
                                                    ' gives an empty criterion description instead of
                                                    ' failing.
                                                    sTextoApontamento = oGrupoFiscalizado.nomeGrupoFiscalizado & " / " & oItemFiscalizado.descricao & " / " &
                                                         If(oAvaliacao.criterioFiscDenunciaED Is Nothing, "", oAvaliacao.criterioFiscDenunciaED.descricao) & ":" & vbCrLf
                                                ElseIf oAvaliacao.nroIntCritFiscHab <> 0 Then
                                                    ' For Hab, Crd, Vei and Fpt criteria, the label
                                                    ' starts with an item identifier (RENACH, process
                                                    ' number or authorization number) before the group;
                                                    ' in the Vei and Fpt forms there is no space after
                                                    ' that first slash.
                                                    sTextoApontamento = "RENACH: " & oItemFiscalizado.formRenachKgid161Cfc & " / " &
                                                     oGrupoFiscalizado.nomeGrupoFiscalizado & " / " &
                                                     oAvaliacao.habCriterioFiscalizacaoED.descricao & ":" & vbCrLf
                                                ElseIf oAvaliacao.nroIntCritFiscCrd <> 0 Then
                                                    sTextoApontamento = "PROCESSO: " & oItemFiscalizado.nsuKcrd100Crd & " / " & oGrupoFiscalizado.nomeGrupoFiscalizado & " / " &
                                                     oAvaliacao.crdCriterioFiscalizacaoED.descricao & ":" & vbCrLf
                                                ElseIf oAvaliacao.nroIntCritFiscVei <> 0 Then
                                                    sTextoApontamento = "PROCESSO: " & oItemFiscalizado.nroProcessoKvin80Crva & " /" & oGrupoFiscalizado.nomeGrupoFiscalizado & " / " &
                                                     oAvaliacao.veiCriterioFiscalizacaoED.descricao & ":" & vbCrLf
                                                ElseIf oAvaliacao.nroIntCritFiscFpt <> 0 Then
                                                    sTextoApontamento = "AUTORIZAÇÃO: " & oItemFiscalizado.nroAutorizaKvin245Fpt & " /" & oGrupoFiscalizado.nomeGrupoFiscalizado & " / " &
                                                        oAvaliacao.criterioFiscFptED.descricao & ":" & vbCrLf
                                                End If

                                                iNumAvaliacoes = 0

                                                'Verificando se na avaliação possui destino Pendência
                                                Dim oDestino As DestinoWS.destinoED = New DestinoWS.destinoED()
                                                Dim lstDestino As DestinoWS.destinoED() = Nothing

                                                ' Pendência destinos of this evaluation: each one
                                                ' becomes a registro row with tipo_destino
                                                ' Pendências, its running sequence number and a
                                                ' description.
                                                oDestino.codGddTipoDestino = enumGddTipoDestino.pendencia
                                                oDestino.codGddTipoDestinoSpecified = True
                                                oDestino.nroIntAvaliacao = oAvaliacao.nroIntAvaliacao
                                                oDestino.nroIntAvaliacaoSpecified = True
                                                lstDestino = oDestinoWS.lista(oDestino, oPropListaDestino)

                                                If Not lstDestino Is Nothing Then
                                                    iNumAvaliacoes = iNumAvaliacoes + 1
                                                    ' The loop reuses oDestino as its iteration
                                                    ' variable. A non-null but empty array writes
                                                    ' nothing and leaves bTem_Pendencia and
                                                    ' bExisteDestino unchanged.
                                                    For Each oDestino In lstDestino
                                                        bTem_Pendencia = True
                                                        bExisteDestino = True

                                                        writer.WriteStartElement("registro")

                                                        writer.WriteStartElement("tipo_destino")
                                                        writer.WriteValue("Pendências")
                                                        writer.WriteEndElement()

                                                        writer.WriteStartElement("seq_descricao")
                                                        writer.WriteValue(iSeqDestPend)
                                                        writer.WriteEndElement()

                                                        writer.WriteStartElement("descricao")
                                                        ' The description is the label, then "Data Limite: "
                                                        ' with the limit date in dd/MM/yyyy, then " - " and
                                                        ' the destino text, for example "Instalações / Sala
                                                        ' / Iluminação:" CRLF "Data Limite: dd/MM/yyyy -
                                                        ' texto".
                                                        writer.WriteValue(sTextoApontamento & _
                                                                          "Data Limite: " & oDestino.dthLimitePendencia.ToString("dd/MM/yyyy") & " - " & _
                                                                          oDestino.descricao)
                                                        writer.WriteEndElement()
                                                        writer.WriteEndElement()
                                                        iSeqDestPend = iSeqDestPend + 1
                                                    Next
                                                End If

                                                'Verificando se na avaliação possui destinos Apontamento
                                                oDestino = New DestinoWS.destinoED()
                                                lstDestino = Nothing

                                                oDestino.codGddTipoDestino = enumGddTipoDestino.apontamento
                                                oDestino.codGddTipoDestinoSpecified = True
                                                oDestino.nroIntAvaliacao = oAvaliacao.nroIntAvaliacao
                                                oDestino.nroIntAvaliacaoSpecified = True
                                                lstDestino = oDestinoWS.lista(oDestino, oPropListaDestino)

                                                If Not lstDestino Is Nothing Then
                                                    iNumAvaliacoes = iNumAvaliacoes + 1
                                                    For Each oDestino In lstDestino
                                                        bTem_Apontamento = True
                                                        bExisteDestino = True
                                                        writer.WriteStartElement("registro")

                                                        writer.WriteStartElement("tipo_destino")
                                                        writer.WriteValue("Apontamentos")
                                                        writer.WriteEndElement()

                                                        writer.WriteStartElement("seq_descricao")
                                                        writer.WriteValue(iSeqDestAp)
                                                        writer.WriteEndElement()

                                                        writer.WriteStartElement("descricao")
                                                        ' Apontamento rows carry no date: the description is
                                                        ' just the label followed by the destino text.
                                                        writer.WriteValue(sTextoApontamento & oDestino.descricao)
                                                        writer.WriteEndElement()
                                                        writer.WriteEndElement()

                                                        iSeqDestAp = iSeqDestAp + 1
                                                    Next
                                                End If

                                                'Caso ainda não tenha sido marcado, verifica se a avaliação possui destino 'Aprovação'
                                                If bGerarRelatorio = False Then
                                                    oDestino = New DestinoWS.destinoED()
                                                    lstDestino = Nothing

                                                    oDestino.codGddTipoDestino = enumGddTipoDestino.aprovacao
                                                    oDestino.codGddTipoDestinoSpecified = True
                                                    oDestino.nroIntAvaliacao = oAvaliacao.nroIntAvaliacao
                                                    oDestino.nroIntAvaliacaoSpecified = True
                                                    lstDestino = oDestinoWS.lista(oDestino, oPropListaDestino)

                                                    If Not lstDestino Is Nothing AndAlso lstDestino.Length > 0 Then
                                                        bGerarRelatorio = True
                                                    End If
                                                End If
                                            End If
                                        Next
                                    End If
                                Next
                            End If
                        Next
                    End If
                    ' When no pendência or apontamento was written, one registro with empty
                    ' ordem_destino, tipo_destino, seq_descricao and descricao elements is written
                    ' so that tabela is never empty; TEM_REGISTRO "N" later tells the report that
                    ' no real row exists.
                    If bExisteDestino = False Then
                        writer.WriteStartElement("registro")
                        writer.WriteStartElement("ordem_destino")
                        writer.WriteEndElement()
                        writer.WriteStartElement("tipo_destino")
                        writer.WriteEndElement()
                        writer.WriteStartElement("seq_descricao")
                        writer.WriteEndElement()
                        writer.WriteStartElement("descricao")
                        writer.WriteEndElement()
                        writer.WriteEndElement()
                    End If
                    ' Flush pushes the buffered XML into the stream while still inside this Try,
                    ' so a write failure is reported with the items-section message.
                    writer.Flush()
                Catch ex As Exception
                    ' Any error in this section, including Destino service failures, is rethrown
                    ' with a section message and the original exception as InnerException.
                    Throw New Exception("Ocorreu um erro ao montar a sessão de itens fiscalizados do relatório de fiscalização", ex)
                End Try
            End Using

            'Criando as variáveis de formulas que aparecerão no relatório
            Try
                ' The layout file is set on the ReportDocument first; every formula and the XML
                ' data source set later go to this same document.
                SetaCaminhoRel(rptRelFiscalizacao, "CAFRelFiscalizacao.rpt")
                'Setando a fórmula de código para o relatório.
                SetaFormulaRel(rptRelFiscalizacao, "COD_FISC", oFiscalizacaoED.codAnoSeq)
                'Setando a formula de situação a ser apresentada 
                SetaFormulaRel(rptRelFiscalizacao, "SITUACAO", goTrataBD.DescrDominio("SITUACAO_FISCALIZ", IIf(iSituacao > 0, iSituacao, oFiscalizacaoED.codGddSituacaoFiscaliz)))
                'Setando a fórmula de tipo da fiscalização para o relatório.
                If oFiscalizacaoED.codGddTipoFiscalizacao = enumGddTipoFiscalizacao.ordinaria Or oExpediente Is Nothing Then
                    ' Ordinária, or an inspection with no expediente, shows only the inspection
                    ' type. Every other one appends " - " and the expediente type description.
                    SetaFormulaRel(rptRelFiscalizacao, "TIPO_FISC", GetTipoFiscalizacao(oFiscalizacaoED.codGddTipoFiscalizacao))
                Else
                    SetaFormulaRel(rptRelFiscalizacao, "TIPO_FISC", GetTipoFiscalizacao(oFiscalizacaoED.codGddTipoFiscalizacao) & " - " & goTrataBD.DescrDominio("TIPO_EXPEDIENTE", oExpediente.codGddTipoExpediente))
                End If
                'tpCredenKgid213 maior que zero - fiscalização de credenciado (empresa)
                If oFiscalizacaoED.tpCredenKgid213 > 0 Then
                    ' Company credenciados are looked up by client code. A Nothing result stops
                    ' the header with "Credenciado não encontrado.", which the header Catch wraps.
                    Dim oCredenciadoWS As New CredenciadoRNImplClient(GetBind, GetEndpointAddress("Credenciado"))
                    gSubSetaDadosSessao(oCredenciadoWS)

                    Dim oCredenciadoED As New PRCAFLIB.CredenciadoWS.credenciadoED()
                    oCredenciadoED.k200CodCliente = oFiscalizacaoED.codClienteKgid200
                    oCredenciadoED = oCredenciadoWS.consultaSimples(oCredenciadoED)

                    If oCredenciadoED IsNot Nothing Then
                        'Setando a fórmula de nome do credenciado para o relatório.
                        SetaFormulaRel(rptRelFiscalizacao, "CREDEN_TITULO", oFiscalizacaoED.codClienteKgid200 & " - " & _
                                       oCredenciadoED.k200NomeAbrev)

                        'Setando a fórmula de código do credenciado no relatório
                        SetaFormulaRel(rptRelFiscalizacao, "COD_CREDEN", oFiscalizacaoED.codClienteKgid200)

                        'Setando a fórmula de município do credenciado no relatório
                        If Not oCredenciadoED.municipioED Is Nothing Then
                            ' MUNIC_CREDEN is left unset when the credenciado has no municipality.
                            SetaFormulaRel(rptRelFiscalizacao, "MUNIC_CREDEN", oCredenciadoED.municipioED.k32NomeMunic)
                        End If

                        ' SUBSTITUINDO is set only for a CFC credenciado whose responsible person
                        ' is present and whose function is "Diretor de Ensino CFC"; otherwise the
                        ' formula is not touched.
                        If oFiscalizacaoED.tpCredenKgid213 = _GDDConstantesMTM.GDDTpCreden.Cfc And respPresente = "S" And funcaoResponsavel = "Diretor de Ensino CFC" Then
                            SetaFormulaRel(rptRelFiscalizacao, "SUBSTITUINDO", "Substituindo o Diretor Geral")
                        End If
                    Else
                        Throw New Exception("Credenciado não encontrado.")
                    End If
                Else
                    ' With no credenciado type, the inspected party is a professional, found by
                    ' identity document and its UF. The title still starts with codClienteKgid200,
                    ' while COD_CREDEN is set to an empty string.
                    Dim oCredenciadoProfWS As New PRCAFLIB.CredenciadoProfissionalWS.CredenciadoProfissionalRNImplClient(GetBind, GetEndpointAddress("CredenciadoProfissional"))
                    gSubSetaDadosSessao(oCredenciadoProfWS)

                    Dim oCredenciadoProf As New PRCAFLIB.CredenciadoProfissionalWS.credenciadoProfissionalED()
                    oCredenciadoProf.k205DocIdent = oFiscalizacaoED.docIdentKgid205
                    oCredenciadoProf.k205UfDocIdent = oFiscalizacaoED.ufDocIdentKgid205
                    oCredenciadoProf = oCredenciadoProfWS.consultaSimples(oCredenciadoProf)

                    If oCredenciadoProf IsNot Nothing Then
                        'Setando a fórmula de nome do credenciado para o relatório.
                        SetaFormulaRel(rptRelFiscalizacao, "CREDEN_TITULO", oFiscalizacaoED.codClienteKgid200 & " - " & _
                                       oCredenciadoProf.k205Nome)

                        'Setando a fórmula de código do credenciado no relatório
                        SetaFormulaRel(rptRelFiscalizacao, "COD_CREDEN", "")

                        If Not oCredenciadoProf.municipioED Is Nothing Then
                            SetaFormulaRel(rptRelFiscalizacao, "MUNIC_CREDEN", oCredenciadoProf.municipioED.k32NomeMunic)
                        End If
                    Else
                        Throw New Exception("Credenciado não encontrado.")
                    End If
                End If

                'Setando as fórmulas de Fiscais e Equipes para o relatório
                If oFiscalizacaoED.codGddTipoFiscalizacao = enumGddTipoFiscalizacao.ordinaria Then
                    ' Ordinária takes the first two fiscais of the team; a one-member team gives
                    ' only the first.
                    lSfiEquipe.Add(oFiscalizacaoED.equipeED.equipeFiscal(0).fiscalED)
                    If oFiscalizacaoED.equipeED.equipeFiscal.Length > 1 Then lSfiEquipe.Add(oFiscalizacaoED.equipeED.equipeFiscal(1).fiscalED)

                    'Setando a fórmula de Equipe para o relatório
                    sAssinaturas = oFiscalizacaoED.equipeED.descricao
                ElseIf oFiscalizacaoED.codGddTipoFiscalizacao = enumGddTipoFiscalizacao.denuncia Then
                    ' Denúncia signatures come from the distribution. When the inspection has no
                    ' expediente, lSfiEquipe and sAssinaturas stay empty: FISCAL1 is not set, and
                    ' FISCAL2 and EQUIPE are blank.
                    If oExpediente IsNot Nothing Then
                        Dim nroIntFiscal As Integer = oDistribuicao.nroIntFiscal
                        Dim nroIntEquipe As Integer = oDistribuicao.nroIntEquipe
                        ' A positive nroIntEquipe means a team was assigned. Its embedded equipeED
                        ' is used when present; otherwise the team is fetched from the Equipe
                        ' service by the nroIntEquipe of the first fiscalizacaoExpedienteED's
                        ' distribuicaoExpedienteDevolNull.
                        If nroIntEquipe > 0 Then
                            If oDistribuicao.equipeED IsNot Nothing Then
                                sAssinaturas = oDistribuicao.equipeED.descricao
                                lSfiEquipe.Add(oDistribuicao.equipeED.equipeFiscal(0).fiscalED)
                                If oDistribuicao.equipeED.equipeFiscal.Length > 1 Then lSfiEquipe.Add(oDistribuicao.equipeED.equipeFiscal(1).fiscalED)
                            Else

                                Dim oEquipeWS As New EquipeRNImplClient(PRCAFLIB.CCafGen.GetBind(), PRCAFLIB.CCafGen.GetEndpointAddress("Equipe"))
                                Dim oEquipeEDRef As New TELLEREN.EquipeWS.equipeED()
                                PRCAFLIB.CCafGen.gSubSetaDadosSessao(oEquipeWS)

                                oEquipeEDRef.nroIntEquipe = oFiscalizacaoED.fiscalizacaoExpedienteED(0).expedienteED.distribuicaoExpedienteDevolNull.nroIntEquipe
                                oEquipeEDRef.nroIntEquipeSpecified = True
                                oEquipeEDRef = oEquipeWS.consulta(oEquipeEDRef)

                                If oEquipeEDRef IsNot Nothing Then
                                    'Setando a fórmula de Equipe para o relatório
                                    sAssinaturas = oEquipeEDRef.descricao

                                    Dim oSup As New PRCAFLIB.FiscalizacaoWS.fiscalED()
                                    Dim oSup2 As New PRCAFLIB.FiscalizacaoWS.fiscalED()

                                    ' lSfiEquipe holds FiscalizacaoWS fiscalED objects, while
                                    ' these fiscais come from the Equipe proxy. Each is therefore
                                    ' passed to ClonarObjeto with a new FiscalizacaoWS instance
                                    ' instead of being added directly; a one-member team adds only
                                    ' oSup.
                                    PRD1LibNET.CFunGen.ClonarObjeto(oSup, oEquipeEDRef.equipeFiscal(0).fiscalED)
                                    If oEquipeEDRef.equipeFiscal.Length > 1 Then PRD1LibNET.CFunGen.ClonarObjeto(oSup2, oEquipeEDRef.equipeFiscal(1).fiscalED)

                                    lSfiEquipe.Add(oSup)
                                    If oEquipeEDRef.equipeFiscal.Length > 1 Then lSfiEquipe.Add(oSup2)
                                End If
                            End If
                        End If
                        ' A designated fiscal, and the inspection's auxiliary fiscal if there is
                        ' one, are added after any team members, loaded through FiscalRN and
                        ' reduced to id and name. Only two names are printed, so a two-member team
                        ' plus a fiscal fills FISCAL1 and FISCAL2 from the team.
                        If nroIntFiscal > 0 Then
                            Dim oFiscal As PRCAFLIB.FiscalED = New PRCAFLIB.FiscalRN().Consulta(oDistribuicao.nroIntFiscal)

                            Dim oSup As New PRCAFLIB.FiscalizacaoWS.fiscalED()
                            oSup.nroIntFiscal = oFiscal.NroIntFiscal
                            oSup.nomeFiscal = oFiscal.NomeFiscal

                            lSfiEquipe.Add(oSup)

                            If oFiscalizacaoED.nroIntFiscalAuxiliar > 0 Then
                                oFiscal = New PRCAFLIB.FiscalRN().Consulta(oFiscalizacaoED.nroIntFiscalAuxiliar)

                                oSup = New PRCAFLIB.FiscalizacaoWS.fiscalED()
                                oSup.nroIntFiscal = oFiscal.NroIntFiscal
                                oSup.nomeFiscal = oFiscal.NomeFiscal

                                lSfiEquipe.Add(oSup)
                            End If
                        End If
                    End If
                End If

                ' Only the first two names reach the report. FISCAL2 is filled when the list
                ' holds two or more entries. With one entry it is blank.
                If lSfiEquipe.Count >= 1 Then
                    SetaFormulaRel(rptRelFiscalizacao, "FISCAL1", lSfiEquipe(0).nomeFiscal)
                End If
                If lSfiEquipe.Count >= 2 Then
                    SetaFormulaRel(rptRelFiscalizacao, "FISCAL2", lSfiEquipe(1).nomeFiscal)
                Else
                    SetaFormulaRel(rptRelFiscalizacao, "FISCAL2", "")
                End If
                ' Spaces around the team description are trimmed; with no team, EQUIPE gets an
                ' empty string.
                SetaFormulaRel(rptRelFiscalizacao, "EQUIPE", Trim(sAssinaturas))

                ' TITULAR takes nomeResponsavel exactly as passed, which is empty by default.
                SetaFormulaRel(rptRelFiscalizacao, "TITULAR", nomeResponsavel)
                ' DATA_ENCER is always written, either as the caller's string unchanged or as an
                ' empty string, so the formula never keeps its layout value.
                If Not sDataEncerramento = "" Then
                    SetaFormulaRel(rptRelFiscalizacao, "DATA_ENCER", sDataEncerramento)
                Else
                    SetaFormulaRel(rptRelFiscalizacao, "DATA_ENCER", "")
                End If

                'Fórmula TEM_REGISTRO: S quando o relatório possui registro de pendência ou apontamento, N caso contrário.
                SetaFormulaRel(rptRelFiscalizacao, "TEM_REGISTRO", IIf(bExisteDestino, "S", "N"))

                ' CONCLUSAO_PARCIAL is set to "S" only for an inspection partially concluded with
                ' pendências; in every other case it is not set here.
                If oFiscalizacaoED.codGddSituacaoFiscaliz = enumGddSituacaoFiscaliz.concParcialPend Then
                    SetaFormulaRel(rptRelFiscalizacao, "CONCLUSAO_PARCIAL", "S")
                End If

                ' The logged client, operator and municipality come from the global session
                ' object.
                SetaFormulaRel(rptRelFiscalizacao, "CLIENTE_LOGADO", goGeral.MTM.pMTM.Cliente)
                SetaFormulaRel(rptRelFiscalizacao, "OPERADOR_LOGADO", goGeral.MTM.pMTM.Operador)
                SetaFormulaRel(rptRelFiscalizacao, "MUNICIPIO_LOGADO", goGeral.MTM.pMTM.NomeMunic)

            Catch ex As Exception
                ' Errors from the credenciado lookups, team and fiscal lookups or formula setting
                ' are rethrown with the header-section message.
                Throw New Exception("Ocorreu um erro ao montar a sessão de cabeçalho do relatório de fiscalização", ex)
            End Try

            'Criando as variáveis de formulas que aparecerão no relatório
            Try
                'Definindo se o relatório trata ou não de denúncia sem registros
                SetaFormulaRel(rptRelFiscalizacao, "DENUN_SEM_REG", "N")
                'Definindo se possui apontamento com informação
                SetaFormulaRel(rptRelFiscalizacao, "SEM_PEND_APO_COM_INF", "N")

                ' sTextoConclusao1 to sTextoConclusao5 feed TEXTO1, TEXTO_NEGRITO, TEXTO2,
                ' CONCLUSAO and TITULO_CONCLUSAO at the end; any part not assigned stays an empty
                ' string.
                Dim sTextoConclusao2 As String = ""
                Dim sTextoConclusao3 As String = ""
                Dim sTextoConclusao4 As String = ""
                Dim sTextoConclusao5 As String = ""
                'Determinando o título e os parágrafos de acordo com o tipo de fiscalização
                Dim sTextoConclusao1 As String = ""

                ' bFiscAcomp marks a denúncia inspection whose expediente type is
                ' fiscalizAcompanhada; every wording decision below treats it like an ordinária.
                Dim bFiscAcomp As Boolean = False

                If oFiscalizacaoED.codGddTipoFiscalizacao = enumGddTipoFiscalizacao.denuncia Then
                    If oExpediente IsNot Nothing Then
                        If oExpediente.codGddTipoExpediente = enumGddTipoDistribuicao.fiscalizAcompanhada Then
                            bFiscAcomp = True
                        End If
                    End If
                End If


                If oFiscalizacaoED.codGddTipoFiscalizacao = enumGddTipoFiscalizacao.ordinaria Or bFiscAcomp Then
                    'Setando o primeiro parágrafo
                    If oFiscalizacaoED.tpCredenKgid213 > 0 Then
                        ' For a Cdv credenciado, the opening leaves out the clause about randomly
                        ' selected processes; other credenciado types include it. Both versions
                        ' name the client code twice.
                        If oFiscalizacaoED.tpCredenKgid213 = _GDDConstantesMTM.GDDTpCreden.Cdv Then
                            sTextoConclusao1 = "Examinamos as instalações do " & oFiscalizacaoED.codClienteKgid200 & ", os procedimentos técnicos de seus profissionais e a procedência ou não" &
                                   " de outros expedientes envolvendo o " & oFiscalizacaoED.codClienteKgid200 & " e seus profissionais, tudo confrontado com registros no Sistema GID e," &
                                   " com base nesse exame, emitimos o presente "
                        Else
                            sTextoConclusao1 = "Examinamos as instalações do " & oFiscalizacaoED.codClienteKgid200 & ", os procedimentos técnicos de seus profissionais e a documentação de" &
                                   " alguns processos, aleatoriamente selecionados, e a procedência ou não de outros expedientes envolvendo o " & oFiscalizacaoED.codClienteKgid200 & " e" &
                                   " seus profissionais, tudo confrontado com registros no Sistema GID e, com base nesse exame, emitimos o presente "
                        End If
                    Else
                        ' Professional inspections use the same wording but with no client code.
                        sTextoConclusao1 = "Examinamos as instalações, os procedimentos técnicos de seus profissionais e a documentação de" &
                                     " alguns processos, aleatoriamente selecionados, e a procedência ou não de outros expedientes envolvendo seus" &
                                     " profissionais, tudo confrontado com registros no Sistema GID e, com base nesse exame, emitimos" &
                                     " o presente "
                    End If
                    ' The ordinária opening reads TEXTO1, then "Relatório de Fiscalização", then "
                    ' contendo a conclusão sobre os exames realizados.".
                    sTextoConclusao2 = "Relatório de Fiscalização"
                    sTextoConclusao3 = " contendo a conclusão sobre os exames realizados."
                Else
                    'Determinando os primeiros parágrafos para denúncias/aguardando fiscalização
                    If oFiscalizacaoED.codGddTipoFiscalizacao = enumGddTipoFiscalizacao.denuncia And iTipoExpediente > 0 Then
                        Dim sNumFiscOrigem As String = ""
                        Dim sNumFiscDenuncia As String = ""

                        ' A second Fiscalizacao client, built through the CCafGen helpers, is used
                        ' only to read the closing dates of the origin inspections.
                        Dim oFiscalizacaoOrigemWS As New FiscalizacaoRNImplClient(PRCAFLIB.CCafGen.GetBind(), PRCAFLIB.CCafGen.GetEndpointAddress("Fiscalizacao"))
                        PRCAFLIB.CCafGen.gSubSetaDadosSessao(oFiscalizacaoOrigemWS)
                        Dim oFiscOrigem As New PRCAFLIB.FiscalizacaoWS.fiscalizacaoED()

                        ' For a plain denúncia expediente, TEXTO2 becomes "Em Síntese, a denúncia
                        ' informa o seguinte:" followed by the collected ressalvas, one per line.
                        If oExpediente.codGddTipoExpediente = enumGddTipoDistribuicao.denuncia Then
                            sTextoConclusao1 = "Esta fiscalização examinou denúncias sobre supostas irregularidades que, em tese, " &
                                "estariam ocorrendo e envolvendo este Credenciado - " & oFiscalizacaoED.codClienteKgid200 & ". "
                            sTextoConclusao3 = "Em Síntese, a denúncia informa o seguinte:"
                        Else
                            ' Other expediente types start with "Esta fiscalização verificou a
                            ' situação" and add one phrase per type; types not listed add no
                            ' phrase.
                            sTextoConclusao1 = "Esta fiscalização verificou a situação"
                            Select Case oExpediente.codGddTipoExpediente
                                Case enumGddTipoDistribuicao.certifSuspensa
                                    sTextoConclusao1 += " dos critérios com exames suspensos"
                                Case enumGddTipoDistribuicao.pendApont
                                    sTextoConclusao1 += " das Pendências/Apontamentos registrados"
                                Case enumGddTipoDistribuicao.pendencia
                                    sTextoConclusao1 += " das Pendências registradas"
                                Case enumGddTipoDistribuicao.apontamentos
                                    sTextoConclusao1 += " dos Apontamentos registrados"
                            End Select
                            ' One origin gives "... na fiscalização Nº A realizada em dd/MM/yyyy
                            ' na sede deste Credenciado."; several give "... nas fiscalizações Nº
                            ' A, realizada em dd/MM/yyyy, Nº B, realizada em dd/MM/yyyy, todas na
                            ' sede deste Credenciado.". A null or empty list adds nothing.
                            If Not oFiscalizacaoED.fiscalizacaoExpedienteED Is Nothing Then
                                If oFiscalizacaoED.fiscalizacaoExpedienteED.Length = 1 Then
                                    sNumFiscOrigem = oFiscalizacaoED.fiscalizacaoExpedienteED(0).expedienteED.codFiscalizacaoFormatado
                                    oFiscOrigem.nroIntFiscalizacao = oFiscalizacaoED.fiscalizacaoExpedienteED(0).expedienteED.nroIntFiscalizacaoOrigem
                                    oFiscOrigem.nroIntFiscalizacaoSpecified = True
                                    ' oFiscOrigem is replaced by each consultaSimples result and
                                    ' then reused as the next query, with its id set again.
                                    oFiscOrigem = oFiscalizacaoOrigemWS.consultaSimples(oFiscOrigem)
                                    sTextoConclusao1 += " na fiscalização Nº " & sNumFiscOrigem & " realizada em " & oFiscOrigem.dthEncerramento.ToString("dd/MM/yyyy") &
                                        " na sede deste Credenciado."
                                ElseIf oFiscalizacaoED.fiscalizacaoExpedienteED.Length > 1 Then
                                    sTextoConclusao1 += " nas fiscalizações"
                                    For Each oFiscOrigemExp As fiscalizacaoExpedienteED In oFiscalizacaoED.fiscalizacaoExpedienteED
                                        sNumFiscOrigem = oFiscOrigemExp.expedienteED.codFiscalizacaoFormatado
                                        oFiscOrigem.nroIntFiscalizacao = oFiscOrigemExp.expedienteED.nroIntFiscalizacaoOrigem
                                        oFiscOrigem.nroIntFiscalizacaoSpecified = True
                                        oFiscOrigem = oFiscalizacaoOrigemWS.consultaSimples(oFiscOrigem)

                                        sTextoConclusao1 += " Nº " & sNumFiscOrigem & ", realizada em " & oFiscOrigem.dthEncerramento.ToString("dd/MM/yyyy") &
                                         ","
                                    Next
                                    sTextoConclusao1 += " todas na sede deste Credenciado."
                                End If
                            End If
                        End If
                    End If
                End If
                'Determinando os demais parágrafos para denúncias/aguardando fiscalização
                'Determinando o texto do parágrafo principal
                If Not bExisteDestino Then
                    If oFiscalizacaoED.codGddTipoFiscalizacao = enumGddTipoFiscalizacao.ordinaria Or bFiscAcomp Then
                        sTextoConclusao4 = "Encerrada"
                        If oFiscalizacaoED.codGddSituacaoFiscaliz = enumGddSituacaoFiscaliz.concParcialPend Then
                            sTextoConclusao4 += " parcialmente"
                            sTextoConclusao5 = "CONCLUSÃO PARCIAL"
                        Else
                            sTextoConclusao5 = "CONCLUSÃO"
                        End If
                        ' Example: ordinária X, partially concluded with pendências, at
                        ' credenciado C, with no aprovação, gives "Encerrada parcialmente a
                        ' fiscalização Nº X no C, não foi constatada ..." under the title
                        ' CONCLUSÃO PARCIAL.
                        sTextoConclusao4 += " a fiscalização Nº " & oFiscalizacaoED.codAnoSeq

                        If oFiscalizacaoED.tpCredenKgid213 > 0 Then
                            sTextoConclusao4 += " no " & oFiscalizacaoED.codClienteKgid200
                        End If

                        If bGerarRelatorio Then
                            sTextoConclusao4 += ", constatou-se a ocorrência de descumprimento das normativas vigentes nos procedimentos examinados. " & vbCrLf &
                                "Tais ocorrências serão encaminhadas às áreas responsáveis para apuração de responsabilidade e regularização, conforme o caso. Se necessário, V. Sa. será cientificado oportunamente para conhecimento e providências necessárias." & vbCrLf & vbCrLf &
                                "Atenciosamente, " & vbCrLf & vbCrLf
                            ' SEM_PEND_APO_COM_INF changes to "S" only together with the
                            ' non-compliance wording.
                            SetaFormulaRel(rptRelFiscalizacao, "SEM_PEND_APO_COM_INF", "S")
                        Else
                            sTextoConclusao4 += ", não foi constatada a existência de Pendências e nem de Apontamentos que mereçam registro neste Relatório de Fiscalização."
                        End If
                    Else
                        'Específico para denúncias
                        Select Case iTipoExpediente
                            Case enumGddTipoDistribuicao.denuncia
                                ' A denúncia with nothing recorded forces respPresente to "N",
                                ' which later becomes ASSINATURA_TITULAR, and sets DENUN_SEM_REG
                                ' to "S".
                                respPresente = "N"
                                SetaFormulaRel(rptRelFiscalizacao, "DENUN_SEM_REG", "S")
                                If oFiscalizacaoED.codGddSituacaoFiscaliz = enumGddSituacaoFiscaliz.concParcialPend Then
                                    sTextoConclusao5 = "CONCLUSÃO PARCIAL"
                                Else
                                    sTextoConclusao5 = "CONCLUSÃO"
                                End If
                                sTextoConclusao4 = "Os exames e as diligências realizadas foram executados no intuito de apurar a verdade sobre" & _
                                       " os fatos denunciados e de acordo com as exigências que o caso requeria, e, ao final, " & _
                                       "concluiu-se pelo arquivamento do presente relatório tendo em vista que dos fatos denunciados " & _
                                       "nada foi comprovado que justificasse o registro de Pendências " & _
                                       "e/ou Apontamentos."

                            Case enumGddTipoDistribuicao.certifSuspensa
                                If oFiscalizacaoED.codGddSituacaoFiscaliz = enumGddSituacaoFiscaliz.concParcialPend Then
                                    sTextoConclusao5 = "CONCLUSÃO PARCIAL"
                                Else
                                    sTextoConclusao5 = "CONCLUSÃO"
                                End If
                                sTextoConclusao4 = "Os critérios com exames suspensos foram examinados de acordo com o que constava no " & _
                                       "Relatório de Fiscalização acima referido e, ao final, concluiu-se pelo arquivamento do processo."

                            ' pendApont, pendencia and apontamentos share one pattern. They refer
                            ' to one or several earlier reports according to the
                            ' fiscalizacaoExpedienteED count, then end with either the
                            ' non-compliance text when bGerarRelatorio is set or the statement
                            ' that everything was handled. Their title is always CONCLUSÃO, even
                            ' when the conclusion is partial.
                            Case enumGddTipoDistribuicao.pendApont
                                sTextoConclusao5 = "CONCLUSÃO"
                                sTextoConclusao4 = "As Pendências/Apontamentos foram examinadas de acordo com o que constava"
                                If Not oFiscalizacaoED.fiscalizacaoExpedienteED Is Nothing Then
                                    If oFiscalizacaoED.fiscalizacaoExpedienteED.Length = 1 Then
                                        sTextoConclusao4 += " no Relatório de Fiscalização acima referido"
                                    ElseIf oFiscalizacaoED.fiscalizacaoExpedienteED.Length > 1 Then
                                        sTextoConclusao4 += " nos Relatórios de Fiscalizações acima referidos"
                                    End If
                                End If
                                If bGerarRelatorio Then
                                    sTextoConclusao4 += ", constatou-se a ocorrência de descumprimento das normativas vigentes nos procedimentos examinados. " & vbCrLf &
                                        "Tais ocorrências serão encaminhadas às áreas responsáveis para apuração de responsabilidade e regularização, conforme o caso. Se necessário, V. Sa. será cientificado oportunamente para conhecimento e providências necessárias." & vbCrLf & vbCrLf &
                                        "Atenciosamente, " & vbCrLf & vbCrLf
                                    SetaFormulaRel(rptRelFiscalizacao, "SEM_PEND_APO_COM_INF", "S")
                                Else
                                    sTextoConclusao4 += " e, ao final, concluiu-se que todas foram providenciadas pelo Credenciado não restando, nesse momento, nenhum outro registro a fazer sobre elas."
                                End If

                            Case enumGddTipoDistribuicao.pendencia
                                sTextoConclusao5 = "CONCLUSÃO"
                                sTextoConclusao4 = "As Pendências foram examinadas de acordo com o que constava"
                                If Not oFiscalizacaoED.fiscalizacaoExpedienteED Is Nothing Then
                                    If oFiscalizacaoED.fiscalizacaoExpedienteED.Length = 1 Then
                                        sTextoConclusao4 += " no Relatório de Fiscalização acima referido"
                                    ElseIf oFiscalizacaoED.fiscalizacaoExpedienteED.Length > 1 Then
                                        sTextoConclusao4 += " nos Relatórios de Fiscalizações acima referidos"
                                    End If
                                End If
                                If bGerarRelatorio Then
                                    sTextoConclusao4 += ", constatou-se a ocorrência de descumprimento das normativas vigentes nos procedimentos examinados. " & vbCrLf &
                                        "Tais ocorrências serão encaminhadas às áreas responsáveis para apuração de responsabilidade e regularização, conforme o caso. Se necessário, V. Sa. será cientificado oportunamente para conhecimento e providências necessárias." & vbCrLf & vbCrLf &
                                        "Atenciosamente, " & vbCrLf & vbCrLf
                                    SetaFormulaRel(rptRelFiscalizacao, "SEM_PEND_APO_COM_INF", "S")
                                Else
                                    sTextoConclusao4 += " e, ao final, concluiu-se que todas foram providenciadas pelo Credenciado não restando, nesse momento, nenhum outro registro a fazer sobre elas."
                                End If

                            ' An empty Case in VB does not fall through, so fiscalizAcompanhada
                            ' leaves both texts blank here; apontamentos has its own body.
                            Case enumGddTipoDistribuicao.fiscalizAcompanhada
                            Case enumGddTipoDistribuicao.apontamentos
                                sTextoConclusao5 = "CONCLUSÃO"
                                sTextoConclusao4 = "Os Apontamentos foram examinados de acordo com o que constava"
                                If Not oFiscalizacaoED.fiscalizacaoExpedienteED Is Nothing Then
                                    If oFiscalizacaoED.fiscalizacaoExpedienteED.Length = 1 Then
                                        sTextoConclusao4 += " no Relatório de Fiscalização acima referido"
                                    ElseIf oFiscalizacaoED.fiscalizacaoExpedienteED.Length > 1 Then
                                        sTextoConclusao4 += " nos Relatórios de Fiscalizações acima referidos"
                                    End If
                                End If
                                If bGerarRelatorio Then
                                    sTextoConclusao4 += ", constatou-se a ocorrência de descumprimento das normativas vigentes nos procedimentos examinados. " & vbCrLf &
                                        "Tais ocorrências serão encaminhadas às áreas responsáveis para apuração de responsabilidade e regularização, conforme o caso. Se necessário, V. Sa. será cientificado oportunamente para conhecimento e providências necessárias." & vbCrLf & vbCrLf &
                                        "Atenciosamente, " & vbCrLf & vbCrLf
                                    SetaFormulaRel(rptRelFiscalizacao, "SEM_PEND_APO_COM_INF", "S")
                                Else
                                    sTextoConclusao4 += " e, ao final, concluiu-se que todas foram providenciadas pelo Credenciado não restando, nesse momento, nenhum outro registro a fazer sobre elas."
                                End If
                        End Select
                    End If

                Else

                    ' With rows present, the ordinária text ends with ", constatou-se necessário o
                    ' registro de:", and the rows follow in the report.
                    If oFiscalizacaoED.codGddTipoFiscalizacao = enumGddTipoFiscalizacao.ordinaria Or bFiscAcomp Then
                        sTextoConclusao4 = "Encerrada"

                        If oFiscalizacaoED.codGddSituacaoFiscaliz = enumGddSituacaoFiscaliz.concParcialPend Then
                            sTextoConclusao4 += " parcialmente"
                            sTextoConclusao5 = "CONCLUSÃO PARCIAL"
                        Else
                            sTextoConclusao5 = "CONCLUSÃO"
                        End If
                        sTextoConclusao4 += " a fiscalização Nº " & oFiscalizacaoED.codAnoSeq

                        If oFiscalizacaoED.tpCredenKgid213 > 0 Then
                            sTextoConclusao4 += " no " & oFiscalizacaoED.codClienteKgid200
                        End If
                        sTextoConclusao4 += ", constatou-se necessário o registro de:"
                    Else
                        ' Only denúncia inspections whose expediente is not fiscalizAcompanhada
                        ' get wording here; the title follows the partial-pendência situation for
                        ' every expediente type.
                        If oFiscalizacaoED.codGddTipoFiscalizacao = enumGddTipoFiscalizacao.denuncia And iTipoExpediente <> enumGddTipoDistribuicao.fiscalizAcompanhada Then
                            If oFiscalizacaoED.codGddSituacaoFiscaliz = enumGddSituacaoFiscaliz.concParcialPend Then
                                sTextoConclusao5 = "CONCLUSÃO PARCIAL"
                            Else
                                sTextoConclusao5 = "CONCLUSÃO"
                            End If
                            Select Case iTipoExpediente
                                Case enumGddTipoDistribuicao.denuncia
                                    sTextoConclusao4 = "Os exames e as diligências realizadas foram executados no intuito de apurar a verdade sobre" & _
                                           " os fatos denunciados e de acordo com as exigências que o caso requeria, e, ao final, " & _
                                           "concluiu-se pelo registro de:"

                                Case enumGddTipoDistribuicao.certifSuspensa
                                    sTextoConclusao4 = "Os critérios com exames suspensos foram examinados de acordo com o que constava no " & _
                                           "Relatório de Fiscalização acima referido e, ao final, concluiu-se pelo registro de:"

                                ' pendApont and pendencia use only their opening phrase;
                                ' apontamentos adds the reference to the earlier report or reports
                                ' and " e, ao final, concluiu-se pelo registro de:".
                                Case enumGddTipoDistribuicao.pendApont
                                    sTextoConclusao4 = "As Pendências/Apontamentos foram examinados de acordo com o que constava"
                                Case enumGddTipoDistribuicao.pendencia
                                    sTextoConclusao4 = "As Pendências foram examinadas de acordo com o que constava"
                                Case enumGddTipoDistribuicao.fiscalizAcompanhada
                                Case enumGddTipoDistribuicao.apontamentos
                                    sTextoConclusao4 = "Os Apontamentos foram examinados de acordo com o que constava"
                                    If Not oFiscalizacaoED.fiscalizacaoExpedienteED Is Nothing Then
                                        If oFiscalizacaoED.fiscalizacaoExpedienteED.Length = 1 Then
                                            sTextoConclusao4 += " no Relatório de Fiscalização acima referido"
                                        ElseIf oFiscalizacaoED.fiscalizacaoExpedienteED.Length > 1 Then
                                            sTextoConclusao4 += " nos Relatórios de Fiscalizações acima referidos"
                                        End If
                                    End If

                                    sTextoConclusao4 += " e, ao final, concluiu-se pelo registro de:"
                            End Select
                        End If
                    End If

                End If

                ' TEXTO2 gets sTextoConclusao3 followed by every collected ressalva, and
                ' ASSINATURA_TITULAR gets respPresente, which the denúncia branch above may have
                ' changed to "N".
                SetaFormulaRel(rptRelFiscalizacao, "TEXTO1", sTextoConclusao1)
                SetaFormulaRel(rptRelFiscalizacao, "TEXTO_NEGRITO", sTextoConclusao2)
                SetaFormulaRel(rptRelFiscalizacao, "TEXTO2", sTextoConclusao3 & sTextoRessalva)
                SetaFormulaRel(rptRelFiscalizacao, "TITULO_CONCLUSAO", sTextoConclusao5)
                SetaFormulaRel(rptRelFiscalizacao, "CONCLUSAO", sTextoConclusao4)
                SetaFormulaRel(rptRelFiscalizacao, "ASSINATURA_TITULAR", respPresente)
                'Setando a origem de dados para o formulário.
                SetaDataSourceXMLRel(rptRelFiscalizacao, stream, Nothing)
            Catch ex As Exception
                ' Errors while choosing or setting the conclusion texts, or while attaching the
                ' data source, are rethrown wrapped with this section message.
                Throw New Exception("Ocorreu um erro ao montar a sessão de itens fiscalizados do relatório de fiscalização", ex)
            End Try

            ' The message is chosen before display so that the wrap names the step being
            ' attempted: PDF generation or opening the viewer.
            Dim sMsgErro As String = IIf(sArquivoPDF = "", "Ocorreu um erro ao abrir o relatório de fiscalização",
                                         "Ocorreu um erro ao gerar PDF do relatório de fiscalização")

            Try
                ' With a file name, the report is exported to that PDF path and then also shown in
                ' a modal viewer; without one, it opens non-modally and the method returns at
                ' once.
                If sArquivoPDF <> "" Then
                    rptRelFiscalizacao.ExportToDisk(ExportFormatType.PortableDocFormat, sArquivoPDF)
                    Dim frmShowRelat As New frmShowRelatorio(rptRelFiscalizacao) 'Form de visualização do relatório
                    frmShowRelat.ShowDialog()
                Else
                    Dim frmShowRelat As New frmShowRelatorio(rptRelFiscalizacao) 'Form de visualização do relatório
                    frmShowRelat.Show()
                End If

            Catch ex As Exception
                Throw New Exception(sMsgErro, ex)
            End Try
            Return True
        Catch ex As Exception
            Throw New Exception("Ocorreu um erro ao montar o relatório de fiscalização", ex)
        End Try
    End Function


#End Region

End Module
