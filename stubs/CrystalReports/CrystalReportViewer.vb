' Stand-in for CrystalDecisions.Windows.Forms.CrystalReportViewer (Crystal Reports for Visual
' Studio): shows a ReportDocument's text rendering (the same lines ExportToDisk writes) in a
' read-only text box that fills the control.

Imports System.Drawing
Imports System.Windows.Forms

Namespace CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.UserControl

        Private ReadOnly m_txtReport As TextBox
        Private m_objReportSource As Object

        Public Sub New()
            m_txtReport = New TextBox()
            With m_txtReport
                .Name = "txtReport"
                .Multiline = True
                .ReadOnly = True
                .WordWrap = False
                .ScrollBars = ScrollBars.Both
                .Font = New Font(FontFamily.GenericMonospace, 9.0!)
                .BackColor = SystemColors.Window
                .Dock = DockStyle.Fill
                ' Not a tab stop, so the form's first focus doesn't select the whole text.
                .TabStop = False
            End With
            Me.Controls.Add(m_txtReport)
        End Sub

        ''' <summary>The report shown: a ReportDocument (anything else shows nothing).</summary>
        Public Property ReportSource() As Object
            Get
                Return m_objReportSource
            End Get
            Set(ByVal value As Object)
                m_objReportSource = value
                ShowReport()
            End Set
        End Property

        ' Set by the designer; they have no effect here.
        Public Property ActiveViewIndex() As Integer = -1
        Public Property SelectionFormula() As String = ""
        Public Property ViewTimeSelectionFormula() As String = ""

        ''' <summary>Renders the report source again, then repaints.</summary>
        Public Overrides Sub Refresh()
            ShowReport()
            MyBase.Refresh()
        End Sub

        Private Sub ShowReport()
            Dim rptDocument As Global.CrystalDecisions.CrystalReports.Engine.ReportDocument = TryCast(m_objReportSource, Global.CrystalDecisions.CrystalReports.Engine.ReportDocument)
            If rptDocument Is Nothing Then
                m_txtReport.Text = ""
            Else
                m_txtReport.Lines = rptDocument.RenderLines().ToArray()
                m_txtReport.Select(0, 0)
            End If
        End Sub

    End Class

End Namespace
