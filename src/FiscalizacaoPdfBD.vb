' Reads and writes CAFFISCALIZACAOPDF, which links a fiscalização to its PDF report files. Several
' methods come in pairs: one uses the shared pMDB recordset layer (or, when Logado() is false, a
' connection opened from GetStringConexao), and the overload that takes a connection and
' transaction runs its SQL on those, leaving commit and closing to the caller. Consulta instead
' calls the FiscalizacaoPdf web service when Logado() is true. ObtemProxNroInt returns the highest
' stored nroIntFiscPdf, and IncluirPdf writes whatever NroIntFiscPdf the caller has set, so key
' assignment rests with the caller.
Imports PRCAFLIB
Imports PRD1LibC
Imports System.Data.OleDb
Imports TELLEREN.FiscalizacaoPdfWS
Imports System.ServiceModel

Public Class FiscalizacaoPdfBD

	''' <summary>
	''' Sorting by nroIntFiscPdf descending puts the highest key in the first snapshot row. That
	''' value is returned as read, without incrementing, and an empty table gives 0. For example,
	''' keys 3, 7 and 5 yield 7.
	''' </summary>
	Public Function ObtemProxNroInt() As Integer
		Dim rs As PRRecordSet
		Dim sql As String

		ObtemProxNroInt = 0

		sql = " SELECT * " & _
						" FROM CAFFISCALIZACAOPDF   F " & _
				  " ORDER BY nroIntFiscPdf DESC "

		Try
			rs = pMDB.OpenPRRecordSet(sql, prTipoPRRecordset.prOpenSnapshot)

			If rs.RecordCount > 0 Then
				ObtemProxNroInt = CInt(rs.Fields("nroIntFiscPdf").Value)
			Else
				ObtemProxNroInt = 0

			End If

		Catch ex As System.Exception
			Throw ex
		Finally
			If rs IsNot Nothing Then rs.CloseRSet()
		End Try

	End Function

	''' <summary>
	''' Same lookup, but on the caller's connection and transaction, so rows already written within
	''' that transaction are included. Only the first Read is used, and an empty table gives 0.
	''' </summary>
	Public Function ObtemProxNroInt(ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Integer

		Dim dr As OleDbDataReader
		Dim cmd As OleDbCommand

		Dim sql As String

		Dim retorno As Boolean

		ObtemProxNroInt = 0

		sql = " SELECT * " & _
						" FROM CAFFISCALIZACAOPDF   F " & _
				  " ORDER BY nroIntFiscPdf DESC "

		Try
			cmd = New OleDbCommand(sql, conn, transaction)
			dr = cmd.ExecuteReader()

			retorno = dr.Read

			If retorno Then
				ObtemProxNroInt = CInt(dr("nroIntFiscPdf"))
			Else
				ObtemProxNroInt = 0

			End If

		Catch ex As Exception
			Throw ex
		Finally
			If dr IsNot Nothing Then
				dr.Close()
			End If
		End Try

	End Function

	Public Function IncluirPdf(ByVal fiscalizacaoPdfED As FiscalizacaoPdfED) As Boolean
		Dim rs As PRRecordSet
		Dim dData As Date = Now()

		Try

			' Opens the table itself as a dynaset, appends one row with AddNew and persists it
			' with Update. No key is generated here: NroIntFiscPdf is written exactly as the
			' caller set it.
			rs = pMDB.OpenPRRecordSet("CAFFISCALIZACAOPDF", prTipoPRRecordset.prOpenDynaset)
			rs.AddNew()

			rs.Fields("NroIntFiscPdf").Value = fiscalizacaoPdfED.NroIntFiscPdf
			rs.Fields("NroIntFiscalizacao").Value = fiscalizacaoPdfED.NroIntFiscalizacao
			rs.Fields("tpRelatorio").Value = fiscalizacaoPdfED.TpRelatorio
			rs.Fields("caminhoArquivo").Value = fiscalizacaoPdfED.CaminhoArquivo
			rs.Fields("nomeArquivo").Value = fiscalizacaoPdfED.NomeArquivo
			
			rs.Update()

		Catch ex As System.Exception
			Throw ex
		Finally
			If rs IsNot Nothing Then rs.CloseRSet()
		End Try

		Return True
	End Function

	Public Function IncluirPdf(ByVal fiscalizacaoPdfED As FiscalizacaoPdfED, ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean
		Dim dr As OleDbDataReader
		Dim cmd As OleDbCommand

		Dim sql As String

		Try
			' OLE DB binds the ? markers by position, not by parameter name, so the AddWithValue
			' calls below must stay in the same order as the column list.
			sql = "INSERT INTO CAFFISCALIZACAOPDF (NroIntFiscPdf, NroIntFiscalizacao, tpRelatorio, caminhoArquivo, nomeArquivo) VALUES(?, ?, ?, ?, ?)"

			cmd = New OleDbCommand(sql, conn, transaction)
			cmd.Parameters.AddWithValue("NroIntFiscPdf", fiscalizacaoPdfED.NroIntFiscPdf)
			cmd.Parameters.AddWithValue("NroIntFiscalizacao", fiscalizacaoPdfED.NroIntFiscalizacao)
			cmd.Parameters.AddWithValue("tpRelatorio", fiscalizacaoPdfED.TpRelatorio)
			' If() replaces a Nothing path or file name with an empty string, so these two columns
			' are written as empty text rather than being given no value.
			cmd.Parameters.AddWithValue("caminhoArquivo", If(fiscalizacaoPdfED.CaminhoArquivo, String.Empty))
			cmd.Parameters.AddWithValue("nomeArquivo", If(fiscalizacaoPdfED.NomeArquivo, String.Empty))
			' The INSERT goes through ExecuteReader and the reader is only closed. Success is
			' judged solely by the absence of an exception.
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

	Public Function Lista(ByVal nroIntFiscalizacao As Long) As List(Of FiscalizacaoPdfED)
		Dim lFiscalizacaoPdf As List(Of FiscalizacaoPdfED)
		Dim rs As PRRecordSet
		Dim sql As String

		Dim fiscalizacaoPdf As FiscalizacaoPdfED
		Dim cn As OleDbConnection
		Dim cmd As OleDbCommand
		Dim dr As OleDbDataReader

		lFiscalizacaoPdf = New List(Of FiscalizacaoPdfED)

		' The Long id is concatenated into the SQL as digits. Rows come back in ascending
		' NroIntFiscPdf order, and the list keeps that order.
		sql = "SELECT * FROM CAFFISCALIZACAOPDF H WHERE  H.nroIntFiscalizacao = " & nroIntFiscalizacao.ToString() & " ORDER BY NroIntFiscPdf"

		' Logado() selects the data path: either the shared pMDB recordset, or a private
		' OleDbConnection that is opened here and closed in Finally.
		If Logado() Then
			Try
				rs = pMDB.OpenPRRecordSet(sql, prTipoPRRecordset.prOpenSnapshot)

				Do While Not (rs.EOF)

					fiscalizacaoPdf = New FiscalizacaoPdfED

					' A column is copied only when it is not DBNull, so a null column leaves the
					' property at the value a new FiscalizacaoPdfED starts with.
					If (rs.Fields("NroIntFiscPdf").Value IsNot DBNull.Value) Then
						fiscalizacaoPdf.NroIntFiscPdf = CInt(rs.Fields("NroIntFiscPdf").Value)
					End If

					If (rs.Fields("NroIntFiscalizacao").Value IsNot DBNull.Value) Then
						fiscalizacaoPdf.NroIntFiscalizacao = CInt(rs.Fields("NroIntFiscalizacao").Value)
					End If

					If (rs.Fields("tpRelatorio").Value IsNot DBNull.Value) Then
						fiscalizacaoPdf.TpRelatorio = CInt(rs.Fields("tpRelatorio").Value)
					End If

					If (rs.Fields("caminhoArquivo").Value IsNot DBNull.Value) Then
						fiscalizacaoPdf.CaminhoArquivo = CStr(rs.Fields("caminhoArquivo").Value)
					End If

					If (rs.Fields("nomeArquivo").Value IsNot DBNull.Value) Then
						fiscalizacaoPdf.NomeArquivo = CStr(rs.Fields("nomeArquivo").Value)
					End If
					
					lFiscalizacaoPdf.Add(fiscalizacaoPdf)
					rs.MoveNext()
				Loop


			Catch ex As System.Exception
				Throw ex
			Finally
				If rs IsNot Nothing Then rs.CloseRSet()
			End Try
		Else
			cn = New OleDbConnection
			cmd = New OleDbCommand

			Try
				cn.ConnectionString = GetStringConexao()

				cmd.CommandText = sql
				cn.Open()
				cmd.Connection = cn

				dr = cmd.ExecuteReader()

				Do While (dr.Read)

					fiscalizacaoPdf = New FiscalizacaoPdfED

					If (dr.Item("NroIntFiscPdf") IsNot DBNull.Value) Then
						fiscalizacaoPdf.NroIntFiscPdf = CInt(dr.Item("NroIntFiscPdf"))
					End If

					If (dr.Item("NroIntFiscalizacao") IsNot DBNull.Value) Then
						fiscalizacaoPdf.NroIntFiscalizacao = CInt(dr.Item("NroIntFiscalizacao"))
					End If

					If (dr.Item("tpRelatorio") IsNot DBNull.Value) Then
						fiscalizacaoPdf.TpRelatorio = CInt(dr.Item("tpRelatorio"))
					End If

					If (dr.Item("caminhoArquivo") IsNot DBNull.Value) Then
						fiscalizacaoPdf.CaminhoArquivo = CStr(dr.Item("caminhoArquivo"))
					End If

					If (dr.Item("nomeArquivo") IsNot DBNull.Value) Then
						fiscalizacaoPdf.NomeArquivo = CStr(dr.Item("nomeArquivo"))
					End If

					lFiscalizacaoPdf.Add(fiscalizacaoPdf)
				Loop
			Catch ex As Exception
				Throw ex
			Finally
				If dr IsNot Nothing Then
					dr.Close()
				End If

				' The connection is closed even when reading throws. With no matching rows the
				' method returns an empty list, never Nothing.
				cn.Close()
			End Try
		End If

		Return lFiscalizacaoPdf

	End Function

	Public Function Lista(ByVal nroIntFiscalizacao As Long, ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As List(Of FiscalizacaoPdfED)
		Dim lFiscalizacaoPdf As List(Of FiscalizacaoPdfED)
		Dim rs As PRRecordSet
		Dim sql As String

		Dim fiscalizacaoPdf As FiscalizacaoPdfED
		Dim cmd As OleDbCommand
		Dim dr As OleDbDataReader

		lFiscalizacaoPdf = New List(Of FiscalizacaoPdfED)

		sql = "SELECT * FROM CAFFISCALIZACAOPDF H WHERE  H.nroIntFiscalizacao = " & nroIntFiscalizacao.ToString() & " ORDER BY NroIntFiscPdf"

		' When Logado() is true, the connection and transaction passed in are ignored and pMDB is
		' used, so these reads do not go through the caller's transaction.
		If Logado() Then
			Try
				rs = pMDB.OpenPRRecordSet(sql, prTipoPRRecordset.prOpenSnapshot)

				Do While Not (rs.EOF)

					fiscalizacaoPdf = New FiscalizacaoPdfED

					If (rs.Fields("NroIntFiscPdf").Value IsNot DBNull.Value) Then
						fiscalizacaoPdf.NroIntFiscPdf = CInt(rs.Fields("NroIntFiscPdf").Value)
					End If

					If (rs.Fields("NroIntFiscalizacao").Value IsNot DBNull.Value) Then
						fiscalizacaoPdf.NroIntFiscalizacao = CInt(rs.Fields("NroIntFiscalizacao").Value)
					End If

					If (rs.Fields("tpRelatorio").Value IsNot DBNull.Value) Then
						fiscalizacaoPdf.TpRelatorio = CInt(rs.Fields("tpRelatorio").Value)
					End If

					If (rs.Fields("caminhoArquivo").Value IsNot DBNull.Value) Then
						fiscalizacaoPdf.CaminhoArquivo = CStr(rs.Fields("caminhoArquivo").Value)
					End If

					If (rs.Fields("nomeArquivo").Value IsNot DBNull.Value) Then
						fiscalizacaoPdf.NomeArquivo = CStr(rs.Fields("nomeArquivo").Value)
					End If

					lFiscalizacaoPdf.Add(fiscalizacaoPdf)
					rs.MoveNext()
				Loop


			Catch ex As System.Exception
				Throw ex
			Finally
				If rs IsNot Nothing Then rs.CloseRSet()
			End Try
		Else
			Try
				' Runs on the caller's connection and transaction. Only the reader is closed; the
				' connection stays open for the caller.
				cmd = New OleDbCommand(sql, conn, transaction)
				dr = cmd.ExecuteReader()

				Do While (dr.Read)

					fiscalizacaoPdf = New FiscalizacaoPdfED

					If (dr.Item("NroIntFiscPdf") IsNot DBNull.Value) Then
						fiscalizacaoPdf.NroIntFiscPdf = CInt(dr.Item("NroIntFiscPdf"))
					End If

					If (dr.Item("NroIntFiscalizacao") IsNot DBNull.Value) Then
						fiscalizacaoPdf.NroIntFiscalizacao = CInt(dr.Item("NroIntFiscalizacao"))
					End If

					If (dr.Item("tpRelatorio") IsNot DBNull.Value) Then
						fiscalizacaoPdf.TpRelatorio = CInt(dr.Item("tpRelatorio"))
					End If

					If (dr.Item("caminhoArquivo") IsNot DBNull.Value) Then
						fiscalizacaoPdf.CaminhoArquivo = CStr(dr.Item("caminhoArquivo"))
					End If

					If (dr.Item("nomeArquivo") IsNot DBNull.Value) Then
						fiscalizacaoPdf.NomeArquivo = CStr(dr.Item("nomeArquivo"))
					End If

					lFiscalizacaoPdf.Add(fiscalizacaoPdf)
				Loop
			Catch ex As Exception
				Throw ex
			Finally
				If dr IsNot Nothing Then
					dr.Close()
				End If

			End Try
		End If

		Return lFiscalizacaoPdf

	End Function

	Public Function Consulta(iNroIntFiscalizacao As Integer, iTpRelatorio As Integer) As FiscalizacaoPdfED
		Dim fiscalizacaoPdf As FiscalizacaoPdfED

		Dim cn As OleDbConnection
		Dim cmd As OleDbCommand
		Dim dr As OleDbDataReader

		Dim sql As String

		If Logado() Then
			Dim fiscalizacaoRN As FiscalizacaoPdfRNImplClient
			Try
				Dim binding As BasicHttpBinding = GetBind()
				' Raises the binding's string and message size limits well above the
				' BasicHttpBinding defaults, so a response carrying PDF content is not rejected
				' for its size.
				binding.ReaderQuotas.MaxStringContentLength = 2147399999
				binding.MaxReceivedMessageSize = 2147399999

				fiscalizacaoRN = New FiscalizacaoPdfRNImplClient(binding, GetEndpointAddress("FiscalizacaoPdf"))
				' Este comando joga os dados de sessão para o WS...

				gSubSetaDadosSessao(fiscalizacaoRN)

				Dim fiscalizacaoPdfED1 As New FiscalizacaoPdfWS.fiscalizacaoPdfED
				Dim lFiscalizacaoPdfED As FiscalizacaoPdfWS.fiscalizacaoPdfED()

				' The generated proxy serializes these value-type filters only when their
				' Specified flag is True. Without the flags, the service receives no filter.
				fiscalizacaoPdfED1.nroIntFiscalizacaoSpecified = True
				fiscalizacaoPdfED1.nroIntFiscalizacao = iNroIntFiscalizacao

				fiscalizacaoPdfED1.tpRelatorioSpecified = True
				fiscalizacaoPdfED1.tpRelatorio = iTpRelatorio


				Dim propriedadeLista As New propriedadesLista

				' Asks the service to sort by nroIntFiscPdf descending, so element 0 is the record
				' with the highest key for this fiscalização and report type.
				ReDim propriedadeLista.ordenacao(0)
				propriedadeLista.ordenacao(0) = New ordem
				propriedadeLista.ordenacao(0).propriedade = "nroIntFiscPdf"
				propriedadeLista.ordenacao(0).crescente = False


				lFiscalizacaoPdfED = fiscalizacaoRN.lista(fiscalizacaoPdfED1, propriedadeLista)

				' Only the PDF content, path and file name are copied, and the ids stay unset on
				' this path. If the service returns Nothing, the method returns Nothing.
				If lFiscalizacaoPdfED IsNot Nothing Then
					fiscalizacaoPdf = New FiscalizacaoPdfED

					fiscalizacaoPdf.ArquivoPdf = lFiscalizacaoPdfED(0).arquivoPdfW


					fiscalizacaoPdf.CaminhoArquivo = lFiscalizacaoPdfED(0).caminhoArquivo


					fiscalizacaoPdf.NomeArquivo = lFiscalizacaoPdfED(0).nomeArquivo

				End If

			Catch ex As Exception
				Throw ex
			Finally
				' Placed in Finally so the client reaches FechaCliente whether lista succeeded or
				' threw.
				FechaCliente(fiscalizacaoRN)
			End Try

		Else
			cn = New OleDbConnection
			cmd = New OleDbCommand

			Try

				' Filters on both the fiscalização and the report type, in ascending NroIntFiscPdf
				' order.
				sql = "SELECT * FROM CAFFISCALIZACAOPDF H WHERE  H.nroIntFiscalizacao = " & iNroIntFiscalizacao.ToString & " and " & _
							  " H.tpRelatorio = " & iTpRelatorio & " ORDER BY NroIntFiscPdf"

				cn.ConnectionString = GetStringConexao()

				cmd.CommandText = sql
				cn.Open()
				cmd.Connection = cn

				dr = cmd.ExecuteReader()

				' Each row replaces the previous object, so the loop ends holding the last row,
				' which has the highest NroIntFiscPdf, matching the web-service path. For example,
				' keys 2 and 9 return the row with 9. With no rows the result stays Nothing, and
				' ArquivoPdf is never filled on this path.
				Do While (dr.Read)

					fiscalizacaoPdf = New FiscalizacaoPdfED

					If (dr.Item("NroIntFiscPdf") IsNot DBNull.Value) Then
						fiscalizacaoPdf.NroIntFiscPdf = CInt(dr.Item("NroIntFiscPdf"))
					End If

					If (dr.Item("NroIntFiscalizacao") IsNot DBNull.Value) Then
						fiscalizacaoPdf.NroIntFiscalizacao = CInt(dr.Item("NroIntFiscalizacao"))
					End If

					If (dr.Item("tpRelatorio") IsNot DBNull.Value) Then
						fiscalizacaoPdf.TpRelatorio = CInt(dr.Item("tpRelatorio"))
					End If

					If (dr.Item("caminhoArquivo") IsNot DBNull.Value) Then
						fiscalizacaoPdf.CaminhoArquivo = CStr(dr.Item("caminhoArquivo"))
					End If

					If (dr.Item("nomeArquivo") IsNot DBNull.Value) Then
						fiscalizacaoPdf.NomeArquivo = CStr(dr.Item("nomeArquivo"))
					End If

				Loop

			Catch ex As Exception
				Throw ex
			Finally
				If dr IsNot Nothing Then
					dr.Close()
				End If

				cn.Close()
			End Try
		End If

		Return fiscalizacaoPdf

	End Function

#Region "Limpa Base Fiscalizacao Pdf"
	''' <summary>
	''' Removes every row of the table within the caller's transaction. True is returned whatever
	''' the row count, and errors are rethrown.
	''' </summary>
	Public Function LimpaBaseFiscalizacaoPdf(ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean

		Dim dr As OleDbDataReader
		Dim cmd As OleDbCommand

		Dim sql As String

		sql = " DELETE " & _
				  " * FROM caffiscalizacaopdf"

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

	''' <summary>
	''' Same delete, limited to one fiscalização. The Integer id is concatenated into the WHERE
	''' clause.
	''' </summary>
	Public Function LimpaRegistroFiscalizacaoPdf(ByVal nroIntFiscaliz As Integer, ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean

		Dim dr As OleDbDataReader
		Dim cmd As OleDbCommand

		Dim sql As String

		sql = " DELETE " & _
				  " * FROM caffiscalizacaopdf" & _
			" WHERE nroIntFiscalizacao = " & nroIntFiscaliz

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
