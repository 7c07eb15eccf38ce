' Stand-in for the CAF web services: what each operation does. The generic rules (inclui, altera,
' salva, exclui, consulta, lista, conta) work on the record kind named by the service or by the noun in
' the operation's name; the operations whose callers expect more are in Especiais.vb.

Public Module Servicos

    ''' <summary>Key field (the record's internal number) of each kind, by the noun in a service
    ''' path (tipoWS) or in an operation name (incluiDestinoFiscal -> Destino).</summary>
    Public ReadOnly Chaves As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {
        {"AfastamentoFiscal", "nroIntAfastFiscal"},
        {"CafCriterioFiscalizacaoCrd", "nroIntCritFiscCrd"},
        {"CafCriterioFiscalizacaoHab", "nroIntCritFiscHab"},
        {"CafCriterioFiscalizacaoVei", "nroIntCritFiscVei"},
        {"ComplementacaoFisc", "nroIntComplementacaoFisc"},
        {"ConclusaoFiscalizacao", "nroIntConclusaoFiscalizacao"},
        {"CrdMotivoLiberacao", "nroIntMotLiberacaoCrd"},
        {"CrdMotivoRetencao", "nroIntMotRetencaoCrd"},
        {"CriterioFiscCdv", "nroIntCritFiscCdv"},
        {"CriterioFiscFpt", "nroIntCritFiscFpt"},
        {"CriterioFiscDenuncia", "nroIntCritFiscDenuncia"},
        {"CriterioFiscalizacaoCredenciado", "nroIntCritFiscCreden"},
        {"Destino", "nroIntDestino"},
        {"Equipe", "nroIntEquipe"},
        {"EquipeFiscal", "nroIntEquipeFiscal"},
        {"Fiscal", "nroIntFiscal"},
        {"Fiscalizacao", "nroIntFiscalizacao"},
        {"FiscalizacaoOnline", "nroIntFiscalizacao"},
        {"FiscalizacaoPdf", "nroIntFiscPdf"},
        {"HistoricoFiscalizacao", "nroIntHistoricoFisc"},
        {"ItemCredenciado", "nroIntItemCreden"},
        {"Midia", "nroIntMidia"},
        {"MotivoAfastamentoFiscal", "nroIntMotAfastFiscal"},
        {"MotivoCancelamentoFiscalizacao", "nroIntMotCancFiscaliz"},
        {"MunicipioCompartilhado", "nroIntMunicipioCompart"},
        {"MunicipioRegiaoEquipe", "nroIntMunRegiaoEqu"},
        {"ObsEncaminhamento", "nroIntObsEncaminhamento"},
        {"Parametro", "nroIntParametro"},
        {"Regiao", "nroIntRegiao"},
        {"RegiaoEquipe", "nroIntRegiaoEquipe"},
        {"SubCriterioFisc", "nroIntSubCriterioFisc"},
        {"Associacao", "nroIntSubCritAssocCrit"},
        {"Avaliacao", "nroIntAvaliacao"},
        {"Expediente", "nroIntExpediente"},
        {"TipoProcesso", "k83TipoProcesso"},
        {"TipoProcessoFpt", "k83TipoProcesso"},
        {"TipoProcessoCdv", "k83TipoProcesso"},
        {"HabServico", "k154CodServ"},
        {"IndRelatorioMidia", "nroIntMidia"},
        {"Credenciado", "k200CodCliente"},
        {"Profissional", "k205CodIndiv"},
        {"CredenciadoProfissional", "k205CodIndiv"},
        {"Municipio", "k32CodMunic"},
        {"Regional", "nroIntRegional"},
        {"TipoDenuncia", "nroIntTipoDenuncia"},
        {"DadosCredenciado", "nroIntDadosCredenciado"}
    }

    ''' <summary>The signed-in user of the request (HTTP header CafUsuario, when the client sends it).</summary>
    Public Property Usuario As String = ""

    Private ReadOnly Verbos As String() = {"inclui", "altera", "salva", "exclui", "consulta", "lista", "conta"}

    ''' <summary>Nested records filled from the store on the way out: element name, the key
    ''' beside it in the record, the key inside it (the stored kind).</summary>
    Private ReadOnly Aninhados As String(,) = {
        {"fiscalED", "nroIntFiscal", "nroIntFiscal"}, {"equipeED", "nroIntEquipe", "nroIntEquipe"},
        {"regiaoED", "nroIntRegiao", "nroIntRegiao"}, {"motivoAfastamentoFiscalED", "nroIntMotAfastFiscal", "nroIntMotAfastFiscal"},
        {"motivoCancelamentoFiscalizacaoED", "nroIntMotCancFiscaliz", "nroIntMotCancFiscaliz"},
        {"itemCredenciadoED", "nroIntItemCreden", "nroIntItemCreden"}, {"avaliacaoED", "nroIntAvaliacao", "nroIntAvaliacao"},
        {"midiaED", "nroIntMidia", "nroIntMidia"}, {"criterioFiscalizacaoCredenciadoED", "nroIntCritFiscCreden", "nroIntCritFiscCreden"},
        {"subCriterioFiscED", "nroIntSubCriterioFisc", "nroIntSubCriterioFisc"}, {"credenciadoED", "k200CodCliente", "k200CodCliente"}, {"credenciadoED", "codClienteKgid200", "k200CodCliente"},
        {"municipioED", "codMunicKgid32", "k32CodMunic"}, {"municipioED", "k200CodMunic", "k32CodMunic"}, {"municipioED", "k205CodMunic", "k32CodMunic"}, {"regionalED", "nroIntRegional", "nroIntRegional"},
        {"tipoProcessoED", "k83TipoProcesso", "k83TipoProcesso"}, {"habServicoED", "codServKgid154", "k154CodServ"},
        {"crdMotivoRetencaoED", "nroIntMotRetencaoCrd", "nroIntMotRetencaoCrd"}, {"crdMotivoLiberacaoED", "nroIntMotLiberacaoCrd", "nroIntMotLiberacaoCrd"}}

    ''' <summary>Runs an operation. The service is named by the request's namespace
    ''' (http://service.caf…/) when it is a known one, else by the address path (tipoWS).</summary>
    Public Function Executa(ByVal caminho As String, ByVal ns As String, ByVal op As String, ByVal args As List(Of XElement)) As List(Of Object)
        Dim servico As String = caminho
        Dim host As String = ""
        Dim u As Uri = Nothing
        If Uri.TryCreate(ns, UriKind.Absolute, u) Then host = u.Host.Split("."c)(0)
        If host <> "" AndAlso Chaves.ContainsKey(host) Then servico = host
        Dim res As List(Of Object) = Nothing
        If Not Especiais.Executa(servico, op, args, res) Then
            Dim verbo As String = Verbos.FirstOrDefault(Function(v) op.StartsWith(v, StringComparison.Ordinal))
            If verbo Is Nothing Then Throw New ApplicationException("Operação " & op & " não atendida pelo serviço " & caminho & ".")
            res = Generico(verbo, ChaveDe(servico, op.Substring(verbo.Length)), args)
        End If
        If res Is Nothing Then Return Nothing
        Return res.Select(Function(r) If(TypeOf r Is XElement, Completa(DirectCast(r, XElement)), r)).ToList()
    End Function

    ''' <summary>A copy of a record whose nested records (fiscalED, equipeED …) are filled from
    ''' the store by their key, found inside the nested element or beside it.</summary>
    Public Function Completa(ByVal original As XElement) As XElement
        ' a record carries its last-change stamp (controlePropriedades.ctrDthAtu), sent back on change
        If original.Element("controlePropriedades") Is Nothing AndAlso original.Name.LocalName = "r" Then original.Add(New XElement("controlePropriedades", New XElement("ctrDthAtu", Armazem.Texto(Now))))
        Dim r As New XElement(original)
        For i As Integer = 0 To Aninhados.GetUpperBound(0)
            Dim nome As String = Aninhados(i, 0), fk As String = Aninhados(i, 1), chave As String = Aninhados(i, 2)
            Dim aninhado As XElement = r.Element(nome)
            Dim v As String = If(aninhado IsNot Nothing AndAlso Not Armazem.Vazio(Armazem.Valor(aninhado, chave)), Armazem.Valor(aninhado, chave), Armazem.Valor(r, fk))
            If Armazem.Vazio(v) Then Continue For
            Dim guardado As XElement = Armazem.Tabela(chave).FirstOrDefault(Function(x) Armazem.Valor(x, chave) = v)
            If guardado Is Nothing OrElse guardado Is original OrElse guardado.Elements().All(Function(e) Armazem.Valor(r, e.Name.LocalName) = e.Value) Then Continue For
            If aninhado Is Nothing Then
                r.Add(New XElement(nome, If(nome = "credenciadoED", Completa(guardado), guardado).Nodes()))
            Else
                For Each campo In guardado.Elements()
                    If aninhado.Element(campo.Name) Is Nothing Then aninhado.Add(New XElement(campo))
                Next
            End If
        Next
        ' a criterion or item names its provider type (descricaoTipoCredenciado) from the type's code (or tpCreden/tpProfis)
        Dim tipo As String = {"codTipoCredenciado", "tpCredenKgid213", "tpProfisKgid206"}.FirstOrDefault(Function(c) Not Armazem.Vazio(Armazem.Valor(r, c)))
        If tipo IsNot Nothing AndAlso Armazem.Vazio(Armazem.Valor(r, "codTipoCredenciado")) Then Armazem.Define(r, "codTipoCredenciado", Armazem.Valor(r, tipo))
        If tipo IsNot Nothing AndAlso Armazem.Vazio(Armazem.Valor(r, "descricaoTipoCredenciado")) Then Armazem.Define(r, "descricaoTipoCredenciado", Armazem.Valor(Armazem.Busca("codTipoCredenciado", Armazem.Numero(r, tipo)), "descricao"))
        ' and an item its generic group (grupo) from the group's code
        If Not Armazem.Vazio(Armazem.Valor(r, "codGddGrupoGenerico")) AndAlso Armazem.Vazio(Armazem.Valor(r, "grupo")) Then Armazem.Define(r, "grupo", Armazem.Valor(Armazem.Busca("codGddGrupoGenerico", Armazem.Numero(r, "codGddGrupoGenerico")), "descricao"))
        If r.Element("gruposFiscalizados") IsNot Nothing Then Fiscalizacoes.PreencheAvaliacoes(r)
        ' an absence reason says in words whether it requires an end date (frmAfastamentoFiscalLista's column)
        For Each m In r.DescendantsAndSelf().Where(Function(x) x.Element("indObrigaDthFim") IsNot Nothing AndAlso x.Element("descricaoObrigaDthFim") Is Nothing).ToList()
            Armazem.Define(m, "descricaoObrigaDthFim", If(Armazem.Valor(m, "indObrigaDthFim") = "S", "Sim", "Não"))
        Next
        ' a region is shown as "seat municipality - region code"
        If r.Element("codRegiao") IsNot Nothing AndAlso r.Element("codMunicSede") IsNot Nothing Then Armazem.Define(r, "nomeMunicSedeECodRegiao", Armazem.Valor(Armazem.Busca("k32CodMunic", Armazem.Numero(r, "codMunicSede")), "k32NomeMunic") & " - " & Armazem.Valor(r, "codRegiao"))
        ' and its regional office is that of its seat municipality (the summary reports' filter)
        Dim regional As XElement = If(r.Element("codRegiao") Is Nothing, Nothing, Armazem.Busca("nroIntRegional", Armazem.Numero(Armazem.Busca("k32CodMunic", Armazem.Numero(r, "codMunicSede")), "k32RegionalAdm")))
        If regional IsNot Nothing Then Armazem.Define(r, "nroIntRegional", Armazem.Valor(regional, "nroIntRegional")) : Armazem.Define(r, "codEDesc", Armazem.Valor(regional, "codEDesc"))
        ' a municipality carries its region of the current year (the region's code, its seat)
        For Each m In r.DescendantsAndSelf("municipioED").Where(Function(x) Not Armazem.Vazio(Armazem.Valor(x, "k32CodMunic"))).ToList()
            Dim cod As String = Armazem.Valor(m, "k32CodMunic")
            Dim reg As XElement = Armazem.Tabela("nroIntRegiao").FirstOrDefault(Function(x) Armazem.Numero(x, "anoRegiao") = Now.Year AndAlso x.Elements("regiaoMunicipioList").Any(Function(l) Armazem.Valor(l, "codMunicKgid32") = cod))
            If reg Is Nothing Then Continue For
            Armazem.Define(m, "nroIntRegiao", Armazem.Valor(reg, "nroIntRegiao"))
            Armazem.Define(m, "codigoRegiao", Armazem.Valor(reg, "codRegiao"))
            Armazem.Define(m, "descricaoRegiao", Armazem.Valor(reg, "descricao"))
            Armazem.Define(m, "codMunSedeRegiao", Armazem.Valor(reg, "codMunicSede"))
            Armazem.Define(m, "nomeMunicipioSede", Armazem.Valor(Armazem.Busca("k32CodMunic", Armazem.Numero(reg, "codMunicSede")), "k32NomeMunic"))
        Next
        If Armazem.Tabela("nroIntComplementacaoFisc").Contains(original) Then
            ' a complementation lists the media attached to it
            Dim n As Long = Armazem.Numero(original, "nroIntComplementacaoFisc")
            r.Elements("midia").Remove()
            For Each m In Armazem.Tabela("nroIntMidia").Where(Function(x) Armazem.Numero(x, "nroIntComplementacaoFisc") = n)
                r.Add(New XElement("midia", m.Nodes()))
            Next
        End If
        Return r
    End Function

    ''' <summary>Key of the kind an operation works on: the noun after the verb (without Lista,
    ''' Fiscal/Coordenador), else the service's own kind.</summary>
    Public Function ChaveDe(ByVal servico As String, ByVal nome As String) As String
        If nome.StartsWith("Lista") Then nome = nome.Substring(5)
        For Each fim In {"Coordenador", "Fiscal"}
            If nome.EndsWith(fim) AndAlso nome.Length > fim.Length Then nome = nome.Substring(0, nome.Length - fim.Length)
        Next
        If nome <> "" AndAlso Chaves.ContainsKey(nome) Then Return Chaves(nome)
        If Chaves.ContainsKey(servico) Then Return Chaves(servico)
        Return "nroInt" & servico
    End Function

    Public Function Generico(ByVal verbo As String, ByVal chave As String, ByVal args As List(Of XElement)) As List(Of Object)
        Dim arg0 As XElement = args.FirstOrDefault()
        Dim res As New List(Of Object)
        Select Case verbo
            Case "inclui"
                For Each a In Registros(args)
                    res.Add(Inclui(chave, a))
                Next
            Case "altera", "salva"
                For Each a In Registros(args)
                    Dim r As XElement = Armazem.Busca(chave, Armazem.Numero(a, chave))
                    If r Is Nothing Then
                        If verbo = "altera" Then Throw New ApplicationException("Registro " & chave & "=" & Armazem.Valor(a, chave) & " não encontrado.")
                        res.Add(Inclui(chave, a))
                    Else
                        Armazem.Mescla(r, Armazem.Limpa(a))
                        res.Add(r)
                    End If
                Next
            Case "exclui"
                For Each a In Registros(args)
                    Dim n As Long = Armazem.Numero(a, chave)
                    If n <> 0 Then Armazem.Tabela(chave).RemoveAll(Function(r) Armazem.Numero(r, chave) = n)
                Next
                Return Nothing
            Case "consulta"
                Dim r As XElement = Consulta(chave, arg0)
                If r IsNot Nothing Then res.Add(r)
            Case "lista"
                res.AddRange(Lista(chave, arg0, args.FirstOrDefault(Function(a) a.Element("quantidade") IsNot Nothing OrElse a.Element("primeiro") IsNot Nothing)))
            Case "conta"
                res.Add(CLng(Lista(chave, arg0, Nothing).Count))
        End Select
        Return res
    End Function

    ''' <summary>The records sent: every arg but the list properties (propriedadesLista).</summary>
    Public Function Registros(ByVal args As List(Of XElement)) As List(Of XElement)
        Dim res As New List(Of XElement)
        For Each a In args
            If a.Element("primeiro") IsNot Nothing Then Continue For
            res.Add(a)
        Next
        Return res
    End Function

    Public Function Inclui(ByVal chave As String, ByVal arg As XElement) As XElement
        Dim r As XElement = Armazem.Limpa(arg)
        ' a destination or medium sent with its evaluation only also gets the evaluation's inspection
        Dim aval As XElement = Armazem.Busca("nroIntAvaliacao", Armazem.Numero(r, "nroIntAvaliacao"))
        If aval IsNot Nothing AndAlso chave <> "nroIntAvaliacao" AndAlso Armazem.Numero(r, "nroIntFiscalizacao") = 0 Then Armazem.Define(r, "nroIntFiscalizacao", Armazem.Valor(aval, "nroIntFiscalizacao"))
        ' a medium sent with its complementation only also gets the complementation's inspection
        Dim compl As XElement = Armazem.Busca("nroIntComplementacaoFisc", Armazem.Numero(r, "nroIntComplementacaoFisc"))
        If compl IsNot Nothing AndAlso chave <> "nroIntComplementacaoFisc" AndAlso Armazem.Numero(r, "nroIntFiscalizacao") = 0 Then Armazem.Define(r, "nroIntFiscalizacao", Armazem.Valor(compl, "nroIntFiscalizacao"))
        Armazem.Define(r, chave, Armazem.ProximoNumero(chave))
        Armazem.Tabela(chave).Add(r)
        Return r
    End Function

    ''' <summary>By key when the key is filled, else the first record matching the filled fields.</summary>
    Public Function Consulta(ByVal chave As String, ByVal filtro As XElement) As XElement
        If filtro Is Nothing Then Return Nothing
        Dim n As Long = Armazem.Numero(filtro, chave)
        If n <> 0 Then Return Armazem.Busca(chave, n)
        If Not Armazem.TemPreenchido(filtro) Then Return Nothing
        Return Armazem.Tabela(chave).FirstOrDefault(Function(r) Armazem.Confere(r, filtro))
    End Function

    Public Function Lista(ByVal chave As String, ByVal filtro As XElement, ByVal prop As XElement) As List(Of XElement)
        Return Armazem.Pagina(Armazem.Tabela(chave).Where(Function(r) Armazem.Confere(r, filtro)), prop)
    End Function

End Module

