' Stand-in for the CAF library's inspector and team classes (FiscalED, FiscalRN, EquipeED, EquipeRN):
' online they read the Fiscal, Fiscalizacao and Equipe services, offline the local base's copies
' (tables CAFFISCAL, CAFEQUIPE, CAFEQUIPEFISCAL) through OleDb.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb

Public Class FiscalED
    Public Property NroIntFiscal As Integer
    Public Property NomeFiscal As String
    Public Property CpfFiscal As String
    Public Property Email As String
    Public Property NroCelular As String
    Public Property NroMatriculaId As String
    Public Property codOperKSca01 As String
    Public Property siglaClienteKSca01 As String

    Public Overrides Function ToString() As String
        Return NomeFiscal
    End Function

    Friend Shared Function DoServico(ByVal o As FiscalWS.fiscalED) As FiscalED
        If o Is Nothing Then Return Nothing
        Return New FiscalED With {.NroIntFiscal = o.nroIntFiscal, .NomeFiscal = o.nomeFiscal, .CpfFiscal = If(o.cpfFiscalSpecified, CStr(o.cpfFiscal), ""), .Email = o.email,
                                  .NroCelular = If(o.nroCelularSpecified, CStr(o.nroCelular), ""), .NroMatriculaId = If(o.nroMatriculaIdSpecified, CStr(o.nroMatriculaId), ""),
                                  .codOperKSca01 = If(o.codOperSCASpecified, CStr(o.codOperSCA), ""), .siglaClienteKSca01 = o.siglaClienteSCA}
    End Function

    Friend Shared Function DaLinha(ByVal r As DataRow) As FiscalED
        Return New FiscalED With {.NroIntFiscal = BDLocal.Valor(r, "nroIntFiscal"), .NomeFiscal = BDLocal.Valor(r, "nomeFiscal"), .CpfFiscal = "" & BDLocal.Valor(r, "cpfFiscal"),
                                  .Email = BDLocal.Valor(r, "email"), .NroCelular = "" & BDLocal.Valor(r, "nroCelular"), .NroMatriculaId = "" & BDLocal.Valor(r, "nroMatriculaId"),
                                  .codOperKSca01 = "" & BDLocal.Valor(r, "codOperKSca01"), .siglaClienteKSca01 = BDLocal.Valor(r, "siglaClienteKSca01")}
    End Function
End Class

Public Class FiscalRN

    Private Function Cliente() As FiscalWS.FiscalRNImplClient
        Dim c As New FiscalWS.FiscalRNImplClient(CCafGen.GetBind(), CCafGen.GetEndpointAddress("Fiscal"))
        CCafGen.gSubSetaDadosSessao(c)
        Return c
    End Function

    Public Function Consulta(ByVal nroIntFiscal As Long) As FiscalED
        If nroIntFiscal = 0 Then Return Nothing
        If CCafGen.Logado() Then
            Return FiscalED.DoServico(Cliente().consulta(New FiscalWS.fiscalED With {.nroIntFiscal = nroIntFiscal, .nroIntFiscalSpecified = True}))
        End If
        Dim t As DataTable = BDLocal.Consulta("SELECT * FROM CAFFISCAL WHERE nroIntFiscal = ?", nroIntFiscal)
        Return If(t.Rows.Count = 0, Nothing, FiscalED.DaLinha(t.Rows(0)))
    End Function

    Public Function ConsultaNomeFiscal(ByVal nroIntFiscal As Long) As String
        Dim o As FiscalED = Consulta(nroIntFiscal)
        Return If(o Is Nothing, "", o.NomeFiscal)
    End Function

    ''' <summary>Inspectors matching the filled fields of the filter (name by part).</summary>
    Public Function Lista(ByVal filtro As FiscalED) As List(Of FiscalED)
        Dim lst As New List(Of FiscalED)
        If CCafGen.Logado() Then
            Dim ed As New FiscalWS.fiscalED With {.nomeFiscal = If(filtro.NomeFiscal = "", Nothing, filtro.NomeFiscal)}
            If Val(filtro.CpfFiscal) <> 0 Then ed.cpfFiscal = Val(filtro.CpfFiscal) : ed.cpfFiscalSpecified = True
            If Val(filtro.NroMatriculaId) <> 0 Then ed.nroMatriculaId = Val(filtro.NroMatriculaId) : ed.nroMatriculaIdSpecified = True
            If Val(filtro.codOperKSca01) <> 0 Then ed.codOperSCA = Val(filtro.codOperKSca01) : ed.codOperSCASpecified = True
            Dim r() As FiscalWS.fiscalED = Cliente().lista(ed, New FiscalWS.propriedadesLista)
            If r IsNot Nothing Then lst.AddRange(r.Select(Function(o) FiscalED.DoServico(o)))
            Return lst
        End If
        Dim t As DataTable = BDLocal.Consulta("SELECT * FROM CAFFISCAL WHERE (? = '' OR nomeFiscal LIKE ?) AND (? = 0 OR cpfFiscal = ?) AND (? = 0 OR nroMatriculaId = ?) AND (? = 0 OR codOperKSca01 = ?) ORDER BY nomeFiscal",
                                              "" & filtro.NomeFiscal, "%" & filtro.NomeFiscal & "%", Val(filtro.CpfFiscal), Val(filtro.CpfFiscal), Val(filtro.NroMatriculaId), Val(filtro.NroMatriculaId), Val(filtro.codOperKSca01), Val(filtro.codOperKSca01))
        For Each r As DataRow In t.Rows
            lst.Add(FiscalED.DaLinha(r))
        Next
        Return lst
    End Function

    ''' <summary>The inspectors of one inspection: its team's current inspectors, else the distributed inspector and the auxiliary one.</summary>
    Public Function BuscaFiscaisDaFiscalizacao(ByVal nroIntFiscalizacao As Integer) As List(Of FiscalED)
        Dim lst As New List(Of FiscalED)
        If CCafGen.Logado() Then
            Dim c As New FiscalizacaoWS.FiscalizacaoRNImplClient(CCafGen.GetBind(), CCafGen.GetEndpointAddress("Fiscalizacao"))
            CCafGen.gSubSetaDadosSessao(c)
            Dim f As FiscalizacaoWS.fiscalizacaoED = c.consulta(New FiscalizacaoWS.fiscalizacaoED With {.nroIntFiscalizacao = nroIntFiscalizacao, .nroIntFiscalizacaoSpecified = True})
            If f Is Nothing Then Return lst
            If f.nroIntEquipe > 0 Then Return New EquipeRN().BuscaNomeFiscaisPorEquipe(f.nroIntEquipe)
            For Each nro As Integer In {If(f.distribuicaoExpedienteEDOrigemFiscalizacao Is Nothing, 0, f.distribuicaoExpedienteEDOrigemFiscalizacao.nroIntFiscal), f.nroIntFiscalAuxiliar}
                If nro > 0 Then lst.Add(Consulta(nro))
            Next
            Return lst
        End If
        Dim t As DataTable = BDLocal.Consulta("SELECT F.* FROM CAFFISCAL F, CAFFISCALIZACAO Z WHERE Z.nroIntFiscalizacao = ? AND (F.nroIntFiscal = Z.nroIntFiscal OR F.nroIntFiscal = Z.nroIntFiscalAuxiliar)", nroIntFiscalizacao)
        For Each r As DataRow In t.Rows
            lst.Add(FiscalED.DaLinha(r))
        Next
        Return lst
    End Function

End Class

Public Class EquipeED
    Public Property NroIntEquipe As Integer
    Public Property Descricao As String
    Public Property TpSituacao As Integer

    Public Overrides Function ToString() As String
        Return Descricao
    End Function
End Class

Public Class EquipeRN

    Private Function Cliente() As EquipeWS.EquipeRNImplClient
        Dim c As New EquipeWS.EquipeRNImplClient(CCafGen.GetBind(), CCafGen.GetEndpointAddress("Equipe"))
        CCafGen.gSubSetaDadosSessao(c)
        Return c
    End Function

    Private Function Consulta(ByVal nroIntEquipe As Integer) As EquipeWS.equipeED
        Return Cliente().consulta(New EquipeWS.equipeED With {.nroIntEquipe = nroIntEquipe, .nroIntEquipeSpecified = True})
    End Function

    Public Function ListaEquipes() As List(Of EquipeED)
        Dim lst As New List(Of EquipeED)
        If CCafGen.Logado() Then
            Dim r() As EquipeWS.equipeED = Cliente().lista(New EquipeWS.equipeED, New EquipeWS.propriedadesLista)
            If r IsNot Nothing Then lst.AddRange(r.Select(Function(o) New EquipeED With {.NroIntEquipe = o.nroIntEquipe, .Descricao = o.descricao, .TpSituacao = o.tpSituacao}))
            Return lst
        End If
        For Each r As DataRow In BDLocal.Consulta("SELECT * FROM CAFEQUIPE ORDER BY descricao").Rows
            lst.Add(New EquipeED With {.NroIntEquipe = BDLocal.Valor(r, "nroIntEquipe"), .Descricao = BDLocal.Valor(r, "descricao"), .TpSituacao = BDLocal.Valor(r, "tpSituacao")})
        Next
        Return lst
    End Function

    Public Function ConsultaEquipe(ByVal nroIntEquipe As Integer) As EquipeED
        If CCafGen.Logado() Then
            Dim o As EquipeWS.equipeED = Consulta(nroIntEquipe)
            Return If(o Is Nothing, Nothing, New EquipeED With {.NroIntEquipe = o.nroIntEquipe, .Descricao = o.descricao, .TpSituacao = o.tpSituacao})
        End If
        Return ListaEquipes().FirstOrDefault(Function(o) o.NroIntEquipe = nroIntEquipe)
    End Function

    Public Function BuscaNomeEquipe(ByVal nroIntEquipe As Integer) As String
        If nroIntEquipe = 0 Then Return ""
        Dim o As EquipeED = ConsultaEquipe(nroIntEquipe)
        Return If(o Is Nothing, "", o.Descricao)
    End Function

    ''' <summary>The team's current inspectors (no end of validity).</summary>
    Public Function BuscaNomeFiscaisPorEquipe(ByVal nroIntEquipe As Integer) As List(Of FiscalED)
        Dim lst As New List(Of FiscalED)
        If CCafGen.Logado() Then
            Dim o As EquipeWS.equipeED = Consulta(nroIntEquipe)
            If o Is Nothing OrElse o.equipeFiscal Is Nothing Then Return lst
            Dim rn As New FiscalRN
            For Each ef As EquipeWS.equipeFiscalED In o.equipeFiscal
                If Not ef.dthFinalVigenciaSpecified Then lst.Add(rn.Consulta(If(ef.nroIntFiscalSpecified, ef.nroIntFiscal, ef.fiscalED.nroIntFiscal)))
            Next
            Return lst
        End If
        For Each r As DataRow In BDLocal.Consulta("SELECT F.* FROM CAFFISCAL F, CAFEQUIPEFISCAL E WHERE E.nroIntEquipe = ? AND E.nroIntFiscal = F.nroIntFiscal AND E.dthFinalVigencia IS NULL", nroIntEquipe).Rows
            lst.Add(FiscalED.DaLinha(r))
        Next
        Return lst
    End Function

End Class

''' <summary>Reads the local base (offline mode) with parameters.</summary>
Friend Module BDLocal
    Public Function Consulta(ByVal sSql As String, ByVal ParamArray valores() As Object) As DataTable
        Dim t As New DataTable()
        Using cn As New OleDbConnection(CCafGen.GetStringConexao())
            Using cmd As New OleDbCommand(sSql, cn)
                For Each v As Object In valores
                    cmd.Parameters.AddWithValue("?", v)
                Next
                cn.Open()
                Using da As New OleDbDataAdapter(cmd)
                    da.Fill(t)
                End Using
            End Using
        End Using
        Return t
    End Function

    Public Function Valor(ByVal r As DataRow, ByVal sColuna As String) As Object
        If Not r.Table.Columns.Contains(sColuna) OrElse IsDBNull(r(sColuna)) Then Return Nothing
        Return r(sColuna)
    End Function
End Module
