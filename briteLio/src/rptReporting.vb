' Shows Crystal Reports inside this form, building each report from rows already loaded into
' another form's grid instead of querying the database. Each report method follows the same path.
' It reads frmReportWizard.dgvData (frmProductList.dgvSup for the raw-product report) into a new
' DataTable of LabelN/NumericN columns. It then creates a report instance in rpt, binds the table,
' sets the company and date parameters, and hands rpt to CrystalReportViewer1. getTotalPageDetails
' then stores the page count in TotalPage, which the First, Previous, Next and Last handlers use
' to enable buttons and swap their images. The pnlTop strip drags the window, and the export,
' print and email buttons act on whatever report is currently in rpt.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
Imports System.Drawing.Printing

Public Class rptReporting
    ''' <summary>
    ''' Created from the shared constr connection string when the form is built.
    ''' </summary>
    Dim con As New OleDbConnection(constr)
    ''' <summary>
    ''' Declared without a type, so it is an Object and every call on it (SetDataSource,
    ''' SetParameterValue, Section4, ReportDefinition) is late-bound; each report method replaces it
    ''' with a new report instance, and btnEmail_Click sends whatever it holds at that moment.
    ''' </summary>
    Public rpt
    Friend strType As String = ""
    ''' <summary>
    ''' Page count of the report currently shown, written only by getTotalPageDetails and read by
    ''' the navigation handlers to detect the last page; it stays 0 until a report has been built.
    ''' </summary>
    Dim TotalPage As Integer = 0
    ''' <summary>
    ''' Pointer position inside pnlTop or lblRpt at the moment the left button went down, used by
    ''' pnlTop_MouseMove as the drag anchor.
    ''' </summary>
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer
    ''' <summary>
    ''' True between a left-button MouseDown and MouseUp on the title strip; while it is set, every
    ''' MouseMove shifts the form.
    ''' </summary>
    Private IsFormBeingDragged As Boolean = False
    ''' <summary>
    ''' Sizes the window to nearly fill the primary screen, centres it, stretches the toolbar and
    ''' viewer to match, and attaches hover handlers to the toolbar buttons.
    ''' </summary>
    Private Sub rptReporting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        lblRpt.Text = Me.Text
        ' The form is kept 50 pixels narrower and 80 pixels shorter than the primary screen; on a
        ' 1920 by 1080 screen it becomes 1870 by 1000.
        Dim ScreenWidth As Integer = Screen.PrimaryScreen.Bounds.Width - 50
        Dim ScreenHeight As Integer = Screen.PrimaryScreen.Bounds.Height - 80
        Me.Size = New Size(ScreenWidth, ScreenHeight)
        ' Reads Me.Width back after the resize instead of reusing ScreenWidth, so the centring
        ' still holds if the form's size limits changed the requested size; when the size is
        ' applied as asked, w is 50 and h is 80.
        Dim w = (ScreenWidth + 50 - Me.Width)
        Dim h = (ScreenHeight + 80 - Me.Height)
        ' Halves the leftover space to centre the form, which places it at (25, 40) in the normal
        ' case; the division gives a Double that is converted back to Integer for the Point.
        Me.Location = New Point(w / 2, h / 2)
        ' The button strip is 200 pixels narrower than the form, and the viewer below is 70 pixels
        ' shorter than the form to leave room for the title and button rows.
        flwCnt.Size = New Point(ScreenWidth - 200, flwCnt.Height)
        CrystalReportViewer1.Size = New Size(ScreenWidth, ScreenHeight - 70)
        ' Only controls that are direct children of flwCnt get the hover handlers, and those
        ' handlers find the button again by name in flwCnt.Controls, so a toolbar button has to
        ' stay directly inside flwCnt.
        For btn As Integer = 0 To flwCnt.Controls.Count - 1
            AddHandler flwCnt.Controls(btn).MouseEnter, AddressOf btn_MouseEnter
            AddHandler flwCnt.Controls(btn).MouseLeave, AddressOf btn_MouseLeave
        Next
    End Sub

    ''' <summary>
    ''' Builds the four-column report from the first four grid columns in their existing order, then
    ''' shows it.
    ''' </summary>
    Friend Sub reportPh()
        rpt = New cryPhoneBook
        Dim row As DataRow
        ' The DataTable is built with LabelN columns and no database, and each report class must
        ' have a table with matching column names for SetDataSource to fill its fields.
        Dim dt As New DataTable("PhoneBook")
        dt.Columns.Add("Label1", Type.GetType("System.String"))
        dt.Columns.Add("Label2", Type.GetType("System.String"))
        dt.Columns.Add("Label3", Type.GetType("System.String"))
        dt.Columns.Add("Label4", Type.GetType("System.String"))
        ' Any failure inside this block, such as a cell whose Value is Nothing making .ToString
        ' throw, abandons the whole table; the report is then never bound, and only a log line
        ' records the error.
        Try
            ' Reads the wizard grid through its default form instance, so the grid must already
            ' hold the rows to print when this runs; each grid row becomes exactly one report row.
            For r = 0 To frmReportWizard.dgvData.Rows.Count - 1
                row = dt.NewRow
                row.Item("Label1") = frmReportWizard.dgvData.Item(0, r).Value.ToString
                row.Item("Label2") = frmReportWizard.dgvData.Item(1, r).Value.ToString
                row.Item("Label3") = frmReportWizard.dgvData.Item(2, r).Value.ToString
                row.Item("Label4") = frmReportWizard.dgvData.Item(3, r).Value.ToString
                dt.Rows.Add(row)
            Next
            ' The table is bound first, then the parameters are set, and ReportSource is assigned
            ' last, so the viewer receives a report that is fully populated.
            rpt.SetDataSource(dt)
            ' strCmpName and strCmpAdd are shared company values from outside this form that go
            ' into the report header; every report built here sets these two parameters.
            rpt.SetParameterValue("paramCMPName", strCmpName)
            rpt.SetParameterValue("paramcmpAdd", strCmpAdd)
            ' ReportSource has to be assigned before getTotalPageDetails runs, because the page
            ' count is read from the viewer's own paging.
            CrystalReportViewer1.ReportSource = rpt
            ' After this call the viewer is back on page 1, which is why First and Previous start
            ' disabled in both branches below.
            lblPageNo.Text = getTotalPageDetails()
            ' With a single page, all four navigation buttons are disabled and show their _DL
            ' images; with more pages, only Next and Last are usable.
            If TotalPage = 1 Then
                btnNxt.Enabled = False
                btnNxt.BackgroundImage = My.Resources.P_Next_DL
                btnLst.Enabled = False
                btnLst.BackgroundImage = My.Resources.P_Last_DL
                btnPrivious.Enabled = False
                btnPrivious.BackgroundImage = My.Resources.P_Previous_DL
                btnFirst.Enabled = False
                btnFirst.BackgroundImage = My.Resources.P_First_DL
            Else
                btnNxt.Enabled = True
                btnNxt.BackgroundImage = My.Resources.P_Next_N
                btnLst.Enabled = True
                btnLst.BackgroundImage = My.Resources.P_Last_N
                btnPrivious.Enabled = False
                btnPrivious.BackgroundImage = My.Resources.P_Previous_DL
                btnFirst.Enabled = False
                btnFirst.BackgroundImage = My.Resources.P_First_DL
            End If

        Catch ex As Exception
            ' Shares its message text with the other builders, so the log text alone does not tell
            ' which report failed.
            writeinLog("Getting Error in Phone Book Report - " & ex.Message)
        End Try
        ' Sits outside the Try, so the wizard's loading indicator is hidden whether the report was
        ' built or an exception was caught.
        frmReportWizard.picLoading.Visible = False
    End Sub
    ''' <summary>
    ''' Builds the item-wise report with twelve text columns plus one numeric column, and adds the
    ''' customer and date-range parameters.
    ''' </summary>
    Public Sub reportPOITemWise()

        Dim row As DataRow
        rpt = New cryPOItemReportAll
        Dim dt As New DataTable("ItemWiseInvoice")
        dt.Columns.Add("Label1", Type.GetType("System.String"))
        dt.Columns.Add("Label2", Type.GetType("System.String"))
        dt.Columns.Add("Label3", Type.GetType("System.String"))
        dt.Columns.Add("Label4", Type.GetType("System.String"))
        dt.Columns.Add("Label5", Type.GetType("System.String"))
        dt.Columns.Add("Label6", Type.GetType("System.String"))
        dt.Columns.Add("Label7", Type.GetType("System.String"))
        dt.Columns.Add("Label8", Type.GetType("System.String"))
        dt.Columns.Add("Label9", Type.GetType("System.String"))
        dt.Columns.Add("Label10", Type.GetType("System.String"))
        dt.Columns.Add("Label11", Type.GetType("System.String"))
        dt.Columns.Add("Label12", Type.GetType("System.String"))
        ' Decimal column that gives the report a numeric copy of one grid value, so that value can
        ' be used as a number and not as text.
        dt.Columns.Add("Numeric24", Type.GetType("System.Decimal"))
        Try
            For r = 0 To frmReportWizard.dgvData.Rows.Count - 1
                row = dt.NewRow
                ' The first three labels are reordered: Label1 and Label2 take grid columns 1 and
                ' 2, and Label3 takes column 0; from Label4 on, LabelN takes column N-1.
                row.Item("Label1") = frmReportWizard.dgvData.Item(1, r).Value.ToString
                row.Item("Label2") = frmReportWizard.dgvData.Item(2, r).Value.ToString
                row.Item("Label3") = frmReportWizard.dgvData.Item(0, r).Value.ToString
                row.Item("Label4") = frmReportWizard.dgvData.Item(3, r).Value.ToString
                row.Item("Label5") = frmReportWizard.dgvData.Item(4, r).Value.ToString
                row.Item("Label6") = frmReportWizard.dgvData.Item(5, r).Value.ToString
                row.Item("Label7") = frmReportWizard.dgvData.Item(6, r).Value.ToString
                row.Item("Label8") = frmReportWizard.dgvData.Item(7, r).Value.ToString
                row.Item("Label9") = frmReportWizard.dgvData.Item(8, r).Value.ToString
                row.Item("Label10") = frmReportWizard.dgvData.Item(9, r).Value.ToString
                row.Item("Label11") = frmReportWizard.dgvData.Item(10, r).Value.ToString
                row.Item("Label12") = frmReportWizard.dgvData.Item(11, r).Value.ToString
                ' Holds the same grid column 11 as Label12, passed through Val; Val reads only the
                ' leading numeric part and yields 0 for empty or non-numeric text, and since
                ' commas are not stripped here, a value written as 1,250 becomes 1.
                row.Item("Numeric24") = Val(frmReportWizard.dgvData.Item(11, r).Value.ToString)
                dt.Rows.Add(row)
            Next
            rpt.SetDataSource(dt)

            rpt.SetParameterValue("paramCMPName", strCmpName)
            rpt.SetParameterValue("paramcmpAdd", strCmpAdd)
            ' The customer name is taken from the wizard's first criteria box as displayed text,
            ' and the date parameters are the DateTimePicker values with their time of day
            ' included.
            rpt.SetParameterValue("paramCustName", frmReportWizard.cmbCrit1.Text)
            rpt.SetParameterValue("paramFromDate", frmReportWizard.dtpStart.Value)
            rpt.SetParameterValue("paramToDate", frmReportWizard.dtpEnd.Value)

            CrystalReportViewer1.ReportSource = rpt
            lblPageNo.Text = getTotalPageDetails()
            If TotalPage = 1 Then
                btnNxt.Enabled = False
                btnNxt.BackgroundImage = My.Resources.P_Next_DL
                btnLst.Enabled = False
                btnLst.BackgroundImage = My.Resources.P_Last_DL
                btnPrivious.Enabled = False
                btnPrivious.BackgroundImage = My.Resources.P_Previous_DL
                btnFirst.Enabled = False
                btnFirst.BackgroundImage = My.Resources.P_First_DL
            Else
                btnNxt.Enabled = True
                btnNxt.BackgroundImage = My.Resources.P_Next_N
                btnLst.Enabled = True
                btnLst.BackgroundImage = My.Resources.P_Last_N
                btnPrivious.Enabled = False
                btnPrivious.BackgroundImage = My.Resources.P_Previous_DL
                btnFirst.Enabled = False
                btnFirst.BackgroundImage = My.Resources.P_First_DL
            End If

        Catch ex As Exception
            writeinLog("Getting Error in Phone Book Report - " & ex.Message)
        End Try
        frmReportWizard.picLoading.Visible = False
    End Sub
    ''' <summary>
    ''' Has the same column layout, source columns and parameters as reportPOITemWise; only the
    ''' report class placed in rpt is different.
    ''' </summary>
    Public Sub reportInvITemWise()

        Dim row As DataRow
        rpt = New cryInvItemReportAll
        Dim dt As New DataTable("ItemWiseInvoice")
        dt.Columns.Add("Label1", Type.GetType("System.String"))
        dt.Columns.Add("Label2", Type.GetType("System.String"))
        dt.Columns.Add("Label3", Type.GetType("System.String"))
        dt.Columns.Add("Label4", Type.GetType("System.String"))
        dt.Columns.Add("Label5", Type.GetType("System.String"))
        dt.Columns.Add("Label6", Type.GetType("System.String"))
        dt.Columns.Add("Label7", Type.GetType("System.String"))
        dt.Columns.Add("Label8", Type.GetType("System.String"))
        dt.Columns.Add("Label9", Type.GetType("System.String"))
        dt.Columns.Add("Label10", Type.GetType("System.String"))
        dt.Columns.Add("Label11", Type.GetType("System.String"))
        dt.Columns.Add("Label12", Type.GetType("System.String"))
        dt.Columns.Add("Numeric24", Type.GetType("System.Decimal"))
        Try
            For r = 0 To frmReportWizard.dgvData.Rows.Count - 1
                row = dt.NewRow
                row.Item("Label1") = frmReportWizard.dgvData.Item(1, r).Value.ToString
                row.Item("Label2") = frmReportWizard.dgvData.Item(2, r).Value.ToString
                row.Item("Label3") = frmReportWizard.dgvData.Item(0, r).Value.ToString
                row.Item("Label4") = frmReportWizard.dgvData.Item(3, r).Value.ToString
                row.Item("Label5") = frmReportWizard.dgvData.Item(4, r).Value.ToString
                row.Item("Label6") = frmReportWizard.dgvData.Item(5, r).Value.ToString
                row.Item("Label7") = frmReportWizard.dgvData.Item(6, r).Value.ToString
                row.Item("Label8") = frmReportWizard.dgvData.Item(7, r).Value.ToString
                row.Item("Label9") = frmReportWizard.dgvData.Item(8, r).Value.ToString
                row.Item("Label10") = frmReportWizard.dgvData.Item(9, r).Value.ToString
                row.Item("Label11") = frmReportWizard.dgvData.Item(10, r).Value.ToString
                row.Item("Label12") = frmReportWizard.dgvData.Item(11, r).Value.ToString
                row.Item("Numeric24") = Val(frmReportWizard.dgvData.Item(11, r).Value.ToString)
                dt.Rows.Add(row)
            Next
            rpt.SetDataSource(dt)

            rpt.SetParameterValue("paramCMPName", strCmpName)
            rpt.SetParameterValue("paramcmpAdd", strCmpAdd)
            rpt.SetParameterValue("paramCustName", frmReportWizard.cmbCrit1.Text)
            rpt.SetParameterValue("paramFromDate", frmReportWizard.dtpStart.Value)
            rpt.SetParameterValue("paramToDate", frmReportWizard.dtpEnd.Value)

            CrystalReportViewer1.ReportSource = rpt
            lblPageNo.Text = getTotalPageDetails()
            If TotalPage = 1 Then
                btnNxt.Enabled = False
                btnNxt.BackgroundImage = My.Resources.P_Next_DL
                btnLst.Enabled = False
                btnLst.BackgroundImage = My.Resources.P_Last_DL
                btnPrivious.Enabled = False
                btnPrivious.BackgroundImage = My.Resources.P_Previous_DL
                btnFirst.Enabled = False
                btnFirst.BackgroundImage = My.Resources.P_First_DL
            Else
                btnNxt.Enabled = True
                btnNxt.BackgroundImage = My.Resources.P_Next_N
                btnLst.Enabled = True
                btnLst.BackgroundImage = My.Resources.P_Last_N
                btnPrivious.Enabled = False
                btnPrivious.BackgroundImage = My.Resources.P_Previous_DL
                btnFirst.Enabled = False
                btnFirst.BackgroundImage = My.Resources.P_First_DL
            End If

        Catch ex As Exception
            writeinLog("Getting Error in Phone Book Report - " & ex.Message)
        End Try
        frmReportWizard.picLoading.Visible = False
    End Sub
    ''' <summary>
    ''' Chooses one of four invoice report classes from two string flags, fills a table whose width
    ''' depends on the report type, skips "Total" rows, and can suppress one section for the
    ''' "NmGrop" layout.
    ''' </summary>
    Public Sub reportView(ByVal strRptChkCust As String, ByVal strReportNm As String)
        ' "Grop" and "NmGrop" both select a grouped report class and any other value selects a
        ' flat one; separately, "OTStnd" selects the outstanding variant and any other name
        ' selects the full invoice report.
        If strRptChkCust = "Grop" Or strRptChkCust = "NmGrop" Then
            If strReportNm = "OTStnd" Then
                rpt = New cryInvOutstndgGroup
            Else
                rpt = New cryInvRptCustGroup
            End If
        Else
            If strReportNm = "OTStnd" Then
                rpt = New cryInvOutstndgAll
            Else
                rpt = New cryInvoiceReportAll
            End If
        End If
        Dim row As DataRow
        ' Every variant gets nine columns: Label1-6 and Numeric21-23.
        Dim dt As New DataTable("InvoiceDetails")
        dt.Columns.Add("Label1", Type.GetType("System.String"))
        dt.Columns.Add("Label2", Type.GetType("System.String"))
        dt.Columns.Add("Label3", Type.GetType("System.String"))
        dt.Columns.Add("Label4", Type.GetType("System.String"))
        dt.Columns.Add("Label5", Type.GetType("System.String"))
        dt.Columns.Add("Label6", Type.GetType("System.String"))
        dt.Columns.Add("Numeric21", Type.GetType("System.Decimal"))
        dt.Columns.Add("Numeric22", Type.GetType("System.Decimal"))
        dt.Columns.Add("Numeric23", Type.GetType("System.Decimal"))
        ' The outstanding layout keeps those nine columns, while the full invoice layout adds
        ' Label7 and Numeric24-26.
        If strReportNm = "OTStnd" Then
        Else
            dt.Columns.Add("Label7", Type.GetType("System.String"))
            dt.Columns.Add("Numeric24", Type.GetType("System.Decimal"))
            dt.Columns.Add("Numeric25", Type.GetType("System.Decimal"))
            dt.Columns.Add("Numeric26", Type.GetType("System.Decimal"))
        End If
        ' An exception in this Try is caught and discarded with no log entry, and unlike most
        ' builders this method does not hide frmReportWizard.picLoading.
        Try
            For r = 0 To frmReportWizard.dgvData.Rows.Count - 1
                ' A grid row with "Total" in column 2 is skipped, so it never becomes a data row
                ' in the report.
                If frmReportWizard.dgvData.Item(2, r).Value.ToString = "Total" Then
                Else
                    row = dt.NewRow
                    row.Item("Label1") = frmReportWizard.dgvData.Item(0, r).Value.ToString
                    ' Column 1 is converted to text, parsed as a date using the current culture,
                    ' and reformatted as day/month/four-digit-year; text that cannot be parsed
                    ' throws and ends the whole build in the Catch.
                    row.Item("Label2") = Format(Date.Parse(frmReportWizard.dgvData.Item(1, r).Value.ToString), "dd/MM/yyyy")
                    row.Item("Label3") = frmReportWizard.dgvData.Item(2, r).Value.ToString
                    ' The outstanding layout copies grid columns 3-5 straight across, and each of
                    ' those values goes both into a label and, with commas removed, into the
                    ' matching NumericN column.
                    If strReportNm = "OTStnd" Then
                        row.Item("Label4") = frmReportWizard.dgvData.Item(3, r).Value.ToString
                        row.Item("Label5") = frmReportWizard.dgvData.Item(4, r).Value.ToString
                        row.Item("Label6") = frmReportWizard.dgvData.Item(5, r).Value.ToString
                        ' Commas are removed before Val because Val stops at the first comma; for
                        ' example "1,250.00" becomes "1250.00" and then 1250, where Val alone
                        ' would give 1.
                        row.Item("Numeric21") = Val(changeAPplyFormat(frmReportWizard.dgvData.Item(3, r).Value.ToString))
                        row.Item("Numeric22") = Val(changeAPplyFormat(frmReportWizard.dgvData.Item(4, r).Value.ToString))
                        row.Item("Numeric23") = Val(changeAPplyFormat(frmReportWizard.dgvData.Item(5, r).Value.ToString))
                    Else
                        ' The full invoice layout reorders the columns: Label4, Label5 and Label6
                        ' take grid columns 3, 5 and 6, and Label7 takes column 4, so column 4 is
                        ' printed after columns 5 and 6.
                        row.Item("Label4") = frmReportWizard.dgvData.Item(3, r).Value.ToString
                        row.Item("Label5") = frmReportWizard.dgvData.Item(5, r).Value.ToString
                        row.Item("Label6") = frmReportWizard.dgvData.Item(6, r).Value.ToString
                        row.Item("Label7") = frmReportWizard.dgvData.Item(4, r).Value.ToString
                        row.Item("Numeric21") = Val(changeAPplyFormat(frmReportWizard.dgvData.Item(3, r).Value.ToString))
                        row.Item("Numeric22") = Val(changeAPplyFormat(frmReportWizard.dgvData.Item(5, r).Value.ToString))
                        row.Item("Numeric23") = Val(changeAPplyFormat(frmReportWizard.dgvData.Item(6, r).Value.ToString))
                        ' Numeric21-24 follow the same source columns as Label4-7, while Numeric25
                        ' and Numeric26 take grid columns 7 and 8, which have no text label.
                        row.Item("Numeric24") = Val(changeAPplyFormat(frmReportWizard.dgvData.Item(4, r).Value.ToString))
                        row.Item("Numeric25") = Val(changeAPplyFormat(frmReportWizard.dgvData.Item(7, r).Value.ToString))
                        row.Item("Numeric26") = Val(changeAPplyFormat(frmReportWizard.dgvData.Item(8, r).Value.ToString))
                    End If
                    dt.Rows.Add(row)
                End If
            Next
            rpt.SetDataSource(dt)
            rpt.SetParameterValue("paramCMPName", strCmpName)
            rpt.SetParameterValue("paramcmpAdd", strCmpAdd)
            rpt.SetParameterValue("paramCustName", frmReportWizard.cmbCrit1.Text)
            rpt.SetParameterValue("paramFromDate", frmReportWizard.dtpStart.Value)
            rpt.SetParameterValue("paramToDate", frmReportWizard.dtpEnd.Value)
            ' "NmGrop" only reaches the two grouped classes picked above, so Section4 is only ever
            ' accessed on those, and this late-bound property must exist on them; for that option
            ' the grouped report is shown with that section hidden.
            If strRptChkCust = "NmGrop" Then
                rpt.Section4.SectionFormat.EnableSuppress = True
            End If
            CrystalReportViewer1.ReportSource = rpt
            lblPageNo.Text = getTotalPageDetails()
            If TotalPage = 1 Then
                btnNxt.Enabled = False
                btnNxt.BackgroundImage = My.Resources.P_Next_DL
                btnLst.Enabled = False
                btnLst.BackgroundImage = My.Resources.P_Last_DL
                btnPrivious.Enabled = False
                btnPrivious.BackgroundImage = My.Resources.P_Previous_DL
                btnFirst.Enabled = False
                btnFirst.BackgroundImage = My.Resources.P_First_DL
            Else
                btnNxt.Enabled = True
                btnNxt.BackgroundImage = My.Resources.P_Next_N
                btnLst.Enabled = True
                btnLst.BackgroundImage = My.Resources.P_Last_N
                btnPrivious.Enabled = False
                btnPrivious.BackgroundImage = My.Resources.P_Previous_DL
                btnFirst.Enabled = False
                btnFirst.BackgroundImage = My.Resources.P_First_DL
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Follows the same structure as reportView, but for the liability and purchase-order reports,
    ''' with "Liab" in place of "OTStnd".
    ''' </summary>
    Public Sub reportViewLiability(ByVal strRptChkCust As String, ByVal strReportNm As String)
        ' "Grop" or "NmGrop" picks a grouped class; "Liab" picks the liability report and any
        ' other name picks the purchase-order report.
        If strRptChkCust = "Grop" Or strRptChkCust = "NmGrop" Then
            If strReportNm = "Liab" Then
                rpt = New cryLiabilityGroup
            Else
                rpt = New cryPORptSuppGroup
            End If
        Else
            If strReportNm = "Liab" Then
                rpt = New cryLiabilityAll
            Else
                rpt = New cryPOReportAll
            End If
        End If
        Dim row As DataRow
        Dim dt As New DataTable("InvoiceDetails")
        dt.Columns.Add("Label1", Type.GetType("System.String"))
        dt.Columns.Add("Label2", Type.GetType("System.String"))
        dt.Columns.Add("Label3", Type.GetType("System.String"))
        dt.Columns.Add("Label4", Type.GetType("System.String"))
        dt.Columns.Add("Label5", Type.GetType("System.String"))
        dt.Columns.Add("Label6", Type.GetType("System.String"))
        dt.Columns.Add("Numeric21", Type.GetType("System.Decimal"))
        dt.Columns.Add("Numeric22", Type.GetType("System.Decimal"))
        dt.Columns.Add("Numeric23", Type.GetType("System.Decimal"))
        ' Only the purchase-order layout adds the extra columns, and it adds just Label7 and
        ' Numeric24, without the Numeric25-26 that the invoice report uses.
        If strReportNm = "Liab" Then
        Else
            dt.Columns.Add("Label7", Type.GetType("System.String"))
            dt.Columns.Add("Numeric24", Type.GetType("System.Decimal"))
        End If
        ' Exceptions here are swallowed with no log line, and the wizard's loading indicator is
        ' left as it is.
        Try
            For r = 0 To frmReportWizard.dgvData.Rows.Count - 1
                ' Rows with "Total" in column 2 are left out of the report table, the same way as
                ' in reportView.
                If frmReportWizard.dgvData.Item(2, r).Value.ToString = "Total" Then
                Else
                    row = dt.NewRow
                    row.Item("Label1") = frmReportWizard.dgvData.Item(0, r).Value.ToString
                    row.Item("Label2") = Format(Date.Parse(frmReportWizard.dgvData.Item(1, r).Value.ToString), "dd/MM/yyyy")
                    row.Item("Label3") = frmReportWizard.dgvData.Item(2, r).Value.ToString
                    ' The liability layout maps grid columns 3-5 in order to Label4-6 and to
                    ' Numeric21-23.
                    If strReportNm = "Liab" Then
                        row.Item("Label4") = frmReportWizard.dgvData.Item(3, r).Value.ToString
                        row.Item("Label5") = frmReportWizard.dgvData.Item(4, r).Value.ToString
                        row.Item("Label6") = frmReportWizard.dgvData.Item(5, r).Value.ToString
                        row.Item("Numeric21") = Val(changeAPplyFormat(frmReportWizard.dgvData.Item(3, r).Value.ToString))
                        row.Item("Numeric22") = Val(changeAPplyFormat(frmReportWizard.dgvData.Item(4, r).Value.ToString))
                        row.Item("Numeric23") = Val(changeAPplyFormat(frmReportWizard.dgvData.Item(5, r).Value.ToString))
                    Else
                        ' The purchase-order layout uses the same reordering as the invoice
                        ' report: columns 3, 5, 6 and 4 go to Label4-7 and Numeric21-24.
                        row.Item("Label4") = frmReportWizard.dgvData.Item(3, r).Value.ToString
                        row.Item("Label5") = frmReportWizard.dgvData.Item(5, r).Value.ToString
                        row.Item("Label6") = frmReportWizard.dgvData.Item(6, r).Value.ToString
                        row.Item("Label7") = frmReportWizard.dgvData.Item(4, r).Value.ToString
                        row.Item("Numeric21") = Val(changeAPplyFormat(frmReportWizard.dgvData.Item(3, r).Value.ToString))
                        row.Item("Numeric22") = Val(changeAPplyFormat(frmReportWizard.dgvData.Item(5, r).Value.ToString))
                        row.Item("Numeric23") = Val(changeAPplyFormat(frmReportWizard.dgvData.Item(6, r).Value.ToString))
                        row.Item("Numeric24") = Val(changeAPplyFormat(frmReportWizard.dgvData.Item(4, r).Value.ToString))
                    End If
                    dt.Rows.Add(row)
                End If
            Next
            rpt.SetDataSource(dt)
            rpt.SetParameterValue("paramCMPName", strCmpName)
            rpt.SetParameterValue("paramcmpAdd", strCmpAdd)
            rpt.SetParameterValue("paramCustName", frmReportWizard.cmbCrit1.Text)
            rpt.SetParameterValue("paramFromDate", frmReportWizard.dtpStart.Value)
            rpt.SetParameterValue("paramToDate", frmReportWizard.dtpEnd.Value)
            ' For "NmGrop" Section4 is suppressed; Section4 is reached only through the two
            ' grouped classes, which "NmGrop" always selects.
            If strRptChkCust = "NmGrop" Then
                rpt.Section4.SectionFormat.EnableSuppress = True
            End If
            CrystalReportViewer1.ReportSource = rpt
            lblPageNo.Text = getTotalPageDetails()
            If TotalPage = 1 Then
                btnNxt.Enabled = False
                btnNxt.BackgroundImage = My.Resources.P_Next_DL
                btnLst.Enabled = False
                btnLst.BackgroundImage = My.Resources.P_Last_DL
                btnPrivious.Enabled = False
                btnPrivious.BackgroundImage = My.Resources.P_Previous_DL
                btnFirst.Enabled = False
                btnFirst.BackgroundImage = My.Resources.P_First_DL
            Else
                btnNxt.Enabled = True
                btnNxt.BackgroundImage = My.Resources.P_Next_N
                btnLst.Enabled = True
                btnLst.BackgroundImage = My.Resources.P_Last_N
                btnPrivious.Enabled = False
                btnPrivious.BackgroundImage = My.Resources.P_Previous_DL
                btnFirst.Enabled = False
                btnFirst.BackgroundImage = My.Resources.P_First_DL
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Builds the stock report; strFrom decides whether the first column shows a grid value or a
    ''' running serial number, and the header text is changed to match.
    ''' </summary>
    Friend Sub reportStock(ByVal strFrom As String)
        rpt = New cryStock
        Dim row As DataRow
        Dim dt As New DataTable("Stock")
        dt.Columns.Add("Label1", Type.GetType("System.String"))
        dt.Columns.Add("Label2", Type.GetType("System.String"))
        dt.Columns.Add("Label3", Type.GetType("System.String"))
        dt.Columns.Add("Label4", Type.GetType("System.String"))
        dt.Columns.Add("Label5", Type.GetType("System.String"))
        ' Double is used here and the table is typed as String everywhere else, so numeric values
        ' reach the report only through this column.
        dt.Columns.Add("Numeric21", Type.GetType("System.Double"))
        Try
            For r = 0 To frmReportWizard.dgvData.Rows.Count - 1
                row = dt.NewRow
                ' For "LStock" the first report column comes from grid column 6; for any other
                ' caller it is the serial r + 1, so the first row is numbered 1.
                If strFrom = "LStock" Then
                    row.Item("Label1") = frmReportWizard.dgvData.Item(6, r).Value.ToString
                Else
                    ' The Integer is stored in a String column, so the value kept is its text, for
                    ' example "1".
                    row.Item("Label1") = r + 1
                End If

                row.Item("Label2") = frmReportWizard.dgvData.Item(1, r).Value.ToString
                row.Item("Label3") = frmReportWizard.dgvData.Item(2, r).Value.ToString
                row.Item("Label4") = frmReportWizard.dgvData.Item(3, r).Value.ToString
                row.Item("Label5") = frmReportWizard.dgvData.Item(4, r).Value.ToString
                row.Item("Numeric21") = Val(frmReportWizard.dgvData.Item(5, r).Value.ToString)
                dt.Rows.Add(row)
            Next
            rpt.SetDataSource(dt)
            Dim text4 As TextObject
            ' Finds the header TextObject named "Text4" in the report definition by name, so the
            ' report class has to keep an object with that exact name; if the lookup or the cast
            ' fails, the exception is logged.
            text4 = rpt.ReportDefinition.ReportObjects("Text4")
            ' The header text is changed to match the choice made for Label1 above, so the column
            ' title and its contents agree.
            If strFrom = "LStock" Then
                text4.Text = "Orders"
            Else
                text4.Text = "Sr No."
            End If
            rpt.SetParameterValue("paramCMPName", strCmpName)
            rpt.SetParameterValue("paramcmpAdd", strCmpAdd)
            ' This report gets the date range but no customer parameter.
            rpt.SetParameterValue("paramFromDate", frmReportWizard.dtpStart.Value)
            rpt.SetParameterValue("paramToDate", frmReportWizard.dtpEnd.Value)
            CrystalReportViewer1.ReportSource = rpt
            lblPageNo.Text = getTotalPageDetails()
            If TotalPage = 1 Then
                btnNxt.Enabled = False
                btnNxt.BackgroundImage = My.Resources.P_Next_DL
                btnLst.Enabled = False
                btnLst.BackgroundImage = My.Resources.P_Last_DL
                btnPrivious.Enabled = False
                btnPrivious.BackgroundImage = My.Resources.P_Previous_DL
                btnFirst.Enabled = False
                btnFirst.BackgroundImage = My.Resources.P_First_DL
            Else
                btnNxt.Enabled = True
                btnNxt.BackgroundImage = My.Resources.P_Next_N
                btnLst.Enabled = True
                btnLst.BackgroundImage = My.Resources.P_Last_N
                btnPrivious.Enabled = False
                btnPrivious.BackgroundImage = My.Resources.P_Previous_DL
                btnFirst.Enabled = False
                btnFirst.BackgroundImage = My.Resources.P_First_DL
            End If

        Catch ex As Exception
            writeinLog("Getting Error in Phone Book Report - " & ex.Message)
        End Try
        frmReportWizard.picLoading.Visible = False
    End Sub
    ''' <summary>
    ''' Builds the material-pending report with a serial number, five text columns and three numeric
    ''' columns, plus a date-range text parameter.
    ''' </summary>
    Friend Sub reportMaterialPend()
        rpt = New cryMatPndingRpt
        Dim row As DataRow
        Dim dt As New DataTable("MatPending")
        dt.Columns.Add("Label1", Type.GetType("System.String"))
        dt.Columns.Add("Label2", Type.GetType("System.String"))
        dt.Columns.Add("Label3", Type.GetType("System.String"))
        dt.Columns.Add("Label4", Type.GetType("System.String"))
        dt.Columns.Add("Label5", Type.GetType("System.String"))
        dt.Columns.Add("Label6", Type.GetType("System.String"))
        dt.Columns.Add("Numeric21", Type.GetType("System.Double"))
        dt.Columns.Add("Numeric22", Type.GetType("System.Double"))
        dt.Columns.Add("Numeric23", Type.GetType("System.Double"))
        Try
            For r = 0 To frmReportWizard.dgvData.Rows.Count - 1
                row = dt.NewRow
                ' Label1 is a serial starting at 1, not a grid value, so grid column 0 is not used
                ' here.
                row.Item("Label1") = r + 1
                row.Item("Label2") = frmReportWizard.dgvData.Item(1, r).Value.ToString
                row.Item("Label3") = frmReportWizard.dgvData.Item(2, r).Value.ToString
                row.Item("Label4") = frmReportWizard.dgvData.Item(3, r).Value.ToString
                row.Item("Label5") = frmReportWizard.dgvData.Item(4, r).Value.ToString
                row.Item("Label6") = frmReportWizard.dgvData.Item(5, r).Value.ToString
                ' Grid columns 6-8 are converted with Val, with no comma stripping, into the three
                ' Double columns.
                row.Item("Numeric21") = Val(frmReportWizard.dgvData.Item(6, r).Value.ToString)
                row.Item("Numeric22") = Val(frmReportWizard.dgvData.Item(7, r).Value.ToString)
                row.Item("Numeric23") = Val(frmReportWizard.dgvData.Item(8, r).Value.ToString)
                dt.Rows.Add(row)
            Next
            rpt.SetDataSource(dt)
            rpt.SetParameterValue("paramCMPName", strCmpName)
            rpt.SetParameterValue("paramcmpAdd", strCmpAdd)
            ' Builds the date caption for paramSortBy from the two wizard date pickers.
            Dim strSortBy As String = ""
            ' The comparison uses the full DateTime values, time of day included, so the
            ' single-date text appears only when both pickers hold exactly the same value.
            If frmReportWizard.dtpStart.Value = frmReportWizard.dtpEnd.Value Then
                strSortBy = Format(frmReportWizard.dtpStart.Value, "dd/MM/yyyy")
            ElseIf frmReportWizard.dtpStart.Value <> frmReportWizard.dtpEnd.Value Then
                ' The ElseIf condition is the exact opposite of the If, so one branch always runs
                ' and strSortBy is never left empty; the range text has two spaces before "to".
                strSortBy = Format(frmReportWizard.dtpStart.Value, "dd/MM/yyyy") & "  to " & Format(frmReportWizard.dtpEnd.Value, "dd/MM/yyyy")
            End If
            rpt.SetParameterValue("paramSortBy", strSortBy)
            CrystalReportViewer1.ReportSource = rpt
            lblPageNo.Text = getTotalPageDetails()
            If TotalPage = 1 Then
                btnNxt.Enabled = False
                btnNxt.BackgroundImage = My.Resources.P_Next_DL
                btnLst.Enabled = False
                btnLst.BackgroundImage = My.Resources.P_Last_DL
                btnPrivious.Enabled = False
                btnPrivious.BackgroundImage = My.Resources.P_Previous_DL
                btnFirst.Enabled = False
                btnFirst.BackgroundImage = My.Resources.P_First_DL
            Else
                btnNxt.Enabled = True
                btnNxt.BackgroundImage = My.Resources.P_Next_N
                btnLst.Enabled = True
                btnLst.BackgroundImage = My.Resources.P_Last_N
                btnPrivious.Enabled = False
                btnPrivious.BackgroundImage = My.Resources.P_Previous_DL
                btnFirst.Enabled = False
                btnFirst.BackgroundImage = My.Resources.P_First_DL
            End If
        Catch ex As Exception
            writeinLog("Getting Error in Material Pending Report - " & ex.Message)
        End Try
        frmReportWizard.picLoading.Visible = False
    End Sub
    ''' <summary>
    ''' Builds the product-ranking report: a serial rank plus grid columns 1-4 as text, with the
    ''' same date caption as reportMaterialPend.
    ''' </summary>
    Friend Sub reportProdRnk()
        rpt = New cryProdRkingRpt
        Dim row As DataRow
        Dim dt As New DataTable("ProdRnk")
        dt.Columns.Add("Label1", Type.GetType("System.String"))
        dt.Columns.Add("Label2", Type.GetType("System.String"))
        dt.Columns.Add("Label3", Type.GetType("System.String"))
        dt.Columns.Add("Label4", Type.GetType("System.String"))
        dt.Columns.Add("Label5", Type.GetType("System.String"))
        Try
            For r = 0 To frmReportWizard.dgvData.Rows.Count - 1
                row = dt.NewRow
                ' The rank comes from the row position, so the report order, and with it the
                ' ranks, is the order the grid rows were in when this ran.
                row.Item("Label1") = r + 1
                row.Item("Label2") = frmReportWizard.dgvData.Item(1, r).Value.ToString
                row.Item("Label3") = frmReportWizard.dgvData.Item(2, r).Value.ToString
                row.Item("Label4") = frmReportWizard.dgvData.Item(3, r).Value.ToString
                row.Item("Label5") = frmReportWizard.dgvData.Item(4, r).Value.ToString
                dt.Rows.Add(row)
            Next
            rpt.SetDataSource(dt)
            rpt.SetParameterValue("paramCMPName", strCmpName)
            rpt.SetParameterValue("paramcmpAdd", strCmpAdd)
            ' Uses the same single-date-or-range rule as reportMaterialPend, comparing full
            ' DateTime values.
            Dim strSortBy As String = ""
            If frmReportWizard.dtpStart.Value = frmReportWizard.dtpEnd.Value Then
                strSortBy = Format(frmReportWizard.dtpStart.Value, "dd/MM/yyyy")
            ElseIf frmReportWizard.dtpStart.Value <> frmReportWizard.dtpEnd.Value Then
                strSortBy = Format(frmReportWizard.dtpStart.Value, "dd/MM/yyyy") & "  to " & Format(frmReportWizard.dtpEnd.Value, "dd/MM/yyyy")
            End If
            rpt.SetParameterValue("paramSortBy", strSortBy)
            CrystalReportViewer1.ReportSource = rpt
            lblPageNo.Text = getTotalPageDetails()
            If TotalPage = 1 Then
                btnNxt.Enabled = False
                btnNxt.BackgroundImage = My.Resources.P_Next_DL
                btnLst.Enabled = False
                btnLst.BackgroundImage = My.Resources.P_Last_DL
                btnPrivious.Enabled = False
                btnPrivious.BackgroundImage = My.Resources.P_Previous_DL
                btnFirst.Enabled = False
                btnFirst.BackgroundImage = My.Resources.P_First_DL
            Else
                btnNxt.Enabled = True
                btnNxt.BackgroundImage = My.Resources.P_Next_N
                btnLst.Enabled = True
                btnLst.BackgroundImage = My.Resources.P_Last_N
                btnPrivious.Enabled = False
                btnPrivious.BackgroundImage = My.Resources.P_Previous_DL
                btnFirst.Enabled = False
                btnFirst.BackgroundImage = My.Resources.P_First_DL
            End If
        Catch ex As Exception
            writeinLog("Getting Error in Product Ranking Report - " & ex.Message)
        End Try
        frmReportWizard.picLoading.Visible = False
    End Sub
    ''' <summary>
    ''' Builds a customer or supplier ledger in which the party name from column 0 is carried down
    ''' onto the following rows, so every report row has a name to group on.
    ''' </summary>
    Public Sub reportViewLedg(ByVal strRptChkCust As String)
        ' Only "Sup" picks the supplier ledger; every other value, including an empty string,
        ' picks the invoice ledger.
        If strRptChkCust = "Sup" Then
            rpt = New crySuppLedger
        Else
            rpt = New cryInvLedgerAll
        End If

        Dim row As DataRow
        Dim dt As New DataTable("InvoiceDetails")
        ' Strcghn is the party name for the current row, and oldstr is the last non-empty name
        ' seen; together they carry a name down through the rows below it.
        Dim Strcghn As String = ""
        Dim oldstr As String = ""
        dt.Columns.Add("Label1", Type.GetType("System.String"))
        dt.Columns.Add("Label2", Type.GetType("System.String"))
        dt.Columns.Add("Label3", Type.GetType("System.String"))
        dt.Columns.Add("Label4", Type.GetType("System.String"))
        dt.Columns.Add("Label5", Type.GetType("System.String"))
        dt.Columns.Add("Label6", Type.GetType("System.String"))
        dt.Columns.Add("Label7", Type.GetType("System.String"))
        dt.Columns.Add("Label8", Type.GetType("System.String"))
        Try
            For r = 0 To frmReportWizard.dgvData.Rows.Count - 1
                ' Rows whose column 2 is empty are skipped completely and do not update oldstr.
                If frmReportWizard.dgvData.Item(2, r).Value.ToString = "" Then
                Else
                    row = dt.NewRow
                    ' The balance rows are found by their exact text in column 2 and get an empty
                    ' date; any other text, including a different spelling, is treated as a dated
                    ' entry.
                    If frmReportWizard.dgvData.Item(2, r).Value = "Opening Balance" Or frmReportWizard.dgvData.Item(2, r).Value = "Closing Balance" Then
                        row.Item("Label1") = ""
                    Else
                        ' Format is applied to the raw cell value, not to parsed text, so this
                        ' day/month/year output depends on the cell holding a date value.
                        row.Item("Label1") = Format(frmReportWizard.dgvData.Item(1, r).Value, "dd/MM/yyyy")
                    End If

                    row.Item("Label2") = frmReportWizard.dgvData.Item(2, r).Value.ToString
                    row.Item("Label3") = frmReportWizard.dgvData.Item(3, r).Value.ToString
                    row.Item("Label4") = frmReportWizard.dgvData.Item(4, r).Value.ToString
                    row.Item("Label5") = frmReportWizard.dgvData.Item(5, r).Value.ToString
                    row.Item("Label6") = frmReportWizard.dgvData.Item(6, r).Value.ToString
                    row.Item("Label7") = frmReportWizard.dgvData.Item(7, r).Value.ToString
                    ' Fill-down rule: a non-empty column 0 becomes the new current name, and an
                    ' empty one reuses the last name. For column 0 values "X", "", "", "Y", "" the
                    ' rows get X, X, X, Y, Y, and rows before the first name get an empty string.
                    Strcghn = frmReportWizard.dgvData.Item(0, r).Value.ToString
                    If Strcghn = "" Then
                        Strcghn = oldstr
                    Else
                        oldstr = Strcghn
                    End If
                    row.Item("Label8") = Strcghn
                    dt.Rows.Add(row)
                End If
            Next
            rpt.SetDataSource(dt)
            rpt.SetParameterValue("paramCMPName", strCmpName)
            rpt.SetParameterValue("paramcmpAdd", strCmpAdd)
            rpt.SetParameterValue("paramCustName", frmReportWizard.cmbCrit1.Text)
            rpt.SetParameterValue("paramFromDate", frmReportWizard.dtpStart.Value)
            rpt.SetParameterValue("paramToDate", frmReportWizard.dtpEnd.Value)
            CrystalReportViewer1.ReportSource = rpt
            lblPageNo.Text = getTotalPageDetails()
            ' Sets the buttons to the same states as the other builders, in a different order; the
            ' viewer is on page 1 after getTotalPageDetails.
            If TotalPage = 1 Then
                btnNxt.Enabled = False
                btnLst.Enabled = False
                btnPrivious.Enabled = False
                btnFirst.Enabled = False
                btnNxt.BackgroundImage = My.Resources.P_Next_DL
                btnLst.BackgroundImage = My.Resources.P_Last_DL
                btnPrivious.BackgroundImage = My.Resources.P_Previous_DL
                btnFirst.BackgroundImage = My.Resources.P_First_DL
            Else
                btnNxt.Enabled = True
                btnLst.Enabled = True
                btnPrivious.Enabled = False
                btnFirst.Enabled = False
                btnNxt.BackgroundImage = My.Resources.P_Next_N
                btnLst.BackgroundImage = My.Resources.P_Last_N
                btnPrivious.BackgroundImage = My.Resources.P_Previous_DL
                btnFirst.BackgroundImage = My.Resources.P_First_DL
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Strips every comma from a number string so Val can read all of it; for example "1,25,000.50"
    ''' becomes "125000.50", which Val turns into 125000.5. The return type is not declared, so
    ''' callers receive an Object, and an input of Nothing throws on Replace.
    ''' </summary>
    Friend Function changeAPplyFormat(ByVal strValue As String)
        strValue = strValue.Replace(",", "")
        Return strValue
    End Function
    ''' <summary>
    ''' Finds the page count by going to the last page and reading its number, then goes back to
    ''' page 1 and returns "Page 1 of N"; the viewer must already have a ReportSource.
    ''' </summary>
    Private Function getTotalPageDetails()
        ' Jumping to the last page makes the viewer work through the whole report, so the current
        ' page number at that point is the total.
        CrystalReportViewer1.ShowLastPage()
        ' The page number text is converted implicitly to Integer as it is stored, and that value
        ' then drives every last-page check in the navigation handlers.
        TotalPage = CrystalReportViewer1.GetCurrentPageNumber().ToString
        ' Going back to the first page is what lets every builder assume page 1 when it sets the
        ' button states after this call.
        CrystalReportViewer1.ShowFirstPage()
        Return "Page " & CrystalReportViewer1.GetCurrentPageNumber().ToString & " of " & TotalPage.ToString
    End Function

    ''' <summary>
    ''' Both the picture-box close and Button1 close the viewer form.
    ''' </summary>
    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click, Button1.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Uses the viewer's own export dialog on the report currently shown.
    ''' </summary>
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        CrystalReportViewer1.ExportReport()
    End Sub
    ''' <summary>
    ''' Uses the viewer's own print dialog on the report currently shown.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        CrystalReportViewer1.PrintReport()
    End Sub
    ''' <summary>
    ''' Goes to page 1, refreshes the page label from the stored TotalPage, and sets the buttons so
    ''' only forward movement is possible.
    ''' </summary>
    Private Sub btnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        CrystalReportViewer1.ShowFirstPage()
        lblPageNo.Text = "Page " & CrystalReportViewer1.GetCurrentPageNumber().ToString & " Of " & TotalPage
        ' If the viewer did not end up on page 1, only Next and Last are changed, and First and
        ' Previous keep whatever state they had.
        If CrystalReportViewer1.GetCurrentPageNumber() = 1 Then
            btnNxt.Enabled = True
            btnLst.Enabled = True
            btnPrivious.Enabled = False
            btnFirst.Enabled = False
            btnNxt.BackgroundImage = My.Resources.P_Next_N
            btnLst.BackgroundImage = My.Resources.P_Last_N
            btnPrivious.BackgroundImage = My.Resources.P_Previous_DL
            btnFirst.BackgroundImage = My.Resources.P_First_DL
        Else
            btnNxt.Enabled = True
            btnLst.Enabled = True
            btnNxt.BackgroundImage = My.Resources.P_Next_N
            btnLst.BackgroundImage = My.Resources.P_Last_N
        End If
    End Sub
    ''' <summary>
    ''' Goes back one page; when that reaches page 1, Previous and First are disabled and Next and
    ''' Last are enabled.
    ''' </summary>
    Private Sub btnPrivious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrivious.Click
        CrystalReportViewer1.ShowPreviousPage()
        lblPageNo.Text = "Page " & CrystalReportViewer1.GetCurrentPageNumber().ToString & " Of " & TotalPage
        ' On any page after the first, this handler leaves Previous and First as they are, since
        ' they were already enabled to allow this click.
        If CrystalReportViewer1.GetCurrentPageNumber() = 1 Then
            btnNxt.Enabled = True
            btnLst.Enabled = True
            btnPrivious.Enabled = False
            btnFirst.Enabled = False
            btnNxt.BackgroundImage = My.Resources.P_Next_N
            btnLst.BackgroundImage = My.Resources.P_Last_N
            btnPrivious.BackgroundImage = My.Resources.P_Previous_DL
            btnFirst.BackgroundImage = My.Resources.P_First_DL
        Else
            btnNxt.Enabled = True
            btnLst.Enabled = True
            btnNxt.BackgroundImage = My.Resources.P_Next_N
            btnLst.BackgroundImage = My.Resources.P_Last_N
        End If
    End Sub
    ''' <summary>
    ''' Goes to the last page; when the viewer's page matches TotalPage, Next and Last are disabled
    ''' and Previous and First are enabled.
    ''' </summary>
    Private Sub btnLst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLst.Click
        CrystalReportViewer1.ShowLastPage()
        lblPageNo.Text = "Page " & CrystalReportViewer1.GetCurrentPageNumber().ToString & " Of " & TotalPage
        ' The check relies on TotalPage from the last getTotalPageDetails call; if the two numbers
        ' differ, only the backward buttons are enabled.
        If TotalPage = CrystalReportViewer1.GetCurrentPageNumber() Then
            btnNxt.Enabled = False
            btnLst.Enabled = False
            btnPrivious.Enabled = True
            btnFirst.Enabled = True
            btnNxt.BackgroundImage = My.Resources.P_Next_DL
            btnLst.BackgroundImage = My.Resources.P_Last_DL
            btnPrivious.BackgroundImage = My.Resources.P_Previous_N
            btnFirst.BackgroundImage = My.Resources.P_First_N
        Else
            btnPrivious.Enabled = True
            btnFirst.Enabled = True
            btnPrivious.BackgroundImage = My.Resources.P_Previous_N
            btnFirst.BackgroundImage = My.Resources.P_First_N
        End If
    End Sub
    ''' <summary>
    ''' Moves one page forward; reaching TotalPage locks the forward buttons, and in every case the
    ''' backward buttons become usable.
    ''' </summary>
    Private Sub btnNxt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNxt.Click
        CrystalReportViewer1.ShowNextPage()
        lblPageNo.Text = "Page " & CrystalReportViewer1.GetCurrentPageNumber().ToString & " Of " & TotalPage
        ' For example, with TotalPage 3, a click on page 2 lands on page 3, so Next and Last are
        ' disabled and shown with their _DL images.
        If TotalPage = CrystalReportViewer1.GetCurrentPageNumber() Then
            btnNxt.Enabled = False
            btnLst.Enabled = False
            btnPrivious.Enabled = True
            btnFirst.Enabled = True
            btnNxt.BackgroundImage = My.Resources.P_Next_DL
            btnLst.BackgroundImage = My.Resources.P_Last_DL
            btnPrivious.BackgroundImage = My.Resources.P_Previous_N
            btnFirst.BackgroundImage = My.Resources.P_First_N
        Else
            btnPrivious.Enabled = True
            btnFirst.Enabled = True
            btnPrivious.BackgroundImage = My.Resources.P_Previous_N
            btnFirst.BackgroundImage = My.Resources.P_First_N
        End If
    End Sub
    ''' <summary>
    ''' Hover highlight: the button under the pointer is found again by name in flwCnt and given its
    ''' _O image, but only while it is enabled.
    ''' </summary>
    Private Sub btn_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' sender is a plain Object, so .Name and .Enabled are late-bound and only work for
        ' controls that have those members, which is why the handler is attached only to flwCnt's
        ' children.
        If sender.Name.ToString = "btnPrint" Then
            ' Print and Export have no disabled branch and always get the hover image.
            flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Print_O
        ElseIf sender.Name.ToString = "btnExport" Then
            flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Export_O
        ElseIf sender.Name.ToString = "btnFirst" Then
            ' A disabled navigation button keeps its _DL image on hover, so the highlight never
            ' suggests that a locked button can be clicked.
            If sender.Enabled = True Then
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_First_O
            Else
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_First_DL
            End If

        ElseIf sender.Name.ToString = "btnPrivious" Then
            If sender.Enabled = True Then
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Previous_O
            Else
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Previous_DL
            End If
        ElseIf sender.Name.ToString = "btnNxt" Then
            If sender.Enabled = True Then
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Next_O
            Else
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Next_DL
            End If
        ElseIf sender.Name.ToString = "btnLst" Then
            If sender.Enabled = True Then
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Last_O
            Else
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Last_DL
            End If
        End If

    End Sub

    ''' <summary>
    ''' Restores the normal _N image when the pointer leaves an enabled button, and the _DL image
    ''' when it leaves a disabled one, matching what the navigation handlers set.
    ''' </summary>
    Private Sub btn_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If sender.Name.ToString = "btnPrint" Then
            flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Print_N
        ElseIf sender.Name.ToString = "btnExport" Then
            flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Export_N
        ElseIf sender.Name.ToString = "btnFirst" Then
            ' The Enabled check runs again here because a click while hovering may have changed
            ' the button's state since MouseEnter.
            If sender.Enabled = True Then
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_First_N
            Else
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_First_DL
            End If

        ElseIf sender.Name.ToString = "btnPrivious" Then
            If sender.Enabled = True Then
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Previous_N
            Else
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Previous_DL
            End If
        ElseIf sender.Name.ToString = "btnNxt" Then
            If sender.Enabled = True Then
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Next_N
            Else
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Next_DL
            End If
        ElseIf sender.Name.ToString = "btnLst" Then
            If sender.Enabled = True Then
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Last_N
            Else
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Last_DL
            End If
        End If
    End Sub
    ''' <summary>
    ''' Starts a window drag from the title panel or the title label; only the left button starts
    ''' it, and the grab point is recorded in the coordinates of the control that raised the event.
    ''' </summary>
    Private Sub pnlTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseDown, lblRpt.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = True
            ' These coordinates stay the reference for the whole drag, so every MouseMove is
            ' measured against this point.
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub
    ''' <summary>
    ''' While a drag is active, moves the form by how far the pointer has moved from the grab point.
    ''' </summary>
    Private Sub pnlTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseMove, lblRpt.MouseMove
        If IsFormBeingDragged Then
            Dim myPosition As New Point
            ' Because the form moves by the same amount, the grab point ends up back under the
            ' pointer; for example, a grab at (10, 5) and a move event at (15, 5) shift the form 5
            ' pixels right.
            myPosition.X = Me.Location.X + (e.X - MouseDownX)
            myPosition.Y = Me.Location.Y + (e.Y - MouseDownY)
            Me.Location = myPosition
        End If
    End Sub
    ''' <summary>
    ''' Only releasing the left button ends the drag, which matches the left-button-only start.
    ''' </summary>
    Private Sub pnlTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseUp, lblRpt.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = False
        End If
    End Sub

    ''' <summary>
    ''' Builds the raw-product report from frmProductList.dgvSup, not from the wizard grid, using a
    ''' serial number and eight text columns taken from grid columns in a changed order.
    ''' </summary>
    Friend Sub reportRaw()
        rpt = New cryRawPro
        Dim row As DataRow
        Dim dt As New DataTable("RawProd")
        dt.Columns.Add("Label1", Type.GetType("System.String"))
        dt.Columns.Add("Label2", Type.GetType("System.String"))
        dt.Columns.Add("Label3", Type.GetType("System.String"))
        dt.Columns.Add("Label4", Type.GetType("System.String"))
        dt.Columns.Add("Label5", Type.GetType("System.String"))
        dt.Columns.Add("Label6", Type.GetType("System.String"))
        dt.Columns.Add("Label7", Type.GetType("System.String"))
        dt.Columns.Add("Label8", Type.GetType("System.String"))
        dt.Columns.Add("Label9", Type.GetType("System.String"))
        Try
            For r = 0 To frmProductList.dgvSup.Rows.Count - 1
                row = dt.NewRow
                ' The serial starts at 1 for the first grid row.
                row.Item("Label1") = r + 1
                row.Item("Label2") = frmProductList.dgvSup.Item(1, r).Value.ToString
                row.Item("Label3") = frmProductList.dgvSup.Item(2, r).Value.ToString
                row.Item("Label4") = frmProductList.dgvSup.Item(3, r).Value.ToString
                ' From Label5 on, the grid columns are taken in the order 5, 7, 4, 6, 8, so
                ' Label5-9 do not follow the grid's own column order.
                row.Item("Label5") = frmProductList.dgvSup.Item(5, r).Value.ToString
                row.Item("Label6") = frmProductList.dgvSup.Item(7, r).Value.ToString
                row.Item("Label7") = frmProductList.dgvSup.Item(4, r).Value.ToString
                row.Item("Label8") = frmProductList.dgvSup.Item(6, r).Value.ToString
                row.Item("Label9") = frmProductList.dgvSup.Item(8, r).Value.ToString
                dt.Rows.Add(row)
            Next
            rpt.SetDataSource(dt)
            rpt.SetParameterValue("paramCMPName", strCmpName)
            rpt.SetParameterValue("paramcmpAdd", strCmpAdd)
            CrystalReportViewer1.ReportSource = rpt
            lblPageNo.Text = getTotalPageDetails()
            If TotalPage = 1 Then
                btnNxt.Enabled = False
                btnNxt.BackgroundImage = My.Resources.P_Next_DL
                btnLst.Enabled = False
                btnLst.BackgroundImage = My.Resources.P_Last_DL
                btnPrivious.Enabled = False
                btnPrivious.BackgroundImage = My.Resources.P_Previous_DL
                btnFirst.Enabled = False
                btnFirst.BackgroundImage = My.Resources.P_First_DL
            Else
                btnNxt.Enabled = True
                btnNxt.BackgroundImage = My.Resources.P_Next_N
                btnLst.Enabled = True
                btnLst.BackgroundImage = My.Resources.P_Last_N
                btnPrivious.Enabled = False
                btnPrivious.BackgroundImage = My.Resources.P_Previous_DL
                btnFirst.Enabled = False
                btnFirst.BackgroundImage = My.Resources.P_First_DL
            End If

        Catch ex As Exception

        End Try
        ' Even though the data came from frmProductList, this hides the loading indicator on
        ' frmReportWizard, outside the Try, so it runs even after an exception.
        frmReportWizard.picLoading.Visible = False
    End Sub
    ''' <summary>
    ''' Builds the GRN report from wizard grid columns 0-7 as text and column 8 as a number, with
    ''' the customer name and the date range as parameters.
    ''' </summary>
    Friend Sub reportGRN()
        rpt = New cryGRN
        Dim row As DataRow
        Dim dt As New DataTable("RawProd")
        dt.Columns.Add("Label1", Type.GetType("System.String"))
        dt.Columns.Add("Label2", Type.GetType("System.String"))
        dt.Columns.Add("Label3", Type.GetType("System.String"))
        dt.Columns.Add("Label4", Type.GetType("System.String"))
        dt.Columns.Add("Label5", Type.GetType("System.String"))
        dt.Columns.Add("Label6", Type.GetType("System.String"))
        dt.Columns.Add("Label7", Type.GetType("System.String"))
        dt.Columns.Add("Label8", Type.GetType("System.String"))
        dt.Columns.Add("Numeric21", Type.GetType("System.Double"))
        Try
            For r = 0 To frmReportWizard.dgvData.Rows.Count - 1
                row = dt.NewRow
                row.Item("Label1") = frmReportWizard.dgvData.Item(0, r).Value.ToString
                row.Item("Label2") = frmReportWizard.dgvData.Item(1, r).Value.ToString
                row.Item("Label3") = frmReportWizard.dgvData.Item(2, r).Value.ToString
                row.Item("Label4") = frmReportWizard.dgvData.Item(3, r).Value.ToString
                row.Item("Label5") = frmReportWizard.dgvData.Item(4, r).Value.ToString
                row.Item("Label6") = frmReportWizard.dgvData.Item(5, r).Value.ToString
                row.Item("Label7") = frmReportWizard.dgvData.Item(6, r).Value.ToString
                row.Item("Label8") = frmReportWizard.dgvData.Item(7, r).Value.ToString
                ' Val reads the leading number of column 8 and returns 0 for empty text; commas
                ' are not removed first.
                row.Item("Numeric21") = Val(frmReportWizard.dgvData.Item(8, r).Value.ToString)
                dt.Rows.Add(row)
            Next
            rpt.SetDataSource(dt)
            rpt.SetParameterValue("paramCMPName", strCmpName)
            rpt.SetParameterValue("paramcmpAdd", strCmpAdd)
            rpt.SetParameterValue("paramCustName", frmReportWizard.cmbCrit1.Text)
            rpt.SetParameterValue("paramFromDate", frmReportWizard.dtpStart.Value)
            rpt.SetParameterValue("paramToDate", frmReportWizard.dtpEnd.Value)
            CrystalReportViewer1.ReportSource = rpt
            lblPageNo.Text = getTotalPageDetails()
            If TotalPage = 1 Then
                btnNxt.Enabled = False
                btnNxt.BackgroundImage = My.Resources.P_Next_DL
                btnLst.Enabled = False
                btnLst.BackgroundImage = My.Resources.P_Last_DL
                btnPrivious.Enabled = False
                btnPrivious.BackgroundImage = My.Resources.P_Previous_DL
                btnFirst.Enabled = False
                btnFirst.BackgroundImage = My.Resources.P_First_DL
            Else
                btnNxt.Enabled = True
                btnNxt.BackgroundImage = My.Resources.P_Next_N
                btnLst.Enabled = True
                btnLst.BackgroundImage = My.Resources.P_Last_N
                btnPrivious.Enabled = False
                btnPrivious.BackgroundImage = My.Resources.P_Previous_DL
                btnFirst.Enabled = False
                btnFirst.BackgroundImage = My.Resources.P_First_DL
            End If

        Catch ex As Exception

        End Try
        frmReportWizard.picLoading.Visible = False
    End Sub
    ''' <summary>
    ''' Builds the payment report and sets its title from strFrom: "Supplier" gives the supplier
    ''' title, and any other value gives the customer title.
    ''' </summary>
    Friend Sub reportPayment(ByVal strFrom As String)
        rpt = New cryPaymentrpt
        Dim row As DataRow
        Dim dt As New DataTable("RawProd")
        dt.Columns.Add("Label1", Type.GetType("System.String"))
        dt.Columns.Add("Label2", Type.GetType("System.String"))
        dt.Columns.Add("Label3", Type.GetType("System.String"))
        dt.Columns.Add("Label4", Type.GetType("System.String"))
        dt.Columns.Add("Label5", Type.GetType("System.String"))
        dt.Columns.Add("Label6", Type.GetType("System.String"))
        dt.Columns.Add("Label7", Type.GetType("System.String"))
        dt.Columns.Add("Numeric21", Type.GetType("System.Double"))
        dt.Columns.Add("Numeric22", Type.GetType("System.Double"))
        Try
            For r = 0 To frmReportWizard.dgvData.Rows.Count - 1
                row = dt.NewRow
                ' The label order in this table differs from the grid order: grid columns 0 and 1
                ' fill Label6 and Label7, and columns 2-4 fill Label1-3.
                row.Item("Label6") = frmReportWizard.dgvData.Item(0, r).Value.ToString
                ' Both date columns (grid columns 1 and 3) are parsed as text with the current
                ' culture and reformatted as day/month/year, so a cell that cannot be parsed ends
                ' the build in the empty Catch.
                row.Item("Label7") = Format(Date.Parse(frmReportWizard.dgvData.Item(1, r).Value.ToString), "dd/MM/yyyy")
                row.Item("Label1") = frmReportWizard.dgvData.Item(2, r).Value.ToString
                row.Item("Label2") = Format(Date.Parse(frmReportWizard.dgvData.Item(3, r).Value.ToString), "dd/MM/yyyy")
                row.Item("Label3") = frmReportWizard.dgvData.Item(4, r).Value.ToString
                ' Each amount is read twice: once passed through Validation.applyRuppeesformat as
                ' display text for Label4 and Label5, and once as a raw Double in Numeric21 and
                ' Numeric22.
                row.Item("Label4") = Validation.applyRuppeesformat(Val(frmReportWizard.dgvData.Item(5, r).Value.ToString))
                row.Item("Label5") = Validation.applyRuppeesformat(Val(frmReportWizard.dgvData.Item(6, r).Value.ToString))
                row.Item("Numeric21") = Val(frmReportWizard.dgvData.Item(5, r).Value.ToString)
                row.Item("Numeric22") = Val(frmReportWizard.dgvData.Item(6, r).Value.ToString)
                dt.Rows.Add(row)
            Next
            rpt.SetDataSource(dt)
            Dim text1 As TextObject
            ' The title TextObject is found by the name "Text1" in the report definition, so the
            ' report class has to keep an object with that name.
            text1 = rpt.ReportDefinition.ReportObjects("Text1")
            If strFrom = "Supplier" Then
                text1.Text = "Supplier Payment Report"
            Else
                text1.Text = "Customer Payment Report"
            End If
            rpt.SetParameterValue("paramCMPName", strCmpName)
            rpt.SetParameterValue("paramcmpAdd", strCmpAdd)
            rpt.SetParameterValue("paramFromDate", frmReportWizard.dtpStart.Value)
            rpt.SetParameterValue("paramToDate", frmReportWizard.dtpEnd.Value)
            CrystalReportViewer1.ReportSource = rpt
            lblPageNo.Text = getTotalPageDetails()
            If TotalPage = 1 Then
                btnNxt.Enabled = False
                btnNxt.BackgroundImage = My.Resources.P_Next_DL
                btnLst.Enabled = False
                btnLst.BackgroundImage = My.Resources.P_Last_DL
                btnPrivious.Enabled = False
                btnPrivious.BackgroundImage = My.Resources.P_Previous_DL
                btnFirst.Enabled = False
                btnFirst.BackgroundImage = My.Resources.P_First_DL
            Else
                btnNxt.Enabled = True
                btnNxt.BackgroundImage = My.Resources.P_Next_N
                btnLst.Enabled = True
                btnLst.BackgroundImage = My.Resources.P_Last_N
                btnPrivious.Enabled = False
                btnPrivious.BackgroundImage = My.Resources.P_Previous_DL
                btnFirst.Enabled = False
                btnFirst.BackgroundImage = My.Resources.P_First_DL
            End If
        Catch ex As Exception

        End Try
        frmReportWizard.picLoading.Visible = False
    End Sub
    ''' <summary>
    ''' Sends the current rpt, under the title shown in lblRpt (copied from the form caption at
    ''' Load), through SendOutLookEmail.
    ''' </summary>
    Private Sub btnEmail_Click(sender As Object, e As EventArgs) Handles btnEmail.Click
        SendOutLookEmail(rpt, lblRpt.Text)
    End Sub
End Class
