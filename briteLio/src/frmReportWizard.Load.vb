' The report wizard form lists only the reports the user may run, then resets its filter controls.
' Load adds one name to cmbRptNm for each report flag that is True and then calls clearData.
' clearData rebuilds the period choices and fills the product checklist through chkListFill, which
' queries the shared connection con. FormClosing may keep the form open, based on strAllwEsc and
' the message form's last button.
Imports System.Data.OleDb
Partial Public Class frmReportWizard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Closing is cancelled only when strAllwEsc is "True" and frmMessgage.strClickbtn is not "Ok";
    ''' in every other case the form closes.
    ''' </summary>
    Private Sub frmReportWizard_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If strAllwEsc = "True" Then
            If frmMessgage.strClickbtn = "Ok" Then
                Exit Sub
            End If
            e.Cancel = True
        Else
            Exit Sub
        End If
    End Sub

    Private Sub frmReportWizard_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        picLoading.Visible = False
        cmbRptNm.Items.Clear()
        ' Each report is offered only when its flag is True, and the order of these checks sets
        ' the order of the list.
        If bCustPhRpt = True Then
            cmbRptNm.Items.Add("Customer Ph. Book")
        End If
        If bSupPhRpt = True Then
            cmbRptNm.Items.Add("Supplier Ph. Book")
        End If
        If bSupPayRpt = True Then
            cmbRptNm.Items.Add("Supplier Payment")
        End If
        If bCustPayRpt = True Then
            cmbRptNm.Items.Add("Customer Payment")
        End If
        If bStockRpt = True Then
            cmbRptNm.Items.Add("Stock Report")
        End If
        If bLowLelStckRpt = True Then
            cmbRptNm.Items.Add("Low Level Stock Report")
        End If
        If bPuchRpt = True Then
            cmbRptNm.Items.Add("Purchase Report")
        End If
        If bPuchItemRpt = True Then
            cmbRptNm.Items.Add("Purchase Item Wise Report")
        End If
        If bGRNRpt = True Then
            cmbRptNm.Items.Add("GRN Report")
        End If
        If bSalRpt = True Then
            cmbRptNm.Items.Add("Sales Report")
        End If
        If bSalItemRpt = True Then
            cmbRptNm.Items.Add("Sales Item Wise Report")
        End If
        If bMatPenRpt = True Then
            cmbRptNm.Items.Add("Material Pending Report")
        End If
        If bProdRnkRpt = True Then
            cmbRptNm.Items.Add("Product Ranking Report")
        End If
        If bCustLdgrRpt = True Then
            cmbRptNm.Items.Add("Customer Ledger Report")
        End If
        If bSupLdgrRpt = True Then
            cmbRptNm.Items.Add("Supplier Ledger Report")
        End If
        If blbltRpt = True Then
            cmbRptNm.Items.Add("Liability Report")
        End If
        If bOstdRpt = True Then
            cmbRptNm.Items.Add("OutStanding Report")
        End If

        If bGSTR1Rpt = True Then
            cmbRptNm.Items.Add("GSTR1 Report")
        End If
        ' A report its menu item named but the list does not offer (no right) is not kept; Contractor
        ' Ph. Book has no right of its own.
        If cmbRptNm.Items.IndexOf(cmbRptNm.Text) < 0 And cmbRptNm.Text <> "Contractor Ph. Book" Then cmbRptNm.Text = ""

        ' This runs after the report list is built; clearData does not touch cmbRptNm, so the kept
        ' report name survives the reset.
        clearData()
    End Sub
    Private Sub clearData()
        Try
            ' Any exception from clearing the grid is swallowed so the rest of the reset still
            ' runs.
            dgvData.Columns.Clear()
        Catch ex As Exception

        End Try

        chkPrd.Checked = False
        chkListProd.Enabled = False
        cmbPeriod.Text = ""
        cmbPeriod.SelectedIndex = -1
        cmbPeriod.Items.Clear()
        cmbPeriod.Items.Add("Today")
        cmbPeriod.Items.Add("This Month")
        cmbPeriod.Items.Add("Last Month")
        cmbPeriod.Items.Add("This Financial Year")
        cmbPeriod.Items.Add("Custom Date")
        ' Index 3 is "This Financial Year", the default period after every reset.
        cmbPeriod.SelectedIndex = 3
        ' An empty condCol adds no where clause, so every distinct Product_Name in
        ' Raw_Product_dtls is loaded.
        chkListFill(chkListProd, "Product_Name", "Raw_Product_dtls", "")
        Try
            ' The Try keeps an empty cmbCrit1, where index 0 would throw, from stopping the reset.
            cmbCrit1.SelectedIndex = 0
        Catch ex As Exception

        End Try

        cmbPeriod.Enabled = True
    End Sub

    ''' <summary>
    ''' The query is built by joining strings, so condCol must be a complete condition. For example,
    ''' "Product_Name", "Raw_Product_dtls" and "" give "select distinct(Product_Name) from
    ''' Raw_Product_dtls".
    ''' </summary>
    Public Sub chkListFill(ByVal chk As CheckedListBox, ByVal coloName As String, ByVal tablName As String, ByVal condCol As String)
        Dim cmd As New OleDbCommand()
        Dim src As New BindingSource()
        ' Binding an empty source first means the box stays empty if the query fails, since the
        ' Catch swallows the error.
        chk.DataSource = src
        Dim list As New BindingSource()
        Dim z As Int32 = 0
        Dim da As New OleDbDataAdapter()
        Dim dt As New DataSet
        Try
            ' The shared connection is reopened from a closed state before the query, and Finally
            ' closes it again.
            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            cmd.Connection = con
            If condCol = "" Then
                cmd.CommandText = "select distinct(" & coloName & ") from " & tablName

            Else
                cmd.CommandText = "select distinct(" & coloName & ") from " & tablName & " where " & condCol
            End If

            da.SelectCommand = cmd
            da.Fill(dt, "TableDtls")
            While z <= dt.Tables("TableDtls").Rows.Count - 1
                ' Each row's value is stored as a string, so a DBNull value becomes an empty
                ' entry.
                list.Add(dt.Tables("TableDtls").Rows(z).Item(coloName).ToString)
                z += 1
            End While
            dt.Tables("TableDtls").Rows.Clear()
            chk.DataSource = list
            ' The new list starts with no item highlighted.
            chk.SelectedIndex = -1
        Catch ex As Exception

        Finally
            dt.Dispose()
            da.Dispose()
            con.Close()
        End Try
    End Sub
End Class
