' Stand-in for the framework's PRD1LibNET general functions (CFunGen): error and warning messages
' (shown in a MessageBox and written to the console; console only when TELLEREN_SEM_MSGBOX=1),
' copying objects between look-alike types, printing a DataGridView, and the module folders (CPaths).
Imports System.Configuration
Imports System.Drawing.Printing
Imports System.IO
Imports System.Reflection

Public Class CFunGen

    ''' <summary>Value kinds of the framework's input fields (prCombo.Tipo).</summary>
    Public Enum enTipo
        T = 0
        tS = 0
        TSTexto = 0
        texto = 0
        [String] = 0
        Alfa = 0
        Caractere = 0
        CharType = 0
        Numero = 1
        NumInt = 1
        Int16 = 1
        Int = 1
    End Enum

    ''' <summary>True when messages go to the console only (test runs).</summary>
    Public Shared ReadOnly Property SemMsgBox As Boolean
        Get
            Return Environment.GetEnvironmentVariable("TELLEREN_SEM_MSGBOX") = "1"
        End Get
    End Property

    Private Shared Sub Mostra(ByVal sTexto As String, ByVal sTitulo As String, ByVal eIcone As MessageBoxIcon)
        Console.WriteLine("[" & sTitulo & "] " & sTexto)
        If Not SemMsgBox Then
            MessageBox.Show(sTexto, sTitulo, MessageBoxButtons.OK, eIcone)
        End If
    End Sub

    Private Shared Function TextoErro(ByVal ex As Exception) As String
        Dim sTexto As String = ex.Message
        Dim oInterna As Exception = ex.InnerException
        While oInterna IsNot Nothing
            sTexto &= vbCrLf & oInterna.Message
            oInterna = oInterna.InnerException
        End While
        Return sTexto
    End Function

    Public Shared Sub TrataErro(ByVal ex As Exception)
        If ex Is Nothing Then Exit Sub
        Console.WriteLine(ex.ToString)
        Mostra(TextoErro(ex), "Erro", MessageBoxIcon.Error)
    End Sub

    Public Shared Sub TrataErro(ByVal sMensagem As String)
        Mostra(sMensagem, "Erro", MessageBoxIcon.Error)
    End Sub

    Public Shared Sub TrataErro(ByVal sMensagem As String, ByVal ex As Exception)
        If ex Is Nothing Then
            TrataErro(sMensagem)
            Exit Sub
        End If
        Console.WriteLine(ex.ToString)
        Mostra(sMensagem & vbCrLf & vbCrLf & TextoErro(ex), "Erro", MessageBoxIcon.Error)
    End Sub

    ''' <summary>A warning to the user; the control given, if any, gets the focus afterwards.</summary>
    Public Shared Sub Aviso(ByVal sMensagem As String, Optional ByVal oControle As Object = Nothing)
        Mostra(sMensagem, "Aviso", MessageBoxIcon.Warning)
        Dim ctl As Control = TryCast(oControle, Control)
        If ctl IsNot Nothing AndAlso ctl.CanFocus Then ctl.Focus()
    End Sub

#Region "ClonarObjeto"
    ''' <summary>
    ''' Copies the public properties and fields of oOrigem into oDestino by name (case ignored),
    ''' converting between look-alike types (e.g. the same record generated in two service proxies):
    ''' nested objects and arrays are created in the destination's own types; enums go by name.
    ''' </summary>
    Public Shared Sub ClonarObjeto(ByVal oDestino As Object, ByVal oOrigem As Object)
        If oDestino Is Nothing OrElse oOrigem Is Nothing Then Exit Sub
        If TypeOf oDestino Is Array Then
            Dim aDest As Array = CType(oDestino, Array)
            Dim aOrig As Array = TryCast(oOrigem, Array)
            If aOrig Is Nothing Then Exit Sub
            Dim tElem As Type = aDest.GetType.GetElementType
            For i As Integer = 0 To Math.Min(aDest.Length, aOrig.Length) - 1
                aDest.SetValue(Converte(aOrig.GetValue(i), tElem, aDest.GetValue(i)), i)
            Next
            Exit Sub
        End If
        Dim tOrig As Type = oOrigem.GetType
        For Each oMembro As MemberInfo In oDestino.GetType.GetMembers(BindingFlags.Public Or BindingFlags.Instance)
            Dim tMembro As Type = Nothing
            If TypeOf oMembro Is PropertyInfo Then
                Dim pi As PropertyInfo = CType(oMembro, PropertyInfo)
                If Not pi.CanWrite OrElse pi.GetIndexParameters.Length > 0 Then Continue For
                tMembro = pi.PropertyType
            ElseIf TypeOf oMembro Is FieldInfo Then
                Dim fi As FieldInfo = CType(oMembro, FieldInfo)
                If fi.IsInitOnly OrElse fi.IsLiteral Then Continue For
                tMembro = fi.FieldType
            Else
                Continue For
            End If
            Dim bAchou As Boolean
            Dim oValor As Object = LeMembro(oOrigem, tOrig, oMembro.Name, bAchou)
            If Not bAchou Then Continue For
            Dim oAtual As Object = Nothing
            If TypeOf oMembro Is PropertyInfo Then
                If CType(oMembro, PropertyInfo).CanRead Then oAtual = CType(oMembro, PropertyInfo).GetValue(oDestino, Nothing)
                CType(oMembro, PropertyInfo).SetValue(oDestino, Converte(oValor, tMembro, oAtual), Nothing)
            Else
                oAtual = CType(oMembro, FieldInfo).GetValue(oDestino)
                CType(oMembro, FieldInfo).SetValue(oDestino, Converte(oValor, tMembro, oAtual))
            End If
        Next
    End Sub

    Private Shared Function LeMembro(ByVal oObj As Object, ByVal t As Type, ByVal sNome As String, ByRef bAchou As Boolean) As Object
        Dim bf As BindingFlags = BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase
        Dim pi As PropertyInfo = Nothing
        Try
            pi = t.GetProperty(sNome, bf)
        Catch ex As AmbiguousMatchException
            pi = t.GetProperty(sNome)
        End Try
        If pi IsNot Nothing AndAlso pi.CanRead AndAlso pi.GetIndexParameters.Length = 0 Then
            bAchou = True
            Return pi.GetValue(oObj, Nothing)
        End If
        Dim fi As FieldInfo = t.GetField(sNome, bf)
        If fi IsNot Nothing Then
            bAchou = True
            Return fi.GetValue(oObj)
        End If
        bAchou = False
        Return Nothing
    End Function

    Private Shared Function Converte(ByVal oValor As Object, ByVal tDestino As Type, ByVal oAtual As Object) As Object
        If oValor Is Nothing Then
            If tDestino.IsValueType Then Return Activator.CreateInstance(tDestino)
            Return Nothing
        End If
        If tDestino.IsAssignableFrom(oValor.GetType) AndAlso Not tDestino.IsArray AndAlso (tDestino.IsValueType OrElse tDestino Is GetType(String) OrElse oValor.GetType Is tDestino) Then
            Return oValor
        End If
        Dim tBase As Type = If(Nullable.GetUnderlyingType(tDestino), tDestino)
        If tBase.IsEnum Then
            If TypeOf oValor Is [Enum] OrElse TypeOf oValor Is String Then Return [Enum].Parse(tBase, oValor.ToString, True)
            Return [Enum].ToObject(tBase, oValor)
        End If
        If tBase.IsPrimitive OrElse tBase Is GetType(String) OrElse tBase Is GetType(Decimal) OrElse tBase Is GetType(Date) Then
            If TypeOf oValor Is [Enum] AndAlso tBase IsNot GetType(String) Then oValor = Convert.ChangeType(oValor, [Enum].GetUnderlyingType(oValor.GetType))
            Return Convert.ChangeType(oValor, tBase)
        End If
        If tDestino.IsArray Then
            Dim aOrig As Array = TryCast(oValor, Array)
            If aOrig Is Nothing Then Return Nothing
            Dim aDest As Array = Array.CreateInstance(tDestino.GetElementType, aOrig.Length)
            ClonarObjeto(aDest, aOrig)
            Return aDest
        End If
        If tDestino.IsAssignableFrom(oValor.GetType) Then Return oValor
        Dim oNovo As Object = If(oAtual, Activator.CreateInstance(tDestino))
        ClonarObjeto(oNovo, oValor)
        Return oNovo
    End Function
#End Region

#Region "Impressão de DataGridView"
    Private Shared miLinhaImpressa As Integer
    Private Shared miPagina As Integer

    ''' <summary>Prepares the printing of a grid: starts again at the first row and page.</summary>
    Public Shared Sub PrintDocument_BeginPrint(ByVal dgv As DataGridView)
        miLinhaImpressa = 0
        miPagina = 0
    End Sub

    ''' <summary>Prints one page of the grid's visible columns under a header; asks for more pages while rows remain.</summary>
    Public Shared Sub PrintDocument_PrintPage(ByVal dgv As DataGridView, ByVal e As PrintPageEventArgs, ByVal sCabecalho As String)
        Dim oFonte As Font = dgv.Font
        Dim oFonteNegrito As New Font(oFonte, FontStyle.Bold)
        Dim rArea As Rectangle = e.MarginBounds
        Dim y As Single = rArea.Top
        miPagina += 1

        e.Graphics.DrawString(sCabecalho, New Font(oFonte.FontFamily, oFonte.Size + 2, FontStyle.Bold), Brushes.Black, rArea.Left, y)
        y += oFonte.GetHeight(e.Graphics) * 2
        e.Graphics.DrawString("Página " & miPagina & " - " & Now.ToString("dd/MM/yyyy HH:mm"), oFonte, Brushes.Black, rArea.Left, y)
        y += oFonte.GetHeight(e.Graphics) * 1.5F

        Dim lsColunas As New List(Of DataGridViewColumn)
        Dim iLarguraTotal As Integer = 0
        For Each oCol As DataGridViewColumn In dgv.Columns
            If oCol.Visible Then
                lsColunas.Add(oCol)
                iLarguraTotal += oCol.Width
            End If
        Next
        lsColunas.Sort(Function(a, b) a.DisplayIndex.CompareTo(b.DisplayIndex))
        If lsColunas.Count = 0 Then Exit Sub
        Dim fEscala As Single = CSng(rArea.Width) / Math.Max(iLarguraTotal, 1)

        Dim fAltura As Single = oFonte.GetHeight(e.Graphics) + 4
        Dim x As Single = rArea.Left
        For Each oCol As DataGridViewColumn In lsColunas
            Dim r As New RectangleF(x, y, oCol.Width * fEscala, fAltura)
            e.Graphics.DrawRectangle(Pens.Black, r.X, r.Y, r.Width, r.Height)
            e.Graphics.DrawString(oCol.HeaderText, oFonteNegrito, Brushes.Black, r)
            x += r.Width
        Next
        y += fAltura

        While miLinhaImpressa < dgv.Rows.Count
            Dim oLinha As DataGridViewRow = dgv.Rows(miLinhaImpressa)
            If oLinha.IsNewRow Then
                miLinhaImpressa += 1
                Continue While
            End If
            If y + fAltura > rArea.Bottom Then
                e.HasMorePages = True
                Exit Sub
            End If
            x = rArea.Left
            For Each oCol As DataGridViewColumn In lsColunas
                Dim r As New RectangleF(x, y, oCol.Width * fEscala, fAltura)
                e.Graphics.DrawRectangle(Pens.Black, r.X, r.Y, r.Width, r.Height)
                Dim oCelula As DataGridViewCell = oLinha.Cells(oCol.Index)
                Dim sValor As String = CStr(If(oCelula.FormattedValue, ""))
                e.Graphics.DrawString(sValor, oFonte, Brushes.Black, r)
                x += r.Width
            Next
            y += fAltura
            miLinhaImpressa += 1
        End While
        e.HasMorePages = False
        miLinhaImpressa = 0
        miPagina = 0
    End Sub
#End Region

    ''' <summary>Folders of the modules: one writable folder per module under the PastaModulos setting.</summary>
    Public Class CPaths

        ''' <summary>Base folder (setting PastaModulos; default the temp folder's TELLEREN subfolder).</summary>
        Public ReadOnly Property PastaBase As String
            Get
                Dim sPasta As String = ConfigurationManager.AppSettings("PastaModulos")
                If String.IsNullOrEmpty(sPasta) Then sPasta = Path.Combine(Path.GetTempPath, "TELLEREN")
                Return sPasta
            End Get
        End Property

        ''' <summary>The module's folder, created when missing, ending with a separator.</summary>
        Public Function CaminhoModulo(ByVal sModulo As String) As String
            Dim sPasta As String = Path.Combine(PastaBase, sModulo)
            Directory.CreateDirectory(sPasta)
            Return sPasta & Path.DirectorySeparatorChar
        End Function
    End Class
End Class
