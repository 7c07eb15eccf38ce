' Stand-in for the CAF library's domain classes: GDD types (destination, media, inspection type),
' grade type, complaint type lookup and the library's exception. The GDD lists are the framework's
' domain tables (PRD1LibC's domains); the complaint type comes from the TipoDenuncia service.
Option Strict Off
Option Explicit On

Friend Module DominioGDD
    ''' <summary>The entries of one framework domain as (code, description).</summary>
    Public Function Itens(ByVal sDominio As String) As List(Of KeyValuePair(Of Integer, String))
        Return PRD1LibC.DadosDominio.Itens(sDominio).Select(Function(i) New KeyValuePair(Of Integer, String)(CInt(Val(i.Codigo)), i.Descricao)).ToList()
    End Function
End Module

Public Class GddTipoDestinoED
    Public Property CodGddTipoDestino As Integer
    Public Property Descricao As String

    Public Overrides Function ToString() As String
        Return Descricao
    End Function
End Class

Public Class GddTipoDestinoRN
    Public Function Lista() As List(Of GddTipoDestinoED)
        Return DominioGDD.Itens("TIPO_DESTINO").Select(Function(i) New GddTipoDestinoED With {.CodGddTipoDestino = i.Key, .Descricao = i.Value}).ToList()
    End Function

    Public Function Consulta(ByVal codGddTipoDestino As Integer) As GddTipoDestinoED
        Return Lista().FirstOrDefault(Function(o) o.CodGddTipoDestino = codGddTipoDestino)
    End Function
End Class

Public Class GddTipoMidiaED
    Public Property CodGddTipoMidia As Integer
    Public Property Descricao As String

    Public Overrides Function ToString() As String
        Return Descricao
    End Function
End Class

Public Class GddTipoMidiaRN
    Public Function Lista() As List(Of GddTipoMidiaED)
        Return DominioGDD.Itens("TIPO_MIDIA").Select(Function(i) New GddTipoMidiaED With {.CodGddTipoMidia = i.Key, .Descricao = i.Value}).ToList()
    End Function

    Public Function Consulta(ByVal codGddTipoMidia As Integer) As GddTipoMidiaED
        Return Lista().FirstOrDefault(Function(o) o.CodGddTipoMidia = codGddTipoMidia)
    End Function
End Class

Public Class GddTipoFiscalizacaoED
    Public Property CodGddTipoFiscalizacao As Integer
    Public Property Descricao As String

    Public Overrides Function ToString() As String
        Return Descricao
    End Function
End Class

Public Class TipoGrauED
    Public Property NroIntTipoGrau As Integer
    Public Property Descricao As String

    Public Overrides Function ToString() As String
        Return Descricao
    End Function
End Class

Public Class TipoDenunciaRN
    ''' <summary>The complaint type with this number, from the TipoDenuncia service.</summary>
    Public Function Consulta(ByVal nroIntTipoDenuncia As Integer) As TipoDenunciaWS.tipoDenunciaED
        Dim c As New TipoDenunciaWS.TipoDenunciaRNImplClient(CCafGen.GetBind(), CCafGen.GetEndpointAddress("TipoDenuncia"))
        CCafGen.gSubSetaDadosSessao(c)
        Return c.consulta(New TipoDenunciaWS.tipoDenunciaED With {.nroIntTipoDenuncia = nroIntTipoDenuncia, .nroIntTipoDenunciaSpecified = True})
    End Function
End Class

''' <summary>An error the library reports to the user as it is (a business rule broken).</summary>
Public Class CExceptionLSN
    Inherits Exception

    Public Sub New(ByVal sMensagem As String)
        MyBase.New(sMensagem)
    End Sub

    Public Sub New(ByVal sMensagem As String, ByVal ex As Exception)
        MyBase.New(sMensagem, ex)
    End Sub
End Class
