' Builds one invoice as a Crystal report and then previews, exports to PDF or prints it.
' reportViewGSTDown reads a copy list, loads six image files and fills one DataTable row per item
' line, building Label text from formulas stored per report. It then sets captions from two
' alignment tables, fills header and company parameters from the invoice and customer row, and
' runs a second formula pass over the report's own parameters and text objects. The method works
' on form-level state such as rpt, con, strInvNo and strRptId. In the PrintFire path a GoTo
' repeats the whole build once for each requested copy caption.
Imports System.IO
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class rptInvoice
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nothing is returned; the result is the state left in rpt, CrystalReportViewer2, the printer
    ''' or the exported file, plus the page buttons. Errors inside the main Try are shown in a
    ''' message box rather than thrown to the caller.
    ''' </summary>
    Friend Sub reportViewGSTDown()
        ' strCopy and strRefType stay Nothing when the copy value is empty, so every later use of
        ' them sits behind a check on strCmdLineArg.
        Dim strCopy(), strRefType() As String
        Dim ncnt As Integer
        Dim strPrinterName As String = ""
        Dim strCmdLineArg As String
        ' The copy value has the form "count#caption,caption,...", for example
        ' "2#Original,Duplicate". When it is not empty it must contain a "#", because strCopy(1)
        ' is read directly.
        strCmdLineArg = frmCopyPrint.strClsValue.ToString()
        If strCmdLineArg = "" Then
        Else
            ' strCopy(0) holds the number of copies as text and strCopy(1) holds the comma list of
            ' captions that is split on the next line.
            strCopy = strCmdLineArg.Split("#")
            strRefType = strCopy(1).Split(",")
        End If
        ' ncnt counts the copies printed so far. It indexes strRefType on each pass through
        ' ReportPrint.
        ncnt = 0
        ' In the PrintFire path the printer is chosen once, before any data is read, and that
        ' choice is reused for every copy. Cancelling the dialog returns before any report is
        ' built.
        If strPrintButtonInvLst = "PrintFire" Then
            If PrintDialog1.ShowDialog() = DialogResult.OK Then
                strPrinterName = PrintDialog1.PrinterSettings.PrinterName
            Else
                Return
            End If
        End If

        ' This call sits above the ReportPrint label, so the GoTo loop further down jumps back
        ' past it and later print passes do not run it again.
        reportNm()


' Every print pass restarts here and rebuilds the data table, reruns every query and resets every
' parameter. Only the copy caption in strPrintCopy changes between passes.
ReportPrint:
        If strCmdLineArg = "" Then
        Else
            ' The caption is chosen only while ncnt is below the copy count. A caption other than
            ' the three names tested leaves strPrintCopy at its previous value.
            If ncnt <= Val(strCopy(0)) - 1 Then
                If strRefType(ncnt) = "Original" Then

                    strPrintCopy = strInvCopyText1

                ElseIf strRefType(ncnt) = "Duplicate" Then

                    strPrintCopy = strInvCopyText2

                ElseIf strRefType(ncnt) = "Triplicate" Then

                    strPrintCopy = strInvCopyText3

                End If
            End If

        End If

        ' The report is bound to this table by SetDataSource further down, so the report's fields
        ' read these column names. Label1 to Label29 carry text built from formulas, and the six
        ' Byte() columns carry raw image file contents.
        Dim dtInvoice As New DataTable("Invoice")
        dtInvoice.Columns.Add("Label1", Type.GetType("System.String"))

        dtInvoice.Columns.Add("Label2", Type.GetType("System.String"))
        dtInvoice.Columns.Add("Label3", Type.GetType("System.String"))
        dtInvoice.Columns.Add("Label4", Type.GetType("System.String"))
        dtInvoice.Columns.Add("Label5", Type.GetType("System.String"))
        dtInvoice.Columns.Add("Label6", Type.GetType("System.String"))
        dtInvoice.Columns.Add("Label7", Type.GetType("System.String"))
        dtInvoice.Columns.Add("Label8", Type.GetType("System.String"))
        dtInvoice.Columns.Add("Label9", Type.GetType("System.String"))
        dtInvoice.Columns.Add("Label10", Type.GetType("System.String"))
        dtInvoice.Columns.Add("Label11", Type.GetType("System.String"))
        dtInvoice.Columns.Add("Label12", Type.GetType("System.String"))
        dtInvoice.Columns.Add("Label13", Type.GetType("System.String"))
        dtInvoice.Columns.Add("Label14", Type.GetType("System.String"))
        dtInvoice.Columns.Add("Label15", Type.GetType("System.String"))
        dtInvoice.Columns.Add("Label16", Type.GetType("System.String"))
        dtInvoice.Columns.Add("Label17", Type.GetType("System.String"))
        dtInvoice.Columns.Add("Label18", Type.GetType("System.String"))
        dtInvoice.Columns.Add("Label19", Type.GetType("System.String"))
        dtInvoice.Columns.Add("Label20", Type.GetType("System.String"))
        dtInvoice.Columns.Add("Label21", Type.GetType("System.String"))
        dtInvoice.Columns.Add("Label22", Type.GetType("System.String"))
        dtInvoice.Columns.Add("Label23", Type.GetType("System.String"))
        dtInvoice.Columns.Add("Label24", Type.GetType("System.String"))
        dtInvoice.Columns.Add("Label25", Type.GetType("System.String"))
        dtInvoice.Columns.Add("Label26", Type.GetType("System.String"))
        dtInvoice.Columns.Add("Label27", Type.GetType("System.String"))
        dtInvoice.Columns.Add("Label28", Type.GetType("System.String"))
        dtInvoice.Columns.Add("Label29", Type.GetType("System.String"))
        dtInvoice.Columns.Add("ADImage", Type.GetType("System.Byte[]"))
        dtInvoice.Columns.Add("ADImage2", Type.GetType("System.Byte[]"))
        dtInvoice.Columns.Add("ADImage3", Type.GetType("System.Byte[]"))
        dtInvoice.Columns.Add("ADImage4", Type.GetType("System.Byte[]"))
        dtInvoice.Columns.Add("bkImage", Type.GetType("System.Byte[]"))
        dtInvoice.Columns.Add("picCompDetails", Type.GetType("System.Byte[]"))

        ' Each image below follows the same pattern. The file named by a form field is opened from
        ' plugins\InventImage under the startup folder, and on any exception NoPics.png from that
        ' folder is opened instead.
        Dim fsBgImage As FileStream
        Dim fsADImage1 As FileStream
        Dim fsADImage2 As FileStream
        Dim fsADImage3 As FileStream
        Dim fsADImage4 As FileStream
        Dim fsStrImg As FileStream

        Dim brInvoice As BinaryReader
        Dim brADImage1 As BinaryReader
        Dim brADImage2 As BinaryReader
        Dim brADImage3 As BinaryReader
        Dim brADImage4 As BinaryReader
        Dim brStrImg As BinaryReader

        Dim imgInvoice() As Byte
        Dim imgADImage1() As Byte
        Dim imgADImage2() As Byte
        Dim imgADImage3() As Byte
        Dim imgADImage4() As Byte
        Dim brStrImage() As Byte

        Try
            ' An empty or missing strPath makes the constructor throw, which switches to
            ' NoPics.png. That fallback open sits outside the main Try, so if NoPics.png is also
            ' missing the exception leaves the method. FileShare.ReadWrite lets the file be opened
            ' while another process has it open.
            fsBgImage = New FileStream(Application.StartupPath + "\plugins\InventImage\" & strPath, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        Catch ex As Exception
            fsBgImage = New FileStream(Application.StartupPath + "\plugins\InventImage\NoPics.png", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        End Try

        brInvoice = New BinaryReader(fsBgImage)
        imgInvoice = New Byte(fsBgImage.Length + 1) {}
        ' ReadBytes returns the whole file as a new array of exactly Length bytes, and that array
        ' replaces the one allocated on the line above. Convert.ToInt32 throws an
        ' OverflowException for files past the Int32 range.
        imgInvoice = brInvoice.ReadBytes(Convert.ToInt32(fsBgImage.Length))
        ' Closing the BinaryReader also closes the FileStream under it, so the image file is not
        ' left open.
        brInvoice.Close()

        Try
            fsADImage1 = New FileStream(Application.StartupPath + "\plugins\InventImage\" & strAdv1, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        Catch ex As Exception
            fsADImage1 = New FileStream(Application.StartupPath + "\plugins\InventImage\NoPics.png", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        End Try
        brADImage1 = New BinaryReader(fsADImage1)
        imgADImage1 = New Byte(fsADImage1.Length + 1) {}
        imgADImage1 = brADImage1.ReadBytes(Convert.ToInt32(fsADImage1.Length))
        brADImage1.Close()


        Try
            fsADImage2 = New FileStream(Application.StartupPath + "\plugins\InventImage\" & strAdv2, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        Catch ex As Exception
            fsADImage2 = New FileStream(Application.StartupPath + "\plugins\InventImage\NoPics.png", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        End Try
        brADImage2 = New BinaryReader(fsADImage2)
        imgADImage2 = New Byte(fsADImage2.Length + 1) {}
        imgADImage2 = brADImage2.ReadBytes(Convert.ToInt32(fsADImage2.Length))
        brADImage2.Close()


        Try
            fsADImage3 = New FileStream(Application.StartupPath + "\plugins\InventImage\" & strAdv3, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        Catch ex As Exception
            fsADImage3 = New FileStream(Application.StartupPath + "\plugins\InventImage\NoPics.png", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        End Try
        brADImage3 = New BinaryReader(fsADImage3)
        imgADImage3 = New Byte(fsADImage3.Length + 1) {}
        imgADImage3 = brADImage3.ReadBytes(Convert.ToInt32(fsADImage3.Length))
        brADImage3.Close()


        Try
            fsADImage4 = New FileStream(Application.StartupPath + "\plugins\InventImage\" & strAdv4, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        Catch ex As Exception
            fsADImage4 = New FileStream(Application.StartupPath + "\plugins\InventImage\NoPics.png", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        End Try
        brADImage4 = New BinaryReader(fsADImage4)
        imgADImage4 = New Byte(fsADImage4.Length + 1) {}
        imgADImage4 = brADImage4.ReadBytes(Convert.ToInt32(fsADImage4.Length))
        brADImage4.Close()

        Try
            ' strStripImag supplies the bytes that end up in the picCompDetails column.
            fsStrImg = New FileStream(Application.StartupPath + "\plugins\InventImage\" & strStripImag, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        Catch ex As Exception
            fsStrImg = New FileStream(Application.StartupPath + "\plugins\InventImage\NoPics.png", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        End Try
        brStrImg = New BinaryReader(fsStrImg)
        brStrImage = New Byte(fsStrImg.Length + 1) {}
        brStrImage = brStrImg.ReadBytes(Convert.ToInt32(fsStrImg.Length))
        brStrImg.Close()


        Dim strProdSize As String = ""
        Dim strProfarma As String = ""
        Dim cmd As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim cmd1 As New OleDbCommand
        Dim da1 As New OleDbDataAdapter
        Dim ds1 As New DataSet
        Dim drInv As DataRow
        Dim ncount As Integer = 0
        Dim ncount2 As Integer = 0
        Dim ncount1 As Integer = 0


        ' Everything from here to the end of the Try shares cmd/da/ds and cmd1/da1/ds1. Each
        ' filled table is cleared after use, and each parameterised query clears its parameters
        ' afterwards, so the shared commands can be reused by the next query.
        Try
            cmd.Connection = con
            cmd1.Connection = con
            ' OleDb binds "?" placeholders by position, not by the name given in AddWithValue. The
            ' single parameter therefore fills the single "?" with strInvNo.
            cmd.CommandText = "Select * from Inv_Oth_Details i, Product_Details_tb p where i.Prod_Id=p.Prod_Id and i.Inv_No=? Order by Inv_Oth_ID asc"
            cmd.Parameters.AddWithValue("@InvNo", strInvNo)
            da.SelectCommand = cmd
            da.Fill(ds, "Inv_Othdtls")
            ' Clearing the parameters matters because the same cmd runs the RepId queries below,
            ' which have no placeholders.
            cmd.Parameters.Clear()

            Dim strLine As String
            ' nLastRow is -1 when the invoice has no item lines, so the loop body never runs and
            ' drInv stays Nothing.
            Dim nLastRow As Integer = ds.Tables("Inv_Othdtls").Rows.Count - 1


            While ncount <= ds.Tables("Inv_Othdtls").Rows.Count - 1
                ' One new row is built for each item line, in Inv_Oth_ID order, which the query
                ' sorts ascending.
                drInv = dtInvoice.NewRow()
                ' Label5 gets the 1-based line number, for example 1, 2 and 3 for three items. A
                ' formula that targets Label5 later overwrites it.
                drInv("Label5") = ncount + 1
                ' The Label formulas for the report are fetched again for every item line. The
                ' table is cleared at the end of each row, because Fill appends to an existing
                ' table and the formulas would otherwise repeat.
                cmd1.CommandText = "Select ApplyFormat,Align_Formula  from Report_Concat_Details_tb where Align_FieldObjNm like 'Label%' and RepID=" & strRptId
                da1.SelectCommand = cmd1
                da1.Fill(ds1, "Rpt_Cont_Dtls")

                ncount1 = 0
                While ncount1 <= ds1.Tables("Rpt_Cont_Dtls").Rows.Count - 1
                    ' Align_Formula has the form "target=token|token|...". The left side names the
                    ' Label column, and the right side lists tokens that are joined in order to
                    ' build its text.
                    strLine = ds1.Tables("Rpt_Cont_Dtls").Rows(ncount1)("Align_Formula")
                    ' Only the first two pieces of the split are used, so any text after a second
                    ' "=" is dropped.
                    Dim strNxt() As String = strLine.Split("=")

                    Dim strVar As String = ""
                    Dim strVarNm() As String
                    Dim strVarNm1 As String = ""

                    strVarNm = Nothing

                    ' Example: "Label7=Prod_Name|Space|Qty" gives the tokens Prod_Name, Space and
                    ' Qty. For a row with Prod_Name "Bolt" and Qty 12 the result is "Bolt 12".
                    Dim strLnVal() As String = strNxt(1).ToString.Split("|")

                    For ncount2 = 0 To strLnVal.Length - 1
                        strVar = strLnVal(ncount2)

                        ' Empty tokens, which come from "||" or a trailing "|", add nothing.
                        If strVar = "" Then
                        Else

                            ' NewLine, Space, Tab, X and - are fixed pieces of text. "~text" adds
                            ' literal text, and a few names get special handling. Any other token
                            ' is read as a column of the current item row.
                            If strVar = "NewLine" Then
                                strVarNm1 = strVarNm1 + vbNewLine
                            ElseIf strVar = "Space" Then
                                strVarNm1 = strVarNm1 + " "
                            ElseIf strVar = "Tab" Then
                                strVarNm1 = strVarNm1 + vbTab

                            ElseIf strVar = "X" Then
                                strVarNm1 = strVarNm1 + "X"
                            ElseIf strVar = "-" Then
                                strVarNm1 = strVarNm1 + "-"
                            ElseIf strVar.StartsWith("~") Then
                                ' Splitting "~Rs." on "~" gives "", "Rs.", so element 1 is the
                                ' literal. With "~a~b" only "a" is added.
                                strVarNm = strVar.Split("~")
                                strVarNm1 = strVarNm1 + strVarNm(1)

                            ElseIf strVar = "Product_SubHead" Then
                                ' When the looked-up SubHeading is blank, the text built so far
                                ' loses its trailing whitespace instead. A Space token placed just
                                ' before this token then leaves no dangling blank.
                                If GetValuefromID("SubHeading", "Product_Sub_Rlation_tb", "Prod_Rel_Id=" & ds.Tables("Inv_Othdtls").Rows(ncount)("Prod_Rel_Id")).ToString = "" Then
                                    strVarNm1 = strVarNm1.TrimEnd()
                                Else
                                    strVarNm1 = strVarNm1 + GetValuefromID("SubHeading", "Product_Sub_Rlation_tb", "Prod_Rel_Id=" & ds.Tables("Inv_Othdtls").Rows(ncount)("Prod_Rel_Id"))
                                End If
                            ElseIf strVar = "HSN" Then
                                ' The item's HSN is read using the table-qualified column
                                ' p.Prod_Id, because both joined tables carry Prod_Id.
                                strProfarma = GetValuefromID("Prod_HSN", "Product_Details_tb", "Prod_Id=" & ds.Tables("Inv_Othdtls").Rows(ncount)("p.Prod_Id").ToString)
                                If strProfarma = "" Then
                                    ' With no HSN, the "HSN CODE :" caption, one trailing "[" and
                                    ' then one trailing "]" are removed. Example: "Bolt" &
                                    ' vbNewLine & "[HSN CODE :" becomes "Bolt" & vbNewLine after
                                    ' the bracket goes, and the vbLf check then reduces it to
                                    ' "Bolt".
                                    strVarNm1 = strVarNm1.TrimEnd().Replace("HSN CODE :", "")
                                    If Strings.Right(strVarNm1, 1) = "[" Then
                                        strVarNm1 = strVarNm1.Remove(strVarNm1.Length - 1)
                                    End If
                                    If Strings.Right(strVarNm1, 1) = "]" Then
                                        strVarNm1 = strVarNm1.Remove(strVarNm1.Length - 1)
                                    End If
                                    ' Replace removes every CR or LF in the whole text, not only
                                    ' the trailing one. The tests only decide whether that
                                    ' happens.
                                    If Strings.Right(strVarNm1, 1) = vbCr Then
                                        strVarNm1 = strVarNm1.TrimEnd().Replace(vbCr, "")
                                    End If
                                    If Strings.Right(strVarNm1, 1) = vbLf Then
                                        strVarNm1 = strVarNm1.TrimEnd().Replace(vbLf, "")
                                    End If
                                Else

                                    strVarNm1 = strVarNm1 + GetValuefromID("Prod_HSN", "Product_Details_tb", "Prod_Id=" & ds.Tables("Inv_Othdtls").Rows(ncount)("p.Prod_Id").ToString)


                                End If
                            ElseIf strVar = "TaxPerTot" Then
                                ' A positive Tax_Per3 is used on its own; otherwise Tax_Per1 and
                                ' Tax_Per2 are added. For example, 9 and 9 give "18". Val reads
                                ' only the leading number of each text.
                                If Val(ds.Tables("Inv_Othdtls").Rows(ncount)("Tax_Per3").ToString) > 0 Then
                                    strVarNm1 = strVarNm1 & Val(ds.Tables("Inv_Othdtls").Rows(ncount)("Tax_Per3").ToString)
                                Else
                                    strVarNm1 = strVarNm1 & (Val(ds.Tables("Inv_Othdtls").Rows(ncount)("Tax_Per1").ToString) + Val(ds.Tables("Inv_Othdtls").Rows(ncount)("Tax_Per2").ToString))
                                End If

                            ElseIf strVar = "Unit_Name" Then

                                ' The unit name is looked up by the item-side i.Unit_Id. A blank
                                ' result trims trailing whitespace, in the same way as SubHeading.
                                If GetValuefromID("Unit_Name", "Unit_Dtls", "Unit_Id=" & ds.Tables("Inv_Othdtls").Rows(ncount)("i.Unit_Id").ToString) = "" Then
                                    strVarNm1 = strVarNm1.TrimEnd()
                                Else
                                    strVarNm1 = strVarNm1 + GetValuefromID("Unit_Name", "Unit_Dtls", "Unit_Id=" & ds.Tables("Inv_Othdtls").Rows(ncount)("i.Unit_Id").ToString)
                                End If
                            ElseIf strVar = "Discnt" Then
                                ' Every branch of this block adds "-" and Dis_Amt. When P_F_Charg
                                ' is not the text "0", a new line and P_F_Charg follow. For
                                ' example, Dis_Amt 25 with P_F_Charg 10 gives "-25" & vbNewLine &
                                ' "10".
                                If ds.Tables("Inv_Othdtls").Rows(ncount)("Dis_Amt").ToString = "0" Then
                                    If ds.Tables("Inv_Othdtls").Rows(ncount)("P_F_Charg").ToString = "0" Then
                                        If Val(ds.Tables("Inv_Othdtls").Rows(ncount)("Dis_Amt").ToString) = 0 Then
                                            strVarNm1 = strVarNm1 + "-" + ds.Tables("Inv_Othdtls").Rows(ncount)("Dis_Amt").ToString
                                        Else
                                            strVarNm1 = strVarNm1 + "-" + ds.Tables("Inv_Othdtls").Rows(ncount)("Dis_Amt").ToString
                                        End If
                                    Else

                                        If Val(ds.Tables("Inv_Othdtls").Rows(ncount)("Dis_Amt").ToString) = 0 Then
                                            strVarNm1 = strVarNm1 + "-" + ds.Tables("Inv_Othdtls").Rows(ncount)("Dis_Amt").ToString
                                        Else
                                            strVarNm1 = strVarNm1 + "-" + ds.Tables("Inv_Othdtls").Rows(ncount)("Dis_Amt").ToString
                                        End If
                                        strVarNm1 = strVarNm1 + vbNewLine + ds.Tables("Inv_Othdtls").Rows(ncount)("P_F_Charg").ToString
                                    End If
                                Else
                                    If ds.Tables("Inv_Othdtls").Rows(ncount)("P_F_Charg").ToString = "0" Then
                                        If Val(ds.Tables("Inv_Othdtls").Rows(ncount)("Dis_Amt").ToString) = 0 Then
                                            strVarNm1 = strVarNm1 + "-" + ds.Tables("Inv_Othdtls").Rows(ncount)("Dis_Amt").ToString
                                        Else
                                            strVarNm1 = strVarNm1 + "-" + ds.Tables("Inv_Othdtls").Rows(ncount)("Dis_Amt").ToString
                                        End If
                                    Else

                                        If Val(ds.Tables("Inv_Othdtls").Rows(ncount)("Dis_Amt").ToString) = 0 Then
                                            strVarNm1 = strVarNm1 + "-" + ds.Tables("Inv_Othdtls").Rows(ncount)("Dis_Amt").ToString
                                        Else
                                            strVarNm1 = strVarNm1 + "-" + ds.Tables("Inv_Othdtls").Rows(ncount)("Dis_Amt").ToString
                                        End If
                                        strVarNm1 = strVarNm1 + vbNewLine + ds.Tables("Inv_Othdtls").Rows(ncount)("P_F_Charg").ToString
                                    End If
                                End If
                            ElseIf strVar = "Product_size" Then
                                ' strProdSize is reset for each token, so sizes from an earlier
                                ' row or token never carry over.
                                strProdSize = ""
                                ' A size that is blank or "NA" is skipped. Sizes 2 and 3 are added
                                ' only after a kept size 1. For example, "10", "NA", "5" gives "10
                                ' X 5", while a size 1 of "NA" gives an empty result.
                                If ds.Tables("Inv_Othdtls").Rows(ncount)("Product_size1").ToString = "" Or ds.Tables("Inv_Othdtls").Rows(ncount)("Product_size1").ToString = "NA" Then
                                Else
                                    strProdSize = ds.Tables("Inv_Othdtls").Rows(ncount)("Product_size1").ToString
                                End If
                                If ds.Tables("Inv_Othdtls").Rows(ncount)("Product_size2").ToString = "" Or ds.Tables("Inv_Othdtls").Rows(ncount)("Product_size2").ToString = "NA" Then
                                Else
                                    If strProdSize = "" Then
                                    Else
                                        strProdSize = strProdSize & " X " & ds.Tables("Inv_Othdtls").Rows(ncount)("Product_size2").ToString
                                    End If
                                End If
                                If ds.Tables("Inv_Othdtls").Rows(ncount)("Product_size3").ToString = "" Or ds.Tables("Inv_Othdtls").Rows(ncount)("Product_size3").ToString = "NA" Then
                                Else
                                    If strProdSize = "" Then
                                    Else
                                        strProdSize = strProdSize & " X " & ds.Tables("Inv_Othdtls").Rows(ncount)("Product_size3").ToString
                                    End If
                                End If
                                strVarNm1 = strVarNm1 + strProdSize
                            Else
                                ' A token that names no column of the joined row makes the indexer
                                ' throw, which ends the whole build through the outer Catch.
                                If ds.Tables("Inv_Othdtls").Rows(ncount)(strVar).ToString = "" Then

                                    ' A blank column value trims the text built so far, so the
                                    ' separator that came just before it disappears.
                                    strVarNm1 = strVarNm1.TrimEnd()

                                Else
                                    strVarNm1 = strVarNm1 + ds.Tables("Inv_Othdtls").Rows(ncount)(strVar).ToString

                                End If
                            End If

                        End If

                    Next

                    ' With ApplyFormat "Yes" the built text is reduced to its leading number by
                    ' Val before formatting. "1250" stays 1250, "1,250" becomes 1 and text
                    ' starting with a letter becomes 0.
                    If ds1.Tables("Rpt_Cont_Dtls").Rows(ncount1)("ApplyFormat").ToString = "Yes" Then
                        strVarNm1 = applyRuppeesformat(Val(strVarNm1))
                    End If
                    ' The finished value is saved before strVarNm1 is reused to build the target
                    ' column name.
                    Dim strFrmlval As String = strVarNm1
                    strVarNm1 = ""
                    strVar = ""
                    ' The target name is the left side's "|" pieces joined with empty pieces
                    ' dropped, so "Label|7" and "Label7" both name column Label7.
                    Dim strVarVal1() As String = strNxt(0).ToString.Split("|")

                    For ncount2 = 0 To strVarVal1.Length - 1
                        strVar = strVarVal1(ncount2)

                        If strVar = "" Then
                        Else
                            strVarNm1 = strVarNm1 + strVar
                        End If

                    Next
                    ' A target that is not a column of dtInvoice throws and ends the build through
                    ' the outer Catch.
                    drInv(strVarNm1) = strFrmlval
                    Array.Clear(strLnVal, 0, strLnVal.Length)
                    ncount1 = ncount1 + 1
                End While
                ' Clearing these rows lets the next item's Fill at the top of the loop start from
                ' an empty formula table.
                ds1.Tables("Rpt_Cont_Dtls").Rows.Clear()
                ' Each row carries the same image bytes. ADImage3 and ADImage4 take the files
                ' named by strAdv1 and strAdv2, while ADImage and ADImage2 take those named by
                ' strAdv3 and strAdv4 a few lines down.
                drInv("bkImage") = imgInvoice
                drInv("ADImage3") = imgADImage1
                drInv("ADImage4") = imgADImage2
                drInv("picCompDetails") = brStrImage
                ' The last row is held back here and added after the loop. Rows added earlier
                ' still receive the two image values set below, because drInv still refers to the
                ' row object that is now in the table.
                If ncount = nLastRow Then

                Else
                    dtInvoice.Rows.Add(drInv)
                End If
                ncount = ncount + 1
                ' These two assignments come after the Add, so the held-back last row has them set
                ' by the time it is added after the loop.
                drInv("ADImage") = imgADImage3
                drInv("ADImage2") = imgADImage4

            End While

            ' The item rows are no longer needed once their values are in dtInvoice. Clearing them
            ' keeps later code from seeing stale items in the shared DataSet.
            ds.Tables("Inv_Othdtls").Rows.Clear()
            ' When the invoice has no item lines, drInv is still Nothing here. The exception that
            ' follows is caught by the outer Catch, which shows its message, so no report is shown.
            dtInvoice.Rows.Add(drInv)
            ' Binding happens only after every row exists. The formula pass further down reads
            ' parameters and text objects, not this table.
            rpt.SetDataSource(dtInvoice)

            Dim strTxtNm As String = ""
            Dim strFieldObj As String = ""
            Dim txt As TextObject
            ' Each row names a report object in Rpt_Obj and supplies its caption. A non-blank
            ' Inv_CustomizedText wins over the plain column name Inv_ColumnNm.
            cmd.CommandText = "Select Rpt_Obj, Inv_ColumnNm,Inv_CustomizedText from Inv_AlignCumFormulaSetting_tb where Rpt_Obj<>'' and RepId=" & strRptId
            da.SelectCommand = cmd
            da.Fill(ds, "Inv_Formuladtls")
            ncount = 0
            While ncount <= ds.Tables("Inv_Formuladtls").Rows.Count - 1
                strFieldObj = ds.Tables("Inv_Formuladtls").Rows(ncount)("Rpt_Obj").ToString
                ' The query already filters out empty Rpt_Obj values, so this check only guards
                ' against anything the filter lets through.
                If strFieldObj = "" Then
                Else

                    If ds.Tables("Inv_Formuladtls").Rows(ncount)("Inv_CustomizedText").ToString = "" Then
                        strTxtNm = ds.Tables("Inv_Formuladtls").Rows(ncount)("Inv_ColumnNm")
                    Else
                        strTxtNm = ds.Tables("Inv_Formuladtls").Rows(ncount)("Inv_CustomizedText")
                    End If

                    ' The named object must exist in the report and be a TextObject; otherwise the
                    ' lookup or the cast throws and the outer Catch shows the error.
                    txt = rpt.ReportDefinition.ReportObjects(strFieldObj)
                    txt.Text = strTxtNm
                End If

                ncount = ncount + 1
            End While
            ds.Tables("Inv_Formuladtls").Rows.Clear()


            strTxtNm = ""
            strFieldObj = ""
            ' This is the same caption pass for the item grid's column headers, driven by the
            ' InvGrd table. A non-blank InvGrd_CustomizedText wins over InvGrd_ColumnNm.
            cmd.CommandText = "Select Rpt_Obj, InvGrd_ColumnNm,InvGrd_CustomizedText from InvGrd_AlignCumFormulaSetting_tb where Rpt_Obj<>'' and RepId=" & strRptId
            da.SelectCommand = cmd
            da.Fill(ds, "Inv_GRDFormuladtls")

            ncount = 0
            While ncount <= ds.Tables("Inv_GRDFormuladtls").Rows.Count - 1
                strFieldObj = ds.Tables("Inv_GRDFormuladtls").Rows(ncount)("Rpt_Obj").ToString
                If strFieldObj = "" Then
                Else
                    If ds.Tables("Inv_GRDFormuladtls").Rows(ncount)("InvGrd_CustomizedText").ToString = "" Then
                        strTxtNm = ds.Tables("Inv_GRDFormuladtls").Rows(ncount)("InvGrd_ColumnNm")
                    Else
                        strTxtNm = ds.Tables("Inv_GRDFormuladtls").Rows(ncount)("InvGrd_CustomizedText")
                    End If

                    Dim txtObj As TextObject
                    txtObj = rpt.ReportDefinition.ReportObjects(strFieldObj)
                    txtObj.Text = strTxtNm
                End If

                ncount = ncount + 1
            End While
            ds.Tables("Inv_GRDFormuladtls").Rows.Clear()

            ' Only one of the billing and shipping addresses is built, depending on Cust_AddOf.
            ' The other stays "" apart from the contact line added to both later.
            Dim strBillAdd, strBillCstName, strBillPanNo, strBillOpeBankNm, strBillBankAcNo, strBillStateNM, strBillCityNM, strBillGstNo, strBillStateNM2, strBillCityNM2, strBillGstNo2, strShipAdd, strBillCstTleNo1 As String
            strBillAdd = ""
            strBillCityNM = ""
            strBillStateNM = ""
            strBillGstNo = ""
            strShipAdd = ""
            strBillCityNM2 = ""
            strBillStateNM2 = ""
            strBillGstNo2 = ""
            strBillCstName = ""
            strBillPanNo = ""
            strBillBankAcNo = ""
            strBillOpeBankNm = ""
            strBillCstTleNo1 = ""
            ncount = 0
            ' The invoice header is joined with its customer, using the same positional "?" for
            ' strInvNo as the item query.
            cmd.CommandText = "Select * from Inv_Details_tb i, Customer_Details_tb c  where i.Customer_ID=c.Customer_ID and i.Inv_No=? "
            cmd.Parameters.AddWithValue("@InvNo", strInvNo)
            da.SelectCommand = cmd
            da.Fill(ds, "Invoice_dtls")
            cmd.Parameters.Clear()
            ' ncount is 0 here, so this test means "at least one header row". Only row 0 is used.
            ' With no row, none of the header parameters below are set.
            If ncount <= ds.Tables("Invoice_dtls").Rows.Count - 1 Then
                ' iInvId is stored on the form for use beyond this block, including the export
                ' file name.
                iInvId = ds.Tables("Invoice_dtls").Rows(0)("Inv_Id").ToString()
                rpt.SetParameterValue("paramCustName", ds.Tables("Invoice_dtls").Rows(0)("Customer_Name").ToString())

                ' Only the exact text "rdBilling" selects the billing address fields. Any other
                ' value builds the shipping address instead.
                If ds.Tables("Invoice_dtls").Rows(0)("Cust_AddOf").ToString() = "rdBilling" Then
                    ' The three address lines are joined with ", " and the result ends in "," plus
                    ' a new line. Example: B1 "12 Main St", B2 "", B3 "Near Park" gives "12 Main
                    ' St, Near Park," & vbNewLine. Adding "Metro", pincode "400001" and state
                    ' "StateA" gives "...Metro - 400001, StateA.".
                    strBillAdd = ds.Tables("Invoice_dtls").Rows(0)("Customer_AddressB1").ToString()
                    If strBillAdd = "" Then
                    Else
                        If Strings.Right(strBillAdd, 1) = "," Then
                        Else
                            strBillAdd = strBillAdd + ","
                        End If
                    End If
                    If strBillAdd = "" Then
                        strBillAdd = ds.Tables("Invoice_dtls").Rows(0)("Customer_AddressB2").ToString()
                    Else
                        If ds.Tables("Invoice_dtls").Rows(0)("Customer_AddressB2").ToString() = "" Then
                        Else
                            strBillAdd = strBillAdd + " " & ds.Tables("Invoice_dtls").Rows(0)("Customer_AddressB2").ToString()
                        End If
                    End If

                    If strBillAdd = "" Then
                    Else
                        If Strings.Right(strBillAdd, 1) = "," Then
                        Else
                            strBillAdd = strBillAdd + ","
                        End If
                    End If
                    If strBillAdd = "" Then
                        strBillAdd = ds.Tables("Invoice_dtls").Rows(0)("Customer_AddressB3").ToString()
                    Else
                        If ds.Tables("Invoice_dtls").Rows(0)("Customer_AddressB3").ToString() = "" Then
                        Else
                            strBillAdd = strBillAdd + " " & ds.Tables("Invoice_dtls").Rows(0)("Customer_AddressB3").ToString()
                        End If
                    End If

                    If strBillAdd = "" Then
                    Else
                        If Strings.Right(strBillAdd, 1) = "," Then
                        Else
                            strBillAdd = strBillAdd + ","
                        End If
                    End If
                    ' Since the lines above already ensure a trailing comma, this step in practice
                    ' only adds the new line. An address with all lines blank stays "".
                    If strBillAdd = "" Then
                    Else
                        If Strings.Right(strBillAdd, 1) = "," Then
                            strBillAdd = strBillAdd + vbNewLine
                        Else
                            strBillAdd = strBillAdd + "," + vbNewLine
                        End If
                    End If
                    ' A blank or "0" Master_ID means no city or state is linked, and the lookup is
                    ' skipped.
                    If ds.Tables("Invoice_dtls").Rows(0)("Master_ID").ToString = "" Or ds.Tables("Invoice_dtls").Rows(0)("Master_ID").ToString = "0" Then
                    Else
                        cmd1.CommandText = "Select * from Master_City_info where Master_ID=?"
                        cmd1.Parameters.AddWithValue("@MasterID", ds.Tables("Invoice_dtls").Rows(0)("Master_ID"))
                        da1.SelectCommand = cmd1
                        da1.Fill(ds1, "MasterCity")
                        cmd1.Parameters.Clear()
                        ' This reads row 0 without checking the row count. If no Master_City_info
                        ' row matches, the exception is shown by the outer Catch.
                        strBillStateNM = ds1.Tables("MasterCity").Rows(0)("Master_State").ToString
                        strBillCityNM = ds1.Tables("MasterCity").Rows(0)("Master_City").ToString
                        ' The MasterCity table is cleared so that the shipping branch, or the next
                        ' build, fills it fresh rather than adding to it.
                        ds1.Tables("MasterCity").Rows.Clear()
                    End If

                    If strBillCityNM = "" Then
                    Else
                        strBillAdd = strBillAdd & strBillCityNM
                    End If


                    ' A pincode that follows a comma is joined as "-pin,". After other text it is
                    ' joined as " - pin,", and it always ends with a comma so that the state can
                    ' follow.
                    If ds.Tables("Invoice_dtls").Rows(0)("Pincode").ToString = "" Then
                    Else
                        If Strings.Right(strBillAdd, 1) = "," Then
                            strBillAdd = strBillAdd + "-" + ds.Tables("Invoice_dtls").Rows(0)("Pincode").ToString + ","
                        Else
                            strBillAdd = strBillAdd + " - " + ds.Tables("Invoice_dtls").Rows(0)("Pincode").ToString + ","
                        End If
                    End If

                    ' The state is added after ", " (or after a space when the text already ends
                    ' in a comma) and closed with a period.
                    If strBillStateNM = "" Then
                    Else
                        If Strings.Right(strBillAdd, 1) = "," Then
                            strBillAdd = strBillAdd + " " & strBillStateNM + "."
                        Else
                            strBillAdd = strBillAdd + "," & strBillStateNM + "."
                        End If
                    End If

                Else
                    ' This mirrors the billing steps using AddressS1 to AddressS3, Master_ID2 and
                    ' Pincode2, and writes into strShipAdd.
                    strShipAdd = ds.Tables("Invoice_dtls").Rows(0)("Customer_AddressS1").ToString()
                    If strShipAdd = "" Then
                    Else
                        If Strings.Right(strShipAdd, 1) = "," Then
                        Else
                            strShipAdd = strShipAdd + ","
                        End If
                    End If
                    If strShipAdd = "" Then
                        strShipAdd = ds.Tables("Invoice_dtls").Rows(0)("Customer_AddressS2").ToString()
                    Else
                        If ds.Tables("Invoice_dtls").Rows(0)("Customer_AddressS2").ToString() = "" Then
                        Else
                            strShipAdd = strShipAdd + " " & ds.Tables("Invoice_dtls").Rows(0)("Customer_AddressS2").ToString()
                        End If
                    End If

                    If strShipAdd = "" Then
                    Else
                        If Strings.Right(strShipAdd, 1) = "," Then
                        Else
                            strShipAdd = strShipAdd + ","
                        End If
                    End If
                    If strShipAdd = "" Then
                        strShipAdd = ds.Tables("Invoice_dtls").Rows(0)("Customer_AddressS3").ToString()
                    Else
                        If ds.Tables("Invoice_dtls").Rows(0)("Customer_AddressS3").ToString() = "" Then
                        Else
                            strShipAdd = strShipAdd + " " & ds.Tables("Invoice_dtls").Rows(0)("Customer_AddressS3").ToString()
                        End If
                    End If


                    If strShipAdd = "" Then
                    Else
                        If Strings.Right(strShipAdd, 1) = "," Then
                        Else
                            strShipAdd = strShipAdd + ","
                        End If
                    End If

                    If strShipAdd = "" Then
                    Else
                        If Strings.Right(strShipAdd, 1) = "," Then
                            strShipAdd = strShipAdd + vbNewLine
                        Else
                            strShipAdd = strShipAdd + "," + vbNewLine
                        End If
                    End If

                    If ds.Tables("Invoice_dtls").Rows(0)("Master_ID2").ToString = "" Or ds.Tables("Invoice_dtls").Rows(0)("Master_ID2").ToString = "0" Then
                    Else
                        cmd1.CommandText = "Select * from Master_City_info where Master_ID=?"
                        cmd1.Parameters.AddWithValue("@MasterID", ds.Tables("Invoice_dtls").Rows(0)("Master_ID2"))
                        da1.SelectCommand = cmd1
                        da1.Fill(ds1, "MasterCity")
                        cmd1.Parameters.Clear()
                        strBillStateNM2 = ds1.Tables("MasterCity").Rows(0)("Master_State").ToString
                        strBillCityNM2 = ds1.Tables("MasterCity").Rows(0)("Master_City").ToString
                        ds1.Tables("MasterCity").Rows.Clear()
                    End If


                    If strBillCityNM2 = "" Then
                    Else
                        strShipAdd = strShipAdd & strBillCityNM2
                    End If


                    If ds.Tables("Invoice_dtls").Rows(0)("Pincode2").ToString = "" Then
                    Else
                        If Strings.Right(strShipAdd, 1) = "," Then
                            strShipAdd = strShipAdd + "-" + ds.Tables("Invoice_dtls").Rows(0)("Pincode2").ToString + ","
                        Else
                            strShipAdd = strShipAdd + " - " + ds.Tables("Invoice_dtls").Rows(0)("Pincode2").ToString + ","
                        End If
                    End If


                    If strBillStateNM2 = "" Then
                    Else
                        If Strings.Right(strShipAdd, 1) = "," Then
                            strShipAdd = strShipAdd + " " & strBillStateNM2 + "."
                        Else
                            strShipAdd = strShipAdd + "," & strBillStateNM2 + "."
                        End If
                    End If
                End If

                ' Phones are joined Tele1, Tele2, Mob1 with "/ " between them, so "111", "222",
                ' "333" gives "111/ 222/ 333". When Customer_Mob1 is empty the trailing "/" stays,
                ' as in "111/ 222/".
                strBillCstTleNo1 = ds.Tables("Invoice_dtls").Rows(0)("Customer_Tele1").ToString
                If strBillCstTleNo1 = "" Then
                Else
                    If Strings.Right(strBillCstTleNo1, 1) = "/" Then
                    Else
                        strBillCstTleNo1 = strBillCstTleNo1 + "/"
                    End If
                End If
                If strBillCstTleNo1 = "" Then
                    strBillCstTleNo1 = ds.Tables("Invoice_dtls").Rows(0)("Customer_Tele2").ToString
                Else
                    If ds.Tables("Invoice_dtls").Rows(0)("Customer_Tele2").ToString() = "" Then
                    Else
                        strBillCstTleNo1 = strBillCstTleNo1 + " " & ds.Tables("Invoice_dtls").Rows(0)("Customer_Tele2").ToString
                    End If
                End If
                If strBillCstTleNo1 = "" Then
                Else
                    If Strings.Right(strBillCstTleNo1, 1) = "/" Then
                    Else
                        strBillCstTleNo1 = strBillCstTleNo1 + "/"
                    End If
                End If
                If strBillCstTleNo1 = "" Then
                    strBillCstTleNo1 = ds.Tables("Invoice_dtls").Rows(0)("Customer_Mob1").ToString
                Else
                    If ds.Tables("Invoice_dtls").Rows(0)("Customer_Mob1").ToString() = "" Then
                    Else
                        strBillCstTleNo1 = strBillCstTleNo1 + " " & ds.Tables("Invoice_dtls").Rows(0)("Customer_Mob1").ToString
                    End If
                End If
                ' The "Cont. : " prefix is added only when at least one number exists.
                If strBillCstTleNo1 = "" Then
                Else
                    strBillCstTleNo1 = "Cont. : " & strBillCstTleNo1
                End If
                ' The contact line is added to both addresses, so the address that was not built
                ' becomes a new line followed by the contact text.
                strBillAdd = strBillAdd + vbNewLine + strBillCstTleNo1

                strShipAdd = strShipAdd + vbNewLine + strBillCstTleNo1


                Dim finality As String = ""

                Dim bCustGSTAppData As Boolean = False
                ' The column value is converted to Boolean directly, so a null value here throws
                ' and is shown by the outer Catch.
                bCustGSTAppData = ds.Tables("Invoice_dtls").Rows(0)("Customer_GSTApplicable")
                If bCustGSTAppData = False Then
                    finality = "GST No.: " & ds.Tables("Invoice_dtls").Rows(0)("Customer_GST_NO").ToString
                Else
                    ' The text "NA" is shown as "Unregistered" only when Customer_GSTApplicable is
                    ' True. When it is False, the raw GST number, including "NA", is printed as it
                    ' is.
                    If ds.Tables("Invoice_dtls").Rows(0)("Customer_GST_NO").ToString = "NA" Then
                        finality = "GST No.: Unregistered"
                    Else
                        finality = "GST No.: " & ds.Tables("Invoice_dtls").Rows(0)("Customer_GST_NO").ToString
                    End If
                End If

                rpt.SetParameterValue("paramCustVat", finality)

                rpt.SetParameterValue("paramCustAdd", strBillAdd)
                rpt.SetParameterValue("paramCustAdd2", strShipAdd)
                'Here lot of changes invoice no.
                Dim strNwInvBill As String

                ' When strInvPreYN is "False", the stored prefix is replaced by strInvPreFix and
                ' the part after the first "-" is kept. For example, "INV-0042" becomes
                ' strInvPreFix & " 0042". A number without "-" throws at strInvSplit(1).
                strNwInvBill = ds.Tables("Invoice_dtls").Rows(0)("Inv_No").ToString
                If strInvPreYN = "False" Then
                    Dim strInvSplit() As String
                    strInvSplit = strNwInvBill.Split("-")
                    strNwInvBill = strInvPreFix & " " & strInvSplit(1)
                    Array.Clear(strInvSplit, 0, strInvSplit.Length)
                End If
                rpt.SetParameterValue("paramInvNo", strNwInvBill)
                Dim strNewChlNo As String

                ' The challan number gets the same prefix swap using strChlPreYN and strChlPreFix,
                ' but only when it is not empty.
                strNewChlNo = ds.Tables("Invoice_dtls").Rows(0)("Challan_No").ToString
                If strNewChlNo = "" Then
                Else

                    If strChlPreYN = "False" Then
                        Dim strChlSplit() As String
                        strChlSplit = strNewChlNo.Split("-")
                        strNewChlNo = strChlPreFix & " " & strChlSplit(1)
                        Array.Clear(strChlSplit, 0, strChlSplit.Length)
                    End If

                End If
                'Here lot of changes over

                rpt.SetParameterValue("paramInvDate", Format(ds.Tables("Invoice_dtls").Rows(0)("Inv_Date"), "dd/MM/yyyy"))
                rpt.SetParameterValue("paramDisThro", ds.Tables("Invoice_dtls").Rows(0)("Dispatch_through").ToString)
                rpt.SetParameterValue("paramChlNo", strNewChlNo)
                rpt.SetParameterValue("paramChlDt", Format(ds.Tables("Invoice_dtls").Rows(0)("Challan_Dt"), "dd/MM/yyyy"))
                rpt.SetParameterValue("paramOrdNo", ds.Tables("Invoice_dtls").Rows(0)("Order_No").ToString)
                rpt.SetParameterValue("paramOrDt", Format(ds.Tables("Invoice_dtls").Rows(0)("Ord_Dt"), "dd/MM/yyyy"))
                rpt.SetParameterValue("paramLRNo", ds.Tables("Invoice_dtls").Rows(0)("LR_No").ToString)
                rpt.SetParameterValue("paramLRDt", Format(ds.Tables("Invoice_dtls").Rows(0)("LR_Dt"), "dd/MM/yyyy"))
                rpt.SetParameterValue("paramGrandTot", ds.Tables("Invoice_dtls").Rows(0)("Grd_Amt").ToString)
                rpt.SetParameterValue("paramInvTot", ds.Tables("Invoice_dtls").Rows(0)("Inv_Tot_Amt").ToString)
                ' The amount in words is built from the numeric value of Grd_Amt, read by Val.
                rpt.SetParameterValue("paramAmtInWords", AmtInWord(Val(ds.Tables("Invoice_dtls").Rows(0)("Grd_Amt").ToString)))
                rpt.SetParameterValue("paramDisPer", ds.Tables("Invoice_dtls").Rows(0)("Dis_Per").ToString)
                rpt.SetParameterValue("paramDiscount", ds.Tables("Invoice_dtls").Rows(0)("Dis_Amt").ToString)
                rpt.SetParameterValue("paramPack", ds.Tables("Invoice_dtls").Rows(0)("P_F_Charg").ToString)
                rpt.SetParameterValue("paramSubTot", ds.Tables("Invoice_dtls").Rows(0)("Sub_Total").ToString)
                rpt.SetParameterValue("paramTaxPer", ds.Tables("Invoice_dtls").Rows(0)("Tax_Per1").ToString)
                rpt.SetParameterValue("paramTax", ds.Tables("Invoice_dtls").Rows(0)("Tax_Amt1").ToString)
                rpt.SetParameterValue("paramLBT_Per", ds.Tables("Invoice_dtls").Rows(0)("Tax_Per2").ToString)
                rpt.SetParameterValue("paramLBT", ds.Tables("Invoice_dtls").Rows(0)("Tax_Amt2").ToString)


                ' The test compares text, so only the exact text "0" leaves the percentage out.
                ' Otherwise the head reads, for example, "IGST 18%", and a stored "0.00" would
                ' show as "IGST 0.00%".
                If ds.Tables("Invoice_dtls").Rows(0)("Tax_Per3").ToString = "0" Then
                    rpt.SetParameterValue("paramIGSTHead", ds.Tables("Invoice_dtls").Rows(0)("Tax_Name3").ToString)
                    rpt.SetParameterValue("paramIGSTAmt", ds.Tables("Invoice_dtls").Rows(0)("Tax_Amt3").ToString)
                Else
                    rpt.SetParameterValue("paramIGSTHead", ds.Tables("Invoice_dtls").Rows(0)("Tax_Name3").ToString + " " + ds.Tables("Invoice_dtls").Rows(0)("Tax_Per3").ToString + "%")
                    rpt.SetParameterValue("paramIGSTAmt", ds.Tables("Invoice_dtls").Rows(0)("Tax_Amt3").ToString)
                End If


                ' txtTax and txtLBT captions come from the header's tax names. Formulas further
                ' down may overwrite them, and the "0%" check near the end reads whatever text is
                ' left.
                Dim ObjText As TextObject = rpt.ReportDefinition.ReportObjects("txtTax")
                ObjText.Text = ds.Tables("Invoice_dtls").Rows(0)("Tax_Name1").ToString

                Dim ObjText1 As TextObject = rpt.ReportDefinition.ReportObjects("txtLBT")
                ObjText1.Text = ds.Tables("Invoice_dtls").Rows(0)("Tax_Name2").ToString

                ' When the company name contains either of the two fixed names tested here, the
                ' caption becomes "Round Off" and shows Round_Off. For any other company it shows
                ' Other_ChrNm with Other_Amt. Contains is case-sensitive.
                If strCmpName.Contains("Fabrikam") Or strCmpName.Contains("Contoso") Then
                    Dim ObjText2 As TextObject = rpt.ReportDefinition.ReportObjects("txtOthTxt")
                    ObjText2.Text = "Round Off"
                    rpt.SetParameterValue("paramOthTxt", ds.Tables("Invoice_dtls").Rows(0)("Round_Off").ToString)
                Else
                    Dim ObjText2 As TextObject = rpt.ReportDefinition.ReportObjects("txtOthTxt")
                    ObjText2.Text = ds.Tables("Invoice_dtls").Rows(0)("Other_ChrNm").ToString
                    rpt.SetParameterValue("paramOthTxt", ds.Tables("Invoice_dtls").Rows(0)("Other_Amt").ToString)
                End If
                rpt.SetParameterValue("paramCustom", ds.Tables("Invoice_dtls").Rows(0)("Inv_Cust1").ToString)
                rpt.SetParameterValue("paramCustom2", ds.Tables("Invoice_dtls").Rows(0)("Inv_Cust2").ToString)
                rpt.SetParameterValue("paramCustom3", ds.Tables("Invoice_dtls").Rows(0)("Inv_Cust3").ToString)
                rpt.SetParameterValue("paramCustom4", ds.Tables("Invoice_dtls").Rows(0)("Inv_Cust4").ToString)


            End If
            ds.Tables("Invoice_dtls").Rows.Clear()


            ' The company GST line is left empty when strCmpGST is empty, rather than printing a
            ' bare "GST No. " label.
            Dim strGstNo As String = strCmpGST
            If strGstNo = "" Then
            Else
                strGstNo = "GST No. " & strGstNo
            End If

            Dim strPrintKey As String = ""
            Dim strAdIMgKey As String = ""


            strPrintKey = strInvPrint
            strAdIMgKey = strInvStripImgYN

            ' Only strInvPrint "blank" can show a header section. The strip image replaces the
            ' page header unless strInvStripImgYN is exactly "False". Any other print setting
            ' hides both sections.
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
            ' Both advertisement-image sections are always hidden in this layout, even though
            ' their image bytes are loaded into every row.
            rpt.secHeaderADImage.SectionFormat.EnableSuppress = True
            rpt.secFooterADImage.SectionFormat.EnableSuppress = True

            ' These company-level parameters must be set before the formula pass below, because
            ' that pass reads parameter current values as tokens.
            rpt.SetParameterValue("paramInvHeader", strInvHead)
            rpt.SetParameterValue("paramVatLaw", strCond1)
            rpt.SetParameterValue("paramSign", strInvSignDtls)
            rpt.SetParameterValue("paramVat", strGstNo)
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

            ' The contact number is Tele1, Mob1, or "Tele1 / Mob1" when both exist.
            Dim strCmpContactNo As String = ""

            strCmpContactNo = strTele1
            If strTele1 = "" Then
                strCmpContactNo = strMob1
            Else
                If strMob1 = "" Then
                Else
                    strCmpContactNo = strTele1 + " / " + strMob1
                End If
            End If

            rpt.SetParameterValue("paramContact", strCmpContactNo)

            ' This second formula pass targets report objects rather than Label columns. It runs
            ' once per build, after every parameter above is set, because its tokens read those
            ' values back from the report.
            cmd1.CommandText = "Select ApplyFormat,Align_Formula  from Report_Concat_Details_tb where Align_FieldObjNm NOT like 'Label%' and RepID=" & strRptId
            da1.SelectCommand = cmd1
            da1.Fill(ds1, "Rpt_Cont_Dtls")

            ncount1 = 0
            While ncount1 <= ds1.Tables("Rpt_Cont_Dtls").Rows.Count - 1
                Dim strLine1 As String
                strLine1 = ds1.Tables("Rpt_Cont_Dtls").Rows(ncount1)("Align_Formula")
                ' The format is the same "target=token|..." layout as the Label formulas. Only the
                ' fallback for unknown tokens differs.
                Dim strNxt() As String = strLine1.Split("=")

                Dim strVar1 As String = ""
                Dim strVarNm() As String
                Dim strVarVal() As String
                Dim strLine2 As String = ""
                strVarNm = Nothing
                strVarVal = Nothing


                Dim strLnVal() As String = strNxt(1).ToString.Split("|")

                For ncount2 = 0 To strLnVal.Length - 1
                    strVar1 = strLnVal(ncount2)

                    If strVar1 = "" Then
                    Else

                        If strVar1 = "NewLine" Then
                            strLine2 = strLine2 + vbNewLine
                        ElseIf strVar1 = "Space" Then
                            strLine2 = strLine2 + " "
                        ElseIf strVar1 = "Tab" Then
                            strLine2 = strLine2 + vbTab

                        ElseIf strVar1 = "X" Then
                            strLine2 = strLine2 + "X"
                        ElseIf strVar1 = "-" Then
                            strLine2 = strLine2 + "-"
                        ElseIf strVar1.StartsWith("~") Then
                            strVarNm = strVar1.Split("~")
                            strLine2 = strLine2 + strVarNm(1)

                        Else
                            Try
                                ' An unknown token is first looked up as a parameter field. Only
                                ' the first current value is used, because of the Exit For, and an
                                ' empty value trims the text built so far.
                                Dim pField As ParameterFieldDefinition = rpt.DataDefinition.ParameterFields.Item(strVar1)
                                For Each discreteValue As ParameterDiscreteValue In pField.CurrentValues
                                    If discreteValue.Value.ToString = "" Then
                                        strLine2 = strLine2.TrimEnd()
                                    Else
                                        strLine2 = strLine2 & discreteValue.Value
                                    End If
                                    Exit For
                                Next
                            Catch ex As Exception
                                ' A token that is not a parameter is read as a text object's
                                ' current text. If it is neither, this lookup throws and the outer
                                ' Catch shows the error.
                                Dim ObjText4 As TextObject = rpt.ReportDefinition.ReportObjects(strVar1)
                                strLine2 = strLine2 + ObjText4.Text

                            End Try
                        End If
                    End If
                Next

                ' With ApplyFormat "Yes" the text is reduced to its leading number by Val and
                ' formatted, as in the Label pass.
                If ds1.Tables("Rpt_Cont_Dtls").Rows(ncount1)("ApplyFormat").ToString = "Yes" Then
                    strLine2 = applyRuppeesformat(Val(strLine2))
                End If

                Dim strReslt As String = strLine2
                strLine2 = ""
                strVar1 = ""


                ' The target name is built from the left side's "|" pieces, with empty pieces
                ' skipped.
                Dim strVarVal2() As String = strNxt(0).ToString.Split("|")

                For ncount2 = 0 To strVarVal2.Length - 1
                    strVar1 = strVarVal2(ncount2)

                    If strVar1 = "" Then
                    Else
                        strLine2 = strLine2 + strVar1
                    End If

                Next

                Try
                    ' The result goes to a parameter of that name when one exists, and otherwise
                    ' to a text object. A name that is neither throws out to the outer Catch.
                    rpt.SetParameterValue(strLine2, strReslt)
                Catch ex As Exception

                    Dim ObjText4 As TextObject = rpt.ReportDefinition.ReportObjects(strLine2)
                    ObjText4.Text = strReslt

                End Try

                Array.Clear(strLnVal, 0, strLnVal.Length)
                ncount1 = ncount1 + 1
            End While
            ' The table is cleared so that a later build, such as the next PrintFire pass, fills
            ' it from empty.
            ds1.Tables("Rpt_Cont_Dtls").Rows.Clear()


            'Code of CR spacing
            If strPrintKey = "print" Then
                ' Margins are changed only when strInvPrint is "print". The stored values are read
                ' by Val as inches and scaled to twips, 1440 per inch, so "0.5" gives 720.
                Dim margins As PageMargins
                margins.bottomMargin = Val(strBtmMarg) * 1440
                margins.topMargin = Val(strTopMarg) * 1440
                margins.leftMargin = Val(strLftMarg) * 1440
                margins.rightMargin = Val(strRhtMarg) * 1440

                rpt.PrintOptions.ApplyPageMargins(margins)

            End If
            'code for removing 0% tax in invoice

            Dim ObjTaxText, objLBTText As TextObject
            ' This runs after the formula pass, so a tax caption that ends up as "0%" is shown as
            ' "NO TAX". Surrounding spaces are ignored because of Trim.
            ObjTaxText = rpt.ReportDefinition.ReportObjects("txtTax")
            If Trim(ObjTaxText.Text) = "0%" Then
                ObjTaxText.Text = "NO TAX"
            End If

            ' The same rule applies to the txtLBT caption, which becomes "NO LBT".
            objLBTText = rpt.ReportDefinition.ReportObjects("txtLBT")
            If Trim(objLBTText.Text) = "0%" Then
                objLBTText.Text = "NO LBT"
            End If

            ' Export always uses the Original caption. The file name joins iInvId with today's
            ' date as ddMMyyyy. Errors during export are shown to the user.
            If strExport = "Y" Then
                Try
                    Dim txtCopy As TextObject = rpt.ReportDefinition.ReportObjects("txt_Copy")
                    txtCopy.Text = strInvCopyText1

                    Dim destinationOptionsadv As New DiskFileDestinationOptions()
                    Dim advWordOptions As New PdfRtfWordFormatOptions()

                    ' The file goes to the user's Documents folder. An export repeated for the
                    ' same invoice on the same day writes to the same file name.
                    destinationOptionsadv.DiskFileName = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Invoice-[Export-" & iInvId & Format(Date.Today, "ddMMyyyy") & "].pdf")
                    Dim objExportOptions As ExportOptions = rpt.ExportOptions
                    With objExportOptions
                        ' These settings make Export write a PDF to the disk file set above.
                        .ExportDestinationType = ExportDestinationType.DiskFile
                        .ExportFormatType = ExportFormatType.PortableDocFormat
                        .DestinationOptions = destinationOptionsadv
                    End With
                    rpt.Export()

                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            Else
                ' When strPrintDefault is True the report is only shown in the viewer, and nothing
                ' is sent to a printer.
                If strPrintDefault = True Then

                    ' A "dual" layout shows two copies on the page, so both caption objects are
                    ' filled with the first and second copy texts. Other layouts show the single
                    ' caption chosen from the copy list.
                    If strRptType = "dual" Then

                        Dim txtCopy1 As TextObject = rpt.ReportDefinition.ReportObjects("txt_Copy")
                        txtCopy1.Text = strInvCopyText1

                        Dim txtCopy2 As TextObject = rpt.ReportDefinition.ReportObjects("txt_Copy1")
                        txtCopy2.Text = strInvCopyText2
                    Else
                        Dim txtCopy As TextObject = rpt.ReportDefinition.ReportObjects("txt_Copy")
                        txtCopy.Text = strPrintCopy
                    End If


                    CrystalReportViewer2.ReportSource = rpt
                Else
                    Dim totalPrintPages As Integer = rpt.FormatEngine.GetLastPageNumber(New CrystalDecisions.Shared.ReportPageRequestContext)

                    ' PrintFire prints one copy per pass with the printer chosen at the start. Any
                    ' other caller gets a single print with its own dialog below.
                    If strPrintButtonInvLst = "PrintFire" Then
                        Dim txtCopy As TextObject = rpt.ReportDefinition.ReportObjects("txt_Copy")
                        txtCopy.Text = strPrintCopy
                        ' The count is checked before printing, so exactly Val(strCopy(0)) copies
                        ' come out. Example: "3#Original,Duplicate,Triplicate" prints when ncnt is
                        ' 0, 1 and 2, and returns at 3. Returning here skips the page-button setup
                        ' below, so picLoading is hidden first. This path needs a non-empty copy
                        ' list, because strCopy is Nothing otherwise.
                        If ncnt = Val(strCopy(0)) Then
                            frmInvoiceLIst.picLoading.Visible = False
                            Return
                        End If

                        ' PrintToPrinter(1, True, 0, 0) prints one collated copy, and start and
                        ' end pages of 0 mean all pages.
                        rpt.PrintOptions.PrinterName = strPrinterName
                        rpt.PrintToPrinter(1, True, 0, 0)

                        ' After counting the printed copy, the GoTo rebuilds the report so the
                        ' next pass can apply the next caption from strRefType.
                        ncnt = ncnt + 1
                        GoTo ReportPrint
                    Else
                        If strRptType = "dual" Then
                            Dim txtCopy1 As TextObject = rpt.ReportDefinition.ReportObjects("txt_Copy")
                            txtCopy1.Text = strInvCopyText1

                            Dim txtCopy2 As TextObject = rpt.ReportDefinition.ReportObjects("txt_Copy1")
                            txtCopy2.Text = strInvCopyText2
                        Else
                            Dim txtCopy As TextObject = rpt.ReportDefinition.ReportObjects("txt_Copy")
                            txtCopy.Text = strPrintCopy
                        End If
                        ' Cancelling this dialog prints nothing, but the method still goes on to
                        ' set up the page buttons.
                        If PrintDialog1.ShowDialog() = DialogResult.OK Then
                            strPrinterName = PrintDialog1.PrinterSettings.PrinterName
                            rpt.PrintOptions.PrinterName = strPrinterName
                            rpt.PrintToPrinter(1, True, 0, 0)
                        End If
                    End If

                End If
            End If

            ' The page label is filled first, and TotalPage is read straight after it.
            lblPageNo.Text = getTotalPageDetails()
            ' A one-page report disables all four navigation buttons and shows their "_DL" images.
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
                ' With more pages, next and last are enabled while previous and first stay
                ' disabled.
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
            MessageBox.Show(ex.Message)
        End Try
        ' This line runs after the Try even when an error was caught, but not after the early
        ' Returns.
        frmInvoiceLIst.picLoading.Visible = False
    End Sub

End Class
