''' <summary>
''' Wraps GrupoFiscalizadoBD for fiscalized groups: every method builds a fresh data-layer object,
''' forwards its arguments, and hands back the result or rethrows the exception. A group is looked
''' up either by its own number (ConsultaGrupo) or by name within one fiscalization
''' (ConsultaGrupoInterface), and three list methods return groups of a fiscalization through
''' different BD queries. The two Limpa methods take the caller's connection and transaction, so
''' their work joins an outer transaction that this class never commits.
''' </summary>
Public Class GrupoFiscalizadoRN
    ''' <summary>
    ''' The group is chosen by name together with the fiscalization number, not by its own key; what
    ''' comes back when nothing matches is decided by GrupoFiscalizadoBD, since its result is
    ''' returned as is.
    ''' </summary>
    Public Function ConsultaGrupoInterface(ByVal nomeGrupo As String, ByVal nroIntFiscalizacao As Long) As GrupoFiscalizadoED
        Dim _GrupoFiscalizadoBD As New GrupoFiscalizadoBD()
        Dim _GrupoFiscalizadoED As New GrupoFiscalizadoED()

        Try
            _GrupoFiscalizadoED = _GrupoFiscalizadoBD.ConsultaGrupoInterface(nomeGrupo, nroIntFiscalizacao)
        Catch ex As Exception
            Throw ex
        End Try

        Return _GrupoFiscalizadoED
    End Function

    Public Function LimpaBaseGrupoFiscalizado(ByVal conn As OleDb.OleDbConnection, ByVal transaction As OleDb.OleDbTransaction) As Boolean
        Dim _GrupoFiscalizadoBD As New GrupoFiscalizadoBD()

        Try
            LimpaBaseGrupoFiscalizado = _GrupoFiscalizadoBD.LimpaBaseGrupoFiscalizado(conn, transaction)
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' nroIntFiscaliz is an Integer here, while the query methods in this class take Long, so a
    ''' Long value above Integer.MaxValue cannot be passed without the conversion failing.
    ''' </summary>
    Public Function LimpaRegistroGrupoFiscalizado(ByVal nroIntFiscaliz As Integer,
                                    ByVal conn As OleDb.OleDbConnection,
                                    ByVal transaction As OleDb.OleDbTransaction) As Boolean
        Dim _GrupoFiscalizadoBD As New GrupoFiscalizadoBD()

        Try
            LimpaRegistroGrupoFiscalizado = _GrupoFiscalizadoBD.LimpaRegistroGrupoFiscalizado(nroIntFiscaliz, conn, transaction)
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Public Function ConsultaGrupo(ByVal nroIntGrupoFiscalizado As Long) As GrupoFiscalizadoED
        Dim objGrupoFiscalizadoBD As New GrupoFiscalizadoBD()
        Dim objGrupoFiscalizadoED As New GrupoFiscalizadoED()

        Try
            objGrupoFiscalizadoED = objGrupoFiscalizadoBD.ConsultaGrupo(nroIntGrupoFiscalizado)
        Catch ex As Exception
            Throw ex
        End Try

        Return objGrupoFiscalizadoED
    End Function

    Public Function BuscaGruposFiscalizacao(ByVal nroIntFiscalizacao As Long) As List(Of GrupoFiscalizadoED)
        Dim _GrupoFiscalizadoBD As New GrupoFiscalizadoBD()
        Dim _lstGrupos As New List(Of GrupoFiscalizadoED)

        Try
            _lstGrupos = _GrupoFiscalizadoBD.BuscaGruposFiscalizacao(nroIntFiscalizacao)
        Catch ex As Exception
            Throw ex
        End Try

        Return _lstGrupos
    End Function

    ''' <summary>
    ''' BuscaGruposFiscalizacao, BuscaGruposFixos and BuscaTodosGrupos share one signature and
    ''' differ only in the BD method they call, so which subset of groups each returns is set in
    ''' GrupoFiscalizadoBD.
    ''' </summary>
    Public Function BuscaGruposFixos(ByVal nroIntFiscalizacao As Long) As List(Of GrupoFiscalizadoED)
        Dim _GrupoFiscalizadoBD As New GrupoFiscalizadoBD()
        Dim _lstGrupos As New List(Of GrupoFiscalizadoED)

        Try
            _lstGrupos = _GrupoFiscalizadoBD.BuscaGruposFixos(nroIntFiscalizacao)
        Catch ex As Exception
            Throw ex
        End Try

        Return _lstGrupos
    End Function

    Public Function BuscaTodosGrupos(ByVal nroIntFiscalizacao As Long) As List(Of GrupoFiscalizadoED)
        Dim _GrupoFiscalizadoBD As New GrupoFiscalizadoBD()
        Dim _lstGrupos As New List(Of GrupoFiscalizadoED)

        Try
            _lstGrupos = _GrupoFiscalizadoBD.BuscaTodosGrupos(nroIntFiscalizacao)
        Catch ex As Exception
            Throw ex
        End Try

        Return _lstGrupos
    End Function
End Class
