' Deletes rows from CAFFISCALIZEXPEDIEN on a connection and transaction supplied by the caller.
' One method deletes the rows of a single fiscalização and the other empties the whole table.
' Neither method commits or closes anything, so the delete becomes final only when the caller
' commits.
Imports PRCAFLIB
Imports System.Data.OleDb

Public Class FiscalizacaoExpedienteBD

#Region "Limpa Base Fiscalizacao Expediente"
	Public Function LimpaRegistroFiscalizacaoExpediente(ByVal nroIntFiscaliz As Integer, ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean

		Dim dr As OleDbDataReader
		Dim cmd As OleDbCommand

		Dim sql As String

		sql = " DELETE " & _
				  " * FROM CAFFISCALIZEXPEDIEN" & _
			" WHERE nroIntFiscalizacao = " & nroIntFiscaliz

		Try
			cmd = New OleDbCommand(sql, conn, transaction)
			' The DELETE runs through ExecuteReader and only the reader is closed. The
			' affected-row count is never read, so True comes back even when nothing matched, and
			' database errors are rethrown.
			dr = cmd.ExecuteReader()
		Catch ex As Exception
			Throw ex
		Finally
			If dr IsNot Nothing Then
				dr.Close()
			End If
		End Try

		Return True

	End Function

	Public Function LimpaBaseFiscalizacaoExpediente(ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean

		Dim dr As OleDbDataReader
		Dim cmd As OleDbCommand

		Dim sql As String

		sql = " DELETE " & _
				  " * FROM CAFFISCALIZEXPEDIEN"

		Try
			cmd = New OleDbCommand(sql, conn, transaction)
			dr = cmd.ExecuteReader()
		Catch ex As Exception
			Throw ex
		Finally
			If dr IsNot Nothing Then
				dr.Close()
			End If
		End Try

		Return True

	End Function
#End Region

End Class
