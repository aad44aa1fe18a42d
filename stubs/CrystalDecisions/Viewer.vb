' Stand-in for CrystalDecisions.Windows.Forms.CrystalReportViewer: shows the text of its report.
Namespace CrystalDecisions.Windows.Forms

    Public Enum ToolPanelViewType
        None
        GroupTree
        ParameterPanel
    End Enum

    Public Class CrystalReportViewer
        Inherits UserControl

        Private ReadOnly Box As New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .WordWrap = False, .Dock = DockStyle.Fill, .Font = New System.Drawing.Font(System.Drawing.FontFamily.GenericMonospace, 9)}
        Private _ReportSource As Object

        Public Sub New()
            Controls.Add(Box)
        End Sub

        Public Property ReportSource As Object
            Get
                Return _ReportSource
            End Get
            Set(value As Object)
                _ReportSource = value
                Box.Text = If(value Is Nothing, "", CType(value, CrystalReports.Engine.ReportDocument).Render().Replace(vbLf, vbCrLf))
            End Set
        End Property

        ''' <summary>
        ''' Every zoomLevel is read as a percent of a 9-point font here; Crystal Reports reads 1 as
        ''' page width and 2 as whole page.
        ''' </summary>
        Public Sub Zoom(ByVal zoomLevel As Integer)
            Box.Font = New System.Drawing.Font(Box.Font.FontFamily, 9.0F * zoomLevel / 100)
        End Sub

        Public Property ActiveViewIndex As Integer
        Public Property DisplayBackgroundEdge As Boolean
        Public Property DisplayStatusBar As Boolean
        Public Property SelectionFormula As String
        Public Property ViewTimeSelectionFormula As String
        Public Property ShowCloseButton As Boolean
        Public Property ShowCopyButton As Boolean
        Public Property ShowExportButton As Boolean
        Public Property ShowGotoPageButton As Boolean
        Public Property ShowGroupTreeButton As Boolean
        Public Property ShowParameterPanelButton As Boolean
        Public Property ShowRefreshButton As Boolean
        Public Property ShowTextSearchButton As Boolean
        Public Property ShowZoomButton As Boolean
        Public Property ShowLogo As Boolean
        Public Property ToolPanelView As ToolPanelViewType
    End Class

End Namespace
