''' <summary>
''' Passes each request straight to a new CafCriterioFiscalizacaoHabBD instance and returns its
''' result unchanged, adding no checks of its own. Consulta and Lista take no connection argument.
''' The two Limpa methods run on the connection and transaction the caller supplies, so they can
''' share one transaction with other work, and commit or rollback stays with the caller. Any
''' exception from the data layer is rethrown.
''' </summary>
Public Class CafCriterioFiscalizacaoHabRN
    Public Function Consulta(ByVal nroIntCritFiscHab As Long) As criterioFiscalizacaoHabED

        Dim objCritFiscHabBD As New CafCriterioFiscalizacaoHabBD()
        Dim objCritFiscHabED As New criterioFiscalizacaoHabED()

        Try
            objCritFiscHabED = objCritFiscHabBD.Consulta(nroIntCritFiscHab)
        Catch ex As Exception
            Throw ex
        End Try

        Return objCritFiscHabED
    End Function

    ''' <summary>
    ''' The result is set by assigning to the function name; if the data layer throws, no value is
    ''' returned and the exception reaches the caller, who still owns the open transaction.
    ''' </summary>
    Public Function LimpaBaseHabCriterioFiscaliz(ByVal conn As OleDb.OleDbConnection, ByVal transaction As OleDb.OleDbTransaction) As Boolean
        Dim _CafCriterioFiscalizacaoHabBD As New CafCriterioFiscalizacaoHabBD()

        Try
            LimpaBaseHabCriterioFiscaliz = _CafCriterioFiscalizacaoHabBD.LimpaBaseHabCriterioFiscaliz(conn, transaction)
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Public Function LimpaRegistroHabCriterioFiscaliz(ByVal nroIntFiscaliz As Integer,
                                        ByVal conn As OleDb.OleDbConnection,
                                        ByVal transaction As OleDb.OleDbTransaction) As Boolean
        Dim _CafCriterioFiscalizacaoHabBD As New CafCriterioFiscalizacaoHabBD()

        Try
            LimpaRegistroHabCriterioFiscaliz = _CafCriterioFiscalizacaoHabBD.LimpaRegistroHabCriterioFiscaliz(nroIntFiscaliz, conn, transaction)
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Public Function Lista() As List(Of criterioFiscalizacaoHabED)
        Dim objCritFiscHabBD As New CafCriterioFiscalizacaoHabBD()
        Dim objListaCritFiscHabED As New List(Of criterioFiscalizacaoHabED)

        Try
            objListaCritFiscHabED = objCritFiscHabBD.Lista()
        Catch ex As Exception
            Throw ex
        End Try

        Return objListaCritFiscHabED
    End Function
End Class
