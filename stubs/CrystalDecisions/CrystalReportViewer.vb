' Stand-in for the Crystal Reports viewer control (CrystalDecisions.Windows.Forms), which these
' machines cannot have. It shows the plain-text rendering of its ReportSource (see
' ReportDocument.vb) in a read-only text box; the report has one page. ExportReport saves the
' text to a file the user chooses; PrintReport hands it to the printer stand-in (the "printed"
' folder beside the program).

Imports CrystalDecisions.CrystalReports.Engine

Namespace Global.CrystalDecisions.Windows.Forms

    Public Enum ToolPanelViewType
        None = 0
        GroupTree = 1
        ParameterPanel = 2
    End Enum

    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.UserControl

        Private txtReport As System.Windows.Forms.TextBox
        Private objReportSource As Object
        Private intCurrentPage As Integer = 1

        Public Sub New()
            MyBase.New()
            txtReport = New System.Windows.Forms.TextBox
            txtReport.Multiline = True
            txtReport.ReadOnly = True
            txtReport.ScrollBars = System.Windows.Forms.ScrollBars.Both
            txtReport.WordWrap = False
            txtReport.Font = New System.Drawing.Font(System.Drawing.FontFamily.GenericMonospace, 9.0!)
            txtReport.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Controls.Add(txtReport)
        End Sub

        ''' <summary>A report (ReportDocument) or a cached-report component; shown as text.</summary>
        Public Property ReportSource() As Object
            Get
                Return objReportSource
            End Get
            Set(ByVal value As Object)
                objReportSource = value
                intCurrentPage = 1
                Dim report As ReportDocument = CurrentReport()
                If report Is Nothing Then
                    txtReport.Text = ""
                Else
                    ' The real viewer draws formatted pages; here the plain-text rendering is
                    ' shown instead, with every line break made CRLF because a multiline TextBox
                    ' breaks lines only on CRLF.
                    txtReport.Text = report.RenderText().Replace(vbCrLf, vbLf).Replace(vbLf, vbCrLf)
                End If
            End Set
        End Property

        ''' <summary>The text the viewer shows.</summary>
        Public Overrides Property Text() As String
            Get
                If txtReport Is Nothing Then Return ""
                Return txtReport.Text
            End Get
            Set(ByVal value As String)
                If txtReport IsNot Nothing Then txtReport.Text = value
            End Set
        End Property

        Private Function CurrentReport() As ReportDocument
            If TypeOf objReportSource Is ReportDocument Then Return DirectCast(objReportSource, ReportDocument)
            If TypeOf objReportSource Is CrystalDecisions.ReportSource.ICachedReport Then
                objReportSource = DirectCast(objReportSource, CrystalDecisions.ReportSource.ICachedReport).CreateReport()
                Return DirectCast(objReportSource, ReportDocument)
            End If
            Return Nothing
        End Function

        Public Property ActiveViewIndex As Integer = -1
        Public Property DisplayStatusBar As Boolean = True
        Public Property DisplayToolbar As Boolean = True
        Public Property DisplayBackgroundEdge As Boolean = True
        Public Property SelectionFormula As String = ""
        Public Property ViewTimeSelectionFormula As String = ""
        Public Property ShowCloseButton As Boolean = True
        Public Property ShowExportButton As Boolean = True
        Public Property ShowTextSearchButton As Boolean = True
        Public Property ShowZoomButton As Boolean = True
        Public Property ShowLogo As Boolean = True
        Public Property ShowGotoPageButton As Boolean = True
        Public Property ShowGroupTreeButton As Boolean = True
        Public Property ShowPageNavigateButtons As Boolean = True
        Public Property ShowPrintButton As Boolean = True
        Public Property ShowRefreshButton As Boolean = True
        Public Property ToolPanelView As ToolPanelViewType = ToolPanelViewType.GroupTree

        ''' <summary>The rendering has one page, so every page move stays on page 1.</summary>
        Public Sub ShowFirstPage()
            intCurrentPage = 1
        End Sub

        Public Sub ShowLastPage()
            intCurrentPage = LastPage()
        End Sub

        Public Sub ShowNextPage()
            If intCurrentPage < LastPage() Then intCurrentPage = intCurrentPage + 1
        End Sub

        Public Sub ShowPreviousPage()
            If intCurrentPage > 1 Then intCurrentPage = intCurrentPage - 1
        End Sub

        Public Function GetCurrentPageNumber() As Integer
            Return intCurrentPage
        End Function

        Private Function LastPage() As Integer
            Dim report As ReportDocument = CurrentReport()
            If report Is Nothing Then Return 1
            Return report.FormatEngine.GetLastPageNumber(New CrystalDecisions.Shared.ReportPageRequestContext())
        End Function

        ''' <summary>Saves the shown text to a file the user chooses.</summary>
        Public Sub ExportReport()
            Dim report As ReportDocument = CurrentReport()
            If report Is Nothing Then Exit Sub
            Using dlgSave As New System.Windows.Forms.SaveFileDialog
                ' Unlike the real viewer's export, which lets the user pick a format such as PDF
                ' or Word, this writes only the plain text, as UTF-8 without a byte-order mark.
                dlgSave.Filter = "Text (*.txt)|*.txt|All files (*.*)|*.*"
                dlgSave.FileName = report.ReportName & ".txt"
                If dlgSave.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                    System.IO.File.WriteAllText(dlgSave.FileName, report.RenderText(), New System.Text.UTF8Encoding(False))
                End If
            End Using
        End Sub

        ''' <summary>Prints the report through the printer stand-in.</summary>
        Public Sub PrintReport()
            Dim report As ReportDocument = CurrentReport()
            If report Is Nothing Then Exit Sub
            report.PrintToPrinter(1, True, 0, 0)
        End Sub
    End Class

End Namespace
