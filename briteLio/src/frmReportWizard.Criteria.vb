Imports System.Windows.Forms.PageSetupDialog
Imports System.Drawing.Printing.PrintDocument
Partial Public Class frmReportWizard
    Inherits System.Windows.Forms.Form

    Public Delegate Sub LoadGrid()

    ''' <summary>
    ''' Fully releases a COM object by bringing its wrapper reference count to zero. Any failure is
    ''' swallowed, and the Finally block forces a garbage collection whether or not the release
    ''' worked.
    ''' </summary>
    Private Sub releaseObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.FinalReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub

    ''' <summary>
    ''' On every repaint the print icon is kept in step with whether the grid holds rows. An empty
    ''' grid also loses its columns and hides the loading image, so headers left over from an
    ''' earlier report disappear. Errors are ignored.
    ''' </summary>
    Private Sub dgvData_Paint(sender As Object, e As PaintEventArgs) Handles dgvData.Paint
        Try
            If dgvData.Rows.Count = 0 Then
                picPrint.Visible = False
                dgvData.Columns.Clear()
                picLoading.Visible = False
            Else
                picPrint.Visible = True
            End If
        Catch ex As Exception
        End Try

    End Sub
   
    ''' <summary>
    ''' Shows the loading image and clears the grid's columns so search() starts from an empty grid.
    ''' bChkGrp records the grouping checkbox for search() to read.
    ''' </summary>
    Private Sub picPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picPrint.Click, PrintToolStripMenuItem.Click
        picLoading.Visible = True
        picPrint.Visible = False
        Try
            dgvData.Columns.Clear()
        Catch ex As Exception
        End Try
        bChkGrp = False
        bChkGrp = chkGroup.Checked
        ' GSTR1 Report needs an output folder, which is stored in strPath. Cancelling the dialog
        ' restores both icons and leaves before search() runs.
        If cmbRptNm.Text = "GSTR1 Report" Then
            If FolderBrowserDialog1.ShowDialog = DialogResult.OK Then
                strPath = FolderBrowserDialog1.SelectedPath
            Else
                picLoading.Visible = False
                picPrint.Visible = True
                Exit Sub
            End If
        End If
        search()
        picPrint.Visible = True
    End Sub

    ''' <summary>
    ''' Changing the report first clears the old results and hides the name criteria. Customer
    ''' reports then fill cmbCrit1 with customer names, supplier reports with supplier names, and
    ''' any other report leaves it hidden.
    ''' </summary>
    Private Sub cmbRptNm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbRptNm.SelectedIndexChanged
        clearData()

        lblCriteria1.Visible = False
        chkGroup.Checked = False
        cmbCrit1.Visible = False
        If cmbRptNm.Text = "Sales Report" Or cmbRptNm.Text = "Sales Item Wise Report" Or cmbRptNm.Text = "Customer Ph. Book" Or cmbRptNm.Text = "Customer Payment" Or cmbRptNm.Text = "Customer Ledger Report" Or cmbRptNm.Text = "OutStanding Report" Then
            getColumnCriteria("Customer", "Customer")
            chkGroup.Text = "Customer Name"
            ' Selecting index 0 raises cmbCrit1_SelectedIndexChanged, so strCustId is set for the
            ' first name. This needs comboFill to have loaded at least one name.
            cmbCrit1.SelectedIndex = 0
        ElseIf cmbRptNm.Text = "Supplier Ph. Book" Or cmbRptNm.Text = "Supplier Payment" Or cmbRptNm.Text = "Supplier Ledger Report" Or cmbRptNm.Text = "Liability Report" Or cmbRptNm.Text = "Purchase Report" Or cmbRptNm.Text = "GRN Report" Or cmbRptNm.Text = "Purchase Item Wise Report" Then
            getColumnCriteria("Supplier", "Supplier")
            chkGroup.Text = "Supplier Name"
            cmbCrit1.SelectedIndex = 0
        End If
        pnlCustGrp.Visible = True
        ' The grouping panel is shown by default and hidden only for the reports listed here.
        If cmbRptNm.Text = "Supplier Ph. Book" Or cmbRptNm.Text = "Sales Item Wise Report" Or cmbRptNm.Text = "Purchase Item Wise Report" Or cmbRptNm.Text = "Customer Ph. Book" Or cmbRptNm.Text = "Customer Payment" Or cmbRptNm.Text = "Supplier Payment" Or cmbRptNm.Text = "GRN Report" Or cmbRptNm.Text = "Low Level Stock Report" Or cmbRptNm.Text = "GSTR1 Report" Or cmbRptNm.Text = "Material Pending Report" Or cmbRptNm.Text = "Product Ranking Report" Or cmbRptNm.Text = "Customer Ledger Report" Or cmbRptNm.Text = "Supplier Ledger Report" Then
            pnlCustGrp.Visible = False
        End If
        ' The period selection itself has not changed, so the date pickers' enabled state is set
        ' again here to match it.
        If cmbPeriod.Text = "Custom Date" Then
            dtpStart.Enabled = True
            dtpEnd.Enabled = True
        Else
            dtpStart.Enabled = False
            dtpEnd.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Builds the column and table names from strFrom. For example, "Customer" lists Customer_Name
    ''' from Customer_Details_tb.
    ''' </summary>
    Private Sub getColumnCriteria(ByVal strLabel As String, ByVal strFrom As String)
        lblCriteria1.Visible = True
        cmbCrit1.Visible = True
        lblCriteria1.Text = strLabel
        comboFill(cmbCrit1, strFrom + "_Name", strFrom + "_Details_tb", "")
    End Sub
    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click, btnClos.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Works out StartYear from the working year in strInvYear, then sets and locks the date
    ''' pickers for the chosen period. Only "Custom Date" leaves them editable.
    ''' </summary>
    Private Sub cmbPeriod_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPeriod.SelectedIndexChanged
        Dim StartYear As Integer = 0
        ' The listed years map directly, so "2016/17" gives 2016.
        If strInvYear = "2013/14" Then
            StartYear = 2013
        ElseIf strInvYear = "2014/15" Then
            StartYear = 2014
        ElseIf strInvYear = "2015/16" Then
            StartYear = 2015
        ElseIf strInvYear = "2016/17" Then
            StartYear = 2016
        ElseIf strInvYear = "2017/18" Then
            StartYear = 2017
        End If
        ' A later working year ("2024/25") starts in the year of its first four digits.
        If StartYear = 0 Then StartYear = Val(Microsoft.VisualBasic.Left(strInvYear, 4))
        If cmbPeriod.Text = "Today" Then
            Try
                ' The string is turned back into a date using the current culture. If that fails,
                ' both pickers fall back to 1 April of StartYear.
                dtpStart.Value = Date.Today.ToShortDateString()
                dtpEnd.Value = Date.Today.ToShortDateString()
            Catch ex As Exception
                dtpStart.Value = "01/04/" & StartYear
                dtpEnd.Value = "01/04/" & StartYear
            End Try
            dtpStart.Enabled = False
            dtpEnd.Enabled = False
        ElseIf cmbPeriod.Text = "This Month" Then
            dtpStart.Enabled = False
            dtpEnd.Enabled = False
            Try
                ' Builds the first of the current month as a day-first string and parses it with
                ' the current culture. For example, 15/08/2020 gives "01/08/2020". If parsing
                ' fails, April of StartYear is used instead.
                dtpStart.Value = Format(Convert.ToDateTime("01/" & Format(Date.Today, "MM") & "/" & Format(Date.Today, "yyyy")), "dd/MM/yyyy")
                dtpEnd.Value = Date.Today
            Catch ex As Exception
                dtpStart.Value = Format(Convert.ToDateTime("01/04/" & StartYear), "dd/MM/yyyy")
                dtpEnd.Value = Format(Convert.ToDateTime("30/04/" & StartYear), "dd/MM/yyyy")
            End Try

        ElseIf cmbPeriod.Text = "Last Month" Then

            Try
                Dim currentDay As DateTime = DateTime.Today
                ' AddMonths(-1) rolls January back to December of the year before, and DaysInMonth
                ' handles leap years. For example, 10 March 2024 gives 1 February 2024 to 29
                ' February 2024.
                Dim lastMonth As DateTime = currentDay.AddMonths(-1)
                Dim firstDayOfTheMonth As New DateTime(lastMonth.Year, lastMonth.Month, 1)
                Dim lastDayOfTheMonth As DateTime = New DateTime(lastMonth.Year, lastMonth.Month, System.DateTime.DaysInMonth(lastMonth.Year, lastMonth.Month))
                dtpStart.Enabled = False
                dtpEnd.Enabled = False
                dtpStart.Value = firstDayOfTheMonth
                dtpEnd.Value = lastDayOfTheMonth
            Catch ex As Exception
                ' Reached when building the dates or setting the pickers throws, for example when
                ' a value falls outside the pickers' allowed range.
                MsgBox("Please Change Financial Year", MsgBoxStyle.Information, "zenbeVan")
            End Try
        ElseIf cmbPeriod.Text = "This Financial Year" Then
            dtpStart.Enabled = False
            dtpEnd.Enabled = False
            Try
                ' The year runs April to March. StartYear is the working year's first year, so
                ' StartYear 2016 gives 01/04/2016 to 31/03/2017 in any month of the run.
                dtpStart.Value = "01/04/" & StartYear
                ' The + operator binds tighter than &, so the year is increased before it is
                ' joined onto the text.
                dtpEnd.Value = "31/03/" & Val(StartYear) + 1
            Catch ex As Exception
                dtpStart.Value = "01/04/" & StartYear
                dtpEnd.Value = "31/03/" & Val(StartYear) + 1
            End Try
        ElseIf cmbPeriod.Text = "Custom Date" Then
            dtpStart.Enabled = True
            dtpEnd.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Only Supplier Ledger Report looks the name up in the supplier table. Every other report
    ''' looks it up in the customer table. The name is passed through StrQuoteReplace before it goes
    ''' into the filter, and strCustId is kept for later queries.
    ''' </summary>
    Private Sub cmbCrit1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCrit1.SelectedIndexChanged
        If cmbRptNm.Text = "Supplier Ledger Report" Then
            strCustId = GetValuefromID("Supplier_ID", "Supplier_Details_tb", "Supplier_Name='" & StrQuoteReplace(cmbCrit1.Text) & "'")
        Else
            strCustId = GetValuefromID("Customer_ID", "Customer_Details_tb", "Customer_Name='" & StrQuoteReplace(cmbCrit1.Text) & "'")
        End If

    End Sub
    ''' <summary>
    ''' Rebuilds the grid as a ledger grouped by name, with opening and closing rows, then
    ''' recalculates the running balance. Groups are runs of consecutive rows with the same name in
    ''' column 0, so the input must already be sorted by name. Column 8 must hold the ID. A value of
    ''' "Cust" gets customer opening balances, and any other value uses the supplier tables.
    ''' </summary>
    Public Sub sortdata(ByRef strSortTable As String)
        Dim Total As Double = 0
        Dim sname As String
        Dim lsname As String = ""
        Dim dt As Double
        sname = ""
        dtTbl = New System.Data.DataTable
        Try
            If strSortTable = "Sup" Then
                dtTbl.Columns.Add("Supplier name", GetType(String))
            Else
                dtTbl.Columns.Add("customer name", GetType(String))
            End If
            dtTbl.Columns.Add("date", GetType(DateTime))
            dtTbl.Columns.Add("particulars", GetType(String))
            dtTbl.Columns.Add("transaction type", GetType(String))
            dtTbl.Columns.Add("transaction no.", GetType(String))
            dtTbl.Columns.Add("debit", GetType(String))
            dtTbl.Columns.Add("credit", GetType(String))
            dtTbl.Columns.Add("running balance", GetType(String))
            For i = 0 To dgvData.Rows.Count - 1

                sname = dgvData(0, i).Value
                ' lsname starts empty, so the first row always starts a group unless its name is
                ' itself empty.
                If sname = lsname Then
                    dtTbl.Rows.Add(dgvData(0, i).Value, dgvData(1, i).Value, dgvData(2, i).Value, dgvData(3, i).Value, dgvData(4, i).Value, dgvData(5, i).Value, dgvData(6, i).Value, dgvData(7, i).Value)
                Else
                    Total = 0
                    If strSortTable.Equals("Cust") Then
                        ' Opening balance is invoice Balance_Amt before the start date minus
                        ' cleared receipts before it. For example, 5000 minus 2000 gives 3000.
                        ' Dates are written as MM/dd/yyyy between # signs.
                        Total = Val(GetValuefromID("sum(Balance_Amt)", "Inv_Details_tb", "Customer_ID=" & dgvData(8, i).Value & " and Inv_Date<# " & Format(dtpStart.Value, "MM/dd/yyyy") & " # ")) - Val(GetValuefromID("sum(Receipt_Amt)", "Cust_ReceptVoucher_Dtls", "Status_Cancel='Clear' and Recpt_Date<# " & Format(dtpStart.Value, "MM/dd/yyyy") & " # and Customer_ID=" & dgvData(8, i).Value & ""))
                    Else
                        ' Same opening-balance calculation for suppliers, using GRN Grd_Amt and
                        ' supplier receipt vouchers.
                        Total = Val(GetValuefromID("sum(Grd_Amt)", "GRN_Details_tb", "Supplier_ID=" & dgvData(8, i).Value & " and GRN_Date<# " & Format(dtpStart.Value, "MM/dd/yyyy") & " # ")) - Val(GetValuefromID("sum(Receipt_Amt)", "Sup_ReceptVoucher_Dtls", "Status_Cancel='Clear' and Recpt_Date<# " & Format(dtpStart.Value, "MM/dd/yyyy") & " # and Supplier_ID=" & dgvData(8, i).Value & ""))
                    End If

                    ' The first group gets only an opening row. Each later group first closes the
                    ' previous group under the name from row i-1, then adds a blank separator row,
                    ' then its own opening row.
                    If i = 0 Then
                        dtTbl.Rows.Add(dgvData(0, i).Value, Date.Today.ToShortDateString(), "Opening Balance", "", "", "", "", Validation.applyRuppeesformat(Total))
                    Else
                        dtTbl.Rows.Add(dgvData(0, i - 1).Value, Date.Today.ToShortDateString(), "Closing Balance", "", "", "", "", "")
                        dtTbl.Rows.Add(dgvData(0, i).Value, Date.Today.ToShortDateString(), "", "", "", "", "", "")
                        dtTbl.Rows.Add(dgvData(0, i).Value, Date.Today.ToShortDateString(), "Opening Balance", "", "", "", "", Validation.applyRuppeesformat(Total))
                    End If

                    dtTbl.Rows.Add(dgvData(0, i).Value, dgvData(1, i).Value, dgvData(2, i).Value, dgvData(3, i).Value, dgvData(4, i).Value, dgvData(5, i).Value, dgvData(6, i).Value, dgvData(7, i).Value)
                    lsname = sname
                End If

            Next
            ' Closes the last group. With no rows, index -1 throws and the outer Catch leaves the
            ' grid's data as it was.
            dtTbl.Rows.Add(dgvData(0, dgvData.Rows.Count - 1).Value, Date.Today.ToShortDateString(), "Closing Balance", "", "", "", "", "")
            dgvData.Columns.Clear()
            dgvData.DataSource = dtTbl
            dtTbl.Dispose()

            ' dt carries across rows. A row whose balance cell is filled resets dt to that value,
            ' then debit minus credit is added. Closing and blank rows keep dt, so a closing row
            ' shows the group's final balance. For example, 3000, then +1000, then -500 gives a
            ' closing balance of 3500.
            dt = 0
            Dim debit, credit As Double
            For i = 0 To dgvData.Rows.Count - 1
                debit = 0
                credit = 0
                If dgvData(5, i).Value.ToString = "" Then

                Else
                    ' Commas are removed because Val stops at the first comma, so "1,000" would
                    ' read as 1.
                    debit = Val(dgvData(5, i).Value.ToString.Replace(",", "").ToString)
                End If

                If dgvData(6, i).Value.ToString = "" Then
                Else
                    credit = Val(dgvData(6, i).Value.ToString.Replace(",", "").ToString)
                End If

                If dgvData(7, i).Value.ToString = "" Then
                Else
                    dt = Val(dgvData(7, i).Value.ToString.Replace(",", "").ToString)
                End If
                dt += debit - credit
                dgvData(7, i).Value = Validation.applyRuppeesformat(dt)
            Next
            ' Opening and closing rows become bold and lose their date. The name stays only on
            ' opening rows, and separator rows are blanked completely, including the balance they
            ' were given above.
            For i = 0 To dgvData.Rows.Count - 1
                If dgvData(2, i).Value = "Opening Balance" Then
                    dgvData.Rows(i).DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI", 9.75F, FontStyle.Bold)
                    dgvData(1, i).Value = DBNull.Value
                ElseIf dgvData(2, i).Value = "Closing Balance" Then
                    dgvData.Rows(i).DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI", 9.75F, FontStyle.Bold)
                    dgvData(1, i).Value = DBNull.Value
                    dgvData(0, i).Value = ""
                ElseIf dgvData(2, i).Value = "" Then
                    dgvData(0, i).Value = ""
                    dgvData(1, i).Value = DBNull.Value
                    dgvData(7, i).Value = ""
                Else
                    dgvData(0, i).Value = ""
                End If
            Next
            Try
            Catch ex As Exception
            End Try

        Catch ex As Exception
        End Try

    End Sub
End Class
