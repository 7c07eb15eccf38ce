' Stand-in for the framework's report preview window (PRD1LibRpt.frmShowRelatorio): a window holding
' the Crystal Reports stand-in's viewer, which shows the plain listing of the report it is given.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Windows.Forms

Namespace PRD1LibRpt

    Public Class frmShowRelatorio
        Inherits Form

        Private ReadOnly m_Relatorio As ReportDocument
        Public ReadOnly crvRelatorio As New CrystalReportViewer

        Public Sub New(ByVal objRelatorio As ReportDocument)
            m_Relatorio = objRelatorio
            Me.Text = "Relatório"
            If objRelatorio IsNot Nothing AndAlso objRelatorio.FileName <> "" Then Me.Text = "Relatório - " & objRelatorio.Name
            Me.Size = New Size(900, 650)
            Me.StartPosition = FormStartPosition.CenterScreen
            crvRelatorio.Dock = DockStyle.Fill
            Me.Controls.Add(crvRelatorio)
            crvRelatorio.ReportSource = objRelatorio
        End Sub

        Public ReadOnly Property Relatorio As ReportDocument
            Get
                Return m_Relatorio
            End Get
        End Property

    End Class

End Namespace
