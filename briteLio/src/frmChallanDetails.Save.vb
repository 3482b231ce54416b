Imports System.Data.OleDb
Partial Public Class frmChallanDetails
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Delivery address box; its trimmed, quote-escaped text is written to Cust_DelAdd by both the
    ''' insert and the update of the challan header.
    ''' </summary>
    Friend WithEvents txtDelAdd As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Validates the form, then writes the challan header and its grid lines in one transaction,
    ''' and on success optionally prints, refreshes the lists and closes. An empty strChlNo, as the
    ''' challan list's add sets it, takes the insert path; a stored number, as the list's edit sets
    ''' it, takes the update path. Passing "Print" prints after the commit; any other value skips
    ''' printing.
    ''' </summary>
    Private Sub save(ByVal print As String)
        ' Unless numbering is "auto", the stored number is built from the working year and the
        ' typed number: strInvYear "FY1" and txtCHNo "15" give lblPoNo "FY1-15", which is the
        ' value inserted as Chl_No for a new challan.
        If strChlNoSettin = "auto" Then
        Else
            lblPoNo.Text = strInvYear & "-" & txtCHNo.Text
        End If

        ' The message form is set up once here as a single Ok box; every validation failure below
        ' only swaps lblMessage, shows it modally and leaves the sub.
        frmMessgage.strMsgType = "Info"
        frmMessgage.strMsgButton = "Diff"

        frmMessgage.btnClose.Visible = False
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Ok"
        If lblcustID.Text = "" Then
            frmMessgage.lblMessage.Text = "Please Enter Customer Name"
            frmMessgage.ShowDialog(Me)
            ' The customer title click is replayed only when this panel height test holds; the
            ' later checks use the same pattern, testing pnlCust or pnlParti against 28 with = or
            ' <>.
            If pnlParti.Height <> 28 Then
                Call lblCustTitle_MouseClick(Me, Nothing)
            End If

            cmbCustNM.Select()
            Exit Sub
        End If
        'check rquired field
        If isBlank(txtCHNo.Text) = True Then
            frmMessgage.lblMessage.Text = "Please Enter Challan No."
            frmMessgage.ShowDialog(Me)

            txtCHNo.Select()
            If pnlCust.Height = 28 Then
                Call lblCustTitle_MouseClick(Me, Nothing)
            End If
            Exit Sub
        Else
            ' Counts exact matches between the customer text and the combo's items; zero matches
            ' means the text does not equal any listed customer, and the save stops.
            Dim intTest As Integer = 0
            If cmbCustNM.Text <> "" Then
                For intItem As Integer = 0 To cmbCustNM.Items.Count - 1
                    If cmbCustNM.Text = cmbCustNM.Items(intItem).ToString Then
                        intTest = intTest + 1
                    End If
                Next
                If intTest = 0 Then
                    frmMessgage.lblMessage.Text = "Please Select Valid Customer Name"
                    frmMessgage.ShowDialog(Me)

                    cmbCustNM.Select()
                    Exit Sub
                End If
            End If

        End If
        If txtCHNo.Text = "" Then
            frmMessgage.lblMessage.Text = "Please Enter Challan Number"
            frmMessgage.ShowDialog(Me)
            If pnlParti.Height <> 28 Then
                Call lblCustTitle_MouseClick(Me, Nothing)
            End If
            txtCHNo.Select()
            Exit Sub
        End If
        ' Duplicate checks here run only under manual numbering and test the typed number as it
        ' was entered, not the year-prefixed lblPoNo.
        If strChlNoSettin = "manual" Then
            If strChlNo <> "" Then
                ' When editing, the quote-spliced value adds a condition that excludes the
                ' challan's own stored number, so re-saving with its current number is not
                ' reported as a duplicate.
                If isValuePresent("Chl_No", "Challan_Details_tb", "Chl_No", StrQuoteReplace(txtCHNo.Text) & "' and Chl_No <> '" & StrQuoteReplace(strChlNo)) = True Then
                    frmMessgage.lblMessage.Text = "Challan Number Already Exist!" & vbNewLine & " Please Enter Different Challan Number"
                    frmMessgage.ShowDialog(Me)
                    If pnlParti.Height <> 28 Then
                        Call lblCustTitle_MouseClick(Me, Nothing)
                    End If
                    txtCHNo.Select()
                    Exit Sub
                End If
            Else
                ' For a new challan, any existing row with this number blocks the save.
                If isValuePresent("Chl_No", "Challan_Details_tb", "Chl_No", StrQuoteReplace(txtCHNo.Text)) = True Then
                    frmMessgage.lblMessage.Text = "Challan Number Already Exist!" & vbNewLine & " Please Enter Different PO Number"
                    frmMessgage.ShowDialog(Me)
                    If pnlParti.Height <> 28 Then
                        Call lblCustTitle_MouseClick(Me, Nothing)
                    End If
                    txtCHNo.Select()
                    Exit Sub
                End If
            End If
        End If

        If isBlank(cmbCustNM.Text) = True Then
            If pnlCust.Height = 28 Then
                Call lblCustTitle_MouseClick(Me, Nothing)
            End If
            frmMessgage.lblMessage.Text = "Please Select Customer Name"
            frmMessgage.ShowDialog(Me)
            If pnlParti.Height <> 28 Then
                Call lblCustTitle_MouseClick(Me, Nothing)
            End If

            cmbCustNM.Select()
            Exit Sub
        End If
        Dim cmd As OleDbCommand
        Dim da As OleDbDataAdapter
        Dim dsGrid As DataSet
        Dim dRow As Integer
        Dim strPuralign As String
        Dim strColNM As String
        Dim flag As String
        ' tran stays Nothing until BeginTransaction, so the outer Catch rolls back only once the
        ' write phase has been reached.
        Dim tran As OleDbTransaction = Nothing
        ' Filled only on the update path; a non-empty value marks an edit for the line cleanup
        ' below and for the error handler.
        Dim strEditChlNo As String = ""

        'check compulsary field blank
        Try
            cmd = New OleDb.OleDbCommand
            da = New OleDbDataAdapter
            dsGrid = New DataSet
            dRow = 0
            Try
                ' Any non-zero connection state closes the shared connection, which is then
                ' reopened, so this read always starts on a freshly opened connection.
                If CBool(con.State) Then con.Close()
                con.Open()
                cmd.Connection = con
                ' Skips the first 24 settings rows of this report, ordered by Pur_Set_Id, and
                ' reads the next 14; with 40 rows the query returns rows 25 through 38. strRevPo
                ' is spliced in front of the settings table name.
                cmd.CommandText = "Select top 14 Pur_CustomizedText,Pur_Compulsary,Pur_ColumnNm,Pur_TextNm from " & strRevPo & "PO_AlignCumFormulaSetting_tb where RepId=" & strPORepID & " and Pur_Set_Id not in (select top 24 Pur_Set_Id from " & strRevPo & "PO_AlignCumFormulaSetting_tb where RepId=" & strPORepID & " Order by Pur_Set_Id asc)  Order by Pur_Set_Id asc"
                da.SelectCommand = cmd
                da.Fill(dsGrid, "PurAlign_tb")
                ' For each row with Pur_Compulsary "Yes", the control in flwChNo named by
                ' Pur_TextNm must not be blank; the message names the field by Pur_CustomizedText
                ' when set, otherwise by Pur_ColumnNm.
                Do While dRow <= dsGrid.Tables("PurAlign_tb").Rows.Count - 1
                    strPuralign = dsGrid.Tables("PurAlign_tb").Rows(dRow).Item("Pur_TextNm").ToString
                    strColNM = ""
                    If Trim(dsGrid.Tables("PurAlign_tb").Rows(dRow).Item("Pur_CustomizedText").ToString) = "" Then
                        strColNM = dsGrid.Tables("PurAlign_tb").Rows(dRow).Item("Pur_ColumnNm").ToString
                    Else
                        strColNM = dsGrid.Tables("PurAlign_tb").Rows(dRow).Item("Pur_CustomizedText").ToString
                    End If
                    flag = dsGrid.Tables("PurAlign_tb").Rows(dRow).Item("Pur_Compulsary").ToString
                    If flag = "Yes" Then
                        ' An exception here, for example a Pur_TextNm with no matching control, is
                        ' swallowed by the inner Catch, which ends the remaining checks and lets
                        ' saving continue.
                        If isBlank(flwChNo.Controls(strPuralign).Text) = True Then
                            If pnlCust.Height = 28 Then
                                Call lblCustTitle_MouseClick(Me, Nothing)
                            End If
                            frmMessgage.lblMessage.Text = "Please Enter " & strColNM
                            frmMessgage.ShowDialog(Me)

                            flwChNo.Controls(strPuralign).Select()
                            Exit Sub
                        End If
                    End If
                    dRow = dRow + 1
                Loop

                dsGrid.Tables("PurAlign_tb").Rows.Clear()
                dsGrid.Dispose()
                da.Dispose()
            Catch ex As Exception

            End Try


            'check rquired field
            If dgvChallan.Rows.Count = 0 Then
                If pnlCust.Height <> 28 Then
                    Call lblCustTitle_MouseClick(Me, Nothing)
                End If
                frmMessgage.lblMessage.Text = "Please Enter Challan Details"
                frmMessgage.ShowDialog(Me)

                Exit Sub
            End If

            If strChlNo = "" Then
                ' A new challan is also checked by its full stored number lblPoNo, which covers
                ' auto numbering, where the manual duplicate checks above do not run.
                If isNoPresent("Chl_No", "Challan_Details_tb", "Chl_No='" & StrQuoteReplace(Trim(lblPoNo.Text)) & "'") = True Then
                    If pnlCust.Height = 28 Then
                        Call lblCustTitle_MouseClick(Me, Nothing)
                    End If
                    frmMessgage.lblMessage.Text = "Please Enter Different Challan No."
                    frmMessgage.ShowDialog(Me)
                    If pnlParti.Height <> 28 Then
                        Call lblCustTitle_MouseClick(Me, Nothing)
                    End If
                    txtCHNo.Select()
                    Exit Sub
                Else
                End If
            End If
            Dim strCustid As String
            strCustid = ""
            If lblcustID.Text <> "" Then
                ' strCustid stays empty when no Customer_Details_tb row has this ID; either way it
                ' is spliced unquoted into the SQL below.
                If isNoPresent("Customer_ID", "Customer_Details_tb", "Customer_ID=" & lblcustID.Text) = True Then
                    strCustid = lblcustID.Text
                Else
                End If

            Else
                frmMessgage.lblMessage.Text = "Please Select Customer"
                frmMessgage.ShowDialog(Me)
                Exit Sub
            End If


            Dim strOthNo As String
            strOthNo = ""
            Dim strTaxID As String
            strTaxID = ""
            ' Builds a comma list of the existing line IDs held in column 17. With IDs 12 and 15
            ' and a new line between them, the result is "12,15"; new lines have no ID and are
            ' skipped. This list is the keep-set for the line delete below.
            For Vrow = 0 To dgvChallan.Rows.Count - 1
                If dgvChallan.Rows(Vrow).Cells(17).Value <> Nothing Then
                    If strTaxID = "" Then
                        strTaxID = strTaxID & Val(dgvChallan.Rows(Vrow).Cells(17).Value.ToString)
                    Else
                        strTaxID = strTaxID & "," & Val(dgvChallan.Rows(Vrow).Cells(17).Value.ToString)
                    End If
                End If


            Next
            If Microsoft.VisualBasic.Right(strTaxID, 1) = "," Then
                strTaxID = strTaxID.Substring(0, strTaxID.Length - 1)
            End If

            Dim ChlResult As Integer
            ChlResult = 0
            ' The write phase reopens the connection and binds sqlselect to one transaction, so
            ' the header and every line commit or roll back together.
            If CBool(con.State) Then con.Close()
            con.Open()
            tran = con.BeginTransaction()
            sqlselect.Connection = con
            sqlselect.Transaction = tran
            Dim Itemdesc As String = "Order Details"
            If strChlNo = "" Then
                ' strChlNo takes the new number before the insert so that the line inserts and the
                ' later print use it; the error handler clears it again so that a retry still
                ' inserts.
                strChlNo = lblPoNo.Text
                ' Dates are formatted with strSaveAcDtFormat; strCurrDate, the IDs and the amount
                ' are spliced unquoted, while text fields pass through StrQuoteReplace.
                sqlselect.CommandText = "insert into Challan_Details_tb (Chl_No,Customer_ID,Chl_Date,OrderDetails,Req_No,Req_Date,Chl_Tot_Amt,RepId,CreatedBy,CreationDate,InvYear,Chl_Cust1,Chl_Cust2,Chl_Cust3,Chl_Cust4,Chl_Note,Cust_DelAdd,Print_Type) " _
                & "values('" & StrQuoteReplace(strChlNo) & "'," & strCustid & ",'" & Format(dtpChlDate.Value, strSaveAcDtFormat) & "','" & Itemdesc & "','" & StrQuoteReplace(Trim(txtOrdr.Text)) & "','" & Format(dtpOrdrDt.Value, strSaveAcDtFormat) & "'," & Val(txtChlTotAmt.Text) & "," & strChlRepID & "," & strLoginID & "," & strCurrDate & ",'" & strInvYear & "' ,'" & StrQuoteReplace(txtCustm.Text) & "','" & StrQuoteReplace(txtCustm2.Text) & "','" & StrQuoteReplace(txtCustm3.Text) & "','" & StrQuoteReplace(txtCustm4.Text) & "','" & StrQuoteReplace(Trim(txtNote.Text)) & "','" & StrQuoteReplace(Trim(txtDelAdd.Text)) & "','" & strCmpInvType & "')"
            Else
                ' Lines are later matched by strEditChlNo: the typed number under manual
                ' numbering, otherwise the stored number. The header itself is located by strChlNo
                ' and InvYear, and its Chl_No is not rewritten.
                If strChlNoSettin = "manual" Then
                    strEditChlNo = StrQuoteReplace(Trim(txtCHNo.Text))
                Else
                    strEditChlNo = StrQuoteReplace(strChlNo)
                End If

                sqlselect.CommandText = "Update Challan_Details_tb set Customer_ID=" & strCustid & ",Chl_Date='" & Format(dtpChlDate.Value, strSaveAcDtFormat) & "',Req_No='" & StrQuoteReplace(Trim(txtOrdr.Text)) & "',Req_Date='" & Format(dtpOrdrDt.Value, strSaveAcDtFormat) & "',Chl_Tot_Amt=" & Val(txtChlTotAmt.Text) & ",RepId=" & strChlRepID & ",UpdatedBy=" & strLoginID & ",UpdationDate=" & strCurrDate & ",Chl_Cust1= '" & StrQuoteReplace(txtCustm.Text) & "',Chl_Cust2= '" & StrQuoteReplace(txtCustm2.Text) & "',Chl_Cust3= '" & StrQuoteReplace(txtCustm3.Text) & "',Chl_Cust4='" & StrQuoteReplace(txtCustm4.Text) & "',Chl_Note ='" & StrQuoteReplace(Trim(txtNote.Text)) & "',Cust_DelAdd='" & StrQuoteReplace(Trim(txtDelAdd.Text)) & "'  where Chl_No='" & StrQuoteReplace(strChlNo) & "' and InvYear='" & strInvYear & "'"


            End If
            ' Exactly one affected row is required. An update that matches no row, such as one
            ' with a different InvYear, yields 0 and is turned into an exception that rolls
            ' everything back.
            ChlResult = sqlselect.ExecuteNonQuery()
            If ChlResult = 1 Then

                ' On edit, lines whose IDs are not in strTaxID are deleted first; with no IDs
                ' kept, every line of the challan for the year is deleted. Stored IDs 12, 13 and
                ' 15 with keep-set "12,15" remove 13.
                If strEditChlNo <> "" Then
                    If strTaxID <> "" Then
                        sqlselect.CommandText = "delete from Challan_Oth_Details where Chl_No='" & strEditChlNo & "' and  Chl_Oth_ID not in (" & strTaxID & ") and InvYear='" & strInvYear & "'"
                    Else
                        sqlselect.CommandText = "delete from Challan_Oth_Details where Chl_No='" & strEditChlNo & "' and  InvYear='" & strInvYear & "'"
                    End If

                    sqlselect.ExecuteNonQuery()
                End If

                For Vrow = 0 To dgvChallan.Rows.Count - 1
                    strOthNo = ""
                    If dgvChallan.Rows(Vrow).Cells(16).Value.ToString = "" Then
                    Else
                        strOthNo = dgvChallan.Rows(Vrow).Cells(16).Value.ToString
                    End If
                    ' A line without an ID in column 17 is inserted with Chl_Flag 'False' and
                    ' Ord_OtherNo 'NA'. A line with an ID updates its row, keyed by Chl_No,
                    ' Chl_Oth_ID and InvYear, and there Ord_OtherNo comes from column 1. Column 20
                    ' supplies Prod_Id and column 24 supplies Item_Code in both cases.
                    If dgvChallan.Rows(Vrow).Cells(17).Value = Nothing Then
                        sqlselect.CommandText = "Insert into Challan_Oth_Details (Chl_No,Prod_Id,Qty,Unit_Id,Per,Rate,Ass_Value,Chl_Wdth,Chl_Height,Chl_Depth,Chl_Length,Chl_Cust1,Chl_Cust2,Chl_Cust3,Chl_Cust4,Chl_Cust5,InvYear,Chl_Flag,Ord_OtherNo,Item_Code) values('" & StrQuoteReplace(strChlNo) & "'," & Val(dgvChallan.Rows.Item(Vrow).Cells(20).Value) & "," & Val(dgvChallan.Rows(Vrow).Cells(2).Value.ToString) & "," & Val(dgvChallan.Rows(Vrow).Cells(16).Value.ToString) & "," & Val(dgvChallan.Rows(Vrow).Cells(4).Value.ToString) & "," & Val(dgvChallan.Rows(Vrow).Cells(5).Value.ToString) & "," & Val(dgvChallan.Rows(Vrow).Cells(6).Value.ToString) & ",'" & StrQuoteReplace(dgvChallan.Rows(Vrow).Cells(7).Value.ToString) & "','" & StrQuoteReplace(dgvChallan.Rows(Vrow).Cells(8).Value.ToString) & "','" & StrQuoteReplace(dgvChallan.Rows(Vrow).Cells(9).Value.ToString) & "','" & StrQuoteReplace(dgvChallan.Rows(Vrow).Cells(10).Value.ToString) & "','" & StrQuoteReplace(dgvChallan.Rows(Vrow).Cells(11).Value.ToString) & "','" & StrQuoteReplace(dgvChallan.Rows(Vrow).Cells(12).Value.ToString) & "','" & StrQuoteReplace(dgvChallan.Rows(Vrow).Cells(13).Value.ToString) & "','" & StrQuoteReplace(dgvChallan.Rows(Vrow).Cells(14).Value.ToString) & "','" & StrQuoteReplace(dgvChallan.Rows(Vrow).Cells(15).Value.ToString) & "','" & strInvYear & "','False','NA','" & StrQuoteReplace(dgvChallan.Rows(Vrow).Cells(24).Value) & "')"

                    Else

                        sqlselect.CommandText = "Update Challan_Oth_Details  set Prod_Id=" & Val(dgvChallan.Rows.Item(Vrow).Cells(20).Value) & ",Qty=" & Val(dgvChallan.Rows(Vrow).Cells(2).Value.ToString) & ",Unit_Id=" & Val(dgvChallan.Rows(Vrow).Cells(16).Value.ToString) & ",Per=" & Val(dgvChallan.Rows(Vrow).Cells(4).Value.ToString) & ",Rate=" & Val(dgvChallan.Rows(Vrow).Cells(5).Value.ToString) & ",Ass_Value=" & Val(dgvChallan.Rows(Vrow).Cells(6).Value.ToString) & ",Chl_Wdth='" & StrQuoteReplace(dgvChallan.Rows(Vrow).Cells(7).Value.ToString) & "',Chl_Height='" & StrQuoteReplace(dgvChallan.Rows(Vrow).Cells(8).Value.ToString) & "',Chl_Depth='" & StrQuoteReplace(dgvChallan.Rows(Vrow).Cells(9).Value.ToString) & "',Chl_Length='" & StrQuoteReplace(dgvChallan.Rows(Vrow).Cells(10).Value.ToString) & "',Chl_Cust1='" & StrQuoteReplace(dgvChallan.Rows(Vrow).Cells(11).Value.ToString) & "',Chl_Cust2='" & StrQuoteReplace(dgvChallan.Rows(Vrow).Cells(12).Value.ToString) & "',Chl_Cust3='" & StrQuoteReplace(dgvChallan.Rows(Vrow).Cells(13).Value.ToString) & "',Chl_Cust4='" & StrQuoteReplace(dgvChallan.Rows(Vrow).Cells(14).Value.ToString) & "',Chl_Cust5='" & StrQuoteReplace(dgvChallan.Rows(Vrow).Cells(15).Value.ToString) & "',Ord_OtherNo='" & StrQuoteReplace(dgvChallan.Rows(Vrow).Cells(1).Value.ToString) & "',Item_Code='" & StrQuoteReplace(dgvChallan.Rows(Vrow).Cells(24).Value) & "' where Chl_No='" & StrQuoteReplace(strChlNo) & "' and Chl_Oth_ID=" & Val(dgvChallan.Rows(Vrow).Cells(17).Value.ToString) & " and InvYear='" & strInvYear & "'"
                    End If

                    sqlselect.ExecuteNonQuery()
                Next
                ' Commit happens only after every line command has succeeded; any exception before
                ' this point reaches the rollback below.
                tran.Commit()
            Else
                Throw New Exception("Challan " & strChlNo & " not found")
            End If

            frmDone.ShowDialog(Me)
        Catch ex As Exception
            ' Rolls back only if the transaction was started. For a new challan, strChlNo is reset
            ' to empty, undoing the assignment made before the insert, so the next attempt inserts
            ' again.
            If tran IsNot Nothing Then tran.Rollback()
            MsgBox("Error in save :  " & ex.Message.ToString)
            If strEditChlNo = "" Then
                strChlNo = ""
            End If

            Exit Sub
        End Try


        ' Printing runs only after a successful commit. It drives rptChallans by calling
        ' btnPrint_Click directly, with strPrintDefault False and strPrintFrom "chl", and any
        ' print error is ignored.
        If print = "Print" Then
            Try
                picLoading.Visible = True
                rptChallans.strPrintDefault = False
                rptChallans.strPrintFrom = "chl"
                rptChallans.strChlNo = strChlNo
                rptChallans.strPrintType = strCmpInvType
                rptChallans.strExport = ""
                rptChallans.strNameOfRpt = ""
                rptChallans.btnPrint_Click(Nothing, Nothing)
                picLoading.Visible = False
            Catch ex As Exception

            End Try
        End If
        ' When opened from the challan list, the list's search box is cleared and the list
        ' re-queried so the saved challan appears; the main form's count and search are refreshed
        ' in every case.
        If strFrom = "ChlList" Then
            frmChallanList.txtSearch.Text = ""
            Call frmChallanList.search()
        End If
        frmNewMain.TotalCount()
        frmNewMain.search()

        ' clearData and newChlNO run before closing, so the form is reset and a fresh number is
        ' prepared for its next showing.
        Call clearData()
        Call newChlNO()
        Me.Close()

    End Sub
End Class
