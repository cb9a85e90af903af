' Stand-in for the Crystal Reports runtime, which no package registry serves and which needs
' Windows. It holds only what EasyCalorie calls: a report document of named text objects, and a
' viewer that lists them a line each with its Export, Print and Zoom buttons.

Namespace CrystalReports.Engine

    Public Class ReportDocument
        Inherits System.ComponentModel.Component
        Public ReadOnly Property ReportDefinition As New ReportDefinition
    End Class

    Public Class ReportDefinition
        ' Keyed by object name, in the order the report lays them out.
        Public ReadOnly Property ReportObjects As New Dictionary(Of String, TextObject)
    End Class

    Public Class TextObject
        Public Property Text As String
    End Class

End Namespace

Namespace Windows.Forms

    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.UserControl

        Private ReadOnly pnlTools As New System.Windows.Forms.FlowLayoutPanel
        Private ReadOnly btnExport As New System.Windows.Forms.Button
        Private ReadOnly btnPrint As New System.Windows.Forms.Button
        Private ReadOnly btnZoom As New System.Windows.Forms.Button
        Private ReadOnly lblZoom As New System.Windows.Forms.Label
        Private ReadOnly txtReport As New System.Windows.Forms.TextBox
        Private mReportSource As Object
        Private mShowExportButton As Boolean = True
        Private mShowPrintButton As Boolean = True
        Private mShowZoomButton As Boolean = True

        Public Sub New()
            btnExport.Text = "Export"
            btnPrint.Text = "Print"
            btnZoom.Text = "Zoom"
            lblZoom.Name = "lblZoom"
            lblZoom.AutoSize = True
            lblZoom.Margin = New System.Windows.Forms.Padding(6)
            pnlTools.Controls.AddRange(New System.Windows.Forms.Control() {btnExport, btnPrint, btnZoom, lblZoom})
            pnlTools.Dock = System.Windows.Forms.DockStyle.Top
            pnlTools.Height = 32
            txtReport.Name = "txtReport"
            txtReport.Multiline = True
            txtReport.ReadOnly = True
            txtReport.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
            txtReport.Dock = System.Windows.Forms.DockStyle.Fill
            Controls.Add(txtReport)
            Controls.Add(pnlTools)
        End Sub

        Public Property ActiveViewIndex As Integer
        Public Property SelectionFormula As String
        Public Property ViewTimeSelectionFormula As String

        ' Each text object of the report is shown on a line of its own, as name and text.
        Public Property ReportSource As Object
            Get
                Return mReportSource
            End Get
            Set(ByVal value As Object)
                mReportSource = value
                Dim lines As New List(Of String)
                ' Casts the source to ReportDocument, so a report file path, which the Crystal
                ' Reports viewer also accepts as ReportSource, throws here instead of loading a
                ' report.
                For Each obj As KeyValuePair(Of String, CrystalReports.Engine.TextObject) In _
                        CType(value, CrystalReports.Engine.ReportDocument).ReportDefinition.ReportObjects
                    lines.Add(obj.Key & ": " & obj.Value.Text)
                Next
                txtReport.Lines = lines.ToArray()
            End Set
        End Property

        Public Property ShowExportButton As Boolean
            Get
                Return mShowExportButton
            End Get
            Set(ByVal value As Boolean)
                mShowExportButton = value
                btnExport.Visible = value
            End Set
        End Property

        Public Property ShowPrintButton As Boolean
            Get
                Return mShowPrintButton
            End Get
            Set(ByVal value As Boolean)
                mShowPrintButton = value
                btnPrint.Visible = value
            End Set
        End Property

        Public Property ShowZoomButton As Boolean
            Get
                Return mShowZoomButton
            End Get
            Set(ByVal value As Boolean)
                mShowZoomButton = value
                btnZoom.Visible = value
            End Set
        End Property

        Public Sub Zoom(ByVal zoomLevel As Integer)
            ' Only writes the level into a label and rescales nothing, unlike the Crystal Reports
            ' viewer, which redraws the shown report at that zoom.
            lblZoom.Text = "Zoom " & zoomLevel
        End Sub

    End Class

End Namespace
