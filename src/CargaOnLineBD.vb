' Declares the CargaOnLineBD class with no members, alongside imports for data-access and
' web-service namespaces.
Imports PRCAFLIB
Imports TELLEREN.Modulo
Imports PRD1LibC
Imports PRD1LibC.PRDataSource
Imports PRCAFLIB.FiscalizacaoWS
Imports PRCAFLIB.CCafConst
Imports PRD1LibC.PRFileWriter
Imports PRD1LibC.PRFileReader
Imports PRCAFLIB.CExceptionLSN
Imports PRCAFLIB.CCafGen
Imports PRCAFLib.VeiculoWS

Public Class CargaOnLineBD

End Class
