''' <summary>
''' Binds a combo box to the TipoGrauRN list and keeps the criterion's Avaliacao.NroIntTipoGrau in
''' step with the selection, marking the evaluation modified on every change. The constructor
''' preselects the stored grade code, then clears the modified flag that this preselection set.
''' </summary>
Public Class prTipoGrauPesquisa

    Private m_itemCriterio As AvaliacaoCriterioED
    Public Property ItemCriterio As AvaliacaoCriterioED
        Get
            Return m_itemCriterio
        End Get
        Set(ByVal value As AvaliacaoCriterioED)
            m_itemCriterio = value
        End Set
    End Property
    Public Sub New(ByRef itemCriterio As AvaliacaoCriterioED)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Try
            ' This must be set before binding, because the handler uses it without a null check.
            m_itemCriterio = itemCriterio
            cmbTipoGrau.Items.Clear()
            Dim lstTipoGrau As New List(Of TipoGrauED)
            Dim oTipoGrauRN As New TipoGrauRN
            lstTipoGrau = oTipoGrauRN.Lista
            Dim intNroIntTipoGrau As Integer
            ' The stored code is read before binding, since assigning DataSource selects the first
            ' item and runs the handler, which would overwrite it.
            intNroIntTipoGrau = itemCriterio.Avaliacao.NroIntTipoGrau

            cmbTipoGrau.DataSource = lstTipoGrau
            cmbTipoGrau.DisplayMember = "Descricao"
            cmbTipoGrau.SelectedIndex = -1
            If Not intNroIntTipoGrau.Equals(0) Then
                ' The item is chosen by position, code minus one, so code 2 selects the second
                ' item of the list.
                cmbTipoGrau.SelectedIndex = intNroIntTipoGrau - 1
            End If
            m_itemCriterio.Avaliacao.AvaliacaoModificada = False

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub cmbTipoGrau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipoGrau.TextChanged, cmbTipoGrau.SelectedIndexChanged
        Try
            Dim intIdxSelecionado As Integer
            intIdxSelecionado = cmbTipoGrau.SelectedIndex
            If Not intIdxSelecionado.Equals(-1) And Not Trim(cmbTipoGrau.Text).Equals("") Then
                m_itemCriterio.Avaliacao.NroIntTipoGrau = cmbTipoGrau.SelectedItem.NroIntTipoGrau
            Else
                m_itemCriterio.Avaliacao.NroIntTipoGrau = 0
            End If
            m_itemCriterio.Avaliacao.AvaliacaoModificada = True
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

End Class
