Imports PRDLib
Imports System.Data.OleDb
Imports System.Collections.Generic

''' <summary>
''' Region lookups and clearing of the region table. Every method uses a fresh RegiaoBD and rethrows
''' database errors.
''' </summary>
Public Class RegiaoRN
    'Lista todos os anos presentes na tabela TB_RGIAO
    Public Function ListaAnosRegiao() As List(Of RegiaoED)
        Dim listRegiao As New List(Of RegiaoED)
        Dim regiaoBD As New RegiaoBD

        Try
            ' The empty list created above is discarded, and callers get the BD's list as is.
            listRegiao = regiaoBD.ListaAnosRegiao()
        Catch excptRegiaoRN As Exception
            Throw excptRegiaoRN
        End Try

        Return listRegiao
    End Function

    Public Function ListaRegiaoPorAno(ByVal iAnoRegiao As Integer) As List(Of RegiaoED)
        Dim listRegiao As New List(Of RegiaoED)
        Dim regiaoBD As New RegiaoBD

        Try
            listRegiao = regiaoBD.ListaRegiaoPorAno(iAnoRegiao)
        Catch excptRegiaoRN As Exception
            Throw excptRegiaoRN
        End Try

        Return listRegiao
    End Function

    ' Retorna o codigo e descricao de uma regiao
    ' Codigo da Regiao - Obs:. Campo KGID209
    ' Descricao da Regiao - Obs:. Campo KGIE132
    Public Function CodigoEDescricaoRegiao(ByVal iNroIntRegiao As Integer) As String
        Dim regiaoBD As RegiaoBD = New RegiaoBD

        Try
            ' Code and description come back as one string, so callers who need them apart must
            ' separate them themselves.
            Return regiaoBD.CodigoEDescricaoRegiao(iNroIntRegiao)
        Catch excptRegiao As Exception
            Throw excptRegiao
        End Try
    End Function

    ' Retorna o a descricao de uma regiao
    ' Descricao da Regiao - Obs:. Campo KGIE132
    Public Function DescricaoRegiao(ByVal iNroIntRegiao As Integer) As String
        Dim regiaoBD As RegiaoBD = New RegiaoBD

        Try
            Return regiaoBD.DescricaoRegiao(iNroIntRegiao)
        Catch excptRegiao As Exception
            Throw excptRegiao
        End Try
    End Function

    Public Function LimpaBaseRegiao(ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean
        Dim regiaoBD As RegiaoBD = New RegiaoBD
        Try
            ' Clears the region table inside the caller's transaction. Commit, rollback and
            ' closing stay with the caller.
            Return regiaoBD.LimpaBaseRegiao(conn, transaction)
        Catch excptRegiao As Exception
            Throw excptRegiao
        End Try
    End Function
End Class
