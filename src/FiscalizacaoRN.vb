''' <summary>
''' Business rules for a fiscalização. Simple reads and writes go straight to FiscalizacaoBD.
''' AtualizaFiscalizacao and EncerrarFiscalizacao open their own OleDb connection and transaction,
''' pass them to other RN classes, and commit only if no step throws. Saving first rebuilds each
''' criterion's 'Não Atende' apontamento text, then upserts destinos and mídias and stamps the
''' fiscalização. Closing turns every non-blank destino into a history row, may add an
''' encaminhamento, closes fully or partially, and records two or three PDF reports. Some lookups
''' use web services when Logado is true and the local database otherwise; the class holds no
''' fields.
''' </summary>
Public Class FiscalizacaoRN

    ''' <summary>
    ''' Reads one fiscalização through FiscalizacaoBD without any caller transaction. The
    ''' FiscalizacaoED created above is only a placeholder, which the BD result replaces. Exceptions
    ''' are rethrown to the caller.
    ''' </summary>
    Public Function ConsultaFiscalizacao(ByVal nroIntFiscalizacao As Long) As FiscalizacaoED
        Dim cafFiscalizacaoBD As New FiscalizacaoBD
        Dim cafFiscalizacaoED As New FiscalizacaoED

        Try
            cafFiscalizacaoED = cafFiscalizacaoBD.ConsultaFiscalizacao(nroIntFiscalizacao)

        Catch ex As Exception
            Throw ex
        End Try

        Return cafFiscalizacaoED
    End Function

    ''' <summary>
    ''' Same read, but on the caller's open connection and transaction, so it can run inside a unit
    ''' of work that the caller commits or rolls back. This method neither opens, commits nor closes
    ''' them.
    ''' </summary>
    Public Function ConsultaFiscalizacao(ByVal nroIntFiscalizacao As Long, ByVal conn As OleDb.OleDbConnection, _
                                         ByVal transaction As OleDb.OleDbTransaction) As FiscalizacaoED
        Dim cafFiscalizacao2BD As New FiscalizacaoBD
        Dim cafFiscalizacaoED As New FiscalizacaoED

        Try
            cafFiscalizacaoED = cafFiscalizacao2BD.ConsultaFiscalizacao(nroIntFiscalizacao, conn, transaction)
        Catch ex As Exception
            Throw ex
        End Try

        Return cafFiscalizacaoED
    End Function

    ''' <summary>
    ''' Writes the given date through the two-argument FiscalizacaoBD.AtualizaFiscalizacao and
    ''' returns its Boolean as is, with no transaction or exception wrapping here.
    ''' AtualizaFiscalizacao below uses the one-argument BD overload instead, inside a transaction.
    ''' </summary>
    Public Function AtualizaDataFiscalizacao(ByVal nroIntFiscalizacao As Long, _
                                             ByVal data As Date) As Boolean


        Dim cafFiscalizacao2BD As New FiscalizacaoBD

        Return cafFiscalizacao2BD.AtualizaFiscalizacao(nroIntFiscalizacao, data)

    End Function

    ''' <summary>
    ''' Saves an evaluation screen in one transaction. Apontamento texts from failed sub-criteria
    ''' are rebuilt first, then each item's destinos and mídias are written, then the changed
    ''' avaliações, and finally the fiscalização is stamped. itemAvaliacaoCritLista must hold at
    ''' least one element, because Item(0) supplies the fiscalização number. An empty list raises an
    ''' out-of-range error inside the Try, which rolls back and rethrows. Any write that reports
    ''' False is turned into an exception, so the method either returns True or throws.
    ''' </summary>
    Public Function AtualizaFiscalizacao(ByVal itemAvaliacaoCritLista As List(Of ItemAvaliacaoCriteriosED), ByVal lstModificada As List(Of AvaliacaoCriterioED), ByVal lstSubCritModificada As List(Of SubCritAssocCritED), ByVal lstAvaliacaoSubCritNaoAtende As List(Of AvaliacaoCriterioED), ByVal mGrupoFiscalizado As GrupoFiscalizadoED) As Boolean

        ' Declared as Integer, unlike the Long used by the other methods. It stays 0 when the
        ' first list element is Nothing, and that 0 is then what AtualizaFiscalizacao receives.
        Dim nroIntFiscalizacao As Integer

        Dim cafFiscalizacaoBD As New FiscalizacaoBD
        Dim DestinoRN As New DestinoRN
        Dim AvaliacaoRN As New AvaliacaoRN
        Dim midiaRN As New MidiaRN
        Dim houveApontamento As Boolean = False

        Dim conexao As New OleDb.OleDbConnection
        Dim transacao As OleDb.OleDbTransaction

        Dim comando As New OleDb.OleDbCommand

        Try

            ' The connection and transaction opened here are handed to DestinoRN and MidiaRN so
            ' their writes commit or roll back together. The command object only carries them and
            ' is never executed.
            conexao.ConnectionString = GetStringConexao()
            conexao.Open()

            comando.Connection = conexao

            transacao = conexao.BeginTransaction()
            comando.Transaction = transacao


            ' Runs before the transaction-bound writes. IncluiDestinoApontamentoCritAssociado
            ' receives neither conexao nor transacao, so the destinos and avaliações it writes are
            ' not part of transacao, and the Catch below does not roll them back. Item(0) is also
            ' read here, so a non-Nothing sub-criterion list combined with an empty item list
            ' fails at this point.
            If Not lstAvaliacaoSubCritNaoAtende Is Nothing Then
                IncluiDestinoApontamentoCritAssociado(lstAvaliacaoSubCritNaoAtende, itemAvaliacaoCritLista.Item(0).NroIntFiscalizacao, mGrupoFiscalizado)
            End If


            ' Each destino is upserted: VerificaExistencia on NroIntDestino decides between
            ' AtualizarDestino and IncluirDestino. A False from either throws with the item's
            ' CodClienteKgid200 in the message. That sends control to the Catch and rolls back
            ' every write made so far on transacao.
            For Each mItemAvaliacaoCrit As ItemAvaliacaoCriteriosED In itemAvaliacaoCritLista

                If mItemAvaliacaoCrit.DestinoLista IsNot Nothing Then
                    For Each mDestino As DestinoED In mItemAvaliacaoCrit.DestinoLista
                        houveApontamento = True
                        If DestinoRN.VerificaExistencia(mDestino.NroIntDestino, conexao, transacao) Then
                            If Not DestinoRN.AtualizarDestino(mDestino, conexao, transacao) Then
                                Throw New Exception("Erro ao atualizar CAFDESTINO - Credenciado: " & mItemAvaliacaoCrit.CodClienteKgid200)
                            End If
                        Else
                            If Not DestinoRN.IncluirDestino(mDestino, conexao, transacao) Then
                                Throw New Exception("Erro ao incluir CAFDESTINO - Credenciado: " & mItemAvaliacaoCrit.CodClienteKgid200)
                            End If
                        End If
                    Next
                End If

                ' Mídias are insert-only. A file already recorded under the same CaminhoArquivo
                ' and NomeArquivo is skipped without error, and existing rows are never updated.
                ' Example: an item re-sent with a mídia saved earlier inserts nothing for that
                ' mídia.
                If Not mItemAvaliacaoCrit.MidiaLista Is Nothing Then
                    For Each mMidia As MidiaED In mItemAvaliacaoCrit.MidiaLista
                        houveApontamento = True
                        If Not midiaRN.VerificaExistencia(mMidia.CaminhoArquivo, mMidia.NomeArquivo, conexao, transacao) Then
                            If Not midiaRN.IncluirMidia(mMidia, conexao, transacao) Then
                                Throw New Exception("Erro ao incluir CAFIMAGEM - Credenciado: " & mItemAvaliacaoCrit.CodClienteKgid200)
                            End If
                        End If
                    Next
                End If
            Next

            ' Changed avaliações are written only when the list is non-empty. AtualizaAvaliacao is
            ' called without conexao or transacao, but a False from it still throws and rolls back
            ' the destinos and mídias written above.
            If Not lstModificada Is Nothing Then

                If lstModificada.Count > 0 Then
                    If Not AvaliacaoRN.AtualizaAvaliacao(lstModificada) Then
                        Throw New Exception("Erro ao atualizar CAFAVALIACAO")
                    End If
                End If

            End If

            ' Same rule for sub-criterion avaliações, through AtualizaAvaliacaoSubCrit. Both
            ' failures use the same CAFAVALIACAO message, so the text alone does not tell which
            ' list failed.
            If Not lstSubCritModificada Is Nothing Then

                If lstSubCritModificada.Count > 0 Then
                    If Not AvaliacaoRN.AtualizaAvaliacaoSubCrit(lstSubCritModificada) Then
                        Throw New Exception("Erro ao atualizar CAFAVALIACAO")
                    End If
                End If

            End If


            ' Guards against a Nothing first element but not against an empty list. The
            ' fiscalização number used for stamping comes only from this first item.
            If Not itemAvaliacaoCritLista.Item(0) Is Nothing Then
                nroIntFiscalizacao = itemAvaliacaoCritLista.Item(0).NroIntFiscalizacao
            End If

            ' The fiscalização is stamped at most once, and only when something changed. The
            ' sub-criterion list is checked only in the Else branch of a non-Nothing
            ' lstModificada, so the cases are: lstModificada with 2 items stamps; lstModificada
            ' empty and lstSubCritModificada with 3 items stamps; lstModificada Nothing skips
            ' stamping whatever lstSubCritModificada holds.
            If Not lstModificada Is Nothing Then

                If lstModificada.Count > 0 Then
                    If Not cafFiscalizacaoBD.AtualizaFiscalizacao(nroIntFiscalizacao) Then
                        Throw New Exception("Erro ao atualizar CAFFISCALIZACAO")
                    End If
                Else
                    If Not lstSubCritModificada Is Nothing Then
                        If lstSubCritModificada.Count > 0 Then
                            If Not cafFiscalizacaoBD.AtualizaFiscalizacao(nroIntFiscalizacao) Then
                                Throw New Exception("Erro ao atualizar CAFFISCALIZACAO")
                            End If
                        End If
                    End If
                End If

            End If

        Catch ex As Exception
            ' transacao is still Nothing when setting the connection string, Open or
            ' BeginTransaction failed, so Rollback is attempted only once a transaction exists.
            ' The connection is closed before rethrowing.
            If Not transacao Is Nothing Then
                transacao.Rollback()
            End If

            conexao.Close()
            ' The rethrown exception carries only the original message, not its type, stack or
            ' inner exception, so callers see a plain Exception whatever failed.
            Throw New Exception(ex.Message)
        End Try

        Try
            ' Commit sits outside the first Try, so a commit failure is not rolled back or
            ' rewrapped here. It propagates as is, and Finally still closes the connection.
            transacao.Commit()
        Finally
            conexao.Close()
        End Try

        ' Reached only after a successful commit. Every failure above leaves by exception, so
        ' False is never returned.
        Return True
    End Function

    ''' <summary>
    ''' Rebuilds the apontamento destino of each criterion that has associated sub-criteria. For
    ''' each criterion it builds a prefix '&lt;group&gt; - RENACH: &lt;DescItem&gt;: ' or
    ''' '&lt;group&gt; - Processo: &lt;DescItem&gt;: ', then appends 'Não Atende
    ''' &lt;description&gt;. ' for every sub-criterion with result 2. That text is merged into the
    ''' criterion's destino, whose Descricao is a list of such messages, each ending in '/'. The
    ''' destino is created, rewritten or deleted as needed, and the avaliação is then set to result
    ''' 1 or 2 with grade 0.
    ''' </summary>
    Private Sub IncluiDestinoApontamentoCritAssociado(ByVal lstAvaliacaoSubCritNaoAtende As List(Of AvaliacaoCriterioED), ByVal nroIntFiscalizacao As Integer, ByVal mGrupoFiscalizado As GrupoFiscalizadoED)

        ' Holds the prefix for the current criterion. It is assigned only on the first
        ' sub-criterion pass and is what the segments of the stored description are matched
        ' against.
        Dim mensagem As String

        Dim destinoRN As New DestinoRN
        Dim avaliacaoRN As New AvaliacaoRN

        ' Ensures the prefix is built once per criterion. It is set back to True after each
        ' criterion's sub-criterion loop so the next criterion builds its own prefix.
        Dim primeiraVez As Boolean = True

        Try

            For Each mAvaliacaoSubCritNaoAtende As AvaliacaoCriterioED In lstAvaliacaoSubCritNaoAtende

                If Not mAvaliacaoSubCritNaoAtende.SubCritAssocCritLista Is Nothing Then

                    If mAvaliacaoSubCritNaoAtende.SubCritAssocCritLista.Count > 0 Then

                        Dim mDestino As New DestinoED

                        Dim mensagemAtual As String = ""
                        Dim lstSubCritAssocCrit As New List(Of SubCritAssocCritED)
                        Dim nroIntAvaliacao As Integer
                        For Each mSubCritAssocCrit As SubCritAssocCritED In mAvaliacaoSubCritNaoAtende.SubCritAssocCritLista
                            ' The label depends on whether CriterioFiscHab is set: 'RENACH' when
                            ' it is, 'Processo' otherwise.
                            If primeiraVez Then
                                If Not mAvaliacaoSubCritNaoAtende.CriterioFiscHab Is Nothing Then
                                    mensagem = mGrupoFiscalizado.NomeGrupoFiscalizado & " - RENACH: " & mAvaliacaoSubCritNaoAtende.DescItem & ": "
                                Else
                                    mensagem = mGrupoFiscalizado.NomeGrupoFiscalizado & " - Processo: " & mAvaliacaoSubCritNaoAtende.DescItem & ": "
                                End If
                                mensagemAtual = mensagem
                                primeiraVez = False
                            End If
                            ' Only sub-criteria with result 2 add text. Example: group 'Sala',
                            ' DescItem 'Item A', and sub-criteria 'X' (result 2), 'Y' (result 1)
                            ' and 'Z' (result 2) give 'Sala - Processo: Item A: Não Atende X. Não
                            ' Atende Z. '. If no sub-criterion has result 2, mensagemAtual stays
                            ' equal to mensagem, which the code below reads as no failures.
                            If mSubCritAssocCrit.NroIntTipoResultado = 2 Then
                                lstSubCritAssocCrit.Add(mSubCritAssocCrit)
                                mensagemAtual += "Não Atende " & mSubCritAssocCrit.SubCriterioFisc.Descricao & ". "
                            End If
                        Next

                        primeiraVez = True

                        ' The first sub-criterion's NroIntCriterioFixo stands for the whole
                        ' criterion. Together with the fiscalização number, it locates the
                        ' avaliação whose apontamento is rebuilt.
                        nroIntAvaliacao = avaliacaoRN.ConsultaAvaliacaoCritFiscCreden(mAvaliacaoSubCritNaoAtende.SubCritAssocCritLista(0).SubCriterioFisc.NroIntCriterioFixo, nroIntFiscalizacao)

                        mDestino = destinoRN.ConsultaDestinoApontamento(nroIntAvaliacao)

                        ' A positive NroIntAvaliacao on the returned destino is taken to mean that
                        ' an apontamento already exists for this avaliação.
                        If mDestino.NroIntAvaliacao > 0 Then

                            Dim mensagemFinal As String = ""
                            ' The description is split on '/', and every segment that does not
                            ' start with this criterion's prefix is kept with its '/' re-added.
                            ' The final element is always dropped, which discards the empty text
                            ' after the trailing '/'. Example: Descricao 'P1: Não Atende X. /P2:
                            ' Não Atende Y. /' with prefix 'P1: ' splits into three parts. 'P1...'
                            ' is skipped, 'P2...' is kept and '' is dropped, giving 'P2: Não
                            ' Atende Y. /'.
                            Dim listaMensagemTratamento() As String = mDestino.Descricao.Split("/")

                            Dim houvePendencia As Boolean = False
                            Dim i As Integer = 0

                            For i = 0 To listaMensagemTratamento.Length - 1
                                If listaMensagemTratamento(i).StartsWith(mensagem) Then
                                    Continue For
                                Else
                                    If Not i = listaMensagemTratamento.Length - 1 Then
                                        mensagemFinal &= listaMensagemTratamento(i) & "/"
                                    End If
                                End If
                            Next

                            ' No sub-criterion failed this time, so this criterion's segment is
                            ' only removed. If nothing else remains (empty, or a lone '/'), the
                            ' destino is deleted and Descricao is blanked so the avaliação below
                            ' gets result 1. Otherwise the shortened text is saved, but only if it
                            ' differs from what was stored.
                            If mensagemAtual.Equals(mensagem) Then

                                If mensagemFinal.Equals("") Or mensagemFinal.Equals("/") Then
                                    destinoRN.ExcluirDestino(mDestino)
                                    mDestino.Descricao = ""
                                Else
                                    If Not mensagemFinal.Equals(mDestino.Descricao) Then
                                        mDestino.Descricao = mensagemFinal
                                        destinoRN.AtualizarDestino(mDestino)
                                    End If
                                End If
                            Else
                                ' Failures exist, so this criterion's new message, closed with
                                ' '/', goes after the remaining segments; a rewritten criterion
                                ' therefore moves to the end of the list. Example: 'P1: Não Atende
                                ' X. /P2: Não Atende Y. /' with new P1 text 'P1: Não Atende Z. '
                                ' becomes 'P2: Não Atende Y. /P1: Não Atende Z. /'.
                                mensagemAtual &= "/"
                                mensagemFinal &= mensagemAtual
                                mDestino.Descricao = mensagemFinal
                                destinoRN.AtualizarDestino(mDestino)
                            End If

                        Else
                            ' No destino exists yet, so one is created only when there are
                            ' failures. It gets the next internal number from ObtemProxNroInt, the
                            ' avaliação found above, CodGddTipoDestino 2 and the message closed
                            ' with '/'. With no failures, nothing is written.
                            If Not mensagemAtual.Equals(mensagem) Then
                                mDestino.NroIntDestino = destinoRN.ObtemProxNroInt()
                                mDestino.NroIntAvaliacao = nroIntAvaliacao
                                mensagemAtual = mensagemAtual & "/"
                                mDestino.Descricao = mensagemAtual
                                mDestino.CodGddTipoDestino = 2
                                destinoRN.IncluirDestino(mDestino)
                            End If
                        End If


                        ' The avaliação's result follows the destino text: Nothing or empty gives
                        ' result 1, and any text gives result 2. NroIntTipoGrau is always set to
                        ' 0, which clears any grade.
                        Dim avaliacao As New AvaliacaoED
                        avaliacao.NroIntAvaliacao = nroIntAvaliacao
                        If mDestino.Descricao Is Nothing Then
                            avaliacao.NroIntTipoResultado = 1
                        Else
                            If mDestino.Descricao.Equals("") Then
                                avaliacao.NroIntTipoResultado = 1
                            Else
                                avaliacao.NroIntTipoResultado = 2
                            End If
                        End If
                        avaliacao.NroIntTipoGrau = 0
                        avaliacaoRN.AtualizaAvaliacao(avaliacao)

                    End If

                End If
            Next

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Web-service counterpart of IncluiDestinoApontamentoCritAssociado. Message building and the
    ''' '/' segment merge are the same, but the destino is read through the
    ''' CriterioFiscalizacaoCredenciado service and written through the FiscalizacaoOnline service.
    ''' Every write uses the coordinator call when PossuiPerm grants 'PFC', otherwise the fiscal
    ''' call when it grants 'PFF'; with neither, nothing is written. The avaliação update also sends
    ''' the current ctrDthAtu read from the Fiscalizacao service.
    ''' </summary>
    Public Sub IncluiDestinoApontamentoCritAssociadoON(ByVal lstAvaliacaoSubCritNaoAtende As List(Of AvaliacaoCriterioED), ByVal nroIntFiscalizacao As Integer, ByVal mGrupoFiscalizado As GrupoFiscalizadoED)

        ' Single-slot array used for the list-based delete call. ReDim Preserve below creates it
        ' on first use.
        Dim listaDestino() As FiscalizacaoOnlineWS.destinoED
        Dim mensagem As String

        Dim primeiraVez As Boolean = True
        ' One request object serves every criterion. Its fiscalização and criterion numbers, and
        ' their Specified flags, are overwritten on each pass.
        Dim criterioFiscalizacaoCredenciado As CriterioFiscalizacaoCredenciadoWS.criterioFiscalizacaoCredenciadoED

        Try

            ' Both clients are created once, reused for every criterion, and given session data by
            ' gSubSetaDadosSessao before any call.
            Dim CriterioFiscalizacaoCredenciadoRN = New CriterioFiscalizacaoCredenciadoWS.CriterioFiscalizacaoCredenciadoRNImplClient(PRCAFLIB.CCafGen.GetBind, PRCAFLIB.CCafGen.GetEndpointAddress("CriterioFiscalizacaoCredenciado"))
            Dim FiscalizacaoOnlineRN = New FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("FiscalizacaoOnline"))
            PRCAFLIB.CCafGen.gSubSetaDadosSessao(FiscalizacaoOnlineRN)
            PRCAFLIB.CCafGen.gSubSetaDadosSessao(CriterioFiscalizacaoCredenciadoRN)

            criterioFiscalizacaoCredenciado = New CriterioFiscalizacaoCredenciadoWS.criterioFiscalizacaoCredenciadoED

            For Each mAvaliacaoSubCritNaoAtende As AvaliacaoCriterioED In lstAvaliacaoSubCritNaoAtende

                If Not mAvaliacaoSubCritNaoAtende.SubCritAssocCritLista Is Nothing Then

                    If mAvaliacaoSubCritNaoAtende.SubCritAssocCritLista.Count > 0 Then

                        Dim mensagemAtual As String = ""
                        Dim lstSubCritAssocCrit As New List(Of SubCritAssocCritED)
                        Dim nroIntAvaliacao As Integer
                        For Each mSubCritAssocCrit As SubCritAssocCritED In mAvaliacaoSubCritNaoAtende.SubCritAssocCritLista
                            If primeiraVez Then
                                If Not mAvaliacaoSubCritNaoAtende.CriterioFiscHab Is Nothing Then
                                    mensagem = mGrupoFiscalizado.NomeGrupoFiscalizado & " - RENACH: " & mAvaliacaoSubCritNaoAtende.DescItem & ": "
                                Else
                                    mensagem = mGrupoFiscalizado.NomeGrupoFiscalizado & " - Processo: " & mAvaliacaoSubCritNaoAtende.DescItem & ": "
                                End If
                                mensagemAtual = mensagem
                                primeiraVez = False
                            End If
                            If mSubCritAssocCrit.NroIntTipoResultado = 2 Then
                                lstSubCritAssocCrit.Add(mSubCritAssocCrit)
                                mensagemAtual += "Não Atende " & mSubCritAssocCrit.SubCriterioFisc.Descricao & ". "
                            End If
                        Next

                        primeiraVez = True

                        ' The Specified flags are set to True so the numeric fields are serialized
                        ' into the request rather than omitted.
                        criterioFiscalizacaoCredenciado.nroIntFiscalizacao = nroIntFiscalizacao
                        criterioFiscalizacaoCredenciado.nroIntFiscalizacaoSpecified = True
                        criterioFiscalizacaoCredenciado.nroIntCritFiscCreden = mAvaliacaoSubCritNaoAtende.SubCritAssocCritLista(0).SubCriterioFisc.NroIntCriterioFixo
                        criterioFiscalizacaoCredenciado.nroIntCritFiscCredenSpecified = True

                        Dim mDestinoCheck = New CriterioFiscalizacaoCredenciadoWS.destinoED()

                        ' Asks for the destino of type APONTAMENTO tied to this criterion and
                        ' fiscalização. The reply is a CriterioFiscalizacaoCredenciadoWS type, so
                        ' ClonarObjeto carries its values into a FiscalizacaoOnlineWS.destinoED,
                        ' the type the write calls accept.
                        mDestinoCheck = CriterioFiscalizacaoCredenciadoRN.consultaDestinoPorTipo(criterioFiscalizacaoCredenciado, CriterioFiscalizacaoCredenciadoWS.codGddTipoDestinoEnum.APONTAMENTO)

                        Dim mDestino As New FiscalizacaoOnlineWS.destinoED
                        PRD1LibNET.CFunGen.ClonarObjeto(mDestino, mDestinoCheck)

                        If mDestino IsNot Nothing Then

                            ' nroIntDestino 0 means no apontamento exists yet, and one is created
                            ' only when there are failures. Only the description and type are set
                            ' here; the remaining fields come from the cloned lookup result.
                            If mDestino.nroIntDestino = 0 Then

                                If Not mensagemAtual.Equals(mensagem) Then
                                    mensagemAtual = mensagemAtual & "/"
                                    mDestino.codGddTipoDestino = 2
                                    mDestino.codGddTipoDestinoSpecified = True
                                    mDestino.descricao = mensagemAtual
                                    mDestino.codGddTipoDestino = 2

                                    ' 'PFC' is checked first, so a user holding both permissions
                                    ' always goes through the coordinator call.
                                    If Modulo.PossuiPerm("CAF", "FISCALIZACAO", "PFC") Then
                                        FiscalizacaoOnlineRN.incluiDestinoCoordenador(mDestino)
                                    ElseIf Modulo.PossuiPerm("CAF", "FISCALIZACAO", "PFF") Then
                                        FiscalizacaoOnlineRN.incluiDestinoFiscal(mDestino)
                                    End If

                                End If
                            ElseIf mDestino.nroIntDestino > 0 Then

                                Dim mensagemFinal As String = ""
                                ' Same segment merge as the local version: segments starting with
                                ' this criterion's prefix are dropped, the last split element is
                                ' dropped, and the rest keep a trailing '/'.
                                Dim listaMensagemTratamento() As String = mDestino.descricao.Split("/")

                                Dim houvePendencia As Boolean = False
                                Dim i As Integer = 0

                                For i = 0 To listaMensagemTratamento.Length - 1
                                    If listaMensagemTratamento(i).StartsWith(mensagem) Then
                                        Continue For
                                    Else
                                        If Not i = listaMensagemTratamento.Length - 1 Then
                                            mensagemFinal &= listaMensagemTratamento(i) & "/"
                                        End If
                                    End If
                                Next

                                ' Sizes listaDestino to exactly one element, which holds this
                                ' destino for the list-based delete below.
                                ReDim Preserve listaDestino(0)

                                listaDestino(0) = mDestino

                                ' No failures now. The destino is deleted when nothing else
                                ' remains; otherwise the shortened text is saved if it changed.
                                ' Blanking descricao makes the avaliação below get result 1.
                                If mensagemAtual.Equals(mensagem) Then

                                    If mensagemFinal.Equals("") Or mensagemFinal.Equals("/") Then
                                        If Modulo.PossuiPerm("CAF", "FISCALIZACAO", "PFC") Then
                                            FiscalizacaoOnlineRN.excluiListaDestinoCoordenador(listaDestino)
                                        ElseIf Modulo.PossuiPerm("CAF", "FISCALIZACAO", "PFF") Then
                                            FiscalizacaoOnlineRN.excluiListaDestinoFiscal(listaDestino)
                                        End If
                                        mDestino.descricao = ""
                                    Else
                                        If Not mensagemFinal.Equals(mDestino.descricao) Then
                                            mDestino.descricao = mensagemFinal
                                            If Modulo.PossuiPerm("CAF", "FISCALIZACAO", "PFC") Then
                                                FiscalizacaoOnlineRN.alteraDestinoCoordenador(mDestino)
                                            ElseIf Modulo.PossuiPerm("CAF", "FISCALIZACAO", "PFF") Then
                                                FiscalizacaoOnlineRN.alteraDestinoFiscal(mDestino)
                                            End If
                                        End If
                                    End If
                                Else
                                    ' Failures exist, so the fresh message is appended after the
                                    ' surviving segments and the destino is updated.
                                    mensagemAtual &= "/"
                                    mensagemFinal &= mensagemAtual
                                    mDestino.descricao = mensagemFinal
                                    If Modulo.PossuiPerm("CAF", "FISCALIZACAO", "PFC") Then
                                        FiscalizacaoOnlineRN.alteraDestinoCoordenador(mDestino)
                                    ElseIf Modulo.PossuiPerm("CAF", "FISCALIZACAO", "PFF") Then
                                        FiscalizacaoOnlineRN.alteraDestinoFiscal(mDestino)
                                    End If
                                End If

                            End If

                            ' The avaliação is updated on every pass that reaches this point,
                            ' including when no destino existed and none was created. Its number
                            ' comes from the lookup result.
                            Dim avaliacao As New FiscalizacaoOnlineWS.avaliacaoED
                            avaliacao.nroIntAvaliacao = mDestinoCheck.nroIntAvaliacao
                            avaliacao.nroIntAvaliacaoSpecified = True

                            ' A new Fiscalizacao client is created for each criterion to list the
                            ' fiscalização's avaliações. The matching avaliação supplies
                            ' ctrDthAtu. If the list is Nothing or has no match, dthAtu keeps the
                            ' default Date value, and that value is sent.
                            Dim fiscalizacaoWS As PRCAFLIB.FiscalizacaoWS.FiscalizacaoRNImplClient = New PRCAFLIB.FiscalizacaoWS.FiscalizacaoRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("Fiscalizacao"))
                            Modulo.gSubSetaDadosSessao(fiscalizacaoWS)
                            Dim mFiscalizacao As PRCAFLIB.FiscalizacaoWS.fiscalizacaoED
                            mFiscalizacao = New PRCAFLIB.FiscalizacaoWS.fiscalizacaoED
                            mFiscalizacao.nroIntFiscalizacao = nroIntFiscalizacao
                            mFiscalizacao.nroIntFiscalizacaoSpecified = True

                            Dim mListaAvaliacao As PRCAFLIB.FiscalizacaoWS.avaliacaoED() = fiscalizacaoWS.listaAvaliacoes(mFiscalizacao)
                            Dim mAvaliacaoAtual As PRCAFLIB.FiscalizacaoWS.avaliacaoED
                            Dim dthAtu As Date

                            If mListaAvaliacao IsNot Nothing Then
                                For Each mAvaliacaoAtual In mListaAvaliacao
                                    If mAvaliacaoAtual.nroIntAvaliacao = mDestinoCheck.nroIntAvaliacao Then
                                        dthAtu = mAvaliacaoAtual.controlePropriedades.ctrDthAtu
                                        Exit For
                                    End If
                                Next
                            End If

                            avaliacao.controlePropriedades = New FiscalizacaoOnlineWS.controlePropriedades
                            avaliacao.controlePropriedades.ctrDthAtu = dthAtu
                            avaliacao.controlePropriedades.ctrDthAtuSpecified = True

                            ' Result 1 when the destino has no text, 2 otherwise. No grade is set
                            ' in this version.
                            If mDestino.descricao Is Nothing Then
                                avaliacao.nroIntTipoResultado = 1
                                avaliacao.nroIntTipoResultadoSpecified = True
                            Else
                                If mDestino.descricao.Equals("") Then
                                    avaliacao.nroIntTipoResultado = 1
                                    avaliacao.nroIntTipoResultadoSpecified = True
                                Else
                                    avaliacao.nroIntTipoResultado = 2
                                    avaliacao.nroIntTipoResultadoSpecified = True
                                End If
                            End If

                            ' listaAvaliacao(0) declares one slot, so Length - 1 is 0 and the
                            ' avaliação fills that slot.
                            Dim listaAvaliacao(0) As FiscalizacaoOnlineWS.avaliacaoED
                            listaAvaliacao(listaAvaliacao.Length - 1) = avaliacao

                            If Modulo.PossuiPerm("CAF", "FISCALIZACAO", "PFC") Then
                                FiscalizacaoOnlineRN.alteraListaTipoGrauTipoResultadoCoordenador(listaAvaliacao)
                            ElseIf Modulo.PossuiPerm("CAF", "FISCALIZACAO", "PFF") Then
                                FiscalizacaoOnlineRN.alteraListaTipoGrauTipoResultadoFiscal(listaAvaliacao)
                            End If

                        End If

                    End If

                End If
            Next

        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    ''' <summary>
    ''' Pass-through to FiscalizacaoBD, filtered by the search criteria and the fiscal's number. The
    ''' list created first is replaced by the BD result, and exceptions are not wrapped.
    ''' </summary>
    Public Function ListaFiscalizacoes(ByVal listaCriterios As List(Of CriteriosBusca), ByVal nroIntFiscal As Integer) As List(Of FiscalizacaoED)
        Dim lista As New List(Of FiscalizacaoED)
        Dim cafFiscalizacaoBD As New FiscalizacaoBD

        lista = cafFiscalizacaoBD.ListaFiscalizacoes(listaCriterios, nroIntFiscal)

        Return lista
    End Function

    ''' <summary>
    ''' Same search without the fiscal filter.
    ''' </summary>
    Public Function ListaFiscalizacoes(ByVal listaCriterios As List(Of CriteriosBusca)) As List(Of FiscalizacaoED)
        Dim lista As New List(Of FiscalizacaoED)
        Dim cafFiscalizacaoBD As New FiscalizacaoBD

        lista = cafFiscalizacaoBD.ListaFiscalizacoes(listaCriterios)

        Return lista
    End Function

    ''' <summary>
    ''' Returns the BD's answer on whether the fiscalização exists; the If only restates that
    ''' Boolean.
    ''' </summary>
    Public Function VerificaExistencia(ByVal nroIntFiscalizacao As Long) As Boolean
        Dim CafFiscalizacaoBD As New FiscalizacaoBD

        Try
            If CafFiscalizacaoBD.VerificaExistencia(nroIntFiscalizacao) Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' A False from the BD becomes an exception naming the fiscalização number, so the method
    ''' either returns True or throws.
    ''' </summary>
    Public Function CancelarFiscalizacao(ByVal nroIntFiscalizacao As Long) As Boolean
        Dim cafFiscalizacaoBD As New FiscalizacaoBD

        Try
            If Not cafFiscalizacaoBD.CancelarFiscalizacao(nroIntFiscalizacao) Then
                Throw New Exception("Erro ao cancelar CAFFISCALIZACAO - " & nroIntFiscalizacao.ToString())
            End If
        Catch ex As Exception
            Throw ex
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Closes a fiscalização in one transaction. It reads the fiscalização, updates the responsible
    ''' professional and presence flag, and walks every group, item, criterion evaluation and
    ''' destino to write history rows. It then inactivates avisos, optionally adds an
    ''' encaminhamento, and closes the fiscalização fully or partially. Finally it generates and
    ''' records the procedure report, the detailed report and, when a type 3 destino was found, the
    ''' possible-infractions report. The Catch rolls back and rethrows with the original as inner
    ''' exception.
    ''' </summary>
    Public Function EncerrarFiscalizacao(ByVal nroIntFiscalizacao As Long, ByVal nomeResponsavel As String, ByVal funcaoResponsavel As String, ByVal nroIntProfisVincDesv As Integer, ByVal respPresente As Char, ByVal tipoEncaminhamento As Integer, ByVal obsEncaminhamento As Integer) As Boolean
        Dim cafFiscalizacaoBD As New FiscalizacaoBD
        ' A second FiscalizacaoRN is used only for the initial read, which runs on its own
        ' connection rather than on transacao.
        Dim cafFiscalizacaoRN As New FiscalizacaoRN
        Dim grupoFiscalizadoRN As New GrupoFiscalizadoRN
        Dim itemFiscalizadoRN As New ItemFiscalizadoRN
        Dim histFiscalizacaoRN As New HistoricoFiscalizacaoRN
        Dim cafFiscalizacaoPdfRN As New FiscalizacaoPdfRN
        Dim cafAvaliacao As New AvaliacaoRN
        Dim cafDestinoRN As New DestinoRN
        Dim profisVincDesvincRN As New ProfisVincDesvincRN
        Dim cafFiscalizacaoED As New FiscalizacaoED
        Dim lisExpedienteED As New List(Of ExpedienteED)
        Dim cafExpedienteRN As New ExpedienteRN
        Dim cafDadosCredenciadoRN As New DadosCredenciadoRN

        Dim comando As New OleDb.OleDbCommand
        Dim conexao As New OleDb.OleDbConnection
        Dim transacao As OleDb.OleDbTransaction

        ' Set when any history row comes from a destino of type 3. It decides whether the third
        ' report is generated.
        Dim temPossivelInfracao As Boolean = False
        Dim msgRetorno As String = String.Empty

        Try
            conexao.ConnectionString = GetStringConexao()
            conexao.Open()
            comando.Connection = conexao

            transacao = conexao.BeginTransaction
            comando.Transaction = transacao

            ' Set when any avaliação has result 5, which VerificaPreenchimentoCampos marks as
            ' 'suspenso'. It selects EncerrarParcialFiscalizacao instead of EncerrarFiscalizacao.
            Dim encerraParcial As Boolean = False
            Dim temExpFiscReboque As Boolean = False
            Dim temExpProcInt As Boolean = False

            cafFiscalizacaoED = cafFiscalizacaoRN.ConsultaFiscalizacao(nroIntFiscalizacao)

            ' tem reboque ?
            If cafFiscalizacaoED.CodGddTipoFiscaliz = 2 Then
                ' Applies only to type 2 fiscalizações, and only the first expediente's type is
                ' inspected: 1 sets temExpFiscReboque, and 2 sets temExpProcInt, which later
                ' enables inactivating avisos. An empty or Nothing list leaves both False.
                lisExpedienteED = cafExpedienteRN.BuscaExpedientesDaFiscalizacao(CInt(nroIntFiscalizacao))

                If Not lisExpedienteED Is Nothing Then

                    If lisExpedienteED.Count > 0 Then

                        If lisExpedienteED(0).CodGddTpExpediente = 1 Then
                            temExpFiscReboque = True

                        ElseIf lisExpedienteED(0).CodGddTpExpediente = 2 Then
                            temExpProcInt = True

                        End If

                    End If

                End If

            End If

            ' ATUALIZA O PROFISSIONAL RESPONSÁVEL
            If Not profisVincDesvincRN.AtualizarProfissionalResponsavel(nroIntProfisVincDesv, conexao, transacao) Then
                Throw New Exception("Erro ao atualizar CAFPROFISVINCDESVINC - " & nroIntFiscalizacao.ToString())
            End If

            ' Both the professional update and the presence flag take conexao and transacao, so
            ' any later failure rolls them back.
            If Not cafDadosCredenciadoRN.AtualizaCampoResponsavelPresente(nroIntFiscalizacao, respPresente, conexao, transacao) Then
                Throw New Exception("Erro ao atualizar CAFDADOSCREDENCIADO - " & nroIntFiscalizacao.ToString())
            End If

            ' CONSULTA LISTA DE TODOS OS GRUPOS DA FISCALIZACAO PARA PODER PEGAR O RESULTADO DE TODOS
            Dim listaGrupos As New List(Of GrupoFiscalizadoED)
            Dim grupoED As New GrupoFiscalizadoED
            ' The walk covers every group of the fiscalização, so both the partial-close flag and
            ' the history reflect the whole fiscalização.
            listaGrupos = grupoFiscalizadoRN.BuscaTodosGrupos(nroIntFiscalizacao)
            For Each grupoED In listaGrupos
                Dim listaItens As New List(Of ItemFiscalizadoED)
                Dim itemFiscaED As New ItemFiscalizadoED
                Dim listaItemAvalCrit As New List(Of ItemAvaliacaoCriteriosED)
                listaItens = itemFiscalizadoRN.Lista(grupoED.NroIntGrupoFiscalizado)

                For Each itemFiscaED In listaItens

                    listaItemAvalCrit = itemFiscalizadoRN.BuscaAvaliacaoCriterios(itemFiscaED.NroItemFiscalizado, nroIntFiscalizacao)

                    For Each itemAvalCrit As ItemAvaliacaoCriteriosED In listaItemAvalCrit
                        For Each avalCrit As AvaliacaoCriterioED In itemAvalCrit.AvaliacaoCriterio

                            ' Checked before the destinos are read, so a suspended avaliação
                            ' switches to a partial close even when it has no destinos.
                            If avalCrit.Avaliacao.NroIntTipoResultado = 5 Then
                                encerraParcial = True
                            End If

                            Dim listaDestino As New List(Of DestinoED)
                            Dim destinoED As New DestinoED

                            ' Lista may return Nothing; it is replaced with an empty list so the
                            ' loop below simply does nothing.
                            listaDestino = cafDestinoRN.Lista(avalCrit.Avaliacao.NroIntAvaliacao)

                            If listaDestino Is Nothing Then
                                listaDestino = New List(Of DestinoED)
                            End If

                            Dim nroIntHist As Integer
                            For Each destinoED In listaDestino

                                nroIntHist = Nothing

                                ' GERAR HISTÓRICO DE FISCALIZAÇÃO

                                Dim historicoED As New HistoricoFiscalizacaoED

                                ' Only destinos with a non-blank description become history rows.
                                ' And evaluates both sides, but Trim of Nothing yields an empty
                                ' string, so a Nothing description is skipped without error.
                                If Not IsNothing(destinoED.Descricao) And Not Trim(destinoED.Descricao) = "" Then
                                    ' Each row gets its own next number before insertion. This
                                    ' lookup, and the group and item lookups below, are made
                                    ' without the transaction.
                                    nroIntHist = histFiscalizacaoRN.ObtemProxNroInt()
                                    historicoED.NroIntHistoricoFisc = nroIntHist
                                    historicoED.Descricao = destinoED.Descricao
                                    historicoED.CodGddTipoDestino = destinoED.CodGddTipoDestino
                                    historicoED.NroIntAvaliacao = destinoED.NroIntAvaliacao
                                    historicoED.NroIntGrupoFiscalizado = itemAvalCrit.ItemFiscalizado.NroIntGrupoFiscalizado
                                    historicoED.NroIntItemFiscalizado = itemAvalCrit.ItemFiscalizado.NroItemFiscalizado
                                    historicoED.NroIntFiscalizacao = itemAvalCrit.NroIntFiscalizacao

                                    If destinoED.CodGddTipoDestino = 3 Then
                                        temPossivelInfracao = True
                                    End If

                                    Dim grupoFiscalizadoED As New GrupoFiscalizadoED
                                    grupoFiscalizadoED = grupoFiscalizadoRN.ConsultaGrupo(itemAvalCrit.ItemFiscalizado.NroIntGrupoFiscalizado)
                                    historicoED.DescricaoNomeGrupo = grupoFiscalizadoED.NomeGrupoFiscalizado
                                    Dim itemFiscED As New ItemFiscalizadoED
                                    Dim itemFiscRN As New ItemFiscalizadoRN
                                    itemFiscED = itemFiscRN.Consulta(itemAvalCrit.ItemFiscalizado.NroItemFiscalizado)
                                    historicoED.DescricaoItemFisc = itemFiscED.Descricao

                                    ' The evaluation text prefers the grade description when a
                                    ' grade is set, then the result description. Failing both, it
                                    ' uses the TIPO_AVALIACAO domain text when CodGddTipoAvaliacao
                                    ' is 3; otherwise DescricaoAvaliacao is left unset.
                                    If avalCrit.Avaliacao.NroIntTipoGrau > 0 Then
                                        Dim tipoGrauED As New TipoGrauED
                                        Dim tipoGrauRN As New TipoGrauRN
                                        tipoGrauED = tipoGrauRN.Consulta(avalCrit.Avaliacao.NroIntTipoGrau)
                                        historicoED.DescricaoAvaliacao = tipoGrauED.Descricao
                                    ElseIf avalCrit.Avaliacao.NroIntTipoResultado > 0 Then
                                        Dim tipoResultadoED As New TipoResultadoED
                                        Dim tipoResultadoRN As New TipoResultadoRN
                                        tipoResultadoED = tipoResultadoRN.Consulta(avalCrit.Avaliacao.NroIntTipoResultado)
                                        historicoED.DescricaoAvaliacao = tipoResultadoED.Descricao
                                    ElseIf avalCrit.Avaliacao.CodGddTipoAvaliacao = 3 Then
                                        historicoED.DescricaoAvaliacao = goTrataBD.DescrDominio("TIPO_AVALIACAO", avalCrit.Avaliacao.CodGddTipoAvaliacao)
                                    End If

                                    ' The first positive criterion id, in this fixed order,
                                    ' decides which criterion description and id the row carries.
                                    ' An avaliação with none of them throws and rolls back the
                                    ' whole close.
                                    If avalCrit.Avaliacao.NroIntCritFiscCreden > 0 Then
                                        historicoED.DescricaoCriterio = avalCrit.CriterioFiscCreden.Descricao
                                        historicoED.NroIntCritFiscCreden = avalCrit.Avaliacao.NroIntCritFiscCreden
                                    ElseIf avalCrit.Avaliacao.NroIntCritVei > 0 Then
                                        historicoED.DescricaoCriterio = avalCrit.CriterioFiscVei.Descricao
                                        historicoED.NroIntCritFiscVei = avalCrit.Avaliacao.NroIntCritVei
                                    ElseIf avalCrit.Avaliacao.NroIntCritFiscHab > 0 Then
                                        historicoED.DescricaoCriterio = avalCrit.CriterioFiscHab.Descricao
                                        historicoED.NroIntCritFiscHab = avalCrit.Avaliacao.NroIntCritFiscHab
                                    ElseIf avalCrit.Avaliacao.NroIntCritFiscCrd > 0 Then
                                        historicoED.DescricaoCriterio = avalCrit.CriterioFiscCrd.Descricao
                                        historicoED.NroIntCritFiscCrd = avalCrit.Avaliacao.NroIntCritFiscCrd
                                    ElseIf avalCrit.Avaliacao.NroIntCritFiscDenun > 0 Then
                                        historicoED.DescricaoCriterio = avalCrit.CriterioFiscDenun.Descricao
                                        historicoED.NroIntCritFiscDenun = avalCrit.Avaliacao.NroIntCritFiscDenun
                                    ElseIf avalCrit.Avaliacao.NroIntCritFiscFpt > 0 Then
                                        historicoED.DescricaoCriterio = avalCrit.CriterioFiscFpt.Descricao
                                        historicoED.NroIntCritFiscFpt = avalCrit.Avaliacao.NroIntCritFiscFpt
                                    ElseIf avalCrit.Avaliacao.NroIntCritFiscCdv > 0 Then
                                        historicoED.DescricaoCriterio = avalCrit.CriterioFiscCdv.Descricao
                                        historicoED.NroIntCritFiscFpt = avalCrit.Avaliacao.NroIntCritFiscCdv
                                    Else
                                        Throw New Exception("Erro ao gerar o item de avaliação do histórico de fiscalizacao - " & nroIntFiscalizacao.ToString() & " nroIntCriterio não localizado.")
                                    End If

                                    ' Only destinos of type 1 carry a pending deadline into the
                                    ' history.
                                    If destinoED.CodGddTipoDestino = 1 Then
                                        historicoED.DthLimitePendencia = destinoED.DthLimitePendencia
                                    End If


                                    historicoED.DthAbertura = cafFiscalizacaoED.DthAbertura
                                    ' SeqCodFisc is split by position, taking characters 0-3 and
                                    ' 5-10. Example: '1234-567890' gives AnoCodFisc '1234' and
                                    ' SeqCodFisc '567890'. A value shorter than 11 characters
                                    ' raises an out-of-range error, which rolls back the close.
                                    historicoED.AnoCodFisc = cafFiscalizacaoED.SeqCodFisc.Substring(0, 4)
                                    historicoED.SeqCodFisc = cafFiscalizacaoED.SeqCodFisc.Substring(5, 6)
                                    historicoED.CodGddTpFiscalizacao = cafFiscalizacaoED.CodGddTipoFiscaliz
                                    historicoED.CodClienteKgid200 = cafFiscalizacaoED.CodClienteKgid200
                                    historicoED.DocIdentKgid205 = cafFiscalizacaoED.DocIdentKgid205
                                    historicoED.UfDocIdentKgid205 = cafFiscalizacaoED.UfDocIdentKgid205

                                    If cafFiscalizacaoED.CodGddTipoFiscaliz = 2 Then
                                        ' Type 2 fiscalizações re-read their expedientes for each
                                        ' history row and take the first one's type. An empty list
                                        ' raises an index error here.
                                        historicoED.CodGddTipoExpediente = New ExpedienteRN().BuscaExpedientesDaFiscalizacao(cafFiscalizacaoED.NroIntFiscalizacao)(0).CodGddTpExpediente
                                    End If

                                    ' Process and authorization numbers come from the item of the
                                    ' enclosing loop, not from the criterion.
                                    historicoED.NroProcessoKvin80Crva = itemFiscaED.NroProcessoKvin80Crva
                                    historicoED.NroAutorizaKvin245FPT = itemFiscaED.NroAutorizKvin245FPT
                                    historicoED.FormRenachKgid161Cfc = itemFiscaED.FormRenachKgid161Cfc
                                    historicoED.NroProcessoFPT = itemFiscaED.NroProcessoFPT
                                    historicoED.NsuKcrd100Crd = itemFiscaED.NsuKcrd100Crd

                                    ' History rows are inserted on conexao and transacao, so a
                                    ' later failure removes them too.
                                    If Not histFiscalizacaoRN.GerarHistoricoFiscalizacao(historicoED, conexao, transacao) Then
                                        Throw New Exception("Erro ao gerar o historico de fiscalizacao - " & nroIntFiscalizacao.ToString())
                                    End If

                                End If

                            Next
                        Next
                    Next

                Next

            Next

            Dim encaminhamentoRN As New EncaminhamentoRN

            ' Avisos are inactivated for type 1 fiscalizações, or for type 2 ones whose first
            ' expediente set temExpProcInt.
            If (cafFiscalizacaoED.CodGddTipoFiscaliz = 1) Or (temExpProcInt) Then

                ' ENCERRAR TODOS OS AVISOS PENDENTES
                If Not encaminhamentoRN.InativaAvisos(cafFiscalizacaoED, conexao, transacao) Then
                    Throw New Exception("Erro ao Inativar Avisos.")
                End If

            End If

            ' An encaminhamento is added only for a positive type, with the next number from
            ' ObtemProxNroInt. tpSituacao becomes 1 for types 1 and 3 and 0 otherwise, and the
            ' observation is set only when it is positive. IncluirEncaminhamento receives no
            ' connection or transaction.
            If tipoEncaminhamento > 0 Then
                ' GERA ENCAMINHAMENTO
                Dim encaminhamentoED As New EncaminhamentoED

                encaminhamentoED.nroIntEncaminhamento = encaminhamentoRN.ObtemProxNroInt()
                encaminhamentoED.nroIntFiscalizacao = cafFiscalizacaoED.NroIntFiscalizacao
                encaminhamentoED.codGddTipoEncamin = tipoEncaminhamento
                encaminhamentoED.tpSituacao = IIf(tipoEncaminhamento = 1 Or tipoEncaminhamento = 3, 1, 0)

                ' OBSERVAÇÃO DO ENCAMINHAMENTO (INSPETORIA / DELEGACIA / UAT)
                If obsEncaminhamento > 0 Then
                    encaminhamentoED.nroIntObsEncamin = obsEncaminhamento
                End If

                If Not encaminhamentoRN.IncluirEncaminhamento(encaminhamentoED) Then
                    Throw New Exception("Erro ao incluir encaminhamento. CAFFISCALIZACAO - " & nroIntFiscalizacao.ToString())
                End If
            End If

            ' A single suspended avaliação anywhere in the walk makes this a partial close.
            If Not encerraParcial Then

                If Not cafFiscalizacaoBD.EncerrarFiscalizacao(nroIntFiscalizacao, conexao, transacao) Then
                    Throw New Exception("Erro ao encerrar CAFFISCALIZACAO - " & nroIntFiscalizacao.ToString())
                End If
            Else
                If Not cafFiscalizacaoBD.EncerrarParcialFiscalizacao(nroIntFiscalizacao, conexao, transacao) Then
                    Throw New Exception("Erro ao encerrar CAFFISCALIZACAO - " & nroIntFiscalizacao.ToString())
                End If

            End If

            ' Each report is generated on the transaction, then recorded in a PDF row with a fresh
            ' number from ObtemProxNroInt(conexao, transacao). File names follow
            ' '<prefix>-<number>.pdf'; for fiscalização 42 the first is
            ' 'CAFRelProcIntFisc-42.pdf', with TpRelatorio 2.
            Dim nroIntFiscalizacaoPdf As Integer = Nothing

            If Not MontaRelatorioProcInt(nroIntFiscalizacao, "CAFRelProcIntFisc-" & nroIntFiscalizacao & ".pdf", conexao, transacao) Then
                Throw New Exception("Erro ao gerar Relatório de Procedimento Interno de Fiscalização")
            End If

            Dim cafFiscalizacaoPdfED As New FiscalizacaoPdfED
            nroIntFiscalizacaoPdf = cafFiscalizacaoPdfRN.ObtemProxNroInt(conexao, transacao)
            cafFiscalizacaoPdfED.NroIntFiscPdf = nroIntFiscalizacaoPdf
            cafFiscalizacaoPdfED.NroIntFiscalizacao = nroIntFiscalizacao
            cafFiscalizacaoPdfED.TpRelatorio = 2
            cafFiscalizacaoPdfED.CaminhoArquivo = CaminhoPDF("CAFRelProcIntFisc-" & nroIntFiscalizacao & ".pdf", nroIntFiscalizacao)
            cafFiscalizacaoPdfED.NomeArquivo = "CAFRelProcIntFisc-" & nroIntFiscalizacao & ".pdf"

            If Not cafFiscalizacaoPdfRN.IncluirPdf(cafFiscalizacaoPdfED, conexao, transacao) Then
                Throw New Exception("Erro ao incluir CAFFISCALIZACAOPDF - " & nroIntFiscalizacao.ToString() & " (Relatório de Procedimento Interno de Fiscalização")
            End If

            If Not MontaRelatorioFiscalizacao(nroIntFiscalizacao, nomeResponsavel, funcaoResponsavel, respPresente, "CAFRelFiscalizacao-" & nroIntFiscalizacao & ".pdf", conexao, transacao) Then
                Throw New Exception("Erro ao gerar Relatório Detalhado de Fiscalização")
            End If

            ' The same FiscalizacaoPdfED object is reused, and every field is overwritten before
            ' the next insert: here TpRelatorio 3 for 'CAFRelFiscalizacao-<number>.pdf'.
            cafFiscalizacaoPdfED = cafFiscalizacaoPdfED
            nroIntFiscalizacaoPdf = cafFiscalizacaoPdfRN.ObtemProxNroInt(conexao, transacao)
            cafFiscalizacaoPdfED.NroIntFiscPdf = nroIntFiscalizacaoPdf
            cafFiscalizacaoPdfED.NroIntFiscalizacao = nroIntFiscalizacao
            cafFiscalizacaoPdfED.TpRelatorio = 3
            cafFiscalizacaoPdfED.CaminhoArquivo = CaminhoPDF("CAFRelFiscalizacao-" & nroIntFiscalizacao & ".pdf", nroIntFiscalizacao)
            cafFiscalizacaoPdfED.NomeArquivo = "CAFRelFiscalizacao-" & nroIntFiscalizacao & ".pdf"

            If Not cafFiscalizacaoPdfRN.IncluirPdf(cafFiscalizacaoPdfED, conexao, transacao) Then
                Throw New Exception("Erro ao incluir CAFFISCALIZACAOPDF - " & nroIntFiscalizacao.ToString() & " (Relatório Detalhado de Fiscalização")
            End If

            ' The possible-infractions report and its row (TpRelatorio 4) are created only when a
            ' type 3 destino produced a history row.
            If temPossivelInfracao Then

                If Not MontaRelatorioPossiveisInfracoesOff(nroIntFiscalizacao,
                                                           nomeResponsavel,
                                                           funcaoResponsavel,
                                                           respPresente,
                                                           "CAFPossiveisInfracoesRel-" & nroIntFiscalizacao & ".pdf",
                                                           conexao,
                                                           transacao) Then
                    Throw New Exception("Erro ao gerar Relatório de Possíveis Infrações")
                End If

                cafFiscalizacaoPdfED = cafFiscalizacaoPdfED
                nroIntFiscalizacaoPdf = cafFiscalizacaoPdfRN.ObtemProxNroInt(conexao, transacao)
                cafFiscalizacaoPdfED.NroIntFiscPdf = nroIntFiscalizacaoPdf
                cafFiscalizacaoPdfED.NroIntFiscalizacao = nroIntFiscalizacao
                cafFiscalizacaoPdfED.TpRelatorio = 4
                cafFiscalizacaoPdfED.CaminhoArquivo = CaminhoPDF("CAFPossiveisInfracoesRel-" & nroIntFiscalizacao & ".pdf", nroIntFiscalizacao)
                cafFiscalizacaoPdfED.NomeArquivo = "CAFPossiveisInfracoesRel-" & nroIntFiscalizacao & ".pdf"

                If Not cafFiscalizacaoPdfRN.IncluirPdf(cafFiscalizacaoPdfED, conexao, transacao) Then
                    Throw New Exception("Erro ao incluir CAFFISCALIZACAOPDF - " & nroIntFiscalizacao.ToString() & " (Relatório Detalhado de Fiscalização")
                End If

            End If

            ' Commit is inside the Try, so a failed commit also reaches the Catch. The rethrown
            ' exception keeps the original as InnerException, and Finally closes the connection on
            ' every path.
            transacao.Commit()

        Catch ex As Exception
            If Not transacao Is Nothing Then
                transacao.Rollback()
            End If

            Throw New Exception(ex.Message, ex)
        Finally
            conexao.Close()
        End Try

        ' Returns True only after a successful commit; failures always throw.
        Return True

    End Function

    ''' <summary>
    ''' Runs on the caller's connection and transaction and returns the BD result. Committing or
    ''' rolling back is left to the caller.
    ''' </summary>
    Public Function LimpaBaseFiscalizacao(ByVal conn As OleDb.OleDbConnection, ByVal transaction As OleDb.OleDbTransaction) As Boolean

        Dim cafFiscalizacaoBD As New FiscalizacaoBD

        Try
            Return cafFiscalizacaoBD.LimpaBaseFiscalizacao(conn, transaction)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Método para excluir registros referentes à uma fiscalização.
    ''' </summary>
    ''' <param name="nroIntFiscaliz">Numero interno da fiscalização</param>
    ''' <param name="conn">Conexão à usar</param>
    ''' <param name="transaction">Transação à usar</param>
    ''' <returns>True caso limpe sem problemas.</returns>
    Public Function LimpaRegistroFiscalizacao(ByVal nroIntFiscaliz As Integer, ByVal conn As OleDb.OleDbConnection, ByVal transaction As OleDb.OleDbTransaction) As Boolean

        Dim cafFiscalizacaoBD As New FiscalizacaoBD

        Try
            ' No commit or rollback happens here; the BD result is returned as is.
            Return cafFiscalizacaoBD.LimpaRegistroFiscalizacao(nroIntFiscaliz, conn, transaction)
        Catch ex As Exception
            Throw ex
        End Try
    End Function


    ''' <summary>
    ''' Checks whether a fiscalização is ready to close and returns a message, or a single space
    ''' when nothing is wrong. The start date is checked first and returns at once. Four sections
    ''' are then scanned in order: Verificações, Pesquisa de Satisfação, Fiscalização Geral and the
    ''' process groups. Each flags criteria with neither grade nor result, and suspended criteria
    ''' (result 5) holding destinos of type 1, 2 or 3. mensagem is overwritten on every hit, so the
    ''' last problem found is the one returned.
    ''' </summary>
    Public Function VerificaPreenchimentoCampos(ByVal nroIntFiscalizacao As Integer) As String
        ' A single space, not an empty string, is the value returned when no problem is found.
        Dim mensagem As String = " "
        Dim cafFiscalizacaoBD As New FiscalizacaoBD
        Dim cafFiscalizacaoED As New FiscalizacaoED
        Dim grupoFiscalizadoRN As New GrupoFiscalizadoRN
        Dim grupoFiscalizadoED As New GrupoFiscalizadoED
        Dim histFiscalizacaoRN As New HistoricoFiscalizacaoRN
        Dim itemFiscalizadoRN As New ItemFiscalizadoRN
        Dim cafFiscalizacaoPdfRN As New FiscalizacaoPdfRN
        Dim cafAvaliacao As New AvaliacaoRN
        Dim cafDestinoRN As New DestinoRN()
        Dim hoje As Date = Now
        Try
            cafFiscalizacaoED = cafFiscalizacaoBD.ConsultaFiscalizacao(nroIntFiscalizacao)

            ' A start date whose year is 1899 is treated as not filled in, as the returned message
            ' says.
            If cafFiscalizacaoED.DthInicio.Year = 1899 Then
                mensagem = "A data de início da fiscalização deve ser preenchida."
                Return mensagem
            End If
            ' Compared with today's date at midnight; a later start date returns at once.
            If cafFiscalizacaoED.DthInicio > hoje.Date() Then

                mensagem = "A data de início da fiscalização deve ser menor ou igual a data do sistema."
                Return mensagem
            End If

            ' Groups are found by their display name within this fiscalização.
            grupoFiscalizadoED = grupoFiscalizadoRN.ConsultaGrupoInterface("Verificações", nroIntFiscalizacao)
            Dim listaItens As New List(Of ItemFiscalizadoED)
            Dim itemFiscaED As New ItemFiscalizadoED
            Dim listaItemAvalCrit As New List(Of ItemAvaliacaoCriteriosED)
            listaItens = itemFiscalizadoRN.Lista(grupoFiscalizadoED.NroIntGrupoFiscalizado)

            For Each itemFiscaED In listaItens

                listaItemAvalCrit = itemFiscalizadoRN.BuscaAvaliacaoCriterios(itemFiscaED.NroItemFiscalizado, nroIntFiscalizacao)

                For Each itemAvalCrit As ItemAvaliacaoCriteriosED In listaItemAvalCrit
                    For Each avalCrit As AvaliacaoCriterioED In itemAvalCrit.AvaliacaoCriterio


                        ' Grade 0 together with result 0 means no evaluation. Continue For then
                        ' skips the suspension check for that criterion.
                        If avalCrit.Avaliacao.NroIntTipoGrau.Equals(0) And avalCrit.Avaliacao.NroIntTipoResultado.Equals(0) Then
                            mensagem = "Todos critérios devem ter avaliação."
                            Continue For
                        End If


                        ' Result 5 marks a suspended criterion, which must not hold destinos of
                        ' type 1, 2 or 3. Example: an unevaluated Verificações criterion plus a
                        ' suspended process with a type 2 destino returns the suspension message,
                        ' because the process check runs last.
                        If avalCrit.Avaliacao.NroIntTipoResultado.Equals(5) Then 'suspenso


                            Dim listaDestino As New List(Of DestinoED)
                            listaDestino = cafDestinoRN.Lista(avalCrit.Avaliacao.NroIntAvaliacao)

                            If Not listaDestino Is Nothing Then

                                For Each destinoED As DestinoED In listaDestino


                                    If destinoED.CodGddTipoDestino = 1 Or destinoED.CodGddTipoDestino = 2 Or destinoED.CodGddTipoDestino = 3 Then
                                        mensagem = "Critério suspenso não pode ter destino do tipo pendência, apontamento e/ou infração"
                                    End If

                                Next

                            End If

                        End If

                    Next
                Next

            Next


            'Pesquisa de Satisfação
            grupoFiscalizadoED = grupoFiscalizadoRN.ConsultaGrupoInterface("Pesquisa de Satisfação", nroIntFiscalizacao)
            ' Same checks for the Pesquisa de Satisfação group, with its own missing-evaluation
            ' message.
            listaItens = itemFiscalizadoRN.Lista(grupoFiscalizadoED.NroIntGrupoFiscalizado)

            For Each itemFiscaED In listaItens

                listaItemAvalCrit = itemFiscalizadoRN.BuscaAvaliacaoCriterios(itemFiscaED.NroItemFiscalizado, nroIntFiscalizacao)

                For Each itemAvalCrit As ItemAvaliacaoCriteriosED In listaItemAvalCrit
                    For Each avalCrit As AvaliacaoCriterioED In itemAvalCrit.AvaliacaoCriterio


                        If avalCrit.Avaliacao.NroIntTipoGrau.Equals(0) And avalCrit.Avaliacao.NroIntTipoResultado.Equals(0) Then
                            mensagem = "Para encerrar, todos os critérios de Pesquisa de Satisfação devem ter avaliação."
                            Continue For
                        End If

                        If avalCrit.Avaliacao.NroIntTipoResultado.Equals(5) Then 'suspenso

                            Dim listaDestino As New List(Of DestinoED)
                            listaDestino = cafDestinoRN.Lista(avalCrit.Avaliacao.NroIntAvaliacao)

                            If Not listaDestino Is Nothing Then


                                For Each destinoED As DestinoED In listaDestino

                                    If destinoED.CodGddTipoDestino = 1 Or destinoED.CodGddTipoDestino = 2 Or destinoED.CodGddTipoDestino = 3 Then
                                        mensagem = "Critério suspenso não pode ter destino do tipo pendência, apontamento e/ou infração"
                                    End If

                                Next
                            End If

                        End If

                    Next
                Next

            Next


            'Fiscalização Geral
            grupoFiscalizadoED = grupoFiscalizadoRN.ConsultaGrupoInterface("Fiscalização Geral", nroIntFiscalizacao)
            ' Same checks for the Fiscalização Geral group.
            listaItens = itemFiscalizadoRN.Lista(grupoFiscalizadoED.NroIntGrupoFiscalizado)

            For Each itemFiscaED In listaItens

                listaItemAvalCrit = itemFiscalizadoRN.BuscaAvaliacaoCriterios(itemFiscaED.NroItemFiscalizado, nroIntFiscalizacao)

                For Each itemAvalCrit As ItemAvaliacaoCriteriosED In listaItemAvalCrit
                    For Each avalCrit As AvaliacaoCriterioED In itemAvalCrit.AvaliacaoCriterio


                        If avalCrit.Avaliacao.NroIntTipoGrau.Equals(0) And avalCrit.Avaliacao.NroIntTipoResultado.Equals(0) Then
                            mensagem = "Para encerrar, todos os critérios de Fiscalização Geral devem ter avaliação."
                            Continue For
                        End If

                        If avalCrit.Avaliacao.NroIntTipoResultado.Equals(5) Then 'suspenso

                            Dim listaDestino As New List(Of DestinoED)
                            listaDestino = cafDestinoRN.Lista(avalCrit.Avaliacao.NroIntAvaliacao)

                            If Not listaDestino Is Nothing Then


                                For Each destinoED As DestinoED In listaDestino

                                    If destinoED.CodGddTipoDestino = 1 Or destinoED.CodGddTipoDestino = 2 Or destinoED.CodGddTipoDestino = 3 Then
                                        mensagem = "Critério suspenso não pode ter destino do tipo pendência, apontamento e/ou infração"
                                    End If

                                Next
                            End If

                        End If

                    Next
                Next

            Next


            'Processos
            Dim listaGrupos As New List(Of GrupoFiscalizadoED)
            Dim grupoED As New GrupoFiscalizadoED

            ' Process groups come from BuscaGruposFiscalizacao, and their evaluations come from
            ' BuscaProcessoAvaliacaoCriterios per group rather than per item.
            listaGrupos = grupoFiscalizadoRN.BuscaGruposFiscalizacao(nroIntFiscalizacao)

            For Each grupoED In listaGrupos

                listaItemAvalCrit = itemFiscalizadoRN.BuscaProcessoAvaliacaoCriterios(grupoED.NroIntGrupoFiscalizado, nroIntFiscalizacao)

                For Each itemAvalCrit As ItemAvaliacaoCriteriosED In listaItemAvalCrit
                    For Each avalCrit As AvaliacaoCriterioED In itemAvalCrit.AvaliacaoCriterio

                        If avalCrit.Avaliacao.NroIntTipoGrau.Equals(0) And avalCrit.Avaliacao.NroIntTipoResultado.Equals(0) Then
                            mensagem = "Para encerrar, todos os processos devem ter avaliação."
                            Continue For

                        End If


                        If avalCrit.Avaliacao.NroIntTipoResultado.Equals(5) Then 'suspenso


                            Dim listaDestino As New List(Of DestinoED)
                            listaDestino = cafDestinoRN.Lista(avalCrit.Avaliacao.NroIntAvaliacao)

                            If Not listaDestino Is Nothing Then
                                Dim des As DestinoED
                                For Each des In listaDestino
                                    If des.CodGddTipoDestino = 1 Or des.CodGddTipoDestino = 2 Or des.CodGddTipoDestino = 3 Then
                                        mensagem = "Critério suspenso não pode ter destino do tipo pendência, apontamento e/ou infração"
                                    End If
                                Next


                            End If

                        End If

                    Next
                Next

            Next
        Catch ex As Exception
            Throw ex
        End Try

        Return mensagem
    End Function

    ''' <summary>
    ''' Pass-through listing for the online load; the BD result is returned as is.
    ''' </summary>
    Public Function ListaFiscalizacoesCargaOnline() As List(Of FiscalizacaoED)
        Dim lista As New List(Of FiscalizacaoED)
        Dim cafFiscalizacaoBD As New FiscalizacaoBD

        lista = cafFiscalizacaoBD.ListaFiscalizacoesCargaOnline()

        Return lista

    End Function

    ''' <summary>
    ''' Pass-through that returns the BD Boolean without wrapping.
    ''' </summary>
    Public Function AtualizaDataOnLineFiscalizacao(ByVal nroIntFiscalizacao As Long) As Boolean


        Dim cafFiscalizacaoBD As New FiscalizacaoBD

        Return cafFiscalizacaoBD.AtualizaDataOnLineFiscalizacao(nroIntFiscalizacao)

    End Function

    ''' <summary>
    ''' Pass-through to the BD for the credenciado type of a fiscalização.
    ''' </summary>
    Public Function ConsultaTipoCredenciado(ByVal iNroIntFiscalizacao As Integer) As TipoCredenciadoED
        Dim CafFiscalizacaoBD As New FiscalizacaoBD
        Dim mTipoCredenciadoED As TipoCredenciadoED

        Try
            mTipoCredenciadoED = CafFiscalizacaoBD.ConsultaTipoCredenciado(iNroIntFiscalizacao)
        Catch ex As Exception
            Throw ex
        End Try

        Return mTipoCredenciadoED
    End Function

    ''' <summary>
    ''' Returns whether any fiscalização is stored locally, as reported by the BD.
    ''' </summary>
    Public Function ExisteFiscalizacaoNaBase() As Boolean
        Dim CafFiscalizacaoBD As New FiscalizacaoBD
        Dim retorno As Boolean

        Try
            retorno = CafFiscalizacaoBD.ExisteFiscalizacaoNaBase()

        Catch ex As Exception
            Throw ex
        End Try

        Return retorno
    End Function

    ''' <summary>
    ''' Always reads the local database with destino type 0 and naoRepetirCriterio False, so it
    ''' bypasses the Logado check made by the three-argument overload below.
    ''' </summary>
    Public Function ListaDestinosFiscalizacao(ByVal iNroIntFiscalizacao As Integer) As List(Of DestinoED)
        Dim CafFiscalizacaoBD As New FiscalizacaoBD
        Dim listaDestino As New List(Of DestinoED)

        Try

            listaDestino = CafFiscalizacaoBD.ListaDestinosFiscalizacao(iNroIntFiscalizacao, 0, False)
        Catch ex As Exception
            Throw ex
        End Try

        Return listaDestino
    End Function

    ''' <summary>
    ''' Returns False as soon as the list holds both a destino of type 1 or 2 and one of type 3, in
    ''' any order, and True otherwise, including for an empty list. Example: types 2, 1, 3 return
    ''' False on the third item; types 3, 3 return True. A Nothing list throws on the For Each.
    ''' </summary>
    Public Function ValidaDestinos(ByVal listaDestinos As List(Of DestinoED)) As Boolean
        Dim possuiPendenciaApontamento As Boolean = False
        Dim possuiInfracao As Boolean = False

        Try
            For Each destino As DestinoED In listaDestinos
                If destino.CodGddTipoDestino = 1 Or destino.CodGddTipoDestino = 2 Then
                    possuiPendenciaApontamento = True
                End If

                If destino.CodGddTipoDestino = 3 Then
                    possuiInfracao = True
                End If

                If possuiPendenciaApontamento And possuiInfracao Then
                    Return False
                End If
            Next

            Return True
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Reads a numeric parameter from the Parametro web service when Modulo.Logado is true,
    ''' otherwise from the local database. A Nothing reply from the service leaves the result at 0.
    ''' </summary>
    Public Function ConsultaParametro(ByVal nroIntParametro As Integer) As Double
        Dim CafFiscalizacaoBD As New FiscalizacaoBD
        Dim valor As Double

        Try


            If Modulo.Logado Then

                Dim ParametroRN As New TELLEREN.ParametroWS.ParametroRNImplClient(PRCAFLIB.CCafGen.GetBind, PRCAFLIB.CCafGen.GetEndpointAddress("Parametro"))

                PRCAFLIB.CCafGen.gSubSetaDadosSessao(ParametroRN)

                Dim mParametro As New TELLEREN.ParametroWS.parametroED

                mParametro.nroIntParametro = nroIntParametro
                mParametro.nroIntParametroSpecified = True

                mParametro = ParametroRN.consultaSimples(mParametro)

                If Not mParametro Is Nothing Then
                    valor = mParametro.valor
                End If


            Else
                valor = CafFiscalizacaoBD.ConsultaParametro(nroIntParametro)
            End If


        Catch ex As Exception
            Throw ex
        End Try

        Return valor
    End Function

    ''' <summary>
    ''' When Logado is true, asks the Destino web service for the fiscalização's destinos filtered
    ''' by type, and maps each reply to a local DestinoED. Otherwise it reads them from
    ''' FiscalizacaoBD with the given arguments. On the service path, an empty or Nothing reply
    ''' yields an empty list, never Nothing.
    ''' </summary>
    Public Function ListaDestinosFiscalizacao(ByVal intNrFiscalizacao As Integer, ByVal intTipoDestino As Integer, Optional ByVal naoRepetirCriterio As Boolean = False) As List(Of DestinoED)
        Dim retorno As New List(Of DestinoED)

        If Logado() Then

            Try

                Dim mDestino As New TELLEREN.DestinoWS.destinoED()
                mDestino.codGddTipoDestino = intTipoDestino
                mDestino.codGddTipoDestinoSpecified = True

                Dim mFiscalizacao As New TELLEREN.DestinoWS.fiscalizacaoED()
                mFiscalizacao.nroIntFiscalizacao = intNrFiscalizacao
                mFiscalizacao.nroIntFiscalizacaoSpecified = True

                Dim mListaDestino As TELLEREN.DestinoWS.destinoED()

                Dim destinoRN As TELLEREN.DestinoWS.DestinoRNImplClient = New TELLEREN.DestinoWS.DestinoRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("Destino"))

                Modulo.gSubSetaDadosSessao(destinoRN)

                mListaDestino = destinoRN.listaPorFiscalizacao(mDestino, mFiscalizacao)

                If Not mListaDestino Is Nothing Then

                    ' Five fields are copied: number, description, pending deadline, type and
                    ' avaliação. The other DestinoED fields keep their defaults.
                    For Each mDestino In mListaDestino
                        Dim destinoBI As New DestinoED()
                        destinoBI.NroIntDestino = mDestino.nroIntDestino
                        destinoBI.Descricao = mDestino.descricao
                        destinoBI.DthLimitePendencia = mDestino.dthLimitePendencia
                        destinoBI.CodGddTipoDestino = mDestino.codGddTipoDestino
                        destinoBI.NroIntAvaliacao = mDestino.nroIntAvaliacao
                        retorno.Add(destinoBI)

                    Next

                End If

            Catch ex As Exception
                Throw ex
            End Try

        Else

            Try
                Dim destinoBD As New FiscalizacaoBD
                retorno = destinoBD.ListaDestinosFiscalizacao(intNrFiscalizacao, intTipoDestino, naoRepetirCriterio)


            Catch ex As Exception
                Throw ex
            End Try

        End If

        Return retorno


    End Function



End Class
