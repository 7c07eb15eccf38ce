''' <summary>
''' Lets the user pick a result type from a combo box and writes the chosen code into either the
''' criterion's Avaliacao or an associated subcriterion, whichever the constructor received. Each
''' constructor fills the combo from TipoResultadoRN.Lista, preselects the stored code, then clears
''' AvaliacaoModificada, because the change handler sets that flag on every run. The control starts
''' disabled, and each later switch to enabled drops items whose code is 5. If both fields are set
''' through the properties, the handler writes only to m_itemCriterio.
''' </summary>
Public Class prTipoAvaliacaoPesquisa
    Private m_itemCriterio As AvaliacaoCriterioED
    Private m_subCriterioAssoc As SubCritAssocCritED
    ''' <summary>
    ''' This runs on text edits as well as selection changes. Clearing the text or typing something
    ''' that matches no item stores 0, and a real selection stores the item's NroIntTipoResultado.
    ''' Either way the target is marked modified.
    ''' </summary>
    Private Sub cmbTipoAvaliacao_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipoAvaliacao.TextChanged, cmbTipoAvaliacao.SelectedIndexChanged
        Try
            Dim intIdxSelecionado As Integer
            intIdxSelecionado = cmbTipoAvaliacao.SelectedIndex
            If Not intIdxSelecionado.Equals(-1) And Not Trim(cmbTipoAvaliacao.Text).Equals("") Then
                If m_itemCriterio IsNot Nothing Then
                    m_itemCriterio.Avaliacao.NroIntTipoResultado = cmbTipoAvaliacao.SelectedItem.NroIntTipoResultado
                Else
                    If m_subCriterioAssoc IsNot Nothing Then
                        m_subCriterioAssoc.NroIntTipoResultado = cmbTipoAvaliacao.SelectedItem.NroIntTipoResultado
                    End If
                End If
            Else
                If m_itemCriterio IsNot Nothing Then
                    m_itemCriterio.Avaliacao.NroIntTipoResultado = 0
                Else
                    If m_subCriterioAssoc IsNot Nothing Then
                        m_subCriterioAssoc.NroIntTipoResultado = 0
                    End If
                End If
            End If
            If m_itemCriterio IsNot Nothing Then
                m_itemCriterio.Avaliacao.AvaliacaoModificada = True
            Else
                If m_subCriterioAssoc IsNot Nothing Then
                    m_subCriterioAssoc.AvaliacaoModificada = True
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub New(ByRef itemCriterio As AvaliacaoCriterioED)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Try
            ' The control is disabled here so EnabledChanged sees False and keeps every item. The
            ' code-5 filter only applies once the owner enables the control.
            Me.Enabled = False

            ' This is assigned before the combo is filled because selecting an item below runs the
            ' handler, which reads this field.
            m_itemCriterio = itemCriterio
            cmbTipoAvaliacao.Items.Clear()
            Dim lstTipoResultado As New List(Of TipoResultadoED)
            Dim oTipoResultadoRN As New TipoResultadoRN
            lstTipoResultado = oTipoResultadoRN.Lista
            Dim intNroIntTipoResultado As Integer
            intNroIntTipoResultado = itemCriterio.Avaliacao.NroIntTipoResultado
            For Each Resultado As TipoResultadoED In lstTipoResultado
                cmbTipoAvaliacao.Items.Add(Resultado)
            Next
            cmbTipoAvaliacao.DisplayMember = "Descricao"
            cmbTipoAvaliacao.SelectedIndex = -1
            If Not intNroIntTipoResultado.Equals(0) Then
                ' The item is chosen by position: code 1 is expected at index 0, so a stored code
                ' of 4 selects index 3. A code beyond the item count makes this assignment throw,
                ' and the Catch rethrows it.
                cmbTipoAvaliacao.SelectedIndex = intNroIntTipoResultado - 1
            End If
            ' The flag is reset after the preselection has set it through the handler, so a
            ' freshly opened control does not count as edited.
            m_itemCriterio.Avaliacao.AvaliacaoModificada = False


        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub New(ByRef subCriterio As SubCritAssocCritED)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Try
            Me.Enabled = False

            m_subCriterioAssoc = subCriterio
            cmbTipoAvaliacao.Items.Clear()
            Dim lstTipoResultado As New List(Of TipoResultadoED)
            Dim oTipoResultadoRN As New TipoResultadoRN
            lstTipoResultado = oTipoResultadoRN.Lista
            Dim intNroIntTipoResultado As Integer
            intNroIntTipoResultado = subCriterio.NroIntTipoResultado
            Dim ResultadoTipoSelected As TipoResultadoED = Nothing
            For Each Resultado As TipoResultadoED In lstTipoResultado
                ' Code 3 is left out of this combo, so positions no longer match codes. The
                ' matching item is remembered by reference and selected as an object instead.
                If Resultado.NroIntTipoResultado <> 3 Then
                    cmbTipoAvaliacao.Items.Add(Resultado)
                End If
                If Resultado.NroIntTipoResultado = intNroIntTipoResultado Then
                    ResultadoTipoSelected = Resultado
                End If
            Next
            cmbTipoAvaliacao.DisplayMember = "Descricao"
            cmbTipoAvaliacao.SelectedIndex = -1
            If Not intNroIntTipoResultado.Equals(0) Then
                cmbTipoAvaliacao.SelectedItem = ResultadoTipoSelected
            End If
            m_subCriterioAssoc.AvaliacaoModificada = False

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Property ItemCriterio As AvaliacaoCriterioED
        Get
            Return Me.m_itemCriterio
        End Get
        Set(ByVal value As AvaliacaoCriterioED)
            m_itemCriterio = value
        End Set
    End Property

    Public Property SubCriterioAssoc As SubCritAssocCritED
        Get
            Return m_subCriterioAssoc
        End Get
        Set(ByVal value As SubCritAssocCritED)
            m_subCriterioAssoc = value
        End Set
    End Property

    Private Sub prTipoAvaliacaoPesquisa_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        Try
            If sender.Enabled = True Then
                Dim I As Integer
                ' The loop walks backward so RemoveAt does not shift items still to be checked.
                ' Enabling the control again finds nothing more to remove.
                For I = cmbTipoAvaliacao.Items.Count - 1 To 0 Step -1
                    If CType(cmbTipoAvaliacao.Items(I), TipoResultadoED).NroIntTipoResultado = 5 Then
                        cmbTipoAvaliacao.Items.RemoveAt(I)
                    End If
                Next
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
End Class
