Imports System.Collections
''' <summary>
''' Orders SubCritAssocCritED items for non-generic sorts such as ArrayList.Sort, by the
''' description of their sub-criterion. An item without a sub-criterion sorts first.
''' </summary>
Public Class ComparerSubCriterio
    Implements IComparer

    Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Return String.Compare(DescricaoSubCriterio(x), DescricaoSubCriterio(y), StringComparison.CurrentCulture)
    End Function

    Private Function DescricaoSubCriterio(ByVal item As Object) As String
        Dim subCritAssocCrit As SubCritAssocCritED = CType(item, SubCritAssocCritED)
        If subCritAssocCrit Is Nothing OrElse subCritAssocCrit.SubCriterioFisc Is Nothing Then
            Return String.Empty
        End If
        Return subCritAssocCrit.SubCriterioFisc.Descricao
    End Function
End Class
