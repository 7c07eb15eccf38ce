Imports PRD1LibNET

Public Class prTipoSituacaoFiscalizacao

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        Try
            ' The fill is skipped inside the Visual Studio designer, so the designer can build the
            ' control without calling goTrataBD.
            If Not DesignMode Then
                Modulo.goTrataBD.MontaComboDominio(prSituacaoFisc, "SITUACAO_FISCALIZ", False, True)
            End If
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try

    End Sub

#Region " DesignMode "

    'Essa prop serve para verificar o Modo de Exibição do Objeto:
    ' True/False significando em Tempo de Design ou em Run-Time
    Protected ReadOnly Property DesignMode() As Boolean
        Get
            Try
                ' The process name is checked because Component.DesignMode is still False inside a
                ' constructor, before the control is sited.
                If LCase(Process.GetCurrentProcess.ProcessName) = "devenv" Then
                    Return True
                Else
                    Return False
                End If
            Catch e As Exception
                ' If the process name cannot be read, this counts as run time and the fill is
                ' attempted.
                Return False
            End Try
        End Get
    End Property

#End Region
End Class
