' Runs the report wizard's search. It turns the chosen report, the name in the first criterion box
' and the two date pickers into a SQL condition fragment in strWhrClause, then starts
' FillSearchData on a background thread to load the data. dataAdded then binds the loaded dtTbl to
' the grid and opens the matching print preview on rptReporting, or shows a message when the
' report is GSTR1 or the result is empty. getProdId turns the checked products into a comma list
' of Prod_Id values using the shared connection con. These members pass state through form fields
' rather than parameters, so strWhrClause is set before FillSearchData is started.
Imports System.Data
Imports System.Data.OleDb
Imports System.Runtime.Serialization.Formatters.Binary
Imports Microsoft.Office.Interop
Imports System.Data.DataColumn
Imports System.Data.DataTable

Imports Microsoft.VisualBasic
Imports System.Globalization.DateTimeFormatInfo
Imports System.Threading

Partial Public Class frmReportWizard
    Inherits System.Windows.Forms.Form

#Region "Search Functionality"

    ''' <summary>
    ''' Resets strReportNm, the grid columns and strWhrClause before building a new filter, so a
    ''' previous search's condition never carries over. It adds a name condition only when a
    ''' specific name is chosen, then a date-range condition that depends on the report type.
    ''' </summary>
    Private Sub search()

        strReportNm = ""
        strReportNm = cmbRptNm.Text
        dgvData.Columns.Clear()
        strWhrClause = ""

        ' An empty or "All" criterion means no name filter, so only the date condition below can
        ' be added.
        If cmbCrit1.Text = "" Or cmbCrit1.Text = "All" Then

        Else
            Dim strCustId As String = ""
            Dim strTblPref As String = ""
            ' For customer-based reports the alias depends on the report: invoice-based reports
            ' use "i." and the rest use "c.". The name is resolved to its Customer_Id through
            ' GetValuefromID, with quotes escaped by StrQuoteReplace. The id is concatenated
            ' without quotes, so it is compared as a number.
            If cmbRptNm.Text = "Customer Payment" Or cmbRptNm.Text = "OutStanding Report" Or cmbRptNm.Text = "Sales Report" Or cmbRptNm.Text = "Sales Item Wise Report" Or cmbRptNm.Text = "Customer Ranking Report" Then
                If cmbCrit1.Text = "" Or cmbCrit1.Text = "All" Then
                Else
                    If cmbRptNm.Text = "Sales Report" Or cmbRptNm.Text = "Sales Item Wise Report" Or cmbRptNm.Text = "Customer Ranking Report" Then
                        strTblPref = "i."
                    Else
                        strTblPref = "c."
                    End If
                    strCustId = GetValuefromID("Customer_Id", "Customer_Details_tb", "Customer_Name='" & StrQuoteReplace(cmbCrit1.Text) & "'")

                    strWhrClause = " and " & strTblPref & "Customer_Id=" & strCustId
                End If
            ElseIf cmbRptNm.Text = "Customer Ph. Book" Then
                If cmbCrit1.Text = "" Or cmbCrit1.Text = "All" Then
                Else

                    ' strTblPref is still "" in this branch, so the fragment has no alias and
                    ' reads " and Customer_Id=<id>".
                    strCustId = GetValuefromID("Customer_Id", "Customer_Details_tb", "Customer_Name='" & StrQuoteReplace(cmbCrit1.Text) & "'")

                    strWhrClause = " and " & strTblPref & "Customer_Id=" & strCustId
                End If
            ElseIf cmbRptNm.Text = "Supplier Ph. Book" Then
                If cmbCrit1.Text = "" Or cmbCrit1.Text = "All" Then
                Else
                    strCustId = GetValuefromID("Supplier_Id", "Supplier_Details_tb", "Supplier_Name='" & StrQuoteReplace(cmbCrit1.Text) & "'")

                    ' strTblPref is empty here too, so the fragment is " and  Supplier_Id=<id>"
                    ' with no alias.
                    strWhrClause = " and " & strTblPref & " Supplier_Id=" & strCustId
                End If
            ElseIf cmbRptNm.Text = "Supplier Payment" Or cmbRptNm.Text = "Liability Report" Or cmbRptNm.Text = "Purchase Report" Or cmbRptNm.Text = "Purchase Item Wise Report" Then
                If cmbCrit1.Text = "" Or cmbCrit1.Text = "All" Then
                Else
                    ' Purchase reports get alias "p.". Supplier Payment and Liability Report fall
                    ' through to "s.".
                    If cmbRptNm.Text = "Sales Report" Or cmbRptNm.Text = "Purchase Report" Or cmbRptNm.Text = "Purchase Item Wise Report" Then
                        strTblPref = "p."

                    Else
                        strTblPref = "s."
                    End If
                    strCustId = GetValuefromID("Supplier_Id", "Supplier_Details_tb", "Supplier_Name='" & StrQuoteReplace(cmbCrit1.Text) & "'")

                    strWhrClause = " and " & strTblPref & "Supplier_Id=" & strCustId
                End If

            ElseIf cmbRptNm.Text = "GRN Report" Then
                ' The GRN alias is set before the criterion check, but it is only used when a
                ' supplier name is chosen.
                strTblPref = "g."
                If cmbCrit1.Text = "" Or cmbCrit1.Text = "All" Then
                Else
                    strCustId = GetValuefromID("Supplier_Id", "Supplier_Details_tb", "Supplier_Name='" & StrQuoteReplace(cmbCrit1.Text) & "'")

                    strWhrClause = " and " & strTblPref & "Supplier_Id=" & strCustId
                End If

            End If
        End If

        ' Each report's date window runs from 00:00:00 on dtpStart's day to 23:59:59 on dtpEnd's
        ' day, written as #-delimited date literals in strAcDtFormat. For example, a start on the
        ' 1st and an end on the 3rd of a month covers every record from those three days,
        ' including late times on the 3rd. Reports not listed here, such as the ledger and stock
        ' reports, get no date condition.
        If cmbRptNm.Text = "Customer Payment" Then
            strWhrClause = strWhrClause & " and c.Recpt_Date >=#" & Format(dtpStart.Value, strAcDtFormat) & " 00:00:00# and c.Recpt_Date<=#" & Format(dtpEnd.Value, strAcDtFormat) & " 23:59:59#"

        ElseIf cmbRptNm.Text = "Supplier Payment" Then
            strWhrClause = strWhrClause & " and s.Recpt_Date >=#" & Format(dtpStart.Value, strAcDtFormat) & " 00:00:00# and s.Recpt_Date<=#" & Format(dtpEnd.Value, strAcDtFormat) & " 23:59:59#"

        ElseIf cmbRptNm.Text = "Sales Report" Or cmbRptNm.Text = "OutStanding Report" Or cmbRptNm.Text = "Sales Item Wise Report" Or cmbRptNm.Text = "Customer Ranking Report" Or cmbRptNm.Text = "Product Ranking Report" Or cmbRptNm.Text = "GSTR1 Report" Then
            strWhrClause = strWhrClause & " and i.Inv_Date >=#" & Format(dtpStart.Value, strAcDtFormat) & " 00:00:00# and i.Inv_Date<=#" & Format(dtpEnd.Value, strAcDtFormat) & " 23:59:59#"

        ElseIf cmbRptNm.Text = "Purchase Report" Or cmbRptNm.Text = "Purchase Item Wise Report" Then
            strWhrClause = strWhrClause & " and p.PO_Date >=#" & Format(dtpStart.Value, strAcDtFormat) & " 00:00:00# and p.PO_Date<=#" & Format(dtpEnd.Value, strAcDtFormat) & " 23:59:59#"
        ElseIf cmbRptNm.Text = "GRN Report" Then
            strWhrClause = strWhrClause & " and  g.GRN_Date>=#" & Format(dtpStart.Value, strAcDtFormat) & " 00:00:00# and  g.GRN_Date<=#" & Format(dtpEnd.Value, strAcDtFormat) & " 23:59:59#"
        Else
        End If

        ' The query runs on a new thread stored in tBackGround, so search returns as soon as the
        ' thread starts and the form stays responsive while the data loads.
        tBackGround = New Thread(AddressOf FillSearchData)
        tBackGround.Start()
    End Sub
#End Region

    ''' <summary>
    ''' Returns the Prod_Id values of the checked products as a comma-separated list. The result is
    ''' "" when nothing is checked or no product name matches. If an exception occurs the error
    ''' is shown, the connection is closed and "" is returned.
    ''' </summary>
    Private Function getProdId()

        Dim strProd As String = ""
        Dim strProdId As String = ""
        ' Builds a quoted list such as "'Bolt','Nut'," from the checked items, escaping quotes
        ' with StrQuoteReplace.
        For i As Integer = 0 To chkListProd.Items.Count - 1
            If chkListProd.GetItemChecked(i) Then
                strProd = strProd & "'" & StrQuoteReplace(chkListProd.Items(i).ToString) & "',"
            End If
        Next
        ' When nothing is checked, the method returns "" without touching the database.
        If strProd = "" Then Return strProdId
        ' Drops the trailing comma so the list fits inside the IN clause.
        strProd = strProd.Substring(0, strProd.Length - 1)
        Dim dtAdapter As OleDbDataAdapter
        Dim cmdSelect As OleDbCommand
        Dim dtSet As DataSet
        Dim intCounter As Integer
        cmdSelect = New OleDbCommand
        dtAdapter = New OleDbDataAdapter
        dtSet = New DataSet
        intCounter = 0

        Try
            ' con is shared, so it is closed first if it is in any state other than Closed, which
            ' keeps Open from failing on an already-open connection.
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()

            cmdSelect.Connection = con
            ' For example, checked products "Bolt" and "Nut" with Prod_Id 4 and 9 give "4,9". A
            ' checked name with no matching row simply adds nothing to the list.
            cmdSelect.CommandText = "select Prod_Id from Raw_Product_dtls where Product_Name in(" & strProd & ")"
            dtAdapter.SelectCommand = cmdSelect
            dtAdapter.Fill(dtSet, "Raw_Prod")


            Do While intCounter <= dtSet.Tables("Raw_Prod").Rows.Count - 1

                strProdId = strProdId & dtSet.Tables("Raw_Prod").Rows(intCounter).Item("Prod_Id") & ","
                intCounter = intCounter + 1
            Loop
            ' The trailing comma is trimmed only when at least one row came back. With no rows the
            ' result stays "".
            If strProdId <> "" Then
                strProdId = strProdId.Substring(0, strProdId.Length - 1)

            End If

            'Disposing Data Adapter,Data Set and Connection
            dtSet.Tables("Raw_Prod").Rows.Clear()
            dtSet.Dispose()
            dtAdapter.Dispose()
            con.Close()
        Catch ex As Exception
            ' On failure the connection is closed and an empty list is returned, so callers get
            ' the same value as when nothing is checked.
            If con.State <> ConnectionState.Closed Then con.Close()
            strProdId = ""
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
        Return strProdId

    End Function

#Region "Thread"

    Private Sub dataAdded()

        ' strSortGrup picks the grouping mode passed to some report builders. It is "Grop"
        ' whenever chkGroup is checked. Otherwise it is "All" when the criterion is "All" and
        ' "NmGrop" for a specific name or empty text. Only the Sales, Outstanding, Purchase and
        ' Liability branches pass it on.
        Dim strSortGrup As String = ""
        If cmbCrit1.Text = "All" Then
            If chkGroup.Checked = True Then
                strSortGrup = "Grop"
            Else
                strSortGrup = "All"
            End If
        Else
            If chkGroup.Checked = True Then
                strSortGrup = "Grop"
            Else
                strSortGrup = "NmGrop"
            End If
        End If

        ' The GSTR1 report has no preview. The method only confirms the export and exits before
        ' dtTbl is bound to the grid.
        If cmbRptNm.Text = "GSTR1 Report" Then
            picLoading.Visible = False
            frmMessgage.strMsgType = "Info"
            frmMessgage.strMsgButton = "Diff"
            frmMessgage.btnClose.Visible = False
            frmMessgage.btnOk.Visible = True
            frmMessgage.btnOk.Text = "Ok"

            frmMessgage.lblMessage.Text = "GSTR1 Report Export Successfully"
            frmMessgage.ShowDialog(Me)
            picPrint.Visible = True
            Exit Sub
        End If

        ' Binding dtTbl first lets the grid's row count decide whether the search found anything.
        dgvData.DataSource = dtTbl
        ' Rows.Count - 1 < 0 holds only when the grid shows no rows, which triggers the "no data"
        ' message instead of a preview.
        If dgvData.Rows.Count - 1 < 0 Then

            picLoading.Visible = False
            picPrint.Visible = True
            frmMessgage.strMsgType = "Info"
            frmMessgage.strMsgButton = "Diff"
            frmMessgage.btnClose.Visible = False
            frmMessgage.btnOk.Visible = True
            frmMessgage.btnOk.Text = "Ok"
            frmMessgage.lblMessage.Text = "Sorry! There is no data as per your search"
            frmMessgage.ShowDialog(Me)
        Else
            ' Each branch sets the preview title, has rptReporting build the report for that name,
            ' and shows it modally, so this method waits until the preview closes. A report name
            ' that matches no branch shows no preview.
            Me.Cursor = Cursors.Default
            If cmbRptNm.Text = "Customer Ph. Book" Then

                rptReporting.Text = "Customer Ph. Book - Print Preview"
                rptReporting.reportPh()
                rptReporting.ShowDialog(Me)
            ElseIf cmbRptNm.Text = "Supplier Ph. Book" Then
                rptReporting.Text = "Supplier Ph. Book - Print Preview"
                rptReporting.reportPh()
                rptReporting.ShowDialog(Me)
            ElseIf cmbRptNm.Text = "Contractor Ph. Book" Then

                rptReporting.Text = "Contractor Ph. Book - Print Preview"
                rptReporting.reportPh()
                rptReporting.ShowDialog(Me)

            ElseIf cmbRptNm.Text = "Supplier Payment" Then
                rptReporting.Text = "Supplier Payment - Print Preview"
                rptReporting.reportPayment("Supplier")
                rptReporting.ShowDialog(Me)
            ElseIf cmbRptNm.Text = "Customer Payment" Then
                rptReporting.Text = "Customer Payment - Print Preview"
                rptReporting.reportPayment("Customer")
                rptReporting.ShowDialog(Me)
            ElseIf cmbRptNm.Text = "Low Level Stock Report" Then
                rptReporting.Text = "Low Level Stock Report - Print Preview"
                rptReporting.reportStock("LStock")
                rptReporting.ShowDialog(Me)
            ElseIf cmbRptNm.Text = "Stock Report" Then
                rptReporting.Text = "Stock Report - Print Preview"
                rptReporting.reportStock("Stock")
                rptReporting.ShowDialog(Me)
            ElseIf cmbRptNm.Text = "Purchase Report" Then
                rptReporting.Text = "Purchase Report - Print Preview"
                rptReporting.reportViewLiability(strSortGrup, "PO")
                rptReporting.ShowDialog(Me)
            ElseIf cmbRptNm.Text = "Purchase Item Wise Report" Then
                rptReporting.Text = "Purchase Item Wise Report - Print Preview"
                rptReporting.reportPOITemWise()
                rptReporting.ShowDialog(Me)
            ElseIf cmbRptNm.Text = "Sales Report" Then
                rptReporting.Text = "Sales Report - Print Preview"
                rptReporting.reportView(strSortGrup, "Invoice")
                picLoading.Visible = False

                rptReporting.ShowDialog(Me)
            ElseIf cmbRptNm.Text = "Sales Item Wise Report" Then
                rptReporting.Text = "Sales Item Wise Report - Print Preview"
                rptReporting.reportInvITemWise()
                picLoading.Visible = False

                rptReporting.ShowDialog(Me)
            ElseIf cmbRptNm.Text = "GRN Report" Then
                rptReporting.Text = "GRN Report - Print Preview"
                rptReporting.reportGRN()
                picLoading.Visible = False
                rptReporting.ShowDialog(Me)
            ElseIf cmbRptNm.Text = "OutStanding Report" Then
                rptReporting.Text = "Outstanding Report - Print Preview"
                rptReporting.reportView(strSortGrup, "OTStnd")
                picLoading.Visible = False
                rptReporting.ShowDialog(Me)
            ElseIf cmbRptNm.Text = "Material Pending Report" Then
                rptReporting.Text = "Material Pending Report - Print Preview"
                rptReporting.reportMaterialPend()
                rptReporting.ShowDialog(Me)
            ElseIf cmbRptNm.Text = "Product Ranking Report" Then
                rptReporting.Text = "Product Ranking Report - Print Preview"
                rptReporting.reportProdRnk()
                rptReporting.ShowDialog(Me)
                ' Here picLoading is hidden only after the preview closes, but the shared step
                ' after the branches hides it for every report anyway.
                picLoading.Visible = False
            ElseIf cmbRptNm.Text = "Liability Report" Then
                rptReporting.Text = "Print Preview - Liability Report"
                rptReporting.reportViewLiability(strSortGrup, "Liab")
                picLoading.Visible = False
                rptReporting.ShowDialog(Me)
            ElseIf cmbRptNm.Text = "Customer Ledger Report" Then
                ' Ledger reports call sortdata with the same "Cust" or "Sup" key before the report
                ' is built from the data.
                sortdata("Cust")
                rptReporting.Text = "Customer Ledger Report -Print Preview"
                rptReporting.reportViewLedg("Cust")
                picLoading.Visible = False
                rptReporting.ShowDialog(Me)
            ElseIf cmbRptNm.Text = "Supplier Ledger Report" Then

                sortdata("Sup")
                rptReporting.Text = "Supplier Ledger Report -Print Preview"
                rptReporting.reportViewLedg("Sup")
                rptReporting.ShowDialog(Me)
                picLoading.Visible = False

            End If

            ' This runs after whichever branch was taken, so the loading indicator is hidden and
            ' the print icon shown whether or not a preview matched.
            picLoading.Visible = False
            picPrint.Visible = True
        End If

    End Sub

#End Region

End Class
