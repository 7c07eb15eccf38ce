' Stand-in for the framework's PRD1LibC access to the module's local Access database (PRDataBase,
' PRRecordSet). Plain reads of the central base's reference tables kept in Dominios.xml (<Tabela>)
' are answered from there; every other query or command goes to the local base through OleDb on the
' program's StringConexao setting, inside the transaction GDDtrataBD.ExecTrans opened, if any (Mono
' has no OleDb: there it stops at the connection).

Public Enum prTipoPRRecordset
    prForwardOnly = 0
    pr_FORWARD_ONLY = 0
    prdbOpenForwardOnly = 0
    prPRRSetTipoForwardOnly = 0
    prSqlForward = 0
    prOpenDynaset = 1
    prdbOpenDynaset = 1
    prDynaset = 1
    prTipoPRRecordDynaset = 1
    prPRRSetTipoDynaset = 1
    pr_RSet_Dynaset = 1
    prConjuntoDeRegistrosDinamico = 1
    prRecordsetExtended = 1
    prOpenDynamic = 2
    prOpenSnapshot = 3
    prTipoSnapshoot = 3
    prOpenStatic = 3
    prTipoStaticRO = 4
    prTipoPRRecordset_Somente_Leitura = 4
    prRSReadOnly = 4
    prPesquisa = 5
End Enum

Public Class PRDataBase

    Private meTipo As enTipoMDB
    Private moTrataBD As _GDDtrataBD

    Public Sub New(Optional ByVal eTipo As enTipoMDB = enTipoMDB.pPRD_MDB, Optional ByVal oTrataBD As _GDDtrataBD = Nothing)
        meTipo = eTipo
        moTrataBD = oTrataBD
    End Sub

    Public ReadOnly Property Tipo As enTipoMDB
        Get
            Return meTipo
        End Get
    End Property

    Public Function OpenPRRecordSet(ByVal sSQL As String, Optional ByVal oTipo As Object = Nothing, Optional ByVal oOpcoes As Object = Nothing, Optional ByVal oTrava As Object = Nothing) As PRRecordSet
        ' The central base's reference tables listed in Dominios.xml (<Tabela>) are read from there; any other query from the local base.
        Dim m = System.Text.RegularExpressions.Regex.Match(sSQL, "^\s*SELECT\s+\*\s+FROM\s+(\w+)(?:\s+WHERE\s+(\w+)\s*=\s*'?([^'\s]*)'?)?(?:\s+ORDER\s+BY\s+(\w+))?\s*$", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
        Dim oNo As System.Xml.XmlElement = If(m.Success, DadosDominio.Documento.SelectSingleNode("/Dominios/Tabela[@nome='" & m.Groups(1).Value.ToUpperInvariant() & "']"), Nothing)
        If oNo Is Nothing Then Return New PRRecordSet(Comando(sSQL))
        Dim oTabela As New DataTable(m.Groups(1).Value)
        Dim lsLinhas As List(Of System.Xml.XmlElement) = oNo.SelectNodes("Linha").Cast(Of System.Xml.XmlElement)().ToList()
        If m.Groups(4).Success Then lsLinhas = lsLinhas.OrderBy(Function(l) Val(l.GetAttribute(m.Groups(4).Value))).ToList()
        For Each oAtr As System.Xml.XmlAttribute In lsLinhas.SelectMany(Function(l) l.Attributes.Cast(Of System.Xml.XmlAttribute)())
            If Not oTabela.Columns.Contains(oAtr.Name) Then oTabela.Columns.Add(oAtr.Name, GetType(String))
        Next
        For Each oLinha As System.Xml.XmlElement In lsLinhas
            If m.Groups(2).Success AndAlso oLinha.GetAttribute(m.Groups(2).Value) <> m.Groups(3).Value Then Continue For
            Dim oRow As DataRow = oTabela.NewRow()
            For Each oAtr As System.Xml.XmlAttribute In oLinha.Attributes
                oRow(oAtr.Name) = oAtr.Value
            Next
            oTabela.Rows.Add(oRow)
        Next
        Return New PRRecordSet(oTabela)
    End Function

    Public Sub Execute(ByVal sSQL As String, Optional ByVal oOpcoes As Object = Nothing)
        Dim oCmd As OleDb.OleDbCommand = Comando(sSQL)
        Dim bAbre As Boolean = oCmd.Connection.State <> ConnectionState.Open
        If bAbre Then oCmd.Connection.Open()
        Try
            oCmd.ExecuteNonQuery()
        Finally
            If bAbre Then oCmd.Connection.Close()
        End Try
    End Sub

    ''' <summary>A command on the local base: in the open ExecTrans transaction, else on its own connection.</summary>
    Private Function Comando(ByVal sSQL As String) As OleDb.OleDbCommand
        If moTrataBD IsNot Nothing AndAlso moTrataBD.moTransacao IsNot Nothing Then Return New OleDb.OleDbCommand(sSQL, moTrataBD.moConexaoTrans, moTrataBD.moTransacao)
        Return New OleDb.OleDbCommand(sSQL, New OleDb.OleDbConnection(Configuration.ConfigurationManager.AppSettings("StringConexao")))
    End Function
End Class

''' <summary>One field of the current record.</summary>
Public Class PRField
    Private moRS As PRRecordSet
    Private msNome As String

    Friend Sub New(ByVal oRS As PRRecordSet, ByVal sNome As String)
        moRS = oRS
        msNome = sNome
    End Sub

    Public ReadOnly Property Name As String
        Get
            Return msNome
        End Get
    End Property

    Public Property Value As Object
        Get
            Return moRS.LerCampo(msNome)
        End Get
        Set(ByVal value As Object)
            moRS.GravarCampo(msNome, value)
        End Set
    End Property
End Class

''' <summary>
''' A record set over rows held in a DataTable, with the DAO-style cursor the callers use: the
''' reference tables of Dominios.xml, or a query of the local base filled through OleDb, whose
''' Update and Delete are written back through the same adapter.
''' </summary>
Public Class PRRecordSet

    Private moTabela As DataTable
    Private miPos As Integer
    Private moNova As DataRow
    Private mbEditando As Boolean
    Private moAdaptador As OleDb.OleDbDataAdapter

    Public Sub New(ByVal oTabela As DataTable)
        moTabela = oTabela
        miPos = 0
    End Sub

    Friend Sub New(ByVal oComando As OleDb.OleDbCommand)
        moAdaptador = New OleDb.OleDbDataAdapter(oComando)
        Dim oConstrutor As New OleDb.OleDbCommandBuilder(moAdaptador) ' gives the adapter its INSERT, UPDATE and DELETE
        moTabela = New DataTable
        moAdaptador.Fill(moTabela)
    End Sub

    Public ReadOnly Property Fields(ByVal sNome As String) As PRField
        Get
            Return New PRField(Me, sNome)
        End Get
    End Property

    Default Public ReadOnly Property Item(ByVal sNome As String) As PRField
        Get
            Return New PRField(Me, sNome)
        End Get
    End Property

    Public ReadOnly Property RecordCount As Integer
        Get
            Return moTabela.Rows.Count
        End Get
    End Property

    Public ReadOnly Property EOF As Boolean
        Get
            Return miPos >= moTabela.Rows.Count
        End Get
    End Property

    Public ReadOnly Property BOF As Boolean
        Get
            Return miPos < 0 OrElse moTabela.Rows.Count = 0
        End Get
    End Property

    Public Sub MoveNext()
        miPos += 1
    End Sub

    Public Sub MoveFirst()
        miPos = 0
    End Sub

    Public Sub AddNew()
        moNova = moTabela.NewRow
        mbEditando = False
    End Sub

    Public Sub Edit()
        If EOF Then Throw New InvalidOperationException("Não há registro atual para editar.")
        mbEditando = True
    End Sub

    Public Sub Update()
        If moNova IsNot Nothing Then
            moTabela.Rows.Add(moNova)
            miPos = moTabela.Rows.Count - 1
            moNova = Nothing
        End If
        mbEditando = False
        If moAdaptador IsNot Nothing Then moAdaptador.Update(moTabela)
    End Sub

    Public Sub Delete()
        If EOF Then Throw New InvalidOperationException("Não há registro atual para excluir.")
        If moAdaptador Is Nothing Then
            moTabela.Rows.RemoveAt(miPos)
        Else
            moTabela.Rows(miPos).Delete()
            moAdaptador.Update(moTabela)
        End If
    End Sub

    Public Sub CloseRSet()
        moNova = Nothing
        mbEditando = False
    End Sub

    Public Sub Close()
        CloseRSet()
    End Sub

    Friend Function LerCampo(ByVal sNome As String) As Object
        Dim oLinha As DataRow = If(moNova, If(EOF, Nothing, moTabela.Rows(miPos)))
        If oLinha Is Nothing Then Throw New InvalidOperationException("Não há registro atual.")
        Return oLinha(sNome)
    End Function

    Friend Sub GravarCampo(ByVal sNome As String, ByVal oValor As Object)
        Dim oLinha As DataRow = moNova
        If oLinha Is Nothing Then
            If Not mbEditando Then Throw New InvalidOperationException("Chame AddNew ou Edit antes de gravar um campo.")
            oLinha = moTabela.Rows(miPos)
        End If
        If Not moTabela.Columns.Contains(sNome) Then moTabela.Columns.Add(sNome, GetType(Object))
        oLinha(sNome) = If(oValor, DBNull.Value)
    End Sub
End Class
