' Builds the configurable extra-field area of the GRN form and loads an existing GRN for editing.
' loadOthControls reads layout rows for the report id in strGRNRptId and moves each label and
' input pair out of the holding panel flwDefOthrCont into flwOthCtrl or flwInvNo, setting its
' size, text, tab order, visibility and key validation. refreshData runs only when strGRNNo is
' set: it switches strMode to "Edit", fills the header from the GRN joined with its supplier, then
' fills dgvPurOrd with line items and dgvOrdOth with item codes. Both methods share the form-level
' connection con and command sqlselect, opening and closing con themselves. refreshData overwrites
' strGRNRptId from the loaded record, so the order in which the two run decides which layout
' loadOthControls applies.
Imports System.Data.OleDb
Partial Public Class frmGRNDetails
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtPurTaxAmt2 As System.Windows.Forms.TextBox
    Friend WithEvents txtPurTaxNM3 As System.Windows.Forms.ComboBox
    Friend WithEvents txtPurTaxPer3 As System.Windows.Forms.ComboBox
    Friend WithEvents txtPurTaxAmt3 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Grid of product id, item code and serial code rows; refreshData adds one row per
    ''' ItemCode_Details record whose SrCode starts with the GRN number.
    ''' </summary>
    Friend WithEvents dgvOrdOth As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Holds the PO number; refreshData sets it from the record before using its text to total the
    ''' ordered quantity of each line item.
    ''' </summary>
    Friend WithEvents txtPO As System.Windows.Forms.ComboBox

#Region "Loading Others Controls"
    ''' <summary>
    ''' Expects flwDefOthrCont to hold a control named by each GRN_TextNm value and a matching
    ''' label. A missing control or a bad number in a width column raises an exception that the
    ''' outer catch swallows, so the remaining rows are not laid out and no message appears.
    ''' </summary>
    Private Sub loadOthControls()
        Dim intUDCIDCnt, intCnt As Integer
        Dim blnOth As Boolean
        Dim strX As String
        Dim intX As Integer
        Dim intMaxLen As Integer
        Dim strMaxLbl As String

        ' flwInvNo starts with zero height and grows by 23 pixels for each visible row moved into
        ' it, so its height fits exactly the fields it shows.
        flwInvNo.Size = New Size(369, 0)

        Dim sqlGetInfo As New OleDbDataAdapter
        Dim dstGetInfo As New DataSet

        blnOth = False

        Dim lblNM As String, ctrlLeft As String
        Dim strLblNm As String
        Dim strLbl As String
        Dim strForm As String
        Dim lblHt As String

        intX = 0
        intMaxLen = 0
        strMaxLbl = ""
        intCnt = 0
        strX = ""

        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            sqlselect.Connection = con
            ' GRN_Set_Id order decides both the tab order and which panel a row lands in, because
            ' the split at txtRndof depends on which rows come before it.
            sqlselect.CommandText = "select * from GRN_AlignCumFormulaSetting_tb where RepId=" & strGRNRptId & "  order by GRN_Set_Id"
            sqlGetInfo.SelectCommand = sqlselect
            sqlGetInfo.Fill(dstGetInfo, "GRNFormulaDn")
            intUDCIDCnt = 0
            intCnt = 0

            For intCnt = 0 To dstGetInfo.Tables(0).Rows.Count - 1
                strX = ""
                strX = dstGetInfo.Tables(0).Rows(intCnt)("GRN_TextNm").ToString.Trim
                ' Label name comes from the input name with its first three characters swapped for
                ' "lbl", e.g. "txtRndof" gives "lblRndof" and "txtPurOth" gives "lblPurOth".
                strLblNm = strX.Substring(3).Insert(0, "lbl")
                ' lblHt holds the input width and ctrlLeft holds the label width; both are strings
                ' converted to integers when they are assigned to Width.
                lblHt = dstGetInfo.Tables(0).Rows(intCnt)("GRN_TextWidth")
                ctrlLeft = dstGetInfo.Tables(0).Rows(intCnt)("GRN_lblWidth")
                lblNM = dstGetInfo.Tables(0).Rows(intCnt)("GRN_TextNm").ToString
                strForm = dstGetInfo.Tables(0).Rows(intCnt)("GRN_HiddenFormula").ToString
                strLbl = ""
                ' The label shows the customized text when one is set, and the column name
                ' otherwise.
                If dstGetInfo.Tables(0).Rows(intCnt)("GRN_CustomizedText").ToString = "" Then
                    strLbl = dstGetInfo.Tables(0).Rows(intCnt)("GRN_ColumnNm")
                Else
                    strLbl = dstGetInfo.Tables(0).Rows(intCnt)("GRN_CustomizedText")
                End If
                Dim chkBox As New CheckBox
                ' Rows that have a real formula get a hidden checkbox in flwOthCtrl named "chk"
                ' plus the row index, which carries the formula text on the form.
                If strForm = "No Formula" Or strForm = "" Then
                Else
                    chkBox.Name = "chk" & intCnt
                    chkBox.TabIndex = intUDCIDCnt
                    chkBox.Text = strForm
                    chkBox.Visible = False
                    Me.flwOthCtrl.Controls.Add(chkBox)
                End If
                ' The control type is matched by its type name, and only text and combo boxes get
                ' a MaxLength from GRN_CharWidth.
                If flwDefOthrCont.Controls(strX).GetType().ToString().Contains("TextBox") Then
                    Dim txtbx As TextBox = DirectCast(flwDefOthrCont.Controls(strX), TextBox)
                    txtbx.MaxLength = CInt(dstGetInfo.Tables(0).Rows(intCnt)("GRN_CharWidth").ToString())
                ElseIf flwDefOthrCont.Controls(strX).GetType().ToString().Contains("ComboBox") Then
                    Dim cmbx As ComboBox = DirectCast(flwDefOthrCont.Controls(strX), ComboBox)
                    cmbx.MaxLength = CInt(dstGetInfo.Tables(0).Rows(intCnt)("GRN_CharWidth").ToString())
                End If

                ' Two fields get starting values: the other-charge name shows its own label text,
                ' and its amount starts at "0".
                If strX = "txtPurOth" Then
                    flwDefOthrCont.Controls(strX).Text = strLbl
                ElseIf strX = "txtPurOthAmt" Then
                    flwDefOthrCont.Controls(strX).Text = "0"
                End If

                flwDefOthrCont.Controls(strLblNm).AutoSize = False
                flwDefOthrCont.Controls(strLblNm).Width = ctrlLeft

                flwDefOthrCont.Controls(strX).Width = lblHt

                flwDefOthrCont.Controls(strX).ForeColor = ColorTranslator.FromHtml("114, 115, 118")
                flwDefOthrCont.Controls(strLblNm).Text = strLbl
                flwDefOthrCont.Controls(strLblNm).TabIndex = intUDCIDCnt
                ' Rows up to and including txtRndof go to flwOthCtrl; once txtRndof is seen,
                ' blnOth stays True and every later row goes to flwInvNo. E.g. rows A, txtRndof, B
                ' put A and txtRndof in flwOthCtrl and B in flwInvNo.
                If strX = "txtRndof" Then
                    intUDCIDCnt = intUDCIDCnt + 1
                    flwDefOthrCont.Controls(strX).TabIndex = intUDCIDCnt
                    ' Adding a control to another container takes it out of flwDefOthrCont,
                    ' because a WinForms control has only one parent.
                    flwOthCtrl.Controls.Add(flwDefOthrCont.Controls(strLblNm))
                    flwOthCtrl.Controls.Add(flwDefOthrCont.Controls(strX))

                    flwOthCtrl.Controls(strX).Visible = dstGetInfo.Tables(0).Rows(intCnt)("GRN_Visible")
                    flwOthCtrl.Controls(strLblNm).Visible = dstGetInfo.Tables(0).Rows(intCnt)("GRN_lblVisible")
                    blnOth = True
                Else
                    If blnOth = True Then
                        intUDCIDCnt = intUDCIDCnt + 1
                        flwDefOthrCont.Controls(strX).TabIndex = intUDCIDCnt
                        flwInvNo.Controls.Add(flwDefOthrCont.Controls(strLblNm))
                        flwInvNo.Controls.Add(flwDefOthrCont.Controls(strX))
                        ' Only rows marked visible make flwInvNo taller and compete for the
                        ' longest label text; strMaxLbl keeps the name of that label.
                        If dstGetInfo.Tables(0).Rows(intCnt)("GRN_Visible").ToString = "True" Then
                            intX = strLbl.Length
                            flwInvNo.Size = New Size(369, 23 + flwInvNo.Height)
                            If intX > intMaxLen Then
                                intMaxLen = intX
                                strMaxLbl = strLblNm
                            ElseIf intMaxLen > intX Then

                            End If
                        End If
                        ' The "True" or "False" text converts to Boolean when assigned to Visible.
                        flwInvNo.Controls(strX).Visible = dstGetInfo.Tables(0).Rows(intCnt)("GRN_Visible").ToString
                        flwInvNo.Controls(strLblNm).Visible = dstGetInfo.Tables(0).Rows(intCnt)("GRN_lblVisible").ToString
                    Else
                        intUDCIDCnt = intUDCIDCnt + 1
                        flwDefOthrCont.Controls(strX).TabIndex = intUDCIDCnt
                        flwOthCtrl.Controls.Add(flwDefOthrCont.Controls(strLblNm))
                        flwOthCtrl.Controls.Add(flwDefOthrCont.Controls(strX))
                        flwOthCtrl.Controls(strX).Visible = dstGetInfo.Tables(0).Rows(intCnt)("GRN_Visible")
                        flwOthCtrl.Controls(strLblNm).Visible = dstGetInfo.Tables(0).Rows(intCnt)("GRN_lblVisible")
                    End If
                End If
                ' Tab indexes step by two per row: the label takes n, the input n+1, and the next
                ' row starts at n+2 (label 0, input 1, label 2, input 3).
                intUDCIDCnt = intUDCIDCnt + 1
                ' The handler goes first to the control in flwOthCtrl. If the control sits in
                ' flwInvNo, the lookup by name returns Nothing, AddHandler throws, and the catch
                ' attaches the handler to the flwInvNo copy instead.
                If dstGetInfo.Tables(0).Rows(intCnt)("GRN_DataType").ToString = "Alpha Numeric" Then
                    Try
                        AddHandler flwOthCtrl.Controls(strX).KeyPress, AddressOf Validation.txtValidationAlpha_KeyPress
                    Catch ex1 As Exception
                        AddHandler flwInvNo.Controls(strX).KeyPress, AddressOf Validation.txtValidationAlpha_KeyPress
                    End Try
                ElseIf dstGetInfo.Tables(0).Rows(intCnt)("GRN_DataType").ToString = "Numeric" Then
                    Try
                        AddHandler flwOthCtrl.Controls(strX).KeyPress, AddressOf Validation.txtValidationNum_KeyPress
                    Catch ex2 As Exception
                        AddHandler flwInvNo.Controls(strX).KeyPress, AddressOf Validation.txtValidationNum_KeyPress
                    End Try
                End If
            Next

            dstGetInfo.Tables(0).Rows.Clear()
            con.Close()
            ' Removes any controls still in the holding panel, i.e. those that no layout row moved
            ' out.
            flwDefOthrCont.Controls.Clear()

            Dim Rst_TabCit As Integer
            ' Renumbers tab order inside flwInvNo by position in its control collection, replacing
            ' the indexes set in the loop.
            For Rst_TabCit = 0 To flwInvNo.Controls.Count - 1

                flwInvNo.Controls(Rst_TabCit).TabIndex = Rst_TabCit
            Next

            Dim intCnt4 As Integer
            ' Gives every label in flwInvNo except the date labels the width of strMaxLbl. That
            ' width is the label's configured GRN_lblWidth, not a measured text width. If no
            ' visible row set strMaxLbl, the lookup by "" returns Nothing and the pass ends in the
            ' catch.
            For intCnt4 = 0 To flwInvNo.Controls.Count - 1

                If flwInvNo.Controls(intCnt4).GetType().ToString().Contains("Label") Then
                    If flwInvNo.Controls(intCnt4).Text.Contains("Dt. :") Then
                    Else
                        flwInvNo.Controls(intCnt4).Size = New Point(flwInvNo.Controls(strMaxLbl).Width, flwInvNo.Controls(intCnt4).Height)
                    End If
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Looks up the id of the chosen unit by its name; quotes in the name are escaped first.
    ''' </summary>
    Private Sub cmbUnit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbUnit.SelectedIndexChanged
        txtUnitId.Text = GetValuefromID("Unit_Id", "Unit_Dtls", "Unit_Name='" & SqlLiteralText(Trim(cmbUnit.Text)) & "'")
    End Sub
    ''' <summary>
    ''' Doubles single quotes so the value can sit inside a quoted SQL literal, e.g. "5' pipe"
    ''' becomes "5'' pipe"; Nothing becomes an empty string.
    ''' </summary>
    Private Shared Function SqlLiteralText(ByVal value As String) As String
        Return If(value, "").Replace("'", "''")
    End Function
    Private Sub refreshData()
        cmbCustNM.Enabled = True
        If strGRNNo <> "" Then
            strMode = "Edit"
            Dim strUpFlg As String = ""
            Try
                Dim splt As String = ""
                Dim sqlGetInfo As New OleDbDataAdapter
                Dim dstInfo As New DataSet
                Dim sqlcmdAddNew As New OleDbCommand
                If con.State <> ConnectionState.Closed Then con.Close()
                con.Open()
                sqlselect.Connection = con
                sqlcmdAddNew.Connection = con
                ' sqlselect is shared with other queries, so its parameters are cleared first.
                ' OleDb binds "?" by position, so the AddWithValue order must match the
                ' placeholder order.
                sqlselect.Parameters.Clear()
                sqlselect.CommandText = "Select * from GRN_Details_tb i , Supplier_Details_tb c " & _
                    "Where i.Supplier_Id=c.Supplier_Id and GRN_No =? and InvYear=?"
                sqlselect.Parameters.AddWithValue("@GRN_No", strGRNNo)
                sqlselect.Parameters.AddWithValue("@InvYear", If(strInvYear, ""))
                sqlGetInfo.SelectCommand = sqlselect
                sqlGetInfo.Fill(dstInfo, "GRN_Tb")

                ' Rows(0) throws when no GRN matches the number and year, and the catch below
                ' shows the message instead of filling the form.
                txtGRN.Text = dstInfo.Tables("GRN_Tb").Rows(0)("GRN_No")
                strPrePONo = dstInfo.Tables("GRN_Tb").Rows(0)("PO_No")
                cmbCustNM.Text = dstInfo.Tables("GRN_Tb").Rows(0)("Supplier_Name")
                If strUpFlg <> "" Then
                    cmbCustNM.Enabled = False
                End If
                dtpDateDt.Value = CDate(dstInfo.Tables("GRN_Tb").Rows(0)("GRN_Date")).Date
                splt = dstInfo.Tables("GRN_Tb").Rows(0)("c.Supplier_Id")

                ' Replaces the form-wide report id with the one stored on this GRN, so a later
                ' layout pass uses the layout the GRN was saved with.
                strGRNRptId = dstInfo.Tables("GRN_Tb").Rows(0)("RepId")
                Dim strAlphUpFlg As String
                strAlphUpFlg = "True"
                If strAlphUpFlg <> "True" Then
                    Dim Strspt() As String = strGRNNo.ToString.Split("-")
                    txtGRN.Text = Strspt(1)
                Else
                    txtGRN.Text = strGRNNo
                End If
                ' The GRN number is the record key in edit mode, so it is locked.
                txtGRN.Enabled = False

                txtPO.Text = dstInfo.Tables("GRN_Tb").Rows(0)("PO_No")

                txtPurTotAmt.Text = dstInfo.Tables("GRN_Tb").Rows(0)("PO_Tot_Amt").ToString
                txtOrdr.Text = dstInfo.Tables("GRN_Tb").Rows(0)("Bill_No").ToString

                dtpOrdrDt.Text = dstInfo.Tables("GRN_Tb").Rows(0)("Bill_Date")

                cmbDelType.Text = dstInfo.Tables("GRN_Tb").Rows(0)("DeliveryType").ToString
                txtPurDisPer.Text = dstInfo.Tables("GRN_Tb").Rows(0)("Dis_Per").ToString
                txtIPurDisAmt.Text = dstInfo.Tables("GRN_Tb").Rows(0)("Dis_Amt").ToString
                txtPurPkg.Text = dstInfo.Tables("GRN_Tb").Rows(0)("P_F_Charg").ToString
                txtSub.Text = dstInfo.Tables("GRN_Tb").Rows(0)("Sub_Total").ToString


                txtPurTaxNm1.Text = dstInfo.Tables("GRN_Tb").Rows(0)("Tax_Name1").ToString
                txtPurTaxPer1.Text = dstInfo.Tables("GRN_Tb").Rows(0)("Tax_Per1").ToString
                txtPurTaxAmt1.Text = dstInfo.Tables("GRN_Tb").Rows(0)("Tax_Amt1").ToString

                txtPurTaxNM3.Text = dstInfo.Tables("GRN_Tb").Rows(0)("Tax_Name3").ToString
                txtPurTaxPer3.Text = dstInfo.Tables("GRN_Tb").Rows(0)("Tax_Per3").ToString
                txtPurTaxAmt3.Text = dstInfo.Tables("GRN_Tb").Rows(0)("Tax_Amt3").ToString

                txtPurTaxNM2.Text = dstInfo.Tables("GRN_Tb").Rows(0)("Tax_Name2").ToString
                txtPurTaxPer2.Text = dstInfo.Tables("GRN_Tb").Rows(0)("Tax_Per2").ToString
                txtPurTaxAmt2.Text = dstInfo.Tables("GRN_Tb").Rows(0)("Tax_Amt2").ToString

                txtPurOth.Text = dstInfo.Tables("GRN_Tb").Rows(0)("Other_ChrNm")
                txtPurOthAmt.Text = dstInfo.Tables("GRN_Tb").Rows(0)("Other_Amt")

                txtPurGrdTot.Text = dstInfo.Tables("GRN_Tb").Rows(0)("Grd_Amt")
                txtRndof.Text = dstInfo.Tables("GRN_Tb").Rows(0)("Round_Off")
                txtNote.Text = dstInfo.Tables("GRN_Tb").Rows(0)("GRN_Note").ToString
                txtCustm.Text = dstInfo.Tables("GRN_Tb").Rows(0)("GRN_Cust1").ToString
                txtCustm2.Text = dstInfo.Tables("GRN_Tb").Rows(0)("GRN_Cust2").ToString
                txtCustm3.Text = dstInfo.Tables("GRN_Tb").Rows(0)("GRN_Cust3").ToString
                txtCustm4.Text = dstInfo.Tables("GRN_Tb").Rows(0)("GRN_Cust4").ToString

                ' Dropping the tables lets the same DataSet take the line-item query next.
                dstInfo.Tables.Clear()

                sqlselect.Parameters.Clear()
                sqlselect.CommandText = "Select * from GRN_Oth_Details Where GRN_No =?  and InvYear=? "
                sqlselect.Parameters.AddWithValue("@GRN_No", strGRNNo)
                sqlselect.Parameters.AddWithValue("@InvYear", If(strInvYear, ""))
                sqlGetInfo.SelectCommand = sqlselect
                sqlGetInfo.Fill(dstInfo, "GRN_Oth_Details")

                Dim sqlProGetInfo As New OleDbDataAdapter
                Dim dstprodInfo As New DataSet
                Dim strProdName, strProdUnit As String
                Dim strOrdOth As String
                Dim strProdsize, strDes As String, dblGtyPurch As Double, dblGtyPO As Double
                Dim dblDiff As Double
                strProdName = ""
                strProdUnit = ""
                strDes = ""
                strProdsize = ""
                strOrdOth = ""
                dblGtyPurch = 0.0
                dblGtyPO = 0.0
                dblDiff = 0.0
                For var = 0 To dstInfo.Tables("GRN_Oth_Details").Rows.Count - 1
                    strDes = ""
                    strProdUnit = ""
                    strOrdOth = ""
                    strProdName = ""
                    strProdsize = ""
                    dblDiff = 0.0
                    Try
                        ' Remaining quantity is the quantity of this product on the PO minus its
                        ' quantity on all other GRNs, e.g. PO 100 minus 60 already received gives
                        ' 40 in the last grid column. Val turns a non-numeric lookup result into
                        ' 0.
                        dblGtyPurch = Val(GetValuefromID("sum(Qty)", "GRN_Oth_Details", "GRN_No<>'" & SqlLiteralText(strGRNNo) & "' and Prod_Id=" & Val(dstInfo.Tables("GRN_Oth_Details").Rows(var)("Prod_Id"))))
                        dblGtyPO = Val(GetValuefromID("sum(Qty)", "PO_Oth_Details", " Prod_Id=" & Val(dstInfo.Tables("GRN_Oth_Details").Rows(var)("Prod_Id")) & " and PO_No='" & SqlLiteralText(txtPO.Text) & "'"))
                        dblDiff = dblGtyPO - dblGtyPurch
                        ' Product details come through a second command on the same open
                        ' connection.
                        sqlcmdAddNew.CommandText = "Select * from Product_Details_tb where Prod_Id=" & Val(dstInfo.Tables("GRN_Oth_Details").Rows(var)("Prod_Id")) & ""
                        sqlProGetInfo.SelectCommand = sqlcmdAddNew
                        sqlProGetInfo.Fill(dstprodInfo, "P")
                        strProdName = dstprodInfo.Tables(0).Rows(0)("Product_Name").ToString
                        strDes = dstprodInfo.Tables(0).Rows(0)("Product_Name").ToString
                        ' The description joins name, description, type and location with ", ".
                        strDes = strDes & ", " & dstprodInfo.Tables(0).Rows(0)("Product_Description").ToString
                        strDes = strDes & ", " & dstprodInfo.Tables(0).Rows(0)("Prod_Type").ToString
                        strDes = strDes & ", " & dstprodInfo.Tables(0).Rows(0)("Prod_Location").ToString
                        ' The size text joins the size parts with " X ", skipping "" or "NA".
                        ' Parts 2 and 3 are only added after part 1, e.g. 10, NA, 5 gives "10 X
                        ' 5", while NA, 4, 5 gives "".
                        If dstprodInfo.Tables(0).Rows(0)("Product_size1").ToString = "" Or dstprodInfo.Tables(0).Rows(0)("Product_size1").ToString = "NA" Then
                        Else
                            strProdsize = dstprodInfo.Tables(0).Rows(0)("Product_size1").ToString

                        End If
                        If dstprodInfo.Tables(0).Rows(0)("Product_size2").ToString = "" Or dstprodInfo.Tables(0).Rows(0)("Product_size2").ToString = "NA" Then
                        Else
                            If strProdsize = "" Then
                            Else
                                strProdsize = strProdsize & " X " & dstprodInfo.Tables(0).Rows(0)("Product_size2").ToString
                            End If
                        End If
                        If dstprodInfo.Tables(0).Rows(0)("Product_size3").ToString = "" Or dstprodInfo.Tables(0).Rows(0)("Product_size3").ToString = "NA" Then
                        Else
                            If strProdsize = "" Then
                            Else
                                strProdsize = strProdsize & " X " & dstprodInfo.Tables(0).Rows(0)("Product_size3").ToString
                            End If
                        End If
                        dstprodInfo.Tables.Clear()
                        dstprodInfo.Dispose()
                        sqlProGetInfo.Dispose()
                    Catch ex As Exception

                    End Try

                    ' This lookup is outside the inner try, so a failure here goes to the outer
                    ' catch and stops loading the rest of the lines.
                    strProdUnit = GetValuefromID("Unit_Name", "Unit_Dtls", "Unit_Id=" & dstInfo.Tables("GRN_Oth_Details").Rows(var)("Unit_Id"))
                    If strOrdOth = "" Then
                        strOrdOth = "Y"
                    Else
                        strOrdOth = "N"
                    End If
                    ' Values are passed by position, so their order must match the column order of
                    ' dgvPurOrd. Ord_OtherNo fills two columns, and the last columns are Prod_Id,
                    ' size, flag and remaining quantity.
                    dgvPurOrd.Rows.Add(Trim(strProdName), strDes, dstInfo.Tables("GRN_Oth_Details").Rows(var)("Qty"), strProdUnit, dstInfo.Tables("GRN_Oth_Details").Rows(var)("Per"), dstInfo.Tables("GRN_Oth_Details").Rows(var)("Rate").ToString, dstInfo.Tables("GRN_Oth_Details").Rows(var)("Dis_Per").ToString, dstInfo.Tables("GRN_Oth_Details").Rows(var)("Dis_Amt").ToString, dstInfo.Tables("GRN_Oth_Details").Rows(var)("P_F_Charg").ToString, dstInfo.Tables("GRN_Oth_Details").Rows(var)("Ass_Value").ToString, dstInfo.Tables("GRN_Oth_Details").Rows(var)("Tax_Name1").ToString, dstInfo.Tables("GRN_Oth_Details").Rows(var)("Tax_Per1").ToString, dstInfo.Tables("GRN_Oth_Details").Rows(var)("Tax_Amt1").ToString, dstInfo.Tables("GRN_Oth_Details").Rows(var)("Tax_Name2").ToString, dstInfo.Tables("GRN_Oth_Details").Rows(var)("Tax_Per2").ToString, dstInfo.Tables("GRN_Oth_Details").Rows(var)("Tax_Amt2").ToString, dstInfo.Tables("GRN_Oth_Details").Rows(var)("Tax_Name3").ToString, dstInfo.Tables("GRN_Oth_Details").Rows(var)("Tax_Per3").ToString, dstInfo.Tables("GRN_Oth_Details").Rows(var)("Tax_Amt3").ToString, dstInfo.Tables("GRN_Oth_Details").Rows(var)("Other_ChrNm").ToString, dstInfo.Tables("GRN_Oth_Details").Rows(var)("Other_Amt").ToString, dstInfo.Tables("GRN_Oth_Details").Rows(var)("GRN_Amt").ToString, dstInfo.Tables("GRN_Oth_Details").Rows(var)("GRN_Wdth").ToString, dstInfo.Tables("GRN_Oth_Details").Rows(var)("GRN_Height").ToString, dstInfo.Tables("GRN_Oth_Details").Rows(var)("GRN_Depth").ToString, dstInfo.Tables("GRN_Oth_Details").Rows(var)("GRN_Length").ToString, dstInfo.Tables("GRN_Oth_Details").Rows(var)("GRN_Cust1").ToString, dstInfo.Tables("GRN_Oth_Details").Rows(var)("GRN_Cust2").ToString, dstInfo.Tables("GRN_Oth_Details").Rows(var)("GRN_Cust3").ToString, dstInfo.Tables("GRN_Oth_Details").Rows(var)("GRN_Cust4").ToString, dstInfo.Tables("GRN_Oth_Details").Rows(var)("GRN_Cust5").ToString, dstInfo.Tables("GRN_Oth_Details").Rows(var)("Unit_Id"), dstInfo.Tables("GRN_Oth_Details").Rows(var)("GRN_Oth_ID"), "", dstInfo.Tables("GRN_Oth_Details").Rows(var)("Ord_OtherNo").ToString, Val(dstInfo.Tables("GRN_Oth_Details").Rows(var)("Prod_Id")), strProdsize, dstInfo.Tables("GRN_Oth_Details").Rows(var)("Ord_OtherNo").ToString, strOrdOth, dblDiff)
                Next var
                dstInfo.Tables("GRN_Oth_Details").Rows.Clear()
                sqlselect.Parameters.Clear()
                ' Matches item codes whose SrCode is the GRN number followed by "/", e.g. GRN
                ' "G12" matches "G12/1" but not "G123/1".
                sqlselect.CommandText = "Select * from ItemCode_Details Where SrCode Like ? "
                sqlselect.Parameters.AddWithValue("@SrCode", strGRNNo & "/%")
                sqlGetInfo.SelectCommand = sqlselect
                sqlGetInfo.Fill(dstInfo, "GRN_OrdOth_Details")
                sqlselect.Parameters.Clear()
                For var = 0 To dstInfo.Tables("GRN_OrdOth_Details").Rows.Count - 1
                    dgvOrdOth.Rows.Add(dstInfo.Tables("GRN_OrdOth_Details").Rows(var)("Prod_Id").ToString, dstInfo.Tables("GRN_OrdOth_Details").Rows(var)("ItemCode").ToString, dstInfo.Tables("GRN_OrdOth_Details").Rows(var)("SrCode").ToString)
                Next
                dstInfo.Tables("GRN_OrdOth_Details").Rows.Clear()
                dstInfo.Dispose()
                sqlGetInfo.Dispose()
                con.Close()

            Catch ex As Exception
                ' Clears the shared command's parameters so values from the failed query do not
                ' carry into its next use.
                If sqlselect IsNot Nothing Then sqlselect.Parameters.Clear()
                MessageBox.Show(ex.Message)
            End Try

        End If
    End Sub
End Class
