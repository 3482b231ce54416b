Imports System.Data.OleDb
Partial Public Class frmPurchase_Dtls
    Inherits System.Windows.Forms.Form
    

#Region " Save "
    ''' <summary>
    ''' Checks the form, then writes the order header, its line items and its job-detail lines
    ''' inside one transaction. After that it can print, refreshes the lists and closes the form.
    ''' Any failed check shows a message, puts focus on the field concerned and exits before the
    ''' database is touched. Passing exactly "Print" also runs the purchase report after a
    ''' successful save.
    ''' </summary>
    Private Sub save(ByVal print As String)
        ' In manual mode the stored number is built from the year and the typed number. For
        ' example, strInvYear "24" and txtPO "105" give "24-105". In auto mode lblPoNo keeps
        ' whatever value it already holds. For a new order this label later becomes strPurNo and
        ' is written as PO_No.
        If strPONoSettin = "auto" Then
            ' used auto generation of PO no  
        Else
            lblPoNo.Text = strInvYear & "-" & txtPO.Text
        End If
        ' The shared message form is set up once here. Each check below only sets lblMessage and
        ' shows the dialog.
        frmMessgage.strMsgType = "Info" : frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = False : frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Ok"
        If lblcustID.Text = "" Then
            frmMessgage.lblMessage.Text = "Please Enter Supplier Name" : frmMessgage.ShowDialog(Me)
            ' The panel toggle is called only when pnlParti is not at height 28, so a panel
            ' already at that height is left as it is.
            If pnlParti.Height <> 28 Then lblCustTitle_MouseClick(Me, Nothing)
            cmbCustNM.Select() : Exit Sub
        End If

        If Validation.isBlank(txtPO.Text) Then
            frmMessgage.lblMessage.Text = "Please Enter PO No." : frmMessgage.ShowDialog(Me) : txtPO.Select()
            If pnlCust.Height = 28 Then lblCustTitle_MouseClick(Me, Nothing)
            Exit Sub
        End If
        ' Counts the combo items whose text equals the typed supplier name. Zero matches rejects a
        ' typed name that is not in the list. Any number above zero passes, so duplicate items are
        ' fine. An empty name skips this check, and the blank check further down catches it.
        Dim Ilc As Integer = 0
        If cmbCustNM.Text <> "" Then
            For i As Integer = 0 To cmbCustNM.Items.Count - 1
                If cmbCustNM.Text = cmbCustNM.Items(i).ToString Then
                    Ilc = Ilc + 1
                End If
            Next

            If Ilc = 0 Then
                frmMessgage.lblMessage.Text = "Please Select Valid Supplier Name" : frmMessgage.ShowDialog(Me)
                cmbCustNM.Select() : Exit Sub
            End If

        End If

        If txtPO.Text = "" Then
            frmMessgage.lblMessage.Text = "Please Enter PO Number" : frmMessgage.ShowDialog(Me)
            If pnlParti.Height <> 28 Then lblCustTitle_MouseClick(Me, Nothing)
            txtPO.Select() : Exit Sub
        ElseIf strPONoSettin = "manual" Then
            If strPurNo <> "" Then
                ' When editing, extra SQL text is joined onto the value. Once the helper wraps it
                ' in quotes, the test also leaves out the order's own stored number strPurNo. This
                ' lets an edited order keep its number.
                If isValuePresent("PO_No", "PO_Details_tb", "PO_No", StrQuoteReplace(txtPO.Text) & "' and PO_No <> '" & StrQuoteReplace(strPurNo)) Then
                    frmMessgage.lblMessage.Text = "PO Number Already Exist!" & vbCrLf & " Please Enter Different PO Number" : frmMessgage.ShowDialog(Me)
                    If pnlParti.Height <> 28 Then lblCustTitle_MouseClick(Me, Nothing)
                    txtPO.Select() : Exit Sub
                End If
            Else
                If isValuePresent("PO_No", "PO_Details_tb", "PO_No", StrQuoteReplace(txtPO.Text)) Then
                    frmMessgage.lblMessage.Text = "PO Number Already Exist!" & vbCrLf & " Please Enter Different PO Number" : frmMessgage.ShowDialog(Me)
                    If pnlParti.Height <> 28 Then lblCustTitle_MouseClick(Me, Nothing)
                    txtPO.Select() : Exit Sub
                End If
            End If
        End If
        If Validation.isBlank(cmbCustNM.Text) Then
            If pnlCust.Height = 28 Then lblCustTitle_MouseClick(Me, Nothing)
            frmMessgage.lblMessage.Text = "Please Select Supplier Name" : frmMessgage.ShowDialog(Me)
            If pnlParti.Height <> 28 Then lblCustTitle_MouseClick(Me, Nothing)
            cmbCustNM.Select() : Exit Sub
        End If
        ' tnx stays Nothing until a transaction starts, so the Catch rolls back only when one
        ' exists.
        Dim tnx As OleDbTransaction = Nothing
        ' strOrder is set only on the edit path. It decides whether old line items are pruned and
        ' whether strPurNo is reset after a failure.
        Dim strOrder As String = ""
        Try
            Dim sqlcom As New OleDbCommand
            Dim da As New OleDbDataAdapter
            Dim ds As New DataSet
            Dim cnt As Integer = 0

            Try
                If con.State <> ConnectionState.Closed Then
                    con.Close()
                End If
                con.Open()
                sqlcom.Connection = con
                ' Reads the configured fields for this report id, ordered by Pur_Set_Id. It skips
                ' the first 24 rows and takes the next 14, so rows 25 to 38 are used. strRevPo is
                ' placed in front of the table name.
                sqlcom.CommandText = "Select top 14 Pur_CustomizedText,Pur_Compulsary,Pur_ColumnNm,Pur_TextNm from " & strRevPo & "PO_AlignCumFormulaSetting_tb where RepId=" & strPORepID & " and Pur_Set_Id not in (select top 24 Pur_Set_Id from " & strRevPo & "PO_AlignCumFormulaSetting_tb where RepId=" & strPORepID & " Order by Pur_Set_Id asc)  Order by Pur_Set_Id asc"
                da.SelectCommand = sqlcom
                da.Fill(ds, "PurAlign_tb")
                Dim Text As String
                Dim Lbl As String
                Dim Comp As String
                While cnt <= ds.Tables("PurAlign_tb").Rows.Count - 1
                    Dim strcheck As Boolean
                    Text = ds.Tables("PurAlign_tb").Rows(cnt)("Pur_TextNm").ToString
                    Lbl = ""
                    ' The message label uses the customized text when there is one, and otherwise
                    ' the column name.
                    If Trim(ds.Tables("PurAlign_tb").Rows(cnt)("Pur_CustomizedText").ToString) = "" Then
                        Lbl = ds.Tables("PurAlign_tb").Rows(cnt)("Pur_ColumnNm").ToString
                    Else
                        Lbl = ds.Tables("PurAlign_tb").Rows(cnt)("Pur_CustomizedText").ToString
                    End If
                    Comp = ds.Tables("PurAlign_tb").Rows(cnt)("Pur_Compulsary").ToString
                    If Comp = "Yes" Then
                        ' Pur_TextNm names a control inside flwInvNo. A compulsory field whose
                        ' control is blank stops the save.
                        strcheck = Validation.isBlank(flwInvNo.Controls(Text).Text)
                        If strcheck Then
                            If pnlCust.Height = 28 Then lblCustTitle_MouseClick(Me, Nothing)
                            frmMessgage.lblMessage.Text = "Please Enter " & Lbl
                            frmMessgage.ShowDialog(Me)
                            flwInvNo.Controls(Text).Select() : Exit Sub
                        End If
                    End If
                    cnt = cnt + 1
                End While
                ds.Tables("PurAlign_tb").Rows.Clear() : ds.Dispose() : da.Dispose()
            Catch ex As Exception
            End Try

            If dgvPurOrd.Rows.Count = 0 Then
                If pnlCust.Height <> 28 Then lblCustTitle_MouseClick(Me, Nothing)
                frmMessgage.lblMessage.Text = "Please Enter PO Details"
                frmMessgage.ShowDialog(Me)
                Exit Sub
            End If

            ' For a new order, the trimmed typed number must not already be in PO_Details_tb.
            If strPurNo = "" Then
                If isNoPresent("PO_No", "PO_Details_tb", "PO_No='" & StrQuoteReplace(Trim(txtPO.Text)) & "'") Then
                    If pnlCust.Height = 28 Then lblCustTitle_MouseClick(Me, Nothing)
                    frmMessgage.lblMessage.Text = "Please Enter Different PO No."
                    frmMessgage.ShowDialog(Me)
                    If pnlParti.Height <> 28 Then lblCustTitle_MouseClick(Me, Nothing)
                    txtPO.Select() : Exit Sub
                End If
            End If
          
            Dim cust_Id As String = ""
            If lblcustID.Text <> "" Then
                ' cust_Id is filled only when the id exists in Supplier_Details_tb. The insert and
                ' update splice it straight into the SQL.
                If isNoPresent("Supplier_ID", "Supplier_Details_tb", "Supplier_ID=" & lblcustID.Text) Then
                    cust_Id = lblcustID.Text
                End If
            Else
                frmMessgage.lblMessage.Text = "Please Select Supplier"
                frmMessgage.ShowDialog(Me)
                Exit Sub
            End If
            ' tax2 collects the stored line ids from grid column 32 as a comma list. For example,
            ' rows with ids 7, blank and 9 give "7,9". A blank cell compares equal to Nothing, so
            ' that row counts as new.
            Dim tax2, tax1 As String
            tax1 = "" : tax2 = ""
            For j As Integer = 0 To dgvPurOrd.Rows.Count - 1
                If dgvPurOrd.Item(32, j).Value <> Nothing Then
                    If tax2 = "" Then
                        tax2 &= dgvPurOrd.Item(32, j).Value.ToString
                    Else
                        tax2 &= "," & dgvPurOrd.Item(32, j).Value.ToString
                    End If
                End If
            Next
            If Strings.Right(tax2, 1) = "," Then tax2 = tax2.Substring(0, tax2.Length - 1)
            ' The connection is reopened so the transaction starts on a fresh connection. Every
            ' statement below goes through sqlselect, so all of them share tnx.
            Dim rowcount As Integer = 0
            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            tnx = con.BeginTransaction
            sqlselect.Connection = con
            sqlselect.Transaction = tnx
            If strPurNo = "" Then
                ' strPurNo is set before the insert because the line-item and job-detail
                ' statements use it as PO_No.
                strPurNo = lblPoNo.Text
                sqlselect.CommandText = "insert into PO_Details_tb (PO_No,Supplier_ID,PO_Date,Req_No,Req_Date,DeliveryType,PO_Tot_Amt,Dis_Per,Dis_Amt,P_F_Charg,Sub_Total,Tax_Name1,Tax_Per1,Tax_Amt1,Tax_Name2,Tax_Per2,Tax_Amt2,Tax_Name3,Tax_Per3,Tax_Amt3,Other_ChrNm,Other_Amt,Grd_Amt,RepId,CreatedBy,CreationDate,InvYear,PO_Cust1,PO_Cust2,PO_Cust3,PO_Cust4,OrderDetails,PO_Note,Round_Off,comp_DelAdd,Print_Type) " & _
                                "values('" & strPurNo & "'," & cust_Id & ",'" & Format(dtpDateDt.Value, strSaveAcDtFormat) & "','" & StrQuoteReplace(Trim(txtOrdr.Text)) & "','" & Format(dtpOrdrDt.Value, strSaveAcDtFormat) & "','" & StrQuoteReplace(Trim(cmbDelType.Text)) & "'," & Val(txtPurTotAmt.Text) & "," & Val(txtPurDisPer.Text) & "," & Val(txtIPurDisAmt.Text) & "," & Val(txtPurPkg.Text) & "," & Val(txtSub.Text) & ",'" & StrQuoteReplace(Trim(txtPurTaxNm1.Text)) & "'," & Val(txtPurTaxPer1.Text) & "," & Val(txtPurTaxAmt1.Text) & ",'" & StrQuoteReplace(Trim(txtPurTaxNM2.Text)) & "'," & Val(txtPurTaxPer2.Text) & "," & Val(txtPurTaxAmt2.Text) & ",'" & StrQuoteReplace(Trim(txtPurTaxNM3.Text)) & "'," & Val(txtPurTaxPer3.Text) & "," & Val(txtPurTaxAmt3.Text) & ",'" & StrQuoteReplace(Trim(txtPurOth.Text)) & "'," & Val(txtPurOthAmt.Text) & "," & Val(txtPurGrdTot.Text) & "," & strPORepID & "," & strLoginID & "," & strCurrDate & ",'" & strInvYear & "' ,'" & StrQuoteReplace(txtCustm.Text) & "','" & StrQuoteReplace(txtCustm2.Text) & "','" & StrQuoteReplace(txtCustm3.Text) & "','" & StrQuoteReplace(txtCustm4.Text) & "','" & lblPOHead.Text & "','" & StrQuoteReplace(Trim(txtNote.Text)) & "'," & Val(txtRndof.Text) & ",'" & StrQuoteReplace(Trim(txtDelAdd.Text)) & "','" & strCmpInvType & "')"
            Else
                ' On edit, strOrder is the typed number in manual mode and the stored number
                ' otherwise. Old line items are pruned under strOrder, while the header update
                ' matches on strPurNo.
                If strPONoSettin = "manual" Then
                    strOrder = StrQuoteReplace(Trim(txtPO.Text))
                Else
                    strOrder = strPurNo
                End If

                sqlselect.CommandText = "Update PO_Details_tb set Supplier_ID=" & cust_Id & ",PO_Date='" & Format(dtpDateDt.Value, strSaveAcDtFormat) & "',Req_No='" & StrQuoteReplace(Trim(txtOrdr.Text)) & "',Req_Date='" & Format(dtpOrdrDt.Value, strSaveAcDtFormat) & "',PO_Tot_Amt=" & Val(txtPurTotAmt.Text) & ",Dis_Per=" & Val(txtPurDisPer.Text) & ",Dis_Amt=" & Val(txtIPurDisAmt.Text) & ",P_F_Charg=" & Val(txtPurPkg.Text) & ",Sub_Total=" & Val(txtSub.Text) & ",Tax_Name1='" & StrQuoteReplace(Trim(txtPurTaxNm1.Text)) & "',Tax_Per1=" & Val(txtPurTaxPer1.Text) & ",Tax_Amt1=" & Val(txtPurTaxAmt1.Text) & ",Tax_Name2='" & StrQuoteReplace(Trim(txtPurTaxNM2.Text)) & "',Tax_Per2=" & Val(txtPurTaxPer2.Text) & ",Tax_Amt2=" & Val(txtPurTaxAmt2.Text) & ",Tax_Name3='" & StrQuoteReplace(Trim(txtPurTaxNM3.Text)) & "',Tax_Per3=" & Val(txtPurTaxPer3.Text) & ",Tax_Amt3=" & Val(txtPurTaxAmt3.Text) & ",Other_ChrNm='" & StrQuoteReplace(Trim(txtPurOth.Text)) & "',Other_Amt=" & Val(txtPurOthAmt.Text) & ",Grd_Amt=" & Val(txtPurGrdTot.Text) & ",Round_Off=" & Val(txtRndof.Text) & ",RepId=" & strPORepID & ",UpdatedBy=" & strLoginID & ",UpdationDate=" & strCurrDate & ",DeliveryType='" & StrQuoteReplace(Trim(cmbDelType.Text)) & "',PO_Cust1= '" & StrQuoteReplace(txtCustm.Text) & "',PO_Cust2= '" & StrQuoteReplace(txtCustm2.Text) & "',PO_Cust3= '" & StrQuoteReplace(txtCustm3.Text) & "',PO_Cust4='" & StrQuoteReplace(txtCustm4.Text) & "',PO_Note ='" & StrQuoteReplace(Trim(txtNote.Text)) & "',comp_DelAdd='" & StrQuoteReplace(Trim(txtDelAdd.Text)) & "'  where PO_No='" & strPurNo & "' and InvYear='" & strInvYear & "'"
            End If
            ' Exactly one affected header row is required. Zero or several rows go to the Throw,
            ' which rolls back the whole save.
            rowcount = sqlselect.ExecuteNonQuery()
            If rowcount = 1 Then

                ' Only an edit prunes line items. Rows of this order and year whose id is not in
                ' tax2 are deleted. With tax2 "7,9", every line except 7 and 9 goes. With no ids
                ' at all, every line is deleted. This runs before the inserts, so newly added rows
                ' are never pruned.
                If strOrder <> "" Then
                    If tax2 <> "" Then
                        sqlselect.CommandText = "delete from PO_Oth_Details where PO_No='" & strOrder & "' and  PO_Oth_ID not in (" & tax2 & ") and InvYear='" & strInvYear & "'"
                    Else
                        sqlselect.CommandText = "delete from PO_Oth_Details where PO_No='" & strOrder & "' and  InvYear='" & strInvYear & "'"
                    End If
                    sqlselect.ExecuteNonQuery()

                End If
                ' Each grid row is inserted when column 32 is empty and updated by PO_Oth_ID
                ' otherwise. Column 35 holds the product id, 31 the unit id and 37 Ord_OtherNo. A
                ' cell that reads .ToString must not be Nothing, or the exception rolls back the
                ' entire save.
                For j As Integer = 0 To dgvPurOrd.Rows.Count - 1
                    tax1 = ""

                    If dgvPurOrd.Item(31, j).Value.ToString = "" Then
                    Else
                        tax1 = dgvPurOrd.Item(31, j).Value.ToString
                    End If
                    If dgvPurOrd.Item(32, j).Value = Nothing Then
                        ' New lines are stored with PO_Flag 'False'.
                        sqlselect.CommandText = "Insert into PO_Oth_Details (PO_No,Prod_Id,Qty,Unit_Id,Per,Rate,Dis_Per,Dis_Amt,P_F_Charg,Ass_Value,Tax_Name1,Tax_Per1,Tax_Amt1,Tax_Name2,Tax_Per2,Tax_Amt2,Tax_Name3,Tax_Per3,Tax_Amt3,Other_ChrNm,Other_Amt,PO_Amt,PO_Wdth,PO_Height,PO_Depth,PO_Length,PO_Cust1,PO_Cust2,PO_Cust3,PO_Cust4,PO_Cust5,InvYear,PO_Flag,Ord_OtherNo) values('" & strPurNo & "'," & Val(dgvPurOrd.Item(35, j).Value) & "," & Val(dgvPurOrd.Item(2, j).Value.ToString) & "," & Val(dgvPurOrd.Item(31, j).Value.ToString) & "," & Val(dgvPurOrd.Item(4, j).Value.ToString) & "," & Val(dgvPurOrd.Item(5, j).Value.ToString) & "," & Val(dgvPurOrd.Item(6, j).Value.ToString) & "," & Val(dgvPurOrd.Item(7, j).Value.ToString) & "," & Val(dgvPurOrd.Item(8, j).Value.ToString) & "," & Val(dgvPurOrd.Item(9, j).Value.ToString) & ",'" & dgvPurOrd.Item(10, j).Value.ToString & "'," & Val(dgvPurOrd.Item(11, j).Value.ToString) & "," & Val(dgvPurOrd.Item(12, j).Value.ToString) & ",'" & dgvPurOrd.Item(13, j).Value.ToString & "'," & Val(dgvPurOrd.Item(14, j).Value.ToString) & "," & Val(dgvPurOrd.Item(15, j).Value.ToString) & ",'" & dgvPurOrd.Item(16, j).Value.ToString & "'," & Val(dgvPurOrd.Item(17, j).Value.ToString) & "," & Val(dgvPurOrd.Item(18, j).Value.ToString) & ",'" & dgvPurOrd.Item(19, j).Value.ToString & "'," & Val(dgvPurOrd.Item(20, j).Value.ToString) & "," & Val(dgvPurOrd.Item(21, j).Value.ToString) & ",'" & dgvPurOrd.Item(22, j).Value.ToString & "','" & dgvPurOrd.Item(23, j).Value.ToString & "','" & dgvPurOrd.Item(24, j).Value.ToString & "','" & dgvPurOrd.Item(25, j).Value.ToString & "','" & dgvPurOrd.Item(26, j).Value.ToString & "','" & dgvPurOrd.Item(27, j).Value.ToString & "','" & dgvPurOrd.Item(28, j).Value.ToString & "','" & dgvPurOrd.Item(29, j).Value.ToString & "','" & dgvPurOrd.Item(30, j).Value.ToString & "','" & strInvYear & "','False','" & dgvPurOrd.Item(37, j).Value.ToString & "')"
                    Else
                        sqlselect.CommandText = "Update PO_Oth_Details  set Prod_Id=" & Val(dgvPurOrd.Item(35, j).Value) & ",Qty=" & Val(dgvPurOrd.Item(2, j).Value.ToString) & ",Unit_Id=" & Val(dgvPurOrd.Item(31, j).Value.ToString) & ",Per=" & Val(dgvPurOrd.Item(4, j).Value.ToString) & ",Rate=" & Val(dgvPurOrd.Item(5, j).Value.ToString) & ",Dis_Per=" & Val(dgvPurOrd.Item(6, j).Value.ToString) & ",Dis_Amt=" & Val(dgvPurOrd.Item(7, j).Value.ToString) & ",P_F_Charg=" & Val(dgvPurOrd.Item(8, j).Value.ToString) & ",Ass_Value=" & Val(dgvPurOrd.Item(9, j).Value.ToString) & ",Tax_Name1='" & dgvPurOrd.Item(10, j).Value.ToString & "',Tax_Per1=" & Val(dgvPurOrd.Item(11, j).Value.ToString) & ",Tax_Amt1=" & Val(dgvPurOrd.Item(12, j).Value.ToString) & ",Tax_Name2='" & dgvPurOrd.Item(13, j).Value.ToString & "',Tax_Per2=" & Val(dgvPurOrd.Item(14, j).Value.ToString) & ",Tax_Amt2=" & Val(dgvPurOrd.Item(15, j).Value.ToString) & ",Tax_Name3='" & dgvPurOrd.Item(16, j).Value.ToString & "',Tax_Per3=" & Val(dgvPurOrd.Item(17, j).Value.ToString) & ",Tax_Amt3=" & Val(dgvPurOrd.Item(18, j).Value.ToString) & ",Other_ChrNm='" & dgvPurOrd.Item(19, j).Value.ToString & "',Other_Amt=" & Val(dgvPurOrd.Item(20, j).Value.ToString) & ",PO_Amt=" & Val(dgvPurOrd.Item(21, j).Value.ToString) & ",PO_Wdth='" & dgvPurOrd.Item(22, j).Value.ToString & "',PO_Height='" & dgvPurOrd.Item(23, j).Value.ToString & "',PO_Depth='" & dgvPurOrd.Item(24, j).Value.ToString & "',PO_Length='" & dgvPurOrd.Item(25, j).Value.ToString & "',PO_Cust1='" & dgvPurOrd.Item(26, j).Value.ToString & "',PO_Cust2='" & dgvPurOrd.Item(27, j).Value.ToString & "',PO_Cust3='" & dgvPurOrd.Item(28, j).Value.ToString & "',PO_Cust4='" & dgvPurOrd.Item(29, j).Value.ToString & "',PO_Cust5='" & dgvPurOrd.Item(30, j).Value.ToString & "',Ord_OtherNo='" & dgvPurOrd.Item(37, j).Value.ToString & "' where PO_No='" & strPurNo & "' and PO_Oth_ID=" & dgvPurOrd.Item(32, j).Value & " and InvYear='" & strInvYear & "'"
                    End If
                    sqlselect.ExecuteNonQuery()
                Next
                ' The other-details lines of the order (frmPOOtherDtls) are written again as a whole.
                sqlselect.Parameters.Clear()
                ' Job details are matched by PO number only, with no year. All of them are deleted
                ' and rewritten from dgvOrdOth. OleDb binds ? placeholders by position, so the
                ' values must be added in column order.
                sqlselect.Parameters.AddWithValue("?", strPurNo)
                sqlselect.CommandText = "delete from PO_OthJobDtls_tb where PO_No=?"
                sqlselect.ExecuteNonQuery()
                sqlselect.CommandText = "insert into PO_OthJobDtls_tb (PO_No,Ord_Details,Ord_OtherNo) values(?,?,?)"
                For j As Integer = 0 To dgvOrdOth.Rows.Count - 1
                    ' The grid's blank entry row is skipped so it is not stored as an empty job
                    ' line.
                    If dgvOrdOth.Rows(j).IsNewRow Then Continue For
                    ' The command is reused, so the previous row's parameters are cleared first.
                    ' Appending "" turns a Nothing cell into an empty string.
                    sqlselect.Parameters.Clear()
                    sqlselect.Parameters.AddWithValue("?", strPurNo)
                    sqlselect.Parameters.AddWithValue("?", dgvOrdOth.Item(0, j).Value & "")
                    sqlselect.Parameters.AddWithValue("?", dgvOrdOth.Item(1, j).Value & "")
                    sqlselect.ExecuteNonQuery()
                Next
                ' sqlselect is shared by the form. Clearing it here keeps these parameters off
                ' later commands built as plain strings.
                sqlselect.Parameters.Clear()
                ' The commit comes only after the header, the line items and the job details have
                ' all been written. A failure anywhere before it undoes every step.
                tnx.Commit()
            Else
                Throw New Exception("PO " & strPurNo & " not found")
            End If
            frmDone.ShowDialog(Me)
        Catch ex As Exception
            ' After a rollback, a new order's strPurNo is cleared, so the next attempt still takes
            ' the insert path. An edit keeps its number. Exit Sub skips printing and closing, so
            ' the user can correct the data and save again.
            If tnx IsNot Nothing Then tnx.Rollback()
            MsgBox("Error in save :  " & ex.Message.ToString)
            If strOrder = "" Then
                strPurNo = ""
            End If
            Exit Sub
        End Try
        ' Printing runs only after a committed save. The report's fields are set first, then its
        ' print handler is called directly with this order's number and report id.
        If print = "Print" Then
            Try
                picLoading.Visible = True
                rptPurchase.strPrintDefault = False
                rptPurchase.strPrintFrom = "OrdList"
                rptPurchase.strOrdNo = strPurNo
                rptPurchase.strReptID = strPORepID
                rptPurchase.strPrintType = strCmpInvType
                rptPurchase.strExport = ""
                rptPurchase.strNameOfRpt = ""
                rptPurchase.btnPrint_Click(Nothing, Nothing)
                ' Errors while printing are ignored and the form still closes. picLoading is
                ' hidden only when printing finishes without an error.
                picLoading.Visible = False
            Catch ex As Exception
            End Try
        End If
        ' The purchase list is refreshed with an empty search only when this form was opened from
        ' it.
        If strFrom = "POList" Then
            frmPurchase_List.txtSearch.Text = ""
            frmPurchase_List.search()
        End If
        ' The main form's counts and search are refreshed after the commit, so they include this
        ' order. The form then closes.
        frmNewMain.TotalCount() : frmNewMain.search() : Me.Close()
    End Sub
#End Region

End Class
