' Stand-in for the framework's PRD1LibNET input fields: prTextBase (a label and a text box, with the
' kinds of value it accepts and an optional input mask) and the fields built on it: prTextBox,
' prCPFCNPJ (CPF/CNPJ with check digits) and prDataHora (dates).
Imports System.ComponentModel
Imports System.Globalization

''' <summary>
''' Provides a labelled text box that sits inside a UserControl and filters, formats and checks what
''' the user types. prTextBase keeps its label and text box laid out through Arruma, which runs
''' after text, resize, layout and scaling changes and uses a flag so it does not run again while it
''' is already placing them. With a mask set, Text returns only the letters and digits, and both
''' TextMask and the field on losing focus put the mask's literals back in place. Typed characters
''' are filtered by Tipo, the mask and the accepted and rejected character tables. The CPF/CNPJ and
''' date subclasses set Tipo and Mask in their constructors and add IsValid, which checks the
''' document's check digits or whether the date is real and within its limits.
''' </summary>
Public Enum enumTipoDocumento
    CPF = 0
    CNPJ = 1
End Enum

Public Class prTextBase
    Inherits UserControl

    ''' <summary>Kinds of value the field accepts.</summary>
    Public Enum enTipo
        TextoLivre = 0
        Texto = 0
        [String] = 0
        String_ = 0
        Str = 0
        TXT = 0
        TSTexto = 0
        Varchar = 0
        Normal = 0
        Nenhum = 0
        Caracter = 0
        Caractere = 0
        Numerico = 1
        Inteiro = 1
        SOMENTE_NUMEROS = 1
        Alfanumerico = 2
        LetraNumerica = 2
        DataHoraBox = 3
    End Enum

    Protected WithEvents lblTexto As New Label
    Protected WithEvents txtValor As New TextBox

    Private miLeftControl As Integer
    Private msMask As String = ""
    Private mbComMascara As Boolean = True
    Private meTipo As enTipo = enTipo.TextoLivre
    Private mbReadOnly As Boolean
    Private mbNoBorderReadOnly As Boolean
    Private meBorda As BorderStyle = BorderStyle.Fixed3D
    Private mbAjustando As Boolean

    Public Sub New()
        lblTexto.AutoSize = False
        lblTexto.TextAlign = ContentAlignment.MiddleLeft
        lblTexto.Location = New Point(0, 0)
        txtValor.BorderStyle = BorderStyle.Fixed3D
        Controls.Add(txtValor)
        Controls.Add(lblTexto)
        Size = New Size(200, 20)
        Arruma()
    End Sub

#Region "Aparência"
    Public Property LabelText As String
        Get
            Return lblTexto.Text
        End Get
        Set(ByVal value As String)
            lblTexto.Text = value
            Arruma()
        End Set
    End Property

    ''' <summary>Where the text box starts (the label takes the space to its left).</summary>
    Public Property LeftControl As Integer
        Get
            Return miLeftControl
        End Get
        Set(ByVal value As Integer)
            miLeftControl = Math.Max(0, value)
            Arruma()
        End Set
    End Property

    Public Property Borda As BorderStyle
        Get
            Return meBorda
        End Get
        Set(ByVal value As BorderStyle)
            meBorda = value
            AplicaReadOnly()
        End Set
    End Property

    Public Property Multiline As Boolean
        Get
            Return txtValor.Multiline
        End Get
        Set(ByVal value As Boolean)
            txtValor.Multiline = value
            Arruma()
        End Set
    End Property

    Public Property ScrollBars As ScrollBars
        Get
            Return txtValor.ScrollBars
        End Get
        Set(ByVal value As ScrollBars)
            txtValor.ScrollBars = value
        End Set
    End Property

    Public Property NoBorderReadOnly As Boolean
        Get
            Return mbNoBorderReadOnly
        End Get
        Set(ByVal value As Boolean)
            mbNoBorderReadOnly = value
            AplicaReadOnly()
        End Set
    End Property

    Protected Overrides Sub OnResize(ByVal e As EventArgs)
        MyBase.OnResize(e)
        Arruma()
    End Sub

    ''' <summary>Places the parts again after a layout (scaling moves them after ScaleControl runs).</summary>
    Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
        MyBase.OnLayout(e)
        Arruma()
    End Sub

    Protected Overrides Sub ScaleControl(ByVal factor As SizeF, ByVal specified As BoundsSpecified)
        ' Mono may call this more than once for one scaling: follow the width actually applied.
        Dim iLarguraAntes As Integer = Width
        MyBase.ScaleControl(factor, specified)
        If iLarguraAntes > 0 Then miLeftControl = CInt(miLeftControl * Width / iLarguraAntes)
        Arruma()
    End Sub

    Private Sub Arruma()
        If mbAjustando Then Exit Sub
        mbAjustando = True
        Try
            Dim iEsq As Integer = IIf(lblTexto.Text = "", 0, miLeftControl)
            lblTexto.Visible = lblTexto.Text <> ""
            lblTexto.Size = New Size(Math.Max(iEsq - 2, 0), Math.Min(Height, 20))
            txtValor.Location = New Point(iEsq, 0)
            txtValor.Width = Math.Max(Width - iEsq, 10)
            If txtValor.Multiline Then txtValor.Height = Height
        Finally
            mbAjustando = False
        End Try
    End Sub
#End Region

#Region "Valor"
    Public Property Tipo As enTipo
        Get
            Return meTipo
        End Get
        Set(ByVal value As enTipo)
            meTipo = value
        End Set
    End Property

    ''' <summary>Input mask: 0, 9 and # take a digit, L and ? a letter, A, a, &amp; and C any character; \ makes the next character literal; anything else is a literal.</summary>
    Public Property Mask As String
        Get
            Return msMask
        End Get
        Set(ByVal value As String)
            msMask = If(value, "")
            If txtValor.Text <> "" Then txtValor.Text = AplicaMascara(Bruto(txtValor.Text))
        End Set
    End Property

    Public Property ComMascara As Boolean
        Get
            Return mbComMascara
        End Get
        Set(ByVal value As Boolean)
            mbComMascara = value
        End Set
    End Property

    Private ReadOnly Property UsaMascara As Boolean
        Get
            Return mbComMascara AndAlso msMask <> ""
        End Get
    End Property

    Public Property AceitaAcentos As Boolean = True
    Public Property SomenteMaiusculas As Boolean
    Public Property AutoCompleteMask As Boolean
    Public Property LimpaQuandoZero As Boolean
    Public Property TabelaAceitos As String = ""
    Public Property TabelaNaoAceitos As String = ""
    Public Property UsarAceitosNaoAceitos As Boolean
    Public Property TextValor As Object
    Public Property VlrMaxDecimais As Short
    Public Property VlrMaxTamanho As Short
    Public Property ValorObrigatorio As Boolean

    ''' <summary>Most characters the field takes (0 = no limit).</summary>
    Public Property MaxLenght As Integer
        Get
            Return IIf(txtValor.MaxLength >= 32767, 0, txtValor.MaxLength)
        End Get
        Set(ByVal value As Integer)
            txtValor.MaxLength = IIf(value <= 0, 32767, value)
        End Set
    End Property

    Public Property MaxLength As Integer
        Get
            Return MaxLenght
        End Get
        Set(ByVal value As Integer)
            MaxLenght = value
        End Set
    End Property

    Public Property [ReadOnly] As Boolean
        Get
            Return mbReadOnly
        End Get
        Set(ByVal value As Boolean)
            mbReadOnly = value
            AplicaReadOnly()
        End Set
    End Property

    Public Property ReadOnly_ As Boolean
        Get
            Return mbReadOnly
        End Get
        Set(ByVal value As Boolean)
            [ReadOnly] = value
        End Set
    End Property

    Private Sub AplicaReadOnly()
        txtValor.ReadOnly = mbReadOnly
        txtValor.BorderStyle = IIf(mbReadOnly AndAlso mbNoBorderReadOnly, BorderStyle.None, meBorda)
    End Sub

    Public Property SelectionStart As Integer
        Get
            Return txtValor.SelectionStart
        End Get
        Set(ByVal value As Integer)
            txtValor.SelectionStart = Math.Max(0, value)
        End Set
    End Property

    Public Property SelectionLength As Integer
        Get
            Return txtValor.SelectionLength
        End Get
        Set(ByVal value As Integer)
            txtValor.SelectionLength = Math.Max(0, value)
        End Set
    End Property

    Public Property SelectedText As String
        Get
            Return txtValor.SelectedText
        End Get
        Set(ByVal value As String)
            txtValor.SelectedText = If(value, "")
        End Set
    End Property

    ''' <summary>The value without the mask's literals (as typed, when there is no mask).</summary>
    <Browsable(True), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)>
    Public Overrides Property Text As String
        Get
            If UsaMascara Then Return Bruto(txtValor.Text)
            Return txtValor.Text
        End Get
        Set(ByVal value As String)
            If UsaMascara Then
                txtValor.Text = AplicaMascara(Bruto(If(value, "")))
            Else
                txtValor.Text = If(value, "")
            End If
        End Set
    End Property

    ''' <summary>The value with the mask's literals (as shown).</summary>
    Public ReadOnly Property TextMask As String
        Get
            If UsaMascara Then Return AplicaMascara(Bruto(txtValor.Text))
            Return txtValor.Text
        End Get
    End Property

    ''' <summary>The characters that fill the mask's places (letters and digits).</summary>
    Protected Function Bruto(ByVal s As String) As String
        Dim sb As New System.Text.StringBuilder
        For Each c As Char In s
            If Char.IsLetterOrDigit(c) Then sb.Append(c)
        Next
        Return sb.ToString
    End Function

    Protected Function AplicaMascara(ByVal sBruto As String) As String
        Return AplicaMascaraEm(sBruto, msMask)
    End Function

    ''' <summary>Fills a mask's places with the characters given, in order (the rest is appended).</summary>
    Friend Shared Function AplicaMascaraEm(ByVal sBruto As String, ByVal sMascara As String) As String
        If sBruto = "" Then Return ""
        Dim sb As New System.Text.StringBuilder
        Dim iPos As Integer = 0
        Dim i As Integer = 0
        While i < sMascara.Length AndAlso iPos < sBruto.Length
            Dim c As Char = sMascara(i)
            Select Case c
                Case "0"c, "9"c, "#"c, "L"c, "?"c, "A"c, "a"c, "&"c, "C"c
                    sb.Append(sBruto(iPos))
                    iPos += 1
                Case "\"c
                    If i + 1 < sMascara.Length Then
                        i += 1
                        sb.Append(sMascara(i))
                    End If
                Case Else
                    sb.Append(c)
            End Select
            i += 1
        End While
        If iPos < sBruto.Length Then sb.Append(sBruto.Substring(iPos))
        Return sb.ToString
    End Function

    ''' <summary>How many characters a mask takes.</summary>
    Friend Shared Function LugaresMascara(ByVal sMascara As String) As Integer
        Dim n As Integer = 0
        Dim i As Integer = 0
        While i < sMascara.Length
            If sMascara(i) = "\"c Then
                i += 1
            ElseIf "09#L?Aa&C".IndexOf(sMascara(i)) >= 0 Then
                n += 1
            End If
            i += 1
        End While
        Return n
    End Function

    Private Sub txtValor_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtValor.KeyPress
        If Char.IsControl(e.KeyChar) Then Exit Sub
        Select Case meTipo
            Case enTipo.Numerico
                If Not Char.IsDigit(e.KeyChar) AndAlso Not (VlrMaxDecimais > 0 AndAlso (e.KeyChar = ","c OrElse e.KeyChar = "."c)) Then e.Handled = True
            Case enTipo.Alfanumerico
                ' free text (frmConclusao's description): letters, digits, spaces and punctuation
                If Not (Char.IsLetterOrDigit(e.KeyChar) OrElse Char.IsWhiteSpace(e.KeyChar) OrElse Char.IsPunctuation(e.KeyChar)) Then e.Handled = True
            Case enTipo.DataHoraBox
                If Not Char.IsDigit(e.KeyChar) AndAlso "/: ".IndexOf(e.KeyChar) < 0 Then e.Handled = True
        End Select
        If UsaMascara AndAlso Not Char.IsLetterOrDigit(e.KeyChar) Then e.Handled = True
        If UsarAceitosNaoAceitos Then
            If TabelaAceitos <> "" AndAlso TabelaAceitos.IndexOf(e.KeyChar) < 0 Then e.Handled = True
            If TabelaNaoAceitos <> "" AndAlso TabelaNaoAceitos.IndexOf(e.KeyChar) >= 0 Then e.Handled = True
        End If
        If Not e.Handled AndAlso SomenteMaiusculas AndAlso Char.IsLower(e.KeyChar) Then
            e.Handled = True
            txtValor.SelectedText = Char.ToUpper(e.KeyChar)
        End If
    End Sub

    Private Sub txtValor_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtValor.Leave
        If UsaMascara AndAlso txtValor.Text <> "" Then txtValor.Text = AplicaMascara(Bruto(txtValor.Text))
        If LimpaQuandoZero AndAlso meTipo = enTipo.Numerico AndAlso Val(txtValor.Text) = 0 Then txtValor.Text = ""
        If Not AceitaAcentos Then txtValor.Text = TiraAcentos(txtValor.Text)
    End Sub

    Private Shared Function TiraAcentos(ByVal s As String) As String
        Dim sNorm As String = s.Normalize(System.Text.NormalizationForm.FormD)
        Dim sb As New System.Text.StringBuilder
        For Each c As Char In sNorm
            If CharUnicodeInfo.GetUnicodeCategory(c) <> UnicodeCategory.NonSpacingMark Then sb.Append(c)
        Next
        Return sb.ToString.Normalize(System.Text.NormalizationForm.FormC)
    End Function

    Private Sub txtValor_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtValor.TextChanged
        OnTextChanged(e)
    End Sub

    Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
        MyBase.OnGotFocus(e)
        txtValor.Focus()
    End Sub

    Protected Overrides Sub OnEnter(ByVal e As EventArgs)
        MyBase.OnEnter(e)
        txtValor.Focus()
    End Sub
#End Region
End Class

Public Class prTextBox
    Inherits prTextBase
End Class

''' <summary>CPF or CNPJ field: Text gives the digits, TextMask the formatted number; IsValid checks the digits.</summary>
Public Class prCPFCNPJ
    Inherits prTextBase

    Private meTipoDocumento As enumTipoDocumento = enumTipoDocumento.CPF

    Public Sub New()
        Tipo = enTipo.Numerico
        Mask = "###\.###\.###\-##"
    End Sub

    Public Property TipoDocumento As enumTipoDocumento
        Get
            Return meTipoDocumento
        End Get
        Set(ByVal value As enumTipoDocumento)
            meTipoDocumento = value
        End Set
    End Property

    Public ReadOnly Property IsValid As Boolean
        Get
            Dim s As String = Bruto(MyBase.Text)
            If meTipoDocumento = enumTipoDocumento.CPF Then Return CPFValido(s)
            Return CNPJValido(s)
        End Get
    End Property

    Public Shared Function CPFValido(ByVal s As String) As Boolean
        If s.Length <> 11 OrElse Not IsNumeric(s) OrElse New String(s(0), 11) = s Then Return False
        For iDig As Integer = 9 To 10
            Dim iSoma As Integer = 0
            For i As Integer = 0 To iDig - 1
                iSoma += CInt(CStr(s(i))) * (iDig + 1 - i)
            Next
            Dim iResto As Integer = (iSoma * 10) Mod 11
            If iResto = 10 Then iResto = 0
            If iResto <> CInt(CStr(s(iDig))) Then Return False
        Next
        Return True
    End Function

    Public Shared Function CNPJValido(ByVal s As String) As Boolean
        If s.Length <> 14 OrElse Not IsNumeric(s) OrElse New String(s(0), 14) = s Then Return False
        Dim aPesos1() As Integer = {5, 4, 3, 2, 9, 8, 7, 6, 5, 4, 3, 2}
        Dim aPesos2() As Integer = {6, 5, 4, 3, 2, 9, 8, 7, 6, 5, 4, 3, 2}
        For Each aPesos As Integer() In New Integer()() {aPesos1, aPesos2}
            Dim iSoma As Integer = 0
            For i As Integer = 0 To aPesos.Length - 1
                iSoma += CInt(CStr(s(i))) * aPesos(i)
            Next
            Dim iResto As Integer = iSoma Mod 11
            Dim iDig As Integer = IIf(iResto < 2, 0, 11 - iResto)
            If iDig <> CInt(CStr(s(aPesos.Length))) Then Return False
        Next
        Return True
    End Function
End Class

''' <summary>Date field: TextMask gives the date as dd/MM/yyyy (or the year alone); IsValid checks it.</summary>
Public Class prDataHora
    Inherits prTextBase

    Public Enum TipoEstilo
        DataSimples = 0
        DDMMYYYY = 0
        ClassicoBR = 0
        DataAbertura = 0
        Ano = 1
    End Enum

    Private meEstilo As TipoEstilo = TipoEstilo.DataSimples

    Public Sub New()
        Tipo = enTipo.DataHoraBox
        Mask = "00/00/0000"
    End Sub

    Public Property Estilo As TipoEstilo
        Get
            Return meEstilo
        End Get
        Set(ByVal value As TipoEstilo)
            meEstilo = value
            If value = TipoEstilo.Ano AndAlso Mask = "00/00/0000" Then Mask = "0000"
        End Set
    End Property

    Public Property DataMaxima As String = ""
    Public Property DataMinima As String = ""
    Public Property ExibeCalendario As Boolean
    Public Property HM As String = "0000"
    Public Property HMS As String = "000000"
    Public Property SAMD As String = "00000000"

    ''' <summary>Empty and not required, or a real date (year) within DataMinima..DataMaxima.</summary>
    Public ReadOnly Property IsValid As Boolean
        Get
            If MyBase.Text = "" Then Return Not ValorObrigatorio
            If meEstilo = TipoEstilo.Ano Then
                Dim iAno As Integer
                Return Integer.TryParse(MyBase.Text, iAno) AndAlso iAno >= 1900 AndAlso iAno <= 9999
            End If
            Dim dt As Date
            If Not Date.TryParseExact(TextMask, "dd/MM/yyyy", CultureInfo.InvariantCulture, DateTimeStyles.None, dt) Then Return False
            Dim dtLimite As Date
            If DataMinima <> "" AndAlso Date.TryParseExact(DataMinima, "dd/MM/yyyy", CultureInfo.InvariantCulture, DateTimeStyles.None, dtLimite) AndAlso dt < dtLimite Then Return False
            If DataMaxima <> "" AndAlso Date.TryParseExact(DataMaxima, "dd/MM/yyyy", CultureInfo.InvariantCulture, DateTimeStyles.None, dtLimite) AndAlso dt > dtLimite Then Return False
            Return True
        End Get
    End Property
End Class
