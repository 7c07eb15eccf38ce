' Maps fiscalization criteria between the application's CriterioED and ItemAssociativoED objects
' and five families of generated service clients, picking the family from the TPCreden value given
' to the constructor. Every public method follows the same steps. It builds a client for the
' current type from Modulo.GetBind and Modulo.GetEndpointAddress, then builds a request object. It
' passes the client to Modulo.gSubSetaDadosSessao, calls one remote operation and translates the
' reply. Finally it hands the client to FechaCliente. The client and request live in Object
' fields, so the code reaches each family's members by late binding; the Select Case on miTPCreden
' is what pairs each member name with a type that has it. For CREDENCIADO, the association methods
' branch again on msMotCRD.
Imports TELLEREN.Modulo

''' <summary>
''' An instance serves one credential type for its whole life: the type is set only in the
''' constructors and has no setter, so serving another type means creating another instance.
''' </summary>
Public Class TrataCriterios

    ''' <summary>
    ''' Every Select Case in the class handles HABITUALIDADE, VEICULO, CREDENCIADO, FPT and CDV, and
    ''' none has a Case Else that builds a client for any other value.
    ''' </summary>
    Private miTPCreden As Geral.TPCreden = Nothing
    ''' <summary>
    ''' Only "L" and "R" are acted on, and only for CREDENCIADO in associa, listaDisponiveis and
    ''' listaAssociados. With the one-argument constructor it stays empty, so associa sends nothing
    ''' for CREDENCIADO and both list methods return Nothing.
    ''' </summary>
    Private msMotCRD As String = ""


    ''' <summary>
    ''' Typed as Object so one code path can hold a client of any family and call lista, exclui,
    ''' consulta and the rest by name at run time; a misspelled member therefore fails only when the
    ''' call executes, not at compile time.
    ''' </summary>
    Private ws As Object
    ''' <summary>
    ''' Carries the request into each remote call and, in lista and consulta, is overwritten with
    ''' reply data; BuscacodGddTipoDestino and SetacodGddTipoDestino read and write this field
    ''' directly rather than their own parameter.
    ''' </summary>
    Private criterioEDWS As Object
    ''' <summary>
    ''' Only lista uses it, as the second argument of the remote lista call, and it is sent as a
    ''' freshly created propriedadesLista with nothing set on it.
    ''' </summary>
    Private prop As Object
    ''' <summary>
    ''' Raw reply of the remote lista call, kept only until each item is mapped to a CriterioED.
    ''' </summary>
    Private listaEDWS As Object

    ''' <summary>
    ''' Leaves msMotCRD at its initial empty string, which is enough for every type except the
    ''' CREDENCIADO association paths.
    ''' </summary>
    Public Sub New(ByVal iTPCreden As Geral.TPCreden)

        miTPCreden = iTPCreden

    End Sub

    ''' <summary>
    ''' The motive code is stored as given; the association methods compare it against "L" and "R"
    ''' only.
    ''' </summary>
    Public Sub New(ByVal iTPCreden As Geral.TPCreden, ByVal sMotCRD As String)

        miTPCreden = iTPCreden
        msMotCRD = sMotCRD

    End Sub

    ''' <summary>
    ''' Returns the type fixed at construction; nothing in the class changes it afterwards.
    ''' </summary>
    Public ReadOnly Property TipoCreden() As Geral.TPCreden

        Get

            Return miTPCreden

        End Get

    End Property

    ''' <summary>
    ''' Fetches the criteria of the current type from its service and maps each reply item to a
    ''' CriterioED, keeping reply order. The request is an empty criterion plus an empty
    ''' propriedadesLista, so no filter field is set here. Returns Nothing both when the service
    ''' returns Nothing and when it returns an empty array, because vetEntrada is only dimensioned
    ''' inside the loop.
    ''' </summary>
    Public Function lista() As CriterioED()

        Dim contador As Integer
        Dim vetEntrada() As CriterioED


        Try
            ' contador is both the next free index and, after the loop, the number of items
            ' mapped.
            contador = 0
            ' Each case pairs a client with the request type from the same generated namespace,
            ' since each client's lista operation expects its own namespace's types.
            Select Case miTPCreden
                Case Geral.TPCreden.HABITUALIDADE

                    ' The logical name passed to GetEndpointAddress is repeated verbatim in
                    ' exclui, consulta, altera, inclui and, for CREDENCIADO, in the association
                    ' methods, so renaming an endpoint means changing every occurrence.
                    ws = New CafCriterioFiscalizacaoHabWS.CafCriterioFiscalizacaoHabRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("CafCriterioFiscalizacaoHab"))
                    prop = New CafCriterioFiscalizacaoHabWS.propriedadesLista
                    criterioEDWS = New CafCriterioFiscalizacaoHabWS.criterioFiscalizacaoHabED

                Case Geral.TPCreden.VEICULO

                    ws = New CafCriterioFiscalizacaoVeiWS.CafCriterioFiscalizacaoVeiRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("CafCriterioFiscalizacaoVei"))
                    prop = New CafCriterioFiscalizacaoVeiWS.propriedadesLista
                    criterioEDWS = New CafCriterioFiscalizacaoVeiWS.criterioFiscalizacaoVeiED


                Case Geral.TPCreden.CREDENCIADO

                    ws = New CafCriterioFiscalizacaoCrdWS.CafCriterioFiscalizacaoCrdRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("CafCriterioFiscalizacaoCrd"))
                    prop = New CafCriterioFiscalizacaoCrdWS.propriedadesLista
                    criterioEDWS = New CafCriterioFiscalizacaoCrdWS.criterioFiscalizacaoCrdED

                Case Geral.TPCreden.FPT

                    ws = New CriterioFiscFptWS.CriterioFiscFptRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("CriterioFiscFpt"))
                    prop = New CriterioFiscFptWS.propriedadesLista
                    criterioEDWS = New CriterioFiscFptWS.criterioFiscFptED

                Case Geral.TPCreden.CDV

                    ws = New CriterioFiscCdvWS.CriterioFiscCdvRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("CriterioFiscCdv"))
                    prop = New CriterioFiscCdvWS.propriedadesLista
                    criterioEDWS = New CriterioFiscCdvWS.criterioFiscCdvED

            End Select
            ' The client is handed to gSubSetaDadosSessao after it is created and before any
            ' operation runs on it; every method keeps that order.
            Modulo.gSubSetaDadosSessao(ws)
            ' Late-bound call: the member is looked up by name on whatever client the Select Case
            ' created.
            listaEDWS = ws.lista(criterioEDWS, prop)
            If Not listaEDWS Is Nothing Then
                ' For Each reuses the criterioEDWS field as its loop variable, so after the loop
                ' the field holds the last reply item rather than the request.
                For Each criterioEDWS In listaEDWS

                    ' ReDim Preserve grows the array by one slot per item, copying earlier items
                    ' each time: with three replies the upper bound goes 0, 1, 2 and the array
                    ' ends with length 3.
                    ReDim Preserve vetEntrada(contador)
                    vetEntrada(contador) = New CriterioED

                    ' The key and process-report fields have different names in each family. FPT
                    ' and CDV are not mapped to a process-report flag, so
                    ' indRelatorioProcessoFisico keeps its CriterioED default for those types.
                    Select Case miTPCreden
                        Case Geral.TPCreden.HABITUALIDADE

                            vetEntrada(contador).nroIntCritFisc = criterioEDWS.nroIntCritFiscHab
                            vetEntrada(contador).indRelatorioProcessoFisico = criterioEDWS.indRelatorioProcessoFisico

                        Case Geral.TPCreden.VEICULO

                            vetEntrada(contador).nroIntCritFisc = criterioEDWS.nroIntCritFiscVei
                            ' The vehicle family names the process-report flag indRelProcFis,
                            ' unlike HABITUALIDADE and CREDENCIADO.
                            vetEntrada(contador).indRelatorioProcessoFisico = criterioEDWS.indRelProcFis

                        Case Geral.TPCreden.CREDENCIADO

                            vetEntrada(contador).nroIntCritFisc = criterioEDWS.nroIntCritFiscCrd
                            vetEntrada(contador).indRelatorioProcessoFisico = criterioEDWS.indRelatorioProcessoFisico
                        Case Geral.TPCreden.FPT

                            vetEntrada(contador).nroIntCritFisc = criterioEDWS.nroIntCritFiscFpt

                        Case Geral.TPCreden.CDV

                            vetEntrada(contador).nroIntCritFisc = criterioEDWS.nroIntCritFiscCdv

                    End Select
                    ' These five fields share the same names across all families, so one block
                    ' after the Select Case maps them for every type.
                    vetEntrada(contador).codGddTipoAvaliacao = criterioEDWS.codGddTipoAvaliacao
                    vetEntrada(contador).descricao = criterioEDWS.descricao
                    ' Converts the homologation flag to display text. Exactly "S" becomes "Sim";
                    ' any other string, "s" or "N" included, becomes "Não". consulta copies the
                    ' raw value instead.
                    vetEntrada(contador).indHomologacaoCaf = IIf(criterioEDWS.indHomologacaoCaf.Equals("S"), "Sim", "Não")
                    vetEntrada(contador).tpSituacao = criterioEDWS.tpSituacao
                    ' The reply names this field codGddNaturezaInfr; it lands in naturezaInfracao.
                    vetEntrada(contador).naturezaInfracao = criterioEDWS.codGddNaturezaInfr

                    contador += 1

                Next

                ' Holds contador items, in the order the service returned them.
                Return vetEntrada

            Else

                Return Nothing

            End If

        Catch ex As Exception
            ' Any failure, whether from the remote call or from mapping, is rethrown as a plain
            ' Exception with a Portuguese message and the original as InnerException, so callers
            ' must look there for the service's own error.
            Throw New Exception("Ocorreu um erro ao listar os critérios.", ex)

        Finally
            ' Runs after success, after a Return and after an exception, and receives whatever ws
            ' holds at that moment.
            FechaCliente(ws)
        End Try

    End Function

    ''' <summary>
    ''' Deletes one criterion by sending a request object that carries only its key; no other field
    ''' is set.
    ''' </summary>
    Public Sub exclui(ByVal nroIntCritFisc As Integer)
        Try
            Select Case miTPCreden
                Case Geral.TPCreden.HABITUALIDADE

                    ws = New CafCriterioFiscalizacaoHabWS.CafCriterioFiscalizacaoHabRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("CafCriterioFiscalizacaoHab"))
                    criterioEDWS = New CafCriterioFiscalizacaoHabWS.criterioFiscalizacaoHabED
                    ' With XmlSerializer-style proxies a value-type field is only emitted when its
                    ' Specified companion is True, so without this line the key would be left out
                    ' of the request even though a value is assigned.
                    criterioEDWS.nroIntCritFiscHabSpecified = True
                    criterioEDWS.nroIntCritFiscHab = nroIntCritFisc

                Case Geral.TPCreden.VEICULO

                    ws = New CafCriterioFiscalizacaoVeiWS.CafCriterioFiscalizacaoVeiRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("CafCriterioFiscalizacaoVei"))
                    criterioEDWS = New CafCriterioFiscalizacaoVeiWS.criterioFiscalizacaoVeiED
                    criterioEDWS.nroIntCritFiscVeiSpecified = True
                    criterioEDWS.nroIntCritFiscVei = nroIntCritFisc

                Case Geral.TPCreden.CREDENCIADO

                    ws = New CafCriterioFiscalizacaoCrdWS.CafCriterioFiscalizacaoCrdRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("CafCriterioFiscalizacaoCrd"))
                    criterioEDWS = New CafCriterioFiscalizacaoCrdWS.criterioFiscalizacaoCrdED
                    criterioEDWS.nroIntCritFiscCrdSpecified = True
                    criterioEDWS.nroIntCritFiscCrd = nroIntCritFisc

                Case Geral.TPCreden.FPT

                    ws = New CriterioFiscFptWS.CriterioFiscFptRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("CriterioFiscFpt"))
                    criterioEDWS = New CriterioFiscFptWS.criterioFiscFptED
                    criterioEDWS.nroIntCritFiscFptSpecified = True
                    criterioEDWS.nroIntCritFiscFpt = nroIntCritFisc

                Case Geral.TPCreden.CDV

                    ws = New CriterioFiscCdvWS.CriterioFiscCdvRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("CriterioFiscCdv"))
                    criterioEDWS = New CriterioFiscCdvWS.criterioFiscCdvED
                    criterioEDWS.nroIntCritFiscCdvSpecified = True
                    criterioEDWS.nroIntCritFiscCdv = nroIntCritFisc

            End Select
            ' The request built above is sent as is; nothing else is copied into it.
            Modulo.gSubSetaDadosSessao(ws)
            ws.exclui(criterioEDWS)

        Catch ex As Exception
            ' Wrapped like lista's errors, with the original as InnerException.
            Throw New Exception("Ocorreu um erro ao excluir o critério.", ex)

        Finally
            FechaCliente(ws)
        End Try

    End Sub

    ''' <summary>
    ''' Loads one criterion by key and maps it to a CriterioED, or returns Nothing when the service
    ''' returns Nothing.
    ''' </summary>
    Public Function consulta(ByVal nroIntCritFisc As Integer) As CriterioED

        Dim critED As CriterioED

        Try

            Select Case miTPCreden
                Case Geral.TPCreden.HABITUALIDADE

                    ws = New CafCriterioFiscalizacaoHabWS.CafCriterioFiscalizacaoHabRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("CafCriterioFiscalizacaoHab"))
                    criterioEDWS = New CafCriterioFiscalizacaoHabWS.criterioFiscalizacaoHabED
                    criterioEDWS.nroIntCritFiscHabSpecified = True
                    criterioEDWS.nroIntCritFiscHab = nroIntCritFisc

                Case Geral.TPCreden.VEICULO

                    ws = New CafCriterioFiscalizacaoVeiWS.CafCriterioFiscalizacaoVeiRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("CafCriterioFiscalizacaoVei"))
                    criterioEDWS = New CafCriterioFiscalizacaoVeiWS.criterioFiscalizacaoVeiED
                    criterioEDWS.nroIntCritFiscVeiSpecified = True
                    criterioEDWS.nroIntCritFiscVei = nroIntCritFisc

                Case Geral.TPCreden.CREDENCIADO

                    ws = New CafCriterioFiscalizacaoCrdWS.CafCriterioFiscalizacaoCrdRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("CafCriterioFiscalizacaoCrd"))
                    criterioEDWS = New CafCriterioFiscalizacaoCrdWS.criterioFiscalizacaoCrdED
                    criterioEDWS.nroIntCritFiscCrdSpecified = True
                    criterioEDWS.nroIntCritFiscCrd = nroIntCritFisc


                Case Geral.TPCreden.FPT

                    ws = New CriterioFiscFptWS.CriterioFiscFptRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("CriterioFiscFpt"))
                    criterioEDWS = New CriterioFiscFptWS.criterioFiscFptED
                    criterioEDWS.nroIntCritFiscFptSpecified = True
                    criterioEDWS.nroIntCritFiscFpt = nroIntCritFisc

                Case Geral.TPCreden.CDV

                    ws = New CriterioFiscCdvWS.CriterioFiscCdvRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("CriterioFiscCdv"))
                    criterioEDWS = New CriterioFiscCdvWS.criterioFiscCdvED
                    criterioEDWS.nroIntCritFiscCdvSpecified = True
                    criterioEDWS.nroIntCritFiscCdv = nroIntCritFisc


            End Select
            Modulo.gSubSetaDadosSessao(ws)
            ' The reply replaces the request in criterioEDWS. BuscacodGddTipoDestino below reads
            ' this field rather than its parameter, and the two are the same object here because
            ' the field is what gets passed.
            criterioEDWS = ws.consulta(criterioEDWS)

            If Not criterioEDWS Is Nothing Then

                critED = New CriterioED
                ' The key comes from the argument, not from the reply.
                critED.nroIntCritFisc = nroIntCritFisc
                critED.descricao = criterioEDWS.descricao
                ' Copied raw, with no "Sim"/"Não" conversion as in lista; whatever the service
                ' sends is what altera would later send back through PopulaEDWS.
                critED.indHomologacaoCaf = criterioEDWS.indHomologacaoCaf

                ' Same per-family naming as lista: VEICULO reads indRelProcFis, while FPT and CDV
                ' leave the flag at its default.
                Select Case miTPCreden
                    Case Geral.TPCreden.CREDENCIADO

                        critED.indRelatorioProcessoFisico = criterioEDWS.indRelatorioProcessoFisico
                    Case Geral.TPCreden.VEICULO

                        critED.indRelatorioProcessoFisico = criterioEDWS.indRelProcFis

                    Case Geral.TPCreden.HABITUALIDADE

                        critED.indRelatorioProcessoFisico = criterioEDWS.indRelatorioProcessoFisico
                End Select

                critED.tpSituacao = criterioEDWS.tpSituacao
                critED.codGddTipoAvaliacao = criterioEDWS.codGddTipoAvaliacao
                ' temAvaliacao is mapped only here; lista does not fill it.
                critED.temAvaliacao = criterioEDWS.temAvaliacao
                ' Gives Nothing when the reply has no destination items, and an array in reply
                ' order otherwise.
                critED.codGddTipoDestino = BuscacodGddTipoDestino(criterioEDWS)
                critED.naturezaInfracao = criterioEDWS.codGddNaturezaInfr

                ' A fully mapped criterion; the service reply itself stays in criterioEDWS until
                ' the next call.
                Return critED

            Else

                Return Nothing

            End If

        Catch ex As Exception
            Throw New Exception("Ocorreu um erro ao consultar os dados do critério.", ex)
        Finally
            FechaCliente(ws)
        End Try

    End Function

    ''' <summary>
    ''' Sends a full update for one criterion. The key comes from critED.nroIntCritFisc, with its
    ''' Specified flag set, and every other field comes from PopulaEDWS. Fields PopulaEDWS does not
    ''' copy, such as temAvaliacao, stay at the request object's defaults.
    ''' </summary>
    Public Sub altera(ByVal critED As CriterioED)

        Try
            Select Case miTPCreden
                Case Geral.TPCreden.HABITUALIDADE

                    ws = New CafCriterioFiscalizacaoHabWS.CafCriterioFiscalizacaoHabRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("CafCriterioFiscalizacaoHab"))
                    criterioEDWS = New CafCriterioFiscalizacaoHabWS.criterioFiscalizacaoHabED
                    criterioEDWS.nroIntCritFiscHabSpecified = True
                    criterioEDWS.nroIntCritFiscHab = critED.nroIntCritFisc

                Case Geral.TPCreden.VEICULO

                    ws = New CafCriterioFiscalizacaoVeiWS.CafCriterioFiscalizacaoVeiRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("CafCriterioFiscalizacaoVei"))
                    criterioEDWS = New CafCriterioFiscalizacaoVeiWS.criterioFiscalizacaoVeiED
                    criterioEDWS.nroIntCritFiscVeiSpecified = True
                    criterioEDWS.nroIntCritFiscVei = critED.nroIntCritFisc

                Case Geral.TPCreden.CREDENCIADO

                    ws = New CafCriterioFiscalizacaoCrdWS.CafCriterioFiscalizacaoCrdRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("CafCriterioFiscalizacaoCrd"))
                    criterioEDWS = New CafCriterioFiscalizacaoCrdWS.criterioFiscalizacaoCrdED
                    criterioEDWS.nroIntCritFiscCrdSpecified = True
                    criterioEDWS.nroIntCritFiscCrd = critED.nroIntCritFisc

                Case Geral.TPCreden.FPT

                    ws = New CriterioFiscFptWS.CriterioFiscFptRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("CriterioFiscFpt"))
                    criterioEDWS = New CriterioFiscFptWS.criterioFiscFptED
                    criterioEDWS.nroIntCritFiscFptSpecified = True
                    criterioEDWS.nroIntCritFiscFpt = critED.nroIntCritFisc


                Case Geral.TPCreden.CDV

                    ws = New CriterioFiscCdvWS.CriterioFiscCdvRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("CriterioFiscCdv"))
                    criterioEDWS = New CriterioFiscCdvWS.criterioFiscCdvED
                    criterioEDWS.nroIntCritFiscCdvSpecified = True
                    criterioEDWS.nroIntCritFiscCdv = critED.nroIntCritFisc

            End Select

            ' Must follow the Select Case, because PopulaEDWS sets members by name on whatever
            ' object criterioEDWS holds and needs the family-specific type created there.
            Call Me.PopulaEDWS(criterioEDWS, critED)

            Modulo.gSubSetaDadosSessao(ws)
            ' The request now holds the key, the copied fields and, when critED has any, the
            ' destination list.
            ws.altera(criterioEDWS)

        Catch ex As Exception
            ' PopulaEDWS and SetacodGddTipoDestino also wrap their errors, so a failure inside
            ' them reaches the caller two or three InnerException levels deep.
            Throw New Exception("Ocorreu um erro ao alterar os dados do critério.", ex)
        Finally
            FechaCliente(ws)
        End Try


    End Sub

    ''' <summary>
    ''' Creates a criterion. Unlike altera, no key and no key Specified flag are set, so the request
    ''' goes out without a key.
    ''' </summary>
    Public Sub inclui(ByVal critED As CriterioED)

        Try

            Select Case miTPCreden
                Case Geral.TPCreden.HABITUALIDADE

                    ws = New CafCriterioFiscalizacaoHabWS.CafCriterioFiscalizacaoHabRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("CafCriterioFiscalizacaoHab"))
                    criterioEDWS = New CafCriterioFiscalizacaoHabWS.criterioFiscalizacaoHabED

                Case Geral.TPCreden.VEICULO

                    ws = New CafCriterioFiscalizacaoVeiWS.CafCriterioFiscalizacaoVeiRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("CafCriterioFiscalizacaoVei"))
                    criterioEDWS = New CafCriterioFiscalizacaoVeiWS.criterioFiscalizacaoVeiED

                Case Geral.TPCreden.CREDENCIADO

                    ws = New CafCriterioFiscalizacaoCrdWS.CafCriterioFiscalizacaoCrdRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("CafCriterioFiscalizacaoCrd"))
                    criterioEDWS = New CafCriterioFiscalizacaoCrdWS.criterioFiscalizacaoCrdED

                Case Geral.TPCreden.FPT

                    ws = New CriterioFiscFptWS.CriterioFiscFptRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("CriterioFiscFpt"))
                    criterioEDWS = New CriterioFiscFptWS.criterioFiscFptED

                Case Geral.TPCreden.CDV

                    ws = New CriterioFiscCdvWS.CriterioFiscCdvRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("CriterioFiscCdv"))
                    criterioEDWS = New CriterioFiscCdvWS.criterioFiscCdvED

            End Select

            ' Fills the new request the same way altera does, so both send identical field sets
            ' apart from the key.
            Call Me.PopulaEDWS(criterioEDWS, critED)

            Modulo.gSubSetaDadosSessao(ws)
            ' The remote inclui call returns nothing this method uses.
            ws.inclui(criterioEDWS)

        Catch ex As Exception
            ' Same wrapping as the other public methods.
            Throw New Exception("Ocorreu um erro ao incluir o critério.", ex)

        Finally
            FechaCliente(ws)
        End Try

    End Sub

    ''' <summary>
    ''' Copies the editable CriterioED fields onto a request of any family by late binding. critEDWS
    ''' is written only through its members and never reassigned, so the caller's criterioEDWS
    ''' points to the same object afterwards.
    ''' </summary>
    Private Sub PopulaEDWS(ByRef critEDWS As Object, ByVal critED As CriterioED)

        Try

            ' String members have no Specified companion, so they are sent whenever they are not
            ' Nothing.
            critEDWS.descricao = critED.descricao
            critEDWS.indHomologacaoCaf = critED.indHomologacaoCaf

            ' Only the three Caf families carry a process-report flag, under two different member
            ' names; FPT and CDV fall through with nothing set.
            Select Case miTPCreden
                Case Geral.TPCreden.CREDENCIADO

                    critEDWS.indRelatorioProcessoFisico = critED.indRelatorioProcessoFisico

                Case Geral.TPCreden.VEICULO


                    critEDWS.indRelProcFis = critED.indRelatorioProcessoFisico

                Case Geral.TPCreden.HABITUALIDADE

                    critEDWS.indRelatorioProcessoFisico = critED.indRelatorioProcessoFisico

            End Select

            ' Each numeric field has its Specified flag set, so tpSituacao, codGddTipoAvaliacao
            ' and codGddNaturezaInfr are always sent, even when zero.
            critEDWS.tpSituacaoSpecified = True
            critEDWS.tpSituacao = critED.tpSituacao
            critEDWS.codGddTipoAvaliacaoSpecified = True
            critEDWS.codGddTipoAvaliacao = critED.codGddTipoAvaliacao
            critEDWS.codGddNaturezaInfrSpecified = True
            critEDWS.codGddNaturezaInfr = critED.naturezaInfracao
            ' Writes the destination list onto the criterioEDWS field, which is the same object as
            ' critEDWS because altera and inclui both pass that field.
            SetacodGddTipoDestino(critEDWS, critED)
        Catch ex As Exception
            ' The wrapped error is wrapped again by altera or inclui, so the original sits two
            ' InnerException levels down.
            Throw New Exception("Ocorreu um erro ao popular os campos do objeto de critério.", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Extracts the codGddTipoDestino of each destination item in the reply into an Integer array,
    ''' keeping order; three items with codes 2, 5 and 9 give {2, 5, 9}. Returns Nothing when the
    ''' family's list is Nothing or empty, since vetEntrada is only dimensioned inside the loop.
    ''' </summary>
    Private Function BuscacodGddTipoDestino(ByVal critEDWS As Object) As Integer()
        Dim vetEntrada() As Integer

        Try
            Select Case miTPCreden
                Case Geral.TPCreden.HABITUALIDADE
                    ' Reads the criterioEDWS field rather than critEDWS; consulta passes the field
                    ' itself, so both name the reply.
                    If Not criterioEDWS.habTipoDestinoCriterioED Is Nothing Then
                        ' With an empty array the bounds are 0 To -1 and the body never runs,
                        ' leaving vetEntrada as Nothing.
                        For vIdx As Integer = 0 To criterioEDWS.habTipoDestinoCriterioED.Length - 1
                            ReDim Preserve vetEntrada(vIdx)
                            vetEntrada(vIdx) = criterioEDWS.habTipoDestinoCriterioED(vIdx).codGddTipoDestino
                        Next
                    End If
                ' Each family names its destination list differently: habTipoDestinoCriterioED,
                ' veiTipoDestinoCriterioED, crdTipoDestinoCriterioED, tipoDestinoCritFptED and
                ' tipoDestinoCritCdvED.
                Case Geral.TPCreden.VEICULO
                    If Not criterioEDWS.veiTipoDestinoCriterioED Is Nothing Then
                        For vIdx As Integer = 0 To criterioEDWS.veiTipoDestinoCriterioED.Length - 1

                            ReDim Preserve vetEntrada(vIdx)
                            vetEntrada(vIdx) = criterioEDWS.veiTipoDestinoCriterioED(vIdx).codGddTipoDestino

                        Next

                    End If

                ' Same growth pattern as the other cases: one ReDim Preserve per item.
                Case Geral.TPCreden.CREDENCIADO

                    If Not criterioEDWS.crdTipoDestinoCriterioED Is Nothing Then
                        For vIdx As Integer = 0 To criterioEDWS.crdTipoDestinoCriterioED.Length - 1

                            ReDim Preserve vetEntrada(vIdx)
                            vetEntrada(vIdx) = criterioEDWS.crdTipoDestinoCriterioED(vIdx).codGddTipoDestino

                        Next

                    End If
                ' FPT and CDV use the tipoDestinoCrit prefix instead of a family prefix.
                Case Geral.TPCreden.FPT

                    If Not criterioEDWS.tipoDestinoCritFptED Is Nothing Then
                        For vIdx As Integer = 0 To criterioEDWS.tipoDestinoCritFptED.Length - 1

                            ReDim Preserve vetEntrada(vIdx)
                            vetEntrada(vIdx) = criterioEDWS.tipoDestinoCritFptED(vIdx).codGddTipoDestino

                        Next

                    End If
                ' Last family; a type outside the five leaves vetEntrada as Nothing.
                Case Geral.TPCreden.CDV

                    If Not criterioEDWS.tipoDestinoCritCdvED Is Nothing Then
                        For vIdx As Integer = 0 To criterioEDWS.tipoDestinoCritCdvED.Length - 1

                            ReDim Preserve vetEntrada(vIdx)
                            vetEntrada(vIdx) = criterioEDWS.tipoDestinoCritCdvED(vIdx).codGddTipoDestino

                        Next

                    End If

            End Select
            ' Nothing when no destination items were found.
            Return vetEntrada

        Catch ex As Exception
            ' Wrapped once here and again by consulta.
            Throw New Exception("Ocorreu um erro ao consultar os códigos de Tipo de Destino.", ex)
        End Try

    End Function

    ''' <summary>
    ''' Builds the family-specific destination item array from critED.codGddTipoDestino and attaches
    ''' it to the request, one item per code in the same order. Codes {4, 7} become two items, each
    ''' with codGddTipoDestinoSpecified set so the code is serialized.
    ''' </summary>
    Private Sub SetacodGddTipoDestino(ByVal critEDWS As Object, ByVal critED As CriterioED)

        Try
            ' A null or empty codGddTipoDestino sets nothing, so the request goes out without a
            ' destination list.
            If critED.codGddTipoDestino IsNot Nothing AndAlso critED.codGddTipoDestino.Length > 0 Then
                ' The same five list member names that BuscacodGddTipoDestino reads are written
                ' here, so a reply read by consulta round-trips through altera.
                Select Case miTPCreden
                    Case Geral.TPCreden.HABITUALIDADE

                        ' Each case declares its own vetEntrada of the family's item type, so the
                        ' assigned array matches the element type the request member expects.
                        Dim vetEntrada() As CafCriterioFiscalizacaoHabWS.habTipoDestinoCriterioED

                        For vIdx As Integer = 0 To critED.codGddTipoDestino.Length - 1
                            ReDim Preserve vetEntrada(vIdx)
                            vetEntrada(vIdx) = New CafCriterioFiscalizacaoHabWS.habTipoDestinoCriterioED
                            vetEntrada(vIdx).codGddTipoDestinoSpecified = True
                            vetEntrada(vIdx).codGddTipoDestino = critED.codGddTipoDestino(vIdx)
                        Next
                        ' Assigned to the criterioEDWS field rather than to critEDWS; both refer
                        ' to the same request in every call from PopulaEDWS.
                        criterioEDWS.HabTipoDestinoCriterioED = vetEntrada

                    Case Geral.TPCreden.VEICULO
                        Dim vetEntrada() As CafCriterioFiscalizacaoVeiWS.veiTipoDestinoCriterioED

                        For vIdx As Integer = 0 To critED.codGddTipoDestino.Length - 1
                            ReDim Preserve vetEntrada(vIdx)
                            vetEntrada(vIdx) = New CafCriterioFiscalizacaoVeiWS.veiTipoDestinoCriterioED
                            vetEntrada(vIdx).codGddTipoDestinoSpecified = True
                            vetEntrada(vIdx).codGddTipoDestino = critED.codGddTipoDestino(vIdx)
                        Next

                        criterioEDWS.veiTipoDestinoCriterioED = vetEntrada

                    Case Geral.TPCreden.CREDENCIADO
                        Dim vetEntrada() As CafCriterioFiscalizacaoCrdWS.crdTipoDestinoCriterioED

                        For vIdx As Integer = 0 To critED.codGddTipoDestino.Length - 1
                            ReDim Preserve vetEntrada(vIdx)
                            vetEntrada(vIdx) = New CafCriterioFiscalizacaoCrdWS.crdTipoDestinoCriterioED
                            vetEntrada(vIdx).codGddTipoDestinoSpecified = True
                            vetEntrada(vIdx).codGddTipoDestino = critED.codGddTipoDestino(vIdx)
                        Next

                        criterioEDWS.crdTipoDestinoCriterioED = vetEntrada

                    Case Geral.TPCreden.FPT
                        Dim vetEntrada() As CriterioFiscFptWS.tipoDestinoCritFptED

                        For vIdx As Integer = 0 To critED.codGddTipoDestino.Length - 1
                            ReDim Preserve vetEntrada(vIdx)
                            vetEntrada(vIdx) = New CriterioFiscFptWS.tipoDestinoCritFptED
                            vetEntrada(vIdx).codGddTipoDestinoSpecified = True
                            vetEntrada(vIdx).codGddTipoDestino = critED.codGddTipoDestino(vIdx)
                        Next

                        criterioEDWS.tipoDestinoCritFptED = vetEntrada

                    Case Geral.TPCreden.CDV
                        Dim vetEntrada() As CriterioFiscCdvWS.tipoDestinoCritCdvED

                        For vIdx As Integer = 0 To critED.codGddTipoDestino.Length - 1
                            ReDim Preserve vetEntrada(vIdx)
                            vetEntrada(vIdx) = New CriterioFiscCdvWS.tipoDestinoCritCdvED
                            vetEntrada(vIdx).codGddTipoDestinoSpecified = True
                            vetEntrada(vIdx).codGddTipoDestino = critED.codGddTipoDestino(vIdx)
                        Next

                        criterioEDWS.tipoDestinoCritCdvED = vetEntrada

                End Select
            End If
        Catch ex As Exception
            ' Wrapped here, again in PopulaEDWS and again in altera or inclui.
            Throw New Exception("Ocorreu um erro ao informar os códigos  de Tipo de Destino.", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Sends the criterion key together with the chosen items to the service that holds the
    ''' association for this type. HABITUALIDADE uses HabServico, VEICULO uses TipoProcesso, FPT
    ''' uses TipoProcessoFpt and CDV uses TipoProcessoCdv. CREDENCIADO uses the criterion service
    ''' itself, where msMotCRD picks the MotivoLiberacao or MotivoRetencao operation.
    ''' </summary>
    Public Sub associa(ByVal nroIntCritFisc As Integer, ByVal listaAssociados() As ItemAssociativoED)

        Try
            Select Case miTPCreden
                Case Geral.TPCreden.HABITUALIDADE

                    ' Stays Nothing when listaAssociados is Nothing or empty, and is then sent as
                    ' Nothing.
                    Dim vetListaAssociados() As HabServicoWS.habServicoED

                    ws = New HabServicoWS.HabServicoRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("HabServico"))

                    ' The request type comes from HabServicoWS, not CafCriterioFiscalizacaoHabWS,
                    ' because this client's operation takes its own namespace's types.
                    criterioEDWS = New HabServicoWS.criterioFiscalizacaoHabED
                    criterioEDWS.nroIntCritFiscHabSpecified = True
                    criterioEDWS.nroIntCritFiscHab = nroIntCritFisc

                    If Not listaAssociados Is Nothing Then

                        For vIdx As Integer = 0 To listaAssociados.Length - 1
                            ReDim Preserve vetListaAssociados(vIdx)
                            vetListaAssociados(vIdx) = New HabServicoWS.habServicoED
                            ' nroInt becomes k154CodServ and ajuda is carried over; descricao is
                            ' not sent.
                            vetListaAssociados(vIdx).k154CodServ = listaAssociados(vIdx).nroInt
                            vetListaAssociados(vIdx).k154CodServSpecified = True
                            vetListaAssociados(vIdx).ajuda = listaAssociados(vIdx).ajuda
                        Next
                    End If
                    Modulo.gSubSetaDadosSessao(ws)
                    ws.associaTipoServico(criterioEDWS, vetListaAssociados)

                Case Geral.TPCreden.VEICULO

                    Dim vetListaAssociados() As TipoProcessoWS.tipoProcessoED

                    ws = New TipoProcessoWS.TipoProcessoRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("TipoProcesso"))
                    ' Like HABITUALIDADE, the vehicle request comes from the association service's
                    ' own namespace.
                    criterioEDWS = New TipoProcessoWS.criterioFiscalizacaoVeiED
                    criterioEDWS.nroIntCritFiscVeiSpecified = True
                    criterioEDWS.nroIntCritFiscVei = nroIntCritFisc


                    If Not listaAssociados Is Nothing Then

                        For vIdx As Integer = 0 To listaAssociados.Length - 1
                            ReDim Preserve vetListaAssociados(vIdx)
                            vetListaAssociados(vIdx) = New TipoProcessoWS.tipoProcessoED
                            ' nroInt becomes k83TipoProcesso, the same field listaDisponiveis and
                            ' listaAssociados read back into nroInt.
                            vetListaAssociados(vIdx).k83TipoProcesso = listaAssociados(vIdx).nroInt
                            vetListaAssociados(vIdx).k83TipoProcessoSpecified = True
                            vetListaAssociados(vIdx).ajuda = listaAssociados(vIdx).ajuda
                        Next

                    End If
                    Modulo.gSubSetaDadosSessao(ws)
                    ws.associaTipoCriterio(criterioEDWS, vetListaAssociados)

                Case Geral.TPCreden.CREDENCIADO

                    ws = New CafCriterioFiscalizacaoCrdWS.CafCriterioFiscalizacaoCrdRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("CafCriterioFiscalizacaoCrd"))
                    ' Here the session step runs before the request is built, which still places
                    ' it ahead of any remote operation.
                    Modulo.gSubSetaDadosSessao(ws)
                    criterioEDWS = New CafCriterioFiscalizacaoCrdWS.criterioFiscalizacaoCrdED
                    criterioEDWS.nroIntCritFiscCrdSpecified = True
                    criterioEDWS.nroIntCritFiscCrd = nroIntCritFisc

                    ' Only "L" and "R" lead to a call; any other value builds the client and
                    ' request but sends nothing, and no error is raised.
                    Select Case msMotCRD
                        Case "L"
                            Dim vetListaAssociados() As CafCriterioFiscalizacaoCrdWS.crdMotivoLiberacaoED

                            If Not listaAssociados Is Nothing Then

                                For vIdx As Integer = 0 To listaAssociados.Length - 1
                                    ReDim Preserve vetListaAssociados(vIdx)
                                    vetListaAssociados(vIdx) = New CafCriterioFiscalizacaoCrdWS.crdMotivoLiberacaoED
                                    ' nroInt becomes nroIntMotLiberacaoCrd, the field the list
                                    ' methods map back into nroInt for "L".
                                    vetListaAssociados(vIdx).nroIntMotLiberacaoCrd = listaAssociados(vIdx).nroInt
                                    vetListaAssociados(vIdx).nroIntMotLiberacaoCrdSpecified = True
                                    vetListaAssociados(vIdx).ajuda = listaAssociados(vIdx).ajuda

                                Next
                            End If
                            ws.associaMotivoLiberacaoAoCriterioDeposito(criterioEDWS, vetListaAssociados)
                        Case "R"
                            ' Rebuilds criterioEDWS with the same type and key already set above,
                            ' so the request sent is equivalent.
                            criterioEDWS = New CafCriterioFiscalizacaoCrdWS.criterioFiscalizacaoCrdED
                            criterioEDWS.nroIntCritFiscCrdSpecified = True
                            criterioEDWS.nroIntCritFiscCrd = nroIntCritFisc

                            Dim vetListaAssociados() As CafCriterioFiscalizacaoCrdWS.crdMotivoRetencaoED

                            If Not listaAssociados Is Nothing Then

                                For vIdx As Integer = 0 To listaAssociados.Length - 1
                                    ReDim Preserve vetListaAssociados(vIdx)
                                    vetListaAssociados(vIdx) = New CafCriterioFiscalizacaoCrdWS.crdMotivoRetencaoED
                                    ' nroInt becomes nroIntMotRetencaoCrd, the field the list
                                    ' methods map back into nroInt for "R".
                                    vetListaAssociados(vIdx).nroIntMotRetencaoCrd = listaAssociados(vIdx).nroInt
                                    vetListaAssociados(vIdx).nroIntMotRetencaoCrdSpecified = True
                                    vetListaAssociados(vIdx).ajuda = listaAssociados(vIdx).ajuda

                                Next
                            End If
                            ws.associaMotivoRetencaoAoCriterioDeposito(criterioEDWS, vetListaAssociados)
                    End Select

                Case Geral.TPCreden.FPT

                    Dim vetListaAssociados() As TipoProcessoFptWS.tipoProcessoED

                    ws = New TipoProcessoFptWS.TipoProcessoFptRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("TipoProcessoFpt"))
                    ' FPT's request type and operation names carry an Fpt suffix.
                    criterioEDWS = New TipoProcessoFptWS.criterioFiscFptED
                    criterioEDWS.nroIntCritFiscFptSpecified = True
                    criterioEDWS.nroIntCritFiscFpt = nroIntCritFisc

                    If Not listaAssociados Is Nothing Then

                        For vIdx As Integer = 0 To listaAssociados.Length - 1
                            ReDim Preserve vetListaAssociados(vIdx)
                            vetListaAssociados(vIdx) = New TipoProcessoFptWS.tipoProcessoED
                            vetListaAssociados(vIdx).k83TipoProcesso = listaAssociados(vIdx).nroInt
                            vetListaAssociados(vIdx).k83TipoProcessoSpecified = True
                            vetListaAssociados(vIdx).ajuda = listaAssociados(vIdx).ajuda
                        Next

                    End If
                    Modulo.gSubSetaDadosSessao(ws)
                    ws.associaTipoCriterioFpt(criterioEDWS, vetListaAssociados)

                Case Geral.TPCreden.CDV

                    Dim vetListaAssociados() As TipoProcessoCdvWS.tipoProcessoED

                    ws = New TipoProcessoCdvWS.TipoProcessoCdvRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("TipoProcessoCdv"))
                    ' CDV mirrors FPT, with Cdv-suffixed types and operation.
                    criterioEDWS = New TipoProcessoCdvWS.criterioFiscCdvED
                    criterioEDWS.nroIntCritFiscCdvSpecified = True
                    criterioEDWS.nroIntCritFiscCdv = nroIntCritFisc

                    If Not listaAssociados Is Nothing Then

                        For vIdx As Integer = 0 To listaAssociados.Length - 1
                            ReDim Preserve vetListaAssociados(vIdx)
                            vetListaAssociados(vIdx) = New TipoProcessoCdvWS.tipoProcessoED
                            vetListaAssociados(vIdx).k83TipoProcesso = listaAssociados(vIdx).nroInt
                            vetListaAssociados(vIdx).k83TipoProcessoSpecified = True
                            vetListaAssociados(vIdx).ajuda = listaAssociados(vIdx).ajuda
                        Next

                    End If
                    Modulo.gSubSetaDadosSessao(ws)
                    ws.associaTipoCriterioCdv(criterioEDWS, vetListaAssociados)

            End Select

        Catch ex As Exception
            ' Wrapped like the other public methods.
            Throw New Exception("Ocorreu um erro ao associar o critério.", ex)
        Finally
            ' Also runs when the CREDENCIADO branch sent nothing, since the client was still
            ' created.
            FechaCliente(ws)
        End Try

    End Sub

    ''' <summary>
    ''' Calls the family's operation for items that are not yet associated with the criterion and
    ''' maps each one to ItemAssociativoED with descricao, nroInt and ajuda. Returns Nothing when
    ''' the reply is Nothing or empty. It also returns Nothing for CREDENCIADO when msMotCRD is
    ''' neither "L" nor "R", because that path reaches End Function without a Return.
    ''' </summary>
    Public Function listaDisponiveis(ByVal nroIntCritFisc As Integer) As ItemAssociativoED()

        Try


            Select Case miTPCreden
                Case Geral.TPCreden.HABITUALIDADE

                    Dim vetEntrada() As ItemAssociativoED
                    Dim vetListaDisponiveis() As HabServicoWS.habServicoED

                    ws = New HabServicoWS.HabServicoRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("HabServico"))
                    Modulo.gSubSetaDadosSessao(ws)
                    ' The request here is habServicoCriterioED, a different type from the
                    ' criterioFiscalizacaoHabED that associa sends to the same service.
                    criterioEDWS = New HabServicoWS.habServicoCriterioED
                    criterioEDWS.nroIntCritFiscHabSpecified = True
                    criterioEDWS.nroIntCritFiscHab = nroIntCritFisc
                    vetListaDisponiveis = ws.listaTipoServicoDisponiveis(criterioEDWS)

                    If Not vetListaDisponiveis Is Nothing Then

                        For vCont As Integer = 0 To vetListaDisponiveis.Length - 1
                            ReDim Preserve vetEntrada(vCont)
                            vetEntrada(vCont) = New ItemAssociativoED
                            ' k154Desc maps to descricao and k154CodServ to nroInt, the reverse of
                            ' what associa writes for k154CodServ.
                            vetEntrada(vCont).descricao = vetListaDisponiveis(vCont).k154Desc
                            vetEntrada(vCont).nroInt = vetListaDisponiveis(vCont).k154CodServ
                            vetEntrada(vCont).ajuda = vetListaDisponiveis(vCont).ajuda
                        Next
                        Return vetEntrada
                    Else
                        Return Nothing
                    End If

                Case Geral.TPCreden.VEICULO

                    Dim vetEntrada() As ItemAssociativoED
                    Dim vetListaDisponiveis() As TipoProcessoWS.tipoProcessoED

                    ws = New TipoProcessoWS.TipoProcessoRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("TipoProcesso"))
                    Modulo.gSubSetaDadosSessao(ws)
                    ' The vehicle list request is tipoProcessoCriterioED, not the
                    ' criterioFiscalizacaoVeiED used by associa.
                    criterioEDWS = New TipoProcessoWS.tipoProcessoCriterioED
                    criterioEDWS.nroIntCritFiscVeiSpecified = True
                    criterioEDWS.nroIntCritFiscVei = nroIntCritFisc

                    vetListaDisponiveis = ws.listaTipoProcessoDisponiveis(criterioEDWS)
                    If Not vetListaDisponiveis Is Nothing Then

                        For vCont As Integer = 0 To vetListaDisponiveis.Length - 1
                            ReDim Preserve vetEntrada(vCont)
                            vetEntrada(vCont) = New ItemAssociativoED
                            vetEntrada(vCont).descricao = vetListaDisponiveis(vCont).k83Descricao
                            vetEntrada(vCont).nroInt = vetListaDisponiveis(vCont).k83TipoProcesso
                            vetEntrada(vCont).ajuda = vetListaDisponiveis(vCont).ajuda
                        Next
                        Return vetEntrada
                    Else
                        Return Nothing
                    End If
                Case Geral.TPCreden.CREDENCIADO
                    Dim vetEntrada() As ItemAssociativoED

                    ws = New CafCriterioFiscalizacaoCrdWS.CafCriterioFiscalizacaoCrdRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("CafCriterioFiscalizacaoCrd"))
                    Modulo.gSubSetaDadosSessao(ws)
                    Select Case msMotCRD
                        Case "L"
                            Dim vetListaDisponiveis() As CafCriterioFiscalizacaoCrdWS.crdMotivoLiberacaoED

                            ' The key is assigned before its Specified flag; the order makes no
                            ' difference, since both are set before the call.
                            criterioEDWS = New CafCriterioFiscalizacaoCrdWS.crdMotivoLiberacaoCriterioED
                            criterioEDWS.nroIntCritFiscCrd = nroIntCritFisc
                            criterioEDWS.nroIntCritFiscCrdSpecified = True
                            vetListaDisponiveis = ws.listaMotivoLiberacaoDisponivel(criterioEDWS)


                            If Not vetListaDisponiveis Is Nothing Then

                                For vCont As Integer = 0 To vetListaDisponiveis.Length - 1
                                    ReDim Preserve vetEntrada(vCont)
                                    vetEntrada(vCont) = New ItemAssociativoED
                                    vetEntrada(vCont).descricao = vetListaDisponiveis(vCont).descricao
                                    vetEntrada(vCont).nroInt = vetListaDisponiveis(vCont).nroIntMotLiberacaoCrd
                                    vetEntrada(vCont).ajuda = vetListaDisponiveis(vCont).ajuda
                                Next
                                Return vetEntrada

                            Else
                                Return Nothing

                            End If
                        Case "R"
                            Dim vetListaDisponiveis() As CafCriterioFiscalizacaoCrdWS.crdMotivoRetencaoED

                            ' Retention uses its own request type, crdMotivoRetencaoCriterioED,
                            ' with the same key fields as the release request.
                            criterioEDWS = New CafCriterioFiscalizacaoCrdWS.crdMotivoRetencaoCriterioED
                            criterioEDWS.nroIntCritFiscCrd = nroIntCritFisc
                            criterioEDWS.nroIntCritFiscCrdSpecified = True

                            vetListaDisponiveis = ws.listaMotivoRetencaoDisponivel(criterioEDWS)

                            If Not vetListaDisponiveis Is Nothing Then

                                For vCont As Integer = 0 To vetListaDisponiveis.Length - 1
                                    ReDim Preserve vetEntrada(vCont)
                                    vetEntrada(vCont) = New ItemAssociativoED
                                    vetEntrada(vCont).descricao = vetListaDisponiveis(vCont).descricao
                                    vetEntrada(vCont).nroInt = vetListaDisponiveis(vCont).nroIntMotRetencaoCrd
                                    vetEntrada(vCont).ajuda = vetListaDisponiveis(vCont).ajuda
                                Next
                                Return vetEntrada
                            Else
                                Return Nothing

                            End If

                        ' Empty on purpose of the shown code: no call is made and the function
                        ' falls through to return Nothing.
                        Case Else

                    End Select

                Case Geral.TPCreden.FPT
                    Dim vetEntrada() As ItemAssociativoED
                    Dim vetListaDisponiveis() As TipoProcessoFptWS.tipoProcessoED

                    ws = New TipoProcessoFptWS.TipoProcessoFptRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("TipoProcessoFpt"))
                    Modulo.gSubSetaDadosSessao(ws)
                    criterioEDWS = New TipoProcessoFptWS.tipoProcessoCriterioFptED
                    criterioEDWS.nroIntCritFiscFptSpecified = True
                    criterioEDWS.nroIntCritFiscFpt = nroIntCritFisc
                    ' The FPT operation name ends in an uppercase FPT suffix, unlike the type
                    ' names.
                    vetListaDisponiveis = ws.listaTipoProcessoDisponiveisFPT(criterioEDWS)
                    If Not vetListaDisponiveis Is Nothing Then

                        For vCont As Integer = 0 To vetListaDisponiveis.Length - 1
                            ReDim Preserve vetEntrada(vCont)
                            vetEntrada(vCont) = New ItemAssociativoED
                            vetEntrada(vCont).descricao = vetListaDisponiveis(vCont).k83Descricao
                            vetEntrada(vCont).nroInt = vetListaDisponiveis(vCont).k83TipoProcesso
                            vetEntrada(vCont).ajuda = vetListaDisponiveis(vCont).ajuda
                        Next
                        Return vetEntrada

                    Else
                        Return Nothing

                    End If

                Case Geral.TPCreden.CDV
                    Dim vetEntrada() As ItemAssociativoED
                    Dim vetListaDisponiveis() As TipoProcessoCdvWS.tipoProcessoED

                    ws = New TipoProcessoCdvWS.TipoProcessoCdvRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("TipoProcessoCdv"))
                    Modulo.gSubSetaDadosSessao(ws)
                    criterioEDWS = New TipoProcessoCdvWS.tipoProcessoCriterioCdvED
                    criterioEDWS.nroIntCritFiscCdvSpecified = True
                    criterioEDWS.nroIntCritFiscCdv = nroIntCritFisc
                    ' CDV's operation uses a mixed-case Cdv suffix, while listaAssociados uses
                    ' uppercase CDV.
                    vetListaDisponiveis = ws.listaTipoProcessoDisponiveisCdv(criterioEDWS)
                    If Not vetListaDisponiveis Is Nothing Then

                        For vCont As Integer = 0 To vetListaDisponiveis.Length - 1
                            ReDim Preserve vetEntrada(vCont)
                            vetEntrada(vCont) = New ItemAssociativoED
                            vetEntrada(vCont).descricao = vetListaDisponiveis(vCont).k83Descricao
                            vetEntrada(vCont).nroInt = vetListaDisponiveis(vCont).k83TipoProcesso
                            vetEntrada(vCont).ajuda = vetListaDisponiveis(vCont).ajuda
                        Next
                        Return vetEntrada

                    Else
                        Return Nothing

                    End If
            End Select


        Catch ex As Exception
            ' Wrapped like the other public methods.
            Throw New Exception("Ocorreu um erro ao listar os itens disponiveis.", ex)
        Finally
            ' Runs after every Return inside the Select Case as well as after an exception.
            FechaCliente(ws)
        End Try

    End Function

    ''' <summary>
    ''' Same pattern as listaDisponiveis but for items already associated. Each family's
    ''' associated-items operation is called with the same request types, and items are mapped to
    ''' ItemAssociativoED identically. An item from either list can therefore be passed back to
    ''' associa through nroInt. Returns Nothing on a Nothing or empty reply and for CREDENCIADO
    ''' without "L" or "R".
    ''' </summary>
    Public Function listaAssociados(ByVal nroIntCritFisc As Integer) As ItemAssociativoED()

        Try

            Select Case miTPCreden
                Case Geral.TPCreden.HABITUALIDADE

                    Dim vetEntrada() As ItemAssociativoED
                    Dim vetListaAssociados() As HabServicoWS.habServicoED

                    ws = New HabServicoWS.HabServicoRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("HabServico"))
                    Modulo.gSubSetaDadosSessao(ws)
                    criterioEDWS = New HabServicoWS.habServicoCriterioED
                    criterioEDWS.nroIntCritFiscHabSpecified = True
                    criterioEDWS.nroIntCritFiscHab = nroIntCritFisc
                    ' HabServico and TipoProcesso both expose an operation named listaAssociados,
                    ' reached through the same late-bound name.
                    vetListaAssociados = ws.listaAssociados(criterioEDWS)

                    If Not vetListaAssociados Is Nothing Then

                        For vCont As Integer = 0 To vetListaAssociados.Length - 1
                            ReDim Preserve vetEntrada(vCont)
                            vetEntrada(vCont) = New ItemAssociativoED
                            vetEntrada(vCont).descricao = vetListaAssociados(vCont).k154Desc
                            vetEntrada(vCont).nroInt = vetListaAssociados(vCont).k154CodServ
                            vetEntrada(vCont).ajuda = vetListaAssociados(vCont).ajuda

                        Next
                        Return vetEntrada
                    Else
                        Return Nothing

                    End If

                Case Geral.TPCreden.VEICULO

                    Dim vetEntrada() As ItemAssociativoED
                    Dim vetListaAssociados() As TipoProcessoWS.tipoProcessoED

                    ws = New TipoProcessoWS.TipoProcessoRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("TipoProcesso"))
                    Modulo.gSubSetaDadosSessao(ws)
                    criterioEDWS = New TipoProcessoWS.tipoProcessoCriterioED
                    criterioEDWS.nroIntCritFiscVeiSpecified = True
                    criterioEDWS.nroIntCritFiscVei = nroIntCritFisc
                    vetListaAssociados = ws.listaAssociados(criterioEDWS)


                    If Not vetListaAssociados Is Nothing Then

                        For vCont As Integer = 0 To vetListaAssociados.Length - 1
                            ReDim Preserve vetEntrada(vCont)
                            vetEntrada(vCont) = New ItemAssociativoED
                            vetEntrada(vCont).descricao = vetListaAssociados(vCont).k83Descricao
                            vetEntrada(vCont).nroInt = vetListaAssociados(vCont).k83TipoProcesso
                            vetEntrada(vCont).ajuda = vetListaAssociados(vCont).ajuda
                        Next
                        Return vetEntrada
                    Else
                        Return Nothing

                    End If

                Case Geral.TPCreden.CREDENCIADO
                    Dim vetEntrada() As ItemAssociativoED

                    ws = New CafCriterioFiscalizacaoCrdWS.CafCriterioFiscalizacaoCrdRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("CafCriterioFiscalizacaoCrd"))
                    Modulo.gSubSetaDadosSessao(ws)
                    Select Case msMotCRD
                        Case "L"
                            Dim vetListaAssociados() As CafCriterioFiscalizacaoCrdWS.crdMotivoLiberacaoED

                            criterioEDWS = New CafCriterioFiscalizacaoCrdWS.crdMotivoLiberacaoCriterioED
                            criterioEDWS.nroIntCritFiscCrd = nroIntCritFisc
                            criterioEDWS.nroIntCritFiscCrdSpecified = True
                            ' Release motives use listaMotivoLiberacaoAssociado, the counterpart
                            ' of listaMotivoLiberacaoDisponivel.
                            vetListaAssociados = ws.listaMotivoLiberacaoAssociado(criterioEDWS)


                            If Not vetListaAssociados Is Nothing Then

                                For vCont As Integer = 0 To vetListaAssociados.Length - 1
                                    ReDim Preserve vetEntrada(vCont)
                                    vetEntrada(vCont) = New ItemAssociativoED
                                    vetEntrada(vCont).descricao = vetListaAssociados(vCont).descricao
                                    vetEntrada(vCont).nroInt = vetListaAssociados(vCont).nroIntMotLiberacaoCrd
                                    vetEntrada(vCont).ajuda = vetListaAssociados(vCont).ajuda
                                Next
                                Return vetEntrada
                            Else
                                Return Nothing
                            End If
                        Case "R"
                            Dim vetListaAssociados() As CafCriterioFiscalizacaoCrdWS.crdMotivoRetencaoED

                            criterioEDWS = New CafCriterioFiscalizacaoCrdWS.crdMotivoRetencaoCriterioED
                            criterioEDWS.nroIntCritFiscCrd = nroIntCritFisc
                            criterioEDWS.nroIntCritFiscCrdSpecified = True
                            ' Retention motives use listaMotivoRetencaoAssociado, the counterpart
                            ' of listaMotivoRetencaoDisponivel.
                            vetListaAssociados = ws.listaMotivoRetencaoAssociado(criterioEDWS)


                            If Not vetListaAssociados Is Nothing Then

                                For vCont As Integer = 0 To vetListaAssociados.Length - 1
                                    ReDim Preserve vetEntrada(vCont)
                                    vetEntrada(vCont) = New ItemAssociativoED
                                    vetEntrada(vCont).descricao = vetListaAssociados(vCont).descricao
                                    vetEntrada(vCont).nroInt = vetListaAssociados(vCont).nroIntMotRetencaoCrd
                                    vetEntrada(vCont).ajuda = vetListaAssociados(vCont).ajuda
                                Next
                                Return vetEntrada
                            Else
                                Return Nothing
                            End If
                        ' As in listaDisponiveis, no call is made and the function returns
                        ' Nothing.
                        Case Else

                    End Select


                Case Geral.TPCreden.FPT

                    Dim vetEntrada() As ItemAssociativoED
                    Dim vetListaAssociados() As TipoProcessoFptWS.tipoProcessoED

                    ws = New TipoProcessoFptWS.TipoProcessoFptRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("TipoProcessoFpt"))
                    Modulo.gSubSetaDadosSessao(ws)
                    criterioEDWS = New TipoProcessoFptWS.tipoProcessoCriterioFptED
                    criterioEDWS.nroIntCritFiscFptSpecified = True
                    criterioEDWS.nroIntCritFiscFpt = nroIntCritFisc
                    ' FPT uses listaAssociadosFPT, with the uppercase suffix.
                    vetListaAssociados = ws.listaAssociadosFPT(criterioEDWS)


                    If Not vetListaAssociados Is Nothing Then

                        For vCont As Integer = 0 To vetListaAssociados.Length - 1
                            ReDim Preserve vetEntrada(vCont)
                            vetEntrada(vCont) = New ItemAssociativoED
                            vetEntrada(vCont).descricao = vetListaAssociados(vCont).k83Descricao
                            vetEntrada(vCont).nroInt = vetListaAssociados(vCont).k83TipoProcesso
                            vetEntrada(vCont).ajuda = vetListaAssociados(vCont).ajuda
                        Next
                        Return vetEntrada
                    Else
                        Return Nothing
                    End If

                Case Geral.TPCreden.CDV
                    Dim vetEntrada() As ItemAssociativoED
                    Dim vetListaAssociados() As TipoProcessoCdvWS.tipoProcessoED

                    ws = New TipoProcessoCdvWS.TipoProcessoCdvRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("TipoProcessoCdv"))
                    Modulo.gSubSetaDadosSessao(ws)
                    criterioEDWS = New TipoProcessoCdvWS.tipoProcessoCriterioCdvED
                    criterioEDWS.nroIntCritFiscCdvSpecified = True
                    criterioEDWS.nroIntCritFiscCdv = nroIntCritFisc
                    ' CDV uses listaAssociadosCDV, uppercase here although its available-items
                    ' counterpart ends in Cdv.
                    vetListaAssociados = ws.listaAssociadosCDV(criterioEDWS)


                    If Not vetListaAssociados Is Nothing Then

                        For vCont As Integer = 0 To vetListaAssociados.Length - 1
                            ReDim Preserve vetEntrada(vCont)
                            vetEntrada(vCont) = New ItemAssociativoED
                            vetEntrada(vCont).descricao = vetListaAssociados(vCont).k83Descricao
                            vetEntrada(vCont).nroInt = vetListaAssociados(vCont).k83TipoProcesso
                            vetEntrada(vCont).ajuda = vetListaAssociados(vCont).ajuda
                        Next
                        Return vetEntrada
                    Else
                        Return Nothing
                    End If
            End Select

        Catch ex As Exception
            ' Wrapped like the other public methods.
            Throw New Exception("Ocorreu um erro ao listar os itens associados.", ex)
        Finally
            ' Runs after each Return inside the Select Case and after an exception.
            FechaCliente(ws)
        End Try

    End Function

End Class
