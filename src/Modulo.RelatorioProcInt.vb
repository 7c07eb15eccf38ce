Imports PRD1LibC._GDDtrataBD
Imports PRCAFLIB
Imports System.Xml
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Module Modulo

#Region "Relatórios"

    ''' <summary>
    ''' Builds the XML for one inspection in memory and feeds it to the CAFRelProcIntFisc report. If
    ''' sArquivoPDF is empty the report is only shown; otherwise it is exported to PDF first and
    ''' then shown. Returns False when the item or history builder returns False. Any other failure
    ''' is thrown as an Exception whose message names the section and whose inner exception holds
    ''' the cause.
    ''' </summary>
    Public Function MontaRelatorioProcInt(ByVal nroIntFiscalizacao As Integer, Optional ByVal sArquivoPDF As String = "", Optional ByVal conn As OleDb.OleDbConnection = Nothing, Optional ByVal transaction As OleDb.OleDbTransaction = Nothing) As Boolean
        ' All working objects are locals created for this one call. Every section appends to the
        ' single writer xmlRel in a fixed order: identification, staff, vehicles, header,
        ' penalties, case files, items, history, process items, footer.
        Dim oFiscalizacaoRN As New FiscalizacaoRN
        Dim oFiscalizacao As New FiscalizacaoED
        ' This value is read once and reused twice: by the Select Case that picks which item
        ' fields the process section writes, and by the TP_CREDEN formula of the
        ' Itens_Fisc_Processo sub-report. The XML and the sub-report therefore always see the same
        ' credential type.
        Dim nTpCreden As Integer
        Dim oFiscal As PRCAFLIB.FiscalED
        ' The list starts empty, and that matters in two cases. For type 2 with no team found, the
        ' distributing fiscal becomes entry 0. For a type other than 1 or 2 it stays empty until
        ' fiscal1 reads entry 0.
        Dim oListaFiscais As New List(Of PRCAFLIB.FiscalED)
        Dim oFiscalRN As New PRCAFLIB.FiscalRN
        Dim bOk As Boolean
        ' The title is only filled by a team-name lookup. When no lookup runs, the header's equipe
        ' element is written with this empty value.
        Dim sTituloEquipe As String = ""
        Dim nNroIntEquipe As Integer
        Dim oEquipeRN As New PRCAFLIB.EquipeRN
        Dim oDadosCredenciado As New DadosCredenciadoED
        Dim oDadosCredenciadoRN As New DadosCredenciadoRN
        Dim oRetXMLRel As System.IO.MemoryStream
        Dim bFiscalizVinc As Boolean = False
        Dim bFiscalizDesvinc As Boolean = False
        Dim FiscalizVincVazio As Boolean = False
        Dim FiscalizDesvincVazio As Boolean = False
        ' This holds the fiscal found through the first case file's distribution. Zero means none
        ' was found, and the check before the list append depends on that.
        Dim nNroFiscInternoLogado As Integer = 0
        Dim oExpedienteRN As New ExpedienteRN
        Dim oDistribuicaoExpedienteRN As New DistribuicaoExpedienteRN
        Dim oExpedientes As New List(Of ExpedienteED)
        ' The value keeps its initial contents unless some case file is of type DENUNCIA. It is
        ' handed to the report unchanged as the TP_EXP_DENUN formula.
        Dim sTpExpDenun As String = ""
        Dim oXmlSettings As XmlWriterSettings
        Dim sMsgErro As String
        Dim xmlRel As XmlWriter
        Dim oDestinoRN As DestinoRN
        Dim oGrupoFiscalizadoRN As GrupoFiscalizadoRN
        Dim oPenalidadeRN As PenalidadeRN
        Dim oPenalidadeED As PenalidadeED
        Dim olistaPenalidade As List(Of PenalidadeED)

        Dim oProfisVincDesvincRN As ProfisVincDesvincRN
        Dim oProfisVincDesvincED As ProfisVincDesvincED
        Dim olistaProfisVincDesvinc As List(Of ProfisVincDesvincED)
        Dim olistaProfisDesvinculados As List(Of ProfisVincDesvincED)
        ' Each flag turns True on the first row its loop writes. A flag stays False only when its
        ' list is Nothing or empty, and the placeholder blocks test exactly that.
        Dim FiscalizProfisVinc As Boolean = False
        Dim FiscalizProfisDesvinc As Boolean = False
        Dim bProfissionalVazio As Boolean = False

        Dim oTipoGrauRN As TipoGrauRN

        Dim oVeicVincDesvincRN As VeicVincDesvincRN
        Dim oVeicVincDesvinc As VeicVincDesvincED
        Dim olistaVeicVincDesvinc As List(Of VeicVincDesvincED)
        Dim olistaVeicDesvinculados As List(Of VeicVincDesvincED)
        ' The vehicle flags work like the staff flags: set inside the loops, tested afterwards to
        ' decide whether an empty veiculos_* row is needed.
        Dim FiscalizVeicVinc As Boolean = False
        Dim FiscalizVeicDesvinc As Boolean = False
        Dim bVeiculoVazio As Boolean = False


        ' Only this first lookup uses the caller's conn and transaction. Every later query in this
        ' method is called without them.
        If (conn Is Nothing) Then
            oFiscalizacao = oFiscalizacaoRN.ConsultaFiscalizacao(nroIntFiscalizacao)
        Else
            oFiscalizacao = oFiscalizacaoRN.ConsultaFiscalizacao(nroIntFiscalizacao, conn, transaction)
        End If

        ' nTpCreden decides which item fields the process section writes and is passed to the
        ' Itens_Fisc_Processo sub-report. It is read once, here.
        nTpCreden = oFiscalizacao.TpCredenKgid213
        ' The provider is fetched by the inspection number. Its NroIntDadosCreden keys the penalty
        ' lookup further down.
        oDadosCredenciado = oDadosCredenciadoRN.BuscaCredenciado(nroIntFiscalizacao)
        ' The case files are keyed by the number stored on the inspection record, not by the
        ' parameter. Their order decides which is "first". The first one drives the tipo_fisc
        ' suffix, the type 2 fiscal and team lookup, and the TP_EXPEDIENTE formula. Count is read
        ' on this list directly in several places, so the lookup is relied on to return a list,
        ' possibly empty.
        oExpedientes = oExpedienteRN.BuscaExpedientesDaFiscalizacao(oFiscalizacao.NroIntFiscalizacao)

        ' Indentation and putting attributes on new lines change only the layout of the XML.
        Dim oSettings = New XmlWriterSettings()
        oSettings.Indent = True
        oSettings.NewLineOnAttributes = True

        ' The stream is declared outside the Try so it outlives the writer. After the Finally it
        ' is the only thing passed on to the report as its data.
        oRetXMLRel = New MemoryStream()
        ' The writer is created before the Try so the Finally can always dispose it. Every
        ' WriteStartElement below must be matched by exactly one WriteEndElement on it.
        xmlRel = XmlWriter.Create(oRetXMLRel, oSettings)

        ' This Finally runs on every exit from the block, including the Return False after the
        ' item or history sections and any wrapped exception. In those cases the report below is
        ' never opened and oRetXMLRel holds only part of the document.
        Try

            'preparar documento
            xmlRel.WriteStartDocument()
            ' Root element, closed only at the end of the footer block. Every section must close
            ' exactly the elements it opens, or all later sections end up nested under the wrong
            ' parent.
            xmlRel.WriteStartElement("tabela")

            'Sessão de Identificação

            Try
                ' The identification block holds seven children in a fixed order. The first six
                ' come from the provider record; only data_inicio comes from the inspection.
                xmlRel.WriteStartElement("identificacao")
                xmlRel.WriteStartElement("nome")
                ' The provider name, address, municipality text and postal code are written as
                ' BuscaCredenciado returned them.
                xmlRel.WriteValue(oDadosCredenciado.Nome)
                xmlRel.WriteEndElement()
                xmlRel.WriteStartElement("endereco")
                xmlRel.WriteValue(oDadosCredenciado.Endereco)
                xmlRel.WriteEndElement()
                xmlRel.WriteStartElement("cidade")
                xmlRel.WriteValue(oDadosCredenciado.TxtMunicipio)
                xmlRel.WriteEndElement()
                xmlRel.WriteStartElement("cep")
                xmlRel.WriteValue(oDadosCredenciado.Cep)
                xmlRel.WriteEndElement()
                xmlRel.WriteStartElement("telefones")
                ' A Nothing phone leaves telefones empty.
                If oDadosCredenciado.Telefone IsNot Nothing Then
                    ' The phone is written as a single value. Any formatting of several numbers is
                    ' whatever the provider record already holds.
                    xmlRel.WriteValue(oDadosCredenciado.Telefone)
                End If
                xmlRel.WriteEndElement()
                xmlRel.WriteStartElement("validade_creden")
                ' Unlike the staff dates, this value is converted with no test for 0.
                xmlRel.WriteValue(FormataDataYYYYMMDD(oDadosCredenciado.DthValidadeCreden).ToString("dd/MM/yyyy"))
                xmlRel.WriteEndElement()
                xmlRel.WriteStartElement("data_inicio")
                ' A year of 1899 counts as no start date and is written as an empty value.
                ' DthEncerramento and the receipt date in the case-file section use the same 1899
                ' test, while the other Date fields use year 1.
                If oFiscalizacao.DthInicio.Year.Equals(1899) = False Then
                    ' The date is written as two-digit day, two-digit month and four-digit year
                    ' separated by slashes, the pattern used for most dates in this report.
                    xmlRel.WriteValue(oFiscalizacao.DthInicio.ToString("dd/MM/yyyy"))
                Else
                    xmlRel.WriteValue("")
                End If
                xmlRel.WriteEndElement()
                ' This end closes identificacao itself; data_inicio was closed on the line before.
                xmlRel.WriteEndElement()
            Catch ex As Exception
                ' Any failure while reading the provider fields or writing this block ends the
                ' whole method. The writer is then disposed by the outer Finally and no report is
                ' opened.
                Throw New Exception("Ocorreu um erro na montagem da sessão de identificação", ex)
            End Try

            '-------------------------------------------------------------------------------------

            'Profissionais Vinculados

            oProfisVincDesvincRN = New ProfisVincDesvincRN
            oProfisVincDesvincED = New ProfisVincDesvincED

            ' These lists are only initial values. Both are replaced by the lookup results, which
            ' may be Nothing.
            olistaProfisVincDesvinc = New List(Of ProfisVincDesvincED)
            olistaProfisDesvinculados = New List(Of ProfisVincDesvincED)

            Try

                ' Linked and unlinked staff are both fetched before any staff XML is written. If
                ' the second lookup fails, the section writes nothing at all.
                olistaProfisVincDesvinc = oProfisVincDesvincRN.BuscaProfissionaisVinculados(nroIntFiscalizacao)
                olistaProfisDesvinculados = oProfisVincDesvincRN.BuscaProfissionaisDesvinculados(nroIntFiscalizacao)

                ' Either staff lookup may return Nothing. The matching flag then stays False and
                ' the placeholder is written.
                If Not olistaProfisVincDesvinc Is Nothing Then

                    ' Each linked professional becomes one profissionais_vinculados element with
                    ' nine children in a fixed order. The placeholder further down repeats the
                    ' same nine names in the same order, so the two must change together.
                    For Each oProfisVincDesvinculados In olistaProfisVincDesvinc
                        ' This is set on every pass, but only the first setting matters: it tells
                        ' the placeholder check that a real row exists.
                        FiscalizProfisVinc = True
                        xmlRel.WriteStartElement("profissionais_vinculados")
                        xmlRel.WriteStartElement("nome")
                        xmlRel.WriteValue(oProfisVincDesvinculados.NomeProfis)
                        xmlRel.WriteEndElement()
                        xmlRel.WriteStartElement("rg")
                        ' The document number and the issuing state are joined with a slash; for
                        ' example, 123456 and "SP" give "123456/SP".
                        xmlRel.WriteValue(oProfisVincDesvinculados.DocIdentProfis & "/" & oProfisVincDesvinculados.UfDocIdentProfis)
                        xmlRel.WriteEndElement()
                        xmlRel.WriteStartElement("funcao")
                        xmlRel.WriteValue(oProfisVincDesvinculados.TxtFuncao)
                        xmlRel.WriteEndElement()
                        xmlRel.WriteStartElement("data_contratacao")
                        ' DthContrat is converted without the 0 test applied to the CNH and GAD
                        ' dates. FormataDataYYYYMMDD returns a Date, which is then formatted
                        ' day/month/year.
                        xmlRel.WriteValue(FormataDataYYYYMMDD(oProfisVincDesvinculados.DthContrat).ToString("dd/MM/yyyy"))
                        xmlRel.WriteEndElement()
                        ' Linked professionals always get an empty data_encer. Only the unlinked
                        ' rows below fill it, from DthEncerram.
                        xmlRel.WriteStartElement("data_encer")
                        xmlRel.WriteEndElement()
                        xmlRel.WriteStartElement("cnh")
                        ' The CNH number is written as stored, with no formatting of its own.
                        xmlRel.WriteValue(oProfisVincDesvinculados.NroCnh)
                        xmlRel.WriteEndElement()
                        xmlRel.WriteStartElement("validade_cnh")
                        ' A stored value of 0 means no date. The element is still written but left
                        ' empty. The same 0 test guards every numeric date in the staff and
                        ' vehicle rows.
                        If Not oProfisVincDesvinculados.DthValidadeCnh.Equals(0) Then
                            xmlRel.WriteValue(FormataDataYYYYMMDD(oProfisVincDesvinculados.DthValidadeCnh).ToString("dd/MM/yyyy"))
                        End If
                        xmlRel.WriteEndElement()
                        xmlRel.WriteStartElement("categoria")
                        xmlRel.WriteValue(oProfisVincDesvinculados.Categoria)
                        xmlRel.WriteEndElement()
                        xmlRel.WriteStartElement("vencimento_gad")
                        If Not oProfisVincDesvinculados.DthVenctoGad.Equals(0) Then
                            xmlRel.WriteValue(FormataDataYYYYMMDD(oProfisVincDesvinculados.DthVenctoGad).ToString("dd/MM/yyyy"))
                        End If
                        xmlRel.WriteEndElement()

                        ' This closes profissionais_vinculados, so each professional is a separate
                        ' sibling element directly under the root.
                        xmlRel.WriteEndElement()
                    Next
                End If

                If Not olistaProfisDesvinculados Is Nothing Then
                    ' Unlinked professionals produce the same nine-child layout under the name
                    ' profissionais_desvinculados, after all linked rows.
                    For Each oProfisDesvinc In olistaProfisDesvinculados
                        FiscalizProfisDesvinc = True

                        xmlRel.WriteStartElement("profissionais_desvinculados")
                        xmlRel.WriteStartElement("nome")
                        xmlRel.WriteValue(oProfisDesvinc.NomeProfis)
                        xmlRel.WriteEndElement()
                        xmlRel.WriteStartElement("rg")
                        xmlRel.WriteValue(oProfisDesvinc.DocIdentProfis & "/" & oProfisDesvinc.UfDocIdentProfis)
                        xmlRel.WriteEndElement()
                        xmlRel.WriteStartElement("funcao")
                        xmlRel.WriteValue(oProfisDesvinc.TxtFuncao)
                        xmlRel.WriteEndElement()
                        xmlRel.WriteStartElement("data_contratacao")
                        xmlRel.WriteValue(FormataDataYYYYMMDD(oProfisDesvinc.DthContrat).ToString("dd/MM/yyyy"))
                        xmlRel.WriteEndElement()
                        xmlRel.WriteStartElement("data_encer")
                        ' For unlinked rows, data_encer always carries the converted DthEncerram,
                        ' with no 0 test.
                        xmlRel.WriteValue(FormataDataYYYYMMDD(oProfisDesvinc.DthEncerram).ToString("dd/MM/yyyy"))
                        xmlRel.WriteEndElement()
                        xmlRel.WriteStartElement("cnh")
                        xmlRel.WriteValue(oProfisDesvinc.NroCnh)
                        xmlRel.WriteEndElement()
                        xmlRel.WriteStartElement("validade_cnh")
                        If Not oProfisDesvinc.DthValidadeCnh.Equals(0) Then
                            xmlRel.WriteValue(FormataDataYYYYMMDD(oProfisDesvinc.DthValidadeCnh).ToString("dd/MM/yyyy"))
                        End If
                        xmlRel.WriteEndElement()
                        xmlRel.WriteStartElement("categoria")
                        xmlRel.WriteValue(oProfisDesvinc.Categoria)
                        xmlRel.WriteEndElement()
                        xmlRel.WriteStartElement("vencimento_gad")
                        If Not oProfisDesvinc.DthVenctoGad.Equals(0) Then
                            xmlRel.WriteValue(FormataDataYYYYMMDD(oProfisDesvinc.DthVenctoGad).ToString("dd/MM/yyyy"))
                        End If
                        xmlRel.WriteEndElement()

                        xmlRel.WriteEndElement()
                    Next
                End If

                ' If no linked professional was written, one profissionais_vinculados element is
                ' still written, with the same nine children left empty, so the element is present
                ' whatever the data. The unlinked staff, vehicle, penalty, case-file and process
                ' sections write the same kind of empty row when they have no data.
                If FiscalizProfisVinc = False Then
                    xmlRel.WriteStartElement("profissionais_vinculados")
                    xmlRel.WriteStartElement("nome")
                    xmlRel.WriteEndElement()
                    xmlRel.WriteStartElement("rg")
                    xmlRel.WriteEndElement()
                    xmlRel.WriteStartElement("funcao")
                    xmlRel.WriteEndElement()
                    xmlRel.WriteStartElement("data_contratacao")
                    xmlRel.WriteEndElement()
                    xmlRel.WriteStartElement("data_encer")
                    xmlRel.WriteEndElement()
                    xmlRel.WriteStartElement("cnh")
                    xmlRel.WriteEndElement()
                    xmlRel.WriteStartElement("validade_cnh")
                    xmlRel.WriteEndElement()
                    xmlRel.WriteStartElement("categoria")
                    xmlRel.WriteEndElement()
                    xmlRel.WriteStartElement("vencimento_gad")
                    xmlRel.WriteEndElement()
                    xmlRel.WriteEndElement()
                End If

                ' This is checked independently of the linked flag. A run with no staff at all
                ' therefore writes two placeholders, one of each kind.
                If FiscalizProfisDesvinc = False Then
                    xmlRel.WriteStartElement("profissionais_desvinculados")
                    xmlRel.WriteStartElement("nome")
                    xmlRel.WriteEndElement()
                    xmlRel.WriteStartElement("rg")
                    xmlRel.WriteEndElement()
                    xmlRel.WriteStartElement("funcao")
                    xmlRel.WriteEndElement()
                    xmlRel.WriteStartElement("data_contratacao")
                    xmlRel.WriteEndElement()
                    xmlRel.WriteStartElement("data_encer")
                    xmlRel.WriteEndElement()
                    xmlRel.WriteStartElement("cnh")
                    xmlRel.WriteEndElement()
                    xmlRel.WriteStartElement("validade_cnh")
                    xmlRel.WriteEndElement()
                    xmlRel.WriteStartElement("categoria")
                    xmlRel.WriteEndElement()
                    xmlRel.WriteStartElement("vencimento_gad")
                    xmlRel.WriteEndElement()
                    xmlRel.WriteEndElement()
                End If



            Catch ex As Exception
                Throw New Exception("Ocorreu um erro na montagem da sessão dos profissionais vinculados/desvinculados.", ex)
            End Try

            '-------------------------------------------------------------------------------------

            'Veiculos Vinculados

            oVeicVincDesvincRN = New VeicVincDesvincRN
            ' These initial objects are replaced by the lookup results before use.
            oVeicVincDesvinc = New VeicVincDesvincED
            olistaVeicVincDesvinc = New List(Of VeicVincDesvincED)

            Try

                ' The linked list and the unlinked list are loaded in turn into
                ' olistaVeicVincDesvinc. The linked rows, and their placeholder if needed, are
                ' written before the unlinked list replaces them, so every veiculos_vinculados
                ' element comes before veiculos_desvinculados.
                olistaVeicVincDesvinc = oVeicVincDesvincRN.BuscaVeiculosVinculados(nroIntFiscalizacao)

                ' Each linked vehicle becomes one veiculos_vinculados element with eleven
                ' children. The last child, kmatual, appears only in these filled linked rows.
                If Not olistaVeicVincDesvinc Is Nothing Then
                    For Each oVeicVincDesvinc In olistaVeicVincDesvinc
                        FiscalizVeicVinc = True
                        xmlRel.WriteStartElement("veiculos_vinculados")
                        xmlRel.WriteStartElement("placa")
                        ' Plate, vehicle type text, year, category and ensina_cnh text are written
                        ' as returned. Only marca and the three dates are guarded.
                        xmlRel.WriteValue(oVeicVincDesvinc.NroPlaca)
                        xmlRel.WriteEndElement()
                        xmlRel.WriteStartElement("tipo")
                        xmlRel.WriteValue(oVeicVincDesvinc.TxtK203TpVeiculo)
                        xmlRel.WriteEndElement()
                        xmlRel.WriteStartElement("marca")
                        ' A Nothing brand leaves marca empty rather than omitting it, so every row
                        ' keeps the same set of children.
                        If Not IsNothing(oVeicVincDesvinc.TxtMarca) Then
                            xmlRel.WriteValue(oVeicVincDesvinc.TxtMarca)
                        End If
                        xmlRel.WriteEndElement()
                        xmlRel.WriteStartElement("ano")
                        xmlRel.WriteValue(oVeicVincDesvinc.Ano)
                        xmlRel.WriteEndElement()
                        xmlRel.WriteStartElement("categoria")
                        xmlRel.WriteValue(oVeicVincDesvinc.TxtCategoria)
                        xmlRel.WriteEndElement()
                        xmlRel.WriteStartElement("ensina_cnh")
                        xmlRel.WriteValue(oVeicVincDesvinc.TxtEnsinaCnh)
                        xmlRel.WriteEndElement()
                        xmlRel.WriteStartElement("vencto_licenciamento")
                        ' A licensing due date of 0 leaves the element empty. The vinculacao and
                        ' desvinculacao dates below use the same 0 test.
                        If Not oVeicVincDesvinc.DthVenctoLicenc.Equals(0) Then
                            xmlRel.WriteValue(FormataDataYYYYMMDD(oVeicVincDesvinc.DthVenctoLicenc).ToString("dd/MM/yyyy"))
                        End If
                        xmlRel.WriteEndElement()
                        xmlRel.WriteStartElement("tp_vinculacao")
                        xmlRel.WriteValue(oVeicVincDesvinc.TxtVinculacao)
                        xmlRel.WriteEndElement()
                        xmlRel.WriteStartElement("vinculacao")
                        If Not oVeicVincDesvinc.DthVinculacao.Equals(0) Then
                            xmlRel.WriteValue(FormataDataYYYYMMDD(oVeicVincDesvinc.DthVinculacao).ToString("dd/MM/yyyy"))
                        End If
                        xmlRel.WriteEndElement()
                        xmlRel.WriteStartElement("desvinculacao")
                        If Not oVeicVincDesvinc.DthDesvinculacao.Equals(0) Then
                            xmlRel.WriteValue(FormataDataYYYYMMDD(oVeicVincDesvinc.DthDesvinculacao).ToString("dd/MM/yyyy"))
                        End If
                        xmlRel.WriteEndElement()
                        xmlRel.WriteStartElement("kmatual")
                        ' The unlinked rows and both vehicle placeholders stop at desvinculacao
                        ' and never write this element.
                        xmlRel.WriteValue(oVeicVincDesvinc.KmAtual)
                        xmlRel.WriteEndElement()

                        xmlRel.WriteEndElement()
                    Next
                End If

                ' Written only when the linked list was empty or Nothing. Unlike the filled rows,
                ' it has no kmatual child.
                If FiscalizVeicVinc = False Then
                    xmlRel.WriteStartElement("veiculos_vinculados")
                    xmlRel.WriteStartElement("placa")
                    xmlRel.WriteEndElement()
                    xmlRel.WriteStartElement("tipo")
                    xmlRel.WriteEndElement()
                    xmlRel.WriteStartElement("marca")
                    xmlRel.WriteEndElement()
                    xmlRel.WriteStartElement("ano")
                    xmlRel.WriteEndElement()
                    xmlRel.WriteStartElement("categoria")
                    xmlRel.WriteEndElement()
                    xmlRel.WriteStartElement("ensina_cnh")
                    xmlRel.WriteEndElement()
                    xmlRel.WriteStartElement("vencto_licenciamento")
                    xmlRel.WriteEndElement()
                    xmlRel.WriteStartElement("tp_vinculacao")
                    xmlRel.WriteEndElement()
                    xmlRel.WriteStartElement("vinculacao")
                    xmlRel.WriteEndElement()
                    xmlRel.WriteStartElement("desvinculacao")
                    xmlRel.WriteEndElement()
                    xmlRel.WriteEndElement()
                End If

                ' The same list variable is reused. The linked rows are already in the XML, so
                ' losing the linked list here changes nothing already written.
                olistaVeicVincDesvinc = oVeicVincDesvincRN.BuscaVeiculosDesvinculados(nroIntFiscalizacao)

                If Not olistaVeicVincDesvinc Is Nothing Then

                    For Each oVeicVincDesvinc In olistaVeicVincDesvinc
                        FiscalizVeicDesvinc = True
                        ' Unlinked vehicles write ten children, the linked layout without kmatual,
                        ' under veiculos_desvinculados.
                        xmlRel.WriteStartElement("veiculos_desvinculados")
                        xmlRel.WriteStartElement("placa")
                        xmlRel.WriteValue(oVeicVincDesvinc.NroPlaca)
                        xmlRel.WriteEndElement()
                        xmlRel.WriteStartElement("tipo")
                        xmlRel.WriteValue(oVeicVincDesvinc.TxtK203TpVeiculo)
                        xmlRel.WriteEndElement()
                        xmlRel.WriteStartElement("marca")
                        If Not IsNothing(oVeicVincDesvinc.TxtMarca) Then
                            xmlRel.WriteValue(oVeicVincDesvinc.TxtMarca)
                        End If
                        xmlRel.WriteEndElement()
                        xmlRel.WriteStartElement("ano")
                        xmlRel.WriteValue(oVeicVincDesvinc.Ano)
                        xmlRel.WriteEndElement()
                        xmlRel.WriteStartElement("categoria")
                        xmlRel.WriteValue(oVeicVincDesvinc.TxtCategoria)
                        xmlRel.WriteEndElement()
                        xmlRel.WriteStartElement("ensina_cnh")
                        xmlRel.WriteValue(oVeicVincDesvinc.TxtEnsinaCnh)
                        xmlRel.WriteEndElement()
                        xmlRel.WriteStartElement("vencto_licenciamento")
                        If Not oVeicVincDesvinc.DthVenctoLicenc.Equals(0) Then
                            xmlRel.WriteValue(FormataDataYYYYMMDD(oVeicVincDesvinc.DthVenctoLicenc))
                        End If
                        xmlRel.WriteEndElement()
                        xmlRel.WriteStartElement("tp_vinculacao")
                        xmlRel.WriteValue(oVeicVincDesvinc.TxtVinculacao)
                        xmlRel.WriteEndElement()
                        xmlRel.WriteStartElement("vinculacao")
                        If Not oVeicVincDesvinc.DthVinculacao.Equals(0) Then
                            xmlRel.WriteValue(FormataDataYYYYMMDD(oVeicVincDesvinc.DthVinculacao).ToString("dd/MM/yyyy"))
                        End If
                        xmlRel.WriteEndElement()
                        xmlRel.WriteStartElement("desvinculacao")
                        If Not oVeicVincDesvinc.DthDesvinculacao.Equals(0) Then
                            xmlRel.WriteValue(FormataDataYYYYMMDD(oVeicVincDesvinc.DthDesvinculacao).ToString("dd/MM/yyyy"))
                        End If
                        xmlRel.WriteEndElement()


                        xmlRel.WriteEndElement()
                    Next
                End If

                ' This is checked separately from the linked flag, so a run with no vehicles
                ' writes one empty row of each kind.
                If FiscalizVeicDesvinc = False Then
                    xmlRel.WriteStartElement("veiculos_desvinculados")
                    xmlRel.WriteStartElement("placa")
                    xmlRel.WriteEndElement()
                    xmlRel.WriteStartElement("tipo")
                    xmlRel.WriteEndElement()
                    xmlRel.WriteStartElement("marca")
                    xmlRel.WriteEndElement()
                    xmlRel.WriteStartElement("ano")
                    xmlRel.WriteEndElement()
                    xmlRel.WriteStartElement("categoria")
                    xmlRel.WriteEndElement()
                    xmlRel.WriteStartElement("ensina_cnh")
                    xmlRel.WriteEndElement()
                    xmlRel.WriteStartElement("vencto_licenciamento")
                    xmlRel.WriteEndElement()
                    xmlRel.WriteStartElement("tp_vinculacao")
                    xmlRel.WriteEndElement()
                    xmlRel.WriteStartElement("vinculacao")
                    xmlRel.WriteEndElement()
                    xmlRel.WriteStartElement("desvinculacao")
                    xmlRel.WriteEndElement()
                    xmlRel.WriteEndElement()
                End If

            Catch ex As Exception
                Throw New Exception("Ocorreu um erro na montagem da sessão dos veículos vinculados/desvinculados", ex)
            End Try

            '-------------------------------------------------------------------------------------

            oGrupoFiscalizadoRN = New GrupoFiscalizadoRN

            ' Both objects are created once here. oDestinoRN serves the four destination passes
            ' and oTipoGrauRN the grade lookups in the process section; oGrupoFiscalizadoRN,
            ' created just above, fetches the groups there.
            oDestinoRN = New DestinoRN
            oTipoGrauRN = New TipoGrauRN

            Try

                'cabeçalho
                xmlRel.WriteStartElement("cabecalho")

                'cod_fisc
                xmlRel.WriteStartElement("cod_fisc")
                ' cod_fisc carries SeqCodFisc exactly as the inspection record holds it.
                xmlRel.WriteValue(oFiscalizacao.SeqCodFisc)
                xmlRel.WriteEndElement()

                'tipo_fisc
                xmlRel.WriteStartElement("tipo_fisc")

                ' Type 1 writes the inspection type alone. Any other type appends " - " and the
                ' description of the first case file's type. With no case files the element stays
                ' empty.
                If oFiscalizacao.CodGddTipoFiscaliz = 1 Then
                    ' GetTipoFiscalizacao turns the type code into the text shown. For type 1
                    ' nothing is appended.
                    xmlRel.WriteValue(GetTipoFiscalizacao(oFiscalizacao.CodGddTipoFiscaliz))
                Else

                    ' Count is read without a Nothing test, so this relies on the case-file lookup
                    ' having returned a list.
                    If oExpedientes.Count > 0 Then
                        ' DescrDominio maps the first case file's type code to its text through
                        ' the TIPO_EXPEDIENTE domain. For example, a type text "T" and a
                        ' description "D" give "T - D". The case-file section uses the same call
                        ' for each file.
                        xmlRel.WriteValue(GetTipoFiscalizacao(oFiscalizacao.CodGddTipoFiscaliz) & " - " & goTrataBD.DescrDominio("TIPO_EXPEDIENTE", oExpedientes.Item(0).CodGddTpExpediente))
                    End If
                End If
                xmlRel.WriteEndElement()

                'situacao_fisc
                xmlRel.WriteStartElement("situacao_fisc")
                ' The situation code is turned into text through the SITUACAO_FISCALIZ domain. No
                ' empty-value case is handled here.
                xmlRel.WriteValue(goTrataBD.DescrDominio("SITUACAO_FISCALIZ", oFiscalizacao.CodGddSituacaoFiscaliz))
                xmlRel.WriteEndElement()

                'equipe, fiscal1, mat_fiscal1, fiscal2, mat_fiscal2
                If oFiscalizacao.CodGddTipoFiscaliz = 1 Then
                    ' For type 1, the fiscais and the team come from the inspection itself. For
                    ' type 2, they come from the distribution of the first case file only. Any
                    ' other type leaves the list empty and the title blank.
                    oListaFiscais = oFiscalRN.BuscaFiscaisDaFiscalizacao(nroIntFiscalizacao)
                    ' For type 1, every fiscal that BuscaFiscaisDaFiscalizacao returns is kept in
                    ' its returned order, and the team is the one stored on the inspection.
                    sTituloEquipe = oEquipeRN.BuscaNomeEquipe(oFiscalizacao.NroIntEquipe)
                ElseIf oFiscalizacao.CodGddTipoFiscaliz = 2 Then
                    If Not oExpedientes Is Nothing Then
                        If oExpedientes.Count > 0 Then
                            ' Only the first case file's distribution is consulted, even when the
                            ' inspection has several case files.
                            nNroFiscInternoLogado = oDistribuicaoExpedienteRN.BuscaNroIntFiscal(oExpedientes.Item(0).NroIntExpediente)
                            ' The result is used as a team number. Zero skips the team lookup, so
                            ' the list holds only what is added below.
                            nNroIntEquipe = oDistribuicaoExpedienteRN.BuscaNroIntEquipe(oExpedientes.Item(0).NroIntExpediente)
                            If nNroIntEquipe > 0 Then
                                sTituloEquipe = oEquipeRN.BuscaNomeEquipe(nNroIntEquipe)
                                ' This replaces the initial empty list with the team's members, so
                                ' anything added below comes after them.
                                oListaFiscais = oEquipeRN.BuscaNomeFiscaisPorEquipe(nNroIntEquipe)
                            End If

                            ' The distributing fiscal is appended after the team members, and the
                            ' auxiliary fiscal only when a distributing fiscal was found.
                            If nNroFiscInternoLogado > 0 Then
                                ' Only entries 0 and 1 are printed. For example, a team of two
                                ' members plus a distributing fiscal gives three entries, and the
                                ' distributing fiscal does not appear. With team number 0 he
                                ' becomes fiscal1, and the auxiliary fiscal, if any, becomes
                                ' fiscal2.
                                oListaFiscais.Add(oFiscalRN.Consulta(nNroFiscInternoLogado))
                                If oFiscalizacao.NroIntFiscalAuxiliar > 0 Then
                                    ' The auxiliary fiscal comes from the inspection record, not
                                    ' from the case-file distribution, but it is added only inside
                                    ' the distributing-fiscal branch.
                                    oListaFiscais.Add(oFiscalRN.Consulta(oFiscalizacao.NroIntFiscalAuxiliar))
                                End If
                            End If
                        End If
                    End If
                End If

                xmlRel.WriteStartElement("equipe")
                ' For type 1 the name comes from the inspection's team. For type 2 it comes from
                ' the distributed team. Otherwise the initial empty title is written.
                xmlRel.WriteValue(sTituloEquipe)
                xmlRel.WriteEndElement()

                xmlRel.WriteStartElement("fiscal1")
                ' oListaFiscais must hold at least one entry here. An empty list throws, and the
                ' error surfaces as the header error.
                xmlRel.WriteValue(oListaFiscais.Item(0).NomeFiscal)
                xmlRel.WriteEndElement()

                xmlRel.WriteStartElement("mat_fiscal1")
                ' The registration id is written as a separate element so the report can show it
                ' apart from the name.
                xmlRel.WriteValue(oListaFiscais.Item(0).NroMatriculaId)
                xmlRel.WriteEndElement()

                ' fiscal2 is filled when the list has two or more entries. One entry leaves
                ' fiscal2 and mat_fiscal2 empty.
                If oListaFiscais.Count >= 2 Then
                    ' With three or more entries, only the first two are printed; the rest are
                    ' ignored.
                    xmlRel.WriteStartElement("fiscal2")
                    xmlRel.WriteValue(oListaFiscais.Item(1).NomeFiscal)
                    xmlRel.WriteEndElement()

                    xmlRel.WriteStartElement("mat_fiscal2")
                    xmlRel.WriteValue(oListaFiscais.Item(1).NroMatriculaId)
                    xmlRel.WriteEndElement()
                Else
                    ' Both fiscal2 elements are still written, empty, so the header keeps the same
                    ' set of children.
                    xmlRel.WriteStartElement("fiscal2")
                    xmlRel.WriteEndElement()

                    xmlRel.WriteStartElement("mat_fiscal2")
                    xmlRel.WriteEndElement()
                End If

                'cod_creden, nome_creden_abrev
                If (oFiscalizacao.TpProfisKgid206 > 0) And (oFiscalizacao.TpCredenKgid213 = 0) Then
                    ' When TpProfisKgid206 is above zero and TpCredenKgid213 is zero, cod_creden
                    ' is left empty and the full name goes in nome_creden_abrev. Otherwise the
                    ' client code is written, and the trade name follows with a leading " - ".
                    xmlRel.WriteStartElement("cod_creden")
                    ' cod_creden is written empty rather than left out, as in the other branch.
                    xmlRel.WriteEndElement()
                    xmlRel.WriteStartElement("nome_creden_abrev")
                    If Not IsNothing(oDadosCredenciado.Nome) Then
                        ' Here the full provider name fills nome_creden_abrev, where the other
                        ' branch uses the trade name.
                        xmlRel.WriteValue(oDadosCredenciado.Nome)
                    End If
                    xmlRel.WriteEndElement()
                Else
                    xmlRel.WriteStartElement("cod_creden")
                    If Not oFiscalizacao.CodClienteKgid200 Is Nothing Then
                        ' The client code is written only when it is not Nothing; otherwise
                        ' cod_creden stays empty.
                        xmlRel.WriteValue(oFiscalizacao.CodClienteKgid200)
                    End If
                    xmlRel.WriteEndElement()
                    xmlRel.WriteStartElement("nome_creden_abrev")
                    If Not IsNothing(oDadosCredenciado.NomeFantasia) Then
                        ' The leading " - " is part of the value. For example, code "C" and trade
                        ' name "F" yield cod_creden "C" and nome_creden_abrev " - F", which read
                        ' as "C - F" when shown side by side.
                        xmlRel.WriteValue(" - " & oDadosCredenciado.NomeFantasia)
                    End If
                    xmlRel.WriteEndElement()
                End If

                xmlRel.WriteStartElement("data_fisc")
                ' A closing date with year 1899 leaves data_fisc empty.
                If Not oFiscalizacao.DthEncerramento.Year = 1899 Then
                    ' data_fisc shows the closing date in day/month/year form.
                    xmlRel.WriteValue(oFiscalizacao.DthEncerramento.ToString("dd/MM/yyyy"))
                End If
                xmlRel.WriteEndElement()

                ' This closes cabecalho, which holds the header fields from cod_fisc to data_fisc
                ' in that order.
                xmlRel.WriteEndElement()

            Catch ex As Exception
                Throw New Exception("Ocorreu um erro ao montar o cabeçalho de fiscais", ex)
            End Try

            ' Monta Penalidades ***********************************************************************************
            oPenalidadeRN = New PenalidadeRN
            ' These are replaced or filled inside the Try. bTemPenalidade starts False so the
            ' empty row is written when no penalty is found.
            oPenalidadeED = New PenalidadeED
            olistaPenalidade = New List(Of PenalidadeED)
            Dim bTemPenalidade As Boolean = False

            Try

                ' Penalties are looked up by the provider's NroIntDadosCreden, not by the
                ' inspection number.
                olistaPenalidade = oPenalidadeRN.ListaPenalidade(oDadosCredenciado.NroIntDadosCreden)

                ' Count is read directly, so ListaPenalidade is relied on to return a list,
                ' possibly empty.
                If olistaPenalidade.Count > 0 Then

                    For Each oPenalidadeED In olistaPenalidade
                        ' Set on each pass; it only needs to become True once to suppress the
                        ' empty penalty row below.
                        bTemPenalidade = True
                        xmlRel.WriteStartElement("penalidades")

                        xmlRel.WriteStartElement("tipo_penalidade")
                        If Not IsNothing(oPenalidadeED.Descricao) Then
                            xmlRel.WriteValue(oPenalidadeED.Descricao)
                        End If
                        xmlRel.WriteEndElement()

                        xmlRel.WriteStartElement("data_hora")
                        ' A converted year of 1 marks an absent date here, and the element is left
                        ' empty. data_hora joins the date and the time from ForHora with a single
                        ' space.
                        If Not FormataDataYYYYMMDD(oPenalidadeED.SamdTransKgid228).Year.Equals(1) Then
                            ' FormataDataYYYYMMDD is called twice on the same value: once for the
                            ' year test and once for the text. The time part comes from ForHora on
                            ' HmsTransKgid228.
                            xmlRel.WriteValue(FormataDataYYYYMMDD(oPenalidadeED.SamdTransKgid228).ToString("dd/MM/yyyy") & " " & ForHora(oPenalidadeED.HmsTransKgid228, False))
                        End If
                        xmlRel.WriteEndElement()

                        xmlRel.WriteStartElement("data_imposicao")
                        ' The imposition date follows the same year-1 rule but carries no time
                        ' part.
                        If Not FormataDataYYYYMMDD(oPenalidadeED.SamdImposicKgid228).Year.Equals(1) Then
                            xmlRel.WriteValue(FormataDataYYYYMMDD(oPenalidadeED.SamdImposicKgid228).ToString("dd/MM/yyyy"))
                        End If
                        xmlRel.WriteEndElement()

                        xmlRel.WriteStartElement("valor_multa")
                        ' The fine amount is written through its ToString text, with no fixed
                        ' number format.
                        xmlRel.WriteValue(oPenalidadeED.ValorMultaKgid228D.ToString)
                        xmlRel.WriteEndElement()

                        xmlRel.WriteStartElement("data_inicio_susp")
                        ' The suspension start and end are tested separately, so a row can show
                        ' one without the other.
                        If Not FormataDataYYYYMMDD(oPenalidadeED.SamdEncvincKgid228).Year.Equals(1) Then
                            xmlRel.WriteValue(FormataDataYYYYMMDD(oPenalidadeED.SamdEncvincKgid228).ToString("dd/MM/yyyy"))
                        End If
                        xmlRel.WriteEndElement()

                        xmlRel.WriteStartElement("data_fim_susp")
                        If Not FormataDataYYYYMMDD(oPenalidadeED.SamdValidKgid228D).Year.Equals(1) Then
                            xmlRel.WriteValue(FormataDataYYYYMMDD(oPenalidadeED.SamdValidKgid228D).ToString("dd/MM/yyyy"))
                        End If
                        xmlRel.WriteEndElement()

                        xmlRel.WriteStartElement("motivo_penalidade")
                        ' ToString is called on TextoKgid260, so it must not be Nothing here. A
                        ' failure surfaces as the penalty-section error.
                        xmlRel.WriteValue(oPenalidadeED.TextoKgid260.ToString)
                        xmlRel.WriteEndElement()

                        xmlRel.WriteEndElement()

                    Next

                End If

                If bTemPenalidade = False Then
                    ' The placeholder keeps the seven names of a filled penalty row, all empty.
                    xmlRel.WriteStartElement("penalidades")

                    xmlRel.WriteStartElement("tipo_penalidade")
                    xmlRel.WriteEndElement()

                    xmlRel.WriteStartElement("data_hora")
                    xmlRel.WriteEndElement()

                    xmlRel.WriteStartElement("data_imposicao")
                    xmlRel.WriteEndElement()

                    xmlRel.WriteStartElement("valor_multa")
                    xmlRel.WriteEndElement()

                    xmlRel.WriteStartElement("data_inicio_susp")
                    xmlRel.WriteEndElement()

                    xmlRel.WriteStartElement("data_fim_susp")
                    xmlRel.WriteEndElement()

                    xmlRel.WriteStartElement("motivo_penalidade")
                    xmlRel.WriteEndElement()

                    xmlRel.WriteEndElement()
                End If
            Catch ex As Exception
                Throw New Exception("Ocorreu um erro ao montar a sessão de penalidades", ex)
            End Try


            Try

                ' Type 1 gets a single fiscalizacao_expediente with all ten children empty. Any
                ' other type gets one element per case file, and none at all when there are no
                ' case files.
                If oFiscalizacao.CodGddTipoFiscaliz = 1 Then

                    'expedientes
                    xmlRel.WriteStartElement("fiscalizacao_expediente")

                    ' These ten names match the children written per case file below, so the
                    ' report sees the same fields for type 1 as for the other types.
                    xmlRel.WriteStartElement("cod_gdd_tipo_expediente")
                    xmlRel.WriteEndElement()

                    xmlRel.WriteStartElement("tipo_expediente")
                    xmlRel.WriteEndElement()

                    xmlRel.WriteStartElement("nro_expediente")
                    xmlRel.WriteEndElement()

                    xmlRel.WriteStartElement("data_inclusao")
                    xmlRel.WriteEndElement()

                    xmlRel.WriteStartElement("data_recebimento")
                    xmlRel.WriteEndElement()

                    xmlRel.WriteStartElement("tipo_denuncia")
                    xmlRel.WriteEndElement()

                    xmlRel.WriteStartElement("data_fato")
                    xmlRel.WriteEndElement()

                    xmlRel.WriteStartElement("sintese")
                    xmlRel.WriteEndElement()

                    xmlRel.WriteStartElement("data_previsao")
                    xmlRel.WriteEndElement()

                    xmlRel.WriteStartElement("cod_fisc_origem")
                    xmlRel.WriteEndElement()

                    xmlRel.WriteEndElement()

                Else

                    ' A type other than 1 with no case files writes no fiscalizacao_expediente
                    ' element at all, not even an empty one.
                    If oExpedientes.Count > 0 Then
                        Dim oExp As ExpedienteED

                        ' One element is written per case file, in the order
                        ' BuscaExpedientesDaFiscalizacao returned them.
                        For Each oExp In oExpedientes

                            'expedientes
                            xmlRel.WriteStartElement("fiscalizacao_expediente")

                            xmlRel.WriteStartElement("cod_gdd_tipo_expediente")
                            ' The raw type code is written alongside its description in
                            ' tipo_expediente.
                            xmlRel.WriteValue(oExp.CodGddTpExpediente)
                            xmlRel.WriteEndElement()

                            xmlRel.WriteStartElement("tipo_expediente")
                            xmlRel.WriteValue(goTrataBD.DescrDominio("TIPO_EXPEDIENTE", oExp.CodGddTpExpediente))
                            xmlRel.WriteEndElement()

                            xmlRel.WriteStartElement("nro_expediente")
                            ' The sequence is zero-padded to six digits after the year and a
                            ' slash; for example, SeqNroExp 42 becomes "000042".
                            xmlRel.WriteValue(oExp.AnoNroExp.ToString() & "/" & Format(oExp.SeqNroExp, "000000"))
                            xmlRel.WriteEndElement()

                            xmlRel.WriteStartElement("data_inclusao")
                            ' A year of 1 counts as no inclusion date; the element is kept but
                            ' left empty.
                            If Not oExp.DthInclusao.Year = 1 Then
                                xmlRel.WriteValue(oExp.DthInclusao.ToString("dd/MM/yyyy"))
                            End If
                            xmlRel.WriteEndElement()

                            ' One extra lookup per case file. A receipt year of 1899 leaves
                            ' data_recebimento empty.
                            Dim auxdataRecebimento As Date = oDistribuicaoExpedienteRN.BuscaDataRecebimento(oExp.NroIntExpediente)

                            xmlRel.WriteStartElement("data_recebimento")
                            ' The receipt date tests year 1899 while the inclusion date tests year
                            ' 1, so each relies on its own source's marker for "no date".
                            If Not auxdataRecebimento.Year.Equals(1899) Then
                                xmlRel.WriteValue(auxdataRecebimento.ToString("dd/MM/yyyy"))
                            End If
                            xmlRel.WriteEndElement()

                            ' Each branch writes the same five children, so every
                            ' fiscalizacao_expediente carries tipo_denuncia, data_fato, sintese,
                            ' data_previsao and cod_fisc_origem. A case-file type not listed here
                            ' writes none of the five.
                            Select Case oExp.CodGddTpExpediente
                                Case _GDDConstantesMTM.GDDTpExpediente.DENUNCIA

                                    Dim oTipoDenunciaRN As New PRCAFLIB.TipoDenunciaRN

                                    xmlRel.WriteStartElement("tipo_denuncia")
                                    ' Descricao is read directly from the lookup result, so
                                    ' Consulta must return an object for the case file's
                                    ' NroIntTipoDenuncia.
                                    xmlRel.WriteValue(oTipoDenunciaRN.Consulta(oExp.NroIntTipoDenuncia).Descricao)
                                    xmlRel.WriteEndElement()

                                    xmlRel.WriteStartElement("data_fato")
                                    ' Any year above 1 is written; a year of 1 or less leaves
                                    ' data_fato empty.
                                    If oExp.DthFato.Year > 1 Then
                                        xmlRel.WriteValue(oExp.DthFato.ToString("dd/MM/yyyy"))
                                    End If
                                    xmlRel.WriteEndElement()

                                    xmlRel.WriteStartElement("sintese")
                                    ' The summary text is written as stored, with no guard.
                                    xmlRel.WriteValue(oExp.SinteseExpediente)
                                    xmlRel.WriteEndElement()

                                    xmlRel.WriteStartElement("data_previsao")
                                    xmlRel.WriteEndElement()

                                    xmlRel.WriteStartElement("cod_fisc_origem")
                                    xmlRel.WriteEndElement()

                                    ' Set as soon as any case file is of type DENUNCIA and never
                                    ' reset. It reaches the report as the TP_EXP_DENUN formula.
                                    sTpExpDenun = "S"

                                Case _GDDConstantesMTM.GDDTpExpediente.COMPLEFISCAL

                                    xmlRel.WriteStartElement("tipo_denuncia")
                                    xmlRel.WriteEndElement()

                                    xmlRel.WriteStartElement("data_fato")
                                    xmlRel.WriteEndElement()

                                    xmlRel.WriteStartElement("sintese")
                                    xmlRel.WriteEndElement()

                                    xmlRel.WriteStartElement("data_previsao")
                                    ' data_previsao is the only field a COMPLEFISCAL case file
                                    ' fills; the other four stay empty.
                                    If oExp.DthPrevFiscalizCompl.Year > 1 Then
                                        xmlRel.WriteValue(oExp.DthPrevFiscalizCompl.ToString("dd/MM/yyyy"))
                                    End If
                                    xmlRel.WriteEndElement()

                                    xmlRel.WriteStartElement("cod_fisc_origem")
                                    xmlRel.WriteEndElement()

                                Case _GDDConstantesMTM.GDDTpExpediente.COMPLEDADOS, _GDDConstantesMTM.GDDTpExpediente.NOTIFICACAO, _GDDConstantesMTM.GDDTpExpediente.SUSPPROCADM,
                                    _GDDConstantesMTM.GDDTpExpediente.CANCPROCADM

                                    ' A new HistoricoFiscalizacaoRN is created for each case file
                                    ' of these four types.
                                    Dim oHistoricoFiscalizacaoRN As New HistoricoFiscalizacaoRN

                                    xmlRel.WriteStartElement("tipo_denuncia")
                                    xmlRel.WriteEndElement()

                                    xmlRel.WriteStartElement("data_fato")
                                    xmlRel.WriteEndElement()

                                    xmlRel.WriteStartElement("sintese")
                                    xmlRel.WriteEndElement()

                                    xmlRel.WriteStartElement("data_previsao")
                                    xmlRel.WriteEndElement()

                                    xmlRel.WriteStartElement("cod_fisc_origem")
                                    ' The formatted code of the origin inspection comes from
                                    ' BuscaCodFiscalizacaoFormatado, using NroIntFiscalizOrigem.
                                    xmlRel.WriteValue(oHistoricoFiscalizacaoRN.BuscaCodFiscalizacaoFormatado(oExp.NroIntFiscalizOrigem))
                                    xmlRel.WriteEndElement()

                            End Select

                            ' This closes fiscalizacao_expediente, including for a case-file type
                            ' that wrote only the first five children.
                            xmlRel.WriteEndElement()
                        Next

                    End If

                End If

            Catch ex As Exception
                Throw New Exception("Ocorreu um erro ao montar a sessão de expedientes", ex)
            End Try

            'Montar Aba de Item de Fiscalização
            If Not MontaItemFiscalizacao(xmlRel, nroIntFiscalizacao) Then Return False

            'Montar Aba de Historico
            If Not MontaHistoricoFiscalizacao(xmlRel, nroIntFiscalizacao, oFiscalizacao) Then Return False

            Try
                Dim oListaGrupoFiscalizados As New List(Of GrupoFiscalizadoED)

                ' The inspection groups drive the process section. Each group's own
                ' NroIntFiscalizacao is passed on to the item lookup.
                oListaGrupoFiscalizados = oGrupoFiscalizadoRN.BuscaGruposFiscalizacao(nroIntFiscalizacao)

                Dim oItemFiscalizadoRN As New ItemFiscalizadoRN

                ' bAcao stays False only if no group yields any evaluation. That is what triggers
                ' the single empty process row after the loops.
                Dim bAcao As Boolean = False
                Dim oListaDestinosED As New List(Of DestinoED)
                Dim bDestinoMidiaProcesso As Boolean = False
                Dim nTpAvalAux As Integer = 0
                Dim sRetTpAvaliacao As String = ""
                Dim oMidiaRN As New MidiaRN

                ' One item_fiscalizacao_processo per evaluation, walking groups, then items, then
                ' each item's evaluations, in the order the lookups return them.
                For Each oGrupoFiscalizadoED In oListaGrupoFiscalizados
                    ' Items and their criterion evaluations are fetched per group, so a group with
                    ' no items adds nothing.
                    Dim oListaItens As List(Of ItemAvaliacaoCriteriosED) = oItemFiscalizadoRN.BuscaProcessoAvaliacaoCriterios(oGrupoFiscalizadoED.NroIntGrupoFiscalizado, oGrupoFiscalizadoED.NroIntFiscalizacao)

                    For Each oItemFiscalizado In oListaItens

                        ' Every evaluation becomes exactly one item_fiscalizacao_processo,
                        ' whatever its type or credential.
                        For Each oAval As AvaliacaoCriterioED In oItemFiscalizado.AvaliacaoCriterio
                            ' Reset for each evaluation, so a result or grade id of 0 leaves
                            ' avaliacao empty instead of carrying over the previous text.
                            ' Evaluation types other than RESULTADO and GRAU also leave it empty.
                            sRetTpAvaliacao = ""
                            ' CodGddTipoAvaliacao picks the lookup that fills avaliacao: RESULTADO
                            ' reads the result type, GRAU reads the grade type.
                            nTpAvalAux = oAval.Avaliacao.CodGddTipoAvaliacao

                            If nTpAvalAux.Equals(_GDDConstantesMTM.GDDTpAvaliacao.RESULTADO) Then
                                Dim oTipoResultadoRN As New TipoResultadoRN

                                If Not oAval.Avaliacao.NroIntTipoResultado.Equals(0) Then
                                    ' A new TipoResultadoRN is created for each RESULTADO
                                    ' evaluation. Grades reuse the single oTipoGrauRN created
                                    ' before the header.
                                    sRetTpAvaliacao = oTipoResultadoRN.Consulta(oAval.Avaliacao.NroIntTipoResultado).Descricao
                                End If

                            ElseIf nTpAvalAux.Equals(_GDDConstantesMTM.GDDTpAvaliacao.GRAU) Then
                                If Not oAval.Avaliacao.NroIntTipoGrau.Equals(0) Then
                                    sRetTpAvaliacao = oTipoGrauRN.Consulta(oAval.Avaliacao.NroIntTipoGrau).Descricao
                                End If

                            End If

                            ' Any evaluation at all suppresses the empty placeholder written after
                            ' the loops.
                            bAcao = True

                            ' This element is opened here and closed only after its media rows, so
                            ' all subcriterion, destination and media rows below are its children.
                            xmlRel.WriteStartElement("item_fiscalizacao_processo")

                            ' Only Cfc, Crva, Crd and Fpt write the seven item children, and each
                            ' of the four reads its own criterion property. Every other credential
                            ' type, and any value not listed, produces an
                            ' item_fiscalizacao_processo that holds only its destination and media
                            ' rows.
                            Select Case nTpCreden

                                ' For Cfc the criterion text comes from CriterioFiscHab, and the
                                ' process number from FormRenachKgid161Cfc.
                                Case _GDDConstantesMTM.GDDTpCreden.Cfc

                                    'titulo
                                    xmlRel.WriteStartElement("titulo")
                                    ' For example, item description "A" in group "G" gives titulo
                                    ' "A - G". The other three filled credential types build
                                    ' titulo the same way.
                                    xmlRel.WriteValue(oItemFiscalizado.ItemFiscalizado.Descricao & " - " & oGrupoFiscalizadoED.NomeGrupoFiscalizado)
                                    xmlRel.WriteEndElement()

                                    'descricao
                                    xmlRel.WriteStartElement("descricao")
                                    xmlRel.WriteValue(oAval.CriterioFiscHab.Descricao)
                                    xmlRel.WriteEndElement()

                                    'Avaliação
                                    xmlRel.WriteStartElement("avaliacao")
                                    xmlRel.WriteValue(sRetTpAvaliacao)
                                    xmlRel.WriteEndElement()

                                    'processo
                                    xmlRel.WriteStartElement("processo")
                                    ' The Cfc process value is the RENACH form field of the item.
                                    xmlRel.WriteValue(oItemFiscalizado.ItemFiscalizado.FormRenachKgid161Cfc)
                                    xmlRel.WriteEndElement()

                                    'placa
                                    xmlRel.WriteStartElement("placa")
                                    ' Cfc items have no plate, so placa is written empty.
                                    xmlRel.WriteValue("")
                                    xmlRel.WriteEndElement()

                                    'data
                                    xmlRel.WriteStartElement("data")
                                    ' A conclusion year of 1 leaves data empty instead of printing
                                    ' a default date.
                                    If Not oItemFiscalizado.ItemFiscalizado.DtConclusaoCfc.Year = 1 Then
                                        xmlRel.WriteValue(oItemFiscalizado.ItemFiscalizado.DtConclusaoCfc.ToString("dd/MM/yyyy"))
                                    End If
                                    xmlRel.WriteEndElement()

                                    'nome_ivd
                                    xmlRel.WriteStartElement("nome_ivd")
                                    ' For Cfc, nome_ivd holds the candidate's name.
                                    xmlRel.WriteValue(oItemFiscalizado.ItemFiscalizado.NomeCandidatoCfc)
                                    xmlRel.WriteEndElement()


                                ' The empty Case branches list credential types that deliberately
                                ' write no item children; they behave like a value not listed at
                                ' all.
                                Case _GDDConstantesMTM.GDDTpCreden.Cfsm

                                Case _GDDConstantesMTM.GDDTpCreden.Cftv

                                Case _GDDConstantesMTM.GDDTpCreden.Cfpp

                                Case _GDDConstantesMTM.GDDTpCreden.Crva

                                    'titulo
                                    xmlRel.WriteStartElement("titulo")
                                    xmlRel.WriteValue(oItemFiscalizado.ItemFiscalizado.Descricao & " - " & oGrupoFiscalizadoED.NomeGrupoFiscalizado)
                                    xmlRel.WriteEndElement()

                                    'descricao
                                    xmlRel.WriteStartElement("descricao")
                                    ' For Crva the criterion text comes from CriterioFiscVei.
                                    xmlRel.WriteValue(oAval.CriterioFiscVei.Descricao)
                                    xmlRel.WriteEndElement()

                                    'Avaliação
                                    xmlRel.WriteStartElement("avaliacao")
                                    xmlRel.WriteValue(sRetTpAvaliacao)
                                    xmlRel.WriteEndElement()

                                    'processo
                                    xmlRel.WriteStartElement("processo")
                                    ' The Crva process value is NroProcessoKvin80Crva, written as
                                    ' stored.
                                    xmlRel.WriteValue(oItemFiscalizado.ItemFiscalizado.NroProcessoKvin80Crva)
                                    xmlRel.WriteEndElement()

                                    'placa
                                    xmlRel.WriteStartElement("placa")
                                    ' Unlike Cfc, Crva fills placa with the item's own plate.
                                    xmlRel.WriteValue(oItemFiscalizado.ItemFiscalizado.PlacaCrva)
                                    xmlRel.WriteEndElement()

                                    'data
                                    xmlRel.WriteStartElement("data")
                                    ' The same year-1 rule as Cfc applies to the Crva process
                                    ' date.
                                    If Not oItemFiscalizado.ItemFiscalizado.DtProcessoCrva.Year = 1 Then
                                        xmlRel.WriteValue(oItemFiscalizado.ItemFiscalizado.DtProcessoCrva.ToString("dd/MM/yyyy"))
                                    End If
                                    xmlRel.WriteEndElement()

                                    'nome_ivd
                                    xmlRel.WriteStartElement("nome_ivd")
                                    ' A Nothing IVD name leaves nome_ivd empty for Crva.
                                    If Not oItemFiscalizado.ItemFiscalizado.NomeIvdCrva Is Nothing Then
                                        xmlRel.WriteValue(oItemFiscalizado.ItemFiscalizado.NomeIvdCrva)
                                    End If

                                    xmlRel.WriteEndElement()

                                Case _GDDConstantesMTM.GDDTpCreden.Crfv

                                Case _GDDConstantesMTM.GDDTpCreden.Csc

                                Case _GDDConstantesMTM.GDDTpCreden.Cgfp

                                Case _GDDConstantesMTM.GDDTpCreden.Cgfva

                                Case _GDDConstantesMTM.GDDTpCreden.Crd

                                    ' Crd's titulo has the same item-and-group shape as the other
                                    ' filled types.
                                    xmlRel.WriteStartElement("titulo")
                                    xmlRel.WriteValue(oItemFiscalizado.ItemFiscalizado.Descricao & " - " & oGrupoFiscalizadoED.NomeGrupoFiscalizado)
                                    xmlRel.WriteEndElement()

                                    'descricao
                                    xmlRel.WriteStartElement("descricao")
                                    ' For Crd the criterion text comes from CriterioFiscCrd.
                                    xmlRel.WriteValue(oAval.CriterioFiscCrd.Descricao)
                                    xmlRel.WriteEndElement()

                                    'Avaliação
                                    xmlRel.WriteStartElement("avaliacao")
                                    xmlRel.WriteValue(sRetTpAvaliacao)
                                    xmlRel.WriteEndElement()

                                    'processo
                                    xmlRel.WriteStartElement("processo")
                                    ' The Crd process value is the NSU field NsuKcrd100Crd.
                                    xmlRel.WriteValue(oItemFiscalizado.ItemFiscalizado.NsuKcrd100Crd)
                                    xmlRel.WriteEndElement()

                                    'placa
                                    xmlRel.WriteStartElement("placa")
                                    ' placa carries the Crd item's own plate.
                                    xmlRel.WriteValue(oItemFiscalizado.ItemFiscalizado.PlacaCrd)
                                    xmlRel.WriteEndElement()

                                    'data
                                    xmlRel.WriteStartElement("data")
                                    ' The Crd process date is formatted with no year-1 test, so an
                                    ' unset date prints as whatever its default value formats to.
                                    xmlRel.WriteValue(oItemFiscalizado.ItemFiscalizado.DtProcessoCrd.ToString("dd/MM/yyyy"))
                                    xmlRel.WriteEndElement()

                                    'nome_ivd
                                    xmlRel.WriteStartElement("nome_ivd")
                                    ' For Crd the nome_ivd column carries the chassis. For Fpt it
                                    ' carries NroAutorizKvin245FPT.
                                    xmlRel.WriteValue(oItemFiscalizado.ItemFiscalizado.ChassiCrd)
                                    xmlRel.WriteEndElement()


                                Case _GDDConstantesMTM.GDDTpCreden.Cpcf

                                Case _GDDConstantesMTM.GDDTpCreden.Esc

                                Case _GDDConstantesMTM.GDDTpCreden.Ecv

                                Case _GDDConstantesMTM.GDDTpCreden.Cfi

                                Case _GDDConstantesMTM.GDDTpCreden.CursoContran

                                Case _GDDConstantesMTM.GDDTpCreden.CampanhaConscientizacao

                                Case _GDDConstantesMTM.GDDTpCreden.Asv

                                Case _GDDConstantesMTM.GDDTpCreden.Agregar

                                ' Fpt is the fourth and last credential type that fills the item
                                ' children.
                                Case _GDDConstantesMTM.GDDTpCreden.Fpt

                                    'titulo
                                    xmlRel.WriteStartElement("titulo")
                                    xmlRel.WriteValue(oItemFiscalizado.ItemFiscalizado.Descricao & " - " & oGrupoFiscalizadoED.NomeGrupoFiscalizado)
                                    xmlRel.WriteEndElement()

                                    'descricao
                                    xmlRel.WriteStartElement("descricao")
                                    ' For Fpt the criterion text comes from CriterioFiscFpt.
                                    xmlRel.WriteValue(oAval.CriterioFiscFpt.Descricao)
                                    xmlRel.WriteEndElement()

                                    'Avaliação
                                    xmlRel.WriteStartElement("avaliacao")
                                    xmlRel.WriteValue(sRetTpAvaliacao)
                                    xmlRel.WriteEndElement()

                                    'processo
                                    xmlRel.WriteStartElement("processo")
                                    ' The Fpt process value is NroProcessoFPT.
                                    xmlRel.WriteValue(oItemFiscalizado.ItemFiscalizado.NroProcessoFPT)
                                    xmlRel.WriteEndElement()

                                    'placa
                                    xmlRel.WriteStartElement("placa")
                                    ' placa carries PlateFPT's value for the item, written as
                                    ' stored.
                                    xmlRel.WriteValue(oItemFiscalizado.ItemFiscalizado.PlacaFPT)
                                    xmlRel.WriteEndElement()

                                    'data
                                    xmlRel.WriteStartElement("data")
                                    ' Fpt's data is the manufacturing date, formatted with no
                                    ' year-1 test.
                                    xmlRel.WriteValue(oItemFiscalizado.ItemFiscalizado.DtFabrFPT.ToString("dd/MM/yyyy"))
                                    xmlRel.WriteEndElement()

                                    'nome_ivd
                                    xmlRel.WriteStartElement("nome_ivd")
                                    xmlRel.WriteValue(oItemFiscalizado.ItemFiscalizado.NroAutorizKvin245FPT)
                                    xmlRel.WriteEndElement()

                                ' Kda is listed but writes nothing, like the other empty cases.
                                Case _GDDConstantesMTM.GDDTpCreden.Kda

                            End Select

                            ' Subcriteria are copied to an ArrayList and sorted with
                            ' ComparerSubCriterio, and they print in that order. Each subcriterion
                            ' row (tipo_registro "S") is followed directly by its own media rows
                            ' ("M") before the next subcriterion starts.
                            If Not oAval.SubCritAssocCritLista Is Nothing Then
                                ' The subcriteria are copied into an ArrayList because its Sort
                                ' takes a non-generic IComparer, which is how ComparerSubCriterio
                                ' is passed.
                                Dim arrAval As New ArrayList

                                For Each oSuBCrit As SubCritAssocCritED In oAval.SubCritAssocCritLista
                                    arrAval.Add(oSuBCrit)
                                Next

                                ' ArrayList.Sort works in place and is not stable. Subcriteria
                                ' that the comparer ranks equal may come out in any order.
                                arrAval.Sort(New ComparerSubCriterio)

                                ' Each subcriterion writes one "S" row, then its own "M" rows,
                                ' before the next subcriterion starts.
                                For Each oSubCritAssocCrit As SubCritAssocCritED In arrAval
                                    'destino_midia_processo
                                    xmlRel.WriteStartElement("destino_midia_processo")
                                    'midia_tipo_registro
                                    xmlRel.WriteStartElement("tipo_registro")
                                    ' The tipo_registro codes written in this section are "S" for
                                    ' a subcriterion, "M" for media and "D" for a destination.
                                    xmlRel.WriteValue("S")
                                    xmlRel.WriteEndElement()

                                    'tipo_destino
                                    xmlRel.WriteStartElement("tipo_destino")
                                    ' A result id of 0 or below leaves tipo_destino empty for this
                                    ' subcriterion row.
                                    If oSubCritAssocCrit.NroIntTipoResultado > 0 Then
                                        Dim oTipoResultadoED As New TipoResultadoED
                                        Dim oTipoResultadoRN As New TipoResultadoRN
                                        ' A new TipoResultadoRN and TipoResultadoED are created
                                        ' for each subcriterion with a result.
                                        oTipoResultadoED = oTipoResultadoRN.Consulta(oSubCritAssocCrit.NroIntTipoResultado)
                                        xmlRel.WriteValue(oTipoResultadoED.Descricao)
                                    End If

                                    xmlRel.WriteEndElement()

                                    'descr_destino
                                    xmlRel.WriteStartElement("descr_destino")
                                    ' descr_destino holds the subcriterion's description, and
                                    ' SubCriterioFisc must be set for this read to work.
                                    xmlRel.WriteValue(oSubCritAssocCrit.SubCriterioFisc.Descricao)
                                    xmlRel.WriteEndElement()

                                    'tem_imagem
                                    xmlRel.WriteStartElement("tem_imagem")
                                    ' tem_imagem and imagem are written empty on "S" rows. Only
                                    ' "M" rows fill them.
                                    xmlRel.WriteEndElement()

                                    'imagem
                                    xmlRel.WriteStartElement("imagem")
                                    xmlRel.WriteEndElement()
                                    ' This closes the "S" row before its photos are written, so
                                    ' the "M" rows are siblings of it, not children.
                                    xmlRel.WriteEndElement()

                                    ' Photos for a subcriterion are looked up by its
                                    ' NroIntAvaliacao. A Nothing list writes no media rows.
                                    Dim oListaMidiaSubCritED As New List(Of MidiaED)
                                    ' The subcriterion's own NroIntAvaliacao is used for its
                                    ' photos, distinct from the evaluation's number used further
                                    ' down.
                                    oListaMidiaSubCritED = oMidiaRN.ListaImagemRelatorio(oSubCritAssocCrit.NroIntAvaliacao)

                                    If Not oListaMidiaSubCritED Is Nothing Then
                                        ' Each photo found becomes one "M" row with tem_imagem
                                        ' "S", in the order ListaImagemRelatorio returned them.
                                        For Each oMidia In oListaMidiaSubCritED
                                            'destino_midia_processo
                                            xmlRel.WriteStartElement("destino_midia_processo")

                                            'midia_tipo_registro
                                            xmlRel.WriteStartElement("tipo_registro")
                                            xmlRel.WriteValue("M")
                                            xmlRel.WriteEndElement()

                                            'tipo_destino
                                            xmlRel.WriteStartElement("tipo_destino")
                                            xmlRel.WriteEndElement()

                                            'descr_destino
                                            xmlRel.WriteStartElement("descr_destino")
                                            xmlRel.WriteEndElement()

                                            'tem_imagem
                                            xmlRel.WriteStartElement("tem_imagem")
                                            xmlRel.WriteValue("S")
                                            xmlRel.WriteEndElement()

                                            'imagem
                                            xmlRel.WriteStartElement("imagem")
                                            ' The path is CaminhoArquivo followed directly by
                                            ' NomeArquivo, with no separator added, so
                                            ' CaminhoArquivo must already end with one.
                                            CarregaMidiaRelatorio(xmlRel, ImagemRelatorio(oMidia.CaminhoArquivo & oMidia.NomeArquivo))
                                            xmlRel.WriteEndElement()
                                            ' This closes the "M" row. imagem was closed on the
                                            ' line before.
                                            xmlRel.WriteEndElement()
                                        Next
                                    End If
                                Next
                            End If

                            ' Destinations are fetched in four fixed passes (Relatório, Pendência,
                            ' Apontamento, Infração) and print in that order. The flag records
                            ' whether any pass wrote a row.
                            bDestinoMidiaProcesso = False

                            ' The Relatório pass goes first. Its rows, then Pendência, Apontamento
                            ' and Infração rows, follow all subcriterion rows of this evaluation.
                            oListaDestinosED = oDestinoRN.ListaAvaliacaoTipo(oAval.Avaliacao.NroIntAvaliacao, _GDDConstantesMTM.GDDTpDestinos.Relatorio)

                            For Each oDestinoED In oListaDestinosED
                                ' Any destination in any of the four passes sets this, and it is
                                ' never cleared until the next evaluation.
                                bDestinoMidiaProcesso = True

                                xmlRel.WriteStartElement("destino_midia_processo")

                                'midia_tipo_registro
                                xmlRel.WriteStartElement("tipo_registro")
                                xmlRel.WriteValue("D")
                                xmlRel.WriteEndElement()

                                'tipo_destino
                                xmlRel.WriteStartElement("tipo_destino")
                                ' The tipo_destino text is fixed per pass, not read from the
                                ' destination record.
                                xmlRel.WriteValue("Relatório")
                                xmlRel.WriteEndElement()

                                'descr_destino
                                xmlRel.WriteStartElement("descr_destino")
                                xmlRel.WriteValue(oDestinoED.Descricao)
                                xmlRel.WriteEndElement()

                                'tem_imagem
                                xmlRel.WriteStartElement("tem_imagem")
                                xmlRel.WriteEndElement()

                                'imagem
                                xmlRel.WriteStartElement("imagem")
                                xmlRel.WriteEndElement()


                                xmlRel.WriteEndElement()

                            Next

                            ' The Pendência pass prefixes each description with its deadline.
                            oListaDestinosED = oDestinoRN.ListaAvaliacaoTipo(oAval.Avaliacao.NroIntAvaliacao, _GDDConstantesMTM.GDDTpDestinos.Pendencia)

                            For Each oDestinoED In oListaDestinosED

                                bDestinoMidiaProcesso = True

                                xmlRel.WriteStartElement("destino_midia_processo")

                                'midia_tipo_registro
                                xmlRel.WriteStartElement("tipo_registro")
                                xmlRel.WriteValue("D")
                                xmlRel.WriteEndElement()

                                'tipo_destino
                                xmlRel.WriteStartElement("tipo_destino")
                                xmlRel.WriteValue("Pendência")
                                xmlRel.WriteEndElement()

                                'descr_destino
                                xmlRel.WriteStartElement("descr_destino")
                                ' A pending destination must carry DthLimitePendencia. Reading
                                ' Value on an empty one throws, and the whole process section
                                ' fails with its error.
                                xmlRel.WriteValue("Data Limite: " & oDestinoED.DthLimitePendencia.Value.ToString("dd/MM/yyyy") & ". " & oDestinoED.Descricao)
                                xmlRel.WriteEndElement()

                                'tem_imagem
                                xmlRel.WriteStartElement("tem_imagem")
                                xmlRel.WriteEndElement()

                                'imagem
                                xmlRel.WriteStartElement("imagem")
                                xmlRel.WriteEndElement()


                                xmlRel.WriteEndElement()

                            Next

                            ' In the Apontamento pass the description is written as stored, as in
                            ' the Relatório pass.
                            oListaDestinosED = oDestinoRN.ListaAvaliacaoTipo(oAval.Avaliacao.NroIntAvaliacao, _GDDConstantesMTM.GDDTpDestinos.Apontamento)

                            For Each oDestinoED In oListaDestinosED

                                bDestinoMidiaProcesso = True

                                xmlRel.WriteStartElement("destino_midia_processo")

                                'midia_tipo_registro
                                xmlRel.WriteStartElement("tipo_registro")
                                xmlRel.WriteValue("D")
                                xmlRel.WriteEndElement()

                                'tipo_destino
                                xmlRel.WriteStartElement("tipo_destino")
                                xmlRel.WriteValue("Apontamento")
                                xmlRel.WriteEndElement()

                                'descr_destino
                                xmlRel.WriteStartElement("descr_destino")
                                xmlRel.WriteValue(oDestinoED.Descricao)
                                xmlRel.WriteEndElement()

                                'tem_imagem
                                xmlRel.WriteStartElement("tem_imagem")
                                xmlRel.WriteEndElement()

                                'imagem
                                xmlRel.WriteStartElement("imagem")
                                xmlRel.WriteEndElement()


                                xmlRel.WriteEndElement()

                            Next

                            ' The Infração pass is the last destination pass before the fallback
                            ' and media rows.
                            oListaDestinosED = oDestinoRN.ListaAvaliacaoTipo(oAval.Avaliacao.NroIntAvaliacao, _GDDConstantesMTM.GDDTpDestinos.Infracao)


                            For Each oDestinoED In oListaDestinosED

                                bDestinoMidiaProcesso = True

                                xmlRel.WriteStartElement("destino_midia_processo")

                                'midia_tipo_registro
                                xmlRel.WriteStartElement("tipo_registro")
                                xmlRel.WriteValue("D")
                                xmlRel.WriteEndElement()

                                'tipo_destino
                                xmlRel.WriteStartElement("tipo_destino")
                                xmlRel.WriteValue("Infração")

                                xmlRel.WriteEndElement()

                                'descr_destino
                                xmlRel.WriteStartElement("descr_destino")
                                xmlRel.WriteValue(oDestinoED.Descricao)
                                xmlRel.WriteEndElement()

                                'tem_imagem
                                xmlRel.WriteStartElement("tem_imagem")
                                xmlRel.WriteEndElement()

                                'imagem
                                xmlRel.WriteStartElement("imagem")
                                xmlRel.WriteEndElement()


                                xmlRel.WriteEndElement()

                            Next

                            ' With no destination of any kind, an empty item_vei_destino is
                            ' written instead of a destino_midia_processo row.
                            If bDestinoMidiaProcesso = False Then
                                'item_vei_destino
                                xmlRel.WriteStartElement("item_vei_destino")

                                'tipo_destino
                                xmlRel.WriteStartElement("tipo_destino")
                                ' This fallback row has only two children, unlike
                                ' destino_midia_processo rows, which carry five.
                                xmlRel.WriteEndElement()

                                'descr_destino
                                xmlRel.WriteStartElement("descr_destino")
                                xmlRel.WriteEndElement()

                                ' This closes item_vei_destino. It stays inside the open
                                ' item_fiscalizacao_processo.
                                xmlRel.WriteEndElement()
                            End If

                            'destino_midia_processo
                            Dim oListaMidiaED As List(Of MidiaED) = oMidiaRN.ListaImagemRelatorio(oAval.Avaliacao.NroIntAvaliacao)
                            ' With no photos, one "M" row with tem_imagem "N" is still written.
                            ' With photos, each row has tem_imagem "S" and the image data written
                            ' inside imagem.
                            If oListaMidiaED.Count > 0 Then
                                ' Count is read directly on the evaluation's photo list, so
                                ' ListaImagemRelatorio must return a list here. The subcriterion
                                ' branch, by contrast, tests for Nothing.
                                For Each oMidia In oListaMidiaED
                                    xmlRel.WriteStartElement("destino_midia_processo")

                                    'midia_tipo_registro
                                    xmlRel.WriteStartElement("tipo_registro")
                                    xmlRel.WriteValue("M")
                                    xmlRel.WriteEndElement()

                                    'tipo_destino
                                    xmlRel.WriteStartElement("tipo_destino")
                                    xmlRel.WriteEndElement()

                                    'descr_destino
                                    xmlRel.WriteStartElement("descr_destino")
                                    xmlRel.WriteEndElement()

                                    'tem_imagem
                                    xmlRel.WriteStartElement("tem_imagem")
                                    xmlRel.WriteValue("S")
                                    xmlRel.WriteEndElement()

                                    'imagem
                                    xmlRel.WriteStartElement("imagem")
                                    ' The path is built the same way as for subcriterion photos:
                                    ' folder text and file name concatenated as they stand.
                                    CarregaMidiaRelatorio(xmlRel, ImagemRelatorio(oMidia.CaminhoArquivo & oMidia.NomeArquivo))
                                    xmlRel.WriteEndElement()
                                    xmlRel.WriteEndElement()
                                Next
                            Else
                                ' This single "M" row is written whenever the evaluation has no
                                ' photos. Every evaluation therefore ends with at least one "M"
                                ' row.
                                xmlRel.WriteStartElement("destino_midia_processo")

                                'midia_tipo_registro
                                xmlRel.WriteStartElement("tipo_registro")
                                xmlRel.WriteValue("M")
                                xmlRel.WriteEndElement()

                                'tipo_destino
                                xmlRel.WriteStartElement("tipo_destino")
                                xmlRel.WriteEndElement()

                                'descr_destino
                                xmlRel.WriteStartElement("descr_destino")
                                xmlRel.WriteEndElement()

                                'tem_imagem
                                xmlRel.WriteStartElement("tem_imagem")
                                ' "N" here, with an empty imagem, tells this row apart from a real
                                ' photo row.
                                xmlRel.WriteValue("N")
                                xmlRel.WriteEndElement()

                                'imagem
                                xmlRel.WriteStartElement("imagem")
                                xmlRel.WriteEndElement()
                                xmlRel.WriteEndElement()

                            End If
                            ' This closes the evaluation's row. For example, two subcriteria with
                            ' one photo each, one Relatório destination and no evaluation photo
                            ' give six children: S, M, S, M, D, and M with tem_imagem "N".
                            xmlRel.WriteEndElement()

                        Next

                    Next

                Next

                ' With no evaluation in any group, one empty item_fiscalizacao_processo is
                ' written, with an empty item_vei_destino nested inside it.
                If bAcao = False Then
                    ' The placeholder carries the seven item children, all empty, in the same
                    ' order as a filled Cfc, Crva, Crd or Fpt row.
                    xmlRel.WriteStartElement("item_fiscalizacao_processo")
                    xmlRel.WriteStartElement("titulo")
                    xmlRel.WriteEndElement()
                    xmlRel.WriteStartElement("descricao")
                    xmlRel.WriteEndElement()
                    xmlRel.WriteStartElement("avaliacao")
                    xmlRel.WriteEndElement()
                    xmlRel.WriteStartElement("processo")
                    xmlRel.WriteEndElement()
                    xmlRel.WriteStartElement("placa")
                    xmlRel.WriteEndElement()
                    xmlRel.WriteStartElement("data")
                    xmlRel.WriteEndElement()
                    xmlRel.WriteStartElement("nome_ivd")
                    xmlRel.WriteEndElement()

                    ' item_vei_destino is nested inside the empty process row, matching the
                    ' per-evaluation fallback when no destination exists.
                    xmlRel.WriteStartElement("item_vei_destino")
                    'tipo_destino
                    xmlRel.WriteStartElement("tipo_destino")
                    xmlRel.WriteEndElement()
                    'descr_destino
                    xmlRel.WriteStartElement("descr_destino")
                    xmlRel.WriteEndElement()
                    xmlRel.WriteEndElement()

                    ' This closes the empty item_fiscalizacao_processo.
                    xmlRel.WriteEndElement()

                End If
            Catch ex As Exception
                Throw New Exception("Ocorreu um erro ao montar a sessão de processos de fiscalização", ex)
            End Try


            ' Cabeçalho geral de fiscais
            Try

                ' rodape is the last child of the root and carries the session values.
                xmlRel.WriteStartElement("rodape")

                ' Outside a logged session, the client is written as "OFFLINE" and the operator
                ' and municipality stay empty.
                If Not Logado() Then
                    'cliente_logado
                    xmlRel.WriteStartElement("cliente_logado")
                    ' The literal "OFFLINE" is the only client value written when Logado() returns
                    ' False.
                    xmlRel.WriteValue("OFFLINE")
                    xmlRel.WriteEndElement()
                    'operador_logado
                    xmlRel.WriteStartElement("operador_logado")
                    xmlRel.WriteEndElement()
                    'municipio_logado
                    xmlRel.WriteStartElement("municipio_logado")
                    xmlRel.WriteEndElement()
                Else
                    'cliente_logado
                    xmlRel.WriteStartElement("cliente_logado")
                    ' Client, operator and municipality come from goGeral.MTM.pMTM, read while the
                    ' report is built, not from the inspection.
                    xmlRel.WriteValue(goGeral.MTM.pMTM.Cliente)
                    xmlRel.WriteEndElement()

                    'operador_logado
                    xmlRel.WriteStartElement("operador_logado")
                    xmlRel.WriteValue(goGeral.MTM.pMTM.Operador)
                    xmlRel.WriteEndElement()

                    'municipio_logado
                    xmlRel.WriteStartElement("municipio_logado")
                    xmlRel.WriteValue(goGeral.MTM.pMTM.NomeMunic)
                    xmlRel.WriteEndElement()
                End If

                ' This closes rodape; the next end closes the root tabela.
                xmlRel.WriteEndElement()

                ' Closes the root opened at the start. WriteEndDocument follows.
                xmlRel.WriteEndElement()

                ' WriteEndDocument also closes any element still open, so it ends the document
                ' even if a section left one unbalanced.
                xmlRel.WriteEndDocument()

                ' Flush so every buffered byte is in the MemoryStream, because the report reads
                ' the stream, not the writer.
                xmlRel.Flush()

            Catch ex As Exception
                Throw New Exception("Ocorreu um erro ao montar o cabeçalho geral", ex)
            End Try

        Finally
            ' Disposing the writer closes any elements still open and pushes the last buffered
            ' output into oRetXMLRel. The settings leave CloseOutput at its default of False, so
            ' the MemoryStream itself stays open and can still be read when it is handed to the
            ' report below.
            If Not xmlRel Is Nothing Then

                xmlRel.Dispose()
            End If

        End Try

        'Exibe o relatório
        sMsgErro = IIf(sArquivoPDF = "", "Ocorreu um erro ao abrir o relatório de procedimento interno de fiscalização", "Ocorreu um erro ao gerar PDF do relatório de procedimento interno de fiscalização")

        ' Failures from here on reuse sMsgErro, which names either viewing or PDF generation
        ' depending on sArquivoPDF.
        Try
            ' The document is created inside this Try, so a failure loading the layout is also
            ' reported with sMsgErro.
            Dim cRelatDoc As New ReportDocument

            ' This points the document at the CAFRelProcIntFisc.rpt layout. The formulas and the
            ' data source are then set on this same document.
            SetaCaminhoRel(cRelatDoc, "CAFRelProcIntFisc.rpt")
            ' The formula carries the value left in sTpExpDenun after the case-file loop: "S" if
            ' any case file was of type DENUNCIA, otherwise its initial value.
            SetaFormulaRel(cRelatDoc, "TP_EXP_DENUN", sTpExpDenun)
            ' TP_CREDEN goes to the Itens_Fisc_Processo sub-report. TP_EXPEDIENTE goes to
            ' Itens_Fiscalizacao, taken from the first case file only, or "0" when there is none.
            SetaFormulaSubRel(cRelatDoc, "Itens_Fisc_Processo", "TP_CREDEN", nTpCreden.ToString)

            If oExpedientes.Count > 0 Then
                ' Only the first case file's type reaches the sub-report, even when the inspection
                ' has several case files of different types.
                SetaFormulaSubRel(cRelatDoc, "Itens_Fiscalizacao", "TP_EXPEDIENTE", oExpedientes.Item(0).CodGddTpExpediente)
            Else
                SetaFormulaSubRel(cRelatDoc, "Itens_Fiscalizacao", "TP_EXPEDIENTE", "0")
            End If

            ' TpCredenKgid213 is read again from the same inspection record, so
            ' Veiculos_Vinculados gets the value nTpCreden already holds.
            SetaFormulaSubRel(cRelatDoc, "Veiculos_Vinculados", "TP_CREDEN", oFiscalizacao.TpCredenKgid213)

            ' The XML stream is paired with the schema text held in the CAFRelFiscDetalhado
            ' resource.
            SetaDataSourceXMLRel(cRelatDoc, oRetXMLRel, New System.IO.StringReader(My.Resources.CAFRelFiscDetalhado))

            ' With a PDF name, the file is written first to the path from CaminhoPDF, and the
            ' viewer then opens modally, so this call waits until the viewer is closed. Without
            ' one, the viewer opens modeless and True is returned at once.
            If sArquivoPDF <> "" Then

                ' ExportToDisk writes the PDF before any window opens. If the export fails, the
                ' viewer is never shown and sMsgErro names PDF generation.
                cRelatDoc.ExportToDisk(ExportFormatType.PortableDocFormat, CaminhoPDF(sArquivoPDF, nroIntFiscalizacao))

                ' The viewer receives the same ReportDocument that was just exported.
                Dim oRel2 As New PRD1LibRpt.frmShowRelatorio(cRelatDoc)
                oRel2.ShowDialog()

            Else

                Dim oRel2 As New PRD1LibRpt.frmShowRelatorio(cRelatDoc)
                ' Show returns at once, so the method reaches Return True while the viewer is
                ' still open.
                oRel2.Show()

            End If
        Catch exc As Exception
            ' The caller gets one exception whose message depends on whether a PDF was requested,
            ' with the report error kept inside.
            Throw New Exception(sMsgErro, exc)
        End Try

        ' True means the report reached the viewer. False comes only from the item or history
        ' builders above.
        Return True

    End Function


#End Region 'Relatórios

End Module
