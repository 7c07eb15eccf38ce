' A dialog for creating, editing or viewing one sub-criterion record through a web service.
' CarregaForm copies the caller's record into mSubCritFiscED, picks the mode from acao, and shows
' the form. The OK click runs ValidaCampos, which writes the screen values into that same working
' copy, then sends it to the service to insert or update it. The service's reply is kept in
' mSubCritFiscEDRet, and CarregaForm hands it back once the modal dialog closes.
Imports System.ServiceModel
Imports System.ServiceModel.Channels
Imports System.ServiceModel.MessageSecurityVersion

Public Class frmSubCriterio

    ''' <summary>
    ''' Mode code: "I" inserts and "A" updates; any other value opens the form read-only.
    ''' </summary>
    Dim mAcao As Char

    Dim mSubCritFiscED As SubCriterioFiscWS.subCriterioFiscED
    ''' <summary>
    ''' Holds the record the service returned; stays Nothing unless an insert or update succeeds.
    ''' </summary>
    Dim mSubCritFiscEDRet As SubCriterioFiscWS.subCriterioFiscED

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Try
            ' The status combo shows only after CarregaForm receives an existing record.
            cboSituacao.Visible = False
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try

    End Sub

    Public Function CarregaForm(ByVal subCritFiscED As SubCriterioFiscWS.subCriterioFiscED, _
                                ByVal acao As Char) As SubCriterioFiscWS.subCriterioFiscED
        Try
            If subCritFiscED IsNot Nothing Then
                'Exibe a tela com os valores nos campos
                txtDescricao.Text = subCritFiscED.descricao
                cboSituacao.Value = subCritFiscED.tpSituacao

                'Criar cópia do objeto
                cboSituacao.Visible = True
                mSubCritFiscED = New SubCriterioFiscWS.subCriterioFiscED
                ' A field is copied only when its Specified flag is set, so the copy's flags
                ' always match the source.
                If subCritFiscED.nroIntSubCriterioFiscSpecified Then
                    mSubCritFiscED.nroIntSubCriterioFisc = subCritFiscED.nroIntSubCriterioFisc
                    mSubCritFiscED.nroIntSubCriterioFiscSpecified = True
                End If
                mSubCritFiscED.descricao = subCritFiscED.descricao
                If subCritFiscED.tpSituacaoSpecified Then
                    mSubCritFiscED.tpSituacao = subCritFiscED.tpSituacao
                    mSubCritFiscED.tpSituacaoSpecified = True
                End If
            End If

            mAcao = acao

            If acao = "I" Then
                Me.Text = "Inclui Subcritério"
                ' Insert mode starts from an empty record, replacing any copy made above.
                mSubCritFiscED = New SubCriterioFiscWS.subCriterioFiscED
                Me.ShowDialog()
            ElseIf acao = "A" Then
                Me.Text = "Altera Subcritério"
                Me.ShowDialog()
            Else
                Me.PrOkCancelarAjuda1.OKEnabled = False
                Me.txtDescricao.ReadOnly = True
                Me.cboSituacao.ReadOnly = True
                Me.Text = "Detalhes Subcritério"
                ' Show is not modal, so in view mode CarregaForm returns straight away.
                Me.Show()
            End If

            ' After ShowDialog returns, this is the service reply, or Nothing if the user
            ' cancelled or the call failed.
            CarregaForm = mSubCritFiscEDRet
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
        Exit Function

    End Function

    Private Sub PrOkCancelarAjuda1_OKClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrOkCancelarAjuda1.OKClick

        Dim lSubCriterioClient As SubCriterioFiscWS.SubCriterioFiscRNImplClient = Nothing
        Try
            'Preenche a conexão a ser utilizada pelo DAF
            lSubCriterioClient = New SubCriterioFiscWS.SubCriterioFiscRNImplClient(PRCAFLIB.CCafGen.GetBind, PRCAFLIB.CCafGen.GetEndpointAddress("SubCriterioFisc"))
            PRCAFLIB.CCafGen.gSubSetaDadosSessao(lSubCriterioClient)

            ' When validation fails it returns Nothing, and the form stays open for correction.
            If ValidaCampos() IsNot Nothing Then
                Select Case mAcao
                    Case "I" 'inclui
                        mSubCritFiscEDRet = lSubCriterioClient.inclui(mSubCritFiscED)

                        ' A Nothing reply from the service means the record was rejected; the form
                        ' stays open.
                        If Not mSubCritFiscEDRet Is Nothing Then
                            goGeral.FunGen.Aviso("Registro incluído com sucesso!", Nothing)
                            Me.Close()
                        Else
                            goGeral.FunGen.Aviso("Registro não pode ser incluído.", Nothing)
                        End If

                    Case "A" 'altera
                        mSubCritFiscEDRet = lSubCriterioClient.altera(mSubCritFiscED)
                        If Not mSubCritFiscEDRet Is Nothing Then
                            goGeral.FunGen.Aviso("Registro alterado com sucesso!", Nothing)
                            Me.Close()
                        Else
                            goGeral.FunGen.Aviso("Registro não pode ser alterado.", Nothing)
                        End If
                End Select
            End If
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        Finally
            ' Runs after every outcome, even when the client was never created and is still
            ' Nothing.
            FechaCliente(lSubCriterioClient)
        End Try

    End Sub

    Private Function ValidaCampos() As SubCriterioFiscWS.subCriterioFiscED
        Try
            ' A description made only of spaces is rejected, but a valid one is stored untrimmed.
            If Not txtDescricao.Text.Trim.Equals("") Then
                mSubCritFiscED.descricao = txtDescricao.Text
            Else
                goGeral.FunGen.Aviso("Informe uma descrição.", Nothing)
                Return Nothing
            End If

            ' For an update the combo must have a value. An insert always saves the Ativo status,
            ' whatever the combo shows.
            If Not cboSituacao.Value Is Nothing And mAcao = "A" Then
                mSubCritFiscED.tpSituacao = cboSituacao.Value
                mSubCritFiscED.tpSituacaoSpecified = True
            ElseIf mAcao = "I" Then
                mSubCritFiscED.tpSituacao = Geral.Situacao.Ativo
                mSubCritFiscED.tpSituacaoSpecified = True
            Else
                goGeral.FunGen.Aviso("Informe uma situação.", Nothing)
                Return Nothing
            End If

            Return mSubCritFiscED
        Catch ex As Exception
            ' Any exception is passed up to the OK click handler, which sends it to TrataErro.
            Throw ex
        End Try

    End Function
End Class
