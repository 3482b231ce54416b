' Builds a purchase-order report for the order number in strOrdNo, then previews it, exports it to
' PDF or prints it. Item rows come from PO_Oth_Details joined with Product_Details_tb. Each row's
' Label columns are assembled from token formulas stored per report in Report_Concat_Details_tb,
' and images are read from plugins\InventImage with NoPics.png as the fallback. Supplier details
' and order totals come from PO_Details_tb and Supplier_Details_tb, and caption overrides come
' from two alignment tables. A second formula pass then combines the parameters and captions
' already set. When printing from the list with copy names, a GoTo rebuilds everything and prints
' once per copy, reading shared fields such as con, rpt, strRptId and the company settings.
Imports System.Data.OleDb
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing

Partial Public Class rptPurchase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments, so every input is a shared field or control. Work from the data queries
    ''' onward sits inside one Try whose Catch is empty. A failed query, a missing column or a
    ''' missing report object therefore stops the build at that point with no message and leaves rpt
    ''' partly filled. The copy-text parsing and the image reads come before that Try, so their
    ''' exceptions reach the caller.
    ''' </summary>
    Friend Sub reportViewGSTDown()

        ' Holds the printer picked in the first dialog. The copy loop sets it on rpt before each
        ' PrintToPrinter, so every copy goes to the same printer without asking again.
        Dim prtName As String = ""
        Dim strInvCopytext As String = ""
        Dim strCopyname() As String
        Dim strcpyname1() As String
        ' The copy text has the form "count#name,name,...". With "2#Original,Duplicate",
        ' strCopyname becomes {"2", "Original,Duplicate"} and strcpyname1 becomes {"Original",
        ' "Duplicate"}. An empty text leaves both arrays unassigned. A non-empty text without "#"
        ' makes strCopyname(1) throw here, outside the main Try.
        strInvCopytext = frmCopyPrint.strClsValue.ToString
        If strInvCopytext = "" Then

        Else
            strCopyname = strInvCopytext.Split("#")
            strcpyname1 = strCopyname(1).Split(",")
        End If

        ' Serves as the index into strcpyname1 for the copy being built and as the count of copies
        ' already printed in the PrintFire loop. It is set only here, above the PrintRecord label,
        ' so the GoTo keeps its value.
        Dim intCopyNo As Integer
        intCopyNo = 0
        ' For a print started from the purchase list, the printer is chosen once, before any work.
        ' Cancelling hides the list's loading picture and returns before the report is touched.
        If strPrintButtonInvLst = "PrintFire" Then
            If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                prtName = PrintDialog1.PrinterSettings.PrinterName
            Else
                frmPurchase_List.picLoading.Visible = False
                Exit Sub
            End If
        End If

        ' Runs once per call. It sits above PrintRecord, so copy passes that jump back skip it and
        ' rebuild the data on whatever it prepared.
        reportNm()
' Target of the GoTo in the PrintFire branch. Everything below is rebuilt on each pass: the data
' table, image bytes, queries, parameters and captions. Only the variables declared above this
' label carry over.
PrintRecord:

        If strInvCopytext = "" Then
        Else
            ' Chooses the copy caption for this pass. With "2#Original,Duplicate", pass 0 sets
            ' strPrintCopy to strInvCopyText1 and pass 1 sets it to strInvCopyText2. On the final
            ' pass, at index 2, the bound Val("2") - 1 = 1 fails, so strPrintCopy keeps the
            ' Duplicate text. A name other than the three listed also leaves it unchanged. A count
            ' larger than the number of names makes strcpyname1(intCopyNo) throw.
            If intCopyNo <= Val(strCopyname(0)) - 1 Then
                If strcpyname1(intCopyNo) = "Original" Then
                    strPrintCopy = strInvCopyText1
                ElseIf strcpyname1(intCopyNo) = "Duplicate" Then
                    strPrintCopy = strInvCopyText2
                ElseIf strcpyname1(intCopyNo) = "Triplicate" Then
                    strPrintCopy = strInvCopyText3
                End If
            End If
        End If



        ' One row per item line is added to this table and handed to the report with
        ' SetDataSource, so the column names must match the report's data fields. Label1 to
        ' Label29 receive text built by the stored formulas, and Label5 is also preset with the
        ' serial number. The byte-array columns carry image files read whole.
        Dim dt As New DataTable("Invoice")
        dt.Columns.Add("Label1", System.Type.GetType("System.String"))
        dt.Columns.Add("Label2", System.Type.GetType("System.String"))
        dt.Columns.Add("Label3", System.Type.GetType("System.String"))
        dt.Columns.Add("Label4", System.Type.GetType("System.String"))
        dt.Columns.Add("Label5", System.Type.GetType("System.String"))
        dt.Columns.Add("Label6", System.Type.GetType("System.String"))
        dt.Columns.Add("Label7", System.Type.GetType("System.String"))
        dt.Columns.Add("Label8", System.Type.GetType("System.String"))
        dt.Columns.Add("Label9", System.Type.GetType("System.String"))
        dt.Columns.Add("Label10", System.Type.GetType("System.String"))
        dt.Columns.Add("Label11", System.Type.GetType("System.String"))
        dt.Columns.Add("Label12", System.Type.GetType("System.String"))
        dt.Columns.Add("Label13", System.Type.GetType("System.String"))
        dt.Columns.Add("Label14", System.Type.GetType("System.String"))
        dt.Columns.Add("Label15", System.Type.GetType("System.String"))
        dt.Columns.Add("Label16", System.Type.GetType("System.String"))
        dt.Columns.Add("Label17", System.Type.GetType("System.String"))
        dt.Columns.Add("Label18", System.Type.GetType("System.String"))
        dt.Columns.Add("Label19", System.Type.GetType("System.String"))
        dt.Columns.Add("Label20", System.Type.GetType("System.String"))
        dt.Columns.Add("Label21", System.Type.GetType("System.String"))
        dt.Columns.Add("Label22", System.Type.GetType("System.String"))
        dt.Columns.Add("Label23", System.Type.GetType("System.String"))
        dt.Columns.Add("Label24", System.Type.GetType("System.String"))
        dt.Columns.Add("Label25", System.Type.GetType("System.String"))
        dt.Columns.Add("Label26", System.Type.GetType("System.String"))
        dt.Columns.Add("Label27", System.Type.GetType("System.String"))
        dt.Columns.Add("Label28", System.Type.GetType("System.String"))
        dt.Columns.Add("Label29", System.Type.GetType("System.String"))
        ' Which file goes into which image column is decided where each row is filled, not by the
        ' order here. strAdv1 lands in ADImage3, strAdv2 in ADImage4, strAdv3 in ADImage and
        ' strAdv4 in ADImage2.
        dt.Columns.Add("ADImage", System.Type.GetType("System.Byte[]"))
        dt.Columns.Add("ADImage2", System.Type.GetType("System.Byte[]"))
        dt.Columns.Add("ADImage3", System.Type.GetType("System.Byte[]"))
        dt.Columns.Add("ADImage4", System.Type.GetType("System.Byte[]"))
        dt.Columns.Add("bkImage", System.Type.GetType("System.Byte[]"))
        dt.Columns.Add("picCompDetails", System.Type.GetType("System.Byte[]")) 'Invoice Add New

        ' Any failure to open the configured file, such as a missing file, falls back to
        ' NoPics.png in the same folder. If that file is missing too, the exception leaves the
        ' method, because this code is outside the main Try. The same pattern repeats for each
        ' image below.
        Dim fsPic As FileStream
        Try
            fsPic = New FileStream(Application.StartupPath + "\plugins\InventImage\" & strPath, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        Catch ex As Exception
            fsPic = New FileStream(Application.StartupPath + "\plugins\InventImage\NoPics.png", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        End Try
        ' Closing the BinaryReader also closes the FileStream under it, which releases the file
        ' handle. ReadBytes returns a new array holding the bytes read, and that array replaces
        ' the one allocated on the declaration. Convert.ToInt32 throws for files of 2 GB or more.
        Dim brs As New BinaryReader(fsPic)
        Dim bkimg(fsPic.Length + 1) As Byte
        bkimg = brs.ReadBytes(Convert.ToInt32(fsPic.Length))
        brs.Close()

        ' Reads the file named by strAdv1, which is stored in ADImage3 on each row.
        Dim fsPicADImage As FileStream
        Try
            fsPicADImage = New FileStream(Application.StartupPath + "\plugins\InventImage\" & strAdv1, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        Catch ex As Exception
            fsPicADImage = New FileStream(Application.StartupPath + "\plugins\InventImage\NoPics.png", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        End Try
        Dim brsADImage As New BinaryReader(fsPicADImage)
        Dim bkADImage(fsPicADImage.Length + 1) As Byte
        bkADImage = brsADImage.ReadBytes(Convert.ToInt32(fsPicADImage.Length))
        brsADImage.Close()

        ' Reads the file named by strAdv2, which is stored in ADImage4 on each row.
        Dim fsPicADImage2 As FileStream
        Try
            fsPicADImage2 = New FileStream(Application.StartupPath + "\plugins\InventImage\" & strAdv2, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        Catch ex As Exception
            fsPicADImage2 = New FileStream(Application.StartupPath + "\plugins\InventImage\NoPics.png", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        End Try
        Dim brsADImage2 As New BinaryReader(fsPicADImage2)
        Dim bkADImage2(fsPicADImage2.Length + 1) As Byte
        bkADImage2 = brsADImage2.ReadBytes(Convert.ToInt32(fsPicADImage2.Length))
        brsADImage2.Close()

        ' Reads the file named by strAdv3, which is stored in ADImage on each row.
        Dim fsPicADImage3 As FileStream
        Try
            fsPicADImage3 = New FileStream(Application.StartupPath + "\plugins\InventImage\" & strAdv3, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        Catch ex As Exception
            fsPicADImage3 = New FileStream(Application.StartupPath + "\plugins\InventImage\NoPics.png", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        End Try
        Dim brsADImage3 As New BinaryReader(fsPicADImage3)
        Dim bkADImage3(fsPicADImage3.Length + 1) As Byte
        bkADImage3 = brsADImage3.ReadBytes(Convert.ToInt32(fsPicADImage3.Length))
        brsADImage3.Close()

        ' Reads the file named by strAdv4, which is stored in ADImage2 on each row.
        Dim fsPicADImage4 As FileStream
        Try
            fsPicADImage4 = New FileStream(Application.StartupPath + "\plugins\InventImage\" & strAdv4, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        Catch ex As Exception
            fsPicADImage4 = New FileStream(Application.StartupPath + "\plugins\InventImage\NoPics.png", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        End Try
        Dim brsADImage4 As New BinaryReader(fsPicADImage4)
        Dim bkADImage4(fsPicADImage4.Length + 1) As Byte
        bkADImage4 = brsADImage4.ReadBytes(Convert.ToInt32(fsPicADImage4.Length))
        brsADImage4.Close()


        ' Reads the file named by strStripImag into picCompDetails. The section showing it is
        ' switched on or off by strPOStripImgYN further down.
        Dim fsPicCmp As FileStream
        Try
            fsPicCmp = New FileStream(Application.StartupPath + "\plugins\InventImage\" & strStripImag, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        Catch ex As Exception
            fsPicCmp = New FileStream(Application.StartupPath + "\plugins\InventImage\NoPics.png", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        End Try
        Dim brsCmp As New BinaryReader(fsPicCmp)
        Dim bkCmp(fsPicCmp.Length + 1) As Byte
        bkCmp = brsCmp.ReadBytes(Convert.ToInt32(fsPicCmp.Length))
        brsCmp.Close()


        ' Scratch values rebuilt for each Product_size or HSN token. strPoSize is reset at the
        ' start of every Product_size token.
        Dim strPoSize As String = ""
        Dim strHSN As String = ""

        ' Two query pipelines share the connection: sqlDs receives the order's data tables and
        ' dtRpt receives the report configuration tables. Each Fill adds rows to a named table
        ' that persists in its dataset. Every table is therefore cleared after use, so the next
        ' Fill into the same name does not append to old rows.
        Dim sqlCmd As New OleDbCommand
        Dim sqlDa As New OleDbDataAdapter
        Dim sqlDs As New DataSet

        Dim sqlCmdRpt As New OleDbCommand
        Dim sqlDaRpt As New OleDbDataAdapter
        Dim dtRpt As New DataSet


        Dim rowNo As Integer = 0
        Dim colNo As Integer = 0
        Dim rwCnt As Integer = 0

        Try

            ' con is shared. Each adapter's Fill opens it if it is closed and returns it to that
            ' state afterwards.
            sqlCmd.Connection = con
            sqlCmdRpt.Connection = con

            ' Rows come in PO_Oth_ID order, which sets both the order and the serial numbers of
            ' the item lines. Both tables are selected with *, so columns that exist in both are
            ' read further down in their qualified form, such as "p.Prod_Id" and "i.Unit_Id".
            sqlCmd.CommandText = "Select * from PO_Oth_Details i, Product_Details_tb p where i.Prod_Id=p.Prod_Id and i.PO_No=? Order by PO_Oth_ID asc"
            ' OleDb parameters bind by position to "?", so the name is only a label. "" & strOrdNo
            ' passes an empty string rather than Nothing when no order number is set.
            sqlCmd.Parameters.AddWithValue("@PONo", "" & strOrdNo)
            sqlDa.SelectCommand = sqlCmd
            sqlDa.Fill(sqlDs, "PO_Othdtls")
            ' Clearing keeps this parameter from being sent with the later commands, which reuse
            ' sqlCmd with different text.
            sqlCmd.Parameters.Clear()

            Dim dRowCnt As Integer
            ' Index of the last item row. It is -1 for an order with no lines, and then the loop
            ' body never runs.
            dRowCnt = sqlDs.Tables("PO_Othdtls").Rows.Count - 1

            Dim dr As DataRow
            Do Until rowNo > dRowCnt

                dr = dt.NewRow()
                ' Serial number counted from 1. A stored formula whose head is "Label5" overwrites
                ' it for that row.
                dr("Label5") = rowNo + 1

                ' The formula rows are fetched again for every item line and cleared at the end of
                ' that line. strRptId is spliced into the SQL, so it must hold a plain number.
                sqlCmdRpt.CommandText = "Select ApplyFormat,Align_Formula  from Report_Concat_Details_tb where Align_FieldObjNm like 'Label%' and RepID=" & strRptId
                sqlDaRpt.SelectCommand = sqlCmdRpt
                sqlDaRpt.Fill(dtRpt, "Rpt_Cont_Dtls")
                rwCnt = 0
                ' Each formula row produces exactly one column value for the current item row.
                Do Until rwCnt > dtRpt.Tables("Rpt_Cont_Dtls").Rows.Count - 1

                    Dim strFormula() As String
                    Dim strformulaIn As String
                    ' Each Align_Formula is "head=body", and both parts are split on "|". Example:
                    ' "Label|1=Prod_Name|Space|~(|Product_size|~)" with Prod_Name "Pipe" and sizes
                    ' "10", "NA", "5" builds "Pipe (10 X 5)" and stores it in column "Label1".
                    ' Only the text between the first and any second "=" is used as the body. A
                    ' formula without "=" throws at strFormula(1).
                    strformulaIn = dtRpt.Tables("Rpt_Cont_Dtls").Rows(rwCnt)("Align_Formula")
                    strFormula = strformulaIn.Split("=")

                    Dim strFiledNm As String = ""
                    Dim strFormulaField As String = ""
                    Dim strSplit() As String = Nothing
                    Dim strStore() As String = Nothing
                    Dim strFiledVal As String = ""

                    Dim strFormalFieldVal As String = strFormula(1).ToString
                    strStore = strFormalFieldVal.Split("|")

                    For colNo = 0 To strStore.Length - 1
                        strFormulaField = strStore(colNo)

                        ' Empty tokens from "||" or a trailing "|" add nothing. NewLine, Space and
                        ' Tab add vbNewLine, a blank and vbTab, while "X" and "-" add themselves.
                        If strFormulaField = "" Then
                        ElseIf strFormulaField = "NewLine" Then
                            strFiledVal = strFiledVal + vbNewLine
                        ElseIf strFormulaField = "Space" Then
                            strFiledVal = strFiledVal + " "
                        ElseIf strFormulaField = "Tab" Then
                            strFiledVal = strFiledVal + vbTab
                        ElseIf strFormulaField = "X" Then
                            strFiledVal = strFiledVal + "X"
                        ElseIf strFormulaField = "-" Then
                            strFiledVal = strFiledVal + "-"
                        ElseIf strFormulaField.StartsWith("~") Then
                            strSplit = strFormulaField.Split("~")
                            strFiledVal = strFiledVal + strSplit(1)
                        ElseIf strFormulaField = "Product_SubHead" Then
                            ' Looks up the sub-heading by the line's Prod_Rel_Id. When it is
                            ' empty, trailing white space is trimmed instead, so a Space or
                            ' NewLine token placed before it leaves no dangling gap. The same rule
                            ' applies to the Unit_Name and plain-column tokens. The lookup runs a
                            ' second time to append the value.
                            If GetValuefromID("SubHeading", "Product_Sub_Rlation_tb", "Prod_Rel_Id=" & sqlDs.Tables("PO_Othdtls").Rows(rowNo).Item("Prod_Rel_Id")).ToString = "" Then
                                strFiledVal = strFiledVal.TrimEnd()
                            Else
                                strFiledVal = strFiledVal + GetValuefromID("SubHeading", "Product_Sub_Rlation_tb", "Prod_Rel_Id=" & sqlDs.Tables("PO_Othdtls").Rows(rowNo).Item("Prod_Rel_Id"))
                            End If
                        ElseIf strFormulaField = "HSN" Then
                            ' Looks up the HSN by the product's qualified "p.Prod_Id". An empty
                            ' HSN triggers the clean-up below instead of appending.
                            strHSN = GetValuefromID("Prod_HSN", "Product_Details_tb", "Prod_Id=" & sqlDs.Tables("PO_Othdtls").Rows(rowNo).Item("p.Prod_Id").ToString)
                            If strHSN = "" Then
                                ' With no HSN, the "HSN CODE :" caption and a trailing bracket or
                                ' line break are removed. Only that last character goes; earlier
                                ' ones in the text built so far stay.
                                strFiledVal = strFiledVal.TrimEnd().Replace("HSN CODE :", "")
                                If Microsoft.VisualBasic.Right(strFiledVal, 1) = "[" Then
                                    strFiledVal = strFiledVal.Remove(strFiledVal.Length - 1)
                                End If
                                If Microsoft.VisualBasic.Right(strFiledVal, 1) = "]" Then
                                    strFiledVal = strFiledVal.Remove(strFiledVal.Length - 1)
                                End If
                                If Microsoft.VisualBasic.Right(strFiledVal, 1) = vbCr Then
                                    strFiledVal = strFiledVal.TrimEnd()
                                End If
                                If Microsoft.VisualBasic.Right(strFiledVal, 1) = vbLf Then
                                    strFiledVal = strFiledVal.TrimEnd()
                                End If

                            Else
                                strFiledVal = strFiledVal + GetValuefromID("Prod_HSN", "Product_Details_tb", "Prod_Id=" & sqlDs.Tables("PO_Othdtls").Rows(rowNo).Item("p.Prod_Id").ToString)
                            End If
                        ElseIf strFormulaField = "TaxPerTot" Then
                            ' Shows the tax rate as a plain number: Tax_Per3 when positive,
                            ' otherwise Tax_Per1 + Tax_Per2. With Tax_Per3 at 0 and the other two
                            ' at 9, this appends "18". With 2.5 and 2.5 it appends "5", because
                            ' Val returns a Double that concatenates without trailing zeros.
                            If Val(sqlDs.Tables("PO_Othdtls").Rows(rowNo).Item("Tax_Per3").ToString) > 0 Then
                                strFiledVal = strFiledVal & Val(sqlDs.Tables("PO_Othdtls").Rows(rowNo).Item("Tax_Per3").ToString)
                            Else
                                strFiledVal = strFiledVal & (Val(sqlDs.Tables("PO_Othdtls").Rows(rowNo).Item("Tax_Per1").ToString) + Val(sqlDs.Tables("PO_Othdtls").Rows(rowNo).Item("Tax_Per2").ToString))
                            End If
                        ElseIf strFormulaField = "Unit_Name" Then
                            ' Looks up the unit name by the line's qualified "i.Unit_Id". An empty
                            ' name trims trailing white space, as for the sub-heading.
                            If GetValuefromID("Unit_Name", "Unit_Dtls", "Unit_Id=" & sqlDs.Tables("PO_Othdtls").Rows(rowNo).Item("i.Unit_Id").ToString) = "" Then
                                strFiledVal = strFiledVal.TrimEnd()
                            Else
                                strFiledVal = strFiledVal + GetValuefromID("Unit_Name", "Unit_Dtls", "Unit_Id=" & sqlDs.Tables("PO_Othdtls").Rows(rowNo).Item("i.Unit_Id").ToString)
                            End If
                        ElseIf strFormulaField = "Discnt" Then
                            ' All four branches give the same shape. Dis_Amt is added as stored,
                            ' with "-" in front when its Val is non-zero. A new line and P_F_Charg
                            ' follow whenever P_F_Charg's text is not exactly "0". Dis_Amt "50"
                            ' with P_F_Charg "20" appends "-50", a line break and "20", while "0"
                            ' and "0" append just "0". The tests compare text, so a stored "0.00"
                            ' counts as non-zero for the packing line.
                            If sqlDs.Tables("PO_Othdtls").Rows(rowNo).Item("Dis_Amt").ToString = "0" Then
                                If sqlDs.Tables("PO_Othdtls").Rows(rowNo).Item("P_F_Charg").ToString = "0" Then
                                    If Val(sqlDs.Tables("PO_Othdtls").Rows(rowNo).Item("Dis_Amt").ToString) = 0 Then
                                        strFiledVal = strFiledVal + sqlDs.Tables("PO_Othdtls").Rows(rowNo).Item("Dis_Amt").ToString
                                    Else
                                        strFiledVal = strFiledVal + "-" + sqlDs.Tables("PO_Othdtls").Rows(rowNo).Item("Dis_Amt").ToString
                                    End If
                                Else
                                    If Val(sqlDs.Tables("PO_Othdtls").Rows(rowNo).Item("Dis_Amt").ToString) = 0 Then
                                        strFiledVal = strFiledVal + sqlDs.Tables("PO_Othdtls").Rows(rowNo).Item("Dis_Amt").ToString
                                    Else
                                        strFiledVal = strFiledVal + "-" + sqlDs.Tables("PO_Othdtls").Rows(rowNo).Item("Dis_Amt").ToString
                                    End If
                                    strFiledVal = strFiledVal & vbNewLine & sqlDs.Tables("PO_Othdtls").Rows(rowNo).Item("P_F_Charg").ToString
                                End If
                            Else
                                If sqlDs.Tables("PO_Othdtls").Rows(rowNo).Item("P_F_Charg").ToString = "0" Then
                                    If Val(sqlDs.Tables("PO_Othdtls").Rows(rowNo).Item("Dis_Amt").ToString) = 0 Then
                                        strFiledVal = strFiledVal + sqlDs.Tables("PO_Othdtls").Rows(rowNo).Item("Dis_Amt").ToString
                                    Else
                                        strFiledVal = strFiledVal + "-" + sqlDs.Tables("PO_Othdtls").Rows(rowNo).Item("Dis_Amt").ToString
                                    End If
                                Else
                                    If Val(sqlDs.Tables("PO_Othdtls").Rows(rowNo).Item("Dis_Amt").ToString) = 0 Then
                                        strFiledVal = strFiledVal + sqlDs.Tables("PO_Othdtls").Rows(rowNo).Item("Dis_Amt").ToString
                                    Else
                                        strFiledVal = strFiledVal + "-" + sqlDs.Tables("PO_Othdtls").Rows(rowNo).Item("Dis_Amt").ToString
                                    End If
                                    strFiledVal = strFiledVal & vbNewLine & sqlDs.Tables("PO_Othdtls").Rows(rowNo).Item("P_F_Charg").ToString
                                End If
                            End If

                        ElseIf strFormulaField = "Product_size" Then
                            ' Joins up to three sizes with " X ", skipping empty and "NA" values.
                            ' Sizes two and three are added only after a usable first size. So
                            ' "10", "NA", "5" gives "10 X 5", while "", "20", "5" gives nothing at
                            ' all.
                            strPoSize = ""
                            If sqlDs.Tables("PO_Othdtls").Rows(rowNo).Item("Product_size1").ToString = "" _
                                Or sqlDs.Tables("PO_Othdtls").Rows(rowNo).Item("Product_size1").ToString = "NA" Then
                            Else
                                strPoSize = sqlDs.Tables("PO_Othdtls").Rows(rowNo).Item("Product_size1").ToString

                            End If
                            If sqlDs.Tables("PO_Othdtls").Rows(rowNo).Item("Product_size2").ToString = "" _
                                Or sqlDs.Tables("PO_Othdtls").Rows(rowNo).Item("Product_size2").ToString = "NA" Then
                            Else
                                If strPoSize = "" Then
                                Else
                                    strPoSize = strPoSize + " X " + "" + sqlDs.Tables("PO_Othdtls").Rows(rowNo).Item("Product_size2").ToString
                                End If


                            End If
                            'Here check 3 filed are empthy or not 
                            If sqlDs.Tables("PO_Othdtls").Rows(rowNo).Item("Product_size3").ToString = "" _
                                Or sqlDs.Tables("PO_Othdtls").Rows(rowNo).Item("Product_size3").ToString = "NA" Then
                            Else
                                If strPoSize = "" Then
                                Else
                                    strPoSize = strPoSize + " X " + "" + sqlDs.Tables("PO_Othdtls").Rows(rowNo).Item("Product_size3").ToString

                                End If
                            End If
                            strFiledVal = strFiledVal + strPoSize
                        Else
                            ' Any other token is read as a column name of the joined item row. An
                            ' unknown name throws and ends the build in the outer Catch. An empty
                            ' value trims trailing white space instead of appending.
                            If sqlDs.Tables("PO_Othdtls").Rows(rowNo).Item(strFormulaField).ToString = "" Then
                                strFiledVal = strFiledVal.TrimEnd()
                            Else
                                strFiledVal = strFiledVal + sqlDs.Tables("PO_Othdtls").Rows(rowNo).Item(strFormulaField).ToString
                            End If
                        End If

                    Next

                    ' When the formula row says "Yes", the whole built text is replaced by
                    ' applyRuppeesformat of its Val, so only a leading number counts. "1250.50"
                    ' passes 1250.5, while text that starts with letters passes 0.
                    If dtRpt.Tables("Rpt_Cont_Dtls").Rows(rwCnt)("ApplyFormat").ToString = "Yes" Then
                        strFiledVal = applyRuppeesformat(Val(strFiledVal))
                    End If

                    Dim strFormulaValue As String
                    strFormulaValue = strFiledVal
                    strFiledVal = ""
                    strFormulaField = ""
                    Dim strSplitHead() As String = Nothing
                    Dim storeHead() As String = Nothing
                    ' The head pieces are joined into the target column name, so "Label|12"
                    ' becomes "Label12". A name that is not a column of dt throws when the value
                    ' is stored.
                    Dim strTitleSplit As String = strFormula(0).ToString
                    strSplitHead = strTitleSplit.Split("|")
                    For colNo = 0 To strSplitHead.Length - 1
                        strFormulaField = strSplitHead(colNo)
                        If strFormulaField = "" Then
                        Else
                            strFiledVal = strFiledVal & strFormulaField
                        End If
                    Next

                    ' If two formula rows share a head, the later one overwrites the earlier value
                    ' for this row.
                    dr(strFiledVal) = strFormulaValue

                    ''Clear all string Array
                    Array.Clear(strStore, 0, strStore.Length)
                    rwCnt = rwCnt + 1
                Loop
                ' Without this, the next item line's Fill would append a second copy of the
                ' formula rows, and every formula would run twice.
                dtRpt.Tables("Rpt_Cont_Dtls").Rows.Clear()

                ' Every row carries the same image bytes. The advertisement columns are filled in
                ' two places, here and after rowNo is incremented. Both assignments land on the
                ' same row because dr still refers to it.
                dr("bkImage") = bkimg
                dr("ADImage3") = bkADImage
                dr("ADImage4") = bkADImage2

                dr("picCompDetails") = bkCmp

                ' Every row except the last is added here. The last row is added after the loop,
                ' once its two remaining image columns are set. Earlier rows get those columns
                ' after being added, which still updates them because dr refers to the row now in
                ' dt. With no item lines dr stays Nothing, so the Add after the loop throws into
                ' the outer Catch and no data source is set.
                If rowNo = dRowCnt Then

                Else
                    dt.Rows.Add(dr)
                End If

                rowNo = rowNo + 1
                dr("ADImage") = bkADImage3
                dr("ADImage2") = bkADImage4

            Loop
            sqlDs.Tables("PO_Othdtls").Rows.Clear()

            dt.Rows.Add(dr)

            ' The data source is bound once the table is complete. Parameters and text objects
            ' below are set on the same rpt afterwards.
            rpt.SetDataSource(dt)

            '=====================================FORMULA FIELD SETTING==================================================

            Dim strFormulaNM As String = ""
            Dim strFormulaObjNm As String = ""

            ' Caption overrides: for each row naming a report object, the object's text becomes
            ' Pur_CustomizedText when that is non-empty, otherwise Pur_ColumnNm. The named object
            ' is used as a text object.
            sqlCmd.CommandText = "Select Rpt_Obj, Pur_ColumnNm,Pur_CustomizedText from PO_AlignCumFormulaSetting_tb where Rpt_Obj<>'' and RepId=" & strRptId
            sqlDa.SelectCommand = sqlCmd
            sqlDa.Fill(sqlDs, "PO_Formuladtls")
            rowNo = 0
            Do Until rowNo > sqlDs.Tables("PO_Formuladtls").Rows.Count - 1
                strFormulaObjNm = sqlDs.Tables("PO_Formuladtls").Rows(rowNo)("Rpt_Obj").ToString
                If strFormulaObjNm = "" Then
                Else
                    If sqlDs.Tables("PO_Formuladtls").Rows(rowNo)("Pur_CustomizedText").ToString = "" Then
                        strFormulaNM = sqlDs.Tables("PO_Formuladtls").Rows(rowNo)("Pur_ColumnNm")
                    Else
                        strFormulaNM = sqlDs.Tables("PO_Formuladtls").Rows(rowNo)("Pur_CustomizedText")
                    End If

                    Dim txtObjCust As CrystalDecisions.CrystalReports.Engine.TextObject
                    txtObjCust = rpt.ReportDefinition.ReportObjects(strFormulaObjNm)
                    txtObjCust.Text = strFormulaNM
                End If
                rowNo = rowNo + 1

            Loop
            sqlDs.Tables("PO_Formuladtls").Rows.Clear()
            '=====================================FORMULA FIELD SETTING FOR GRD==================================================
            strFormulaNM = ""
            strFormulaObjNm = ""

            ' Applies the same override rule to grid column captions, using PurGrd_ColumnNm and
            ' PurGrd_CustomizedText.
            sqlCmd.CommandText = "Select Rpt_Obj, PurGrd_ColumnNm,PurGrd_CustomizedText from POGrd_AlignCumFormulaSetting_tb where Rpt_Obj<>'' and RepId=" & strRptId
            sqlDa.SelectCommand = sqlCmd
            sqlDa.Fill(sqlDs, "PO_GRDFormuladtls")
            rowNo = 0
            Do Until rowNo > sqlDs.Tables("PO_GRDFormuladtls").Rows.Count - 1
                strFormulaObjNm = sqlDs.Tables("PO_GRDFormuladtls").Rows(rowNo)("Rpt_Obj").ToString
                If strFormulaObjNm = "" Then
                Else
                    If sqlDs.Tables("PO_GRDFormuladtls").Rows(rowNo)("PurGrd_CustomizedText").ToString = "" Then
                        strFormulaNM = sqlDs.Tables("PO_GRDFormuladtls").Rows(rowNo)("PurGrd_ColumnNm")
                    Else
                        strFormulaNM = sqlDs.Tables("PO_GRDFormuladtls").Rows(rowNo)("PurGrd_CustomizedText")
                    End If

                    Dim txtObjCust As CrystalDecisions.CrystalReports.Engine.TextObject
                    txtObjCust = rpt.ReportDefinition.ReportObjects(strFormulaObjNm)
                    txtObjCust.Text = strFormulaNM
                End If
                rowNo = rowNo + 1

            Loop
            sqlDs.Tables("PO_GRDFormuladtls").Rows.Clear()
            '=====================================================================================================
            Dim strAddBilTo As String = ""
            Dim strAddBilTo2 As String = ""
            Dim strAddShipTo As String = ""
            Dim strAddBilToTele As String = ""
            Dim strPin As String = ""
            Dim strCity As String = ""
            Dim statename As String = ""

            Dim rowsINo As Integer = 0
            Dim rowSoNNo As Integer = 0
            Dim rowpoNo As Integer = 0
            rowNo = 0
            'FOR DUAL REPORT
            Dim strPrientval As String = ""
            Dim strPrientadd As String = ""
            Dim strPrientpin As String = ""
            Dim strPrientstate As String = ""
            Dim strPrientcity As String = ""
            Dim strPrientcont As String = ""
            Dim strPrientGST As String = ""
            Dim strPrientAdd1 As String = ""
            Dim strPrientAdd2 As String = ""
            Dim strOffAdd1 As String = ""
            Dim strOffadd2 As String = ""

            Dim strBuyNm As String = ""
            Dim strBuyAdd1 As String = ""
            Dim strBuyAdd2 As String = ""
            Dim strQuotNm As String = ""
            Dim strCustGodNM As String = ""
            Dim strBuylineNm As String = ""
            Dim strShipAdd1 As String = ""
            Dim strShipAdd2 As String = ""
            Dim strCustGST As String = ""

            ' Reads the order header joined with its supplier. Only the first row is used.
            sqlCmd.CommandText = "Select * from PO_Details_tb i, Supplier_Details_tb c " & _
                                 " where i.Supplier_ID=c.Supplier_ID and i.PO_No=? "
            sqlCmd.Parameters.AddWithValue("@PONo", "" & strOrdNo)
            sqlDa.SelectCommand = sqlCmd
            sqlDa.Fill(sqlDs, "Purchase_dtls")
            sqlCmd.Parameters.Clear()
            ' rowNo was just reset to 0, so this only checks that the order header exists. Without
            ' a header, none of the supplier, number, date or total parameters are set.
            If rowNo <= sqlDs.Tables("Purchase_dtls").Rows.Count - 1 Then
                ' POID is converted to Integer implicitly and kept for the export file name.
                rowsINo = sqlDs.Tables("Purchase_dtls").Rows(0)("POID").ToString
                rpt.SetParameterValue("paramCustName", sqlDs.Tables("Purchase_dtls").Rows(0)("Supplier_Name").ToString)

                'ADDRESS SET
                strAddBilTo = sqlDs.Tables("Purchase_dtls").Rows(0)("Supplier_AddressB1").ToString
                ' Address lines B1 to B3 are joined with ", ", and the block then ends in "," plus
                ' a line break. A line already ending in "," gets no second comma. Example: B1
                ' "Shop 4", B2 "Ring Rd", B3 empty, city "Town", pincode "400001" and state
                ' "State" give "Shop 4, Ring Rd,", then a line break, then "Town - 400001,
                ' State.".
                If strAddBilTo = "" Then
                Else
                    If Microsoft.VisualBasic.Right(strAddBilTo, 1) = "," Then
                        strAddBilTo = strAddBilTo
                    Else
                        strAddBilTo = strAddBilTo & ","
                    End If
                End If
                If strAddBilTo = "" Then
                    strAddBilTo = sqlDs.Tables("Purchase_dtls").Rows(0)("Supplier_AddressB2").ToString
                Else
                    If sqlDs.Tables("Purchase_dtls").Rows(0)("Supplier_AddressB2").ToString = "" Then
                    Else
                        strAddBilTo = strAddBilTo & " " & sqlDs.Tables("Purchase_dtls").Rows(0)("Supplier_AddressB2").ToString
                    End If
                End If
                If strAddBilTo = "" Then
                Else
                    If Microsoft.VisualBasic.Right(strAddBilTo, 1) = "," Then
                        strAddBilTo = strAddBilTo
                    Else
                        strAddBilTo = strAddBilTo & ","
                    End If
                End If
                If strAddBilTo = "" Then
                    strAddBilTo = sqlDs.Tables("Purchase_dtls").Rows(0)("Supplier_AddressB3").ToString
                Else
                    If sqlDs.Tables("Purchase_dtls").Rows(0)("Supplier_AddressB3").ToString = "" Then
                    Else
                        strAddBilTo = strAddBilTo & " " & sqlDs.Tables("Purchase_dtls").Rows(0)("Supplier_AddressB3").ToString
                    End If
                End If

                If strAddBilTo = "" Then
                Else
                    If Microsoft.VisualBasic.Right(strAddBilTo, 1) = "," Then
                        strAddBilTo = strAddBilTo
                    Else
                        strAddBilTo = strAddBilTo & ","
                    End If
                End If

                If strAddBilTo = "" Then
                Else
                    If Microsoft.VisualBasic.Right(strAddBilTo, 1) = "," Then
                        strAddBilTo = strAddBilTo & vbNewLine
                    Else
                        strAddBilTo = strAddBilTo & "," & vbNewLine
                    End If
                End If

                ' City and state come from Master_City_info only when Master_ID is set and is not
                ' "0". The lookup expects a matching row, and a missing one throws at Rows(0).
                If sqlDs.Tables("Purchase_dtls").Rows(0)("Master_ID").ToString = "" Or sqlDs.Tables("Purchase_dtls").Rows(0)("Master_ID").ToString = "0" Then
                Else

                    sqlCmdRpt.CommandText = "Select * from Master_City_info where Master_ID=" & sqlDs.Tables("Purchase_dtls").Rows(0)("Master_ID").ToString
                    sqlDaRpt.SelectCommand = sqlCmdRpt
                    sqlDaRpt.Fill(dtRpt, "MasterCity")

                    statename = dtRpt.Tables("MasterCity").Rows(0)("Master_State").ToString
                    strCity = dtRpt.Tables("MasterCity").Rows(0)("Master_City").ToString
                    dtRpt.Tables("MasterCity").Rows.Clear()
                End If

                ' The city follows the line break directly, with no separator.
                If strCity = "" Then
                Else
                    strAddBilTo = strAddBilTo & "" & strCity
                End If

                ' The pincode is added as " - 400001," after text that does not end in a comma,
                ' and as "-400001," after one that does. The state then follows the comma with a
                ' space and a closing full stop.
                If sqlDs.Tables("Purchase_dtls").Rows(0)("Pincode").ToString = "" Then
                Else
                    If Microsoft.VisualBasic.Right(strAddBilTo, 1) = "," Then
                        strAddBilTo = strAddBilTo & "-" & sqlDs.Tables("Purchase_dtls").Rows(0)("Pincode").ToString & ","
                    Else
                        strAddBilTo = strAddBilTo & " - " & sqlDs.Tables("Purchase_dtls").Rows(0)("Pincode").ToString & ","
                    End If
                End If
                If statename = "" Then
                Else
                    If Microsoft.VisualBasic.Right(strAddBilTo, 1) = "," Then
                        strAddBilTo = strAddBilTo & " " & statename & "."
                    Else
                        strAddBilTo = strAddBilTo & "," & statename & "."
                    End If

                End If

                ' Tele1, Tele2 and Mob1 are joined as "111/ 222/ 333", with empty values skipped.
                ' Tele1 "111", Tele2 empty and Mob1 "333" give "111/ 333". An empty Mob1 after
                ' non-empty phones leaves the text ending in "/". A "Cont. : " prefix is added
                ' only when some number exists.
                strAddBilToTele = sqlDs.Tables("Purchase_dtls").Rows(0)("Supplier_Tele1").ToString
                If strAddBilToTele = "" Then
                Else
                    If Microsoft.VisualBasic.Right(strAddBilToTele, 1) = "/" Then
                        strAddBilToTele = strAddBilToTele
                    Else
                        strAddBilToTele = strAddBilToTele & "/"
                    End If

                End If
                If strAddBilToTele = "" Then
                    strAddBilToTele = sqlDs.Tables("Purchase_dtls").Rows(0)("Supplier_Tele2").ToString
                Else
                    If sqlDs.Tables("Purchase_dtls").Rows(0)("Supplier_Tele2").ToString = "" Then
                    Else
                        strAddBilToTele = strAddBilToTele & " " & sqlDs.Tables("Purchase_dtls").Rows(0)("Supplier_Tele2").ToString
                    End If
                End If

                If strAddBilToTele = "" Then
                Else
                    If Microsoft.VisualBasic.Right(strAddBilToTele, 1) = "/" Then
                        strAddBilToTele = strAddBilToTele
                    Else
                        strAddBilToTele = strAddBilToTele & "/"
                    End If

                End If
                If strAddBilToTele = "" Then
                    strAddBilToTele = sqlDs.Tables("Purchase_dtls").Rows(0)("Supplier_Mob1").ToString
                Else
                    If sqlDs.Tables("Purchase_dtls").Rows(0)("Supplier_Mob1").ToString = "" Then
                    Else
                        strAddBilToTele = strAddBilToTele & " " & sqlDs.Tables("Purchase_dtls").Rows(0)("Supplier_Mob1").ToString
                    End If
                End If

                If strAddBilToTele = "" Then
                Else
                    strAddBilToTele = "Cont. : " & strAddBilToTele
                End If

                ' The contact line is added after a line break even when it is empty. strAddBilTo2
                ' starts empty here, so paramCustAdd2 receives only the line break and the contact
                ' line.
                strAddBilTo = strAddBilTo & vbNewLine & strAddBilToTele
                strAddBilTo2 = strAddBilTo2 & vbNewLine & strAddBilToTele

                'GST Details Parameter
                Dim strCustGSTAssign As String = ""
                Dim strCustGSTAss As Boolean = False
                ' When GST does not apply, the stored GST number is shown as is. When it applies,
                ' a stored "NA" is shown as "Unregistered".
                strCustGSTAss = sqlDs.Tables("Purchase_dtls").Rows(0)("Supplier_GSTApplicable")
                If strCustGSTAss = False Then
                    strCustGSTAssign = "GST No.: " + sqlDs.Tables("Purchase_dtls").Rows(0)("Supplier_GST_NO").ToString
                Else
                    If sqlDs.Tables("Purchase_dtls").Rows(0)("Supplier_GST_NO").ToString = "NA" Then
                        strCustGSTAssign = "GST No.: " + "Unregistered"
                    Else
                        strCustGSTAssign = "GST No.: " + sqlDs.Tables("Purchase_dtls").Rows(0)("Supplier_GST_NO").ToString
                    End If
                End If



                rpt.SetParameterValue("paramCustVat", strCustGSTAssign)
                rpt.SetParameterValue("paramCustAdd", strAddBilTo)
                rpt.SetParameterValue("paramCustAdd2", strAddBilTo2)


                ''Here Invoice Settting to given prifix for Add
                Dim strPInvNoPre As String
                ' With strPOPreYN "False", the stored number is split on "-" and its second part
                ' is prefixed with strPOPreFix and a space. "PO-125" with prefix "ORD" prints "ORD
                ' 125", and "PO-12-A" prints "ORD 12". A number without "-" throws.
                strPInvNoPre = sqlDs.Tables("Purchase_dtls").Rows(0)("PO_No").ToString
                If strPOPreYN = "False" Then
                    Dim strPoPresID() As String = Nothing
                    strPoPresID = strPInvNoPre.Split("-")
                    strPInvNoPre = strPOPreFix + " " + strPoPresID(1)
                    Array.Clear(strPoPresID, 0, strPoPresID.Length)
                End If


                rpt.SetParameterValue("paramInvNo", strPInvNoPre)

                Dim strExecDate As String
                ' Req_No is sent as paramOrdNo and Req_Date as paramOrDt. Both dates use the
                ' dd/MM/yyyy pattern.
                strExecDate = sqlDs.Tables("Purchase_dtls").Rows(0)("Req_No").ToString

                rpt.SetParameterValue("paramInvDate", Format((sqlDs.Tables("Purchase_dtls").Rows(0)("PO_Date")), "dd/MM/yyyy"))
                rpt.SetParameterValue("paramDisThro", sqlDs.Tables("Purchase_dtls").Rows(0)("DeliveryType").ToString)

                rpt.SetParameterValue("paramOrdNo", strExecDate)

                rpt.SetParameterValue("paramOrDt", Format((sqlDs.Tables("Purchase_dtls").Rows(0)("Req_Date")), "dd/MM/yyyy"))

                rpt.SetParameterValue("paramGrandTot", sqlDs.Tables("Purchase_dtls").Rows(0)("Grd_Amt").ToString)
                rpt.SetParameterValue("paramInvTot", sqlDs.Tables("Purchase_dtls").Rows(0)("PO_Tot_Amt").ToString)
                ' The amount in words is built from Val of Grd_Amt, the same value sent as
                ' paramGrandTot.
                rpt.SetParameterValue("paramAmtInWords", AmtInWord(Val(sqlDs.Tables("Purchase_dtls").Rows(0)("Grd_Amt").ToString)))
                rpt.SetParameterValue("paramDisPer", sqlDs.Tables("Purchase_dtls").Rows(0)("Dis_Per").ToString)

                rpt.SetParameterValue("paramDiscount", sqlDs.Tables("Purchase_dtls").Rows(0)("Dis_Amt").ToString)
                rpt.SetParameterValue("paramPack", sqlDs.Tables("Purchase_dtls").Rows(0)("P_F_Charg").ToString)
                rpt.SetParameterValue("paramSubTot", sqlDs.Tables("Purchase_dtls").Rows(0)("Sub_Total").ToString)
                rpt.SetParameterValue("paramTaxPer", sqlDs.Tables("Purchase_dtls").Rows(0)("Tax_Per1").ToString)
                rpt.SetParameterValue("paramTax", sqlDs.Tables("Purchase_dtls").Rows(0)("Tax_Amt1").ToString)
                rpt.SetParameterValue("paramLBT_Per", sqlDs.Tables("Purchase_dtls").Rows(0)("Tax_Per2").ToString)
                rpt.SetParameterValue("paramLBT", sqlDs.Tables("Purchase_dtls").Rows(0)("Tax_Amt2").ToString)

                ' When Tax_Per3 is stored as exactly "0", the heading is the tax name alone.
                ' Otherwise the rate follows the name, so "IGST" and "18" give "IGST 18%".
                If sqlDs.Tables("Purchase_dtls").Rows(0)("Tax_Per3").ToString = "0" Then
                    rpt.SetParameterValue("paramIGSTHead", sqlDs.Tables("Purchase_dtls").Rows(0)("Tax_Name3").ToString)
                    rpt.SetParameterValue("paramIGSTAmt", sqlDs.Tables("Purchase_dtls").Rows(0)("Tax_Amt3").ToString)
                Else
                    rpt.SetParameterValue("paramIGSTHead", sqlDs.Tables("Purchase_dtls").Rows(0)("Tax_Name3").ToString + " " + sqlDs.Tables("Purchase_dtls").Rows(0)("Tax_Per3").ToString & "%")
                    rpt.SetParameterValue("paramIGSTAmt", sqlDs.Tables("Purchase_dtls").Rows(0)("Tax_Amt3").ToString)
                End If

                Dim txtOthCust2 As CrystalDecisions.CrystalReports.Engine.TextObject
                ' Tax captions come from the header's Tax_Name1 and Tax_Name2. A later check
                ' replaces a caption reading "0%" with "NO TAX" or "NO LBT".
                txtOthCust2 = rpt.ReportDefinition.ReportObjects("txtTax")
                txtOthCust2.Text = sqlDs.Tables("Purchase_dtls").Rows(0)("Tax_Name1").ToString

                Dim txtOthCust3 As CrystalDecisions.CrystalReports.Engine.TextObject
                txtOthCust3 = rpt.ReportDefinition.ReportObjects("txtLBT")
                txtOthCust3.Text = sqlDs.Tables("Purchase_dtls").Rows(0)("Tax_Name2").ToString

                ' For two specific company names, the other-charges line is relabelled "Round Off"
                ' and shows Round_Off. Every other company shows Other_ChrNm with Other_Amt.
                ' Contains is case-sensitive.
                If strCmpName.Contains("Contoso") Or strCmpName.Contains("Fabrikam") Then
                    Dim txtOthCust As CrystalDecisions.CrystalReports.Engine.TextObject
                    txtOthCust = rpt.ReportDefinition.ReportObjects("txtOthTxt")
                    txtOthCust.Text = "Round Off"
                    rpt.SetParameterValue("paramOthTxt", sqlDs.Tables("Purchase_dtls").Rows(0)("Round_Off").ToString)
                Else
                    Dim txtOthCust As CrystalDecisions.CrystalReports.Engine.TextObject
                    txtOthCust = rpt.ReportDefinition.ReportObjects("txtOthTxt")
                    txtOthCust.Text = sqlDs.Tables("Purchase_dtls").Rows(0)("Other_ChrNm").ToString
                    rpt.SetParameterValue("paramOthTxt", sqlDs.Tables("Purchase_dtls").Rows(0)("Other_Amt").ToString)
                End If

                rpt.SetParameterValue("paramCustom", sqlDs.Tables("Purchase_dtls").Rows(0)("PO_Cust1").ToString)
                rpt.SetParameterValue("paramCustom2", sqlDs.Tables("Purchase_dtls").Rows(0)("PO_Cust2").ToString)
                rpt.SetParameterValue("paramCustom3", sqlDs.Tables("Purchase_dtls").Rows(0)("PO_Cust3").ToString)
                rpt.SetParameterValue("paramCustom4", sqlDs.Tables("Purchase_dtls").Rows(0)("PO_Cust4").ToString)
            End If

            sqlDs.Tables("Purchase_dtls").Rows.Clear()

            ' The company GST caption gets its "GST No. " prefix only when a number is set.
            ' Otherwise the parameter is empty.
            Dim strHeadVatRigs As String = strCmpGST
            If strHeadVatRigs = "" Then
            Else
                strHeadVatRigs = "GST No. " + strHeadVatRigs
            End If
            Dim strPrintType, strStripAdv As String
            strPrintType = ""
            strStripAdv = ""
            strPrintType = strPOPrint
            strStripAdv = strPOStripImgYN

            ' For "blank" with strip image "False", the page header shows and the company image
            ' section is hidden. For "blank" with any other strip value, the image shows and the
            ' header is hidden. Any other print type hides both. The advertisement header and
            ' footer sections are hidden in every case.
            If strPOPrint = "blank" Then 'For Blank Sheet
                If strPOStripImgYN = "False" Then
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

            rpt.SetParameterValue("paramInvHeader", strPOHead)
            rpt.SetParameterValue("paramVatLaw", strCond1)
            rpt.SetParameterValue("paramSign", strPOSignDtls)

            rpt.SetParameterValue("paramVat", strHeadVatRigs)
            rpt.SetParameterValue("paramTerms", strPOTrms)
            rpt.SetParameterValue("paramCMPName", strCmpName)
            rpt.SetParameterValue("paramCmpNameSign", strCmpName)
            rpt.SetParameterValue("paramAdd", strCmpAdd)
            rpt.SetParameterValue("paramAdd2", strCmpAdd2)
            rpt.SetParameterValue("paramGodNM", strGod)
            rpt.SetParameterValue("paramBuLin", strBusiLn)
            rpt.SetParameterValue("paramNote", "")
            rpt.SetParameterValue("paramWeb", strWebsite)
            rpt.SetParameterValue("paramEmail", strEmail1)
            ' Company contact is "Tele1 / Mob1" when both are set, either one alone otherwise, and
            ' empty when neither is set.
            Dim strBusiLnTele As String = ""
            strBusiLnTele = strTele1

            If strTele1 = "" Then
                strBusiLnTele = strMob1
            Else
                If strMob1 = "" Then
                Else
                    strBusiLnTele = strTele1 & " / " & strMob1
                End If
            End If

            rpt.SetParameterValue("paramContact", strBusiLnTele)
            'For other Address
            sqlCmdRpt.CommandText = "Select ApplyFormat,Align_Formula  from Report_Concat_Details_tb where Align_FieldObjNm NOT like 'Label%' and RepID=" & strRptId
            sqlDaRpt.SelectCommand = sqlCmdRpt
            sqlDaRpt.Fill(dtRpt, "Rpt_Cont_Dtls")
            rwCnt = 0
            Do Until rwCnt > dtRpt.Tables("Rpt_Cont_Dtls").Rows.Count - 1

                Dim strFormula As String
                Dim strFormulaText As String = ""
                Dim strSplitOth() As String = Nothing
                Dim strSplitheadCrpt() As String = Nothing
                Dim strFiedText As String = ""
                strFormulaText = dtRpt.Tables("Rpt_Cont_Dtls").Rows(rwCnt)("Align_Formula")
                strSplitOth = strFormulaText.Split("=")
                Dim strFormulaOth As String = ""
                Dim strFormulaFieldOth As String = ""
                Dim strFormulaValueOth As String = strSplitOth(1).ToString

                Dim storeOth() As String = Nothing
                storeOth = strFormulaValueOth.Split("|")

                For colNo = 0 To storeOth.Length - 1
                    strFormulaFieldOth = storeOth(colNo)
                    If strFormulaFieldOth = "" Then

                    ElseIf strFormulaFieldOth = "NewLine" Then
                        strFiedText = strFiedText + vbNewLine
                    ElseIf strFormulaFieldOth = "Space" Then
                        strFiedText = strFiedText + " "
                    ElseIf strFormulaFieldOth = "Tab" Then
                        strFiedText = strFiedText + vbTab
                    ElseIf strFormulaFieldOth = "X" Then
                        strFiedText = strFiedText + "X"
                    ElseIf strFormulaFieldOth = "-" Then
                        strFiedText = strFiedText + "-"
                    ElseIf strFormulaFieldOth.StartsWith("~") Then
                        strSplitheadCrpt = strFormulaFieldOth.Split("~")
                        strFiedText = strFiedText + strSplitheadCrpt(1)
                    Else
                        Try
                            Dim paramFormula As CrystalDecisions.Shared.ParameterDiscreteValue
                            Dim ParamFieldDefinition As CrystalDecisions.CrystalReports.Engine.ParameterFieldDefinition
                            ' A token is first read as a report parameter. If that read fails, the
                            ' Catch reads a text object of that name instead. When neither exists,
                            ' the exception raised inside the Catch reaches the outer one and the
                            ' build stops.
                            ParamFieldDefinition = (rpt.DataDefinition.ParameterFields.Item(strFormulaFieldOth))
                            ' Only the first current value counts. An empty value trims trailing
                            ' white space, and a parameter with no current values adds nothing.
                            For Each paramFormula In ParamFieldDefinition.CurrentValues
                                If paramFormula.Value.ToString = "" Then
                                    strFiedText = strFiedText.TrimEnd()
                                Else
                                    strFiedText = strFiedText & paramFormula.Value
                                End If
                                Exit For
                            Next

                        Catch ex As Exception
                            Dim txtObjCust As CrystalDecisions.CrystalReports.Engine.TextObject
                            txtObjCust = rpt.ReportDefinition.ReportObjects(strFormulaFieldOth)
                            strFiedText = strFiedText & txtObjCust.Text
                        End Try
                    End If
                Next

                ' Uses the same Val-based formatting as the item labels, so only a leading number
                ' in the built text survives.
                If dtRpt.Tables("Rpt_Cont_Dtls").Rows(rwCnt)("ApplyFormat").ToString = "Yes" Then
                    strFiedText = applyRuppeesformat(Val(strFiedText))
                End If

                Dim strFormulaValueOther As String
                strFormulaValueOther = strFiedText
                strFiedText = ""
                strFormulaOth = ""
                Dim storeOthHead() As String = Nothing
                Dim strHeadOth As String = strSplitOth(0).ToString
                storeOthHead = strHeadOth.Split("|")

                For colNo = 0 To storeOthHead.Length - 1
                    strFormulaFieldOth = storeOthHead(colNo)
                    If strFormulaFieldOth = "" Then

                    Else
                        strFiedText = strFiedText & strFormulaFieldOth
                    End If

                Next
                ' The joined head names the target. It is a parameter if setting one succeeds,
                ' otherwise a text object whose text is replaced.
                Try
                    rpt.SetParameterValue(strFiedText, strFormulaValueOther)
                Catch ex As Exception
                    Dim txtObjCust As CrystalDecisions.CrystalReports.Engine.TextObject
                    txtObjCust = rpt.ReportDefinition.ReportObjects(strFiedText)
                    txtObjCust.Text = strFormulaValueOther
                End Try

                Array.Clear(storeOth, 0, storeOth.Length)
                rwCnt = rwCnt + 1
            Loop
            dtRpt.Tables("Rpt_Cont_Dtls").Rows.Clear()

            ' Margins are stored in inches and converted to twips at 1440 per inch, so "0.5"
            ' becomes 720. They apply only when strPOPrint is "print", and an empty setting gives
            ' 0.
            If strPrintType = "print" Then
                Dim pgBottom As CrystalDecisions.Shared.PageMargins
                With rpt.PrintOptions
                    pgBottom.topMargin = Val(strTopMarg) * 1440
                    pgBottom.leftMargin = Val(strLftMarg) * 1440
                    pgBottom.rightMargin = Val(strRhtMarg) * 1440
                    pgBottom.bottomMargin = Val(strBtmMarg) * 1440
                    .ApplyPageMargins(pgBottom)
                End With
            End If

            ' Runs after the caption overrides and the second formula pass, so it sees their final
            ' text. Only an exact "0%" after trimming is replaced.
            Dim txtCust3 As CrystalDecisions.CrystalReports.Engine.TextObject
            txtCust3 = rpt.ReportDefinition.ReportObjects("txtTax")
            If Trim(txtCust3.Text) = "0%" Then
                txtCust3.Text = "NO TAX"
            End If

            Dim txtCust4 As CrystalDecisions.CrystalReports.Engine.TextObject
            txtCust4 = rpt.ReportDefinition.ReportObjects("txtLBT")
            If Trim(txtCust4.Text) = "0%" Then
                txtCust4.Text = "NO LBT"
            End If

            ' In export mode the copy caption is strPOCopyText1, and the report goes to a PDF file
            ' instead of the viewer or a printer. The page buttons below are still set afterwards.
            If strExport = "Y" Then
                Try
                    Dim txtCust2 As CrystalDecisions.CrystalReports.Engine.TextObject
                    txtCust2 = rpt.ReportDefinition.ReportObjects("txt_Copy")
                    txtCust2.Text = strPOCopyText1
                    Dim DiskOpts As New CrystalDecisions.Shared.DiskFileDestinationOptions
                    Dim wordExprt As New PdfRtfWordFormatOptions

                    ' The file goes to My Documents, with POID followed directly by the day,
                    ' month and year digits. Any export error is ignored, so no file and no
                    ' message result.
                    DiskOpts.DiskFileName = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "POoice" & "-[Export-" & rowsINo & Format(DateTime.Today, "ddMMyyyy") & "].pdf")
                    Dim CrExportOptions As ExportOptions
                    CrExportOptions = rpt.ExportOptions
                    With CrExportOptions
                        .ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
                        .ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
                        .DestinationOptions = DiskOpts
                    End With

                    rpt.Export()
                Catch ex As Exception

                End Try
            Else
                ' In preview mode, a dual report shows two captions, strPOCopyText1 in txt_Copy
                ' and strPOCopyText2 in txt_Copy1. A single report shows strPrintCopy. The viewer
                ' receives rpt only after all text is set.
                If strPrintDefault = True Then
                    If strRptType = "dual" Then
                        Dim txtCust2 As CrystalDecisions.CrystalReports.Engine.TextObject
                        txtCust2 = rpt.ReportDefinition.ReportObjects("txt_Copy")
                        txtCust2.Text = strPOCopyText1
                        Dim txtCust1 As CrystalDecisions.CrystalReports.Engine.TextObject
                        txtCust1 = rpt.ReportDefinition.ReportObjects("txt_Copy1")
                        txtCust1.Text = strPOCopyText2
                    Else
                        Dim txtCust2 As CrystalDecisions.CrystalReports.Engine.TextObject
                        txtCust2 = rpt.ReportDefinition.ReportObjects("txt_Copy")
                        txtCust2.Text = strPrintCopy
                    End If

                    CrystalReportViewer2.ReportSource = rpt
                Else
                    Dim endPage, fromPage, toPage As Integer

                    endPage = rpt.FormatEngine.GetLastPageNumber(New CrystalDecisions.Shared.ReportPageRequestContext)

                    ' From the list, each pass prints one copy with the caption chosen for that
                    ' pass near PrintRecord.
                    If strPrintButtonInvLst = "PrintFire" Then
                        Dim txtCust2 As CrystalDecisions.CrystalReports.Engine.TextObject
                        txtCust2 = rpt.ReportDefinition.ReportObjects("txt_Copy")
                        txtCust2.Text = strPrintCopy

                        ' intCopyNo counts the copies already sent. With "2#Original,Duplicate",
                        ' the Original prints at 0 and the Duplicate at 1. The third pass rebuilds
                        ' the report once more and then returns here at 2. This return also skips
                        ' the page-button setup, so the loading indicator is hidden first.
                        If intCopyNo = Val(strCopyname(0)) Then
                            frmPurchase_List.picLoading.Visible = False
                            Exit Sub
                        End If
                        ' PrintToPrinter(1, True, 0, 0) prints one collated copy of all pages on
                        ' the printer picked at the start.
                        rpt.PrintOptions.PrinterName = prtName
                        rpt.PrintToPrinter(1, True, 0, 0)
                        intCopyNo = intCopyNo + 1

                        ' Sends control back to PrintRecord to rebuild the report with the next
                        ' copy name.
                        GoTo PrintRecord
                    End If

                    ' Direct printing outside the list sets captions as for preview, then shows
                    ' the printer dialog on each call. Cancelling skips printing but still
                    ' continues to the page buttons.
                    If strRptType = "dual" Then
                        Dim txtCust2 As CrystalDecisions.CrystalReports.Engine.TextObject
                        txtCust2 = rpt.ReportDefinition.ReportObjects("txt_Copy")
                        txtCust2.Text = strPOCopyText1
                        Dim txtCust1 As CrystalDecisions.CrystalReports.Engine.TextObject
                        txtCust1 = rpt.ReportDefinition.ReportObjects("txt_Copy1")
                        txtCust1.Text = strPOCopyText2
                    Else
                        Dim txtCust2 As CrystalDecisions.CrystalReports.Engine.TextObject
                        txtCust2 = rpt.ReportDefinition.ReportObjects("txt_Copy")
                        txtCust2.Text = strPrintCopy
                    End If

                    If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        prtName = PrintDialog1.PrinterSettings.PrinterName
                        rpt.PrintOptions.PrinterName = prtName
                        rpt.PrintToPrinter(1, True, 0, 0)
                    End If
                End If
            End If

            ' The label text comes from getTotalPageDetails, and the buttons follow TotalPage. A
            ' single page disables all four buttons and gives them their _DL images. More pages
            ' enable Next and Last with _N images, while Previous and First stay disabled with _DL
            ' images.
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

        End Try

        ' Also reached after an error swallowed by the Catch above, but not after the early
        ' returns at the printer dialog or at the end of the copy loop, which hide it themselves.
        frmPurchase_List.picLoading.Visible = False
    End Sub


End Class
