' Stand-in for the CAF library's module Modulo: the same service helpers as CCafGen.
Option Strict Off
Option Explicit On

Public Module Modulo

    Public Function GetBind() As System.ServiceModel.BasicHttpBinding
        Return CCafGen.GetBind()
    End Function

    Public Sub gSubSetaDadosSessao(ByRef oWebService As Object)
        CCafGen.gSubSetaDadosSessao(oWebService)
    End Sub

End Module
