Imports System.Collections
''' <summary>
''' Orders ItemAvaliacaoCriteriosED items for non-generic sorts such as ArrayList.Sort, by the
''' candidate's name of their inspected item (driving-school exams). An item without a name sorts
''' first.
''' </summary>
Public Class ComparerNomeCandidato
    Implements IComparer

    Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Return String.Compare(NomeCandidato(x), NomeCandidato(y), StringComparison.CurrentCulture)
    End Function

    Private Function NomeCandidato(ByVal item As Object) As String
        Dim itemAvaliacaoCriterios As ItemAvaliacaoCriteriosED = CType(item, ItemAvaliacaoCriteriosED)
        If itemAvaliacaoCriterios Is Nothing OrElse itemAvaliacaoCriterios.ItemFiscalizado Is Nothing Then
            Return String.Empty
        End If
        Return itemAvaliacaoCriterios.ItemFiscalizado.NomeCandidatoCfc
    End Function
End Class
