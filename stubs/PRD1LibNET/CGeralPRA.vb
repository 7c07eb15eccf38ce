' Stand-in for the framework's PRD1LibNET module base (CGeralPRA) and the session objects it hands
' out (CAppVB6, MTM, MDI, CPermTrans). The sign-in service is not rebuilt: Logon is a plain stand-in
' that takes the user named in the host's settings (appSettings Usuario, NomeUsuario, CodCliente,
' CodMunicipio, NroIntFiscal, Permissoes), and PossuiPerm answers from that permission list.
Imports System.Configuration
Imports System.Reflection

''' <summary>Module identity in the style of VB6's App object, built from the module's assembly.</summary>
Public Class CAppVB6
    Private moAssembly As Assembly

    Public Sub New(ByVal oAssembly As Assembly)
        moAssembly = oAssembly
    End Sub

    Public ReadOnly Property Title As String
        Get
            Return moAssembly.GetName.Name
        End Get
    End Property

    Public ReadOnly Property EXEName As String
        Get
            Return moAssembly.GetName.Name
        End Get
    End Property

    Public ReadOnly Property Path As String
        Get
            Return IO.Path.GetDirectoryName(moAssembly.Location)
        End Get
    End Property

    Public ReadOnly Property Major As Integer
        Get
            Return moAssembly.GetName.Version.Major
        End Get
    End Property

    Public ReadOnly Property Minor As Integer
        Get
            Return moAssembly.GetName.Version.Minor
        End Get
    End Property

    Public ReadOnly Property Revision As Integer
        Get
            Return moAssembly.GetName.Version.Revision
        End Get
    End Property
End Class

''' <summary>The signed-in session: client, operator and municipality.</summary>
Public Class CDadosMTM
    Public Property Cliente As String = ""
    Public Property Operador As String = ""
    Public Property NomeOperador As String = ""
    Public Property CodMunic As Integer
    Public Property NomeMunic As String = ""
    Public Property NroIntFiscal As Long
End Class

Public Class CMTM
    Public Property pMTM As New CDadosMTM
End Class

''' <summary>The system data the host's main window carries.</summary>
Public Class CSysCOM
    Public Property Cliente As String = ""
    Public Property Operador As String = ""
    Public Property Municipio As Integer
End Class

''' <summary>The host's main window as the module sees it (owner of its dialogs).</summary>
Public Class PRMDIForm
    Inherits Form

    Public Property objSysCOM As New CSysCOM
End Class

''' <summary>A permission as the framework names it: window, transaction, function.</summary>
Public Class CPermTrans
    Public Property Janela As String
    Public Property Transacao As String
    Public Property Funcao As String

    Public Sub New(ByVal sJanela As String, ByVal sTransacao As String, ByVal sFuncao As String)
        Janela = sJanela
        Transacao = sTransacao
        Funcao = sFuncao
    End Sub

    ''' <summary>Asked of the module base in use; False when none exists.</summary>
    Public Function Possui() As Boolean
        If CGeralPRA.Atual Is Nothing Then Return False
        Return CGeralPRA.Atual.PossuiPerm(Janela, Transacao, Funcao)
    End Function
End Class

Public Class CGeralPRA

    Private Shared moAtual As CGeralPRA

    Private moFunGen As New CFunGen
    Private moMTM As New CMTM
    Private moMDI As PRMDIForm
    Private moTrataBD As PRD1LibC.GDDtrataBD
    Private moEndereco As CEndereco
    Private mbLogado As Boolean
    Private mlsPermissoes As List(Of String())

    Public Sub New()
        moAtual = Me
    End Sub

    ''' <summary>The module base most recently created (the one the framework's objects ask).</summary>
    Public Shared ReadOnly Property Atual As CGeralPRA
        Get
            Return moAtual
        End Get
    End Property

    Public Property App As CAppVB6

    Public ReadOnly Property FunGen As CFunGen
        Get
            Return moFunGen
        End Get
    End Property

    Public ReadOnly Property MTM As CMTM
        Get
            Return moMTM
        End Get
    End Property

    ''' <summary>The host's main window; the host may set its own, otherwise one is made (not shown).</summary>
    Public Property MDI As PRMDIForm
        Get
            If moMDI Is Nothing Then moMDI = New PRMDIForm
            Return moMDI
        End Get
        Set(ByVal value As PRMDIForm)
            moMDI = value
            CopiaSessaoMDI()
        End Set
    End Property

    Public ReadOnly Property TrataBD As PRD1LibC.GDDtrataBD
        Get
            If moTrataBD Is Nothing Then moTrataBD = New PRD1LibC.GDDtrataBD
            Return moTrataBD
        End Get
    End Property

    Public ReadOnly Property CEndereco As CEndereco
        Get
            If moEndereco Is Nothing Then moEndereco = New CEndereco
            Return moEndereco
        End Get
    End Property

    ''' <summary>True after Logon.</summary>
    Public ReadOnly Property Logado As Boolean
        Get
            Return mbLogado
        End Get
    End Property

#Region "Membros que o módulo sobrepõe"
    ''' <summary>The form behind a menu item (the module says); none by default.</summary>
    Public Overridable Function MenuClicado(ByVal sNomeMenu As String) As Object
        Return Nothing
    End Function

    ''' <summary>Whether a menu item is enabled (the module says); none by default.</summary>
    Public Overridable Function HabilitarItemMenu(ByVal sNomeMenu As String) As Boolean
        Return False
    End Function

    Public Overridable ReadOnly Property GDDModuloID As String
        Get
            Return ""
        End Get
    End Property

    Public Overridable ReadOnly Property GDDVersaoModulo As Integer
        Get
            Return 1
        End Get
    End Property

    Public Overridable ReadOnly Property UsandoModuloGDDauxiliar As Boolean
        Get
            Return False
        End Get
    End Property

    ''' <summary>Closes the module's open windows (the framework's default: every open form but the main window).</summary>
    Public Overridable Sub FecharJanelasAtivas()
        Dim lsForms As New List(Of Form)
        For Each f As Form In Application.OpenForms
            If f IsNot moMDI Then lsForms.Add(f)
        Next
        For Each f As Form In lsForms
            f.Close()
        Next
    End Sub

    ''' <summary>
    ''' Signs in the user named in the host's settings. objMTM/objSCA (the framework's session and
    ''' sign-in objects) are not rebuilt here and are not needed; sMunicCreden, when given, is the
    ''' session's municipality code.
    ''' </summary>
    Public Overridable Sub Logon(ByVal objMTM As Object, ByVal objSCA As Object, ByVal sMunicCreden As String)
        Dim oCfg As Specialized.NameValueCollection = ConfigurationManager.AppSettings
        Dim sUsuario As String = Trim(oCfg("Usuario"))
        If sUsuario = "" Then
            Throw New ConfigurationErrorsException("Logon: a configuração 'Usuario' não foi informada nas appSettings do programa.")
        End If
        Dim sMunic As String = IIf(Trim(sMunicCreden) <> "", Trim(sMunicCreden), Trim(oCfg("CodMunicipio")))

        With moMTM.pMTM
            .Operador = sUsuario
            .NomeOperador = Trim(oCfg("NomeUsuario"))
            .Cliente = Trim(oCfg("CodCliente"))
            .CodMunic = CInt(Val(sMunic))
            .NomeMunic = CEndereco.DescrMunicCEP(.CodMunic).NomeMunicipio
            .NroIntFiscal = CLng(Val(oCfg("NroIntFiscal")))
        End With
        mlsPermissoes = Nothing
        mbLogado = True
        CopiaSessaoMDI()
        Console.WriteLine("[Logon] Usuário " & sUsuario & " (cliente " & moMTM.pMTM.Cliente & ", município " & moMTM.pMTM.CodMunic & ").")
    End Sub
#End Region

    Private Sub CopiaSessaoMDI()
        If moMDI Is Nothing Then Exit Sub
        moMDI.objSysCOM.Cliente = moMTM.pMTM.Cliente
        moMDI.objSysCOM.Operador = moMTM.pMTM.Operador
        moMDI.objSysCOM.Municipio = moMTM.pMTM.CodMunic
    End Sub

    ''' <summary>
    ''' Whether the user has permission window:transaction:function, from the setting Permissoes
    ''' ("*" for all, or a ";" list of Janela:Transacao:Funcao entries, each part may be "*").
    ''' </summary>
    Public Function PossuiPerm(ByVal sWindow As String, ByVal sTransacao As String, ByVal sFuncao As String, Optional ByVal oOpcao As Object = Nothing) As Boolean
        If mlsPermissoes Is Nothing Then
            Dim lista As New List(Of String())
            Dim sPerms As String = ConfigurationManager.AppSettings("Permissoes")
            If sPerms IsNot Nothing Then
                For Each sEntrada As String In sPerms.Split(";"c)
                    If Trim(sEntrada) = "" Then Continue For
                    Dim aPartes() As String = Trim(sEntrada).Split(":"c)
                    Dim aNorm(2) As String
                    For i As Integer = 0 To 2
                        aNorm(i) = IIf(i < aPartes.Length, Trim(aPartes(Math.Min(i, aPartes.Length - 1))), "*")
                    Next
                    If aPartes.Length = 1 AndAlso aNorm(0) = "*" Then aNorm = New String() {"*", "*", "*"}
                    lista.Add(aNorm)
                Next
            End If
            mlsPermissoes = lista
        End If
        Dim aPedido() As String = {Trim(sWindow), Trim(sTransacao), Trim(sFuncao)}
        For Each aPerm As String() In mlsPermissoes
            Dim bConfere As Boolean = True
            For i As Integer = 0 To 2
                If aPerm(i) <> "*" AndAlso Not String.Equals(aPerm(i), aPedido(i), StringComparison.OrdinalIgnoreCase) Then
                    bConfere = False
                    Exit For
                End If
            Next
            If bConfere Then Return True
        Next
        Return False
    End Function

    ''' <summary>Shows a form of the module: modal (owned by the main window) or not (an MDI child when the main window is an MDI container).</summary>
    Public Overridable Sub ShowForm(ByVal oForm As Form, Optional ByVal bModal As Boolean = False)
        If oForm Is Nothing Then Exit Sub
        If bModal Then
            If moMDI IsNot Nothing AndAlso moMDI.Visible Then
                oForm.ShowDialog(moMDI)
            Else
                oForm.ShowDialog()
            End If
        Else
            If moMDI IsNot Nothing AndAlso moMDI.IsMdiContainer AndAlso Not oForm.IsMdiContainer Then
                oForm.MdiParent = moMDI
            End If
            oForm.Show()
        End If
    End Sub

    ''' <summary>The automation object of another framework module: the user-administration stand-in for "PRASCA"; no other module is loaded here, so Nothing.</summary>
    Public Overridable Function PegaAutoModulo(ByVal sModulo As String) As Object
        If String.Equals(Trim(sModulo), "PRASCA", StringComparison.OrdinalIgnoreCase) Then Return New CAutoModuloSCA
        Return Nothing
    End Function
End Class

''' <summary>Address helper of the framework (municipality names, address lines).</summary>
Public Class CEndereco
    Inherits PRD1LibC.CEndereco
End Class
