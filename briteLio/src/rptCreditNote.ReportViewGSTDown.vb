Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports
Imports System.Drawing.Printing
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
Imports CrystalDecisions.Windows.Forms
Imports System.IO

Imports WinJavaCompiler
Imports getValueYearPreID

Partial Public Class rptCreditNote
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Builds the credit note report from the credit note lines, the note header and the customer
    ''' row, then exports it, previews it or prints it. The Do loop runs once, except in the
    ''' PrintFire path, where it repeats once per requested copy.
    ''' </summary>
    Friend Sub reportViewGSTDown()
        Dim rowInv As DataRow
        Dim strCopyText() As String
        Dim strCopyList() As String
        ' bytInvQty has two jobs: it counts how many copies have been printed, and it is the index
        ' into strCopyList for the next copy label.
        Dim bytInvQty As Integer
        Dim strPrinterName As String = ""
        Dim strPrintButton As String
        ' The value is expected as "count#name,name,..."; for example "2#Original,Duplicate" means
        ' two copies labelled Original and then Duplicate.
        strPrintButton = frmCopyPrint.strClsValue.ToString
        ' When the value is empty, strCopyText and strCopyList stay unassigned and the copy-label
        ' step inside the loop is skipped. This line and the Split below are outside any Try, so
        ' an exception here leaves the method directly.
        If strPrintButton = "" Then
        Else
            strCopyText = strPrintButton.Split("#")
            ' The copy names after the "#" are read as a comma list with no trimming. "
            ' Duplicate", with a leading blank, would not match any of the three names checked in
            ' the loop.
            strCopyList = strCopyText(1).Split(",")
        End If

        ' The count starts at zero, so the first pass uses the first name in the list, and the
        ' first print is copy number one.
        bytInvQty = 0
        ' The printer is chosen once, before any copy is built; cancelling leaves the method
        ' before anything is loaded.
        If strPrintButtonInvLst = "PrintFire" Then
            If (PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                strPrinterName = PrintDialog1.PrinterSettings.PrinterName
            Else
                frmCreditList.picLoading.Visible = False
                Exit Sub

            End If
        End If
        ' reportNm is called once for the whole method, not once per copy pass.
        reportNm()
        ' This is the copy loop. Only the PrintFire branch uses Continue Do to return here; every
        ' other path reaches the Exit Do at the bottom after one pass.
        Do While True
            If strPrintButton = "" Then

            Else
                ' The copy name is looked up by position in the list. A name other than Original,
                ' Duplicate or Triplicate leaves strPrintCopy as it was.
                If bytInvQty <= Val(strCopyText(0)) - 1 Then
                    If strCopyList(bytInvQty) = "Original" Then
                        strPrintCopy = strInvCopyText1
                    ElseIf strCopyList(bytInvQty) = "Duplicate" Then
                        strPrintCopy = strInvCopyText2
                    ElseIf strCopyList(bytInvQty) = "Triplicate" Then
                        strPrintCopy = strInvCopyText3
                    End If
                End If

            End If
            ' These arrays are declared inside the loop, so each pass reads the image files again.
            ' Every pass therefore works on freshly loaded bytes.
            Dim bytFirstImage(), bytSecondImage(), bytThirdImage(), bytFourthImage() As Byte
            Dim bytStripImage(), bytCompBackImage() As Byte
            ' These column names are the field names the report binds to through SetDataSource at
            ' 361.
            Dim dtTInvoice As New DataTable("Invoice")
            ' Every Label column is typed as String, so numbers such as the serial number in
            ' Label5 are stored as their text form.
            dtTInvoice.Columns.Add("Label1", Type.GetType("System.String"))
            dtTInvoice.Columns.Add("Label2", Type.GetType("System.String"))
            dtTInvoice.Columns.Add("Label3", Type.GetType("System.String"))
            dtTInvoice.Columns.Add("Label4", Type.GetType("System.String"))
            dtTInvoice.Columns.Add("Label5", Type.GetType("System.String"))
            dtTInvoice.Columns.Add("Label6", Type.GetType("System.String"))
            dtTInvoice.Columns.Add("Label7", Type.GetType("System.String"))
            dtTInvoice.Columns.Add("Label8", Type.GetType("System.String"))
            dtTInvoice.Columns.Add("Label9", Type.GetType("System.String"))
            dtTInvoice.Columns.Add("Label10", Type.GetType("System.String"))
            dtTInvoice.Columns.Add("Label11", Type.GetType("System.String"))
            dtTInvoice.Columns.Add("Label12", Type.GetType("System.String"))
            dtTInvoice.Columns.Add("Label13", Type.GetType("System.String"))
            dtTInvoice.Columns.Add("Label14", Type.GetType("System.String"))
            dtTInvoice.Columns.Add("Label15", Type.GetType("System.String"))
            dtTInvoice.Columns.Add("Label16", Type.GetType("System.String"))
            dtTInvoice.Columns.Add("Label17", Type.GetType("System.String"))
            dtTInvoice.Columns.Add("Label18", Type.GetType("System.String"))
            dtTInvoice.Columns.Add("Label19", Type.GetType("System.String"))
            dtTInvoice.Columns.Add("Label20", Type.GetType("System.String"))
            dtTInvoice.Columns.Add("Label21", Type.GetType("System.String"))
            dtTInvoice.Columns.Add("Label22", Type.GetType("System.String"))
            dtTInvoice.Columns.Add("Label23", Type.GetType("System.String"))
            dtTInvoice.Columns.Add("Label24", Type.GetType("System.String"))
            dtTInvoice.Columns.Add("Label25", Type.GetType("System.String"))
            dtTInvoice.Columns.Add("Label26", Type.GetType("System.String"))
            dtTInvoice.Columns.Add("Label27", Type.GetType("System.String"))
            dtTInvoice.Columns.Add("Label28", Type.GetType("System.String"))
            dtTInvoice.Columns.Add("Label29", Type.GetType("System.String"))

            ' The six Byte[] columns hold raw image file bytes, one copy per data row. The report
            ' reads them from each row.
            dtTInvoice.Columns.Add("ADImage", Type.GetType("System.Byte[]"))

            dtTInvoice.Columns.Add("ADImage2", Type.GetType("System.Byte[]"))
            dtTInvoice.Columns.Add("ADImage3", Type.GetType("System.Byte[]"))
            dtTInvoice.Columns.Add("ADImage4", Type.GetType("System.Byte[]"))

            dtTInvoice.Columns.Add("bkImage", Type.GetType("System.Byte[]"))
            dtTInvoice.Columns.Add("picCompDetails", Type.GetType("System.Byte[]"))
            ' Each of the six images is loaded the same way. Open the configured file under
            ' plugins\InventImage, or fall back to NoPics.png, then read the whole stream through
            ' a BinaryReader.
            Dim objFs As FileStream
            ' If the configured image cannot be opened, NoPics.png from the same folder is used
            ' instead; each image below follows the same rule.
            Try
                ' strPath supplies the bytes that end up in the bkImage column. If NoPics.png
                ' cannot be opened either, that exception is not inside a Try and leaves the
                ' method.
                objFs = New FileStream(Application.StartupPath + "\plugins\InventImage\" + strPath, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            Catch ex As Exception
                objFs = New FileStream(Application.StartupPath + "\plugins\InventImage\" + "NoPics.png", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            End Try

            ' The reader wraps the stream and stays open until the group of Close calls after the
            ' last image is read. Closing a BinaryReader also closes its FileStream.
            Dim objBinr As New BinaryReader(objFs)
            ReDim bytStripImage(CInt(objFs.Length + 1))
            ' ReadBytes returns a new array of exactly the bytes read. That array replaces
            ' whatever bytStripImage held before.
            bytStripImage = objBinr.ReadBytes(objFs.Length)
            Dim objFs1 As FileStream
            Try
                ' strAdv1 feeds bytFirstImage, which is stored in the ADImage3 column.
                objFs1 = New FileStream(Application.StartupPath + "\plugins\InventImage\" + strAdv1, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            Catch ex As Exception
                objFs1 = New FileStream(Application.StartupPath + "\plugins\InventImage\" + "NoPics.png", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            End Try
            Dim objBinr1 As New BinaryReader(objFs1)
            ReDim bytFirstImage(CInt(objFs1.Length + 1))
            bytFirstImage = objBinr1.ReadBytes(objFs1.Length)
            Dim objFs2 As FileStream
            Try
                ' strAdv2 feeds bytSecondImage, which is stored in the ADImage4 column.
                objFs2 = New FileStream(Application.StartupPath + "\plugins\InventImage\" + strAdv2, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            Catch ex As Exception
                objFs2 = New FileStream(Application.StartupPath + "\plugins\InventImage\" + "NoPics.png", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)

            End Try
            Dim objBinr2 As New BinaryReader(objFs2)
            ReDim bytSecondImage(CInt(objFs2.Length + 1))
            bytSecondImage = objBinr2.ReadBytes(objFs2.Length)
            Dim objFs3 As FileStream
            Try
                ' strAdv3 feeds bytThirdImage, which is stored in the ADImage column.
                objFs3 = New FileStream(Application.StartupPath + "\plugins\InventImage\" + strAdv3, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            Catch ex As Exception
                objFs3 = New FileStream(Application.StartupPath + "\plugins\InventImage\" + "NoPics.png", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            End Try

            Dim objBinr3 As New BinaryReader(objFs3)
            ReDim bytThirdImage(CInt(objFs3.Length + 1))
            bytThirdImage = objBinr3.ReadBytes(objFs3.Length)
            Dim objFs4 As FileStream
            Try
                ' strAdv4 feeds bytFourthImage, which is stored in the ADImage2 column.
                objFs4 = New FileStream(Application.StartupPath + "\plugins\InventImage\" + strAdv4, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            Catch ex As Exception
                objFs4 = New FileStream(Application.StartupPath + "\plugins\InventImage\" + "NoPics.png", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            End Try
            Dim objBinr4 As New BinaryReader(objFs4)
            ReDim bytFourthImage(CInt(objFs4.Length + 1))
            bytFourthImage = objBinr4.ReadBytes(objFs4.Length)
            Dim objBackground As FileStream
            Try
                ' strStripImag feeds bytCompBackImage, which is stored in the picCompDetails
                ' column.
                objBackground = New FileStream(Application.StartupPath + "\plugins\InventImage\" + strStripImag, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            Catch ex As Exception
                objBackground = New FileStream(Application.StartupPath + "\plugins\InventImage\" + "NoPics.png", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            End Try
            Dim objBinrBkImage As New BinaryReader(objBackground)
            ReDim bytCompBackImage(CInt(objBackground.Length + 1))
            bytCompBackImage = objBinrBkImage.ReadBytes(objBackground.Length)
            ' All six readers are closed together only after every file has been read. An
            ' exception while opening a later file leaves the earlier streams open.
            objBinr.Close()
            objBinr1.Close()
            objBinr2.Close()
            objBinr3.Close()
            objBinr4.Close()
            objBinrBkImage.Close()
            Dim strArray As String
            strArray = ""
            Dim strHSNCode As String = ""
            ' Two query sets share the connection con. The objcmd, odp and oDs set serves the line
            ' items, captions and note header. The objclsCmd, odpCls and oDsCls set serves the
            ' layout formulas and city lookups.
            Dim objcmd As New OleDbCommand
            Dim odp As New OleDbDataAdapter
            Dim oDs As New DataSet
            Dim objclsCmd As New OleDbCommand
            Dim odpCls As New OleDbDataAdapter
            Dim oDsCls As New DataSet
            ' intCnt is reused as the row index of several loops below, and reset before each one.
            ' bytInt indexes formula tokens, and intOth indexes layout rows.
            Dim intCnt, bytInt, intOth As Integer
            intCnt = 0
            bytInt = 0
            intOth = 0
            Try
                '''''''''''''Credit
                objcmd.Connection = con
                objclsCmd.Connection = con

                objcmd.Parameters.Clear()
                ' OleDb parameters are matched by position, not by name. The single "?" takes
                ' strCrdNo, and the "@CrdNo" name is only a label. Ordering by Crd_Oth_ID gives
                ' the serial numbers the order in which the lines are stored.
                objcmd.CommandText = "Select * from CreditNote_Oth_Details i, Product_Details_tb p where i.Prod_Id=p.Prod_Id and i.Crd_No=? Order by Crd_Oth_ID asc"
                objcmd.Parameters.AddWithValue("@CrdNo", strCrdNo)
                odp.SelectCommand = objcmd
                ' Fill adds to the named table. That table is emptied with Rows.Clear once the
                ' loop finishes.
                odp.Fill(oDs, "Crd_Othdtls")
                ' With no line items, intLastRow is -1 and the loop body never runs. rowInv is
                ' then still Nothing when it is added after the loop. The Add throws, and the
                ' outer Catch shows the message.
                Dim intLastRow As Integer = oDs.Tables("Crd_Othdtls").Rows.Count - 1
                ' Every row except the last is added inside the loop. The last one is added after
                ' the loop at 359, once ADImage and ADImage2 have been set on it. Setting those
                ' two columns after Add still changes the added row, because rowInv refers to the
                ' row now in the table.
                Do While intCnt <= oDs.Tables("Crd_Othdtls").Rows.Count - 1
                    ' NewRow only creates a row with the table's columns. The row is not in
                    ' dtTInvoice until Rows.Add is called.
                    rowInv = dtTInvoice.NewRow

                    ' Serial number of the line, starting at 1.
                    rowInv("Label5") = intCnt + 1
                    objclsCmd.Parameters.Clear()
                    ' This query is repeated for every line item with the same RepID, so every
                    ' item gets the same layout rows. The results are cleared after each item.
                    objclsCmd.CommandText = "Select ApplyFormat,Align_Formula  from Report_Concat_Details_tb where Align_FieldObjNm like 'Label%' and RepID=?"
                    ' Val turns strRptId into a number for the RepID comparison. Text with no
                    ' leading digits becomes 0.
                    objclsCmd.Parameters.AddWithValue("@RepID", Val(strRptId))

                    odpCls.SelectCommand = objclsCmd
                    odpCls.Fill(oDsCls, "Rpt_Cont_Dtls")
                    For intOth = 0 To oDsCls.Tables("Rpt_Cont_Dtls").Rows.Count - 1

                        ' Each layout row is processed independently. Its value side is built from
                        ' tokens, and its target side names the column that receives the text.
                        Dim strMainFormula As String = oDsCls.Tables("Rpt_Cont_Dtls").Rows(intOth)("Align_Formula")
                        ' A layout formula has the form "target=token|token|...". The left side is
                        ' joined into a field name and the right side into its value. For example,
                        ' "Label|12=~Rs.|Space|Rate" puts "Rs. " followed by the Rate column into
                        ' Label12.
                        Dim strFormula() As String = strMainFormula.Split("=")
                        Dim strChildVal As String = ""
                        Dim strValue() As String
                        ' valList holds the value-side tokens. Each token is either a fixed word
                        ' such as NewLine, a "~" literal, a named lookup, or a line-item column
                        ' name.
                        Dim valList() As String = Nothing
                        Dim strFormulaReg As String = ""

                        ' Only the part between the first and second "=" is used as the value
                        ' side. A formula with no "=" makes strFormula(1) out of range, and the
                        ' outer Catch reports it.
                        valList = strFormula(1).ToString.Split("|")
                        For bytInt = 0 To valList.Length - 1
                            strChildVal = valList(bytInt)

                            ' Empty tokens, which come from doubled "|" separators, add nothing.
                            If strChildVal = "" Then
                            ElseIf strChildVal = "NewLine" Then
                                strFormulaReg = strFormulaReg + vbCrLf
                            ElseIf strChildVal = "Space" Then
                                strFormulaReg = strFormulaReg + " "
                            ElseIf strChildVal = "Tab" Then
                                strFormulaReg = strFormulaReg + vbTab
                            ElseIf strChildVal = "X" Then
                                strFormulaReg = strFormulaReg + "X"
                            ElseIf strChildVal = "-" Then
                                strFormulaReg = strFormulaReg + "-"
                            ElseIf strChildVal.StartsWith("~") Then
                                ' Split on "~" puts the text between the first and second tildes
                                ' in element 1. "~Rs." yields "Rs.", and "~a~b" yields only "a".
                                strValue = strChildVal.Split("~")
                                strFormulaReg = strFormulaReg + strValue(1)
                            ElseIf strChildVal = "Product_SubHead" Then
                                ' GetValuefromID takes a column, a table and a condition text. The
                                ' same lookup is made twice here: once to test for empty and once
                                ' to append the value.
                                If GetValuefromID("SubHeading", "Product_Sub_Rlation_tb", "Prod_Rel_Id=" & oDs.Tables("Crd_Othdtls").Rows(intCnt)("Prod_Rel_Id")).ToString = "" Then
                                    ' An empty lookup trims trailing blanks, so a preceding Space
                                    ' token does not leave a dangling gap.
                                    strFormulaReg = strFormulaReg.TrimEnd
                                Else
                                    strFormulaReg = strFormulaReg + GetValuefromID("SubHeading", "Product_Sub_Rlation_tb", "Prod_Rel_Id=" & oDs.Tables("Crd_Othdtls").Rows(intCnt)("Prod_Rel_Id"))
                                End If
                            ElseIf strChildVal = "HSN" Then
                                ' The product id is read through its qualified name, because both
                                ' joined tables carry a Prod_Id column. The HSN code is then
                                ' looked up by that id.
                                strHSNCode = GetValuefromID("Prod_HSN", "Product_Details_tb", "Prod_Id=" & (oDs.Tables("Crd_Othdtls").Rows(intCnt)("p.Prod_Id").ToString))
                                If strHSNCode = "" Then
                                    ' With no HSN code, the label and one trailing bracket or line
                                    ' break are dropped. Replace removes every occurrence of that
                                    ' character in the built text, not only the last one.
                                    strFormulaReg = strFormulaReg.TrimEnd.Replace("HSN CODE :", "")
                                    ' Each bracket or line-break check looks only at the last
                                    ' character. After the label is removed, "[HSN CODE :" leaves
                                    ' "[", and that bracket is then taken out.
                                    If Strings.Right(strFormulaReg, 1) = "[" Then
                                        strFormulaReg = strFormulaReg.TrimEnd.Replace("[", "")
                                    End If
                                    If Strings.Right(strFormulaReg, 1) = "]" Then
                                        strFormulaReg = strFormulaReg.TrimEnd.Replace("]", "")
                                    End If
                                    If Strings.Right(strFormulaReg, 1) = vbCr Then
                                        strFormulaReg = strFormulaReg.TrimEnd.Replace(vbCr, "")
                                    End If
                                    If Strings.Right(strFormulaReg, 1) = vbLf Then
                                        strFormulaReg = strFormulaReg.TrimEnd.Replace(vbLf, "")
                                    End If
                                Else
                                    ' A non-empty HSN code is fetched a second time and appended,
                                    ' so "HSN CODE : " followed by the code prints in full.
                                    strFormulaReg = strFormulaReg + GetValuefromID("Prod_HSN", "Product_Details_tb", "Prod_Id=" & (oDs.Tables("Crd_Othdtls").Rows(intCnt)("p.Prod_Id").ToString))
                                End If
                            ElseIf strChildVal = "TaxPerTot" Then
                                ' When the third tax percentage is above zero it is shown alone;
                                ' otherwise the first two are added, so 9 and 9 give "18".
                                If Val(oDs.Tables("Crd_Othdtls").Rows(intCnt)("Tax_Per3").ToString) > 0 Then
                                    ' Val returns a Double, so a stored "18.00" appends as "18"
                                    ' and "5.5" stays "5.5".
                                    strFormulaReg = strFormulaReg & Val(oDs.Tables("Crd_Othdtls").Rows(intCnt)("Tax_Per3").ToString)
                                Else
                                    ' The two Val results are added as numbers before they are
                                    ' appended. "9" and "9" give "18", not "99".
                                    strFormulaReg = strFormulaReg & (Val(oDs.Tables("Crd_Othdtls").Rows(intCnt)("Tax_Per1").ToString) + Val(oDs.Tables("Crd_Othdtls").Rows(intCnt)("Tax_Per2").ToString))

                                End If
                            ElseIf strChildVal = "Unit_Name" Then
                                ' The unit name is looked up through the line item's own Unit_Id.
                                ' An empty result trims trailing blanks in the same way as the
                                ' other lookups.
                                If GetValuefromID("Unit_Name", "Unit_Dtls", "Unit_Id=" & (oDs.Tables("Crd_Othdtls").Rows(intCnt)("i.Unit_Id").ToString)) = "" Then
                                    strFormulaReg = strFormulaReg.TrimEnd
                                Else
                                    strFormulaReg = strFormulaReg + GetValuefromID("Unit_Name", "Unit_Dtls", "Unit_Id=" & (oDs.Tables("Crd_Othdtls").Rows(intCnt)("i.Unit_Id").ToString))
                                End If
                            ElseIf strChildVal = "Discnt" Then

                                ' Whatever the branch, the result is the same. A zero discount is
                                ' appended as stored, and any other discount gets a "-" in front.
                                ' When P_F_Charg is not the text "0", a line break and the charge
                                ' follow. Dis_Amt "25" with P_F_Charg "10" gives "-25", a line
                                ' break, then "10".
                                If oDs.Tables("Crd_Othdtls").Rows(intCnt)("Dis_Amt").ToString = "0" Then
                                    If oDs.Tables("Crd_Othdtls").Rows(intCnt)("P_F_Charg").ToString = "0" Then
                                        If Val(oDs.Tables("Crd_Othdtls").Rows(intCnt)("Dis_Amt").ToString) = 0 Then
                                            strFormulaReg = strFormulaReg + oDs.Tables("Crd_Othdtls").Rows(intCnt)("Dis_Amt").ToString
                                        Else
                                            strFormulaReg = strFormulaReg + "-" + oDs.Tables("Crd_Othdtls").Rows(intCnt)("Dis_Amt").ToString
                                        End If
                                    Else
                                        If Val(oDs.Tables("Crd_Othdtls").Rows(intCnt)("Dis_Amt").ToString) = 0 Then
                                            strFormulaReg = strFormulaReg + oDs.Tables("Crd_Othdtls").Rows(intCnt)("Dis_Amt").ToString
                                        Else
                                            strFormulaReg = strFormulaReg + "-" + oDs.Tables("Crd_Othdtls").Rows(intCnt)("Dis_Amt").ToString
                                        End If
                                        strFormulaReg = strFormulaReg + vbCrLf + oDs.Tables("Crd_Othdtls").Rows(intCnt)("P_F_Charg").ToString
                                    End If
                                Else
                                    If oDs.Tables("Crd_Othdtls").Rows(intCnt)("P_F_Charg").ToString = "0" Then
                                        If Val(oDs.Tables("Crd_Othdtls").Rows(intCnt)("Dis_Amt").ToString) = 0 Then
                                            strFormulaReg = strFormulaReg + oDs.Tables("Crd_Othdtls").Rows(intCnt)("Dis_Amt").ToString
                                        Else
                                            strFormulaReg = strFormulaReg + "-" + oDs.Tables("Crd_Othdtls").Rows(intCnt)("Dis_Amt").ToString
                                        End If
                                    Else
                                        If Val(oDs.Tables("Crd_Othdtls").Rows(intCnt)("Dis_Amt").ToString) = 0 Then
                                            strFormulaReg = strFormulaReg + oDs.Tables("Crd_Othdtls").Rows(intCnt)("Dis_Amt").ToString
                                        Else
                                            strFormulaReg = strFormulaReg + "-" + oDs.Tables("Crd_Othdtls").Rows(intCnt)("Dis_Amt").ToString
                                        End If
                                        strFormulaReg = strFormulaReg + vbCrLf + oDs.Tables("Crd_Othdtls").Rows(intCnt)("P_F_Charg").ToString
                                    End If

                                End If
                            ElseIf strChildVal = "Product_size" Then
                                ' strArray is reset for each Product_size token, so sizes from an
                                ' earlier item or token cannot carry over.
                                strArray = ""
                                ' Sizes that are empty or "NA" are skipped, and the others are
                                ' joined with " X ", giving for example "10 X 20 X 5". Sizes 2 and
                                ' 3 are added only when strArray already holds text.
                                If oDs.Tables("Crd_Othdtls").Rows(intCnt)("Product_size1").ToString = "" Or oDs.Tables("Crd_Othdtls").Rows(intCnt)("Product_size1").ToString = "NA" Then
                                Else
                                    strArray = oDs.Tables("Crd_Othdtls").Rows(intCnt)("Product_size1").ToString
                                End If

                                If oDs.Tables("Crd_Othdtls").Rows(intCnt)("Product_size2").ToString = "" Or oDs.Tables("Crd_Othdtls").Rows(intCnt)("Product_size2").ToString = "NA" Then
                                Else
                                    If strArray = "" Then
                                    Else
                                        strArray = strArray + " X " + oDs.Tables("Crd_Othdtls").Rows(intCnt)("Product_size2").ToString
                                    End If
                                End If

                                If oDs.Tables("Crd_Othdtls").Rows(intCnt)("Product_size3").ToString = "" Or oDs.Tables("Crd_Othdtls").Rows(intCnt)("Product_size3").ToString = "NA" Then
                                Else
                                    If strArray = "" Then
                                    Else
                                        strArray = strArray + " X " + oDs.Tables("Crd_Othdtls").Rows(intCnt)("Product_size3").ToString
                                    End If
                                End If
                                strFormulaReg = strFormulaReg + strArray
                            Else
                                ' Any other token is read as a column name of the joined line-item
                                ' row; an empty value trims trailing blanks, as above.
                                If oDs.Tables("Crd_Othdtls").Rows(intCnt)(strChildVal).ToString = "" Then
                                    strFormulaReg = strFormulaReg.TrimEnd
                                Else
                                    strFormulaReg = strFormulaReg + oDs.Tables("Crd_Othdtls").Rows(intCnt)(strChildVal).ToString
                                End If
                            End If

                        Next
                        ' Val reads only the leading number of the built text, so with ApplyFormat
                        ' set, any text before the number formats as zero.
                        If oDsCls.Tables("Rpt_Cont_Dtls").Rows(intOth)("ApplyFormat").ToString = "Yes" Then
                            ' Only the number produced by Val is passed to applyRuppeesformat. The
                            ' text built so far is replaced by the formatted amount.
                            strFormulaReg = Validation.applyRuppeesformat((Val(strFormulaReg)))
                        End If
                        ' strValueCutting keeps the built value while strFormulaReg is reused to
                        ' assemble the target name.
                        Dim strValueCutting = strFormulaReg
                        strFormulaReg = ""
                        strChildVal = ""
                        ' Target tokens are simply concatenated, with empty tokens skipped.
                        ' "Label|12" becomes "Label12".
                        Dim val1() As String = strFormula(0).ToString.Split("|")
                        For bytInt = 0 To val1.Length - 1
                            strChildVal = val1(bytInt)
                            If strChildVal = "" Then
                            Else
                                strFormulaReg += strChildVal
                            End If
                        Next

                        ' The concatenated target name is used as a column name, so it must be one
                        ' of the Label1 to Label29, image or picCompDetails columns defined above.
                        rowInv(strFormulaReg) = strValueCutting
                        ' Array.Clear sets the tokens to Nothing. The array itself is discarded
                        ' when the next formula splits its own.
                        Array.Clear(valList, 0, valList.Length)


                    Next
                    ' Fill appends to an existing table, so the layout rows are cleared after each
                    ' line item; without this the next item would re-apply every earlier item's
                    ' formulas as well.
                    oDsCls.Tables("Rpt_Cont_Dtls").Rows.Clear()
                    ' The same image bytes are stored on every line-item row, because the report
                    ' reads images from each data row.
                    rowInv("bkImage") = bytStripImage

                    rowInv("ADImage3") = bytFirstImage
                    rowInv("ADImage4") = bytSecondImage

                    rowInv("picCompDetails") = bytCompBackImage
                    ' The last item is held back from Add here. It is added once, after the loop,
                    ' with its final column values.
                    If intCnt = intLastRow Then
                    Else
                        dtTInvoice.Rows.Add(rowInv)
                    End If
                    intCnt = intCnt + 1
                    ' These two columns are set after the row's Add, which is possible because the
                    ' row is already in the table. They end up set on every row.
                    rowInv("ADImage") = bytThirdImage
                    rowInv("ADImage2") = bytFourthImage
                Loop
                oDs.Tables("Crd_Othdtls").Rows.Clear()
                ' This adds the last line item's row. The data table then holds one row per credit
                ' note line.
                dtTInvoice.Rows.Add(rowInv)

                ' From this point the report reads dtTInvoice as its data. Every later step
                ' changes only parameters and text objects.
                rpt.SetDataSource(dtTInvoice)
                Dim strCaption As String = ""
                Dim strConT As String = ""
                objcmd.Parameters.Clear()
                ' The rows give header captions for report text objects. Rows with an empty
                ' Rpt_Obj are excluded by the query and skipped again in the loop.
                objcmd.CommandText = "Select Rpt_Obj, Crd_ColumnNm,Crd_CustomizedText from Crd_AlignCumFormulaSetting_tb where Rpt_Obj<>'' and RepId=?"
                objcmd.Parameters.AddWithValue("@RepId", Val(strRptId))
                odp.SelectCommand = objcmd
                odp.Fill(oDs, "Crd_Formuladtls")
                ' A caption row replaces the text of the named report text object. Customised text
                ' wins over the column name, and Rpt_Obj must name a TextObject in the report.
                For intCnt = 0 To oDs.Tables("Crd_Formuladtls").Rows.Count - 1
                    strConT = oDs.Tables("Crd_Formuladtls").Rows(intCnt)("Rpt_Obj").ToString
                    If strConT <> "" Then
                        If oDs.Tables("Crd_Formuladtls").Rows(intCnt)("Crd_CustomizedText").ToString = "" Then
                            strCaption = oDs.Tables("Crd_Formuladtls").Rows(intCnt)("Crd_ColumnNm")
                        Else
                            strCaption = oDs.Tables("Crd_Formuladtls").Rows(intCnt)("Crd_CustomizedText")
                        End If
                        ' The cast works only when Rpt_Obj names a TextObject. Any other object,
                        ' or an unknown name, throws to the outer Catch, and the remaining
                        ' captions are not applied.
                        Dim txt As TextObject = CType(rpt.ReportDefinition.ReportObjects(strConT), TextObject)
                        txt.Text = strCaption
                    End If


                Next
                oDs.Tables("Crd_Formuladtls").Rows.Clear()
                strCaption = ""
                strConT = ""
                objcmd.Parameters.Clear()
                ' This query covers the captions of the grid columns. They follow the same rule,
                ' using the CrdGrd column names.
                objcmd.CommandText = "Select Rpt_Obj, CrdGrd_ColumnNm,CrdGrd_CustomizedText from CrdGrd_AlignCumFormulaSetting_tb where Rpt_Obj<>'' and RepId=?"
                objcmd.Parameters.AddWithValue("@RepId", Val(strRptId))
                odp.SelectCommand = objcmd
                odp.Fill(oDs, "Crd_GRDFormuladtls")
                For intCnt = 0 To oDs.Tables("Crd_GRDFormuladtls").Rows.Count - 1
                    strConT = oDs.Tables("Crd_GRDFormuladtls").Rows(intCnt)("Rpt_Obj").ToString
                    If strConT <> "" Then
                        If oDs.Tables("Crd_GRDFormuladtls").Rows(intCnt)("CrdGrd_CustomizedText").ToString = "" Then
                            strCaption = oDs.Tables("Crd_GRDFormuladtls").Rows(intCnt)("CrdGrd_ColumnNm")
                        Else
                            strCaption = oDs.Tables("Crd_GRDFormuladtls").Rows(intCnt)("CrdGrd_CustomizedText")
                        End If
                        Dim txt As TextObject = CType(rpt.ReportDefinition.ReportObjects(strConT), TextObject)
                        txt.Text = strCaption
                    End If


                Next
                ' Clearing the tables keeps oDs free of stale rows before the header query fills
                ' Credit_Dtls.
                oDs.Tables("Crd_GRDFormuladtls").Rows.Clear()

                ' strConsignee builds the billing address and strCAddressS1 the shipping-style S
                ' address. strBilling and strTransS1 hold the city, and strCityArea holds the
                ' state for whichever set is chosen.
                Dim strConsignee As String = ""
                Dim strBilling As String = ""
                Dim strCityArea As String = ""
                Dim strAddressB1 As String = ""
                Dim strCAddressS1 As String = ""
                Dim strTransB2 As String = ""
                Dim strTransS2 As String = ""
                Dim strTransB1 As String = ""
                Dim strTransS1 As String = ""
                Dim strCustCont As String = ""
                Dim strCustMob As String = ""
                Dim strContNo As String = ""

                intCnt = 0
                objcmd.Parameters.Clear()
                ' The credit note header is joined to its customer by Customer_ID. Only the first
                ' returned row is read below.
                objcmd.CommandText = "Select * from CreditNote_Details_tb i, Customer_Details_tb c  where i.Customer_ID=c.Customer_ID and i.Crd_No=? "
                objcmd.Parameters.AddWithValue("@CrdNo", strCrdNo)
                odp.SelectCommand = objcmd
                odp.Fill(oDs, "Credit_Dtls")
                ' Only the first matching credit note row is used. When none matches, the
                ' customer, number, date and total parameters are left unset.
                If intCnt <= oDs.Tables("Credit_Dtls").Rows.Count - 1 Then
                    ' iInvId keeps the note's Crd_Id. The PDF export uses it to name the file.
                    iInvId = oDs.Tables("Credit_Dtls").Rows(0)("Crd_Id").ToString
                    rpt.SetParameterValue("paramCustName", oDs.Tables("Credit_Dtls").Rows(0)("Customer_Name").ToString)
                    ' "rdBilling" selects the billing address lines B1 to B3, Master_ID and
                    ' Pincode; any other value selects the S1 to S3 set, Master_ID2 and Pincode2.
                    If oDs.Tables("Credit_Dtls").Rows(0)("Cust_AddOf").ToString = "rdBilling" Then
                        ' Parts are joined with ", " and the street block ends with a comma and a
                        ' line break. For example, B1 "12 Main St", B2 "Ward 4", city "Pune",
                        ' pincode "411001" and state "Maharashtra" give "12 Main St, Ward 4," then
                        ' a line break, then "Pune - 411001, Maharashtra.".
                        strConsignee = oDs.Tables("Credit_Dtls").Rows(0)("Customer_AddressB1").ToString
                        If strConsignee = "" Then
                        Else
                            If Strings.Right(strConsignee, 1) = "," Then
                            Else
                                strConsignee = strConsignee + ","
                            End If

                        End If
                        ' When B1 is empty, B2 starts the address with no leading space. Otherwise
                        ' B2 follows B1's comma after a single space.
                        If strConsignee = "" Then
                            strConsignee = oDs.Tables("Credit_Dtls").Rows(0)("Customer_AddressB2").ToString
                        Else
                            If oDs.Tables("Credit_Dtls").Rows(0)("Customer_AddressB2").ToString <> "" Then
                                strConsignee = strConsignee + " " + oDs.Tables("Credit_Dtls").Rows(0)("Customer_AddressB2").ToString
                            End If

                        End If
                        If strConsignee = "" Then

                        Else
                            If Strings.Right(strConsignee, 1) = "," Then
                            Else
                                strConsignee = strConsignee + ","
                            End If
                        End If
                        If strConsignee = "" Then
                            strConsignee = oDs.Tables("Credit_Dtls").Rows(0)("Customer_AddressB3").ToString
                        Else
                            If oDs.Tables("Credit_Dtls").Rows(0)("Customer_AddressB3").ToString <> "" Then
                                strConsignee = strConsignee + " " + oDs.Tables("Credit_Dtls").Rows(0)("Customer_AddressB3").ToString
                            End If

                        End If

                        If strConsignee = "" Then
                        Else
                            If Strings.Right(strConsignee, 1) = "," Then
                            Else
                                strConsignee += ","
                            End If
                        End If
                        ' The street block always ends with a comma and then a line break, so the
                        ' city line starts on its own line.
                        If strConsignee = "" Then
                        Else
                            If Strings.Right(strConsignee, 1) = "," Then
                                strConsignee += vbCrLf
                            Else
                                strConsignee += "," + vbCrLf
                            End If
                        End If

                        ' An empty or "0" Master_ID means no city record, so the city and state
                        ' stay empty.
                        If oDs.Tables("Credit_Dtls").Rows(0)("Master_ID").ToString = "" Or oDs.Tables("Credit_Dtls").Rows(0)("Master_ID").ToString = "0" Then
                        Else
                            ' The city lookup uses the oDsCls query set, passing the customer's
                            ' Master_ID as the only positional parameter.
                            objclsCmd.Parameters.Clear()
                            objclsCmd.CommandText = "Select * from Master_City_info where Master_ID=?"
                            objclsCmd.Parameters.AddWithValue("@MasterID", oDs.Tables("Credit_Dtls").Rows(0)("Master_ID"))

                            odpCls.SelectCommand = objclsCmd
                            odpCls.Fill(oDsCls, "MasterCity")
                            ' Only the first city row is read. A Master_ID with no matching city
                            ' row makes Rows(0) throw to the outer Catch.
                            strCityArea = oDsCls.Tables("MasterCity").Rows(0)("Master_State").ToString
                            strBilling = oDsCls.Tables("MasterCity").Rows(0)("Master_City").ToString
                            ' The MasterCity table is emptied at once, so a second lookup in this
                            ' pass cannot read the old row.
                            oDsCls.Tables("MasterCity").Rows.Clear()
                        End If
                        If strBilling = "" Then

                        Else
                            ' The city is appended right after the line break, with no separator.
                            strConsignee += "" + strBilling
                        End If
                        If oDs.Tables("Credit_Dtls").Rows(0)("Pincode").ToString = "" Then

                        Else
                            If Strings.Right(strConsignee, 1) = "," Then
                                ' After a trailing comma, the pincode is joined with a bare "-".
                                ' Otherwise " - " is used, so "Pune" becomes "Pune - 411001,".
                                strConsignee += "-" + oDs.Tables("Credit_Dtls").Rows(0)("Pincode").ToString & ","
                            Else
                                strConsignee += " - " + oDs.Tables("Credit_Dtls").Rows(0)("Pincode").ToString & ","
                            End If


                        End If
                        If strCityArea = "" Then
                        Else
                            If Strings.Right(strConsignee, 1) = "," Then
                                ' The state is joined after the pincode's comma with a blank and
                                ' ends with a full stop. With no pincode, it is joined to the city
                                ' with a comma and no blank.
                                strConsignee += " " + strCityArea + "."
                            Else
                                strConsignee += "," + strCityArea + "."
                            End If

                        End If


                    Else
                        ' This branch builds the S1 to S3 address set with the same comma,
                        ' line-break, city, pincode and state rules as the billing set, using
                        ' Master_ID2 and Pincode2.
                        strCAddressS1 = oDs.Tables("Credit_Dtls").Rows(0)("Customer_AddressS1").ToString
                        If strCAddressS1 = "" Then
                        Else
                            If Strings.Right(strCAddressS1, 1) = "," Then
                            Else
                                strCAddressS1 = strCAddressS1 + ","
                            End If


                        End If

                        If strCAddressS1 = "" Then
                            strCAddressS1 = oDs.Tables("Credit_Dtls").Rows(0)("Customer_AddressS2").ToString
                        Else
                            If oDs.Tables("Credit_Dtls").Rows(0)("Customer_AddressS2").ToString <> "" Then
                                strCAddressS1 = strCAddressS1 + " " + oDs.Tables("Credit_Dtls").Rows(0)("Customer_AddressS2").ToString
                            End If

                        End If
                        If strCAddressS1 = "" Then

                        Else
                            If Strings.Right(strCAddressS1, 1) = "," Then
                            Else
                                strCAddressS1 = strCAddressS1 + ","
                            End If
                        End If
                        If strCAddressS1 = "" Then
                            strCAddressS1 = oDs.Tables("Credit_Dtls").Rows(0)("Customer_AddressS3").ToString
                        Else
                            If oDs.Tables("Credit_Dtls").Rows(0)("Customer_AddressS3").ToString <> "" Then
                                strCAddressS1 = strCAddressS1 + " " + oDs.Tables("Credit_Dtls").Rows(0)("Customer_AddressS3").ToString
                            End If

                        End If
                        If strCAddressS1 = "" Then
                        Else
                            If Strings.Right(strCAddressS1, 1) = "," Then
                            Else
                                strCAddressS1 += ","
                            End If
                        End If

                        If strCAddressS1 = "" Then
                        Else
                            If Strings.Right(strCAddressS1, 1) = "," Then
                                strCAddressS1 += vbCrLf

                            Else
                                strCAddressS1 += "," + vbCrLf
                            End If
                        End If

                        If oDs.Tables("Credit_Dtls").Rows(0)("Master_ID2").ToString = "" Or oDs.Tables("Credit_Dtls").Rows(0)("Master_ID2").ToString = "0" Then
                        Else
                            objclsCmd.Parameters.Clear()
                            objclsCmd.CommandText = "Select * from Master_City_info where Master_ID=?"
                            objclsCmd.Parameters.AddWithValue("@MasterID", oDs.Tables("Credit_Dtls").Rows(0)("Master_ID2"))

                            odpCls.SelectCommand = objclsCmd
                            odpCls.Fill(oDsCls, "MasterCity")
                            strCityArea = oDsCls.Tables("MasterCity").Rows(0)("Master_State").ToString
                            ' In this branch the city goes into strTransS1. strCityArea is shared
                            ' with the billing branch, but only one branch runs.
                            strTransS1 = oDsCls.Tables("MasterCity").Rows(0)("Master_City").ToString
                            oDsCls.Tables("MasterCity").Rows.Clear()
                        End If
                        If strTransS1 = "" Then

                        Else
                            strCAddressS1 += "" + strTransS1
                        End If
                        If oDs.Tables("Credit_Dtls").Rows(0)("Pincode2").ToString = "" Then

                        Else
                            If Strings.Right(strCAddressS1, 1) = "," Then
                                strCAddressS1 += "-" + oDs.Tables("Credit_Dtls").Rows(0)("Pincode2").ToString & ","
                            Else
                                strCAddressS1 += " - " + oDs.Tables("Credit_Dtls").Rows(0)("Pincode2").ToString & ","
                            End If


                        End If
                        If strCityArea = "" Then
                        Else
                            If Strings.Right(strCAddressS1, 1) = "," Then
                                strCAddressS1 += " " + strCityArea + "."
                            Else
                                strCAddressS1 += "," + strCityArea + "."
                            End If

                        End If


                    End If
                    ' Phone numbers are joined with "/ ": Tele1 "111", Tele2 "222" and Mob1 "333"
                    ' give "Cont. : 111/ 222/ 333".
                    strContNo = oDs.Tables("Credit_Dtls").Rows(0)("Customer_Tele1").ToString
                    If strContNo = "" Then
                    Else
                        If Strings.Right(strContNo, 1) = "/" Then
                        Else
                            strContNo = strContNo + "/"
                        End If

                    End If
                    If strContNo = "" Then
                        ' When Tele1 is empty, Tele2 starts the list without a separator.
                        strContNo = oDs.Tables("Credit_Dtls").Rows(0)("Customer_Tele2").ToString
                    Else
                        If oDs.Tables("Credit_Dtls").Rows(0)("Customer_Tele2").ToString <> "" Then
                            strContNo = strContNo + " " + oDs.Tables("Credit_Dtls").Rows(0)("Customer_Tele2").ToString
                        End If

                    End If
                    If strContNo = "" Then
                    Else
                        If Strings.Right(strContNo, 1) = "/" Then
                        Else
                            strContNo = strContNo + "/"
                        End If
                    End If
                    If strContNo = "" Then
                        strContNo = oDs.Tables("Credit_Dtls").Rows(0)("Customer_Mob1").ToString
                    Else
                        If oDs.Tables("Credit_Dtls").Rows(0)("Customer_Mob1").ToString <> "" Then
                            strContNo = strContNo + " " + oDs.Tables("Credit_Dtls").Rows(0)("Customer_Mob1").ToString
                        End If

                    End If
                    If strContNo = "" Then

                    Else

                        ' The "Cont. : " prefix is added only when at least one number is present.
                        ' With none, strContNo stays empty.
                        strContNo = "Cont. : " & strContNo

                    End If

                    ' Both address parameters get the contact line; the one whose address set was
                    ' not chosen shows only that line.
                    strConsignee = strConsignee + vbCrLf + strContNo

                    strCAddressS1 = strCAddressS1 + vbCrLf + strContNo

                    strCustMob = ""
                    Dim bytGSTApplicable As Boolean = False
                    ' When GST is not applicable, the stored number is printed as it is; when
                    ' applicable, "NA" is shown as Unregistered.
                    bytGSTApplicable = oDs.Tables("Credit_Dtls").Rows(0)("Customer_GSTApplicable")
                    If bytGSTApplicable = False Then
                        strCustMob = "GST No.: " + oDs.Tables("Credit_Dtls").Rows(0)("Customer_GST_NO").ToString
                    Else
                        If oDs.Tables("Credit_Dtls").Rows(0)("Customer_GST_NO").ToString = "NA" Then
                            strCustMob = "GST No.: Unregistered"
                        Else
                            strCustMob = "GST No.: " + oDs.Tables("Credit_Dtls").Rows(0)("Customer_GST_NO").ToString
                        End If
                    End If

                    ' The customer GST line is passed through paramCustVat.
                    rpt.SetParameterValue("paramCustVat", strCustMob)

                    rpt.SetParameterValue("paramCustAdd", strConsignee)

                    rpt.SetParameterValue("paramCustAdd2", strCAddressS1)
                    Dim strInvNo As String
                    ' Crd_No holds the full stored note number, such as "CN-15". The prefix rule
                    ' below may rewrite it.
                    strInvNo = oDs.Tables("Credit_Dtls").Rows(0)("Crd_No").ToString

                    ' When this flag is "False", the stored prefix is replaced: "CN-15" prints as
                    ' strInvPreFix followed by " 15". The stored number must then contain a "-".
                    If strCrdPreYN = "False" Then
                        Dim strCrdNos() As String = Nothing
                        strCrdNos = strInvNo.Split("-")
                        ' Only the text between the first and second "-" is kept. A stored number
                        ' with more than one hyphen loses everything after the second.
                        strInvNo = strCrdPreFix & " " & strCrdNos(1)
                        Array.Clear(strCrdNos, 0, strCrdNos.Length)
                    End If
                    rpt.SetParameterValue("paramInvNo", strInvNo)


                    Dim strChlNo As String
                    ' Inv_No is the invoice this credit note refers to. It is printed through
                    ' paramChlNo with its own prefix rule.
                    strChlNo = oDs.Tables("Credit_Dtls").Rows(0)("Inv_No").ToString
                    If strChlNo = "" Then
                    Else
                        ' Same rule for the linked invoice number, using strInvPreFix; an empty
                        ' Inv_No is left empty.
                        If strInvPreYN = "False" Then
                            Dim strChlNos() As String = Nothing
                            strChlNos = strChlNo.Split("-")
                            strChlNo = strInvPreFix & " " & strChlNos(1)
                            Array.Clear(strChlNos, 0, strChlNos.Length)
                        End If

                    End If


                    ' All dates on the note are printed as dd/MM/yyyy.
                    rpt.SetParameterValue("paramInvDate", Format((oDs.Tables("Credit_Dtls").Rows(0)("Crd_Date")), "dd/MM/yyyy"))
                    rpt.SetParameterValue("paramDisThro", oDs.Tables("Credit_Dtls").Rows(0)("Dispatch_through").ToString)
                    rpt.SetParameterValue("paramChlNo", strChlNo)
                    ' Format applies the same dd/MM/yyyy pattern to the invoice, order and LR
                    ' dates.
                    rpt.SetParameterValue("paramChlDt", Format((oDs.Tables("Credit_Dtls").Rows(0)("Inv_Dt")), "dd/MM/yyyy"))
                    rpt.SetParameterValue("paramOrdNo", oDs.Tables("Credit_Dtls").Rows(0)("Order_No").ToString)
                    rpt.SetParameterValue("paramOrDt", Format((oDs.Tables("Credit_Dtls").Rows(0)("Ord_Dt")), "dd/MM/yyyy"))
                    rpt.SetParameterValue("paramLRNo", oDs.Tables("Credit_Dtls").Rows(0)("LR_No").ToString)
                    rpt.SetParameterValue("paramLRDt", Format((oDs.Tables("Credit_Dtls").Rows(0)("LR_Dt")), "dd/MM/yyyy"))
                    ' paramGrandTot prints Grd_Amt as stored. paramAmtInWords gets the same amount
                    ' after Val, converted to words by AmtInWord.
                    rpt.SetParameterValue("paramGrandTot", oDs.Tables("Credit_Dtls").Rows(0)("Grd_Amt").ToString)
                    rpt.SetParameterValue("paramInvTot", oDs.Tables("Credit_Dtls").Rows(0)("Crd_Tot_Amt").ToString)
                    rpt.SetParameterValue("paramAmtInWords", AmtInWord(Val(oDs.Tables("Credit_Dtls").Rows(0)("Grd_Amt").ToString)))
                    rpt.SetParameterValue("paramDisPer", oDs.Tables("Credit_Dtls").Rows(0)("Dis_Per").ToString)
                    rpt.SetParameterValue("paramDiscount", oDs.Tables("Credit_Dtls").Rows(0)("Dis_Amt").ToString)
                    rpt.SetParameterValue("paramPack", oDs.Tables("Credit_Dtls").Rows(0)("P_F_Charg").ToString)
                    rpt.SetParameterValue("paramSubTot", oDs.Tables("Credit_Dtls").Rows(0)("Sub_Total").ToString)
                    ' The first two tax slots pass their stored percentage and amount directly.
                    ' Their headings come from Tax_Name1 and Tax_Name2 further down.
                    rpt.SetParameterValue("paramTaxPer", oDs.Tables("Credit_Dtls").Rows(0)("Tax_Per1").ToString)
                    rpt.SetParameterValue("paramTax", oDs.Tables("Credit_Dtls").Rows(0)("Tax_Amt1").ToString)
                    rpt.SetParameterValue("paramLBT_Per", oDs.Tables("Credit_Dtls").Rows(0)("Tax_Per2").ToString)
                    rpt.SetParameterValue("paramLBT", oDs.Tables("Credit_Dtls").Rows(0)("Tax_Amt2").ToString)

                    ' The comparison is against the exact text "0". Any other text, including
                    ' "0.00", adds the percentage to the heading, for example " 18%".
                    If oDs.Tables("Credit_Dtls").Rows(0)("Tax_Per3").ToString = "0" Then
                        rpt.SetParameterValue("paramIGSTHead", oDs.Tables("Credit_Dtls").Rows(0)("Tax_Name3").ToString)
                        rpt.SetParameterValue("paramIGSTAmt", oDs.Tables("Credit_Dtls").Rows(0)("Tax_Amt3").ToString)
                    Else
                        ' A non-zero third tax shows its name, a blank, the stored percentage and
                        ' "%". For example, name "IGST" with "18" gives "IGST 18%".
                        rpt.SetParameterValue("paramIGSTHead", oDs.Tables("Credit_Dtls").Rows(0)("Tax_Name3").ToString + " " + oDs.Tables("Credit_Dtls").Rows(0)("Tax_Per3").ToString + "%")
                        rpt.SetParameterValue("paramIGSTAmt", oDs.Tables("Credit_Dtls").Rows(0)("Tax_Amt3").ToString)
                    End If

                    Dim txtOthTax As TextObject = CType(rpt.ReportDefinition.ReportObjects("txtTax"), TextObject)
                    ' txtTax and txtLBT take the tax names here. They may be rewritten by the
                    ' second layout pass and are then checked for the "0%" rule.
                    txtOthTax.Text = oDs.Tables("Credit_Dtls").Rows(0)("Tax_Name1").ToString
                    Dim txtOthLbt As TextObject = CType(rpt.ReportDefinition.ReportObjects("txtLBT"), TextObject)
                    txtOthLbt.Text = oDs.Tables("Credit_Dtls").Rows(0)("Tax_Name2").ToString

                    ' For the two company names checked here, the other-charges slot shows the
                    ' round-off amount instead of the other charge name and amount.
                    If strCmpName.Contains("Torverex") Or strCmpName.Contains("Fenteza") Then
                        Dim txtOthText As TextObject = CType(rpt.ReportDefinition.ReportObjects("txtOthTxt"), TextObject)
                        txtOthText.Text = "Round Off"
                        ' In the round-off case, the txtOthTxt caption and paramOthTxt value come
                        ' from Round_Off. Otherwise they come from Other_ChrNm and Other_Amt.
                        rpt.SetParameterValue("paramOthTxt", oDs.Tables("Credit_Dtls").Rows(0)("Round_Off").ToString)
                    Else
                        Dim txtOthText As TextObject = CType(rpt.ReportDefinition.ReportObjects("txtOthTxt"), TextObject)
                        txtOthText.Text = oDs.Tables("Credit_Dtls").Rows(0)("Other_ChrNm").ToString
                        rpt.SetParameterValue("paramOthTxt", oDs.Tables("Credit_Dtls").Rows(0)("Other_Amt").ToString)
                    End If

                    ' The four custom header fields of the note go to paramCustom to paramCustom4
                    ' unchanged.
                    rpt.SetParameterValue("paramCustom", oDs.Tables("Credit_Dtls").Rows(0)("Crd_Cust1").ToString)
                    rpt.SetParameterValue("paramCustom2", oDs.Tables("Credit_Dtls").Rows(0)("Crd_Cust2").ToString)
                    rpt.SetParameterValue("paramCustom3", oDs.Tables("Credit_Dtls").Rows(0)("Crd_Cust3").ToString)
                    rpt.SetParameterValue("paramCustom4", oDs.Tables("Credit_Dtls").Rows(0)("Crd_Cust4").ToString)

                End If

                ' Clearing the Credit_Dtls table leaves oDs empty before the next pass or method
                ' call.
                oDs.Tables("Credit_Dtls").Rows.Clear()

                Dim strGSTNo As String
                strGSTNo = strCmpGST
                If strGSTNo = "" Then
                Else
                    ' The company GST number gets the "GST No. " prefix only when it is not empty.
                    ' An empty value passes through as an empty parameter.
                    strGSTNo = "GST No. " + strGSTNo
                End If


                Dim strCompBankDtls, strStripImgYN As String
                strCompBankDtls = ""
                strStripImgYN = ""
                ' strCompBankDtls copies strCrdPrint. The margin step uses it, and margins apply
                ' only when it equals "print".
                strCompBankDtls = strCrdPrint
                strStripImgYN = strCrdStripImgYN
                ' "blank" shows either the page header or the company image section, depending on
                ' the strip image flag; any other value hides both.
                If strCrdPrint = "blank" Then
                    If strCrdStripImgYN = "False" Then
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

                ' The advertisement image sections are always hidden in this layout, although
                ' their images are still loaded into the data rows.
                rpt.secHeaderADImage.SectionFormat.EnableSuppress = True
                rpt.secFooterADImage.SectionFormat.EnableSuppress = True

                ' The header, conditions, signature, company GST and terms parameters come from
                ' the credit note print settings already held in fields.
                rpt.SetParameterValue("paramInvHeader", strCrdHead)
                rpt.SetParameterValue("paramVatLaw", strCond1)

                rpt.SetParameterValue("paramSign", strCrdSignDtls)
                rpt.SetParameterValue("paramVat", strGSTNo)
                rpt.SetParameterValue("paramTerms", strCrdTrms)

                ' The company name fills both the header and the signature block.
                rpt.SetParameterValue("paramCMPName", strCmpName)
                rpt.SetParameterValue("paramCmpNameSign", strCmpName)
                rpt.SetParameterValue("paramAdd", strCmpAdd)
                rpt.SetParameterValue("paramAdd2", strCmpAdd2)
                rpt.SetParameterValue("paramGodNM", strGod)
                rpt.SetParameterValue("paramBuLin", strBusiLn)
                rpt.SetParameterValue("paramNote", "")
                rpt.SetParameterValue("paramWeb", strWebsite)
                rpt.SetParameterValue("paramEmail", strEmail1)
                Dim strContact As String
                strContact = ""
                strContact = strTele1

                ' Telephone and mobile are joined as "tele / mob"; either one alone is used as it
                ' is.
                If strTele1 = "" Then
                    ' With no telephone, the mobile alone is used, so both empty gives an empty
                    ' contact line.
                    strContact = strMob1
                Else
                    If strMob1 = "" Then
                    Else
                        strContact = strTele1 + " / " + strMob1
                    End If

                End If

                rpt.SetParameterValue("paramContact", strContact)


                ' This second layout pass must run after every SetParameterValue above, because
                ' its tokens read the parameters' current values. Only rows whose target is not a
                ' Label column are handled here.
                objclsCmd.Parameters.Clear()
                objclsCmd.CommandText = "Select ApplyFormat,Align_Formula  from Report_Concat_Details_tb where Align_FieldObjNm NOT like 'Label%' and RepID=?"
                objclsCmd.Parameters.AddWithValue("@RepID", Val(strRptId))

                odpCls.SelectCommand = objclsCmd
                ' The Rpt_Cont_Dtls table was cleared after the last line item, so this Fill holds
                ' only the non-Label layout rows.
                odpCls.Fill(oDsCls, "Rpt_Cont_Dtls")
                For intOth = 0 To oDsCls.Tables("Rpt_Cont_Dtls").Rows.Count - 1

                    ' The token handling matches the line-item pass, except that named tokens are
                    ' resolved from report parameters or text objects instead of line-item
                    ' columns.
                    Dim strMainFormula As String = oDsCls.Tables("Rpt_Cont_Dtls").Rows(intOth)("Align_Formula")
                    Dim strFormula() As String = strMainFormula.Split("=")
                    Dim strChildVal As String = ""
                    Dim valList() As String = Nothing
                    Dim strValue() As String = Nothing
                    Dim txt As TextObject
                    Dim strFormulaReg As String = ""

                    valList = strFormula(1).ToString.Split("|")
                    For bytInt = 0 To valList.Length - 1
                        strChildVal = valList(bytInt)

                        If strChildVal = "" Then
                        ElseIf strChildVal = "NewLine" Then
                            strFormulaReg = strFormulaReg + vbCrLf
                        ElseIf strChildVal = "Space" Then
                            strFormulaReg = strFormulaReg + " "
                        ElseIf strChildVal = "Tab" Then
                            strFormulaReg = strFormulaReg + vbTab
                        ElseIf strChildVal = "X" Then
                            strFormulaReg = strFormulaReg + "X"
                        ElseIf strChildVal = "-" Then
                            strFormulaReg = strFormulaReg + "-"
                        ElseIf strChildVal.StartsWith("~") Then
                            strValue = strChildVal.Split("~")
                            strFormulaReg = strFormulaReg + strValue(1)
                        Else
                            Try
                                ' A token is first looked up as a report parameter, and only its
                                ' first current value is used. If the lookup throws, the token is
                                ' read as the text of a report object with that name.
                                Dim paramField As ParameterFieldDefinition = rpt.DataDefinition.ParameterFields.Item(strChildVal)
                                ' A parameter with no current value adds nothing here and raises
                                ' no exception, so the text-object fallback is not tried.
                                For Each rctestcase As ParameterDiscreteValue In paramField.CurrentValues
                                    If rctestcase.Value.ToString = "" Then
                                        strFormulaReg = strFormulaReg.TrimEnd
                                    Else
                                        strFormulaReg = strFormulaReg & rctestcase.Value
                                    End If
                                    Exit For
                                Next
                            Catch ex As Exception
                                ' The fallback reads the report object's current text, which may
                                ' already hold a caption set earlier in this pass. An unknown name
                                ' or a non-text object throws to the outer Catch.
                                txt = CType(rpt.ReportDefinition.ReportObjects(strChildVal), TextObject)
                                strFormulaReg = strFormulaReg & txt.Text
                            End Try
                        End If


                    Next
                    If oDsCls.Tables("Rpt_Cont_Dtls").Rows(intOth)("ApplyFormat").ToString = "Yes" Then
                        ' As in the first pass, a formatted row keeps only the leading number of
                        ' its built text.
                        strFormulaReg = Validation.applyRuppeesformat((Val(strFormulaReg)))
                    End If
                    Dim strValueCutting = strFormulaReg
                    strFormulaReg = ""
                    strChildVal = ""
                    ' The target name is built from the left side of "=" in the same way as the
                    ' Label targets.
                    Dim val1() As String = strFormula(0).ToString.Split("|")
                    For bytInt = 0 To val1.Length - 1
                        strChildVal = val1(bytInt)
                        If strChildVal = "" Then
                        Else
                            strFormulaReg += strChildVal
                        End If
                    Next
                    ' The target is written as a parameter if one with that name exists; otherwise
                    ' the text object with that name gets the value.
                    Try
                        ' SetParameterValue throws when no parameter has that name. That exception
                        ' is what sends the value to the text object of the same name.
                        rpt.SetParameterValue(strFormulaReg, strValueCutting)
                    Catch ex As Exception
                        Dim txtComment As TextObject = CType(rpt.ReportDefinition.ReportObjects(strFormulaReg), TextObject)
                        txtComment.Text = strValueCutting
                    End Try


                    Array.Clear(valList, 0, valList.Length)
                Next
                ' The clear leaves the layout table empty before the next copy pass, which fills
                ' it again.
                oDsCls.Tables("Rpt_Cont_Dtls").Rows.Clear()

                ' Margins are entered in inches and converted to twips at 1440 per inch, so 0.5
                ' becomes 720.
                If strCompBankDtls = "print" Then
                    ' PageMargins is a structure, so the declared variable starts with all four
                    ' margins at zero before each one is assigned.
                    Dim objMrg As PageMargins

                    objMrg.bottomMargin = Val(strBtmMarg) * 1440
                    objMrg.topMargin = Val(strTopMarg) * 1440
                    objMrg.leftMargin = Val(strLftMarg) * 1440
                    objMrg.rightMargin = Val(strRhtMarg) * 1440

                    ' The margins are applied to the report's print options only in "print" mode.
                    ' Other modes keep whatever margins the report already has.
                    rpt.PrintOptions.ApplyPageMargins(objMrg)
                End If

                ' This check runs after the second layout pass, so it sees any heading that pass
                ' wrote into txtTax.
                Dim txtOthTax1 As TextObject = CType(rpt.ReportDefinition.ReportObjects("txtTax"), TextObject)
                ' A tax heading of exactly "0%", ignoring surrounding blanks, is shown as NO TAX;
                ' the LBT heading below follows the same rule.
                If Trim(txtOthTax1.Text) = "0%" Then

                    txtOthTax1.Text = "NO TAX"

                End If
                Dim txtOthLbt1 As TextObject = CType(rpt.ReportDefinition.ReportObjects("txtLBT"), TextObject)
                If Trim(txtOthLbt1.Text) = "0%" Then
                    txtOthLbt1.Text = "NO LBT"
                End If
                ' Export mode writes a PDF and does not open the viewer or print.
                If strExport = "Y" Then
                    Try
                        ' The exported file always carries the first copy label, whatever copy
                        ' list was passed in.
                        Dim CopyTextId As TextObject = CType(rpt.ReportDefinition.ReportObjects("txt_Copy"), TextObject)
                        CopyTextId.Text = strCrdCopyText1
                        Dim objDiskFileDestnOption As New DiskFileDestinationOptions
                        Dim objPDFRTFWordFrmtOptions As New PdfRtfWordFormatOptions
                        ' The file name carries the credit note id and today's date as ddMMyyyy.
                        objDiskFileDestnOption.DiskFileName = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Crdoice-[Export-" & iInvId & Format(Date.Today, "ddMMyyyy") & "].pdf")
                        Dim objExpOptions As ExportOptions
                        ' The export settings are made on the report's own ExportOptions object,
                        ' so the Export call uses the disk destination and PDF format set here.
                        objExpOptions = rpt.ExportOptions
                        With objExpOptions
                            .ExportDestinationType = ExportDestinationType.DiskFile
                            .ExportFormatType = ExportFormatType.PortableDocFormat
                            .DestinationOptions = objDiskFileDestnOption
                        End With
                        rpt.Export()
                    Catch ex As Exception
                        ' An export failure is shown as a message box, and the method continues to
                        ' the page-count step.
                        MessageBox.Show(ex.Message)
                    End Try
                Else
                    ' Preview mode only loads the report into the viewer. The dual layout shows
                    ' the first and second copy labels on the same report.
                    If strPrintDefault = True Then
                        If strRptType = "dual" Then
                            ' txt_Copy and txt_Copy1 must exist as text objects in a dual report.
                            ' If either is missing, the lookup throws to the outer Catch.
                            Dim CopyTextId As TextObject = CType(rpt.ReportDefinition.ReportObjects("txt_Copy"), TextObject)
                            CopyTextId.Text = strCrdCopyText1
                            Dim CopyTextId1 As TextObject = CType(rpt.ReportDefinition.ReportObjects("txt_Copy1"), TextObject)
                            CopyTextId1.Text = strCrdCopyText2

                        Else
                            Dim CopyTextId As TextObject = CType(rpt.ReportDefinition.ReportObjects("txt_Copy"), TextObject)
                            ' Single layouts show the label chosen from the copy list in this
                            ' pass. When no list was given, strPrintCopy keeps its earlier value.
                            CopyTextId.Text = strPrintCopy
                        End If
                        ' Assigning the report to the viewer is what displays it. Nothing is
                        ' printed in this branch.
                        CrystalReportViewer2.ReportSource = rpt
                    Else
                        ' In the PrintFire path, the copy label is set before the count check, and
                        ' the printer chosen before the loop is reused without asking again.
                        Dim TotalPages As Integer = rpt.FormatEngine.GetLastPageNumber(New ReportPageRequestContext())
                        If strPrintButtonInvLst = "PrintFire" Then

                            Dim CopyTextId As TextObject = CType(rpt.ReportDefinition.ReportObjects("txt_Copy"), TextObject)
                            CopyTextId.Text = strPrintCopy
                            ' For "2#Original,Duplicate", copies 0 and 1 print, and the third
                            ' pass, which still rebuilds the report, exits here. strCopyText is
                            ' only set when the copy value was not empty.
                            If bytInvQty = Val(strCopyText(0)) Then
                                ' The loading indicator is hidden here because Exit Sub skips the
                                ' final line that would otherwise hide it.
                                frmCreditList.picLoading.Visible = False
                                Exit Sub
                            End If
                            rpt.PrintOptions.PrinterName = strPrinterName
                            ' PrintToPrinter sends one collated copy. Start and end page 0 mean
                            ' every page of the report.
                            rpt.PrintToPrinter(1, True, 0, 0)
                            ' The count rises only after a copy has been sent. The next pass then
                            ' picks the next name in strCopyList and tests the count again.
                            bytInvQty = bytInvQty + 1
                            ' Continue Do rebuilds and re-queries the whole report for the next
                            ' copy, so each printed copy carries its own copy label. The loop ends
                            ' through the Exit Sub at 954 once bytInvQty reaches the requested
                            ' count.
                            Continue Do

                        Else
                            ' Same labelling rule as the preview branch: dual reports show both
                            ' fixed copy texts, and single reports show strPrintCopy.
                            If strRptType = "dual" Then
                                Dim CopyTextId As TextObject = CType(rpt.ReportDefinition.ReportObjects("txt_Copy"), TextObject)
                                CopyTextId.Text = strCrdCopyText1
                                Dim CopyTextId1 As TextObject = CType(rpt.ReportDefinition.ReportObjects("txt_Copy1"), TextObject)
                                CopyTextId1.Text = strCrdCopyText2
                            Else
                                Dim CopyTextId As TextObject = CType(rpt.ReportDefinition.ReportObjects("txt_Copy"), TextObject)
                                CopyTextId.Text = strPrintCopy
                            End If

                            ' Outside PrintFire, the printer dialog is shown each time and a
                            ' cancel prints nothing.
                            If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                ' The chosen printer is also stored in strPrinterName. Nothing
                                ' reads it later in this path, because the method ends after this
                                ' pass.
                                strPrinterName = PrintDialog1.PrinterSettings.PrinterName
                                rpt.PrintOptions.PrinterName = strPrinterName

                                ' A cancelled dialog skips printing, but the method still updates
                                ' the page buttons and hides the loading indicator.
                                rpt.PrintToPrinter(1, True, 0, 0)
                            End If

                        End If

                    End If

                End If
                ' getTotalPageDetails fills the page label, and the TotalPage value checked next
                ' decides which navigation buttons are enabled.
                lblPageNo.Text = getTotalPageDetails()
                ' With a single page, all navigation is disabled. Otherwise the view opens on the
                ' first page, so only Next and Last start enabled.
                If TotalPage = 1 Then
                    btnNxt.Enabled = False
                    btnLst.Enabled = False
                    btnPrivious.Enabled = False
                    btnFirst.Enabled = False
                    ' Each enabled state is paired with its resource image: the "_DL" images mark
                    ' disabled buttons and the "_N" images mark enabled ones.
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
                ' Any error in querying, building, exporting or printing lands here. After the
                ' message, Exit Do runs, so in the PrintFire path the remaining copies are not
                ' printed.
                MessageBox.Show(ex.Message)

            End Try
            ' Every path that does not print PrintFire copies leaves the loop after one pass.
            Exit Do
        Loop
        ' The loading indicator on the list form is hidden once the report is built, exported or
        ' printed.
        frmCreditList.picLoading.Visible = False

    End Sub
End Class
