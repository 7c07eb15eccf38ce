' Stand-in for the framework's PRD1LibC address helper (CEndereco): municipality names and address
' lines, answered from the municipality list of the domain data file (Dominios.xml) beside the host.

''' <summary>A municipality as DescrMunicCEP returns it.</summary>
Public Class CMunicipio
    Public Property CodMunicipio As Integer
    Public Property NomeMunicipio As String
    Public Property UF As String

    Public ReadOnly Property codigoMunicipio As Integer
        Get
            Return CodMunicipio
        End Get
    End Property

    Public Overrides Function ToString() As String
        Return NomeMunicipio
    End Function
End Class

Public Class CEndereco

    ''' <summary>The municipality with this code; an empty one (name "") when the code is unknown.</summary>
    Public Function DescrMunicCEP(ByVal oCodMunic As Object) As CMunicipio
        Dim sCodigo As String = DadosDominio.NormalizaCodigo(oCodMunic)
        For Each oNo As Xml.XmlElement In DadosDominio.Municipios()
            If DadosDominio.NormalizaCodigo(oNo.GetAttribute("codigo")) = sCodigo Then
                Return New CMunicipio With {.CodMunicipio = CInt(oNo.GetAttribute("codigo")), .NomeMunicipio = oNo.GetAttribute("nome"), .UF = oNo.GetAttribute("uf")}
            End If
        Next
        Return New CMunicipio With {.CodMunicipio = CInt(Val(sCodigo)), .NomeMunicipio = "", .UF = ""}
    End Function

    ''' <summary>
    ''' Fills a combo with the municipalities of a state (by name), each item a CMunicipio;
    ''' bItemBranco adds an empty first entry.
    ''' </summary>
    Public Sub MontaComboMunicCEP(ByVal oCombo As Object, Optional ByVal sUF As String = "", Optional ByVal bItemBranco As Boolean = False, Optional ByVal bOrdenar As Boolean = True)
        Dim lista As New List(Of CMunicipio)
        For Each oNo As Xml.XmlElement In DadosDominio.Municipios()
            If sUF = "" OrElse String.Equals(oNo.GetAttribute("uf"), sUF, StringComparison.OrdinalIgnoreCase) Then
                lista.Add(New CMunicipio With {.CodMunicipio = CInt(oNo.GetAttribute("codigo")), .NomeMunicipio = oNo.GetAttribute("nome"), .UF = oNo.GetAttribute("uf")})
            End If
        Next
        If bOrdenar Then lista.Sort(Function(a, b) String.Compare(a.NomeMunicipio, b.NomeMunicipio, StringComparison.CurrentCulture))
        If TypeOf oCombo Is ComboBox Then
            Dim cbo As ComboBox = CType(oCombo, ComboBox)
            cbo.Items.Clear()
            If bItemBranco Then cbo.Items.Add(New CMunicipio With {.NomeMunicipio = ""})
            For Each oMun As CMunicipio In lista
                cbo.Items.Add(oMun)
            Next
        Else
            oCombo.Clear()
            If bItemBranco Then oCombo.AddItem("", Nothing)
            For Each oMun As CMunicipio In lista
                oCombo.AddItem(oMun.NomeMunicipio, oMun.CodMunicipio)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Builds the address line (street, number, complement) in sEndereco and the rest (postal code,
    ''' municipality, state) in sComplemento. The street name table is not shipped, so the street is
    ''' named by its code.
    ''' </summary>
    Public Sub MontaEndereco2(ByVal oCodMunic As Object, ByVal oCodLogr As Object, ByVal oNro As Object, ByVal oCompl As Object, ByVal oCep As Object,
                              Optional ByVal oBairro As Object = Nothing, Optional ByVal oLogradouro As Object = Nothing,
                              Optional ByVal oTipoLogr As Object = Nothing, Optional ByVal oUF As Object = Nothing,
                              Optional ByRef sEndereco As String = "", Optional ByRef sComplemento As String = "")
        Dim sLogr As String = Texto(oLogradouro)
        If sLogr = "" AndAlso Texto(oCodLogr) <> "" AndAlso Texto(oCodLogr) <> "0" Then sLogr = "Logradouro " & Texto(oCodLogr)
        If Texto(oTipoLogr) <> "" Then sLogr = Texto(oTipoLogr) & " " & sLogr

        sEndereco = sLogr
        If Texto(oNro) <> "" AndAlso Texto(oNro) <> "0" Then sEndereco &= IIf(sEndereco = "", "", ", ") & Texto(oNro)
        If Texto(oCompl) <> "" Then sEndereco &= IIf(sEndereco = "", "", " - ") & Texto(oCompl)

        Dim oMun As CMunicipio = DescrMunicCEP(oCodMunic)
        Dim lsPartes As New List(Of String)
        If Texto(oBairro) <> "" Then lsPartes.Add(Texto(oBairro))
        If Texto(oCep) <> "" AndAlso Texto(oCep) <> "0" Then lsPartes.Add("CEP " & FormataCep(Texto(oCep)))
        If oMun.NomeMunicipio <> "" Then lsPartes.Add(oMun.NomeMunicipio & IIf(oMun.UF <> "", "/" & oMun.UF, ""))
        If oMun.NomeMunicipio = "" AndAlso Texto(oUF) <> "" Then lsPartes.Add(Texto(oUF))
        sComplemento = String.Join(" - ", lsPartes.ToArray)
    End Sub

    Private Shared Function Texto(ByVal o As Object) As String
        If o Is Nothing OrElse IsDBNull(o) Then Return ""
        Return Trim(CStr(o))
    End Function

    Private Shared Function FormataCep(ByVal sCep As String) As String
        Dim s As String = sCep.Replace("-", "").Replace(".", "")
        If s.Length < 8 AndAlso IsNumeric(s) Then s = s.PadLeft(8, "0"c)
        If s.Length = 8 Then Return s.Substring(0, 5) & "-" & s.Substring(5)
        Return sCep
    End Function
End Class
