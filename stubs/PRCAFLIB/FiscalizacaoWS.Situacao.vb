' Stand-in for the CAF library's Fiscalizacao client: the situation codes of a forwarding.
Option Strict Off
Option Explicit On

Namespace FiscalizacaoWS
    Partial Public Class encaminhamentoED
        Public Enum tpSituacaoED
            ATIVO = 1
            INATIVO = 2
        End Enum
    End Class
End Namespace
