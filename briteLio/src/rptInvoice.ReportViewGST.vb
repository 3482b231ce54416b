' Builds a GST tax invoice in the Crystal Reports document held in rpt and then exports, previews
' or prints it. Item rows from Inv_Oth_Details become rows of an in-memory DataTable bound as the
' report's data source. Invoice header, customer, tax-summary and company values are pushed in as
' report parameters. Text for Label columns and for other report objects comes from formula
' strings in Report_Concat_Details_tb, parsed token by token. In the multi-copy print path,
' control jumps back to the Loopgst label and rebuilds the whole report once for each requested
' copy caption.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.IO
Imports System.Data.OleDb
Partial Public Class rptInvoice
    Inherits System.Windows.Forms.Form

#Region "Tax Invoice GST"
    ''' <summary>
    ''' Expects the invoice number in strInvNo and the report object in rpt. The Loopgst label
    ''' splits the method in two: setup above it runs once, and everything below it is rebuilt on
    ''' each pass. The image reads come before the main Try, so a failure there, including a missing
    ''' NoPics.png, is not caught in this method.
    ''' </summary>
    Friend Sub reportViewGST()
        Dim arrTmpMultiPrn() As String = Nothing, arrFnlMultiPrn() As String = Nothing
        Dim prtNm As String = ""
        Dim tmpMulti As String = ""
        ' strClsValue holds a copy count, a '#', then comma-separated copy names;
        ' "2#Original,Duplicate" gives count 2 and the names Original and Duplicate. An empty
        ' value means no selection, and the caption then stays as strPrintCopy already holds it.
        tmpMulti = frmCopyPrint.strClsValue.ToString
        If tmpMulti = "" Then
        Else
            arrTmpMultiPrn = tmpMulti.Split(New Char() {"#"c})
            ' Only the part after the first '#' is split into names; the count stays as text in
            ' element 0 and is read with Val where it is needed.
            arrFnlMultiPrn = arrTmpMultiPrn(1).Split(New Char() {","c})
        End If
        Dim i As Integer = 0

        ' In the PrintFire path the printer is chosen once, before the copy loop, so every copy
        ' goes to the same printer. Cancelling returns before anything is built and also skips the
        ' loading-indicator line at the end.
        If strPrintButtonInvLst = "PrintFire" Then
            If PrintDialog1.ShowDialog = DialogResult.OK Then
                prtNm = PrintDialog1.PrinterSettings.PrinterName
            Else
                Exit Sub
            End If
        End If
        ' reportNm runs before the Loopgst label, so it is not repeated for each printed copy.
        Call reportNm()
' Start of each pass. When i is below the requested count, the i-th copy name picks the caption:
' Original, Duplicate and Triplicate map to strInvCopyText1, 2 and 3. Any other name, or an i past
' the count, leaves the previous strPrintCopy unchanged.
Loopgst:
        If tmpMulti = "" Then
        Else
            If (i <= Val(arrTmpMultiPrn(0)) - 1) Then
                If arrFnlMultiPrn(i) = "Original" Then
                    strPrintCopy = strInvCopyText1
                ElseIf arrFnlMultiPrn(i) = "Duplicate" Then
                    strPrintCopy = strInvCopyText2
                ElseIf arrFnlMultiPrn(i) = "Triplicate" Then
                    strPrintCopy = strInvCopyText3
                End If
            End If
        End If

        ' Rebuilt on every pass. Label columns receive text composed from the formula rows below,
        ' keyed by each formula's left side; a left side that names no column here makes the row
        ' assignment throw into the outer Catch. The Byte[] columns carry the raw image file
        ' contents.
        Dim dt As New DataTable("Invoice")
        dt.Columns.Add("Label1", Type.GetType("System.String"))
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
        dt.Columns.Add("Label13", Type.GetType("System.String"))
        dt.Columns.Add("Label19", Type.GetType("System.String"))
        dt.Columns.Add("ADImage", Type.GetType("System.Byte[]"))
        dt.Columns.Add("ADImage2", Type.GetType("System.Byte[]"))
        dt.Columns.Add("ADImage3", Type.GetType("System.Byte[]"))
        dt.Columns.Add("ADImage4", Type.GetType("System.Byte[]"))
        dt.Columns.Add("bkImage", Type.GetType("System.Byte[]"))
        dt.Columns.Add("picCompDetails", Type.GetType("System.Byte[]"))

        ' Each of the six image blocks opens a configured file under plugins\InventImage in the
        ' application folder. On any exception while opening, it falls back to NoPics.png in that
        ' folder. The bytes go to bkImage (strPath), ADImage3 (strAdv1), ADImage4 (strAdv2),
        ' ADImage (strAdv3), ADImage2 (strAdv4) and picCompDetails (strStripImag).
        Dim fs As FileStream
        Try
            fs = New FileStream(Application.StartupPath + "\plugins\InventImage\" + strPath, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        Catch ex As Exception
            fs = New FileStream(Application.StartupPath + "\plugins\InventImage\" + "NoPics.png", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        End Try
        ' Closing the BinaryReader also closes the FileStream it wraps.
        Dim br As New BinaryReader(fs)
        Dim imgback(CInt(fs.Length + 1)) As Byte
        ' ReadBytes returns a new array holding exactly fs.Length bytes, and that array replaces
        ' the one sized on the line above. Convert.ToInt32 throws for files longer than
        ' Int32.MaxValue bytes.
        imgback = br.ReadBytes(Convert.ToInt32(fs.Length))
        br.Close()

        Dim fsAdv1 As FileStream
        Try
            fsAdv1 = New FileStream(Application.StartupPath + "\plugins\InventImage\" + strAdv1, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        Catch ex As Exception
            fsAdv1 = New FileStream(Application.StartupPath + "\plugins\InventImage\" + "NoPics.png", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        End Try
        Dim brAdv1 As New BinaryReader(fsAdv1)
        Dim imgAdv1(CInt(fsAdv1.Length + 1)) As Byte
        imgAdv1 = brAdv1.ReadBytes(Convert.ToInt32(fsAdv1.Length))
        brAdv1.Close()

        Dim fsAdv2 As FileStream
        Try
            fsAdv2 = New FileStream(Application.StartupPath + "\plugins\InventImage\" + strAdv2, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        Catch ex As Exception
            fsAdv2 = New FileStream(Application.StartupPath + "\plugins\InventImage\" + "NoPics.png", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        End Try
        Dim brAdv2 As New BinaryReader(fsAdv2)
        Dim imgAdv2(CInt(fsAdv2.Length + 1)) As Byte
        imgAdv2 = brAdv2.ReadBytes(Convert.ToInt32(fsAdv2.Length))
        brAdv2.Close()

        Dim fsAdv3 As FileStream
        Try
            fsAdv3 = New FileStream(Application.StartupPath + "\plugins\InventImage\" + strAdv3, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        Catch ex As Exception
            fsAdv3 = New FileStream(Application.StartupPath + "\plugins\InventImage\" + "NoPics.png", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        End Try
        Dim brAdv3 As New BinaryReader(fsAdv3)
        Dim imgAdv3(CInt(fsAdv3.Length + 1)) As Byte
        imgAdv3 = brAdv3.ReadBytes(Convert.ToInt32(fsAdv3.Length))
        brAdv3.Close()

        Dim fsAdv4 As FileStream
        Try
            fsAdv4 = New FileStream(Application.StartupPath + "\plugins\InventImage\" + strAdv4, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        Catch ex As Exception
            fsAdv4 = New FileStream(Application.StartupPath + "\plugins\InventImage\" + "NoPics.png", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        End Try
        Dim brAdv4 As New BinaryReader(fsAdv4)
        Dim imgAdv4(CInt(fsAdv4.Length + 1)) As Byte
        imgAdv4 = brAdv4.ReadBytes(Convert.ToInt32(fsAdv4.Length))
        brAdv4.Close()

        ' The company-details strip image; the report shows it only when the image-strip section
        ' is left unsuppressed further down.
        Dim fsCompDtls As FileStream
        Try
            fsCompDtls = New FileStream(Application.StartupPath + "\plugins\InventImage\" + strStripImag, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        Catch ex As Exception
            fsCompDtls = New FileStream(Application.StartupPath + "\plugins\InventImage\" + "NoPics.png", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        End Try
        Dim brCompDtls As New BinaryReader(fsCompDtls)
        Dim imgCompDtls(CInt(fsCompDtls.Length + 1)) As Byte
        imgCompDtls = brCompDtls.ReadBytes(Convert.ToInt32(fsCompDtls.Length))
        brCompDtls.Close()


        ' cmd and its adapter serve the item, Tally summary and header queries in turn, keeping
        ' the single Inv_No parameter added below. cmdAl serves the formula and city lookups,
        ' which build their SQL by string concatenation and carry no parameters.
        Dim cmd As New OleDbCommand
        Dim cmdA As New OleDbDataAdapter
        Dim dsInv As New DataSet
        Dim cmdAl As New OleDbCommand
        Dim cmdAlA As New OleDbDataAdapter
        Dim dsAl As New DataSet
        Dim cnt As Integer = 0, cntAlign As Integer = 0, cntFinanc As Integer = 0
        ' Running totals over all item rows, later sent as the taxable, GST, SGST, IGST and
        ' invoice-total parameters.
        Dim tmpTotAss As Double = 0, tmpTotTax As Double = 0, tmpTotSGST As Double = 0, tmpTotIGST As Double = 0, tmpTotAmt As Double = 0
        Dim drInv As DataRow
        Dim strHSN As String = ""

        Dim AlignQualsplitPipe(), AlignQualsplitEqual() As String
        Dim strData, strOtherFld, strOtherHead, AlignAlignForm As String
        Dim tmpStrFin As String = ""
        Dim ArrFldData() As String = Nothing
        Dim ArrFldName() As String = Nothing
        Try
            cmd.Connection = con
            cmdAl.Connection = con
            ' Joins each invoice item to its product. Ordering by Inv_Oth_ID fixes the serial
            ' number written to Label5.
            cmd.CommandText = "Select * from Inv_Oth_Details i, Product_Details_tb p where i.Prod_Id=p.Prod_Id and i.Inv_No=? Order by i.Inv_Oth_ID asc "
            ' OleDb binds parameters by position to each '?', not by the name @InvNo. The
            ' parameter stays on cmd and also serves the later Tally and header queries, each of
            ' which has one '?'. A Nothing invoice number is bound as an empty string.
            cmd.Parameters.AddWithValue("@InvNo", If(Me.strInvNo, ""))
            cmdA.SelectCommand = cmd
            cmdA.Fill(dsInv, "Inv_Othdtls")
            Dim cntr As Integer
            ' Index of the last item row; it is used to hold that row back from the in-loop Add.
            cntr = dsInv.Tables("Inv_Othdtls").Rows.Count - 1
            While cnt <= dsInv.Tables("Inv_Othdtls").Rows.Count - 1
                ' Each amount is read as text and added to a Double through implicit conversion.
                ' For example, Ass_Value amounts 100.50 and 200 total 300.5, which is later
                ' printed as 300.50.
                tmpTotAss = tmpTotAss + (dsInv.Tables("Inv_Othdtls").Rows(cnt)("Ass_Value").ToString)
                tmpTotTax = tmpTotTax + (dsInv.Tables("Inv_Othdtls").Rows(cnt)("Tax_Amt1").ToString)
                tmpTotSGST = tmpTotSGST + (dsInv.Tables("Inv_Othdtls").Rows(cnt)("Tax_Amt2").ToString)
                tmpTotIGST = tmpTotIGST + (dsInv.Tables("Inv_Othdtls").Rows(cnt)("Tax_Amt3").ToString)
                tmpTotAmt = tmpTotAmt + (dsInv.Tables("Inv_Othdtls").Rows(cnt)("Inv_Amt").ToString)
                drInv = dt.NewRow

                ' Serial number shown on the invoice, starting at 1 for the first row in
                ' Inv_Oth_ID order.
                drInv("Label5") = cnt + 1
                ' Formula rows for Label objects of report strRptId are fetched again for every
                ' item row. They are cleared after use, so each Fill starts from an empty table
                ' instead of appending duplicates.
                cmdAl.CommandText = "Select ApplyFormat,Align_Formula  from Report_Concat_Details_tb where Align_FieldObjNm like 'Label%' and RepID=" + strRptId
                cmdAlA.SelectCommand = cmdAl
                cmdAlA.Fill(dsAl, "Rpt_Cont_Dtls")
                cntFinanc = 0
                While cntFinanc <= dsAl.Tables("Rpt_Cont_Dtls").Rows.Count - 1
                    ' A formula has the target column on the left of '=' and '|'-separated tokens
                    ' on the right. For example, "Label8=Product_SubHead|NewLine|~HSN CODE :|HSN"
                    ' gives the sub-heading, a line break, the literal text and the HSN code in
                    ' Label8. A formula with no '=' has no element 1 and throws into the outer
                    ' Catch.
                    AlignAlignForm = dsAl.Tables("Rpt_Cont_Dtls").Rows(cntFinanc)("Align_Formula")

                    AlignQualsplitEqual = AlignAlignForm.Split(New Char() {"="c})
                    ArrFldData = Nothing
                    Dim strFldOthData, stfFldSubHead As String
                    stfFldSubHead = ""
                    strFldOthData = ""

                    ArrFldData = AlignQualsplitEqual(1).ToString.Split(New Char() {"|"c})
                    For cntAlign = 0 To ArrFldData.Length - 1
                        strFldOthData = ArrFldData(cntAlign)
                        ' Empty tokens are skipped. NewLine, Space and Tab add those characters,
                        ' and X and - add themselves. A token starting with '~' adds the text
                        ' after it, up to any next '~'. The named tokens below fetch computed
                        ' values; anything else is read as a column of the current item row.
                        If strFldOthData = "" Then

                        ElseIf strFldOthData = "NewLine" Then
                            stfFldSubHead = stfFldSubHead + vbCrLf
                        ElseIf strFldOthData = "Space" Then
                            stfFldSubHead = stfFldSubHead + " "
                        ElseIf strFldOthData = "Tab" Then
                            stfFldSubHead = stfFldSubHead + vbTab
                        ElseIf strFldOthData = "X" Then
                            stfFldSubHead = stfFldSubHead + "X"
                        ElseIf strFldOthData = "-" Then
                            stfFldSubHead = stfFldSubHead + "-"
                        ElseIf strFldOthData.StartsWith("~") Then
                            AlignQualsplitPipe = strFldOthData.Split(New Char() {"~"c})
                            stfFldSubHead = stfFldSubHead + AlignQualsplitPipe(1)
                        ElseIf strFldOthData = "Product_SubHead" Then
                            ' An empty sub-heading trims trailing whitespace instead of appending,
                            ' so a Space or NewLine token placed before it leaves no gap.
                            If GetValuefromID("SubHeading", "Product_Sub_Rlation_tb", "Prod_Rel_Id=" & dsInv.Tables("Inv_Othdtls").Rows(cnt)("Prod_Rel_Id")).ToString = "" Then
                                stfFldSubHead = stfFldSubHead.TrimEnd()
                            Else
                                stfFldSubHead = stfFldSubHead + GetValuefromID("SubHeading", "Product_Sub_Rlation_tb", "Prod_Rel_Id=" & dsInv.Tables("Inv_Othdtls").Rows(cnt)("Prod_Rel_Id"))
                            End If
                        ElseIf strFldOthData = "HSN" Then

                            ' Reads Prod_HSN using the product table's copy of Prod_Id, addressed
                            ' by its qualified name because both joined tables have that column.
                            strHSN = GetValuefromID("Prod_HSN", "Product_Details_tb", "Prod_Id=" + dsInv.Tables("Inv_Othdtls").Rows(cnt)("p.Prod_Id").ToString)
                            ' With no HSN code, the label text around it is removed. First every
                            ' "HSN CODE :" in the accumulated text goes, then every '[' or ']' if
                            ' the text ends with one, then a trailing CR or LF. These Replace
                            ' calls act on the whole text, not only its end.
                            If strHSN = "" Then
                                stfFldSubHead = stfFldSubHead.TrimEnd.Replace("HSN CODE :", "")
                                If Microsoft.VisualBasic.Right(stfFldSubHead, 1) = "[" Then
                                    stfFldSubHead = stfFldSubHead.TrimEnd.Replace("[", "")
                                End If
                                If Microsoft.VisualBasic.Right(stfFldSubHead, 1) = "]" Then
                                    stfFldSubHead = stfFldSubHead.TrimEnd.Replace("]", "")
                                End If
                                If Microsoft.VisualBasic.Right(stfFldSubHead, 1) = vbCr Then
                                    stfFldSubHead = stfFldSubHead.TrimEnd.Replace(vbCr, "")
                                End If
                                If Microsoft.VisualBasic.Right(stfFldSubHead, 1) = vbLf Then
                                    stfFldSubHead = stfFldSubHead.TrimEnd.Replace(vbLf, "")
                                End If
                            Else
                                stfFldSubHead = stfFldSubHead + GetValuefromID("Prod_HSN", "Product_Details_tb", "Prod_Id=" + dsInv.Tables("Inv_Othdtls").Rows(cnt)("p.Prod_Id").ToString)

                            End If
                        ElseIf strFldOthData = "TaxPerTot" Then
                            ' Shows one total rate: Tax_Per3 alone when it is positive, otherwise
                            ' Tax_Per1 plus Tax_Per2. Rates 9 and 9 with Tax_Per3 at 0 give 18,
                            ' and Tax_Per3 at 18 gives 18 on its own.
                            If Val(dsInv.Tables("Inv_Othdtls").Rows(cnt)("Tax_Per3").ToString) > 0 Then
                                stfFldSubHead = stfFldSubHead & Val(dsInv.Tables("Inv_Othdtls").Rows(cnt)("Tax_Per3").ToString)
                            Else
                                stfFldSubHead = stfFldSubHead & (Val(dsInv.Tables("Inv_Othdtls").Rows(cnt)("Tax_Per1").ToString) + Val(dsInv.Tables("Inv_Othdtls").Rows(cnt)("Tax_Per2").ToString))

                            End If
                        ElseIf strFldOthData = "Unit_Name" Then
                            ' Uses the invoice item's copy of Unit_Id; an empty unit name trims
                            ' trailing whitespace instead of appending.
                            If GetValuefromID("Unit_Name", "Unit_Dtls", "Unit_Id=" + dsInv.Tables("Inv_Othdtls").Rows(cnt)("i.Unit_Id").ToString) = "" Then
                                stfFldSubHead = stfFldSubHead.TrimEnd
                            Else
                                stfFldSubHead = stfFldSubHead + GetValuefromID("Unit_Name", "Unit_Dtls", "Unit_Id=" + dsInv.Tables("Inv_Othdtls").Rows(cnt)("i.Unit_Id").ToString)
                            End If
                        ElseIf strFldOthData = "Discnt" Then
                            ' Both outer branches build the same text. It is Dis_Amt, with a
                            ' leading '-' when its value is nonzero, then a line break and
                            ' P_F_Charg if P_F_Charg is not the text "0". Dis_Amt "25" with
                            ' P_F_Charg "10" gives "-25", CRLF, "10"; Dis_Amt "0" with P_F_Charg
                            ' "0" gives "0".
                            If dsInv.Tables("Inv_Othdtls").Rows(cnt)("Dis_Amt").ToString = "0" Then
                                If dsInv.Tables("Inv_Othdtls").Rows(cnt)("P_F_Charg").ToString = "0" Then
                                    If Val(dsInv.Tables("Inv_Othdtls").Rows(cnt)("Dis_Amt").ToString) = 0 Then
                                        stfFldSubHead = stfFldSubHead + dsInv.Tables("Inv_Othdtls").Rows(cnt)("Dis_Amt").ToString
                                    Else
                                        stfFldSubHead = stfFldSubHead + "-" + dsInv.Tables("Inv_Othdtls").Rows(cnt)("Dis_Amt").ToString
                                    End If
                                Else
                                    If Val(dsInv.Tables("Inv_Othdtls").Rows(cnt)("Dis_Amt").ToString) = 0 Then
                                        stfFldSubHead = stfFldSubHead + dsInv.Tables("Inv_Othdtls").Rows(cnt)("Dis_Amt").ToString
                                    Else
                                        stfFldSubHead = stfFldSubHead + "-" + dsInv.Tables("Inv_Othdtls").Rows(cnt)("Dis_Amt").ToString
                                    End If

                                    stfFldSubHead = stfFldSubHead + vbCrLf + dsInv.Tables("Inv_Othdtls").Rows(cnt)("P_F_Charg").ToString
                                End If

                            Else
                                If dsInv.Tables("Inv_Othdtls").Rows(cnt)("P_F_Charg").ToString = "0" Then
                                    If Val(dsInv.Tables("Inv_Othdtls").Rows(cnt)("Dis_Amt").ToString) = 0 Then
                                        stfFldSubHead = stfFldSubHead + dsInv.Tables("Inv_Othdtls").Rows(cnt)("Dis_Amt").ToString
                                    Else
                                        stfFldSubHead = stfFldSubHead + "-" + dsInv.Tables("Inv_Othdtls").Rows(cnt)("Dis_Amt").ToString
                                    End If
                                Else
                                    If Val(dsInv.Tables("Inv_Othdtls").Rows(cnt)("Dis_Amt").ToString) = 0 Then
                                        stfFldSubHead = stfFldSubHead + dsInv.Tables("Inv_Othdtls").Rows(cnt)("Dis_Amt").ToString
                                    Else
                                        stfFldSubHead = stfFldSubHead + "-" + dsInv.Tables("Inv_Othdtls").Rows(cnt)("Dis_Amt").ToString
                                    End If

                                    stfFldSubHead = stfFldSubHead + vbCrLf + dsInv.Tables("Inv_Othdtls").Rows(cnt)("P_F_Charg").ToString
                                End If
                            End If

                        ElseIf strFldOthData = "Product_size" Then
                            ' Joins sizes that are neither empty nor "NA" with " X ". Sizes 2 and
                            ' 3 are added only after size 1 has been taken. So 10, NA, 5 gives "10
                            ' X 5", while empty, 20, 30 gives nothing.
                            tmpStrFin = ""
                            If dsInv.Tables("Inv_Othdtls").Rows(cnt)("Product_size1").ToString = "" Or dsInv.Tables("Inv_Othdtls").Rows(cnt)("Product_size1").ToString = "NA" Then

                            Else
                                tmpStrFin = dsInv.Tables("Inv_Othdtls").Rows(cnt)("Product_size1").ToString
                            End If
                            If dsInv.Tables("Inv_Othdtls").Rows(cnt)("Product_size2").ToString = "" Or dsInv.Tables("Inv_Othdtls").Rows(cnt)("Product_size2").ToString = "NA" Then

                            Else
                                If tmpStrFin = "" Then

                                Else
                                    tmpStrFin = tmpStrFin + " X " + dsInv.Tables("Inv_Othdtls").Rows(cnt)("Product_size2").ToString

                                End If

                            End If
                            If dsInv.Tables("Inv_Othdtls").Rows(cnt)("Product_size3").ToString = "" Or dsInv.Tables("Inv_Othdtls").Rows(cnt)("Product_size3").ToString = "NA" Then

                            Else
                                If tmpStrFin = "" Then

                                Else
                                    tmpStrFin = tmpStrFin + " X " + dsInv.Tables("Inv_Othdtls").Rows(cnt)("Product_size3").ToString

                                End If

                            End If
                            stfFldSubHead = stfFldSubHead + tmpStrFin
                        Else
                            ' Any other token is a column name of the joined item row. A name that
                            ' is not a column throws into the outer Catch, and an empty value
                            ' trims trailing whitespace.
                            If dsInv.Tables("Inv_Othdtls").Rows(cnt)(strFldOthData).ToString = "" Then
                                stfFldSubHead = stfFldSubHead.TrimEnd
                            Else
                                stfFldSubHead = stfFldSubHead + dsInv.Tables("Inv_Othdtls").Rows(cnt)(strFldOthData).ToString
                            End If
                        End If
                    Next
                    ' ApplyFormat "Yes" turns the composed text into a number with Val, which
                    ' reads only its leading numeric part, and formats it with applyRuppeesformat.
                    ' For example, "1250.5" becomes 1250.5 before formatting, and a text starting
                    ' with a letter becomes 0.
                    If dsAl.Tables("Rpt_Cont_Dtls").Rows(cntFinanc)("ApplyFormat").ToString = "Yes" Then
                        stfFldSubHead = applyRuppeesformat(Val(stfFldSubHead))
                    End If
                    strData = stfFldSubHead
                    stfFldSubHead = ""
                    strFldOthData = ""
                    ' The left side may itself be split by '|'; its non-empty pieces are
                    ' concatenated to form the column name, so "Label|3" names Label3.
                    ArrFldName = AlignQualsplitEqual(0).ToString.Split(New Char() {"|"c})
                    For cntAlign = 0 To ArrFldName.Length - 1
                        strFldOthData = ArrFldName(cntAlign)

                        If strFldOthData = "" Then

                        Else
                            stfFldSubHead = stfFldSubHead + strFldOthData
                        End If
                    Next
                    ' A later formula with the same target column overwrites the text written by
                    ' an earlier one.
                    drInv.Item(stfFldSubHead) = strData

                    Array.Clear(ArrFldData, 0, ArrFldData.Length)
                    cntFinanc = cntFinanc + 1
                End While
                dsAl.Tables("Rpt_Cont_Dtls").Rows.Clear()

                ' Every item row receives the same image bytes.
                drInv("bkImage") = imgback
                drInv("ADImage3") = imgAdv1
                drInv("ADImage4") = imgAdv2
                drInv("picCompDetails") = imgCompDtls
                ' Every row except the last is added to dt here; the last one is added once after
                ' the loop. ADImage and ADImage2 are set after the Add, but they still reach dt
                ' because drInv refers to the row already in the table.
                If cnt = cntr Then

                Else
                    dt.Rows.Add(drInv)
                End If

                cnt = cnt + 1
                drInv("ADImage") = imgAdv3
                drInv("ADImage2") = imgAdv4

            End While
            dsInv.Tables("Inv_Othdtls").Rows.Clear()
            ' Adds the held-back last row. The data source is bound before any of the parameter
            ' calls below.
            dt.Rows.Add(drInv)
            rpt.SetDataSource(dt)
            ' The Tally format adds a tax summary grouped by tax names and rates, with one line
            ' per distinct combination. The query reuses cmd with its Inv_No parameter still
            ' attached.
            If strFormat = "Tally" Then
                Dim strSGSTParamTxt, strSGSTAmt, strCGSTParamTxt, strCGSTAmt, strIGSTParamTxt, strIGSTAmt, strfrmTaxBef As String
                strfrmTaxBef = ""
                strSGSTParamTxt = ""
                strSGSTAmt = ""
                strCGSTParamTxt = ""
                strCGSTAmt = ""
                strIGSTParamTxt = ""
                strIGSTAmt = ""
                Dim TotAmt, TotTaxAmt, TotCGSTAmt, TotIGSTAmt As Double
                TotAmt = 0
                TotTaxAmt = 0
                TotCGSTAmt = 0
                TotIGSTAmt = 0

                cnt = 0
                cmd.CommandText = "Select Tax_Name1,Tax_Name2,Tax_Name3,Tax_Per1,Tax_Per2,Tax_Per3,sum(Ass_Value) as Ass_Value,sum(Tax_Amt1) as Tax_Amt,sum(Tax_Amt2) as Tax_Amt2,sum(Tax_Amt3) as Tax_Amt3 from Inv_Oth_Details where Inv_No=? group by Tax_Name1,Tax_Name2,Tax_Name3,Tax_Per1,Tax_Per2,Tax_Per3"
                cmdA.SelectCommand = cmd
                cmdA.Fill(dsInv, "Inv_GrpOthdtls")
                ' Each group appends one line to every column string, so the columns stay aligned
                ' row for row. Tax_Per1 and the Tax_Amt sum feed the SGST parameters, Tax_Per2 and
                ' Tax_Amt2 the CGST ones, and Tax_Per3 and Tax_Amt3 the IGST ones. Groups at 9/9/0
                ' and 6/6/0 give paramBrfSGSTPer "9%", CRLF, "6%", CRLF.
                While cnt <= dsInv.Tables("Inv_GrpOthdtls").Rows.Count - 1
                    strfrmTaxBef = strfrmTaxBef & applyRuppeesformat(Val(dsInv.Tables("Inv_GrpOthdtls").Rows(cnt)("Ass_Value").ToString)) & vbCrLf
                    strSGSTParamTxt = strSGSTParamTxt & Val(dsInv.Tables("Inv_GrpOthdtls").Rows(cnt)("Tax_Per1").ToString) & "%" + vbCrLf
                    strSGSTAmt = strSGSTAmt & applyRuppeesformat(Val(dsInv.Tables("Inv_GrpOthdtls").Rows(cnt)("Tax_Amt").ToString)) & vbCrLf
                    strCGSTParamTxt = strCGSTParamTxt & Val(dsInv.Tables("Inv_GrpOthdtls").Rows(cnt)("Tax_Per2").ToString) & "%" + vbCrLf
                    strCGSTAmt = strCGSTAmt & applyRuppeesformat(Val(dsInv.Tables("Inv_GrpOthdtls").Rows(cnt)("Tax_Amt2").ToString)) & vbCrLf
                    strIGSTParamTxt = strIGSTParamTxt & Val(dsInv.Tables("Inv_GrpOthdtls").Rows(cnt)("Tax_Per3").ToString) & "%" + vbCrLf
                    strIGSTAmt = strIGSTAmt & applyRuppeesformat(Val(dsInv.Tables("Inv_GrpOthdtls").Rows(cnt)("Tax_Amt3").ToString)) & vbCrLf

                    ' Summary footer totals add up the grouped sums and are formatted with
                    ' applyRuppeesformat when they are set as parameters.
                    TotAmt = TotAmt + Val(dsInv.Tables("Inv_GrpOthdtls").Rows(cnt)("Ass_Value").ToString)
                    TotTaxAmt = TotTaxAmt + Val(dsInv.Tables("Inv_GrpOthdtls").Rows(cnt)("Tax_Amt").ToString)
                    TotCGSTAmt = TotCGSTAmt + Val(dsInv.Tables("Inv_GrpOthdtls").Rows(cnt)("Tax_Amt2").ToString)
                    TotIGSTAmt = TotIGSTAmt + Val(dsInv.Tables("Inv_GrpOthdtls").Rows(cnt)("Tax_Amt3").ToString)

                    cnt = cnt + 1
                End While
                ' Clearing the summary rows keeps the next pass from appending to them.
                dsInv.Tables("Inv_GrpOthdtls").Rows.Clear()
                rpt.SetParameterValue("paramTaxableBifer", strfrmTaxBef)
                rpt.SetParameterValue("paramBrfSGSTPer", strSGSTParamTxt)
                rpt.SetParameterValue("paramBrfSGSTAmt", strSGSTAmt)
                rpt.SetParameterValue("paramBrfCGSTPer", strCGSTParamTxt)
                rpt.SetParameterValue("paramBrfCGSTAmt", strCGSTAmt)
                rpt.SetParameterValue("paramBrfIGSTPer", strIGSTParamTxt)
                rpt.SetParameterValue("paramBrfIGSTAmt", strIGSTAmt)
                rpt.SetParameterValue("paramBrfTotal", applyRuppeesformat(TotAmt))
                rpt.SetParameterValue("paramBrfSGSTTotal", applyRuppeesformat(TotTaxAmt))
                rpt.SetParameterValue("paramBrfCGSTTot", applyRuppeesformat(TotCGSTAmt))
                rpt.SetParameterValue("paramBrfIGSTTot", applyRuppeesformat(TotIGSTAmt))

            End If


            Dim CustNm As String = ""
            Dim custAdd, custAdds1, custAdds2, custAdds3, custAdd2, custaddBill, CustCity, CustState As String
            Dim strTele As String = ""
            custAdd = ""
            custAdds1 = ""
            custAdds2 = ""
            custAdds3 = ""
            custAdd2 = ""
            custaddBill = ""
            CustCity = ""
            CustState = ""
            Dim i1 As Integer = 0
            ' Joins the invoice to its customer, again through the shared Inv_No parameter; only
            ' the first returned row is used.
            cmd.CommandText = "Select * from Inv_Details_tb i, Customer_Details_tb c  where i.Customer_ID=c.Customer_ID and i.Inv_No=? "
            cmdA.SelectCommand = cmd
            cmdA.Fill(dsInv, "Invoice_dtls")

            ' i1 is always 0 here, so this tests for at least one header row. With none, every
            ' customer, number, date and total parameter in this block stays unset.
            If i1 <= dsInv.Tables("Invoice_dtls").Rows.Count - 1 Then
                ' iInvId is kept for the export file name further down.
                iInvId = dsInv.Tables("Invoice_dtls").Rows(0)("Inv_Id").ToString
                rpt.SetParameterValue("paramCustName", dsInv.Tables("Invoice_dtls").Rows(0)("Customer_Name").ToString)
                ' Cust_AddOf "rdBilling" builds the billing address into custAdd from B1-B3,
                ' Master_ID and Pincode. Any other value builds the shipping address into
                ' custAdds1 from S1-S3, Master_ID2 and Pincode2. The address not built stays
                ' empty, apart from the contact line added later.
                If dsInv.Tables("Invoice_dtls").Rows(0)("Cust_AddOf").ToString = "rdBilling" Then
                    ' Street parts are joined with ", ", and the street block ends with a comma
                    ' and a line break; city, " - " pin and state follow. For example, B1 "12 Main
                    ' Rd", empty B2, B3 "Old Town", city "Riverside", pin "400001" and state
                    ' "Westland" give "12 Main Rd, Old Town," CRLF "Riverside - 400001,
                    ' Westland.".
                    custAdd = dsInv.Tables("Invoice_dtls").Rows(0)("Customer_AddressB1").ToString
                    If custAdd = "" Then

                    Else
                        If Microsoft.VisualBasic.Right(custAdd, 1) = "," Then

                        Else
                            custAdd = custAdd + ","
                        End If
                    End If
                    If custAdd = "" Then
                        custAdd = dsInv.Tables("Invoice_dtls").Rows(0)("Customer_AddressB2").ToString
                    Else
                        If dsInv.Tables("Invoice_dtls").Rows(0)("Customer_AddressB2").ToString = "" Then

                        Else

                            custAdd = custAdd + " " + dsInv.Tables("Invoice_dtls").Rows(0)("Customer_AddressB2").ToString
                        End If
                    End If
                    If custAdd = "" Then

                    Else
                        If Microsoft.VisualBasic.Right(custAdd, 1) = "," Then

                        Else
                            custAdd = custAdd + ","
                        End If
                    End If
                    If custAdd = "" Then
                        custAdd = dsInv.Tables("Invoice_dtls").Rows(0)("Customer_AddressB3").ToString
                    Else
                        If dsInv.Tables("Invoice_dtls").Rows(0)("Customer_AddressB3").ToString = "" Then

                        Else

                            custAdd = custAdd + " " + dsInv.Tables("Invoice_dtls").Rows(0)("Customer_AddressB3").ToString
                        End If
                    End If
                    If custAdd = "" Then

                    Else
                        If Microsoft.VisualBasic.Right(custAdd, 1) = "," Then

                        Else
                            custAdd = custAdd + ","
                        End If
                    End If
                    If custAdd = "" Then

                    Else
                        If Microsoft.VisualBasic.Right(custAdd, 1) = "," Then
                            custAdd = custAdd + vbCrLf
                        Else
                            custAdd = custAdd + "," + vbCrLf

                        End If
                    End If
                    ' A blank or 0 Master_ID skips the city lookup. Otherwise the first
                    ' Master_City_info row supplies state and city. Its rows are then cleared, so
                    ' the next lookup fills an empty table.
                    If dsInv.Tables("Invoice_dtls").Rows(0)("Master_ID").ToString = "" Or dsInv.Tables("Invoice_dtls").Rows(0)("Master_ID").ToString = "0" Then
                    Else
                        cmdAl.CommandText = "Select * from Master_City_info where Master_ID=" + dsInv.Tables("Invoice_dtls").Rows(0)("Master_ID").ToString
                        cmdAlA.SelectCommand = cmdAl
                        cmdAlA.Fill(dsAl, "MasterCity")
                        custaddBill = dsAl.Tables("MasterCity").Rows(0)("Master_State").ToString
                        CustCity = dsAl.Tables("MasterCity").Rows(0)("Master_City").ToString
                        dsAl.Tables("MasterCity").Rows.Clear()
                    End If
                    If CustCity = "" Then

                    Else
                        custAdd = custAdd + "" + CustCity
                    End If
                    If dsInv.Tables("Invoice_dtls").Rows(0)("Pincode").ToString = "" Then

                    Else
                        If Microsoft.VisualBasic.Right(custAdd, 1) = "," Then
                            custAdd = custAdd + "-" + dsInv.Tables("Invoice_dtls").Rows(0)("Pincode").ToString + ","
                        Else
                            custAdd = custAdd + " - " + dsInv.Tables("Invoice_dtls").Rows(0)("Pincode").ToString + ","
                        End If
                    End If
                    If custaddBill = "" Then

                    Else
                        If Microsoft.VisualBasic.Right(custAdd, 1) = "," Then
                            custAdd = custAdd + " " + custaddBill + "."
                        Else
                            custAdd = custAdd + "," + custaddBill + "."
                        End If
                    End If
                Else
                    ' Same joining rules as the billing branch, applied to the shipping fields.
                    custAdds1 = dsInv.Tables("Invoice_dtls").Rows(0)("Customer_AddressS1").ToString
                    If custAdds1 = "" Then

                    Else
                        If Microsoft.VisualBasic.Right(custAdds1, 1) = "," Then

                        Else
                            custAdds1 = custAdds1 + ","
                        End If
                    End If
                    If custAdds1 = "" Then
                        custAdds1 = dsInv.Tables("Invoice_dtls").Rows(0)("Customer_AddressS2").ToString
                    Else
                        If dsInv.Tables("Invoice_dtls").Rows(0)("Customer_AddressS2").ToString = "" Then

                        Else

                            custAdds1 = custAdds1 + " " + dsInv.Tables("Invoice_dtls").Rows(0)("Customer_AddressS2").ToString
                        End If
                    End If
                    If custAdds1 = "" Then

                    Else
                        If Microsoft.VisualBasic.Right(custAdds1, 1) = "," Then

                        Else
                            custAdds1 = custAdds1 + ","
                        End If
                    End If
                    If custAdds1 = "" Then
                        custAdds1 = dsInv.Tables("Invoice_dtls").Rows(0)("Customer_AddressS3").ToString
                    Else
                        If dsInv.Tables("Invoice_dtls").Rows(0)("Customer_AddressS3").ToString = "" Then

                        Else

                            custAdds1 = custAdds1 + " " + dsInv.Tables("Invoice_dtls").Rows(0)("Customer_AddressS3").ToString
                        End If
                    End If
                    If custAdds1 = "" Then

                    Else
                        If Microsoft.VisualBasic.Right(custAdds1, 1) = "," Then

                        Else
                            custAdds1 = custAdds1 + ","
                        End If
                    End If

                    If custAdds1 = "" Then

                    Else
                        If Microsoft.VisualBasic.Right(custAdds1, 1) = "," Then
                            custAdds1 = custAdds1 + vbCrLf
                        Else
                            custAdds1 = custAdds1 + "," + vbCrLf

                        End If
                    End If
                    ' Shipping city lookup through Master_ID2; the state it finds goes to
                    ' CustState rather than custaddBill.
                    If dsInv.Tables("Invoice_dtls").Rows(0)("Master_ID2").ToString = "" Or dsInv.Tables("Invoice_dtls").Rows(0)("Master_ID2").ToString = "0" Then
                    Else
                        cmdAl.CommandText = "Select * from Master_City_info where Master_ID=" + dsInv.Tables("Invoice_dtls").Rows(0)("Master_ID2").ToString
                        cmdAlA.SelectCommand = cmdAl
                        cmdAlA.Fill(dsAl, "MasterCity")
                        CustState = dsAl.Tables("MasterCity").Rows(0)("Master_State").ToString
                        CustCity = dsAl.Tables("MasterCity").Rows(0)("Master_City").ToString
                        dsAl.Tables("MasterCity").Rows.Clear()
                    End If
                    If CustCity = "" Then

                    Else
                        custAdds1 = custAdds1 + "" + CustCity
                    End If
                    If dsInv.Tables("Invoice_dtls").Rows(0)("Pincode2").ToString = "" Then

                    Else
                        If Microsoft.VisualBasic.Right(custAdds1, 1) = "," Then
                            custAdds1 = custAdds1 + "-" + dsInv.Tables("Invoice_dtls").Rows(0)("Pincode2").ToString + ","
                        Else
                            custAdds1 = custAdds1 + " - " + dsInv.Tables("Invoice_dtls").Rows(0)("Pincode2").ToString + ","
                        End If
                    End If
                    If CustState = "" Then

                    Else
                        If Microsoft.VisualBasic.Right(custAdds1, 1) = "," Then
                            custAdds1 = custAdds1 + " " + CustState + "."
                        Else
                            custAdds1 = custAdds1 + "," + CustState + "."
                        End If
                    End If
                End If
                ' Tele1, Tele2 and Mob1 are joined with "/ ", so "111", "222" and "333" give "111/
                ' 222/ 333". A slash is added after any non-empty part before the next is
                ' considered, so Tele1 "111" on its own ends as "111/".
                strTele = dsInv.Tables("Invoice_dtls").Rows(0)("Customer_Tele1").ToString
                If strTele = "" Then

                Else
                    If Microsoft.VisualBasic.Right(strTele, 1) = "/" Then

                    Else
                        strTele = strTele + "/"
                    End If
                End If
                If strTele = "" Then
                    strTele = dsInv.Tables("Invoice_dtls").Rows(0)("Customer_Tele2").ToString
                Else
                    If dsInv.Tables("Invoice_dtls").Rows(0)("Customer_Tele2").ToString = "" Then

                    Else

                        strTele = strTele + " " + dsInv.Tables("Invoice_dtls").Rows(0)("Customer_Tele2").ToString
                    End If
                End If
                If strTele = "" Then

                Else
                    If Microsoft.VisualBasic.Right(strTele, 1) = "/" Then

                    Else
                        strTele = strTele + "/"
                    End If
                End If
                If strTele = "" Then
                    strTele = dsInv.Tables("Invoice_dtls").Rows(0)("Customer_Mob1").ToString
                Else
                    If dsInv.Tables("Invoice_dtls").Rows(0)("Customer_Mob1").ToString = "" Then

                    Else

                        strTele = strTele + " " + dsInv.Tables("Invoice_dtls").Rows(0)("Customer_Mob1").ToString
                    End If
                End If
                ' The contact line gets the "Cont. : " prefix only when some number exists. It is
                ' appended after a line break to both address strings.
                If strTele = "" Then

                Else
                    strTele = "Cont. : " + strTele
                End If
                custAdd = custAdd + vbCrLf + strTele
                custAdds1 = custAdds1 + vbCrLf + strTele
                Dim VatNo As String = ""
                Dim gstApp As Boolean = False
                ' Customer_GSTApplicable is read straight into a Boolean. When it is False, the
                ' stored GST number is printed as is; when it is True, a stored "NA" prints as
                ' "Unregistered".
                gstApp = dsInv.Tables("Invoice_dtls").Rows(0)("Customer_GSTApplicable")

                If Not gstApp = True Then
                    VatNo = "GST No.: " + dsInv.Tables("Invoice_dtls").Rows(0)("Customer_GST_NO").ToString
                Else
                    If dsInv.Tables("Invoice_dtls").Rows(0)("Customer_GST_NO").ToString = "NA" Then
                        VatNo = "GST No.: " + "Unregistered"
                    Else
                        VatNo = "GST No.: " + dsInv.Tables("Invoice_dtls").Rows(0)("Customer_GST_NO").ToString
                    End If
                End If
                rpt.SetParameterValue("paramCustVat", VatNo)
                rpt.SetParameterValue("paramCustAdd", custAdd)
                rpt.SetParameterValue("paramCustAdd2", custAdds1)
                Dim InvNo As String = dsInv.Tables("Invoice_dtls").Rows(0)("Inv_No").ToString
                ' When strInvPreYN is the text "False", the stored number's part after the first
                ' '-' is shown after strInvPreFix and a space, so "INV-0042" with prefix "TI"
                ' gives "TI 0042". Segments after a second '-' are dropped, and a number without
                ' any '-' throws into the outer Catch.
                If strInvPreYN = "False" Then
                    Dim ArrInvNoFin() As String = Nothing
                    ArrInvNoFin = InvNo.Split(New Char() {"-"c})
                    InvNo = strInvPreFix + " " + ArrInvNoFin(1)
                    Array.Clear(ArrInvNoFin, 0, ArrInvNoFin.Length)
                End If
                rpt.SetParameterValue("paramInvNo", InvNo)
                Dim CHNNo As String = dsInv.Tables("Invoice_dtls").Rows(0)("Challan_No").ToString
                If CHNNo = "" Then

                Else
                    ' The challan number gets the same treatment under strChlPreYN and
                    ' strChlPreFix, and only when it is not empty.
                    If strChlPreYN = "False" Then
                        Dim ArrChlNoFin() As String = Nothing
                        ArrChlNoFin = CHNNo.Split(New Char() {"-"c})
                        CHNNo = strChlPreFix + " " + ArrChlNoFin(1)
                        Array.Clear(ArrChlNoFin, 0, ArrChlNoFin.Length)
                    End If
                End If

                ' Item-loop totals are formatted with two decimals, so 300.5 becomes "300.50".
                ' Round_Off comes from the header row and is read with Val.
                rpt.SetParameterValue("paramTaxableTotal", Format(tmpTotAss, "#0.00"))
                rpt.SetParameterValue("paramGSTTotal", Format(tmpTotTax, "#0.00"))
                rpt.SetParameterValue("paramSGSTTotal", Format(tmpTotSGST, "#0.00"))
                rpt.SetParameterValue("paramIGSTTotal", Format(tmpTotIGST, "#0.00"))
                rpt.SetParameterValue("paramInvTot", Format(tmpTotAmt, "#0.00"))
                rpt.SetParameterValue("paramRoundOff", Format(Val(dsInv.Tables("Invoice_dtls").Rows(0)("Round_Off").ToString), "#0.00"))
                ' Dates are rendered as day/month/year through Format.
                rpt.SetParameterValue("paramInvDate", Format(dsInv.Tables("Invoice_dtls").Rows(0)("Inv_Date"), "dd/MM/yyyy"))


                rpt.SetParameterValue("paramDisThro", dsInv.Tables("Invoice_dtls").Rows(0)("Dispatch_through").ToString)
                rpt.SetParameterValue("paramChlNo", CHNNo)
                rpt.SetParameterValue("paramChlDt", Format(dsInv.Tables("Invoice_dtls").Rows(0)("Challan_Dt"), "dd/MM/yyyy"))
                rpt.SetParameterValue("paramOrdNo", dsInv.Tables("Invoice_dtls").Rows(0)("Order_No").ToString)
                rpt.SetParameterValue("paramOrDt", Format(dsInv.Tables("Invoice_dtls").Rows(0)("Ord_Dt"), "dd/MM/yyyy"))
                rpt.SetParameterValue("paramLRNo", dsInv.Tables("Invoice_dtls").Rows(0)("LR_No").ToString)
                rpt.SetParameterValue("paramLRDt", Format(dsInv.Tables("Invoice_dtls").Rows(0)("LR_Dt"), "dd/MM/yyyy"))

                rpt.SetParameterValue("paramGrandTot", dsInv.Tables("Invoice_dtls").Rows(0)("Grd_Amt").ToString)
                ' The grand total is printed as stored. It is also passed through Val and CDec to
                ' AmtInWord for the amount-in-words line.
                rpt.SetParameterValue("paramAmtInWords", AmtInWord(CDec(Val(dsInv.Tables("Invoice_dtls").Rows(0)("Grd_Amt").ToString))))
                rpt.SetParameterValue("paramOthTxt", dsInv.Tables("Invoice_dtls").Rows(0)("Other_Amt").ToString)

                rpt.SetParameterValue("paramCustom", dsInv.Tables("Invoice_dtls").Rows(0)("Inv_Cust1").ToString)
                rpt.SetParameterValue("paramCustom2", dsInv.Tables("Invoice_dtls").Rows(0)("Inv_Cust2").ToString)
                rpt.SetParameterValue("paramCustom3", dsInv.Tables("Invoice_dtls").Rows(0)("Inv_Cust3").ToString)
                rpt.SetParameterValue("paramCustom4", dsInv.Tables("Invoice_dtls").Rows(0)("Inv_Cust4").ToString)

            End If
            ' This runs outside the If, so it also runs when no header row was found.
            dsInv.Tables("Invoice_dtls").Rows.Clear()

            Dim strGSTNo, gstCmpPrint, stripImgYN, MobTele As String
            strGSTNo = strCmpGST

            ' The company GST number gets the "GST No. " prefix only when it is set.
            If strGSTNo = "" Then

            Else
                strGSTNo = "GST No. " + strGSTNo
            End If


            gstCmpPrint = ""
            stripImgYN = ""
            gstCmpPrint = strInvPrint
            stripImgYN = strInvStripImgYN
            ' strInvPrint "blank" with strInvStripImgYN "False" shows the text page header and
            ' hides the image strip. "blank" with any other flag value shows the strip instead,
            ' and any other strInvPrint hides both. The header and footer ad-image sections are
            ' always hidden here.
            If strInvPrint = "blank" Then
                If strInvStripImgYN = "False" Then
                    rpt.secCompImage.SectionFormat.EnableSuppress = True
                    rpt.secPageHeader.SectionFormat.EnableSuppress = False
                Else
                    rpt.secCompImage.SectionFormat.EnableSuppress = False
                    rpt.secPageHeader.SectionFormat.EnableSuppress = True
                End If
            Else
                rpt.secCompImage.SectionFormat.EnableSuppress = True
                rpt.secPageHeader.SectionFormat.EnableSuppress = True
            End If
            rpt.secHeaderADImage.SectionFormat.EnableSuppress = True
            rpt.secFooterADImage.SectionFormat.EnableSuppress = True
            rpt.SetParameterValue("paramInvHeader", strInvHead)
            rpt.SetParameterValue("paramVatLaw", strCond1)
            rpt.SetParameterValue("paramSign", strInvSignDtls)
            rpt.SetParameterValue("paramVat", strGSTNo)
            rpt.SetParameterValue("paramTerms", strCond2)
            rpt.SetParameterValue("paramCMPName", strCmpName)
            rpt.SetParameterValue("paramCmpNameSign", strCmpName)
            rpt.SetParameterValue("paramAdd", strCmpAdd)
            rpt.SetParameterValue("paramAdd2", strCmpAdd2)
            rpt.SetParameterValue("paramGodNM", strGod)
            rpt.SetParameterValue("paramBuLin", strBusiLn)
            rpt.SetParameterValue("paramNote", "")
            rpt.SetParameterValue("paramWeb", strWebsite)
            rpt.SetParameterValue("paramEmail", strEmail1)
            MobTele = ""
            MobTele = strTele1
            ' Company contact shows "tele / mob" when both are set, otherwise whichever one is
            ' set.
            If strTele1 = "" Then
                MobTele = strMob1
            Else
                If strMob1 = "" Then
                Else
                    MobTele = strTele1 + " / " + strMob1
                End If
            End If
            rpt.SetParameterValue("paramContact", MobTele)

            ' Second formula pass, for report objects other than Label columns, using strInvRepID.
            ' It runs after every parameter above is set, because its tokens read those values
            ' back from the report.
            cmdAl.CommandText = "Select ApplyFormat,Align_Formula  from Report_Concat_Details_tb where Align_FieldObjNm NOT like 'Label%' and RepID=" + strInvRepID
            cmdAlA.SelectCommand = cmdAl
            cmdAlA.Fill(dsAl, "Rpt_Cont_Dtls")
            cntFinanc = 0
            Dim strfldFrm As String
            While cntFinanc <= dsAl.Tables("Rpt_Cont_Dtls").Rows.Count - 1
                strfldFrm = dsAl.Tables("Rpt_Cont_Dtls").Rows(cntFinanc)("Align_Formula")

                AlignQualsplitEqual = strfldFrm.Split(New Char() {"="c})
                strData = ""
                ArrFldData = Nothing
                AlignQualsplitPipe = Nothing
                strOtherFld = ""
                ArrFldData = AlignQualsplitEqual(1).ToString.Split(New Char() {"|"c})
                For cntAlign = 0 To ArrFldData.Length - 1
                    strOtherHead = ArrFldData(cntAlign)
                    ' Token rules match the item pass, except that a non-keyword token names a
                    ' report value rather than an item column.
                    If strOtherHead = "" Then

                    ElseIf strOtherHead = "NewLine" Then
                        strOtherFld = strOtherFld + vbCrLf
                    ElseIf strOtherHead = "Space" Then
                        strOtherFld = strOtherFld + " "
                    ElseIf strOtherHead = "Tab" Then
                        strOtherFld = strOtherFld + vbTab
                    ElseIf strOtherHead = "X" Then
                        strOtherFld = strOtherFld + "X"
                    ElseIf strOtherHead = "-" Then
                        strOtherFld = strOtherFld + "-"
                    ElseIf strOtherHead.StartsWith("~") Then
                        AlignQualsplitPipe = strOtherHead.Split(New Char() {"~"c})
                        strOtherFld = strOtherFld + AlignQualsplitPipe(1)
                    Else
                        Try
                            ' A non-keyword token first names a report parameter whose current
                            ' value is used; an empty value trims trailing whitespace. If that
                            ' lookup throws, the token is treated as a text object name and its
                            ' text is appended.
                            Dim tmp As ParameterFieldDefinition = rpt.DataDefinition.ParameterFields.Item(strOtherHead)
                            For Each discreteValue As ParameterDiscreteValue In tmp.CurrentValues
                                If discreteValue.Value.ToString = "" Then
                                    strOtherFld = strOtherFld.TrimEnd
                                Else
                                    strOtherFld = strOtherFld & discreteValue.Value
                                End If
                                ' Only the first current value of the parameter is used.
                                Exit For
                            Next
                        Catch ex As Exception
                            Dim txt_Copy As TextObject = rpt.ReportDefinition.ReportObjects(strOtherHead)
                            strOtherFld = strOtherFld + txt_Copy.Text
                        End Try
                    End If
                Next
                If dsAl.Tables("Rpt_Cont_Dtls").Rows(cntFinanc)("ApplyFormat").ToString = "Yes" Then
                    strOtherFld = applyRuppeesformat(Val(strOtherFld))

                End If
                strData = strOtherFld
                strOtherFld = ""
                strOtherHead = ""
                Dim strFldName As String

                ' The target name is built from the left side, as in the item pass.
                ArrFldName = AlignQualsplitEqual(0).ToString.Split(New Char() {"|"c})
                For cntAlign = 0 To ArrFldName.Length - 1
                    strFldName = ArrFldName(cntAlign)

                    If strFldName = "" Then

                    Else
                        strOtherFld = strOtherFld + strFldName
                    End If
                Next

                ' The target is tried first as a parameter. If setting it fails, a text object of
                ' that name receives the composed text; if neither exists, the exception reaches
                ' the outer Catch.
                Try
                    rpt.SetParameterValue(strOtherFld, strData)
                Catch ex As Exception
                    Dim txt_Copy As TextObject = rpt.ReportDefinition.ReportObjects(strOtherFld)
                    txt_Copy.Text = strData
                End Try

                ' ArrFldData was split from this row's formula; clearing it leaves nothing from
                ' this row to be read by the next.
                Array.Clear(ArrFldData, 0, ArrFldData.Length)
                cntFinanc = cntFinanc + 1
            End While
            ' Cleared so a later pass or call fills an empty table.
            dsAl.Tables("Rpt_Cont_Dtls").Rows.Clear()

            ' Only "print" mode applies the stored margins. They are given in inches and converted
            ' to twips at 1440 per inch, so "0.5" becomes 720, and Val reads a blank margin as 0.
            If gstCmpPrint = "print" Then
                Dim pmA As PageMargins
                pmA.bottomMargin = CInt(Val(strBtmMarg) * 1440)
                pmA.topMargin = CType(Val(strTopMarg) * 1440, Integer)
                pmA.leftMargin = CType(Val(strLftMarg) * 1440, Integer)
                pmA.rightMargin = CType(Val(strRhtMarg) * 1440, Integer)
                rpt.PrintOptions.ApplyPageMargins(pmA)
            End If


            ' Export writes one PDF labelled with strInvCopyText1, named
            ' "Invoice-[Export-<InvId><ddMMyyyy>].pdf" in My Documents. A failure ends only this
            ' block, and the page counter below still updates.
            If strExport = "Y" Then
                Try
                    Dim txt_Copy As TextObject = rpt.ReportDefinition.ReportObjects("txt_Copy")

                    txt_Copy.Text = strInvCopyText1
                    Dim Fileser As New DiskFileDestinationOptions

                    Dim final As New PdfRtfWordFormatOptions

                    Fileser.DiskFileName = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Invoice-" + "[Export-" + CStr(iInvId) + Format(Date.Today, "ddMMyyyy") + "]" + ".pdf")

                    Dim expp As ExportOptions = rpt.ExportOptions

                    With expp
                        .ExportDestinationType = ExportDestinationType.DiskFile
                        .ExportFormatType = ExportFormatType.PortableDocFormat
                        .DestinationOptions = Fileser
                    End With
                    rpt.Export()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            Else
                ' strPrintDefault True previews the report in CrystalReportViewer2 without
                ' printing. A "dual" report fills two copy captions with strInvCopyText1 and
                ' strInvCopyText2; any other report shows the caption chosen for this pass.
                If strPrintDefault = True Then
                    If strRptType = "dual" Then
                        Dim txt_Copy As TextObject = rpt.ReportDefinition.ReportObjects("txt_Copy")
                        txt_Copy.Text = strInvCopyText1
                        Dim txt_Copy1 As TextObject = rpt.ReportDefinition.ReportObjects("txt_Copy1")
                        txt_Copy1.Text = strInvCopyText2
                    Else
                        Dim txt_Copy As TextObject = rpt.ReportDefinition.ReportObjects("txt_Copy")
                        txt_Copy.Text = strPrintCopy
                    End If
                    CrystalReportViewer2.ReportSource = rpt
                Else
                    ' The page count is taken before printing and passed as the last page, with
                    ' one collated copy per PrintToPrinter call.
                    Dim TotalPageCnt As Integer = rpt.FormatEngine.GetLastPageNumber(New ReportPageRequestContext())
                    ' PrintFire prints one copy per pass, and the test before printing ends the
                    ' loop when i reaches the requested count, or 1 when there is no selection.
                    ' With "2#Original,Duplicate", passes 0 and 1 print Original then Duplicate,
                    ' and pass 2 jumps to the page info.
                    If strPrintButtonInvLst = "PrintFire" Then

                        Dim txt_Copy As TextObject = rpt.ReportDefinition.ReportObjects("txt_Copy")
                        txt_Copy.Text = strPrintCopy
                        If i = If(tmpMulti = "", 1, Val(arrTmpMultiPrn(0))) Then
                            GoTo PageInfoGST
                        End If
                        rpt.PrintOptions.PrinterName = prtNm
                        rpt.PrintToPrinter(1, True, 0, TotalPageCnt)

                        ' Moves to the next copy and rebuilds everything from Loopgst, including
                        ' the images, queries and parameters.
                        i = i + 1
                        GoTo Loopgst
                    Else
                        ' Other print requests ask for a printer each time; cancelling prints
                        ' nothing and continues to the page info.
                        If strRptType = "dual" Then
                            Dim txt_Copy As TextObject = rpt.ReportDefinition.ReportObjects("txt_Copy")
                            txt_Copy.Text = strInvCopyText1
                            Dim txt_Copy1 As TextObject = rpt.ReportDefinition.ReportObjects("txt_Copy1")
                            txt_Copy1.Text = strInvCopyText2
                        Else
                            Dim txt_Copy As TextObject = rpt.ReportDefinition.ReportObjects("txt_Copy")
                            txt_Copy.Text = strPrintCopy

                        End If
                        If PrintDialog1.ShowDialog = DialogResult.OK Then
                            prtNm = PrintDialog1.PrinterSettings.PrinterName
                            rpt.PrintOptions.PrinterName = prtNm
                            rpt.PrintToPrinter(1, True, 0, TotalPageCnt)
                            Dim dtMstr As cryChallanDualLLBI
                            dtMstr = New cryChallanDualLLBI

                        End If
                    End If
                End If
            End If
PageInfoGST:
            ' Reached after preview, print or export. When TotalPage is 1, all four navigation
            ' buttons are disabled with dimmed images; otherwise only Next and Last are enabled,
            ' and Previous and First stay disabled.
            lblPageNo.Text = getTotalPageDetails()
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
            ' Any exception inside the main Try, from SQL, conversions, missing report objects or
            ' printing, is shown as a message. When it happens before the page info, that update
            ' is skipped.
            MessageBox.Show(ex.Message)
        End Try
        ' This is reached whether or not the Try body failed. The Exit Sub return above does not
        ' reach it.
        frmInvoiceLIst.picLoading.Visible = False
    End Sub
#End Region


End Class
