Public Class IrregularidadeRN
    Public Function Lista(ByVal tpCreden As Integer) As List(Of String)
        'Inicialização do BD responsável por Listar as Irregularidades
        Dim _IrregularidadeBD As New IrregularidadeBD()

        Try

            ' tpCreden is passed through unchanged; failures are rethrown to the caller.
            Return _IrregularidadeBD.Lista(tpCreden)

        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
