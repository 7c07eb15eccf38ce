' Stand-in for the CAF library's selection controls prSelecionaFiscal (inspector combo) and
' prTipoCredenciado (provider type combo). The inspectors come from the Fiscal service (online) or
' the local base (offline); the provider types from the framework's domain TIPO_CREDENCIADO.
Option Strict Off
Option Explicit On
Imports System.ComponentModel

Public Class prSelecionaFiscal
    Inherits UserControl

    Public Enum E_DropDownStyle
        DropDown = ComboBoxStyle.DropDown
        DropDownList = ComboBoxStyle.DropDownList
    End Enum

    Public WithEvents Label2 As New Label With {.Text = "Fiscal:", .AutoSize = True, .Location = New Point(0, 4)}
    Public WithEvents cmbFiscal1 As New ComboBox With {.Location = New Point(44, 0), .Width = 250, .DisplayMember = "nomeFiscal"}

    Public Event ComboTextChange(ByVal sender As Object, ByVal e As EventArgs)

    ''' <summary>Only inspectors not on leave.</summary>
    Public Property ListarSomenteDisponiveis As Boolean
    ''' <summary>Only inspectors that can join a team.</summary>
    Public Property ListarSomenteDisponiveisEquipe As Boolean
    Public Property PrimeiraLinhaEmBranco As Boolean

    Public Sub New()
        Height = 23
        Width = 300
        Controls.Add(Label2)
        Controls.Add(cmbFiscal1)
        If LicenseManager.UsageMode = LicenseUsageMode.Designtime OrElse Not CCafGen.Logado() Then Exit Sub
        Try
            Carrega()
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro("Erro ao carregar a lista de fiscais.", ex)
        End Try
    End Sub

    Private mbCarregado As Boolean

    Public Property DropDownStyle As E_DropDownStyle
        Get
            Return cmbFiscal1.DropDownStyle
        End Get
        Set(ByVal value As E_DropDownStyle)
            cmbFiscal1.DropDownStyle = value
        End Set
    End Property

    ''' <summary>Left position of the combo (after the label).</summary>
    Public Property LeftControl As Integer
        Get
            Return cmbFiscal1.Left
        End Get
        Set(ByVal value As Integer)
            cmbFiscal1.Left = value
            cmbFiscal1.Width = Math.Max(50, Width - value)
        End Set
    End Property

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        If DesignMode OrElse LicenseManager.UsageMode = LicenseUsageMode.Designtime Then Exit Sub
        If mbCarregado AndAlso Not (ListarSomenteDisponiveisEquipe OrElse PrimeiraLinhaEmBranco) Then Exit Sub
        Try
            Carrega()
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro("Erro ao carregar a lista de fiscais.", ex)
        End Try
    End Sub

    ''' <summary>Fills the combo; a text chosen before keeps its selection.</summary>
    Public Sub Carrega()
        Dim sTexto As String = cmbFiscal1.Text
        Dim lista As New List(Of FiscalWS.fiscalED)
        If CCafGen.Logado() Then
            Dim c As New FiscalWS.FiscalRNImplClient(CCafGen.GetBind(), CCafGen.GetEndpointAddress("Fiscal"))
            CCafGen.gSubSetaDadosSessao(c)
            Dim r() As FiscalWS.fiscalED
            If ListarSomenteDisponiveisEquipe Then
                r = c.listaFiscaisDisponiveisParaEquipe(New FiscalWS.fiscalED, New FiscalWS.propriedadesLista)
            Else
                r = c.lista(New FiscalWS.fiscalED, New FiscalWS.propriedadesLista)
            End If
            If r IsNot Nothing Then lista.AddRange(r)
        Else
            For Each f As FiscalED In New FiscalRN().Lista(New FiscalED)
                lista.Add(New FiscalWS.fiscalED With {.nroIntFiscal = f.NroIntFiscal, .nroIntFiscalSpecified = True, .nomeFiscal = f.NomeFiscal})
            Next
        End If
        cmbFiscal1.Items.Clear()
        If PrimeiraLinhaEmBranco Then cmbFiscal1.Items.Add(New FiscalWS.fiscalED With {.nomeFiscal = ""})
        For Each f As FiscalWS.fiscalED In lista.OrderBy(Function(o) o.nomeFiscal)
            cmbFiscal1.Items.Add(f)
        Next
        If sTexto <> "" Then cmbFiscal1.SelectedIndex = cmbFiscal1.FindStringExact(sTexto)
        mbCarregado = True
    End Sub

    Private Sub cmbFiscal1_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbFiscal1.TextChanged
        RaiseEvent ComboTextChange(Me, e)
    End Sub
End Class

''' <summary>One provider type (code and description) in prTipoCredenciado.</summary>
Public Class ItemTipoCredenciado
    Public Property CodigoTpCredenciado As Integer
    Public Property Descricao As String

    Public Overrides Function ToString() As String
        Return Descricao
    End Function
End Class

Public Class prTipoCredenciado
    Inherits UserControl

    Public WithEvents Label1 As New Label With {.Text = "Tipo:", .AutoSize = True, .Location = New Point(0, 4)}
    Public WithEvents cmbTipoCredenciado As New ComboBox With {.Location = New Point(44, 0), .Width = 200, .DropDownStyle = ComboBoxStyle.DropDownList}

    Public Event ComboTextChange(ByVal sender As Object, ByVal e As EventArgs)

    Public Sub New()
        Height = 23
        Width = 250
        Controls.Add(Label1)
        Controls.Add(cmbTipoCredenciado)
        If LicenseManager.UsageMode = LicenseUsageMode.Designtime Then Exit Sub
        ' index 0 is the empty choice: the callers select the types by position from 1
        cmbTipoCredenciado.Items.Add(New ItemTipoCredenciado With {.Descricao = ""})
        For Each i In DominioGDD.Itens("TIPO_CREDENCIADO")
            cmbTipoCredenciado.Items.Add(New ItemTipoCredenciado With {.CodigoTpCredenciado = i.Key, .Descricao = i.Value})
        Next
    End Sub

    Private Sub cmbTipoCredenciado_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbTipoCredenciado.TextChanged
        RaiseEvent ComboTextChange(Me, e)
    End Sub
End Class
