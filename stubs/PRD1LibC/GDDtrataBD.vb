' Stand-in for the framework's PRD1LibC data layer (GDDtrataBD / _GDDtrataBD): the domain tables (GDD)
' answered from the plain data file Dominios.xml shipped beside the host, and the entry to the local
' Access base (AbrePRBanco, ExecTrans), through OleDb (see PRDataBase.vb).
Imports System.IO
Imports System.Xml

Public Enum enTipoMDB
    pPRD_MDB = 0
End Enum

Public Enum enDAOTransaction
    BeginTrans = 1
    CommitTrans = 2
    RollbackTrans = 3
End Enum

''' <summary>One entry of a domain table: code and description.</summary>
Public Class CItemDominio
    Public Property Codigo As String
    Public Property Descricao As String

    Public Sub New(ByVal sCodigo As String, ByVal sDescricao As String)
        Codigo = sCodigo
        Descricao = sDescricao
    End Sub

    Public Overrides Function ToString() As String
        Return Descricao
    End Function
End Class

''' <summary>The domain data file (Dominios.xml), read once.</summary>
Public NotInheritable Class DadosDominio

    Public Const NomeArquivo As String = "Dominios.xml"

    Private Shared moDoc As XmlDocument

    Public Shared ReadOnly Property Documento As XmlDocument
        Get
            If moDoc Is Nothing Then
                Dim sCaminho As String = Caminho()
                If sCaminho Is Nothing Then
                    Throw New FileNotFoundException("O arquivo de domínios '" & NomeArquivo & "' não foi encontrado ao lado do programa.", NomeArquivo)
                End If
                Dim oDoc As New XmlDocument
                oDoc.Load(sCaminho)
                moDoc = oDoc
            End If
            Return moDoc
        End Get
    End Property

    Public Shared Function Caminho() As String
        Dim lsPastas As New List(Of String)
        lsPastas.Add(AppDomain.CurrentDomain.BaseDirectory)
        lsPastas.Add(Path.GetDirectoryName(GetType(DadosDominio).Assembly.Location))
        For Each sPasta As String In lsPastas
            If Not String.IsNullOrEmpty(sPasta) AndAlso File.Exists(Path.Combine(sPasta, NomeArquivo)) Then
                Return Path.Combine(sPasta, NomeArquivo)
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>Ids of every domain in the file, in file order.</summary>
    Public Shared Function Dominios() As List(Of CItemDominio)
        Dim lista As New List(Of CItemDominio)
        For Each oNo As XmlElement In Documento.SelectNodes("/Dominios/Dominio")
            lista.Add(New CItemDominio(oNo.GetAttribute("id"), oNo.GetAttribute("descricao")))
        Next
        Return lista
    End Function

    ''' <summary>Entries of one domain (id compared without case); empty when the domain is unknown.</summary>
    Public Shared Function Itens(ByVal sDominio As String) As List(Of CItemDominio)
        Dim lista As New List(Of CItemDominio)
        For Each oNo As XmlElement In Documento.SelectNodes("/Dominios/Dominio")
            If String.Equals(oNo.GetAttribute("id"), Trim(sDominio), StringComparison.OrdinalIgnoreCase) Then
                For Each oItem As XmlElement In oNo.SelectNodes("Item")
                    lista.Add(New CItemDominio(oItem.GetAttribute("codigo"), oItem.GetAttribute("descricao")))
                Next
            End If
        Next
        Return lista
    End Function

    ''' <summary>Municipalities: code, name, state.</summary>
    Public Shared Function Municipios() As List(Of XmlElement)
        Dim lista As New List(Of XmlElement)
        For Each oNo As XmlElement In Documento.SelectNodes("/Dominios/Municipios/Municipio")
            lista.Add(oNo)
        Next
        Return lista
    End Function

    ''' <summary>A code as the file writes it: numbers without leading zeros or decimals, enums by value.</summary>
    Public Shared Function NormalizaCodigo(ByVal oCodigo As Object) As String
        If oCodigo Is Nothing OrElse IsDBNull(oCodigo) Then Return ""
        If TypeOf oCodigo Is [Enum] Then Return Convert.ToInt64(oCodigo).ToString
        Dim s As String = Trim(CStr(oCodigo))
        Dim d As Decimal
        If Decimal.TryParse(s, Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, d) Then
            Return Decimal.Truncate(d).ToString(Globalization.CultureInfo.InvariantCulture)
        End If
        Return s
    End Function
End Class

Public Class _GDDtrataBD

    ''' <summary>The framework's codes of its domain tables (the same codes Dominios.xml describes).</summary>
    Public Class _GDDConstantesMTM

        ''' <summary>Accreditation types (TIPO_CREDENCIAMENTO).</summary>
        Public Class GDDTpCreden
            Public Const Cfc As Integer = 1
            Public Const Cfsm As Integer = 2
            Public Const Cftv As Integer = 3
            Public Const Cfpp As Integer = 4
            Public Const Crva As Integer = 5
            Public Const Crfv As Integer = 6
            Public Const Csc As Integer = 7
            Public Const Cgfp As Integer = 8
            Public Const Cgfva As Integer = 9
            Public Const Crd As Integer = 10
            Public Const Cpcf As Integer = 11
            Public Const Esc As Integer = 12
            Public Const Ecv As Integer = 13
            Public Const Despachante As Integer = 14
            Public Const Cfi As Integer = 15
            Public Const CursoContran As Integer = 16
            Public Const CampanhaConscientizacao As Integer = 17
            Public Const Asv As Integer = 18
            Public Const Agregar As Integer = 19
            Public Const Fpt As Integer = 20
            Public Const Kda As Integer = 21
            Public Const Cdv As Integer = 24
        End Class

        ''' <summary>Case-file types (TIPO_EXPEDIENTE).</summary>
        Public Class GDDTpExpediente
            Public Const DENUNCIA As Integer = 1
            Public Const COMPLEFISCAL As Integer = 4
            Public Const COMPLEDADOS As Integer = 5
            Public Const NOTIFICACAO As Integer = 6
            Public Const SUSPPROCADM As Integer = 7
            Public Const CANCPROCADM As Integer = 8
        End Class

        ''' <summary>Destination types (TIPO_DESTINO).</summary>
        Public Class GDDTpDestinos
            Public Const Pendencia As Integer = 1
            Public Const Apontamento As Integer = 2
            Public Const Infracao As Integer = 3
            Public Const Relatorio As Integer = 4
        End Class

        ''' <summary>Evaluation types (TIPO_AVALIACAO).</summary>
        Public Class GDDTpAvaliacao
            Public Const RESULTADO As Integer = 1
            Public Const GRAU As Integer = 2
            Public Const SEMAVALIACAO As Integer = 3
        End Class
    End Class

    Private mlsTabelasAtualizar As New List(Of String)

    ''' <summary>Description of code oCodigo in domain sDominio; "" when the code is not in the table.</summary>
    Public Function DescrDominio(ByVal sDominio As String, ByVal oCodigo As Object) As String
        Dim sCodigo As String = DadosDominio.NormalizaCodigo(oCodigo)
        For Each oItem As CItemDominio In DadosDominio.Itens(sDominio)
            If DadosDominio.NormalizaCodigo(oItem.Codigo) = sCodigo Then Return oItem.Descricao
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Fills a combo (prCombo: AddItem(text, value); or a ComboBox) with the domain's entries.
    ''' bMostraCodigo puts the code before the text; bItemBranco adds an empty first entry.
    ''' </summary>
    Public Sub MontaComboDominio(ByVal oCombo As Object, ByVal sDominio As String, Optional ByVal bMostraCodigo As Boolean = False, Optional ByVal bItemBranco As Boolean = False)
        Dim lista As List(Of CItemDominio) = DadosDominio.Itens(sDominio)
        If TypeOf oCombo Is ComboBox Then
            Dim cbo As ComboBox = CType(oCombo, ComboBox)
            cbo.Items.Clear()
            If bItemBranco Then cbo.Items.Add(New CItemDominio("", ""))
            For Each oItem As CItemDominio In lista
                cbo.Items.Add(New CItemDominio(oItem.Codigo, IIf(bMostraCodigo, oItem.Codigo & " - ", "") & oItem.Descricao))
            Next
        Else
            oCombo.Clear()
            If bItemBranco Then oCombo.AddItem("", Nothing)
            For Each oItem As CItemDominio In lista
                oCombo.AddItem(IIf(bMostraCodigo, oItem.Codigo & " - ", "") & oItem.Descricao, CInt(oItem.Codigo))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Asks for the local copy of a framework table to be refreshed from the server. There is no local
    ''' copy here (no Access base), so the request is only recorded and reported on the console.
    ''' </summary>
    Public Sub AtualizaUmaTabela(ByVal sTabela As String, Optional ByVal oOpcao1 As Object = Nothing, Optional ByVal oOpcao2 As Object = Nothing)
        If Not mlsTabelasAtualizar.Contains(UCase(sTabela)) Then mlsTabelasAtualizar.Add(UCase(sTabela))
        Console.WriteLine("[PRD1LibC] Tabela local '" & sTabela & "' não mantida (sem base local); pedido de atualização registrado.")
    End Sub

    ''' <summary>Tables whose refresh was asked for in this run.</summary>
    Public ReadOnly Property TabelasAtualizar As List(Of String)
        Get
            Return mlsTabelasAtualizar
        End Get
    End Property

    Friend moConexaoTrans As OleDb.OleDbConnection
    Friend moTransacao As OleDb.OleDbTransaction

    ''' <summary>
    ''' Transactions of the local Access base, opened through OleDb with the program's StringConexao
    ''' setting. Mono has no OleDb: BeginTrans stops there (NotImplementedException); Commit/Rollback
    ''' without an open transaction do nothing.
    ''' </summary>
    Public Sub ExecTrans(ByVal eTrans As enDAOTransaction)
        If eTrans = enDAOTransaction.BeginTrans Then
            moConexaoTrans = New OleDb.OleDbConnection(Configuration.ConfigurationManager.AppSettings("StringConexao"))
            moConexaoTrans.Open()
            moTransacao = moConexaoTrans.BeginTransaction()
        ElseIf moTransacao IsNot Nothing Then
            If eTrans = enDAOTransaction.CommitTrans Then moTransacao.Commit() Else moTransacao.Rollback()
            moTransacao = Nothing
            moConexaoTrans.Close()
        End If
    End Sub

    ''' <summary>The local Access base of the module (through OleDb, in this object's ExecTrans transaction).</summary>
    Public Function AbrePRBanco(Optional ByVal eTipo As enTipoMDB = enTipoMDB.pPRD_MDB) As PRDataBase
        Return New PRDataBase(eTipo, Me)
    End Function
End Class

Public Class GDDtrataBD
    Inherits _GDDtrataBD
End Class
