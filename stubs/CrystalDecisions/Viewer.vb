' Stand-in for Crystal Reports' CrystalDecisions.Windows.Forms.CrystalReportViewer: a control that shows
' the plain listing of its ReportSource (the same listing the PDF export writes).
Imports CrystalDecisions.CrystalReports.Engine

Namespace CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.UserControl

        Private ReadOnly txtListagem As New System.Windows.Forms.TextBox
        Private m_ReportSource As Object

        Public Sub New()
            txtListagem.Multiline = True
            txtListagem.ReadOnly = True
            txtListagem.WordWrap = False
            txtListagem.ScrollBars = System.Windows.Forms.ScrollBars.Both
            txtListagem.BackColor = System.Drawing.Color.White
            txtListagem.Font = New System.Drawing.Font(System.Drawing.FontFamily.GenericMonospace, 9.0!)
            txtListagem.Dock = System.Windows.Forms.DockStyle.Fill
            Controls.Add(txtListagem)
        End Sub

        ''' <summary>
        ''' DisplayGroupTree and DisplayToolbar only keep a value here: unlike Crystal Reports'
        ''' viewer, this control has no group tree or toolbar to show or hide.
        ''' </summary>
        Public Property DisplayGroupTree As Boolean
        Public Property DisplayToolbar As Boolean = True

        ''' <summary>A ReportDocument, or the name of a report file (listed with no data).</summary>
        Public Property ReportSource As Object
            Get
                Return m_ReportSource
            End Get
            Set(ByVal value As Object)
                m_ReportSource = value
                RefreshReport()
            End Set
        End Property

        Public Sub RefreshReport()
            Dim rel As ReportDocument = TryCast(m_ReportSource, ReportDocument)
            If rel Is Nothing AndAlso TypeOf m_ReportSource Is String Then
                rel = New ReportDocument
                rel.Load(CStr(m_ReportSource))
            End If
            txtListagem.Text = If(rel Is Nothing, "", String.Join(Environment.NewLine, rel.Listagem()))
            txtListagem.Select(0, 0)
        End Sub

        ''' <summary>The text shown.</summary>
        Public ReadOnly Property Listagem As String
            Get
                Return txtListagem.Text
            End Get
        End Property

    End Class

End Namespace
