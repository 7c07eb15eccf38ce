Imports System.Web
Imports System.Web.Services
Imports System.IO
Imports System.Data.SqlClient
Imports PRCAFLIB
Imports PRCAFLIB.CCafGen
Imports System.Reflection
Imports System.ServiceModel
Imports Microsoft.Win32
Imports System.Xml
Imports System.Xml.Serialization
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports PRCAFLIB.FiscalizacaoWS
Imports PRCAFLIB.CredenciadoProfissionalWS
Imports PRCAFLIB.ProfissionalWS
Imports TELLEREN.EquipeWS
Imports TELLEREN.DestinoWS
Imports PRCAFLIB.FiscalWS
Imports PRCAFLIB.MidiaWS
Imports PRCAFLIB.TipoDenunciaWS
Imports PRD1LibC._GDDtrataBD

Partial Module Modulo

#Region "RELATÓRIOS"
    '#########################################################################################################################
    '############################ RELATÓRIOS
    '#########################################################################################################################

    ''' <summary>
    ''' ONLINE: gera XML com o DATASET do relatório PROCEDIMENTO INTERNO DA FISCALIZAÇÃO
    ''' </summary>
    ''' <param name="nroIntFiscalizacao"></param>
    ''' <param name="sArquivoPDF"></param>
    ''' <param name="sDataEncerramento"></param>
    ''' <returns></returns>
    ''' <remarks>
    '''       09/12/2012: carga de midias dos itens
    '''       28/01/2013: ternário para o campo ''origem inspeção''
    '''       21/03/2013: se o profissional é CNH, busca como tipo_profissional 14-Credenciado Profissional
    '''       03/10/2013: Relatorio de procedimento interno de fiscalizaçao novo
    ''' </remarks>
    Public Function MontaRelatorioProcIntOnLine(ByVal nroIntFiscalizacao As Integer, Optional ByVal sArquivoPDF As String = "", _
                                          Optional ByVal sDataEncerramento As String = "", Optional ByVal iSituacao As Integer = 0) As Boolean

        ' The client is kept for the whole method, because consultaDadosCredenciado is called on
        ' it later in the identification section.
        Dim FiscalizacaoRN As FiscalizacaoRNImplClient = New FiscalizacaoRNImplClient(GetBind, GetEndpointAddress("Fiscalizacao"))
        ' fiscalizacaoED begins as the request and holds only the inspection number. After the
        ' consultation it is the service's full record. Every later section reads it, and so do
        ' the report formulas at the end. If the consultation fails, all of them see the bare
        ' request object.
        Dim fiscalizacaoED As New FiscalizacaoWS.fiscalizacaoED
        ' tipoCredenciado is copied from tpCredenKgid213 once the consultation succeeds. It stays
        ' 0 when the consultation fails. In the processes section it chooses the Select Case
        ' branch, and with 0 no branch writes titulo or descricao. The same value is later passed
        ' to the report as TP_CREDEN.
        Dim tipoCredenciado As Integer = 0
        ' Only the type 14 (eDespachante) identification branch fills this object from the
        ' professional service. For every other type it stays a new empty instance. The header
        ' still reads its k205Nome for any non-zero type, so those types get an empty abbreviated
        ' name.
        Dim profissionalVinculadoED As New CredenciadoProfissionalWS.credenciadoProfissionalED
        ' Only the non-type-14 branch fills credenciadoED, through consultaDadosCredenciado. The
        ' staff and vehicle sections read its lists only when tpProfisKgid206 is 0. The header
        ' reads its k200NomeAbrev under the same condition, so for type 14 this object is never
        ' read.
        Dim credenciadoED As New FiscalizacaoWS.credenciadoED
        ' Each of these two flags becomes True when the matching loop writes a real row. A flag
        ' left False makes the section write one placeholder element after the loops.
        Dim existeProfVinc As Boolean = False
        Dim existeProfDesvinc As Boolean = False
        ' tipoDenunOuExped becomes "S" only inside the expediente loop's type 1 case. Whatever it
        ' holds when the XML is done is passed unchanged to the report formula TP_EXP_DENUN.
        Dim tipoDenunOuExped As String = ""

        ' This Try covers only session setup and the consultation. Its Catch reports the error and
        ' lets the method go on building the XML.
        Try
            ' Session data is set on each service client before its first call. Every client below
            ' does the same.
            gSubSetaDadosSessao(FiscalizacaoRN)
            ' The inspection number is the only key sent to consulta.
            fiscalizacaoED.nroIntFiscalizacao = nroIntFiscalizacao
            ' The Specified flag marks the number as set. Without it the generated proxy would
            ' leave the optional field out of the request.
            fiscalizacaoED.nroIntFiscalizacaoSpecified = True
            ' If the consultation throws, the error is reported and the method goes on with the
            ' request object, which carries only the number.
            fiscalizacaoED = FiscalizacaoRN.consulta(fiscalizacaoED)
            ' This assignment runs only after a successful consultation, so tipoCredenciado never
            ' holds a value from a failed call.
            tipoCredenciado = fiscalizacaoED.tpCredenKgid213

        Catch ex As System.Exception
            ' TrataErro shows the problem and does not rethrow, so the method continues with the
            ' request object as its data.
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try

        ' The caller's closing date is parsed with the current culture. This sits outside every
        ' Try, so text that does not parse raises an exception to the caller before any XML is
        ' written.
        If sDataEncerramento <> "" Then
            ' Only the in-memory record gets the parsed date. The data_fisc element in the header
            ' prints the caller's text as received, not this parsed value.
            fiscalizacaoED.dthEncerramento = Date.Parse(sDataEncerramento)
            ' Setting Specified keeps the record consistent with a value that was actually
            ' assigned.
            fiscalizacaoED.dthEncerramentoSpecified = True
        End If

        ' These settings affect only how the XML text is laid out. The element names and nesting
        ' are what the report reads.
        Dim settings As XmlWriterSettings = New XmlWriterSettings
        ' Indentation adds whitespace between elements.
        settings.Indent = True
        settings.NewLineOnAttributes = True
        ' ms collects the whole XML document. After the writer is flushed, it is handed to
        ' SetaDataSourceXMLRel as the report's data source.
        Dim ms As MemoryStream = New MemoryStream

        ' Disposing the writer at the end of the Using does not close ms, because CloseOutput is
        ' False by default in XmlWriterSettings. The stream is still readable when the report
        ' loads it.
        Using w As XmlWriter = XmlWriter.Create(ms, settings)

            ' The XML declaration is written first. Every section below writes its elements under
            ' the single root opened next.
            w.WriteStartDocument()
            ' The root "tabela" is closed only in the footer section. A section that returns False
            ' exits the Using with the root still open, and the report stage is never reached.
            w.WriteStartElement("tabela")


            'SESSAO : IDENTIFICACAO CREDENCIADO
            Try
                ' In both branches below, identificacao gets the same children in the same order
                ' (nome, endereco, cidade, cep, telefones, validade_creden), and data_inicio
                ' follows them. The report can therefore rely on one layout whichever source
                ' filled it.
                w.WriteStartElement("identificacao")

                'TESTAR SE É CREDENCIADO PROFISSION CNH
                If fiscalizacaoED.tpProfisKgid206 = Geral.TPCreden.eDespachante Then
                    ' A professional client is created only for type 14, where the identified
                    ' party is an individual professional and not a business.
                    Dim profissionalRN As CredenciadoProfissionalRNImplClient = _
                  New CredenciadoProfissionalRNImplClient(GetBind, GetEndpointAddress("CredenciadoProfissional"))
                    ' Session data goes onto this client before its consulta, as with every other
                    ' client.
                    gSubSetaDadosSessao(profissionalRN)
                    ' The professional is looked up by identity document and the document's
                    ' issuing state, both taken from the inspection record.
                    profissionalVinculadoED.k205DocIdent = fiscalizacaoED.docIdentKgid205
                    profissionalVinculadoED.k205UfDocIdent = fiscalizacaoED.ufDocIdentKgid205

                    ' The reply replaces the request object. Its k205Nome is used again in the
                    ' header's nome_creden_abrev.
                    profissionalVinculadoED = profissionalRN.consulta(profissionalVinculadoED)

                    ' sEndereco and sNro go to MontaEndereco2 in its last two positions. sEndereco
                    ' is the value written as the address.
                    Dim sEndereco As String
                    Dim sNro As String
                    ' Municipality code, street code, number, complement and postal code come from
                    ' the professional record. The commas leave the optional middle parameters at
                    ' their defaults.
                    CEndereco.MontaEndereco2(profissionalVinculadoED.k205CodMunic, profissionalVinculadoED.k205CodLogr, _
                                   profissionalVinculadoED.k205Nro, _
                                   profissionalVinculadoED.k205Compl, profissionalVinculadoED.k205Cep, , _
                                   , , , _
                                   sEndereco, sNro)

                    w.WriteStartElement("nome")
                    ' The professional's personal name is written as nome. The business branch
                    ' writes the legal business name in the same element.
                    w.WriteValue(profissionalVinculadoED.k205Nome)
                    w.WriteEndElement() 'nome

                    w.WriteStartElement("endereco")
                    ' The address comes from MontaEndereco2 and not straight from the record's
                    ' fields.
                    w.WriteValue(sEndereco)
                    w.WriteEndElement() 'endereco

                    w.WriteStartElement("cidade")
                    ' The city name and postal code are read from the nested municipioED of the
                    ' professional reply.
                    w.WriteValue(profissionalVinculadoED.municipioED.k32NomeMunic)
                    w.WriteEndElement() 'cidade

                    w.WriteStartElement("cep")
                    ' The postal code is the municipality's, from municipioED, while the address
                    ' above used the record's own k205Cep.
                    w.WriteValue(profissionalVinculadoED.municipioED.k32Cep)
                    w.WriteEndElement() 'cep

                    w.WriteStartElement("telefones")
                    ' The phone is written only when both area code and number are present.
                    ' Otherwise the element stays empty.
                    If Not profissionalVinculadoED.k205Ddd Is Nothing And Not profissionalVinculadoED.k205NroFone Is Nothing Then
                        ' Area code and number are joined as "ddd - number". For example, "51" and
                        ' "12345678" give "51 - 12345678".
                        w.WriteValue(profissionalVinculadoED.k205Ddd & " - " & profissionalVinculadoED.k205NroFone)
                    End If
                    w.WriteEndElement() 'telefone

                    w.WriteStartElement("validade_creden")
                    ' A zero or negative value means no expiry date, and the element is left
                    ' empty.
                    If profissionalVinculadoED.tipoProfissionalED.k206SamdVen > 0 Then
                        ' FormataDataYYYYMMDD turns the stored integer into a Date, and the Date
                        ' is printed as dd/MM/yyyy.
                        w.WriteValue(FormataDataYYYYMMDD(profissionalVinculadoED.tipoProfissionalED.k206SamdVen).ToString("dd/MM/yyyy"))
                    End If
                    ' The element is closed even when left empty, so the report always finds
                    ' validade_creden.
                    w.WriteEndElement() 'validade_creden
                Else 'TESTAR SE É CREDENCIADO PROFISSIONAL EMPRESTADO


                    ' The whole inspection record goes to consultaDadosCredenciado. Its reply
                    ' feeds this section and also the staff, vehicle and header sections. This
                    ' client is the one created at the start of the method.
                    credenciadoED = FiscalizacaoRN.consultaDadosCredenciado(fiscalizacaoED)

                    Dim sEndereco As String
                    Dim sNro As String
                    ' Here the address parts come from the business record (k200 fields) and not
                    ' the professional one. The optional middle parameters again stay at their
                    ' defaults.
                    CEndereco.MontaEndereco2(credenciadoED.k200CodMunic,
                                   credenciadoED.k200CodLogr,
                                   credenciadoED.k200Nro, credenciadoED.k200Compl, credenciadoED.k200Cep,
                                   , , , ,
                                   sEndereco,
                                   sNro)
                    w.WriteStartElement("nome")
                    ' For a business, nome holds k200RzSocial, the legal business name.
                    w.WriteValue(credenciadoED.k200RzSocial)
                    w.WriteEndElement() 'nome

                    w.WriteStartElement("endereco")
                    w.WriteValue(sEndereco)
                    w.WriteEndElement() 'endereco

                    w.WriteStartElement("cidade")
                    ' City and postal code come from the business reply's municipioED, as in the
                    ' other branch.
                    w.WriteValue(credenciadoED.municipioED.k32NomeMunic)
                    w.WriteEndElement() 'cidade

                    w.WriteStartElement("cep")
                    w.WriteValue(credenciadoED.municipioED.k32Cep)
                    w.WriteEndElement() 'cep

                    w.WriteStartElement("telefones")
                    ' Only the first phone of the business is printed.
                    If Not credenciadoED.telefoneED Is Nothing Then
                        ' Area code and number of that first entry are joined with " - ", the same
                        ' format as the professional branch.
                        w.WriteValue(credenciadoED.telefoneED(0).k193Ddd & " - " & credenciadoED.telefoneED(0).k193NroFone)
                    End If
                    w.WriteEndElement() 'telefones

                    w.WriteStartElement("validade_creden")
                    ' The business expiry uses the same positive-only rule as the professional
                    ' branch, here on k200SamVencto.
                    If credenciadoED.k200SamVencto > 0 Then
                        w.WriteValue(FormataDataYYYYMMDD(credenciadoED.k200SamVencto).ToString("dd/MM/yyyy"))
                    End If
                    w.WriteEndElement() 'validade_creden
                End If

                ' data_inicio is written after the If, so both branches share it.
                w.WriteStartElement("data_inicio")
                ' Year 1 is the default value of Date, which here stands for a date the service
                ' did not send. The same test is used for the other dates.
                If fiscalizacaoED.dthInicio.Year > 1 Then
                    ' The start date is already a Date in the record, so it needs no
                    ' FormataDataYYYYMMDD conversion.
                    w.WriteValue(fiscalizacaoED.dthInicio.ToString("dd/MM/yyyy"))
                Else
                    ' An empty string is written explicitly, which still gives the element a text
                    ' node.
                    w.WriteValue("")
                End If
                w.WriteEndElement() 'data_inicio


                ' Closing identificacao here keeps the later sections as siblings under tabela.
                w.WriteEndElement() 'identificacao

            Catch ex As System.Exception
                ' Any exception in this section, including one from either service call, is shown
                ' with a section-specific message.
                Call goGeral.FunGen.TrataErro("Ocorreu um erro na montagem da sessão de identificação", ex)
                ' Returning False abandons the XML, so no report is opened or exported.
                Return False
            End Try

            'SESSAO: PROFISSIONAIS VINCULADOS / DESVINCULADOS
            Dim profissionalVinculado As New FiscalizacaoWS.profissionalED
            ' The three strings hold one staff row's licence data. They are declared once and
            ' reset at the top of each row in both loops.
            Dim strRegistro As String = ""
            Dim strValidade_cnh As String = ""
            Dim strCategoria As String = ""

            ' Both staff lists and both placeholders share this Try. A failure in any of them
            ' stops the whole method.
            Try
                'recuperar os profissionais do profissional
                If fiscalizacaoED.tpProfisKgid206 = 0 Then 'EMPRESA
                    ' Staff lists are read only for type 0. Every other type skips both loops and
                    ' ends up with the two placeholders.
                    If Not credenciadoED.profissionaisVinculados Is Nothing Then
                        ' The loop variable is the profissionalVinculado declared above. The same
                        ' variable is reused for the unlinked list.
                        For Each profissionalVinculado In credenciadoED.profissionaisVinculados
                            ' The three values are cleared on each row, so a professional without
                            ' data does not inherit the previous row's values.
                            strRegistro = ""
                            strValidade_cnh = ""
                            strCategoria = ""
                            ' When credenciadoProfissionalED is missing, the three strings stay
                            ' empty, and nome is written empty further down.
                            If Not profissionalVinculado.credenciadoProfissionalED Is Nothing Then
                                ' A k205CodIndiv of zero takes registration, licence validity and
                                ' category from the professional record. Otherwise they come from
                                ' individuoED.
                                If profissionalVinculado.credenciadoProfissionalED.k205CodIndiv = 0 Then 'EMPRESA
                                    ' IsNothing guards each field separately, so a record with
                                    ' only some licence fields still fills those it has.
                                    If Not IsNothing(profissionalVinculado.credenciadoProfissionalED.k205Registro) Then
                                        ' ToString turns the registration into text, because the
                                        ' cnh element is written from a String.
                                        strRegistro = profissionalVinculado.credenciadoProfissionalED.k205Registro.ToString
                                    End If
                                    If Not IsNothing(profissionalVinculado.credenciadoProfissionalED.k205DtValCnh) Then
                                        ' Because the Date from FormataDataYYYYMMDD is assigned to
                                        ' a String, it takes the default Date-to-String conversion
                                        ' and not the dd/MM/yyyy format used elsewhere.
                                        strValidade_cnh = FormataDataYYYYMMDD(profissionalVinculado.credenciadoProfissionalED.k205DtValCnh)
                                    End If
                                    If Not IsNothing(profissionalVinculado.credenciadoProfissionalED.k205Categ2r) Then
                                        ' The first category field starts strCategoria. The next
                                        ' block may append the second one.
                                        strCategoria = profissionalVinculado.credenciadoProfissionalED.k205Categ2r
                                    End If
                                    If Not IsNothing(profissionalVinculado.credenciadoProfissionalED.k205Categ4r) Then
                                        ' Both category fields are joined without a separator, so
                                        ' "A" and "B" give "AB".
                                        strCategoria = strCategoria + profissionalVinculado.credenciadoProfissionalED.k205Categ4r
                                    End If
                                Else 'AUTONOMO
                                    ' In this branch licence data comes from individuoED, so that
                                    ' nested object is read directly.
                                    If Not IsNothing(profissionalVinculado.credenciadoProfissionalED.individuoED.k251Registro) Then
                                        strRegistro = profissionalVinculado.credenciadoProfissionalED.individuoED.k251Registro.ToString
                                    End If
                                    If Not IsNothing(profissionalVinculado.credenciadoProfissionalED.individuoED.k251SamdValid) Then
                                        ' As in the company branch, the validity Date is stored in
                                        ' a String through the default conversion.
                                        strValidade_cnh = FormataDataYYYYMMDD(profissionalVinculado.credenciadoProfissionalED.individuoED.k251SamdValid)
                                    End If
                                    If Not IsNothing(profissionalVinculado.credenciadoProfissionalED.individuoED.k251CategAtual) Then
                                        ' An individual has one current category, so no fields are
                                        ' joined here.
                                        strCategoria = profissionalVinculado.credenciadoProfissionalED.individuoED.k251CategAtual
                                    End If
                                End If
                            End If

                            ' The flag is set only once a row is written, so an empty array still
                            ' leads to the placeholder row below.
                            existeProfVinc = True

                            ' A profissionais_vinculados element is opened for each linked staff
                            ' member. All its children are written before it is closed at the end
                            ' of the row.
                            w.WriteStartElement("profissionais_vinculados")

                            w.WriteStartElement("nome")
                            ' Only the name depends on credenciadoProfissionalED. The document and
                            ' function come from other parts of the row.
                            If Not profissionalVinculado.credenciadoProfissionalED Is Nothing Then
                                w.WriteValue(profissionalVinculado.credenciadoProfissionalED.k205Nome)
                            End If
                            w.WriteEndElement() 'nome

                            w.WriteStartElement("rg")
                            ' rg joins the row's document number and its state with "/". For
                            ' example, "123" and "UF" give "123/UF".
                            w.WriteValue(profissionalVinculado.k228DocIdent & "/" & profissionalVinculado.k228UfDocIdent)
                            w.WriteEndElement() 'rg

                            w.WriteStartElement("funcao")
                            If Not profissionalVinculado.tipoProfissionalED Is Nothing Then
                                ' The function name is two levels down, under
                                ' tipoProfissionalED.atividadeProfissionalED.
                                w.WriteValue(profissionalVinculado.tipoProfissionalED.atividadeProfissionalED.k208Nome)
                            End If
                            w.WriteEndElement() 'funcao

                            w.WriteStartElement("data_contratacao")
                            ' The hiring date is converted with no zero or year-1 test. It is
                            ' written for every row, whatever value the service sends.
                            w.WriteValue(FormataDataYYYYMMDD(profissionalVinculado.k228SamdTrans).ToString("dd/MM/yyyy"))
                            w.WriteEndElement() 'data_contratação

                            ' Linked staff have no end date, so data_encer is written empty. Only
                            ' the unlinked staff below carry one.
                            w.WriteStartElement("data_encer")
                            ' The element is opened and closed with no content, so it is present
                            ' but empty.
                            w.WriteEndElement() 'data_desvinculação

                            w.WriteStartElement("cnh")
                            ' The registration, validity and category written here are the values
                            ' worked out at the top of the row, or empty strings.
                            w.WriteValue(strRegistro)
                            w.WriteEndElement() 'cnh

                            w.WriteStartElement("validade_cnh")
                            w.WriteValue(strValidade_cnh)
                            w.WriteEndElement() 'validade_cnh

                            w.WriteStartElement("categoria")
                            w.WriteValue(strCategoria)
                            w.WriteEndElement() 'categoria

                            w.WriteStartElement("vencimento_gad")
                            If Not profissionalVinculado.tipoProfissionalED Is Nothing Then
                                ' A zero in k206SamdVenGad means no date, and vencimento_gad stays
                                ' empty.
                                If Not profissionalVinculado.tipoProfissionalED.k206SamdVenGad.Equals(0) Then
                                    w.WriteValue(FormataDataYYYYMMDD(profissionalVinculado.tipoProfissionalED.k206SamdVenGad).ToString("dd/MM/yyyy"))
                                End If
                            End If
                            w.WriteEndElement() 'venc_gad

                            ' The row element is closed here, and the loop moves on to the next
                            ' linked professional.
                            w.WriteEndElement() 'profissionais_vinculados

                        Next profissionalVinculado
                    End If

                    ' Unlinked staff have a separate list on the same business reply, and it gets
                    ' its own null test.
                    If Not credenciadoED.profissionaisDesvinculados Is Nothing Then
                        For Each profissionalVinculado In credenciadoED.profissionaisDesvinculados
                            ' The strings are cleared again so no values carry over from the last
                            ' linked row.
                            strRegistro = ""
                            strValidade_cnh = ""
                            strCategoria = ""
                            If Not profissionalVinculado.credenciadoProfissionalED Is Nothing Then
                                ' The unlinked rows choose the source the same way as the linked
                                ' ones: k205CodIndiv 0 reads the professional record, any other
                                ' value reads individuoED.
                                If profissionalVinculado.credenciadoProfissionalED.k205CodIndiv = 0 Then 'EMPRESA
                                    If Not IsNothing(profissionalVinculado.credenciadoProfissionalED.k205Registro) Then
                                        strRegistro = profissionalVinculado.credenciadoProfissionalED.k205Registro.ToString
                                    End If
                                    If Not IsNothing(profissionalVinculado.credenciadoProfissionalED.k205DtValCnh) Then
                                        strValidade_cnh = FormataDataYYYYMMDD(profissionalVinculado.credenciadoProfissionalED.k205DtValCnh)
                                    End If
                                    If Not IsNothing(profissionalVinculado.credenciadoProfissionalED.k205Categ2r) Then
                                        strCategoria = profissionalVinculado.credenciadoProfissionalED.k205Categ2r
                                    End If
                                    If Not IsNothing(profissionalVinculado.credenciadoProfissionalED.k205Categ4r) Then
                                        strCategoria = strCategoria + profissionalVinculado.credenciadoProfissionalED.k205Categ4r
                                    End If
                                Else 'AUTONOMO
                                    If Not IsNothing(profissionalVinculado.credenciadoProfissionalED.individuoED.k251Registro) Then
                                        strRegistro = profissionalVinculado.credenciadoProfissionalED.individuoED.k251Registro.ToString
                                    End If
                                    If Not IsNothing(profissionalVinculado.credenciadoProfissionalED.individuoED.k251SamdValid) Then
                                        strValidade_cnh = FormataDataYYYYMMDD(profissionalVinculado.credenciadoProfissionalED.individuoED.k251SamdValid)
                                    End If
                                    If Not IsNothing(profissionalVinculado.credenciadoProfissionalED.individuoED.k251CategAtual) Then
                                        strCategoria = profissionalVinculado.credenciadoProfissionalED.individuoED.k251CategAtual
                                    End If
                                End If
                            End If

                            ' This flag is separate from existeProfVinc. Each list decides on its
                            ' own whether it needs a placeholder.
                            existeProfDesvinc = True

                            ' profissionais_desvinculados rows have the same children as the
                            ' linked rows. The one difference is that data_encer carries a date.
                            w.WriteStartElement("profissionais_desvinculados")

                            w.WriteStartElement("nome")
                            If Not profissionalVinculado.credenciadoProfissionalED Is Nothing Then
                                w.WriteValue(profissionalVinculado.credenciadoProfissionalED.k205Nome)
                            End If
                            w.WriteEndElement() 'nome

                            w.WriteStartElement("rg")
                            w.WriteValue(profissionalVinculado.k228DocIdent & "/" & profissionalVinculado.k228UfDocIdent)
                            w.WriteEndElement() 'rg

                            w.WriteStartElement("funcao")
                            If Not profissionalVinculado.tipoProfissionalED Is Nothing Then
                                w.WriteValue(profissionalVinculado.tipoProfissionalED.atividadeProfissionalED.k208Nome)
                            End If
                            w.WriteEndElement() 'funcao

                            w.WriteStartElement("data_contratacao")
                            w.WriteValue(FormataDataYYYYMMDD(profissionalVinculado.k228SamdTrans).ToString("dd/MM/yyyy"))
                            w.WriteEndElement() 'data_contratação

                            w.WriteStartElement("data_encer")
                            ' The unlinking date comes from k228SamdEncvinc. Like the hiring date,
                            ' it is converted with no zero test.
                            w.WriteValue(FormataDataYYYYMMDD(profissionalVinculado.k228SamdEncvinc).ToString("dd/MM/yyyy"))
                            w.WriteEndElement() 'data_desvinculação


                            w.WriteStartElement("cnh")
                            w.WriteValue(strRegistro)
                            w.WriteEndElement() 'cnh

                            w.WriteStartElement("validade_cnh")
                            w.WriteValue(strValidade_cnh)
                            w.WriteEndElement() 'validade_cnh

                            w.WriteStartElement("categoria")
                            w.WriteValue(strCategoria)
                            w.WriteEndElement() 'categoria

                            w.WriteStartElement("vencimento_gad")
                            If Not profissionalVinculado.tipoProfissionalED Is Nothing Then
                                ' The licence-expiry rule matches the linked list: zero leaves the
                                ' element empty.
                                If Not profissionalVinculado.tipoProfissionalED.k206SamdVenGad.Equals(0) Then
                                    w.WriteValue(FormataDataYYYYMMDD(profissionalVinculado.tipoProfissionalED.k206SamdVenGad).ToString("dd/MM/yyyy"))
                                End If
                            End If
                            w.WriteEndElement() 'venc_gad

                            w.WriteEndElement() 'profissionais_desvinculados

                        Next profissionalVinculado
                    End If

                End If

                ' With no linked staff, one element with empty children is written so the report
                ' section still has a row. The same pattern is used for the other repeating
                ' sections.
                If existeProfVinc = False Then
                    ' The placeholder repeats the row's children except data_contratacao, which it
                    ' does not write.
                    w.WriteStartElement("profissionais_vinculados")
                    w.WriteStartElement("nome")
                    w.WriteEndElement() 'nome

                    w.WriteStartElement("rg")
                    w.WriteEndElement() 'rg

                    w.WriteStartElement("funcao")
                    w.WriteEndElement() 'funcao

                    w.WriteStartElement("data_encer")
                    w.WriteEndElement() 'data_desvinculação

                    w.WriteStartElement("cnh")
                    w.WriteEndElement() 'cnh

                    w.WriteStartElement("validade_cnh")
                    w.WriteEndElement() 'validade_cnh

                    w.WriteStartElement("categoria")
                    w.WriteEndElement() 'categoria

                    w.WriteStartElement("vencimento_gad")
                    w.WriteEndElement() 'venc_gad

                    w.WriteEndElement() 'profissionais_vinculados
                End If


                ' The unlinked placeholder is decided on its own flag. One list can have real rows
                ' while the other gets a placeholder.
                If existeProfDesvinc = False Then
                    w.WriteStartElement("profissionais_desvinculados")
                    w.WriteStartElement("nome")
                    w.WriteEndElement() 'nome

                    w.WriteStartElement("rg")
                    w.WriteEndElement() 'rg

                    w.WriteStartElement("funcao")
                    w.WriteEndElement() 'funcao

                    w.WriteStartElement("data_encer")
                    w.WriteEndElement() 'data_desvinculação

                    w.WriteStartElement("cnh")
                    w.WriteEndElement() 'cnh

                    w.WriteStartElement("validade_cnh")
                    w.WriteEndElement() 'validade_cnh

                    w.WriteStartElement("categoria")
                    w.WriteEndElement() 'categoria

                    w.WriteStartElement("vencimento_gad")
                    w.WriteEndElement() 'venc_gad

                    w.WriteEndElement() 'profissionais_desvinculados

                End If

            Catch ex As System.Exception
                ' The message names both staff lists, because both share this Try.
                Call goGeral.FunGen.TrataErro("Ocorreu um erro na montagem da sessão dos profissionais vinculados/desvinculados.", ex)
                Return False
            End Try


            'SESSAO : VEICULOS VINCULADOS/DESVINCULADOS
            Dim veiculo As New FiscalizacaoWS.veiculoED
            ' These flags follow the staff pattern: True after a real row, and False leads to a
            ' placeholder.
            Dim existeVeicVinc As Boolean = False
            Dim existeVeicDesvinc As Boolean = False

            ' All four vehicle writes, real and placeholder, sit in one Try, so any failure here
            ' ends the method.
            Try

                'recuperar os veiculos do Credenciado/Profissional
                If fiscalizacaoED.tpProfisKgid206 = 0 Then 'EMPRESA
                    ' As with staff, vehicles are read only for type 0, from the business reply's
                    ' veiculosVinculados.
                    If Not credenciadoED.veiculosVinculados Is Nothing Then
                        For Each veiculo In credenciadoED.veiculosVinculados
                            ' The flag is set before the row is written, because any row in the
                            ' list means the placeholder is not needed.
                            existeVeicVinc = True
                            w.WriteStartElement("veiculos_vinculados")
                            w.WriteStartElement("placa")
                            ' Plate, vehicle type, make and manufacturing year are written as the
                            ' service sends them.
                            w.WriteValue(veiculo.k230Placa)
                            w.WriteEndElement() 'placa

                            w.WriteStartElement("tipo")
                            w.WriteValue(veiculo.k230TpVeiculo)
                            w.WriteEndElement() 'tipo

                            w.WriteStartElement("marca")
                            w.WriteValue(veiculo.k230Marca)
                            w.WriteEndElement() 'marca

                            w.WriteStartElement("ano")
                            w.WriteValue(veiculo.k230AnoFab)
                            w.WriteEndElement() 'ano

                            w.WriteStartElement("categoria")
                            ' txtCategoria is the category text on the vehicle record. It has
                            ' nothing to do with the staff licence categories.
                            w.WriteValue(veiculo.txtCategoria)
                            w.WriteEndElement() 'categoria

                            w.WriteStartElement("ensina_cnh")
                            ' ensinaCNH is written as the service sends it.
                            w.WriteValue(veiculo.ensinaCNH)
                            w.WriteEndElement() 'ensina_cnh

                            w.WriteStartElement("vencto_licenciamento")
                            ' A zero licensing due date means no date, and the element stays
                            ' empty.
                            If Not veiculo.vencimentoLicenciamento.Equals(0) Then
                                w.WriteValue(FormataDataYYYYMMDD(veiculo.vencimentoLicenciamento).ToString("dd/MM/yyyy"))
                            End If
                            w.WriteEndElement() 'vencto_licenciamento

                            w.WriteStartElement("tp_vinculacao")
                            ' tp_vinculacao holds the vehicle's link kind, and vinculacao below
                            ' holds the link date.
                            w.WriteValue(veiculo.vinculacao)
                            w.WriteEndElement() 'tp_vinculacao

                            w.WriteStartElement("vinculacao")
                            ' The link and unlink dates use the same zero test, each on its own
                            ' field.
                            If Not veiculo.k230SamdVinc.Equals(0) Then
                                w.WriteValue(FormataDataYYYYMMDD(veiculo.k230SamdVinc).ToString("dd/MM/yyyy"))
                            End If
                            w.WriteEndElement() 'vinculacao

                            w.WriteStartElement("desvinculacao")
                            If Not veiculo.k230SamdDesvinc.Equals(0) Then
                                w.WriteValue(FormataDataYYYYMMDD(veiculo.k230SamdDesvinc).ToString("dd/MM/yyyy"))
                            End If
                            w.WriteEndElement() 'desvinculacao

                            w.WriteStartElement("kmatual")
                            ' kmatual, the current mileage, is written only for linked vehicles.
                            ' Unlinked rows and both placeholders have no kmatual element.
                            w.WriteValue(veiculo.k230KmAtual)
                            w.WriteEndElement() 'kmatual

                            w.WriteEndElement() 'veiculos_vinculados
                        Next veiculo
                    End If

                    If Not credenciadoED.veiculosDesvinculados Is Nothing Then
                        ' Unlinked vehicles come from a separate list and set their own flag.
                        For Each veiculo In credenciadoED.veiculosDesvinculados
                            existeVeicDesvinc = True
                            ' Each unlinked vehicle gets one veiculos_desvinculados element. Its
                            ' children match the linked row's, without kmatual.
                            w.WriteStartElement("veiculos_desvinculados")
                            w.WriteStartElement("placa")
                            w.WriteValue(veiculo.k230Placa)
                            w.WriteEndElement() 'placa

                            w.WriteStartElement("tipo")
                            w.WriteValue(veiculo.k230TpVeiculo)
                            w.WriteEndElement() 'tipo

                            w.WriteStartElement("marca")
                            w.WriteValue(veiculo.k230Marca)
                            w.WriteEndElement() 'marca

                            w.WriteStartElement("ano")
                            w.WriteValue(veiculo.k230AnoFab)
                            w.WriteEndElement() 'ano

                            w.WriteStartElement("categoria")
                            w.WriteValue(veiculo.txtCategoria)
                            w.WriteEndElement() 'categoria

                            w.WriteStartElement("ensina_cnh")
                            w.WriteValue(veiculo.ensinaCNH)
                            w.WriteEndElement() 'ensina_cnh

                            w.WriteStartElement("vencto_licenciamento")
                            If Not veiculo.vencimentoLicenciamento.Equals(0) Then
                                w.WriteValue(FormataDataYYYYMMDD(veiculo.vencimentoLicenciamento))
                            End If
                            w.WriteEndElement() 'vencto_licenciamento

                            w.WriteStartElement("tp_vinculacao")
                            w.WriteValue(veiculo.vinculacao)
                            w.WriteEndElement() 'tp_vinculacao

                            w.WriteStartElement("vinculacao")
                            If Not veiculo.k230SamdVinc.Equals(0) Then
                                w.WriteValue(FormataDataYYYYMMDD(veiculo.k230SamdVinc))
                            End If
                            w.WriteEndElement() 'vinculacao

                            w.WriteStartElement("desvinculacao")
                            If Not veiculo.k230SamdDesvinc.Equals(0) Then
                                w.WriteValue(FormataDataYYYYMMDD(veiculo.k230SamdDesvinc))
                            End If
                            w.WriteEndElement() 'desvinculacao

                            w.WriteEndElement() 'veiculos_desvinculados
                        Next veiculo
                    End If

                End If

                ' The linked-vehicle placeholder writes every child of a real row except kmatual.
                If existeVeicVinc = False Then
                    w.WriteStartElement("veiculos_vinculados")
                    w.WriteStartElement("placa")
                    w.WriteEndElement() 'placa

                    w.WriteStartElement("tipo")
                    w.WriteEndElement() 'tipo

                    w.WriteStartElement("marca")
                    w.WriteEndElement() 'marca

                    w.WriteStartElement("ano")
                    w.WriteEndElement() 'ano

                    w.WriteStartElement("categoria")
                    w.WriteEndElement() 'categoria

                    w.WriteStartElement("ensina_cnh")
                    w.WriteEndElement() 'ensina_cnh

                    w.WriteStartElement("vencto_licenciamento")
                    w.WriteEndElement() 'vencto_licenciamento

                    w.WriteStartElement("tp_vinculacao")
                    w.WriteEndElement() 'tp_vinculacao

                    w.WriteStartElement("vinculacao")
                    w.WriteEndElement() 'vinculacao

                    w.WriteStartElement("desvinculacao")
                    w.WriteEndElement() 'desvinculacao

                    w.WriteEndElement() 'veiculos_vinculados
                End If

                ' The unlinked placeholder has the same children as a real unlinked row.
                If existeVeicDesvinc = False Then
                    w.WriteStartElement("veiculos_desvinculados")
                    w.WriteStartElement("placa")
                    w.WriteEndElement() 'placa

                    w.WriteStartElement("tipo")
                    w.WriteEndElement() 'tipo

                    w.WriteStartElement("marca")
                    w.WriteEndElement() 'marca

                    w.WriteStartElement("ano")
                    w.WriteEndElement() 'ano

                    w.WriteStartElement("categoria")
                    w.WriteEndElement() 'categoria

                    w.WriteStartElement("ensina_cnh")
                    w.WriteEndElement() 'ensina_cnh

                    w.WriteStartElement("vencto_licenciamento")
                    w.WriteEndElement() 'vencto_licenciamento

                    w.WriteStartElement("tp_vinculacao")
                    w.WriteEndElement() 'tp_vinculacao

                    w.WriteStartElement("vinculacao")
                    w.WriteEndElement() 'vinculacao

                    w.WriteStartElement("desvinculacao")
                    w.WriteEndElement() 'desvinculacao

                    w.WriteEndElement() 'veiculos_desvinculados
                End If

            Catch ex As System.Exception
                ' The message names both vehicle lists, because they share this Try.
                Call goGeral.FunGen.TrataErro("Ocorreu um erro na montagem da sessão dos veículos vinculados/desvinculados", ex)
                Return False
            End Try


            'SESSAO: CABECALHO
            Try

                'identificacao
                w.WriteStartElement("cabecalho")

                ' cod_fisc holds codAnoSeq, the inspection's own code from the record.
                w.WriteStartElement("cod_fisc")
                w.WriteValue(fiscalizacaoED.codAnoSeq)
                w.WriteEndElement() 'cod_fisc

                ' tipo_fisc is opened before the type test, so it is written even when neither
                ' branch writes a value.
                w.WriteStartElement("tipo_fisc")
                ' Type 1 prints only its type description. Other types add the description of the
                ' origin expediente type. If there is no origin expediente, the element is written
                ' empty.
                If fiscalizacaoED.codGddTipoFiscalizacao = 1 Then
                    ' GetTipoFiscalizacao maps the type code to its description.
                    w.WriteValue(GetTipoFiscalizacao(fiscalizacaoED.codGddTipoFiscalizacao))
                Else
                    'tipo_fisc: tipo fiscalizacao + descr tipo expediente
                    If Not fiscalizacaoED.distribuicaoExpedienteEDOrigemFiscalizacao Is Nothing Then
                        If Not fiscalizacaoED.distribuicaoExpedienteEDOrigemFiscalizacao.expedienteAux Is Nothing Then
                            ' The result joins the two with " - ": first the inspection type's
                            ' description, then the domain description of the origin expediente
                            ' type.
                            w.WriteValue(
                                GetTipoFiscalizacao(fiscalizacaoED.codGddTipoFiscalizacao) & " - " _
                                & goTrataBD.DescrDominio("TIPO_EXPEDIENTE", fiscalizacaoED.distribuicaoExpedienteEDOrigemFiscalizacao.expedienteAux.codGddTipoExpediente))
                        End If
                    End If

                End If
                w.WriteEndElement() 'tipo_fisc

                ' Situation text always comes from the SITUACAO_FISCALIZ domain. Only the code
                ' looked up changes.
                w.WriteStartElement("situacao_fisc")

                ' A nonzero iSituacao supplied by the caller replaces the situation stored in the
                ' inspection.
                If Not iSituacao.Equals(0) Then
                    ' DescrDominio turns the code passed by the caller into the domain's
                    ' description.
                    w.WriteValue(goTrataBD.DescrDominio("SITUACAO_FISCALIZ", iSituacao))
                Else
                    ' The inspection's own situation code is used when the caller passes 0, which
                    ' is also the parameter's default.
                    w.WriteValue(goTrataBD.DescrDominio("SITUACAO_FISCALIZ", fiscalizacaoED.codGddSituacaoFiscaliz))
                End If
                w.WriteEndElement() 'situacao_fisc

                'fiscais
                If fiscalizacaoED.codGddTipoFiscalizacao = 1 Then
                    ' For type 1 the inspectors come from the team already on the record.
                    ' equipeFiscal(0) is read without a length test, so this branch expects at
                    ' least one inspector.
                    w.WriteStartElement("fiscal1")
                    w.WriteValue(fiscalizacaoED.equipeED.equipeFiscal(0).fiscalED.nomeFiscal)
                    w.WriteEndElement() 'fiscal1

                    w.WriteStartElement("mat_fiscal1")
                    w.WriteValue(fiscalizacaoED.equipeED.equipeFiscal(0).fiscalED.nroMatriculaId)
                    w.WriteEndElement() 'mat_fiscal1

                    w.WriteStartElement("fiscal2")
                    ' The second inspector is optional. The element is written empty when the team
                    ' has one member.
                    If fiscalizacaoED.equipeED.equipeFiscal.Length > 1 Then w.WriteValue(fiscalizacaoED.equipeED.equipeFiscal(1).fiscalED.nomeFiscal)
                    w.WriteEndElement() 'fiscal2

                    w.WriteStartElement("mat_fiscal2")
                    If fiscalizacaoED.equipeED.equipeFiscal.Length > 1 Then w.WriteValue(fiscalizacaoED.equipeED.equipeFiscal(1).fiscalED.nroMatriculaId)
                    w.WriteEndElement() 'mat_fiscal2

                    w.WriteStartElement("equipe")
                    ' For type 1 the team description comes last, after the inspectors.
                    w.WriteValue(fiscalizacaoED.equipeED.descricao)
                    w.WriteEndElement() 'equipe

                ElseIf fiscalizacaoED.codGddTipoFiscalizacao = 2 Then

                    'RECUPERA FISCAIS DO EXPEDIENTE PRIMÁRIO
                    Dim fiscalRN As New PRCAFLIB.FiscalWS.FiscalRNImplClient(PRCAFLIB.CCafGen.GetBind, PRCAFLIB.CCafGen.GetEndpointAddress("Fiscal"))
                    ' fiscalED is the request for the main inspector. It is replaced by a new
                    ' instance before the auxiliary lookup.
                    Dim fiscalED As New PRCAFLIB.FiscalWS.fiscalED
                    PRCAFLIB.CCafGen.gSubSetaDadosSessao(fiscalRN)

                    ' Each level is tested for Nothing. If any level is missing, the type 2 path
                    ' writes none of the fiscal, matricula or equipe elements.
                    If fiscalizacaoED.fiscalizacaoExpedienteED IsNot Nothing Then

                        ' Only index 0 of fiscalizacaoExpedienteED is consulted for the
                        ' inspectors.
                        If Not fiscalizacaoED.fiscalizacaoExpedienteED(0).expedienteED Is Nothing Then

                            If Not fiscalizacaoED.fiscalizacaoExpedienteED(0).expedienteED.distribuicaoExpedienteDevolNull Is Nothing Then

                                ' The distribution's team takes precedence. An individual
                                ' inspector is used only when no team is set.
                                If fiscalizacaoED.fiscalizacaoExpedienteED(0).expedienteED.distribuicaoExpedienteDevolNull.nroIntEquipe <> 0 Then
                                    ' A team client is made only when the distribution names a
                                    ' team.
                                    Dim equipeRN As EquipeWS.EquipeRNImplClient = New EquipeWS.EquipeRNImplClient(CCafGen.GetBind, CCafGen.GetEndpointAddress("Equipe"))
                                    Dim equipeED As New EquipeWS.equipeED
                                    CCafGen.gSubSetaDadosSessao(equipeRN)
                                    ' The team number is taken from the distribution and sent as
                                    ' the team request's key.
                                    equipeED.nroIntEquipe = fiscalizacaoED.fiscalizacaoExpedienteED(0).expedienteED.distribuicaoExpedienteDevolNull.nroIntEquipe
                                    equipeED.nroIntEquipeSpecified = True
                                    ' The reply replaces equipeED. The Nothing test below decides
                                    ' whether any team elements are written.
                                    equipeED = equipeRN.consulta(equipeED)

                                    If Not equipeED Is Nothing Then
                                        'fiscal1
                                        w.WriteStartElement("equipe")
                                        ' In this path equipe is written before the inspectors.
                                        ' The report reads the elements by name, so the order has
                                        ' no effect there.
                                        w.WriteValue(equipeED.descricao)
                                        w.WriteEndElement()

                                        w.WriteStartElement("fiscal1")
                                        ' The first team member is read with no length test, as in
                                        ' the type 1 branch.
                                        w.WriteValue(equipeED.equipeFiscal(0).fiscalED.nomeFiscal)
                                        w.WriteEndElement()

                                        w.WriteStartElement("mat_fiscal1")
                                        w.WriteValue(equipeED.equipeFiscal(0).fiscalED.nroMatriculaId)
                                        w.WriteEndElement()

                                        'fiscal2
                                        w.WriteStartElement("fiscal2")
                                        ' The second member is written only when the team has more
                                        ' than one.
                                        If equipeED.equipeFiscal.Length > 1 Then w.WriteValue(equipeED.equipeFiscal(1).fiscalED.nomeFiscal)
                                        w.WriteEndElement()

                                        w.WriteStartElement("mat_fiscal2")
                                        If equipeED.equipeFiscal.Length > 1 Then w.WriteValue(equipeED.equipeFiscal(1).fiscalED.nroMatriculaId)
                                        w.WriteEndElement()

                                    End If

                                ElseIf fiscalizacaoED.fiscalizacaoExpedienteED(0).expedienteED.distribuicaoExpedienteDevolNull.nroIntFiscal <> 0 Then

                                    'fiscal1
                                    fiscalED.nroIntFiscal = fiscalizacaoED.fiscalizacaoExpedienteED(0).expedienteED.distribuicaoExpedienteDevolNull.nroIntFiscal
                                    ' With nroIntFiscalSpecified set, the inspector number goes
                                    ' into the request.
                                    fiscalED.nroIntFiscalSpecified = True
                                    ' This lookup gives the main inspector's name and registration
                                    ' number.
                                    fiscalED = fiscalRN.consulta(fiscalED)

                                    ' When no inspector comes back, fiscal1 and mat_fiscal1 are
                                    ' not written at all.
                                    If Not fiscalED Is Nothing Then

                                        w.WriteStartElement("fiscal1")
                                        ' The inspector's registration number goes into
                                        ' mat_fiscal1 next to the name.
                                        w.WriteValue(fiscalED.nomeFiscal)
                                        w.WriteEndElement()

                                        w.WriteStartElement("mat_fiscal1")
                                        w.WriteValue(fiscalED.nroMatriculaId)
                                        w.WriteEndElement()

                                    End If

                                    'fiscal2

                                    If fiscalizacaoED.nroIntFiscalAuxiliar <> 0 Then
                                        ' A fresh request is created for the auxiliary, so no
                                        ' field of the first reply leaks into the second query.
                                        fiscalED = New PRCAFLIB.FiscalWS.fiscalED
                                        ' The auxiliary inspector number comes from the inspection
                                        ' record, not from the distribution.
                                        fiscalED.nroIntFiscal = fiscalizacaoED.nroIntFiscalAuxiliar
                                        fiscalED.nroIntFiscalSpecified = True
                                        ' The same Fiscal client serves both lookups.
                                        fiscalED = fiscalRN.consulta(fiscalED)

                                        If Not fiscalED Is Nothing Then
                                            w.WriteStartElement("fiscal2")
                                            w.WriteValue(fiscalED.nomeFiscal)
                                            w.WriteEndElement()

                                            w.WriteStartElement("mat_fiscal2")
                                            w.WriteValue(fiscalED.nroMatriculaId)
                                            w.WriteEndElement()
                                        End If
                                    Else
                                        ' With no auxiliary, fiscal2 and mat_fiscal2 are still
                                        ' written, empty.
                                        w.WriteStartElement("fiscal2")
                                        w.WriteEndElement()

                                        w.WriteStartElement("mat_fiscal2")
                                        w.WriteEndElement()
                                    End If

                                    ' An individual inspector has no team, so equipe is written
                                    ' empty.
                                    w.WriteStartElement("equipe")
                                    w.WriteEndElement()

                                End If

                            End If
                        End If
                    End If
                End If

                w.WriteStartElement("cod_creden")
                ' The business code is written only when the record has one.
                If Not fiscalizacaoED.codClienteKgid200 Is Nothing Then
                    w.WriteValue(fiscalizacaoED.codClienteKgid200)
                End If
                w.WriteEndElement() 'cod_creden

                ' Type 0 prints the short business name after " - ". Any other type prints
                ' k205Nome, which is filled only in the type 14 branch above.
                w.WriteStartElement("nome_creden_abrev")
                If fiscalizacaoED.tpProfisKgid206 = 0 Then
                    ' The abbreviated name is prefixed with " - ", so for example "ACME" is
                    ' written as " - ACME".
                    w.WriteValue(" - " & credenciadoED.k200NomeAbrev)
                Else
                    ' For any non-zero type this prints profissionalVinculadoED.k205Nome, which
                    ' only the type 14 identification branch fills.
                    w.WriteValue(profissionalVinculadoED.k205Nome)
                End If
                w.WriteEndElement() 'nome_credenciado_abrev

                w.WriteStartElement("data_fisc")
                ' A closing date given by the caller is printed exactly as received. Otherwise the
                ' stored date is printed, or nothing when it is year 1.
                If Not sDataEncerramento.Equals("") Then
                    w.WriteValue(sDataEncerramento)
                Else
                    ' With no date from the caller, the stored closing date is printed in
                    ' dd/MM/yyyy. This value may itself have been set from the caller's date
                    ' earlier in the method.
                    If fiscalizacaoED.dthEncerramento.Year > 1 Then
                        w.WriteValue(fiscalizacaoED.dthEncerramento.ToString("dd/MM/yyyy"))
                    End If
                End If
                w.WriteEndElement() 'data-fisc

                ' cabecalho closes with cod_fisc, tipo_fisc, situacao_fisc, the inspector
                ' elements, cod_creden, nome_creden_abrev and data_fisc inside.
                w.WriteEndElement() 'cabecalho
            Catch ex As System.Exception
                Call goGeral.FunGen.TrataErro("Ocorreu um erro ao montar o cabeçalho de fiscais", ex)
                Return False
            End Try


            'SESSAO: PENALIDADES
            Dim penalidade As New ProfissionalWS.profissionalED
            ' Each penalty is returned as a profissionalED from the Profissional service. The loop
            ' variable reuses this instance's declaration.
            Dim penalidades As ProfissionalWS.profissionalED()
            ' The flag is set for each listed penalty and decides whether the placeholder is
            ' written.
            Dim existePenalidades As Boolean = False
            Try

                ' One Profissional client serves both kinds of penalty lookup.
                Dim profissionalRN As New ProfissionalWS.ProfissionalRNImplClient(GetBind, GetEndpointAddress("Profissional"))
                gSubSetaDadosSessao(profissionalRN)

                ' Type 14 penalties are listed by document and state, and all others by client
                ' code.
                If fiscalizacaoED.tpProfisKgid206 = Geral.TPCreden.eDespachante Then

                    ' For type 14 the request is a professional identified by document and state,
                    ' as in the identification section.
                    Dim profissionalED As New ProfissionalWS.credenciadoProfissionalED
                    profissionalED.k205DocIdent = fiscalizacaoED.docIdentKgid205
                    profissionalED.k205UfDocIdent = fiscalizacaoED.ufDocIdentKgid205

                    ' listaPenalidadesCredenciadoProfissional returns the professional's
                    ' penalties, or Nothing.
                    penalidades = profissionalRN.listaPenalidadesCredenciadoProfissional(profissionalED)
                Else
                    ' For any other type, including 0, the request is a business keyed only by its
                    ' client code.
                    Dim credenciadoPenalidadeED As New ProfissionalWS.credenciadoED
                    credenciadoPenalidadeED.k200CodCliente = fiscalizacaoED.codClienteKgid200
                    ' A Nothing reply falls through to the placeholder, the same as a reply with
                    ' no rows.
                    penalidades = profissionalRN.listaPenalidadesCredenciado(credenciadoPenalidadeED)
                End If


                If Not penalidades Is Nothing Then
                    For Each penalidade In penalidades
                        ' The flag is set per penalty before its row is written.
                        existePenalidades = True
                        w.WriteStartElement("penalidades")
                        w.WriteStartElement("tipo_penalidade")
                        ' tipo_penalidade holds the penalty's description text.
                        w.WriteValue(penalidade.cafPenalidadeDescricao)
                        w.WriteEndElement() 'tipo_penalidade

                        w.WriteStartElement("data_hora")
                        ' FormataDataYYYYMMDD returning year 1 is taken as no date, and the
                        ' element stays empty.
                        If FormataDataYYYYMMDD(penalidade.k228SamdTrans).Year.Equals(1) = False Then
                            ' Date and time are joined with a space. ForHora formats the time
                            ' field, and the False argument is passed as given.
                            w.WriteValue(FormataDataYYYYMMDD(penalidade.k228SamdTrans).ToString("dd/MM/yyyy") & _
                                " " & CCafGen.ForHora(penalidade.k228HmsTrans, False))
                        End If
                        w.WriteEndElement() 'data_hora

                        w.WriteStartElement("data_imposicao")
                        ' The imposition date uses the same year-1 test on FormataDataYYYYMMDD's
                        ' result.
                        If FormataDataYYYYMMDD(penalidade.k228SamdImposic).Year.Equals(1) = False Then
                            w.WriteValue(FormataDataYYYYMMDD(penalidade.k228SamdImposic).ToString("dd/MM/yyyy"))
                        End If
                        w.WriteEndElement() 'data_imposicao

                        w.WriteStartElement("valor_multa")
                        ' The fine value is written as the service sends it, with no formatting.
                        w.WriteValue(penalidade.k228ValorMulta)
                        w.WriteEndElement() 'valor_multa

                        w.WriteStartElement("data_inicio_susp")
                        ' Suspension start comes from k228SamdEncvinc, the same field that holds
                        ' the unlinking date in the staff section.
                        If FormataDataYYYYMMDD(penalidade.k228SamdEncvinc).Year.Equals(1) = False Then
                            w.WriteValue(FormataDataYYYYMMDD(penalidade.k228SamdEncvinc).ToString("dd/MM/yyyy"))
                        End If
                        w.WriteEndElement() 'data_inicio_susp

                        w.WriteStartElement("data_fim_susp")
                        ' Suspension end comes from k228SamdValid.
                        If FormataDataYYYYMMDD(penalidade.k228SamdValid).Year.Equals(1) = False Then
                            w.WriteValue(FormataDataYYYYMMDD(penalidade.k228SamdValid).ToString("dd/MM/yyyy"))
                        End If
                        w.WriteEndElement() 'data_fim_susp

                        w.WriteStartElement("motivo_penalidade")
                        ' The penalty's reason text comes from cafPenalidadeTextoKgid260.
                        w.WriteValue(penalidade.cafPenalidadeTextoKgid260)
                        w.WriteEndElement() 'motivo_penalidade

                        w.WriteEndElement() 'penalidades
                    Next penalidade
                End If

                ' The placeholder has the same seven children as a real penalty row, all empty.
                If existePenalidades = False Then
                    w.WriteStartElement("penalidades")
                    w.WriteStartElement("tipo_penalidade")
                    w.WriteEndElement() 'tipo_penalidade

                    w.WriteStartElement("data_hora")
                    w.WriteEndElement() 'data_hora

                    w.WriteStartElement("data_imposicao")
                    w.WriteEndElement() 'data_imposicao

                    w.WriteStartElement("valor_multa")
                    w.WriteEndElement() 'valor_multa

                    w.WriteStartElement("data_inicio_susp")
                    w.WriteEndElement() 'data_inicio_susp

                    w.WriteStartElement("data_fim_susp")
                    w.WriteEndElement() 'data_fim_susp

                    w.WriteStartElement("motivo_penalidade")
                    w.WriteEndElement() 'motivo_penalidade

                    w.WriteEndElement() 'penalidades

                End If


            Catch ex As System.Exception
                ' This message covers both penalty queries and the writing of every row.
                Call goGeral.FunGen.TrataErro("Ocorreu um erro ao montar a sessão de penalidades", ex)
                Return False
            End Try


            'SESSAO: EXPEDIENTES
            '=================================================================================================
            Try

                'fiscalizacao_expediente
                If fiscalizacaoED.fiscalizacaoExpedienteED Is Nothing Then
                    ' This placeholder is written only when the array is Nothing. An empty array
                    ' enters the loop and writes no fiscalizacao_expediente element.
                    w.WriteStartElement("fiscalizacao_expediente")
                    w.WriteStartElement("cod_gdd_tipo_expediente")
                    w.WriteEndElement() 'cod_gdd_tipo_expediente

                    w.WriteStartElement("tipo_expediente")
                    w.WriteEndElement() 'tipo_expediente

                    w.WriteStartElement("nro_expediente")
                    w.WriteEndElement() 'nro_expediente

                    w.WriteStartElement("data_inclusao")
                    w.WriteEndElement() 'data_inclusao

                    w.WriteStartElement("data_recebimento")
                    w.WriteEndElement() 'data_recebimento

                    w.WriteStartElement("tipo_denuncia")
                    w.WriteEndElement() 'tipo denúncia

                    w.WriteStartElement("data_fato")
                    w.WriteEndElement() 'data_fato

                    w.WriteStartElement("sintese")
                    w.WriteEndElement() 'sintese

                    w.WriteStartElement("data_previsao")
                    w.WriteEndElement() 'data_previsao

                    w.WriteStartElement("cod_fisc_origem")
                    w.WriteEndElement() 'cod_fisc_origem

                    w.WriteEndElement() 'fiscalizacao_expediente
                Else

                    ' The loop variable's type comes from the array's element type.
                    For Each fiscalizacaoExpedienteED In fiscalizacaoED.fiscalizacaoExpedienteED

                        ' Each linked expediente gets one fiscalizacao_expediente element. All ten
                        ' children are written whatever the type.
                        w.WriteStartElement("fiscalizacao_expediente")

                        w.WriteStartElement("cod_gdd_tipo_expediente")
                        ' The raw type code is written next to its description, so the report can
                        ' branch on the number.
                        w.WriteValue(fiscalizacaoExpedienteED.expedienteED.codGddTipoExpediente)
                        w.WriteEndElement() 'cod_gdd_tipo_expediente

                        w.WriteStartElement("tipo_expediente")
                        ' The description comes from the TIPO_EXPEDIENTE domain, the same lookup
                        ' the header uses.
                        w.WriteValue(goTrataBD.DescrDominio("TIPO_EXPEDIENTE", fiscalizacaoExpedienteED.expedienteED.codGddTipoExpediente))
                        w.WriteEndElement() 'tipo_expediente

                        w.WriteStartElement("nro_expediente")

                        ' nro_expediente holds the expediente's codAnoSeq.
                        w.WriteValue(fiscalizacaoExpedienteED.expedienteED.codAnoSeq)
                        w.WriteEndElement() 'nro_expediente

                        w.WriteStartElement("data_inclusao")
                        ' A year of 1 in dthInclusao means no inclusion date, and the element
                        ' stays empty.
                        If Not fiscalizacaoExpedienteED.expedienteED.dthInclusao.Year = 1 Then
                            w.WriteValue(fiscalizacaoExpedienteED.expedienteED.dthInclusao.ToString("dd/MM/yyyy"))
                        End If
                        w.WriteEndElement() 'data_inclusao

                        w.WriteStartElement("data_recebimento")
                        ' The receipt date is read from the distribution attached to the
                        ' expediente.
                        If Not fiscalizacaoExpedienteED.expedienteED.distribuicaoExpedienteDevolNull.dthRecebimentoDistribuicao.Year = 1 Then
                            ' distribuicaoExpedienteDevolNull is read with no Nothing test, so
                            ' each expediente here is expected to carry its distribution.
                            w.WriteValue(fiscalizacaoExpedienteED.expedienteED.distribuicaoExpedienteDevolNull.dthRecebimentoDistribuicao.ToString("dd/MM/yyyy"))
                        End If
                        w.WriteEndElement() 'data_recebimento

                        ' Type 1 (denúncia) fills denúncia type, fact date and synopsis. Type 2
                        ' fills the forecast date. Types 3 to 6 fill the origin inspection code.
                        ' Any other type writes only the common elements above, with none of these
                        ' five.
                        Select Case fiscalizacaoExpedienteED.expedienteED.codGddTipoExpediente

                            ' Only denúncia expedientes query the TipoDenuncia service, once for
                            ' each such expediente.
                            Case 1
                                ' A new client is created on each pass, so an inspection with
                                ' several denúncias makes several clients.
                                Dim tipoDenunciaRN As TipoDenunciaRNImplClient = New TipoDenunciaRNImplClient(CCafGen.GetBind, CCafGen.GetEndpointAddress("TipoDenuncia"))
                                CCafGen.gSubSetaDadosSessao(tipoDenunciaRN)
                                Dim tipoDenunciaED As New PRCAFLIB.TipoDenunciaWS.tipoDenunciaED
                                ' The denúncia type number is taken from the expediente and sent
                                ' as the key.
                                tipoDenunciaED.nroIntTipoDenuncia = fiscalizacaoExpedienteED.expedienteED.nroIntTipoDenuncia
                                tipoDenunciaED.nroIntTipoDenunciaSpecified = True
                                ' The reply replaces the request, and only its descricao is
                                ' written.
                                tipoDenunciaED = tipoDenunciaRN.consulta(tipoDenunciaED)

                                'TIPO_DENUNCIA
                                w.WriteStartElement("tipo_denuncia")
                                ' descricao is read with no Nothing test on the reply.
                                w.WriteValue(tipoDenunciaED.descricao)
                                w.WriteEndElement() 'tipo denúncia

                                'DTHFATO
                                w.WriteStartElement("data_fato")


                                ' The fact date uses the year-1 rule for a missing date.
                                If Not fiscalizacaoExpedienteED.expedienteED.dthFato.Year = 1 Then
                                    w.WriteValue(fiscalizacaoExpedienteED.expedienteED.dthFato.ToString("dd/MM/yyyy"))
                                End If
                                w.WriteEndElement() 'data_fato

                                'sintese
                                w.WriteStartElement("sintese")

                                ' The synopsis text is written as it comes from the expediente.
                                w.WriteValue(fiscalizacaoExpedienteED.expedienteED.sinteseExpediente)

                                w.WriteEndElement() 'sintese

                                'DATA_PREVISAO
                                w.WriteStartElement("data_previsao")
                                ' data_previsao and cod_fisc_origem are written empty for
                                ' denúncias, so the element keeps its fixed set of children.
                                w.WriteEndElement() 'data_previsao

                                w.WriteStartElement("cod_fisc_origem")
                                w.WriteEndElement() 'cod_fisc_origem

                                ' "S" is passed to the report as formula TP_EXP_DENUN. It stays
                                ' empty unless at least one linked expediente is of type 1.
                                tipoDenunOuExped = "S"

                            ' Type 2 fills only data_previsao. The three denúncia elements and
                            ' cod_fisc_origem are written empty.
                            Case 2

                                'TIPO_DENUNCIA
                                w.WriteStartElement("tipo_denuncia")
                                w.WriteEndElement() 'tipo denúncia

                                'DTHFATO
                                w.WriteStartElement("data_fato")
                                w.WriteEndElement() 'data_fato

                                'sintese
                                w.WriteStartElement("sintese")
                                w.WriteEndElement() 'sintese

                                'DATA_PREVISAO
                                w.WriteStartElement("data_previsao")
                                ' The forecast date for a complementary inspection is printed when
                                ' its year is not 1.
                                If Not fiscalizacaoExpedienteED.expedienteED.dthPrevFiscalizCompl.Year = 1 Then
                                    w.WriteValue(fiscalizacaoExpedienteED.expedienteED.dthPrevFiscalizCompl.ToString("dd/MM/yyyy"))
                                End If
                                w.WriteEndElement() 'data_previsao

                                w.WriteStartElement("cod_fisc_origem")
                                w.WriteEndElement() 'cod_fisc_origem

                            ' Types 3 to 6 share one branch, which writes only the origin
                            ' inspection code.
                            Case 3, 4, 5, 6
                                'TIPO_DENUNCIA
                                w.WriteStartElement("tipo_denuncia")
                                w.WriteEndElement() 'tipo denúncia

                                'DTHFATO
                                w.WriteStartElement("data_fato")
                                w.WriteEndElement() 'data_fato

                                'sintese
                                w.WriteStartElement("sintese")
                                w.WriteEndElement() 'sintese

                                'DATA_PREVISAO
                                w.WriteStartElement("data_previsao")
                                w.WriteEndElement() 'data_previsao

                                w.WriteStartElement("cod_fisc_origem")
                                ' codFiscalizacaoFormatado is written as the service formatted it.
                                w.WriteValue(fiscalizacaoExpedienteED.expedienteED.codFiscalizacaoFormatado)
                                w.WriteEndElement() 'cod_fisc_origem
                        End Select

                        ' Each expediente element is closed here, after the common and
                        ' type-specific children.
                        w.WriteEndElement() 'fiscalizacao_expediente

                    Next fiscalizacaoExpedienteED
                End If

            Catch ex As System.Exception
                ' Any failure in an expediente, including the TipoDenuncia lookup, ends the method
                ' through this message.
                Call goGeral.FunGen.TrataErro("Ocorreu um erro ao montar a sessão de expedientes", ex)
                Return False
            End Try


            'SESSAO : ITENS E CRITERIOS DE FISCALIZACAO
            If Not MontaItemFiscalizacaoOnline(w, fiscalizacaoED, "", "", 0) Then
                ' MontaItemFiscalizacaoOnline writes its section into the same writer. A False
                ' result ends the method the same way a failed section here does.
                Return False
            End If

            'SESSAO : HISTORICOS DE FISCALIZACAO
            If Not MontaHistoricoFiscalizacaoOnline(w, nroIntFiscalizacao, fiscalizacaoED) Then
                ' The history section is given both the inspection number and the loaded record. A
                ' False result also stops the report.
                Return False
            End If


            'SESSAO : PROCESSOS DE FISCALIZACAO
            Try
                ' boMontouItem becomes True only when at least one criterion row is written,
                ' across all groups.
                Dim boMontouItem As Boolean = False

                Dim strHeader As String = ""
                ' strGrauUsado holds one criterion's result or grade text and is reset for each
                ' criterion.
                Dim strGrauUsado As String = ""
                ' The Midia client is made once and serves every media list and media load in the
                ' section.
                Dim midiaRN As MidiaRNImplClient = New MidiaRNImplClient(GetBind, GetEndpointAddress("Midia"))
                gSubSetaDadosSessao(midiaRN)
                ' The Destino client is likewise made once and is queried four times per
                ' criterion.
                Dim destinoRN As DestinoRNImplClient = New DestinoRNImplClient(GetBind, GetEndpointAddress("Destino"))
                gSubSetaDadosSessao(destinoRN)
                ' relatorioExistente is cleared before each criterion's destino queries and set by
                ' any destino row written.
                Dim relatorioExistente As Boolean = False
                ' The group list is an ArrayList so it can be sorted with the non-generic
                ' ComparerNomeCandidato.
                Dim itemAvaliacaoCriteriosLista As New ArrayList
                Dim itensAvaliacaoCriterios As New List(Of ItemAvaliacaoCriteriosED)
                ' Each entry is one included group's items, already sorted by candidate name.
                Dim listaItemAvaliacaoCriterios As New List(Of List(Of ItemAvaliacaoCriteriosED))
                ' Group names are kept in the same order as the entries above, so the writing loop
                ' can label each item with its group.
                Dim listaSequenciasPratico As New List(Of String)

                ' Groups are read in the order the service returns them, and that order is kept in
                ' the output.
                For Each grupoFiscalizadoED As FiscalizacaoWS.grupoFiscalizadoED In fiscalizacaoED.gruposFiscalizados

                    ' Groups are excluded by exact name. A group whose name differs in any
                    ' character, accent or case from these four is included in the processes
                    ' section.
                    If Not grupoFiscalizadoED.nomeGrupoFiscalizado = "Verificações" And Not grupoFiscalizadoED.nomeGrupoFiscalizado = "Pesquisa de Satisfação" And Not grupoFiscalizadoED.nomeGrupoFiscalizado = "Fiscalização Geral" And Not grupoFiscalizadoED.nomeGrupoFiscalizado = "Denúncia" Then

                        ' Each inspected item of an included group becomes one
                        ' ItemAvaliacaoCriteriosED.
                        For Each itemFiscalizadoWS As FiscalizacaoWS.itemFiscalizadoED In grupoFiscalizadoED.itensFiscalizados

                            ' iafED pairs the item's copied fields with its list of criteria.
                            Dim iafED As New ItemAvaliacaoCriteriosED

                            iafED.AvaliacaoCriterio = New ArrayList

                            'PROPRIEDADES DO ITEM FISCALIZADO
                            Dim itemFiscalizado As New ItemFiscalizadoED
                            ' The service's item fields are copied into the local
                            ' ItemFiscalizadoED. The writing loop reads from it: the description,
                            ' the Cfc fields for case 1, the Crva fields for case 5, the Crd
                            ' fields for case 10 and the FPT fields for case 20.
                            itemFiscalizado.NroIntGrupoFiscalizado = itemFiscalizadoWS.nroIntGrupoFiscalizado
                            itemFiscalizado.Descricao = itemFiscalizadoWS.descricao
                            itemFiscalizado.NroItemFiscalizado = itemFiscalizadoWS.nroIntItemFiscalizado
                            itemFiscalizado.FormRenachKgid161Cfc = itemFiscalizadoWS.formRenachKgid161Cfc

                            itemFiscalizado.CodCursoK510Cfc = itemFiscalizadoWS.codCursoK510Cfc
                            itemFiscalizado.CodIndivCfc = itemFiscalizadoWS.codIndivCfc
                            itemFiscalizado.NomeCandidatoCfc = itemFiscalizadoWS.nomeCandidatoCfc
                            itemFiscalizado.DocIdentCandCfc = itemFiscalizadoWS.docIdentCandCfc
                            itemFiscalizado.UfDocIdentCandCfc = itemFiscalizadoWS.ufDocIdentCandCfc
                            itemFiscalizado.NomeExaminadorCfc = itemFiscalizadoWS.nomeExaminadorCfc
                            itemFiscalizado.DocIdentExamCfc = itemFiscalizadoWS.docIdentExamCfc
                            itemFiscalizado.UfDocIdentExamCfc = itemFiscalizadoWS.ufDocIdentExamCfc
                            itemFiscalizado.NomeInstrutorCfc = itemFiscalizadoWS.nomeInstrutorCfc
                            itemFiscalizado.DocIdentInstrutorCfc = itemFiscalizadoWS.docIdentInstrutorCfc
                            itemFiscalizado.UfDocIdentInstrutorCfc = itemFiscalizadoWS.ufDocIdentInstrutorCfc
                            itemFiscalizado.HoraCfc = itemFiscalizadoWS.horaCfc
                            itemFiscalizado.NroQuilometragemCfc = itemFiscalizadoWS.nroQuilometragemCfc
                            itemFiscalizado.PlacaCfc = itemFiscalizadoWS.placaCfc
                            itemFiscalizado.DtConclusaoCfc = itemFiscalizadoWS.dtConclusaoCfc
                            itemFiscalizado.SituacaoKgid161Cfc = itemFiscalizadoWS.situacaoKgid161Cfc
                            itemFiscalizado.NomeIvdCrva = itemFiscalizadoWS.nomeIvdCrva
                            itemFiscalizado.DocIdentRgIvd = itemFiscalizadoWS.docIdentRgIvd
                            itemFiscalizado.UfDocIdentIvd = itemFiscalizadoWS.ufDocIdentIvd
                            itemFiscalizado.NroProcessoKvin80Crva = itemFiscalizadoWS.nroProcessoKvin80Crva
                            itemFiscalizado.DtProcessoCrva = itemFiscalizadoWS.dtProcessoCrva
                            itemFiscalizado.PlacaCrva = itemFiscalizadoWS.placaCrva
                            itemFiscalizado.ChassiCrd = itemFiscalizadoWS.chassiCrd
                            itemFiscalizado.DtProcessoCrd = itemFiscalizadoWS.dtProcessoCrd
                            itemFiscalizado.NsuKcrd100Crd = itemFiscalizadoWS.nsuKcrd100Crd
                            itemFiscalizado.PlacaCrd = itemFiscalizadoWS.placaCrd
                            itemFiscalizado.DtFabrFPT = itemFiscalizadoWS.dtFabrFpt
                            itemFiscalizado.NroAutorizKvin245FPT = itemFiscalizadoWS.nroAutorizaKvin245Fpt
                            itemFiscalizado.NroProcessoFPT = itemFiscalizadoWS.nroProcessoFpt
                            itemFiscalizado.PlacaFPT = itemFiscalizadoWS.placaFpt
                            itemFiscalizado.DtAberturaProcesso = itemFiscalizadoWS.dtAberturaProcesso

                            iafED.AvaliacaoCriterio = New ArrayList
                            ' The item is attached before its criteria are built, and the criteria
                            ' are added to iafED.AvaliacaoCriterio.
                            iafED.ItemFiscalizado = itemFiscalizado

                            'ITERA TODAS AS AVALIACOES E CRITERIOS PARA ENCONTRAR AS DESCRICOES DOS SUBCRITERIOS
                            Dim avalWS As FiscalizacaoWS.avaliacaoED() = itemFiscalizadoWS.avaliacoes
                            ' subCritAssocCrit is replaced at the start of each pass with the
                            ' subcriteria of that pass's criterion.
                            Dim subCritAssocCrit As New List(Of SubCritAssocCritED)
                            ' avalED and avalCriterioED collect one criterion. They are replaced
                            ' after being added so that each criterion keeps its own instances.
                            Dim avalED As New AvaliacaoED
                            Dim avalCriterioED As New AvaliacaoCriterioED

                            ' contSubCriterios counts rows taken into a criterion. The While stops
                            ' once the count reaches the number of rows.
                            Dim contSubCriterios As Integer = 0
                            ' contAval holds the criterion id of the row being examined.
                            Dim contAval As Integer = 0
                            ' contCriterio is the target id for the current pass, with 0 meaning
                            ' none picked yet.
                            Dim contCriterio As Integer = 0
                            ' listaCriterios records closed criterion ids, so their rows are
                            ' skipped in later passes.
                            Dim listaCriterios As New List(Of Integer)

                            ' An item with no evaluation rows adds no criteria, and it is still
                            ' sorted and added to its group.
                            If Not avalWS Is Nothing AndAlso avalWS.Length > 0 Then

                                ' Each pass of this loop builds one criterion for the item. It
                                ' takes the first criterion id not yet in listaCriterios, collects
                                ' that criterion's subcriterion rows and its own row, and then
                                ' records the id. contSubCriterios counts the rows used so far,
                                ' and the loop ends once it reaches avalWS.Length. For example,
                                ' rows for criterion ids 7, 7 and 9 (one subcriterion row and one
                                ' criterion row for 7, one criterion row for 9) give two passes.
                                ' The count is 2 after the first pass and 3 after the second,
                                ' which equals the length, so the loop stops.
                                While contSubCriterios < avalWS.Length

                                    ' A new list per pass keeps one criterion's subcriteria from
                                    ' mixing with the next one's.
                                    subCritAssocCrit = New List(Of SubCritAssocCritED)
                                    ' The target is cleared so this pass can pick the next unseen
                                    ' criterion.
                                    contCriterio = 0


                                    ' Every pass scans all rows again and filters by the target
                                    ' id, so the work grows with rows times criteria.
                                    For Each ind_aval_wse In avalWS

                                        'VERIFICAR SE O CRITERIO FISCALIZADO JA FOI AVALIADO. PULA PARA O PROXIMO
                                        If ind_aval_wse.nroIntCritFiscCrd > 0 Then
                                            ' The id is taken in the order Crd, Fpt, Hab, Vei. If
                                            ' none is positive, contAval keeps the value from the
                                            ' previous row.
                                            contAval = ind_aval_wse.nroIntCritFiscCrd
                                        ElseIf ind_aval_wse.nroIntCritFiscFpt > 0 Then
                                            contAval = ind_aval_wse.nroIntCritFiscFpt
                                        ElseIf ind_aval_wse.nroIntCritFiscHab > 0 Then
                                            contAval = ind_aval_wse.nroIntCritFiscHab
                                        ElseIf ind_aval_wse.nroIntCritFiscVei > 0 Then
                                            contAval = ind_aval_wse.nroIntCritFiscVei
                                        End If

                                        ' Rows of a criterion already closed in an earlier pass
                                        ' are ignored here. That is why the Then branch is empty.
                                        If listaCriterios.Contains(contAval) Then
                                        Else
                                            ' The first unseen criterion id met in this pass
                                            ' becomes the target. Rows with any other id wait for
                                            ' a later pass.
                                            If contCriterio = 0 Then
                                                ' The first row whose id is not yet closed fixes the
                                                ' target for this pass.
                                                contCriterio = contAval
                                            End If


                                            ' Only rows of the target criterion are collected in
                                            ' this pass.
                                            If contAval = contCriterio Then

                                                ' A row that carries subCritAssocCritED is a
                                                ' subcriterion of the target criterion and goes into
                                                ' the subcriterion list. A row without it is the
                                                ' criterion's own row and fills avalED and
                                                ' avalCriterioED.
                                                If Not ind_aval_wse.subCritAssocCritED Is Nothing Then
                                                    ' A new subcriterion object is made for each row, so
                                                    ' entries in the list never share an instance.
                                                    Dim subCriterioED As New SubCritAssocCritED
                                                    Dim subCriterioIndMunicED As New SubCriterioFiscED
                                                    With ind_aval_wse.subCritAssocCritED
                                                        ' The description, id, situation and criterion link
                                                        ' are copied only when subCriterioFiscED is present.
                                                        If Not .subCriterioFiscED Is Nothing Then

                                                            subCriterioIndMunicED.Descricao = .subCriterioFiscED.descricao
                                                            subCriterioIndMunicED.NroIntSubCriterioFisc = .subCriterioFiscED.nroIntSubCriterioFisc
                                                            subCriterioIndMunicED.TpSituacao = .subCriterioFiscED.tpSituacao
                                                            ' The subcriterion is tied to its criterion through
                                                            ' nroIntCritFiscCreden.
                                                            subCriterioIndMunicED.NroIntCriterioFixo = .nroIntCritFiscCreden

                                                            subCriterioED.SubCriterioFisc = subCriterioIndMunicED
                                                            ' The subcriterion keeps its own evaluation id, and
                                                            ' the media lookup for that subcriterion uses it
                                                            ' later.
                                                            subCriterioED.NroIntAvaliacao = ind_aval_wse.nroIntAvaliacao
                                                            subCriterioED.NroIntTipoResultado = ind_aval_wse.nroIntTipoResultado
                                                            ' Each subcriterion keeps its own result id, which
                                                            ' later decides its tipo_destino text.
                                                            subCriterioED.CtrDthAtu = ind_aval_wse.controlePropriedades.ctrDthAtu

                                                            ' Only a row with a loaded subCriterioFiscED
                                                            ' advances the row count. This count is what ends
                                                            ' the outer While.
                                                            contSubCriterios += 1

                                                        End If

                                                    End With

                                                    ' The object is added after the With, so a row with
                                                    ' subCritAssocCritED is listed whether or not
                                                    ' subCriterioFiscED was loaded.
                                                    subCritAssocCrit.Add(subCriterioED)

                                                    'FECHAMOS O CRITERIO PARA ESSA ITERAÇÃO ATUAL
                                                ElseIf ind_aval_wse.nroIntCritFiscCrd > 0 Then

                                                    ' A Crd row fills avalED. The four branches copy the
                                                    ' same fields and differ only in which criterion
                                                    ' detail they read.
                                                    avalED.CodGddTipoAvaliacao = ind_aval_wse.codGddTipoAvaliacao
                                                    avalED.NroIntAvaliacao = ind_aval_wse.nroIntAvaliacao
                                                    avalED.NroIntCritFiscCrd = ind_aval_wse.nroIntCritFiscCrd
                                                    avalED.NroIntCritFiscCreden = ind_aval_wse.nroIntCritFiscCreden
                                                    avalED.NroIntCritFiscHab = ind_aval_wse.nroIntCritFiscHab
                                                    avalED.NroIntCritVei = ind_aval_wse.nroIntCritFiscVei
                                                    avalED.NroIntCritFiscDenun = ind_aval_wse.nroIntCritFiscDenuncia
                                                    avalED.NroIntCritFiscFpt = ind_aval_wse.nroIntCritFiscFpt
                                                    avalED.NroIntItemFiscalizado = ind_aval_wse.nroIntItemFiscalizado
                                                    avalED.NroIntTipoGrau = ind_aval_wse.nroIntTipoGrau
                                                    avalED.NroIntTipoResultado = ind_aval_wse.nroIntTipoResultado
                                                    ' All the id fields are copied whatever the branch,
                                                    ' so avalED keeps the row's complete set of
                                                    ' criterion links.
                                                    avalED.NroIntSubCritAssocCrit = ind_aval_wse.nroIntSubCritAssocCrit
                                                    ' ctrDthAtu is read through controlePropriedades,
                                                    ' which must be present on the row.
                                                    avalED.CtrDthAtu = ind_aval_wse.controlePropriedades.ctrDthAtu

                                                    ' The criterion detail is copied only when the
                                                    ' service sent it. Otherwise CriterioFiscCrd stays
                                                    ' unset.
                                                    If Not ind_aval_wse.crdCriterioFiscalizacaoED Is Nothing Then
                                                        Dim criterioIndMunicED As New CriterioFiscalizacaoCrdED
                                                        criterioIndMunicED.CodGddTipoAvaliacao = ind_aval_wse.crdCriterioFiscalizacaoED.codGddTipoAvaliacao
                                                        criterioIndMunicED.Descricao = ind_aval_wse.crdCriterioFiscalizacaoED.descricao
                                                        criterioIndMunicED.NroIntCritFiscCrd = ind_aval_wse.crdCriterioFiscalizacaoED.nroIntCritFiscCrd
                                                        criterioIndMunicED.TpSituacao = ind_aval_wse.crdCriterioFiscalizacaoED.tpSituacao
                                                        ' The help text comes from the criterion detail, not
                                                        ' from the evaluation row.
                                                        avalED.Ajuda = ind_aval_wse.crdCriterioFiscalizacaoED.ajuda 'FOI USADO O CAMPO DO CRITERIO
                                                        ' CriterioFiscCrd is the field case 10 later reads
                                                        ' for the description.
                                                        avalCriterioED.CriterioFiscCrd = criterioIndMunicED
                                                    End If

                                                    ' The criterion's own row also counts toward ending
                                                    ' the While.
                                                    contSubCriterios += 1

                                                ElseIf ind_aval_wse.nroIntCritFiscVei > 0 Then

                                                    ' A Vei row follows the same pattern and fills the
                                                    ' vehicle criterion.
                                                    avalED.CodGddTipoAvaliacao = ind_aval_wse.codGddTipoAvaliacao
                                                    avalED.NroIntAvaliacao = ind_aval_wse.nroIntAvaliacao
                                                    avalED.NroIntCritFiscCrd = ind_aval_wse.nroIntCritFiscCrd
                                                    avalED.NroIntCritFiscCreden = ind_aval_wse.nroIntCritFiscCreden
                                                    avalED.NroIntCritFiscHab = ind_aval_wse.nroIntCritFiscHab
                                                    avalED.NroIntCritVei = ind_aval_wse.nroIntCritFiscVei
                                                    avalED.NroIntCritFiscDenun = ind_aval_wse.nroIntCritFiscDenuncia
                                                    avalED.NroIntCritFiscFpt = ind_aval_wse.nroIntCritFiscFpt
                                                    avalED.NroIntItemFiscalizado = ind_aval_wse.nroIntItemFiscalizado
                                                    avalED.NroIntTipoGrau = ind_aval_wse.nroIntTipoGrau
                                                    avalED.NroIntTipoResultado = ind_aval_wse.nroIntTipoResultado
                                                    avalED.NroIntSubCritAssocCrit = ind_aval_wse.nroIntSubCritAssocCrit
                                                    avalED.CtrDthAtu = ind_aval_wse.controlePropriedades.ctrDthAtu

                                                    ' veiCriterioFiscalizacaoED supplies the description
                                                    ' that case 5 prints.
                                                    If Not ind_aval_wse.veiCriterioFiscalizacaoED Is Nothing Then
                                                        Dim criterioIndMunicED As New criterioFiscalizacaoVeiED
                                                        criterioIndMunicED.CodGddTipoAvaliacao = ind_aval_wse.veiCriterioFiscalizacaoED.codGddTipoAvaliacao
                                                        criterioIndMunicED.Descricao = ind_aval_wse.veiCriterioFiscalizacaoED.descricao
                                                        criterioIndMunicED.NroIntCritFiscVei = ind_aval_wse.veiCriterioFiscalizacaoED.nroIntCritFiscVei
                                                        criterioIndMunicED.TpSituacao = ind_aval_wse.veiCriterioFiscalizacaoED.tpSituacao
                                                        avalED.Ajuda = ind_aval_wse.veiCriterioFiscalizacaoED.ajuda 'FOI USADO O CAMPO DO CRITERIO
                                                        ' CriterioFiscVei is the field case 5 reads.
                                                        avalCriterioED.CriterioFiscVei = criterioIndMunicED
                                                    End If

                                                    ' Counting the Vei row keeps the While's row count
                                                    ' equal to the rows used.
                                                    contSubCriterios += 1

                                                ElseIf ind_aval_wse.nroIntCritFiscFpt > 0 Then

                                                    ' An FPT row fills the FPT criterion.
                                                    avalED.CodGddTipoAvaliacao = ind_aval_wse.codGddTipoAvaliacao
                                                    avalED.NroIntAvaliacao = ind_aval_wse.nroIntAvaliacao
                                                    avalED.NroIntCritFiscCrd = ind_aval_wse.nroIntCritFiscCrd
                                                    avalED.NroIntCritFiscCreden = ind_aval_wse.nroIntCritFiscCreden
                                                    avalED.NroIntCritFiscHab = ind_aval_wse.nroIntCritFiscHab
                                                    avalED.NroIntCritVei = ind_aval_wse.nroIntCritFiscVei
                                                    avalED.NroIntCritFiscDenun = ind_aval_wse.nroIntCritFiscDenuncia
                                                    avalED.NroIntCritFiscFpt = ind_aval_wse.nroIntCritFiscFpt
                                                    avalED.NroIntItemFiscalizado = ind_aval_wse.nroIntItemFiscalizado
                                                    avalED.NroIntTipoGrau = ind_aval_wse.nroIntTipoGrau
                                                    avalED.NroIntTipoResultado = ind_aval_wse.nroIntTipoResultado
                                                    avalED.NroIntSubCritAssocCrit = ind_aval_wse.nroIntSubCritAssocCrit
                                                    avalED.CtrDthAtu = ind_aval_wse.controlePropriedades.ctrDthAtu

                                                    ' criterioFiscFptED supplies the description that
                                                    ' case 20 prints.
                                                    If Not ind_aval_wse.criterioFiscFptED Is Nothing Then
                                                        Dim criterioIndMunicED As New CriterioFiscFptED
                                                        criterioIndMunicED.CodGddTipoAvaliacao = ind_aval_wse.criterioFiscFptED.codGddTipoAvaliacao
                                                        criterioIndMunicED.Descricao = ind_aval_wse.criterioFiscFptED.descricao
                                                        criterioIndMunicED.NroIntCritFiscFpt = ind_aval_wse.criterioFiscFptED.nroIntCritFiscFpt
                                                        criterioIndMunicED.TpSituacao = ind_aval_wse.criterioFiscFptED.tpSituacao
                                                        avalED.Ajuda = ind_aval_wse.criterioFiscFptED.ajuda 'FOI USADO O CAMPO DO CRITERIO
                                                        ' CriterioFiscFpt is the field case 20 reads.
                                                        avalCriterioED.CriterioFiscFpt = criterioIndMunicED
                                                    End If

                                                    ' The FPT row is counted like the others.
                                                    contSubCriterios += 1

                                                ElseIf ind_aval_wse.nroIntCritFiscHab > 0 Then

                                                    ' A Hab row fills the Hab criterion, the last of the
                                                    ' four kinds.
                                                    avalED.CodGddTipoAvaliacao = ind_aval_wse.codGddTipoAvaliacao
                                                    avalED.NroIntAvaliacao = ind_aval_wse.nroIntAvaliacao
                                                    avalED.NroIntCritFiscCrd = ind_aval_wse.nroIntCritFiscCrd
                                                    avalED.NroIntCritFiscCreden = ind_aval_wse.nroIntCritFiscCreden
                                                    avalED.NroIntCritFiscHab = ind_aval_wse.nroIntCritFiscHab
                                                    avalED.NroIntCritVei = ind_aval_wse.nroIntCritFiscVei
                                                    avalED.NroIntCritFiscDenun = ind_aval_wse.nroIntCritFiscDenuncia
                                                    avalED.NroIntCritFiscFpt = ind_aval_wse.nroIntCritFiscFpt
                                                    avalED.NroIntItemFiscalizado = ind_aval_wse.nroIntItemFiscalizado
                                                    avalED.NroIntTipoGrau = ind_aval_wse.nroIntTipoGrau
                                                    avalED.NroIntTipoResultado = ind_aval_wse.nroIntTipoResultado
                                                    avalED.NroIntSubCritAssocCrit = ind_aval_wse.nroIntSubCritAssocCrit
                                                    avalED.CtrDthAtu = ind_aval_wse.controlePropriedades.ctrDthAtu

                                                    ' habCriterioFiscalizacaoED supplies the description
                                                    ' that case 1 prints.
                                                    If Not ind_aval_wse.habCriterioFiscalizacaoED Is Nothing Then
                                                        Dim criterioIndMunicED As New criterioFiscalizacaoHabED
                                                        criterioIndMunicED.CodGddTipoAvaliacao = ind_aval_wse.habCriterioFiscalizacaoED.codGddTipoAvaliacao
                                                        criterioIndMunicED.Descricao = ind_aval_wse.habCriterioFiscalizacaoED.descricao
                                                        criterioIndMunicED.NroIntCritFiscHab = ind_aval_wse.habCriterioFiscalizacaoED.nroIntCritFiscHab
                                                        criterioIndMunicED.TpSituacao = ind_aval_wse.habCriterioFiscalizacaoED.tpSituacao
                                                        avalED.Ajuda = ind_aval_wse.habCriterioFiscalizacaoED.ajuda 'FOI USADO O CAMPO DO CRITERIO
                                                        ' CriterioFiscHab is the field case 1 reads.
                                                        avalCriterioED.CriterioFiscHab = criterioIndMunicED
                                                    End If

                                                    ' The Hab row is counted toward the While's end
                                                    ' condition.
                                                    contSubCriterios += 1

                                                End If
                                            End If
                                        End If

                                    Next

                                    ' ArrayList.Sort accepts the non-generic comparer
                                    ' ComparerSubCriterio. The sorted order is then copied into
                                    ' the typed list that AvaliacaoCriterioED holds.
                                    Dim subCriteriosListaOrdenados As New ArrayList
                                    ' This typed list receives the subcriteria in sorted order and
                                    ' is what the criterion keeps.
                                    Dim subCriteriosLista As New List(Of SubCritAssocCritED)

                                    ' The typed list is copied into the ArrayList one element at a
                                    ' time so it can be sorted.
                                    For Each subCriterioLista As SubCritAssocCritED In subCritAssocCrit
                                        subCriteriosListaOrdenados.Add(subCriterioLista)
                                    Next

                                    ' ComparerSubCriterio decides the order in which subcriteria
                                    ' print under their criterion.
                                    subCriteriosListaOrdenados.Sort(New ComparerSubCriterio)

                                    ' Copying back keeps the order the sort produced.
                                    For Each subCriterioListaOrdenado As SubCritAssocCritED In subCriteriosListaOrdenados
                                        subCriteriosLista.Add(subCriterioListaOrdenado)
                                    Next


                                    ' The sorted subcriteria go onto the criterion. Later they
                                    ' become the "S" rows in destino_midia_processo.
                                    avalCriterioED.SubCritAssocCritLista = subCriteriosLista
                                    ' avalED is attached here. The writing loop reads its type,
                                    ' result, grade and evaluation id.
                                    avalCriterioED.Avaliacao = avalED
                                    ' The finished criterion is added to the item's list before
                                    ' new instances are made.
                                    iafED.AvaliacaoCriterio.Add(avalCriterioED)

                                    ' Fresh instances are created for the next criterion, so that
                                    ' the objects just added to iafED are not changed by the next
                                    ' pass.
                                    avalED = New AvaliacaoED
                                    ' A new AvaliacaoCriterioED means the next criterion does not
                                    ' overwrite fields of the one just added.
                                    avalCriterioED = New AvaliacaoCriterioED
                                    ' Adding the id here closes the criterion. Later passes skip
                                    ' its rows, which lets a new target be chosen.
                                    listaCriterios.Add(contCriterio)

                                End While

                            End If

                            ' Criteria of one item are put in the order given by SimpleComparer
                            ' before the item joins the group list.
                            iafED.AvaliacaoCriterio.Sort(New SimpleComparer)
                            ' The item goes into the current group's ArrayList and is sorted once
                            ' all items of the group are in.
                            itemAvaliacaoCriteriosLista.Add(iafED)

                        Next itemFiscalizadoWS

                        'SORT PELO NOME DO CANDIDATO
                        itemAvaliacaoCriteriosLista.Sort(New ComparerNomeCandidato)

                        ' A typed copy of the sorted ArrayList is what gets stored for the group.
                        Dim listaItenAvaliacaoCriterios As New List(Of ItemAvaliacaoCriteriosED)


                        ' The loop copies items in their sorted order.
                        For Each itemAvaliacaoCriterios As ItemAvaliacaoCriteriosED In itemAvaliacaoCriteriosLista
                            listaItenAvaliacaoCriterios.Add(itemAvaliacaoCriterios)
                        Next


                        ' listaItemAvaliacaoCriterios and listaSequenciasPratico grow together,
                        ' one entry per included group. Index contador in the writing loop below
                        ' relies on both lists keeping the same order and length.
                        listaItemAvaliacaoCriterios.Add(listaItenAvaliacaoCriterios)
                        ' The group name is added straight after its item list, so the two lists
                        ' stay index-aligned.
                        listaSequenciasPratico.Add(grupoFiscalizadoED.nomeGrupoFiscalizado)


                        ' A new list is started so the next group's items are not mixed with this
                        ' one's or sorted together with them.
                        itemAvaliacaoCriteriosLista = New ArrayList

                    End If

                Next

                ' contador points at the group being written, and through it at that group's name.
                Dim contador As Integer = 0
                ' The outer loop goes through groups in the order they were added.
                For Each iaed As List(Of ItemAvaliacaoCriteriosED) In listaItemAvaliacaoCriterios

                    ' itemAval takes the list's element type, ItemAvaliacaoCriteriosED.
                    For Each itemAval In iaed

                        ' Each criterion of an item produces one item_fiscalizacao_processo
                        ' element.
                        For Each itemV As AvaliacaoCriterioED In itemAval.AvaliacaoCriterio
                            ' The element wraps the case-specific columns and every S, D and M row
                            ' of one criterion.
                            w.WriteStartElement("item_fiscalizacao_processo")
                            ' Clearing strGrauUsado stops the previous criterion's text appearing
                            ' when this one has no result or grade.
                            strGrauUsado = ""

                            'consulta o resultado OK/Não OK ou grau
                            If itemV.Avaliacao.CodGddTipoAvaliacao = _GDDConstantesMTM.GDDTpAvaliacao.RESULTADO Then
                                ' A result id of 0 means no result, and avaliacao is written
                                ' empty.
                                If Not itemV.Avaliacao.NroIntTipoResultado = 0 Then
                                    ' A new TipoResultadoRN is made on each call, and only the
                                    ' description of the result is used.
                                    strGrauUsado = (New TipoResultadoRN).Consulta(itemV.Avaliacao.NroIntTipoResultado).Descricao
                                End If
                            ElseIf itemV.Avaliacao.CodGddTipoAvaliacao = _GDDConstantesMTM.GDDTpAvaliacao.GRAU Then
                                ' For grade evaluations a grade id of 0 also leaves the text
                                ' empty.
                                If Not itemV.Avaliacao.NroIntTipoGrau = 0 Then
                                    ' TipoGrauRN works like TipoResultadoRN, but gives the grade's
                                    ' description.
                                    strGrauUsado = (New TipoGrauRN).Consulta(itemV.Avaliacao.NroIntTipoGrau).Descricao
                                End If
                            End If

                            ' The flag is set even when the Select below writes no columns for
                            ' this credential type.
                            boMontouItem = True
                            strHeader = " "
                            ' tipoCredenciado decides which criterion kind gives the description
                            ' and which item fields fill processo, placa, data and nome_ivd. For
                            ' cases 2 to 4, 6 to 9 and 11 to 19 those elements are not written,
                            ' and the row carries only the destino and media records below. The
                            ' same value reaches the report as formula TP_CREDEN.
                            Select Case tipoCredenciado

                                ' Case 1 reads the Hab criterion and the Cfc fields of the item.
                                Case 1 'Habilitação de Candidatos
                                    w.WriteStartElement("titulo")
                                    ' The title joins the item description and the name of the
                                    ' group it came from, for example "Item - Group".
                                    w.WriteValue(itemAval.ItemFiscalizado.Descricao & " - " & listaSequenciasPratico(contador))
                                    w.WriteEndElement() 'titulo

                                    w.WriteStartElement("descricao")
                                    ' CriterioFiscHab is read with no Nothing test.
                                    w.WriteValue(itemV.CriterioFiscHab.Descricao)
                                    w.WriteEndElement() 'descricao

                                    w.WriteStartElement("avaliacao")
                                    w.WriteValue(strGrauUsado)
                                    w.WriteEndElement() 'avaliacao

                                    w.WriteStartElement("processo")
                                    ' For Hab, processo holds the RENACH form number of the Cfc
                                    ' item.
                                    w.WriteValue(itemAval.ItemFiscalizado.FormRenachKgid161Cfc)
                                    w.WriteEndElement()

                                    w.WriteStartElement("placa")
                                    ' Hab has no plate, so placa is written empty to keep the
                                    ' element.
                                    w.WriteEndElement()

                                    w.WriteStartElement("data")
                                    ' The conclusion date is printed unless its year is 1.
                                    If Not itemAval.ItemFiscalizado.DtConclusaoCfc.Year.Equals(1) Then
                                        w.WriteValue(itemAval.ItemFiscalizado.DtConclusaoCfc.ToString("dd/MM/yyyy"))
                                    End If
                                    w.WriteEndElement() 'data

                                    w.WriteStartElement("nome_ivd")
                                    ' nome_ivd holds the candidate's name for Hab.
                                    If Not itemAval.ItemFiscalizado.NomeCandidatoCfc Is Nothing Then
                                        w.WriteValue(itemAval.ItemFiscalizado.NomeCandidatoCfc)
                                    Else
                                        ' An explicit empty value is written when there is no
                                        ' candidate name.
                                        w.WriteValue("")
                                    End If
                                    w.WriteEndElement() 'nome_ivd

                                ' These types write no columns. The criterion row then holds only
                                ' its destino and media children.
                                Case 2, 3, 4

                                ' Case 5 reads the vehicle criterion and the Crva fields.
                                Case 5 'Registro e licenciamento
                                    w.WriteStartElement("titulo")
                                    w.WriteValue(itemAval.ItemFiscalizado.Descricao & " - " & listaSequenciasPratico(contador))
                                    w.WriteEndElement() 'titulo

                                    w.WriteStartElement("descricao")
                                    ' CriterioFiscVei is read with no Nothing test.
                                    w.WriteValue(itemV.CriterioFiscVei.Descricao)
                                    w.WriteEndElement() 'descricao

                                    w.WriteStartElement("avaliacao")
                                    w.WriteValue(strGrauUsado)
                                    w.WriteEndElement() 'avaliacao

                                    w.WriteStartElement("processo")
                                    ' For this type, processo holds the Crva process number.
                                    w.WriteValue(itemAval.ItemFiscalizado.NroProcessoKvin80Crva)
                                    w.WriteEndElement()

                                    w.WriteStartElement("placa")
                                    ' The plate is written only when present, and the element is
                                    ' kept either way.
                                    If Not itemAval.ItemFiscalizado.PlacaCrva Is Nothing Then
                                        w.WriteValue(itemAval.ItemFiscalizado.PlacaCrva)
                                    End If
                                    w.WriteEndElement()

                                    w.WriteStartElement("data")
                                    ' The Crva process date uses the year-1 rule.
                                    If Not itemAval.ItemFiscalizado.DtProcessoCrva.Year.Equals(1) Then
                                        w.WriteValue(itemAval.ItemFiscalizado.DtProcessoCrva.ToString("dd/MM/yyyy"))
                                    End If
                                    w.WriteEndElement() 'data

                                    w.WriteStartElement("nome_ivd")
                                    ' For Crva, nome_ivd holds the individual's name from
                                    ' NomeIvdCrva.
                                    If Not itemAval.ItemFiscalizado.NomeIvdCrva Is Nothing Then
                                        w.WriteValue(itemAval.ItemFiscalizado.NomeIvdCrva)
                                    Else
                                        w.WriteValue("")
                                    End If
                                    w.WriteEndElement() 'nome_ivd

                                ' These types also write no columns.
                                Case 6, 7, 8, 9

                                ' Case 10 reads the Crd criterion and the Crd fields.
                                Case 10 'Crd
                                    w.WriteStartElement("titulo")
                                    w.WriteValue(itemAval.ItemFiscalizado.Descricao & " - " & listaSequenciasPratico(contador))
                                    w.WriteEndElement() 'titulo

                                    w.WriteStartElement("descricao")
                                    ' CriterioFiscCrd gives the description.
                                    w.WriteValue(itemV.CriterioFiscCrd.Descricao)
                                    w.WriteEndElement() 'descricao

                                    w.WriteStartElement("avaliacao")
                                    w.WriteValue(strGrauUsado)
                                    w.WriteEndElement() 'avaliacao

                                    w.WriteStartElement("processo")
                                    ' For Crd, processo holds the NSU number.
                                    w.WriteValue(itemAval.ItemFiscalizado.NsuKcrd100Crd)
                                    w.WriteEndElement()

                                    w.WriteStartElement("placa")
                                    ' The Crd plate is written only when present.
                                    If Not itemAval.ItemFiscalizado.PlacaCrd Is Nothing Then
                                        w.WriteValue(itemAval.ItemFiscalizado.PlacaCrd)
                                    End If
                                    w.WriteEndElement()

                                    w.WriteStartElement("data")
                                    ' The Crd process date uses the year-1 rule.
                                    If Not itemAval.ItemFiscalizado.DtProcessoCrd.Year.Equals(1) Then
                                        w.WriteValue(itemAval.ItemFiscalizado.DtProcessoCrd.ToString("dd/MM/yyyy"))
                                    End If
                                    w.WriteEndElement() 'data

                                    w.WriteStartElement("nome_ivd")
                                    ' For Crd, the nome_ivd element holds the chassis rather than
                                    ' a name.
                                    If Not itemAval.ItemFiscalizado.ChassiCrd Is Nothing Then
                                        w.WriteValue(itemAval.ItemFiscalizado.ChassiCrd)
                                    Else
                                        w.WriteValue("")
                                    End If
                                    w.WriteEndElement() 'nome_ivd

                                ' Types 11 to 19 write no columns.
                                Case 11, 12, 13, 14, 15, 16, 17, 18, 19

                                ' Case 20 reads the FPT criterion and the FPT fields.
                                Case 20 'FPT - item Ficha de resposta
                                    w.WriteStartElement("titulo")
                                    w.WriteValue(itemAval.ItemFiscalizado.Descricao & " - " & listaSequenciasPratico(contador))
                                    w.WriteEndElement() 'titulo

                                    w.WriteStartElement("descricao")
                                    ' CriterioFiscFpt gives the description.
                                    w.WriteValue(itemV.CriterioFiscFpt.Descricao)
                                    w.WriteEndElement() 'descricao

                                    w.WriteStartElement("avaliacao")
                                    w.WriteValue(strGrauUsado)
                                    w.WriteEndElement() 'avaliacao

                                    w.WriteStartElement("processo")
                                    ' For FPT, processo holds the FPT process number.
                                    w.WriteValue(itemAval.ItemFiscalizado.NroProcessoFPT)
                                    w.WriteEndElement()

                                    w.WriteStartElement("placa")
                                    ' The FPT plate is written only when present.
                                    If Not itemAval.ItemFiscalizado.PlacaFPT Is Nothing Then
                                        w.WriteValue(itemAval.ItemFiscalizado.PlacaFPT)
                                    End If
                                    w.WriteEndElement()

                                    w.WriteStartElement("data")
                                    ' For FPT, the data column shows the manufacturing date.
                                    If Not itemAval.ItemFiscalizado.DtFabrFPT.Year.Equals(1) Then
                                        w.WriteValue(itemAval.ItemFiscalizado.DtFabrFPT.ToString("dd/MM/yyyy"))
                                    End If
                                    w.WriteEndElement() 'data

                                    w.WriteStartElement("nome_ivd")
                                    ' For FPT, nome_ivd holds the authorization number. Zero
                                    ' writes an empty value.
                                    If Not itemAval.ItemFiscalizado.NroAutorizKvin245FPT.Equals(0) Then
                                        w.WriteValue(itemAval.ItemFiscalizado.NroAutorizKvin245FPT)
                                    Else
                                        w.WriteValue("")
                                    End If
                                    w.WriteEndElement() 'nome_ivd

                            End Select

                            ' Subcriteria rows come first, each followed by its own media rows,
                            ' and the destino rows come after them.
                            If Not itemV.SubCritAssocCritLista Is Nothing Then
                                'ponto de vista da geração
                                For Each subCriterioED As SubCritAssocCritED In itemV.SubCritAssocCritLista
                                    ' tipo_registro marks each destino_midia_processo row. "S" is
                                    ' a subcriterion, "D" is a destino and "M" is a media item.
                                    ' The report tells the row kinds apart by this value.
                                    w.WriteStartElement("destino_midia_processo")

                                    ' "S" marks this row as a subcriterion.
                                    w.WriteStartElement("tipo_registro")
                                    w.WriteValue("S")
                                    w.WriteEndElement() 'tipo_registro

                                    ' tipo_destino in an "S" row holds the subcriterion's result
                                    ' text and not a destino type.
                                    w.WriteStartElement("tipo_destino")
                                    ' The result description is looked up only for a positive
                                    ' result id. Otherwise tipo_destino stays empty.
                                    If subCriterioED.NroIntTipoResultado > 0 Then
                                        ' The result object is created for the lookup and then
                                        ' replaced by the reply.
                                        Dim tipoResultadoED As New TipoResultadoED
                                        Dim tipoResultadoRN As New TipoResultadoRN
                                        ' Each subcriterion with a result causes its own
                                        ' TipoResultadoRN lookup.
                                        tipoResultadoED = tipoResultadoRN.Consulta(subCriterioED.NroIntTipoResultado)

                                        ' Only the result's description is written.
                                        w.WriteValue(tipoResultadoED.Descricao)
                                    End If
                                    w.WriteEndElement() 'tipo_destino

                                    w.WriteStartElement("descr_destino")
                                    ' descr_destino holds the subcriterion's description.
                                    w.WriteValue(subCriterioED.SubCriterioFisc.Descricao)
                                    w.WriteEndElement() 'descr_destino

                                    w.WriteStartElement("tem_imagem")
                                    ' tem_imagem and imagem are empty on an "S" row. Only "M" rows
                                    ' carry images.
                                    w.WriteEndElement() 'tem_imagem

                                    w.WriteStartElement("imagem")
                                    w.WriteEndElement() 'imagem

                                    w.WriteEndElement() 'destino_midia_processo

                                    'obtem as midias dos subCriterios
                                    Dim midED As New PRCAFLIB.MidiaWS.midiaED
                                    ' The media filter uses the subcriterion's own evaluation id.
                                    midED.nroIntAvaliacao = subCriterioED.NroIntAvaliacao
                                    ' The Specified flag makes the proxy include the evaluation id
                                    ' in the request.
                                    midED.nroIntAvaliacaoSpecified = True
                                    ' Only media flagged for the report are listed, for both
                                    ' subcriteria and evaluations.
                                    midED.indRelatorio = "S"
                                    ' midiasSC receives the list reply. A Nothing reply writes no
                                    ' media rows for this subcriterion.
                                    Dim midiasSC As PRCAFLIB.MidiaWS.midiaED()
                                    ' The list gives only identifiers. Each media item is loaded
                                    ' again by nroIntMidia to get its file name and base64
                                    ' content.
                                    midiasSC = midiaRN.lista(midED, New PRCAFLIB.MidiaWS.propriedadesLista)

                                    ' Unlike the criterion's media below, a subcriterion with no
                                    ' media gets no "N" row.
                                    If Not midiasSC Is Nothing Then

                                        ' Each listed media item becomes one "M" row.
                                        For Each midiaSC As PRCAFLIB.MidiaWS.midiaED In midiasSC

                                            ' A separate destino_midia_processo element is opened
                                            ' for each media item.
                                            w.WriteStartElement("destino_midia_processo")

                                            w.WriteStartElement("tipo_registro")
                                            ' "M" marks the row as media.
                                            w.WriteValue("M")
                                            w.WriteEndElement() 'tipo_registro

                                            w.WriteStartElement("tipo_destino")
                                            w.WriteEndElement() 'tipo_destino

                                            w.WriteStartElement("descr_destino")
                                            w.WriteEndElement() 'descr_destino

                                            w.WriteStartElement("tem_imagem")
                                            ' tem_imagem "S" tells the report the row carries an
                                            ' image.
                                            w.WriteValue("S")
                                            w.WriteEndElement() 'tem_imagem


                                            ' imagem holds whatever CarregaMidiaRelatorio writes
                                            ' into it.
                                            w.WriteStartElement("imagem")

                                            Dim midWS1 As New PRCAFLIB.MidiaWS.midiaED
                                            ' The media number from the list is the key for the
                                            ' full load.
                                            midWS1.nroIntMidia = midiaSC.nroIntMidia
                                            midWS1.nroIntMidiaSpecified = True

                                            ' consulta returns the full media record, including
                                            ' blobMidiaW.
                                            midWS1 = midiaRN.consulta(midWS1)

                                            ' When the load returns Nothing, imagem is closed
                                            ' empty while tem_imagem still reads "S".
                                            If Not midWS1 Is Nothing Then
                                                ' The base64 content is decoded to bytes and passed
                                                ' with the file name to ImagemRelatorio. Invalid
                                                ' base64 raises an exception, which ends this
                                                ' section through the Catch.
                                                CarregaMidiaRelatorio(w, ImagemRelatorio(midWS1.nomeArquivo, Convert.FromBase64String(midWS1.blobMidiaW)))

                                            End If

                                            ' imagem and destino_midia_processo are closed in
                                            ' nesting order.
                                            w.WriteEndElement() 'imagem
                                            w.WriteEndElement() 'destino_midia_processo

                                        Next

                                    End If

                                Next

                            End If

                            'preparamos para receber as midias dos destinos
                            relatorioExistente = False

                            'AVALIACAO ==> DESTINOS
                            Dim destino As New TELLEREN.DestinoWS.destinoED

                            ' Destinos are looked up per evaluation, and each lookup filters by
                            ' one destino type at a time.
                            destino.nroIntAvaliacao = itemV.Avaliacao.NroIntAvaliacao
                            ' The Specified flag makes the proxy send the evaluation id.
                            destino.nroIntAvaliacaoSpecified = True

                            'ponto de vista da geração - BLOCO: DESTINOS DE RELATORIO
                            destino.codGddTipoDestino = _GDDConstantesMTM.GDDTpDestinos.Relatorio
                            ' The destino type is marked as set for the Relatorio query and stays
                            ' set for the next three queries, which change only its value.
                            destino.codGddTipoDestinoSpecified = True
                            ' The Relatorio type is listed first, so its rows come first among the
                            ' destinos.
                            Dim destinosConsulta As TELLEREN.DestinoWS.destinoED() = destinoRN.lista(destino, New TELLEREN.DestinoWS.propriedadesLista)

                            ' A Nothing reply writes nothing here, and the other three queries
                            ' still run.
                            If Not destinosConsulta Is Nothing Then

                                For Each destinoAval As TELLEREN.DestinoWS.destinoED In destinosConsulta

                                    ' Any destino of any of the four types sets this flag.
                                    relatorioExistente = True

                                    w.WriteStartElement("destino_midia_processo")

                                    w.WriteStartElement("tipo_registro")
                                    ' "D" marks a destino row. The literal text in tipo_destino
                                    ' tells which of the four types it is.
                                    w.WriteValue("D")
                                    w.WriteEndElement() 'tipo_registro

                                    w.WriteStartElement("tipo_destino")
                                    ' tipo_destino is a fixed label and is not looked up.
                                    w.WriteValue("Relatório")
                                    w.WriteEndElement() 'tipo_destino

                                    w.WriteStartElement("descr_destino")
                                    ' The destino's own description is written unchanged for this
                                    ' type.
                                    w.WriteValue(destinoAval.descricao)
                                    w.WriteEndElement() 'descr_destino

                                    w.WriteStartElement("tem_imagem")
                                    w.WriteEndElement() 'tem_imagem

                                    w.WriteStartElement("imagem")
                                    w.WriteEndElement() 'imagem

                                    w.WriteEndElement() 'destino_midia_processo
                                Next

                            End If


                            'BLOCO: TIPO NOTIFICAÇÃO (DESTINOS)
                            destino.codGddTipoDestino = _GDDConstantesMTM.GDDTpDestinos.Pendencia
                            ' The same request object is reused, with only the destino type
                            ' changed.
                            destinosConsulta = destinoRN.lista(destino, New TELLEREN.DestinoWS.propriedadesLista)

                            If Not destinosConsulta Is Nothing Then

                                ' Each pendência destino becomes one "D" row labelled "Pendência".
                                For Each destinoAval As TELLEREN.DestinoWS.destinoED In destinosConsulta

                                    ' Pendências also count toward relatorioExistente.
                                    relatorioExistente = True

                                    w.WriteStartElement("destino_midia_processo")

                                    w.WriteStartElement("tipo_registro")
                                    w.WriteValue("D")
                                    w.WriteEndElement() 'tipo_registro

                                    w.WriteStartElement("tipo_destino")
                                    w.WriteValue("Pendência")
                                    w.WriteEndElement() 'tipo_destino

                                    w.WriteStartElement("descr_destino")
                                    ' Pendência rows put the limit date before the description,
                                    ' for example "Data Limite - 05/11/2013. text".
                                    w.WriteValue("Data Limite - " & destinoAval.dthLimitePendencia.ToString("dd/MM/yyyy") & ". " & destinoAval.descricao)
                                    w.WriteEndElement() 'descr_destino

                                    w.WriteStartElement("tem_imagem")
                                    w.WriteEndElement() 'tem_imagem

                                    w.WriteStartElement("imagem")
                                    w.WriteEndElement() 'imagem


                                    w.WriteEndElement() 'destino_midia_processo

                                Next

                            End If

                            'BLOCO: TIPO APONTAMENTO (DESTINOS)
                            destino.codGddTipoDestino = _GDDConstantesMTM.GDDTpDestinos.Apontamento
                            ' Apontamento destinos are the third query on the same request.
                            destinosConsulta = destinoRN.lista(destino, New TELLEREN.DestinoWS.propriedadesLista)

                            If Not destinosConsulta Is Nothing Then

                                For Each destinoAval As TELLEREN.DestinoWS.destinoED In destinosConsulta

                                    relatorioExistente = True

                                    w.WriteStartElement("destino_midia_processo")

                                    w.WriteStartElement("tipo_registro")
                                    w.WriteValue("D")
                                    w.WriteEndElement() 'tipo_registro

                                    w.WriteStartElement("tipo_destino")
                                    ' Apontamento rows use the fixed label "Apontamento".
                                    w.WriteValue("Apontamento")
                                    w.WriteEndElement() 'tipo_destino

                                    w.WriteStartElement("descr_destino")
                                    w.WriteValue(destinoAval.descricao)
                                    w.WriteEndElement() 'descr_destino

                                    w.WriteStartElement("tem_imagem")
                                    w.WriteEndElement() 'tem_imagem

                                    w.WriteStartElement("imagem")
                                    w.WriteEndElement() 'imagem

                                    w.WriteEndElement() 'destino_midia_processo
                                Next


                            End If


                            'BLOCO: TIPO INFRAÇÃO (DESTINOS)
                            destino.codGddTipoDestino = _GDDConstantesMTM.GDDTpDestinos.Infracao
                            ' Infração destinos are the fourth and last destino query for this
                            ' criterion.
                            destinosConsulta = destinoRN.lista(destino, New TELLEREN.DestinoWS.propriedadesLista)

                            If Not destinosConsulta Is Nothing Then

                                For Each destinoAval As TELLEREN.DestinoWS.destinoED In destinosConsulta

                                    relatorioExistente = True

                                    w.WriteStartElement("destino_midia_processo")

                                    w.WriteStartElement("tipo_registro")
                                    w.WriteValue("D")
                                    w.WriteEndElement() 'tipo_registro

                                    w.WriteStartElement("tipo_destino")
                                    ' Infração rows use the fixed label "Infração".
                                    w.WriteValue("Infração")
                                    w.WriteEndElement() 'tipo_destino

                                    w.WriteStartElement("descr_destino")
                                    w.WriteValue(destinoAval.descricao)
                                    w.WriteEndElement() 'descr_destino

                                    w.WriteStartElement("tem_imagem")
                                    w.WriteEndElement() 'tem_imagem

                                    w.WriteStartElement("imagem")
                                    w.WriteEndElement() 'imagem

                                    w.WriteEndElement() 'destino_midia_processo

                                Next
                            End If


                            ' When none of the four destino queries returned rows, one empty "D"
                            ' row is written, so every criterion still has a destino row.
                            If relatorioExistente = False Then
                                ' This empty destino row is written only after all four queries
                                ' came back empty.
                                w.WriteStartElement("destino_midia_processo")

                                w.WriteStartElement("tipo_registro")
                                ' The row keeps tipo_registro "D", so the report still treats it
                                ' as a destino row.
                                w.WriteValue("D")
                                w.WriteEndElement() 'tipo_registro

                                w.WriteStartElement("tipo_destino")
                                w.WriteEndElement() 'tipo_destino

                                w.WriteStartElement("descr_destino")
                                w.WriteEndElement() 'descr_destino

                                w.WriteStartElement("tem_imagem")
                                w.WriteEndElement() 'tem_imagem

                                w.WriteStartElement("imagem")
                                w.WriteEndElement() 'imagem

                                w.WriteEndElement() 'destino_midia_processo
                            End If

                            'Midia da avaliacao

                            Dim midedAval As New PRCAFLIB.MidiaWS.midiaED
                            ' This second media lookup uses the criterion's own evaluation, while
                            ' the one above uses each subcriterion's evaluation.
                            midedAval.nroIntAvaliacao = itemV.Avaliacao.NroIntAvaliacao
                            ' The Specified flag is needed for the evaluation id to be sent.
                            midedAval.nroIntAvaliacaoSpecified = True
                            ' The same report-only media filter as the subcriterion lookup is
                            ' applied.
                            midedAval.indRelatorio = "S"
                            Dim midiasAval As PRCAFLIB.MidiaWS.midiaED()
                            ' A Nothing reply leads to the single "N" row in the Else.
                            midiasAval = midiaRN.lista(midedAval, New PRCAFLIB.MidiaWS.propriedadesLista)

                            ' A non-Nothing reply takes this branch even when the array is empty,
                            ' and then no media row is written.
                            If Not midiasAval Is Nothing Then

                                ' Each media item of the evaluation becomes one "M" row with an
                                ' image.
                                For Each midiaItem As PRCAFLIB.MidiaWS.midiaED In midiasAval

                                    w.WriteStartElement("destino_midia_processo")

                                    w.WriteStartElement("tipo_registro")
                                    w.WriteValue("M")
                                    w.WriteEndElement() 'tipo_registro

                                    w.WriteStartElement("tipo_destino")
                                    w.WriteEndElement() 'tipo_destino

                                    w.WriteStartElement("descr_destino")
                                    w.WriteEndElement() 'descr_destino

                                    w.WriteStartElement("tem_imagem")
                                    w.WriteValue("S")
                                    w.WriteEndElement() 'tem_imagem


                                    w.WriteStartElement("imagem")

                                    ' A fresh request per media item keeps each load keyed only by
                                    ' its own number.
                                    Dim midWS As New PRCAFLIB.MidiaWS.midiaED
                                    midWS.nroIntMidia = midiaItem.nroIntMidia
                                    midWS.nroIntMidiaSpecified = True

                                    ' The full record is loaded for each media item, because the
                                    ' list reply is used only for identifiers.
                                    midWS = midiaRN.consulta(midWS)

                                    ' When the load returns Nothing, imagem stays empty and the
                                    ' row still says tem_imagem "S".
                                    If Not midWS Is Nothing Then
                                        ' As with subcriteria, the bytes decoded from blobMidiaW
                                        ' go with nomeArquivo to ImagemRelatorio.
                                        CarregaMidiaRelatorio(w, ImagemRelatorio(midWS.nomeArquivo, Convert.FromBase64String(midWS.blobMidiaW)))

                                    End If

                                    ' imagem closes first and destino_midia_processo second.
                                    w.WriteEndElement() 'imagem
                                    w.WriteEndElement() 'destino_midia_processo

                                Next

                            Else
                                ' When the evaluation has no report media, one "M" row with
                                ' tem_imagem "N" is written in place of images.
                                w.WriteStartElement("destino_midia_processo")

                                w.WriteStartElement("tipo_registro")
                                ' The placeholder media row keeps the "M" type so it sits with the
                                ' other media rows.
                                w.WriteValue("M")
                                w.WriteEndElement() 'tipo_registro

                                w.WriteStartElement("tipo_destino")
                                w.WriteEndElement() 'tipo_destino

                                w.WriteStartElement("descr_destino")
                                w.WriteEndElement() 'descr_destino

                                w.WriteStartElement("tem_imagem")
                                ' "N" tells the report this evaluation has no image.
                                w.WriteValue("N")
                                w.WriteEndElement() 'tem_imagem

                                w.WriteStartElement("imagem")
                                w.WriteEndElement() 'imagem

                                w.WriteEndElement() 'destino_midia_processo

                            End If

                            ' The criterion element is closed only after its S, D and M rows.
                            w.WriteEndElement() 'item_fiscalizacao_processo
                        Next

                    Next

                    ' contador moves once per group, after all of its items and criteria are
                    ' written. So listaSequenciasPratico(contador) is the name of the group being
                    ' written.
                    contador += 1

                Next


                ' When no criterion was written at all, one empty item with one empty destino row
                ' is written, so the section still has a row.
                If boMontouItem = False Then
                    ' The placeholder item has every column a real item may have, all empty.
                    w.WriteStartElement("item_fiscalizacao_processo")
                    w.WriteStartElement("titulo")
                    w.WriteEndElement() 'titulo

                    w.WriteStartElement("descricao")
                    w.WriteEndElement() 'descricao

                    w.WriteStartElement("avaliacao")
                    w.WriteEndElement() 'avaliacao

                    'processo Valor nulo em Hab/Condutores e Hab/Outro.
                    w.WriteStartElement("processo")
                    w.WriteEndElement()

                    w.WriteStartElement("placa")
                    w.WriteEndElement() 'placa

                    w.WriteStartElement("data")
                    w.WriteEndElement() 'data

                    w.WriteStartElement("nome_ivd")
                    w.WriteEndElement() 'nome_ivd

                    'SESSAO: DESTINOS DOS ITENS
                    w.WriteStartElement("destino_midia_processo")

                    ' The placeholder's destino row has an empty tipo_registro, unlike real rows,
                    ' which always carry S, D or M.
                    w.WriteStartElement("tipo_registro")
                    w.WriteEndElement() 'tipo_registro

                    w.WriteStartElement("tipo_destino")
                    w.WriteEndElement() 'tipo_destino

                    w.WriteStartElement("descr_destino")
                    w.WriteEndElement() 'descr_destino

                    w.WriteStartElement("tem_imagem")
                    w.WriteEndElement() 'tem_imagem

                    w.WriteStartElement("imagem")
                    w.WriteEndElement() 'imagem

                    w.WriteEndElement() 'destino_midia_processo

                    ' The placeholder item is closed here.
                    w.WriteEndElement() 'item_fiscalizacao_processo
                End If

            Catch ex As System.Exception
                ' Any failure in grouping, sorting, lookups or writing in this section ends the
                ' method.
                Call goGeral.FunGen.TrataErro("Ocorreu um erro ao montar a sessão de processos de fiscalização", ex)
                Return False
            End Try

            'SESSAO : RODAPE
            Try

                ' rodape is the last section and is written inside tabela.
                w.WriteStartElement("rodape")

                ' Without a session, the footer prints "OFFLINE" and leaves operator and
                ' municipality empty.
                If Logado() = False Then
                    w.WriteStartElement("cliente_logado")
                    ' Without a login, cliente_logado holds the fixed text "OFFLINE".
                    w.WriteValue("OFFLINE")
                    w.WriteEndElement() 'cliente_logado

                    w.WriteStartElement("operador_logado")
                    w.WriteEndElement() 'operador_logado

                    w.WriteStartElement("municipio_logado")
                    w.WriteEndElement() 'municipio_logado

                Else
                    w.WriteStartElement("cliente_logado")
                    ' With a login, client, operator and municipality are read from
                    ' goGeral.MTM.pMTM.
                    w.WriteValue(goGeral.MTM.pMTM.Cliente)
                    w.WriteEndElement() 'cliente_logado

                    w.WriteStartElement("operador_logado")
                    w.WriteValue(goGeral.MTM.pMTM.Operador)
                    w.WriteEndElement() 'operador_logado

                    w.WriteStartElement("municipio_logado")
                    w.WriteValue(goGeral.MTM.pMTM.NomeMunic)
                    w.WriteEndElement() 'municipio_logado
                End If
                w.WriteEndElement() 'rodape

                ' Closing tabela here ends the XML's only root element.
                w.WriteEndElement() 'tabela
                ' WriteEndDocument completes the document opened by WriteStartDocument.
                w.WriteEndDocument()


                ' Flush pushes everything buffered into ms before the report reads it.
                w.Flush()

            Catch ex As System.Exception
                ' A failure in the footer also means the document is never finished.
                Call goGeral.FunGen.TrataErro("Ocorreu um erro ao montar o rodapé.", ex)
                Return False
            End Try

        End Using

        ' msgErro is chosen before the report work starts, so the message always matches the mode
        ' the caller asked for.
        Dim msgErro As String
        ' The message depends on whether a PDF path was given. It wraps any failure while loading,
        ' exporting or showing the report.
        msgErro = IIf(sArquivoPDF = "", "Ocorreu um erro ao abrir o relatório de procedimento interno de fiscalização.", _
                      "Ocorreu um erro ao gerar PDF do relatório de procedimento interno de fiscalização.")

        ' This Try covers loading the report layout, setting formulas and the data source, the PDF
        ' export and the viewer.
        Try
            '#### CRIA O OBJETO DO RELATORIO
            Dim report As ReportDocument = New ReportDocument

            '#### SETA O NOME DO ARQUIVO - VERIFICA PRESENCA/TAMANHO
            Call SetaCaminhoRel(report, "CAFRelProcIntFisc.rpt")

            '#### SETA VALOR DA FORMULA
            'condicao para TIPO_RELATORIO
            Call SetaFormulaRel(report, "TP_EXP_DENUN", tipoDenunOuExped)
            ' The credential type drives formulas in two subreports. The processes subreport gets
            ' the same value that chose the columns above.
            Call SetaFormulaSubRel(report, "Itens_Fisc_Processo", "TP_CREDEN", tipoCredenciado.ToString)
            ' The vehicle subreport gets tpCredenKgid213 straight from the record, the field
            ' tipoCredenciado was copied from.
            Call SetaFormulaSubRel(report, "Veiculos_Vinculados", "TP_CREDEN", fiscalizacaoED.tpCredenKgid213)
            ' The origin expediente's type is sent only when both levels exist. Otherwise "0" is
            ' sent.
            If Not fiscalizacaoED.distribuicaoExpedienteEDOrigemFiscalizacao Is Nothing Then
                If Not fiscalizacaoED.distribuicaoExpedienteEDOrigemFiscalizacao.expedienteAux Is Nothing Then
                    ' The Itens_Fiscalizacao subreport gets the origin expediente's type code
                    ' through TP_EXPEDIENTE.
                    Call SetaFormulaSubRel(report, "Itens_Fiscalizacao", "TP_EXPEDIENTE", fiscalizacaoED.distribuicaoExpedienteEDOrigemFiscalizacao.expedienteAux.codGddTipoExpediente)
                Else
                    ' "0" is sent when there is no origin expediente, so the formula always
                    ' receives a value.
                    Call SetaFormulaSubRel(report, "Itens_Fiscalizacao", "TP_EXPEDIENTE", "0")
                End If
            Else
                ' A missing distribution also sends "0", matching the inner Else.
                Call SetaFormulaSubRel(report, "Itens_Fiscalizacao", "TP_EXPEDIENTE", "0")
            End If

            '#### EXECUTA A QUERY E ATRIBUI AO RELATORIO UMA INSTANCIA DE "Tables(0)" DO DATASET(tables(0))
            Call SetaDataSourceXMLRel(report, ms, New IO.StringReader(My.Resources.CAFRelFiscDetalhado))

            '#### EXPORTA PARA .PDF
            If Not sArquivoPDF = "" Then
                ' The PDF is written only when a path is given. The viewer is shown in both cases.
                report.ExportToDisk(ExportFormatType.PortableDocFormat, sArquivoPDF)
            End If

            '#### INSTANCIA O "FORM-VIEWER", SETA A REPORT-SOURCE AO RELATORIO E INVOCA O .SHOW
            Dim viewer As PRD1LibRpt.frmShowRelatorio = New PRD1LibRpt.frmShowRelatorio(report)
            ' The call is modal, so the method returns only after the user closes the viewer.
            viewer.ShowDialog()

        Catch ex As System.Exception
            ' Failures from here on are thrown to the caller wrapped with msgErro, unlike the XML
            ' sections, which show a message and return False.
            Throw New System.Exception(msgErro, ex)
        End Try

        ' True is reached only after a complete XML, a loaded report and a closed viewer.
        MontaRelatorioProcIntOnLine = True
    End Function

#End Region

End Module
