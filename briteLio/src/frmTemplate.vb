''' <summary>
''' Preview of the print templates (rows of Report_Details) of one document type. strFrom names the
''' type: P purchase order, C challan, I invoice, Cr credit note, Db debit note; strRepID is the
''' template in use, chosen when the form opens. Set makes the selected template the one the
''' print form of that type uses (Company_Details_tb and the global report id).
''' </summary>
Public Class frmTemplate
    ''' <summary>
    ''' Compared as text with column 0 of the grid to find the template in use. Select overwrites it
    ''' with the RepID of the chosen row.
    ''' </summary>
    Friend strRepID As String = ""
    ''' <summary>
    ''' Any other value gives four empty names, so no rows load and Select writes nothing.
    ''' </summary>
    Friend strFrom As String = ""
    Dim con As New OleDb.OleDbConnection(constr)
    ''' <summary>
    ''' Late-bound instance of the report class of the selected template.
    ''' </summary>
    Dim rpt
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer
    Dim IsFormBeingDragged As Boolean = False

    ''' <summary>
    ''' The Crystal_Name values that the print form of the type accepts.
    ''' </summary>
    Private Function templateNames() As String()
        ' Each type returns exactly four names, one for each of the four ? marks in the query in
        ' Load.
        Select Case strFrom
            Case "P"
                Return New String() {"crystlPurGSTHardware", "crystlPurGSTformat_Tally", "crystlPurGSTFormat", "crystlPurGSTDown"}
            Case "C"
                Return New String() {"cryChallanDualLLBI", "cryChallanDualLLBIAmt", "cryChallanSingleLLBI", "cryChallanSingleLLBIAmt"}
            Case "I"
                Return New String() {"crystlInvGSTHardware", "crystlIGSTformat_Tally", "crystlGSTformat", "crystlInvoiceGSTDown"}
            Case "Cr"
                Return New String() {"crystlCRDInvGSTHardware", "crystlCRDIGSTformat_Tally", "crystCRDlGSTformat", "crystlCRDInvoiceGSTDown"}
            Case "Db"
                Return New String() {"crystlDBInvGSTHardware", "crystlDBIGSTformat_Tally", "crystDBlGSTformat", "crystlDBInvoiceGSTDown"}
        End Select
        ' An unknown type still returns four values, so the query's four placeholders are always
        ' bound.
        Return New String() {"", "", "", ""}
    End Function

    Private Sub frmTemplate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim cmd As New OleDb.OleDbCommand
        Dim da As New OleDb.OleDbDataAdapter
        Dim ds As New DataSet
        Dim strNames() As String = templateNames()
        Select Case strFrom
            Case "P"
                lblRpt.Text = "Purchase Order Templates - Print Preview"
            Case "C"
                lblRpt.Text = "Challan Templates - Print Preview"
            Case "I"
                lblRpt.Text = "Invoice Templates - Print Preview"
            Case "Cr"
                lblRpt.Text = "Credit Note Templates - Print Preview"
            Case "Db"
                lblRpt.Text = "Debit Note Templates - Print Preview"
        End Select
        dgvTemplate.Rows.Clear()
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            cmd.Connection = con
            ' Each ? is bound by position to one entry of strNames, in array order. The parameter
            ' name "?" carries no meaning.
            cmd.CommandText = "select RepID,Crystal_Name,Align_Format from Report_Details where Crystal_Name in (?,?,?,?) order by RepID"
            For Each strName As String In strNames
                cmd.Parameters.AddWithValue("?", strName)
            Next
            da.SelectCommand = cmd
            da.Fill(ds, "Report_tb")
            For Each row As DataRow In ds.Tables("Report_tb").Rows
                ' The grid columns are 0 RepID, 1 Crystal_Name (read by showTemplate) and 2
                ' Align_Format.
                dgvTemplate.Rows.Add(row("RepID").ToString, row("Crystal_Name").ToString, row("Align_Format").ToString)
            Next
            ds.Tables("Report_tb").Rows.Clear()
            ' Any error is ignored. The grid then stays empty, and showTemplate disables Select.
            con.Close()
        Catch ex As Exception
        End Try
        ' The template in use is chosen; its preview is shown by SelectionChanged.
        dgvTemplate.ClearSelection()
        For i As Integer = 0 To dgvTemplate.Rows.Count - 1
            ' Setting CurrentCell on the matching row raises SelectionChanged. If no row matches
            ' strRepID, this loop selects nothing.
            If dgvTemplate.Item(0, i).Value.ToString = strRepID Then
                dgvTemplate.CurrentCell = dgvTemplate.Item(1, i)
                dgvTemplate.Rows(i).Selected = True
            End If
        Next
        ' Called directly as well, so btnSelect gets its state even when no selection change
        ' fired. For example, an empty grid leaves it disabled.
        showTemplate()
    End Sub

    ''' <summary>
    ''' Shows the report class of the selected template, with the company's name and address.
    ''' </summary>
    Private Sub showTemplate()
        ' With no current row there is nothing to preview or store.
        If dgvTemplate.CurrentRow Is Nothing Then
            btnSelect.Enabled = False
            Exit Sub
        End If
        btnSelect.Enabled = True
        ' Cleared first so that a name outside the list below never shows an earlier instance. A
        ' new report object is built on every selection change.
        rpt = Nothing
        ' Appending "" turns an empty cell value into "", so Select Case always compares strings.
        Select Case dgvTemplate.Item(1, dgvTemplate.CurrentRow.Index).Value & ""
            Case "crystlPurGSTHardware"
                rpt = New crystlPurGSTHardware
            Case "crystlPurGSTformat_Tally"
                rpt = New crystlPurGSTformat_Tally
            Case "crystlPurGSTFormat"
                rpt = New crystlPurGSTFormat
            Case "crystlPurGSTDown"
                rpt = New crystlPurGSTDown
            Case "cryChallanDualLLBI"
                rpt = New cryChallanDualLLBI
            Case "cryChallanDualLLBIAmt"
                rpt = New cryChallanDualLLBIAmt
            Case "cryChallanSingleLLBI"
                rpt = New cryChallanSingleLLBI
            Case "cryChallanSingleLLBIAmt"
                rpt = New cryChallanSingleLLBIAmt
            Case "crystlInvGSTHardware"
                rpt = New crystlInvGSTHardware
            Case "crystlIGSTformat_Tally"
                rpt = New crystlIGSTformat_Tally
            Case "crystlGSTformat"
                rpt = New crystlGSTformat
            Case "crystlInvoiceGSTDown"
                rpt = New crystlInvoiceGSTDown
            Case "crystlCRDInvGSTHardware"
                rpt = New crystlCRDInvGSTHardware
            Case "crystlCRDIGSTformat_Tally"
                rpt = New crystlCRDIGSTformat_Tally
            Case "crystCRDlGSTformat"
                rpt = New crystCRDlGSTformat
            Case "crystlCRDInvoiceGSTDown"
                rpt = New crystlCRDInvoiceGSTDown
            Case "crystlDBInvGSTHardware"
                rpt = New crystlDBInvGSTHardware
            Case "crystlDBIGSTformat_Tally"
                rpt = New crystlDBIGSTformat_Tally
            Case "crystDBlGSTformat"
                rpt = New crystDBlGSTformat
            Case "crystlDBInvoiceGSTDown"
                rpt = New crystlDBInvoiceGSTDown
        End Select
        ' rpt is late-bound, so SetParameterValue is resolved at run time. If rpt is Nothing the
        ' call throws, the error is ignored, and the viewer keeps what it showed before.
        Try
            rpt.SetParameterValue("paramCMPName", strCmpName)
            rpt.SetParameterValue("paramAdd", strCmpAdd)
            CrystalReportViewer1.ReportSource = rpt
        Catch ex As Exception
        End Try
    End Sub

    Private Sub dgvTemplate_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvTemplate.SelectionChanged
        showTemplate()
    End Sub

    ''' <summary>
    ''' Stores the selected template as the one in use for the type, then reloads the company
    ''' settings so the print forms and the entry forms pick it up.
    ''' </summary>
    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        Dim cmd As New OleDb.OleDbCommand
        Dim strColumn As String = ""
        If dgvTemplate.CurrentRow Is Nothing Then Exit Sub
        ' The column name is concatenated into the SQL, and only these five fixed names can reach
        ' it. Any other strFrom leaves without writing.
        Select Case strFrom
            Case "P"
                strColumn = "PO_RptId"
            Case "C"
                strColumn = "Chl_RptId"
            Case "I"
                strColumn = "Inv_RptId"
            Case "Cr"
                strColumn = "Crd_RptId"
            Case "Db"
                strColumn = "Dbt_RptId"
            Case Else
                Exit Sub
        End Select
        ' Taken before the write, so strRepID names the chosen row even if the update then fails.
        strRepID = dgvTemplate.Item(0, dgvTemplate.CurrentRow.Index).Value.ToString
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            cmd.Connection = con
            cmd.CommandText = "Update Company_Details_tb set " & strColumn & "=? where CompId=?"
            ' The parameters are bound by position: the rep id for the set clause first, then the
            ' company id for the where clause.
            cmd.Parameters.AddWithValue("?", Val(strRepID))
            cmd.Parameters.AddWithValue("?", Val(strCmpId))
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            ' After an error nothing is reported, the settings are not reloaded, and no Done
            ' dialog appears.
            Exit Sub
        End Try
        ' The settings are reloaded before the Done dialog, so the new template is in effect when
        ' the dialog shows.
        frmNewMain.GetcmpDtls()
        frmDone.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Button1 is the form's CancelButton, so Esc closes the form too.
    ''' </summary>
    Private Sub picClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picClose.Click, Button1.Click
        Me.Close()
    End Sub

#Region " Code for Moving Form "
    ''' <summary>
    ''' Also wired to lblRpt, so pressing the title label drags the form too. e.X and e.Y are
    ''' relative to the control that was pressed, and that control keeps getting the moves while the
    ''' button is held.
    ''' </summary>
    Private Sub pnlTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseDown, lblRpt.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = True
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    Private Sub pnlTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseMove, lblRpt.MouseMove
        If IsFormBeingDragged Then
            ' Starts from the current Location and adds the cursor's offset from the press point.
            Dim tmp As Point = Location
            tmp.X += (e.X - MouseDownX)
            tmp.Y += (e.Y - MouseDownY)
            Location = tmp
            tmp = Nothing
        End If
    End Sub

    Private Sub pnlTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseUp, lblRpt.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = False
        End If
    End Sub
#End Region
End Class
