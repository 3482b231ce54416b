' Builds the GST purchase-order report for the order in strOrdNo and then previews, exports or
' prints it through the Crystal report rpt. Each item row of the order becomes one row of an
' in-memory DataTable, and its label texts are composed from formula rows in
' Report_Concat_Details_tb. Six images from the plugins\InventImage folder are copied into every
' one of those rows. Supplier, address, tax and company details are then passed as report
' parameters, and a second formula pass combines those parameter values into further fields, so
' that pass has to run after them. The whole build sits in a Do loop that runs once, except when
' printing named copies, where it reruns once for each copy listed in frmCopyPrint.strClsValue.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
Imports System.IO

Partial Public Class rptPurchase
    Inherits Form

    ''' <summary>
    ''' Ends in one of four ways: a PDF export, a preview in CrystalReportViewer2, one or more
    ''' printed copies, or a silent stop when any step inside the main Try throws. In every case the
    ''' loading picture on frmPurchase_List is hidden before the method returns.
    ''' </summary>
    Friend Sub reportViewGST()
        Dim strPrints As String = ""
        ' The copy string has the shape "count#name,name,…", for example "2#Original,Duplicate".
        ' When it is empty, split_str and FinalArray are never assigned and the copy label keeps
        ' whatever strPrintCopy already held.
        Dim varPrints As String = frmCopyPrint.strClsValue.ToString
        Dim split_str() As String
        Dim FinalArray() As String
        If varPrints = "" Then
        Else
            ' Traced with "2#Original,Duplicate": split_str becomes {"2", "Original,Duplicate"}
            ' and FinalArray becomes {"Original", "Duplicate"}. Only the text after the first "#"
            ' is read as names.
            split_str = varPrints.Split("#")
            FinalArray = split_str(1).Split(",")
        End If
        ' i counts copies already printed. It is set only here and raised only in the PrintFire
        ' branch, so each Continue Do moves on to the next copy name and to the next "count"
        ' comparison.
        Dim i As Integer = 0
        ' In the PrintFire mode the printer is chosen once, before anything is built, so every
        ' copy goes to that printer. Cancelling the dialog hides the loading picture and leaves
        ' before reportNm runs.
        If strPrintButtonInvLst = "PrintFire" Then
            If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                strPrints = PrintDialog1.PrinterSettings.PrinterName
            Else
                frmPurchase_List.picLoading.Visible = False
                Exit Sub
            End If
        End If
        ' Runs once, before the loop. rpt is not reassigned in this method, so every pass and
        ' every copy fills and changes the same report object.
        reportNm()
        ' Each pass rebuilds the whole report from the database. Only the PrintFire branch uses
        ' Continue Do to start another pass; every other route, including a swallowed exception,
        ' reaches the Exit Do at the end after one pass.
        Do
            If varPrints = "" Then
            Else
                ' The copy label follows i. "Original", "Duplicate" and "Triplicate" map to
                ' strPOCopyText1, strPOCopyText2 and strPOCopyText3, and any other name leaves
                ' strPrintCopy unchanged. On the extra pass where i equals the count, this test
                ' fails and the label stays as it was.
                If i <= (Val(split_str(0)) - 1) Then
                    If FinalArray(i) = "Original" Then
                        strPrintCopy = strPOCopyText1
                    ElseIf FinalArray(i) = "Duplicate" Then
                        strPrintCopy = strPOCopyText2
                    ElseIf FinalArray(i) = "Triplicate" Then
                        strPrintCopy = strPOCopyText3
                    End If
                End If
            End If
            ' These columns are the only names a Label formula may write to; writing to any other
            ' name throws. The string columns carry the composed item texts, and the byte-array
            ' columns carry the image file contents that the report displays.
            Dim dt As New DataTable("Invoice")
            With dt
                .Columns.Add("Label1", Type.GetType("System.String"))
                .Columns.Add("Label3", Type.GetType("System.String"))
                .Columns.Add("Label4", Type.GetType("System.String"))
                .Columns.Add("Label5", Type.GetType("System.String"))
                .Columns.Add("Label6", Type.GetType("System.String"))
                .Columns.Add("Label7", Type.GetType("System.String"))
                .Columns.Add("Label8", Type.GetType("System.String"))
                .Columns.Add("Label9", Type.GetType("System.String"))
                .Columns.Add("Label10", Type.GetType("System.String"))
                .Columns.Add("Label11", Type.GetType("System.String"))
                .Columns.Add("Label12", Type.GetType("System.String"))
                .Columns.Add("Label13", Type.GetType("System.String"))
                .Columns.Add("Label19", Type.GetType("System.String"))
                .Columns.Add("ADImage", Type.GetType("System.Byte[]"))
                .Columns.Add("ADImage2", Type.GetType("System.Byte[]"))
                .Columns.Add("ADImage3", Type.GetType("System.Byte[]"))
                .Columns.Add("ADImage4", Type.GetType("System.Byte[]"))
                .Columns.Add("bkImage", Type.GetType("System.Byte[]"))
                .Columns.Add("picCompDetails", Type.GetType("System.Byte[]"))
            End With
            'Variable Declaration Start'
            Dim fsPic As FileStream
            Dim brFile As BinaryReader

            Dim fsPic2 As FileStream
            Dim brFile2 As BinaryReader

            Dim fsPic3 As FileStream
            Dim brFile3 As BinaryReader

            Dim fsPic4 As FileStream
            Dim brFile4 As BinaryReader

            Dim fsPic5 As FileStream
            Dim brFile5 As BinaryReader

            Dim fsPic6 As FileStream
            Dim brFile6 As BinaryReader

            ' Each of the six images follows the same pattern. The file named by the setting is
            ' opened from plugins\InventImage, and any failure to open it falls back to NoPics.png
            ' in the same folder. FileShare.ReadWrite lets the open succeed while other code has
            ' the file open for writing.
            Try
                fsPic6 = New FileStream(Application.StartupPath & "\plugins\InventImage\" & strPath, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            Catch ex As Exception
                fsPic6 = New FileStream(Application.StartupPath & "\plugins\InventImage\" & "NoPics.png", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            End Try
            ' The array declared with Length+2 elements is replaced by the array ReadBytes
            ' returns, so imgData6 ends up exactly as long as the file. Closing the BinaryReader
            ' also closes the FileStream beneath it.
            brFile6 = New BinaryReader(fsPic6)
            Dim imgData6(fsPic6.Length + 1) As Byte
            imgData6 = brFile6.ReadBytes(fsPic6.Length)
            brFile6.Close()

            Try
                ' strAdv1 to strAdv4 feed imgADImage to imgADImage4, and strStripImag feeds
                ' imgStripImage. Which report column each array reaches is decided where the item
                ' rows are filled, and that mapping is not in order.
                fsPic = New FileStream(Application.StartupPath & "\plugins\InventImage\" & strAdv1, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            Catch ex As Exception
                fsPic = New FileStream(Application.StartupPath & "\plugins\InventImage\" & "NoPics.png", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            End Try
            brFile = New BinaryReader(fsPic)
            Dim imgADImage(fsPic.Length + 1) As Byte
            imgADImage = brFile.ReadBytes(fsPic.Length)
            brFile.Close()

            Try
                fsPic2 = New FileStream(Application.StartupPath & "\plugins\InventImage\" & strAdv2, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            Catch ex As Exception
                fsPic2 = New FileStream(Application.StartupPath & "\plugins\InventImage\" & "NoPics.png", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            End Try
            brFile2 = New BinaryReader(fsPic2)
            Dim imgADImage2(fsPic2.Length + 1) As Byte
            imgADImage2 = brFile2.ReadBytes(fsPic2.Length)
            brFile2.Close()

            Try
                fsPic3 = New FileStream(Application.StartupPath & "\plugins\InventImage\" & strAdv3, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            Catch ex As Exception
                fsPic3 = New FileStream(Application.StartupPath & "\plugins\InventImage\" & "NoPics.png", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            End Try
            brFile3 = New BinaryReader(fsPic3)
            Dim imgADImage3(fsPic3.Length + 1) As Byte
            imgADImage3 = brFile3.ReadBytes(fsPic3.Length)
            brFile3.Close()

            Try
                fsPic4 = New FileStream(Application.StartupPath & "\plugins\InventImage\" & strAdv4, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            Catch ex As Exception
                fsPic4 = New FileStream(Application.StartupPath & "\plugins\InventImage\" & "NoPics.png", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            End Try
            brFile4 = New BinaryReader(fsPic4)
            Dim imgADImage4(fsPic4.Length + 1) As Byte
            imgADImage4 = brFile4.ReadBytes(fsPic4.Length)
            brFile4.Close()

            Try
                fsPic5 = New FileStream(Application.StartupPath & "\plugins\InventImage\" & strStripImag, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            Catch ex As Exception
                fsPic5 = New FileStream(Application.StartupPath & "\plugins\InventImage\" & "NoPics.png", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            End Try
            brFile5 = New BinaryReader(fsPic5)
            Dim imgStripImage(fsPic5.Length + 1) As Byte
            imgStripImage = brFile5.ReadBytes(fsPic5.Length)
            brFile5.Close()

            Dim cmd As New OleDbCommand
            Dim da01 As New OleDbDataAdapter
            Dim ds01 As New DataSet
            Dim cmd01 As New OleDbCommand
            Dim da02 As New OleDbDataAdapter
            Dim ds02 As New DataSet
            Dim dr As DataRow
            Dim rowCnt As Integer = 0
            Dim rowC As Integer = 0
            Dim rowM As Integer = 0
            Dim strAdvanceText As String = ""
            Dim strConcat As String = ""
            Dim strProduct_Subtotal As String
            Dim strProd_sub() As String
            Dim strRepStr() As String
            Dim strRepVal As String
            Dim strArrMod As String
            Dim strArMod() As String
            Dim strConcatVal As String
            Dim strArrW() As String
            Dim strArrWst As String
            Dim dblTaxAmtTotal As Double
            Dim dblAssAmtTotal As Double
            Dim dblTaxAmtTotal2 As Double
            Dim dblTaxAmtTotal3 As Double
            Dim strtxacnm1 As String
            Dim strtxacnm2 As String
            Dim strtxacnm3 As String
            Dim strtxacnm4 As String
            Dim strtaxAssNM As String
            Dim strtxacnm5 As String
            Dim strtxacnm6 As String
            Dim strAdds As String
            Dim strCont As String = ""
            Dim strState1 As String = ""
            Dim strState2 As String = ""
            Dim strProd_size As String = ""
            Dim dblTotTaxable As Double = 0.0
            Dim dblTotGST As Double = 0.0
            Dim dblTotSGST As Double = 0.0
            Dim dblTotIGST As Double = 0.0
            Dim dblTot As Double = 0.0
            Dim strP1() As String
            Dim strP2() As String
            Dim strPD() As String
            Dim strProd_HSN As String = ""
            Dim strPh As String = ""
            Dim pf As ParameterFieldDefinition
            Dim rptMargins As PageMargins

            ' Everything from the database reads to the page buttons sits in this Try. An
            ' exception anywhere ends the pass with no message, and the loop's Exit Do then
            ' finishes the method.
            Try
                cmd.Connection = con
                cmd01.Connection = con

                ' Item rows are joined to their product rows and read in PO_Oth_ID order, so
                ' serial numbers and report lines follow the order in which items were entered.
                cmd.CommandText = "Select * from PO_Oth_Details i, Product_Details_tb p where i.Prod_Id=p.Prod_Id and i.PO_No=? Order by i.PO_Oth_ID asc "
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@PO_No", strOrdNo)
                da01.SelectCommand = cmd
                da01.Fill(ds01, "PO_Oth_Details")
                ' cnt is the index of the last item row. The row loop uses it to hold that row
                ' back until after the loop.
                Dim cnt As Integer = ds01.Tables("PO_Oth_Details").Rows.Count - 1
                '---For Counter---

                Do While rowCnt <= ds01.Tables("PO_Oth_Details").Rows.Count - 1
                    strProd_size = ""
                    ' Each amount is added as text and relies on VB's implicit string-to-Double
                    ' conversion. For example, two items with Ass_Value 1000 and 500 give
                    ' dblTotTaxable = 1500. A null column gives "", which does not convert and
                    ' throws into the outer Catch.
                    dblTotTaxable += ds01.Tables("PO_Oth_Details").Rows(rowCnt).Item("Ass_Value").ToString
                    dblTotGST += ds01.Tables("PO_Oth_Details").Rows(rowCnt).Item("Tax_Amt1").ToString
                    dblTotSGST += ds01.Tables("PO_Oth_Details").Rows(rowCnt).Item("Tax_Amt2").ToString
                    dblTotIGST += ds01.Tables("PO_Oth_Details").Rows(rowCnt).Item("Tax_Amt3").ToString
                    dblTot += ds01.Tables("PO_Oth_Details").Rows(rowCnt).Item("PO_Amt").ToString

                    ' One DataRow per item. Label5 receives the 1-based serial, so the first item
                    ' shows 1. A formula that targets Label5 would overwrite it.
                    dr = dt.NewRow
                    dr("Label5") = rowCnt + 1

                    ' The same formula rows are fetched again for every item. Because Fill appends
                    ' to an existing table, the rows are cleared after each item so that the next
                    ' item does not see every formula twice.
                    cmd01.CommandText = "Select ApplyFormat,Align_Formula  from Report_Concat_Details_tb where Align_FieldObjNm like 'Label%' and RepID=?"
                    cmd01.Parameters.Clear()
                    cmd01.Parameters.AddWithValue("@RepID", Val(strRptId))
                    da02.SelectCommand = cmd01
                    da02.Fill(ds02, "Rpt_Cont_Dtls")
                    rowM = 0
                    Do While rowM <= ds02.Tables("Rpt_Cont_Dtls").Rows.Count - 1
                        strProd_size = ""
                        ' Align_Formula has the shape "target=token|token|…", for example
                        ' "Label7=Prod_Name|Space|HSN". Only the text between the first and second
                        ' "=" is read as tokens, so an "=" inside a literal cuts the formula
                        ' short.
                        strPh = ds02.Tables("Rpt_Cont_Dtls").Rows(rowM).Item("Align_Formula")
                        strP1 = strPh.Split("=")
                        strProduct_Subtotal = ""
                        strPD = Nothing
                        strAdvanceText = ""
                        ' Tokens are read left to right and appended to strAdvanceText. A few
                        ' fixed words insert a line break, a space, a tab, "X" or "-". Tokens
                        ' starting with "~" are literals. Named cases handle subheading, HSN, tax
                        ' percentage, unit, discount and size. Any other token is read as a column
                        ' of the joined item row.
                        strPD = strP1(1).ToString.Split("|")
                        For rowc = 0 To (strPD.Length - 1)
                            strProduct_Subtotal = strPD(rowc)
                            If strProduct_Subtotal = "" Then
                            ElseIf strProduct_Subtotal = "NewLine" Then
                                strAdvanceText = strAdvanceText & vbCrLf
                            ElseIf strProduct_Subtotal = "Space" Then
                                strAdvanceText = strAdvanceText & " "
                            ElseIf strProduct_Subtotal = "Tab" Then
                                strAdvanceText = strAdvanceText & vbTab
                            ElseIf strProduct_Subtotal = "X" Then
                                strAdvanceText = strAdvanceText & "X"
                            ElseIf strProduct_Subtotal = "-" Then
                                strAdvanceText = strAdvanceText & "-"
                            ElseIf strProduct_Subtotal.StartsWith("~") Then
                                strProd_sub = strProduct_Subtotal.Split("~")
                                strAdvanceText = strAdvanceText & strProd_sub(1)
                            ElseIf strProduct_Subtotal = "Product_SubHead" Then
                                ' Looks up the item's subheading by Prod_Rel_Id. When it is empty,
                                ' trailing whitespace is trimmed so that a Space or Tab token
                                ' placed before it does not leave a gap in the text.
                                If GetValuefromID("SubHeading", "Product_Sub_Rlation_tb", "Prod_Rel_Id=" & ds01.Tables("PO_Oth_Details").Rows(rowCnt).Item("Prod_Rel_Id")).ToString = "" Then
                                    strAdvanceText = strAdvanceText.TrimEnd()
                                Else
                                    strAdvanceText = strAdvanceText & GetValuefromID("SubHeading", "Product_Sub_Rlation_tb", "Prod_Rel_Id=" & ds01.Tables("PO_Oth_Details").Rows(rowCnt).Item("Prod_Rel_Id"))
                                End If
                            ElseIf strProduct_Subtotal = "HSN" Then
                                strProd_HSN = ds01.Tables("PO_Oth_Details").Rows(rowCnt).Item("Prod_HSN").ToString
                                ' With no HSN, the label "HSN CODE :" is removed, along with a
                                ' "[", "]", CR or LF found at the end. Only that trailing
                                ' character goes; earlier ones in the accumulated text stay.
                                If strProd_HSN = "" Then
                                    strAdvanceText = strAdvanceText.TrimEnd().Replace("HSN CODE :", "")
                                    If Strings.Right(strAdvanceText, 1) = "[" Then
                                        strAdvanceText = strAdvanceText.Remove(strAdvanceText.Length - 1)
                                    End If
                                    If Strings.Right(strAdvanceText, 1) = "]" Then
                                        strAdvanceText = strAdvanceText.Remove(strAdvanceText.Length - 1)
                                    End If
                                    If Strings.Right(strAdvanceText, 1) = vbCr Then
                                        strAdvanceText = strAdvanceText.TrimEnd()
                                    End If
                                    If Strings.Right(strAdvanceText, 1) = vbLf Then
                                        strAdvanceText = strAdvanceText.TrimEnd()
                                    End If

                                Else
                                    strAdvanceText = strAdvanceText & ds01.Tables("PO_Oth_Details").Rows(rowCnt).Item("Prod_HSN").ToString
                                End If
                            ElseIf strProduct_Subtotal = "TaxPerTot" Then
                                ' When Tax_Per3 is above zero, it is used alone; otherwise
                                ' Tax_Per1 and Tax_Per2 are added. For example, 9, 9 and 0 append
                                ' "18", while 0, 0 and 12 append "12". In VB, + binds tighter than
                                ' &, so the sum is appended, not the two digits side by side.
                                If Val(ds01.Tables("PO_Oth_Details").Rows(rowCnt).Item("Tax_Per3").ToString) > 0 Then
                                    strAdvanceText = strAdvanceText & Val(ds01.Tables("PO_Oth_Details").Rows(rowCnt).Item("Tax_Per3").ToString)
                                Else
                                    strAdvanceText = strAdvanceText & Val(ds01.Tables("PO_Oth_Details").Rows(rowCnt).Item("Tax_Per1").ToString) + Val(ds01.Tables("PO_Oth_Details").Rows(rowCnt).Item("Tax_Per2").ToString)
                                End If
                            ElseIf strProduct_Subtotal = "Unit_Name" Then
                                ' The unit id comes from the column named "i.Unit_Id" in the
                                ' joined result. An empty unit name trims trailing whitespace, as
                                ' the subheading case does.
                                If GetValuefromID("Unit_Name", "Unit_Details_tb", "Unit_Id=" & ds01.Tables("PO_Oth_Details").Rows(rowCnt).Item("i.Unit_Id").ToString) = "" Then
                                    strAdvanceText = strAdvanceText.TrimEnd()
                                Else
                                    strAdvanceText = strAdvanceText & GetValuefromID("Unit_Name", "Unit_Details_tb", "Unit_Id=" & ds01.Tables("PO_Oth_Details").Rows(rowCnt).Item("i.Unit_Id").ToString)
                                End If
                            ElseIf strProduct_Subtotal = "Discnt" Then
                                ' All four branches come to the same result. Dis_Amt is appended
                                ' as stored, with a leading "-" when its Val is not zero. When
                                ' P_F_Charg is not exactly the text "0", a line break and
                                ' P_F_Charg follow. For example, "50" and "10" give "-50" CRLF
                                ' "10". Because "0.00" is not the text "0" but has Val 0, it is
                                ' appended unchanged.
                                If ds01.Tables("PO_Oth_Details").Rows(rowCnt).Item("Dis_Amt").ToString = "0" Then
                                    If ds01.Tables("PO_Oth_Details").Rows(rowCnt).Item("P_F_Charg").ToString = "0" Then
                                        If Val(ds01.Tables("PO_Oth_Details").Rows(rowCnt).Item("Dis_Amt").ToString) = 0 Then
                                            strAdvanceText = strAdvanceText & ds01.Tables("PO_Oth_Details").Rows(rowCnt).Item("Dis_Amt").ToString
                                        Else
                                            strAdvanceText = strAdvanceText & "-" & ds01.Tables("PO_Oth_Details").Rows(rowCnt).Item("Dis_Amt").ToString
                                        End If
                                    Else
                                        If Val(ds01.Tables("PO_Oth_Details").Rows(rowCnt).Item("Dis_Amt").ToString) = 0 Then
                                            strAdvanceText = strAdvanceText & ds01.Tables("PO_Oth_Details").Rows(rowCnt).Item("Dis_Amt").ToString
                                        Else
                                            strAdvanceText = strAdvanceText & "-" & ds01.Tables("PO_Oth_Details").Rows(rowCnt).Item("Dis_Amt").ToString
                                        End If
                                        strAdvanceText = strAdvanceText & vbCrLf & ds01.Tables("PO_Oth_Details").Rows(rowCnt).Item("P_F_Charg").ToString
                                    End If
                                Else
                                    If ds01.Tables("PO_Oth_Details").Rows(rowCnt).Item("P_F_Charg").ToString = "0" Then
                                        If Val(ds01.Tables("PO_Oth_Details").Rows(rowCnt).Item("Dis_Amt").ToString) = 0 Then
                                            strAdvanceText = strAdvanceText & ds01.Tables("PO_Oth_Details").Rows(rowCnt).Item("Dis_Amt").ToString
                                        Else
                                            strAdvanceText = strAdvanceText & "-" & ds01.Tables("PO_Oth_Details").Rows(rowCnt).Item("Dis_Amt").ToString
                                        End If
                                    Else
                                        If Val(ds01.Tables("PO_Oth_Details").Rows(rowCnt).Item("Dis_Amt").ToString) = 0 Then
                                            strAdvanceText = strAdvanceText & ds01.Tables("PO_Oth_Details").Rows(rowCnt).Item("Dis_Amt").ToString
                                        Else
                                            strAdvanceText = strAdvanceText & "-" & ds01.Tables("PO_Oth_Details").Rows(rowCnt).Item("Dis_Amt").ToString
                                        End If
                                        strAdvanceText = strAdvanceText & vbCrLf & ds01.Tables("PO_Oth_Details").Rows(rowCnt).Item("P_F_Charg").ToString
                                    End If
                                End If
                            ElseIf strProduct_Subtotal = "Unit_Name" Then
                                If strType = "PO" Then
                                    If GetValuefromID("Unit_Name", "Unit_Dtls", "Unit_id=" & ds01.Tables("PO_Oth_Details").Rows(rowCnt).Item("Unit_Id").ToString) = "" Then
                                        strAdvanceText = strAdvanceText.TrimEnd()
                                    Else
                                        strAdvanceText = strAdvanceText & GetValuefromID("Unit_Name", "Unit_Dtls", "Unit_id=" & ds01.Tables("PO_Oth_Details").Rows(rowCnt).Item("Unit_Id").ToString)
                                    End If
                                Else
                                    strAdvanceText = strAdvanceText
                                End If
                            ElseIf strProduct_Subtotal = "Product_size" Then
                                ' Sizes that are empty or "NA" are skipped, and the rest are
                                ' joined with " X ". For example, 10, 20 and NA give "10 X 20".
                                ' Size 2 and size 3 are only added after a size 1, so an empty
                                ' size 1 appends nothing at all.
                                If ds01.Tables("PO_Oth_Details").Rows(rowCnt).Item("Product_size1").ToString = "" Or ds01.Tables("PO_Oth_Details").Rows(rowCnt).Item("Product_size1").ToString = "NA" Then
                                Else
                                    strProd_size = ds01.Tables("PO_Oth_Details").Rows(rowCnt).Item("Product_size1").ToString
                                End If
                                If ds01.Tables("PO_Oth_Details").Rows(rowCnt).Item("Product_size2").ToString = "" Or ds01.Tables("PO_Oth_Details").Rows(rowCnt).Item("Product_size2").ToString = "NA" Then
                                Else
                                    If strProd_size = "" Then
                                    Else
                                        strProd_size = strProd_size & " X " & ds01.Tables("PO_Oth_Details").Rows(rowCnt).Item("Product_size2").ToString
                                    End If
                                End If
                                If ds01.Tables("PO_Oth_Details").Rows(rowCnt).Item("Product_size3").ToString = "" Or ds01.Tables("PO_Oth_Details").Rows(rowCnt).Item("Product_size3").ToString = "NA" Then
                                Else
                                    If strProd_size = "" Then
                                    Else
                                        strProd_size = strProd_size & " X " & ds01.Tables("PO_Oth_Details").Rows(rowCnt).Item("Product_size3").ToString
                                    End If
                                End If
                                strAdvanceText = strAdvanceText & strProd_size
                            Else
                                ' A token that is not a known word is treated as a column name of
                                ' the item row. An empty value trims trailing whitespace. A name
                                ' the row lacks throws, and the outer Catch ends the pass.
                                If ds01.Tables("PO_Oth_Details").Rows(rowCnt).Item(strProduct_Subtotal).ToString = "" Then
                                    strAdvanceText = strAdvanceText.TrimEnd()
                                Else
                                    strAdvanceText = strAdvanceText & ds01.Tables("PO_Oth_Details").Rows(rowCnt).Item(strProduct_Subtotal).ToString
                                End If
                            End If
                        Next
                        ' With ApplyFormat "Yes", Val reads the leading number of the whole
                        ' composed text, for example "1500.5" becomes 1500.5. Text that does not
                        ' start with a number becomes 0 before applyRuppeesformat formats it.
                        If ds02.Tables("Rpt_Cont_Dtls").Rows(rowM).Item("ApplyFormat").ToString = "Yes" Then
                            strAdvanceText = applyRuppeesformat(Val(strAdvanceText))
                        End If

                        strConcat = strAdvanceText
                        strAdvanceText = ""
                        strProduct_Subtotal = ""
                        ' The target name is the left side with empty pieces dropped and the rest
                        ' joined, so "Label7" or "Label|7" both name the column Label7.
                        strP2 = strP1(0).ToString.Split("|")

                        For rowc = 0 To (strP2.Length - 1)
                            strProduct_Subtotal = strP2(rowc)
                            If strProduct_Subtotal = "" Then
                            Else
                                strAdvanceText = strAdvanceText & strProduct_Subtotal
                            End If
                        Next
                        ' Writes the composed text into the item row. A target that is not one of
                        ' the DataTable's columns throws into the outer Catch.
                        dr(strAdvanceText) = strConcat
                        Array.Clear(strPD, 0, strPD.Length)
                        rowM = rowM + 1
                    Loop
                    ' Clearing here keeps the next item's Fill from stacking a second set of
                    ' formula rows onto this one.
                    ds02.Tables("Rpt_Cont_Dtls").Rows.Clear()

                    ' The images cross over: strAdv1 feeds ADImage3, strAdv2 feeds ADImage4,
                    ' strAdv3 feeds ADImage, and strAdv4 feeds ADImage2. ADImage and ADImage2 are
                    ' set after the row may already be in the table, but since dr is that same row
                    ' object, the values still reach the table.
                    dr("bkImage") = imgData6
                    dr("ADImage3") = imgADImage
                    dr("ADImage4") = imgADImage2
                    dr("picCompDetails") = imgStripImage
                    ' Every row except the last is added inside the loop. The last is added after
                    ' the loop, once its ADImage and ADImage2 have been filled, so each item
                    ' appears exactly once.
                    If rowCnt = cnt Then
                    Else
                        dt.Rows.Add(dr)
                    End If

                    rowCnt = rowCnt + 1
                    dr("ADImage") = imgADImage3
                    dr("ADImage2") = imgADImage4
                Loop
                ds01.Tables("PO_Oth_Details").Rows.Clear()

                ' The last item row is added, and the table is bound only after all rows are
                ' complete.
                dt.Rows.Add(dr)
                rpt.SetDataSource(dt)

                ' For the "Tally" format, a tax breakdown is built with one text line per distinct
                ' tax combination, plus totals across those lines.
                If strFormat = "Tally" Then
                    strtaxAssNM = ""
                    strtxacnm1 = ""
                    strtxacnm2 = ""
                    strtxacnm3 = ""
                    strtxacnm4 = ""
                    strtxacnm5 = ""
                    strtxacnm6 = ""
                    dblAssAmtTotal = 0.0
                    dblTaxAmtTotal = 0.0
                    dblTaxAmtTotal2 = 0.0
                    dblTaxAmtTotal3 = 0.0

                    rowCnt = 0

                    ' Item rows are grouped by tax names and percentages, with the assessable
                    ' value and the three tax amounts summed per group. The sum of Tax_Amt1 comes
                    ' back under the name Tax_Amt.
                    cmd.CommandText = "Select Tax_Name1,Tax_Name2,Tax_Name3,Tax_Per1,Tax_Per2,Tax_Per3,sum(Ass_Value) as Ass_Value,sum(Tax_Amt1) as Tax_Amt,sum(Tax_Amt2) as Tax_Amt2,sum(Tax_Amt3) as Tax_Amt3 from PO_Oth_Details where PO_No=? group by  Tax_Name1,Tax_Name2,Tax_Name3,Tax_Per1,Tax_Per2,Tax_Per3"
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@PO_No", strOrdNo)
                    da01.SelectCommand = cmd
                    da01.Fill(ds01, "Inv_GrpOthdtls")
                    '---For Counter---
                    Do While rowCnt <= ds01.Tables("Inv_GrpOthdtls").Rows.Count - 1
                        ' Each group adds one CR LF-ended line to each of the seven strings. For
                        ' example, groups (9,9,0) and (6,6,0) make strtxacnm1 read "9%" and "6%"
                        ' on two lines. The matching dbl totals add up the same group sums.
                        strtaxAssNM = strtaxAssNM & applyRuppeesformat(Val(ds01.Tables("Inv_GrpOthdtls").Rows(rowCnt).Item("Ass_Value").ToString)) & vbCr & vbLf
                        strtxacnm1 = strtxacnm1 & Val(ds01.Tables("Inv_GrpOthdtls").Rows(rowCnt).Item("Tax_Per1").ToString) & "%" & vbCr & vbLf
                        strtxacnm2 = strtxacnm2 & applyRuppeesformat(Val(ds01.Tables("Inv_GrpOthdtls").Rows(rowCnt).Item("Tax_Amt").ToString)) & vbCr & vbLf
                        strtxacnm3 = strtxacnm3 & Val(ds01.Tables("Inv_GrpOthdtls").Rows(rowCnt).Item("Tax_Per2").ToString) & "%" & vbCr & vbLf
                        strtxacnm4 = strtxacnm4 & applyRuppeesformat(Val(ds01.Tables("Inv_GrpOthdtls").Rows(rowCnt).Item("Tax_Amt2").ToString)) & vbCr & vbLf
                        strtxacnm5 = strtxacnm5 & Val(ds01.Tables("Inv_GrpOthdtls").Rows(rowCnt).Item("Tax_Per3").ToString) & "%" & vbCr & vbLf
                        strtxacnm6 = strtxacnm6 & applyRuppeesformat(Val(ds01.Tables("Inv_GrpOthdtls").Rows(rowCnt).Item("Tax_Amt3").ToString)) & vbCr & vbLf
                        dblAssAmtTotal = dblAssAmtTotal + Val(ds01.Tables("Inv_GrpOthdtls").Rows(rowCnt).Item("Ass_Value").ToString)
                        dblTaxAmtTotal = dblTaxAmtTotal + Val(ds01.Tables("Inv_GrpOthdtls").Rows(rowCnt).Item("Tax_Amt").ToString)
                        dblTaxAmtTotal2 = dblTaxAmtTotal2 + Val(ds01.Tables("Inv_GrpOthdtls").Rows(rowCnt).Item("Tax_Amt2").ToString)
                        dblTaxAmtTotal3 = dblTaxAmtTotal3 + Val(ds01.Tables("Inv_GrpOthdtls").Rows(rowCnt).Item("Tax_Amt3").ToString)
                        rowCnt = rowCnt + 1
                    Loop
                    ds01.Tables("Inv_GrpOthdtls").Rows.Clear()

                    ' Tax_Per1 and Tax_Amt go to the SGST parameters, Tax_Per2 and Tax_Amt2 to the
                    ' CGST ones, and Tax_Per3 and Tax_Amt3 to the IGST ones.
                    rpt.SetParameterValue("paramTaxableBifer", strtaxAssNM)

                    rpt.SetParameterValue("paramBrfSGSTPer", strtxacnm1)

                    rpt.SetParameterValue("paramBrfSGSTAmt", strtxacnm2)

                    rpt.SetParameterValue("paramBrfCGSTPer", strtxacnm3)

                    rpt.SetParameterValue("paramBrfCGSTAmt", strtxacnm4)

                    rpt.SetParameterValue("paramBrfIGSTPer", strtxacnm5)

                    rpt.SetParameterValue("paramBrfIGSTAmt", strtxacnm6)
                    rpt.SetParameterValue("paramBrfTotal", applyRuppeesformat(dblAssAmtTotal))
                    rpt.SetParameterValue("paramBrfSGSTTotal", applyRuppeesformat(dblTaxAmtTotal))
                    rpt.SetParameterValue("paramBrfCGSTTot", applyRuppeesformat(dblTaxAmtTotal2))
                    rpt.SetParameterValue("paramBrfIGSTTot", applyRuppeesformat(dblTaxAmtTotal3))
                End If

                Dim strCustcity As String = ""
                Dim strCustcityS As String = ""
                Dim strCustAddrs1B1 As String = ""
                Dim strCustAddrs1S1 As String = ""
                strState1 = ""
                strState2 = ""
                strCont = ""
                rowCnt = 0

                ' Reads the order header with its supplier. Only the first returned row is used.
                cmd.CommandText = "Select * from PO_Details_tb i, Supplier_Details_tb c  where i.Supplier_ID=c.Supplier_ID and i.PO_No=? "
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@PO_No", strOrdNo)
                da01.SelectCommand = cmd
                da01.Fill(ds01, "PO_Dtls")

                ' rowCnt is 0 here, so this only checks that the order has a header row. With
                ' none, no supplier or order parameter is set in this block.
                If rowCnt <= (ds01.Tables("PO_Dtls").Rows.Count - 1) Then
                    rpt.SetParameterValue("paramCustName", ds01.Tables("PO_Dtls").Rows(0)("Supplier_Name").ToString)
                    'Billng Address'
                    strCustAddrs1B1 = ds01.Tables("PO_Dtls").Rows(0)("Supplier_AddressB1").ToString
                    ' The billing address is built from Supplier_AddressB1 to B3, each non-empty
                    ' part ending in a comma and the next one following after a space. For
                    ' example, "12 Main St", "" and "Near Park" give "12 Main St, Near Park," and
                    ' then a CR LF.
                    If strCustAddrs1B1 = "" Then

                    Else
                        If Microsoft.VisualBasic.Right(strCustAddrs1B1, 1) = "," Then
                        Else
                            strCustAddrs1B1 = strCustAddrs1B1 & ","
                        End If
                    End If

                    If strCustAddrs1B1 = "" Then
                        strCustAddrs1B1 = ds01.Tables("PO_Dtls").Rows(0)("Supplier_AddressB2").ToString
                    Else
                        If ds01.Tables("PO_Dtls").Rows(0)("Supplier_AddressB2").ToString <> "" Then
                            strCustAddrs1B1 = strCustAddrs1B1 & " " & ds01.Tables("PO_Dtls").Rows(0)("Supplier_AddressB2").ToString
                        End If
                    End If

                    If strCustAddrs1B1 = "" Then

                    Else
                        If Microsoft.VisualBasic.Right(strCustAddrs1B1, 1) = "," Then
                        Else
                            strCustAddrs1B1 = strCustAddrs1B1 & ","
                        End If
                    End If

                    If strCustAddrs1B1 = "" Then
                        strCustAddrs1B1 = ds01.Tables("PO_Dtls").Rows(0)("Supplier_AddressB3").ToString
                    Else
                        If ds01.Tables("PO_Dtls").Rows(0)("Supplier_AddressB3").ToString <> "" Then
                            strCustAddrs1B1 = strCustAddrs1B1 & " " & ds01.Tables("PO_Dtls").Rows(0)("Supplier_AddressB3").ToString
                        End If
                    End If

                    If strCustAddrs1B1 = "" Then

                    Else
                        If Microsoft.VisualBasic.Right(strCustAddrs1B1, 1) = "," Then
                        Else
                            strCustAddrs1B1 = strCustAddrs1B1 & ","
                        End If
                    End If

                    If strCustAddrs1B1 = "" Then

                    Else
                        If Microsoft.VisualBasic.Right(strCustAddrs1B1, 1) = "," Then
                            strCustAddrs1B1 = strCustAddrs1B1 & vbCrLf
                        Else
                            strCustAddrs1B1 = strCustAddrs1B1 & "," & vbCrLf
                        End If
                    End If

                    ' A Master_ID of "" or "0" skips the lookup and leaves both city and state
                    ' empty. Otherwise, the first Master_City_info row supplies both, and the
                    ' table's rows are cleared so the delivery lookup starts empty.
                    If ds01.Tables("PO_Dtls").Rows(0)("Master_ID").ToString = "" Or ds01.Tables("PO_Dtls").Rows(0)("Master_ID").ToString = "0" Then
                    Else
                        cmd01.CommandText = "Select * from Master_City_info where Master_ID=?"
                        cmd01.Parameters.Clear()
                        cmd01.Parameters.AddWithValue("@Master_ID", Val(ds01.Tables("PO_Dtls").Rows(0)("Master_ID").ToString))
                        da02.SelectCommand = cmd01
                        da02.Fill(ds02, "MasterCity")
                        strState1 = ds02.Tables("MasterCity").Rows(0)("Master_State").ToString
                        strCustcity = ds02.Tables("MasterCity").Rows(0)("Master_City").ToString
                        ds02.Tables("MasterCity").Rows.Clear()
                    End If
                    ' The city goes straight after the line break, with no separator.
                    If strCustcity = "" Then
                    Else
                        strCustAddrs1B1 = strCustAddrs1B1 & "" & strCustcity
                    End If
                    ' When the text ends in a comma, the pincode is added as "-pin,"; otherwise as
                    ' " - pin,". For example, city "CityA" and pin "411001" give "CityA -
                    ' 411001,".
                    If ds01.Tables("PO_Dtls").Rows(0)("Pincode").ToString = "" Then

                    Else
                        If Microsoft.VisualBasic.Right(strCustAddrs1B1, 1) = "," Then
                            strCustAddrs1B1 = strCustAddrs1B1 & "-" & ds01.Tables("PO_Dtls").Rows(0)("Pincode").ToString & ","
                        Else
                            strCustAddrs1B1 = strCustAddrs1B1 & " - " & ds01.Tables("PO_Dtls").Rows(0)("Pincode").ToString & ","
                        End If
                    End If
                    ' Continuing that example, state "StateA" gives "CityA - 411001, StateA.".
                    If strState1 = "" Then
                    Else
                        If Microsoft.VisualBasic.Right(strCustAddrs1B1, 1) = "," Then
                            strCustAddrs1B1 = strCustAddrs1B1 & " " & strState1 & "."
                        Else
                            strCustAddrs1B1 = strCustAddrs1B1 & "," & strState1 & "."
                        End If
                    End If
                    ' Tele1, Tele2 and Mob1 are joined as "/ ". For example, "111", "" and "999"
                    ' give "111/ 999", which becomes "Tele : 111/ 999".
                    strCont = ds01.Tables("PO_Dtls").Rows(0)("Supplier_Tele1").ToString
                    If strCont = "" Then

                    Else
                        If Microsoft.VisualBasic.Right(strCont, 1) = "/" Then
                        Else
                            strCont = strCont & "/"
                        End If
                    End If

                    If strCont = "" Then
                        strCont = ds01.Tables("PO_Dtls").Rows(0)("Supplier_Tele2").ToString
                    Else
                        If ds01.Tables("PO_Dtls").Rows(0)("Supplier_Tele2").ToString <> "" Then
                            strCont = strCont & " " & ds01.Tables("PO_Dtls").Rows(0)("Supplier_Tele2").ToString
                        End If
                    End If

                    If strCont = "" Then

                    Else
                        If Microsoft.VisualBasic.Right(strCont, 1) = "/" Then
                        Else
                            strCont = strCont & "/"
                        End If
                    End If

                    If strCont = "" Then
                        strCont = ds01.Tables("PO_Dtls").Rows(0)("Supplier_Mob1").ToString
                    Else
                        If ds01.Tables("PO_Dtls").Rows(0)("Supplier_Mob1").ToString <> "" Then
                            strCont = strCont & " " & ds01.Tables("PO_Dtls").Rows(0)("Supplier_Mob1").ToString
                        End If
                    End If

                    ' The "Tele : " prefix appears only when some number exists. The billing
                    ' address still gets a final line break when all three are empty.
                    If strCont = "" Then

                    Else
                        strCont = "Tele : " & strCont
                    End If

                    strCustAddrs1B1 = strCustAddrs1B1 & vbCrLf & strCont

                    'Delivery Address'
                    strCustAddrs1S1 = ds01.Tables("PO_Dtls").Rows(0)("Supplier_AddressS1").ToString
                    ' The delivery address uses the same rules with Supplier_AddressS1 to S3,
                    ' Master_ID2 and Pincode2, but it carries no contact line.
                    If strCustAddrs1S1 = "" Then

                    Else
                        If Microsoft.VisualBasic.Right(strCustAddrs1S1, 1) = "," Then
                        Else
                            strCustAddrs1S1 = strCustAddrs1S1 & ","
                        End If
                    End If

                    If strCustAddrs1S1 = "" Then
                        strCustAddrs1S1 = ds01.Tables("PO_Dtls").Rows(0)("Supplier_AddressS2").ToString
                    Else
                        If ds01.Tables("PO_Dtls").Rows(0)("Supplier_AddressS2").ToString <> "" Then
                            strCustAddrs1S1 = strCustAddrs1S1 & " " & ds01.Tables("PO_Dtls").Rows(0)("Supplier_AddressS2").ToString
                        End If
                    End If

                    If strCustAddrs1S1 = "" Then

                    Else
                        If Microsoft.VisualBasic.Right(strCustAddrs1S1, 1) = "," Then
                        Else
                            strCustAddrs1S1 = strCustAddrs1S1 & ","
                        End If
                    End If

                    If strCustAddrs1S1 = "" Then
                        strCustAddrs1S1 = ds01.Tables("PO_Dtls").Rows(0)("Supplier_AddressS3").ToString
                    Else
                        If ds01.Tables("PO_Dtls").Rows(0)("Supplier_AddressS3").ToString <> "" Then
                            strCustAddrs1S1 = strCustAddrs1S1 & " " & ds01.Tables("PO_Dtls").Rows(0)("Supplier_AddressS3").ToString
                        End If
                    End If

                    If strCustAddrs1S1 = "" Then

                    Else
                        If Microsoft.VisualBasic.Right(strCustAddrs1S1, 1) = "," Then
                        Else
                            strCustAddrs1S1 = strCustAddrs1S1 & ","
                        End If
                    End If

                    If strCustAddrs1S1 = "" Then

                    Else
                        If Microsoft.VisualBasic.Right(strCustAddrs1S1, 1) = "," Then
                            strCustAddrs1S1 = strCustAddrs1S1 & vbCrLf
                        Else
                            strCustAddrs1S1 = strCustAddrs1S1 & "," & vbCrLf
                        End If
                    End If

                    If ds01.Tables("PO_Dtls").Rows(0)("Master_ID2").ToString = "" Or ds01.Tables("PO_Dtls").Rows(0)("Master_ID2").ToString = "0" Then
                    Else
                        cmd01.CommandText = "Select * from Master_City_info where Master_ID=?"
                        cmd01.Parameters.Clear()
                        cmd01.Parameters.AddWithValue("@Master_ID", Val(ds01.Tables("PO_Dtls").Rows(0)("Master_ID2").ToString))
                        da02.SelectCommand = cmd01
                        da02.Fill(ds02, "MasterCity")
                        strState2 = ds02.Tables("MasterCity").Rows(0)("Master_State").ToString
                        strCustcityS = ds02.Tables("MasterCity").Rows(0)("Master_City").ToString
                        ds02.Tables("MasterCity").Rows.Clear()
                    End If
                    If strCustcityS = "" Then
                    Else
                        strCustAddrs1S1 = strCustAddrs1S1 & "" & strCustcityS
                    End If
                    If ds01.Tables("PO_Dtls").Rows(0)("Pincode2").ToString = "" Then

                    Else
                        If Microsoft.VisualBasic.Right(strCustAddrs1S1, 1) = "," Then
                            strCustAddrs1S1 = strCustAddrs1S1 & "-" & ds01.Tables("PO_Dtls").Rows(0)("Pincode2").ToString & ","
                        Else
                            strCustAddrs1S1 = strCustAddrs1S1 & " - " & ds01.Tables("PO_Dtls").Rows(0)("Pincode2").ToString & ","
                        End If
                    End If
                    If strState2 = "" Then

                    Else
                        If Microsoft.VisualBasic.Right(strCustAddrs1S1, 1) = "," Then
                            strCustAddrs1S1 = strCustAddrs1S1 & " " & strState2 & "."
                        Else
                            strCustAddrs1S1 = strCustAddrs1S1 & "," & strState2 & "."
                        End If
                    End If

                    Dim strVat As String = ""
                    Dim checker As Boolean = False
                    ' When Supplier_GSTApplicable is False, the GST number is printed as stored.
                    ' When it is True, a stored "NA" is shown as "Unregistered".
                    checker = ds01.Tables("PO_Dtls").Rows(0).Item("Supplier_GSTApplicable")
                    If checker = False Then
                        strVat = "GST No.: " & ds01.Tables("PO_Dtls").Rows(0)("Supplier_GST_NO").ToString
                    Else
                        If ds01.Tables("PO_Dtls").Rows(0)("Supplier_GST_NO").ToString = "NA" Then
                            strVat = "GST No.: " & "Unregistered"
                        Else
                            strVat = "GST No.: " & ds01.Tables("PO_Dtls").Rows(0)("Supplier_GST_NO").ToString
                        End If
                    End If

                    strVat = strVat & vbCrLf & "PAN No. : " & ds01.Tables("PO_Dtls").Rows(0)("Supplier_PAN_No").ToString
                    rpt.SetParameterValue("paramCustVat", strVat)

                    rpt.SetParameterValue("paramCustAdd", strCustAddrs1B1)

                    rpt.SetParameterValue("paramCustAdd2", strCustAddrs1S1)
                    Dim strOrdNoSpt() As String
                    strCont = ds01.Tables("PO_Dtls").Rows(0)("PO_No").ToString
                    ' When strPOPreYN is "False", the part of PO_No after the first "-" is kept
                    ' and prefixed. For example, "PO-105" becomes strInvPreFix followed by " 105".
                    ' A PO_No without "-" throws into the outer Catch.
                    If strPOPreYN = "False" Then
                        strOrdNoSpt = strCont.Split("-")
                        strCont = strInvPreFix & " " & strOrdNoSpt(1)
                        Array.Clear(strOrdNoSpt, 0, strOrdNoSpt.Length)
                    End If

                    rpt.SetParameterValue("paramInvNo", strCont)
                    ' These are the totals summed in the item loop, formatted with at least one
                    ' integer digit and two decimals, for example 1500 gives "1500.00" and 0.5
                    ' gives "0.50". Tax_Amt1 feeds paramGSTTotal, Tax_Amt2 feeds paramSGSTTotal,
                    ' and Tax_Amt3 feeds paramIGSTTotal.
                    rpt.SetParameterValue("paramTaxableTotal", Format(dblTotTaxable, "#0.00"))
                    rpt.SetParameterValue("paramGSTTotal", Format(dblTotGST, "#0.00"))
                    rpt.SetParameterValue("paramSGSTTotal", Format(dblTotSGST, "#0.00"))
                    rpt.SetParameterValue("paramIGSTTotal", Format(dblTotIGST, "#0.00"))
                    rpt.SetParameterValue("paramInvTot", Format(dblTot, "#0.00"))

                    rpt.SetParameterValue("paramRoundOff", Format(Val(ds01.Tables("PO_Dtls").Rows(0)("Round_Off").ToString), "#0.00"))
                    rpt.SetParameterValue("paramInvDate", Format(ds01.Tables("PO_Dtls").Rows(0)("PO_Date"), "dd/MM/yyyy"))
                    'Dispatch Mode
                    rpt.SetParameterValue("paramDisThro", ds01.Tables("PO_Dtls").Rows(0)("DeliveryType").ToString)
                    rpt.SetParameterValue("paramOrdNo", ds01.Tables("PO_Dtls").Rows(0)("Req_No").ToString)
                    rpt.SetParameterValue("paramOrDt", Format(ds01.Tables("PO_Dtls").Rows(0)("Req_Date"), "dd/MM/yyyy"))
                    ' The grand total is passed as stored text, while AmtInWord receives its Val.
                    rpt.SetParameterValue("paramGrandTot", ds01.Tables("PO_Dtls").Rows(0)("Grd_Amt").ToString)
                    rpt.SetParameterValue("paramAmtInWords", AmtInWord(Val(ds01.Tables("PO_Dtls").Rows(0)("Grd_Amt").ToString)))
                    rpt.SetParameterValue("paramOthTxt", ds01.Tables("PO_Dtls").Rows(0)("Other_Amt").ToString)
                    rpt.SetParameterValue("paramCustom", ds01.Tables("PO_Dtls").Rows(0)("PO_Cust1").ToString)
                    rpt.SetParameterValue("paramCustom2", ds01.Tables("PO_Dtls").Rows(0)("PO_Cust2").ToString)
                    rpt.SetParameterValue("paramCustom3", ds01.Tables("PO_Dtls").Rows(0)("PO_Cust3").ToString)
                    rpt.SetParameterValue("paramCustom4", ds01.Tables("PO_Dtls").Rows(0)("PO_Cust4").ToString)
                    rpt.SetParameterValue("paramNote", ds01.Tables("PO_Dtls").Rows(0)("PO_Note").ToString)
                End If
                ds01.Tables("PO_Dtls").Rows.Clear()
                ' strProduct_Subtotal is reused to hold the company GST line, which is empty when
                ' strCmpGST is empty.
                strProduct_Subtotal = strCmpGST
                If strProduct_Subtotal = "" Then
                Else
                    strProduct_Subtotal = "GST No. " & strProduct_Subtotal
                End If
                Dim strInv As String = ""
                Dim strStrip As String = ""

                strInv = strPOPrint
                strStrip = strPOStripImgYN
                ' Only when strInvPrint is "blank" does one header show: the page header when
                ' strInvStripImgYN is "False", and the company-image section otherwise. Any other
                ' strInvPrint value hides both. The two ad-image sections are hidden on this path
                ' whatever the settings are.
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

                ' The heading and signature are the same for both types. Only type "Ser" fills
                ' paramVatLaw, using strCond1.
                If strType = "Ser" Then
                    rpt.SetParameterValue("paramInvHeader", strPOHead)
                    rpt.SetParameterValue("paramVatLaw", strCond1)
                    rpt.SetParameterValue("paramSign", strPOSignDtls)
                Else
                    rpt.SetParameterValue("paramInvHeader", strPOHead)
                    rpt.SetParameterValue("paramVatLaw", "")
                    rpt.SetParameterValue("paramSign", strPOSignDtls)
                End If

                rpt.SetParameterValue("paramVat", strProduct_Subtotal)

                rpt.SetParameterValue("paramTerms", strPOTrms)
                rpt.SetParameterValue("paramCMPName", strCmpName)
                rpt.SetParameterValue("paramCmpNameSign", strCmpName)
                rpt.SetParameterValue("paramAdd", strCmpAdd)
                rpt.SetParameterValue("paramAdd2", strCmpAdd2)
                rpt.SetParameterValue("paramGodNM", strGod)
                rpt.SetParameterValue("paramBuLin", strBusiLn)
                rpt.SetParameterValue("paramWeb", strWebsite)
                rpt.SetParameterValue("paramEmail", strEmail1)

                strAdds = ""
                ' The company contact joins telephone and mobile with " / ", or shows whichever
                ' one is set. For example, "111" and "999" give "111 / 999", and "" and "999" give
                ' "999".
                strAdds = strTele1

                If strTele1 = "" Then
                    strAdds = strMob1
                ElseIf strMob1 = "" Then
                Else
                    strAdds = strTele1 & " / " & strMob1
                End If
                rpt.SetParameterValue("paramContact", strAdds)

                ' The second formula pass covers the non-Label fields. It reads the current values
                ' of parameters set above, so it has to stay after every SetParameterValue it
                ' relies on. Its rows are cleared at the end, as the item pass's are.
                cmd01.CommandText = "Select ApplyFormat,Align_Formula  from Report_Concat_Details_tb where Align_FieldObjNm NOT like 'Label%' and RepID=?"
                cmd01.Parameters.Clear()
                cmd01.Parameters.AddWithValue("@RepID", Val(strRptId))
                da02.SelectCommand = cmd01
                da02.Fill(ds02, "Rpt_Cont_Dtls")
                rowM = 0
                Do While rowM <= ds02.Tables("Rpt_Cont_Dtls").Rows.Count - 1
                    ' It uses the same "target=token|…" grammar and the same fixed words and "~"
                    ' literals as the item pass. Any other token names a report parameter, or
                    ' failing that, a text object.
                    strConcatVal = ds02.Tables("Rpt_Cont_Dtls").Rows(rowM).Item("Align_Formula")
                    strRepStr = strConcatVal.Split("=")
                    strArrMod = ""
                    strArrW = Nothing
                    strArMod = Nothing
                    strArrWst = ""
                    strArrW = strRepStr(1).ToString.Split("|")
                    For rowc = 0 To (strArrW.Length - 1)
                        strArrMod = strArrW(rowc)
                        If strArrMod = "" Then
                        ElseIf strArrMod = "NewLine" Then
                            strArrWst = strArrWst & vbCrLf
                        ElseIf strArrMod = "Space" Then
                            strArrWst = strArrWst & " "
                        ElseIf strArrMod = "Tab" Then
                            strArrWst = strArrWst & vbTab
                        ElseIf strArrMod = "X" Then
                            strArrWst = strArrWst & "X"
                        ElseIf strArrMod = "-" Then
                            strArrWst = strArrWst & "-"
                        ElseIf strArrMod.StartsWith("~") Then
                            strArMod = strArrMod.Split("~")
                            strArrWst = strArrWst & strArMod(1)
                        Else
                            Try
                                ' Only the first current value of the parameter is used. An empty
                                ' value trims trailing whitespace.
                                pf = rpt.DataDefinition.ParameterFields.Item(strArrMod)
                                For Each dv As ParameterDiscreteValue In pf.CurrentValues
                                    If dv.Value.ToString = "" Then
                                        strArrWst = strArrWst.TrimEnd()
                                    Else
                                        strArrWst = strArrWst & dv.Value
                                    End If
                                    Exit For
                                Next
                            Catch ex As Exception
                                ' When no parameter has that name, the text of the report object
                                ' with that name is used. A name that is neither throws past this
                                ' Catch into the outer one.
                                With DirectCast(rpt.ReportDefinition.ReportObjects(strArrMod), CrystalDecisions.CrystalReports.Engine.TextObject)
                                    strArrWst = strArrWst & .Text
                                End With
                            End Try
                        End If
                    Next
                    If ds02.Tables("Rpt_Cont_Dtls").Rows(rowM).Item("ApplyFormat").ToString = "Yes" Then
                        strArrWst = applyRuppeesformat(Val(strArrWst))
                    End If

                    strRepVal = strArrWst
                    strArrWst = ""
                    strArrMod = ""
                    ' The target name is built from the left side exactly as in the item pass.
                    strArrW = strRepStr(0).ToString.Split("|")
                    For rowc = 0 To (strArrW.Length - 1)
                        strArrMod = strArrW(rowc)
                        If strArrMod = "" Then
                        Else
                            strArrWst = strArrWst & strArrMod
                        End If
                    Next
                    ' The target is tried first as a parameter. If that throws, the composed text
                    ' is written into the text object of the same name.
                    Try
                        rpt.SetParameterValue(strArrWst, strRepVal)
                    Catch ex As Exception
                        With DirectCast(rpt.ReportDefinition.ReportObjects(strArrWst), CrystalDecisions.CrystalReports.Engine.TextObject)
                            .Text = strRepVal
                        End With
                    End Try

                    Array.Clear(strArrW, 0, strArrW.Length)
                    rowM = rowM + 1
                Loop
                ds02.Tables("Rpt_Cont_Dtls").Rows.Clear()

                ' Margins are set only when strPOPrint is "print". The settings are in inches and
                ' converted to twips at 1440 per inch, so 0.5 gives 720.
                If strInv = "print" Then
                    rptMargins.bottomMargin = Val(strBtmMarg) * 1440
                    rptMargins.topMargin = Val(strTopMarg) * 1440
                    rptMargins.leftMargin = Val(strLftMarg) * 1440
                    rptMargins.rightMargin = Val(strRhtMarg) * 1440
                    rpt.PrintOptions.ApplyPageMargins(rptMargins)
                End If
                ' Export ignores the copy names: txt_Copy gets strInvCopyText1 and the report is
                ' written to a disk file as PDF. Any export error is swallowed, and the page label
                ' below is still updated.
                If strExport = "Y" Then
                    Try
                        With DirectCast(rpt.ReportDefinition.ReportObjects("txt_Copy"), CrystalDecisions.CrystalReports.Engine.TextObject)
                            .Text = strInvCopyText1
                        End With
                        Dim ExprtOpt As New DiskFileDestinationOptions
                        Dim rtfWordOptions As New PdfRtfWordFormatOptions
                        Dim ExportImOpt As ExportOptions
                        With rpt
                            ExportImOpt = .ExportOptions
                            With ExportImOpt
                                .ExportDestinationType = ExportDestinationType.DiskFile
                                .ExportFormatType = ExportFormatType.PortableDocFormat
                                .DestinationOptions = ExprtOpt
                            End With
                            .Export()
                        End With
                    Catch ex As Exception
                    End Try
                Else
                    ' In preview mode the copy labels are filled and the report is shown in
                    ' CrystalReportViewer2. The "dual" layout fills two labels, and other layouts
                    ' show the current strPrintCopy.
                    If strPrintDefault = True Then
                        If strRptType = "dual" Then
                            With DirectCast(rpt.ReportDefinition.ReportObjects("txt_Copy"), CrystalDecisions.CrystalReports.Engine.TextObject)
                                .Text = strInvCopyText1
                            End With
                            With DirectCast(rpt.ReportDefinition.ReportObjects("txt_Copy1"), CrystalDecisions.CrystalReports.Engine.TextObject)
                                .Text = strInvCopyText2
                            End With
                        Else
                            With DirectCast(rpt.ReportDefinition.ReportObjects("txt_Copy"), CrystalDecisions.CrystalReports.Engine.TextObject)
                                .Text = strPrintCopy
                            End With
                        End If
                        CrystalReportViewer2.ReportSource = rpt
                    Else
                        ' Reached for direct printing, either as the named-copy loop of PrintFire
                        ' or as a single copy chosen through the print dialog.
                        Dim intTotalPage As Integer = rpt.FormatEngine.GetLastPageNumber(New CrystalDecisions.Shared.ReportPageRequestContext)

                        If strPrintButtonInvLst = "PrintFire" Then
                            ' Each pass labels its copy with the name picked for the current i
                            ' before printing one copy to the printer chosen at the start.
                            With DirectCast(rpt.ReportDefinition.ReportObjects("txt_Copy"), CrystalDecisions.CrystalReports.Engine.TextObject)
                                .Text = strPrintCopy
                            End With

                            ' Passes run until i reaches the copy count. With
                            ' "2#Original,Duplicate", passes i=0 and i=1 each print one copy, and
                            ' a third pass rebuilds the whole report only to leave here. Exit Sub
                            ' skips the page label, so the loading indicator is hidden first. If
                            ' no copy string was given, split_str is Nothing and the outer Catch
                            ' ends the pass without printing.
                            If CInt(i) = Val(split_str(0)) Then
                                frmPurchase_List.picLoading.Visible = False
                                Exit Sub
                            Else
                                rpt.PrintOptions.PrinterName = strPrints
                                rpt.PrintToPrinter(1, True, 0, 0)
                                i = i + 1
                                Continue Do
                            End If
                        End If
                        ' Outside PrintFire, the labels are set and the print dialog is shown at
                        ' this point. Cancelling it prints nothing but still updates the page
                        ' label.
                        If strRptType = "dual" Then
                            With DirectCast(rpt.ReportDefinition.ReportObjects("txt_Copy"), CrystalDecisions.CrystalReports.Engine.TextObject)
                                .Text = strInvCopyText1
                            End With
                            With DirectCast(rpt.ReportDefinition.ReportObjects("txt_Copy1"), CrystalDecisions.CrystalReports.Engine.TextObject)
                                .Text = strInvCopyText2
                            End With
                        Else
                            With DirectCast(rpt.ReportDefinition.ReportObjects("txt_Copy"), CrystalDecisions.CrystalReports.Engine.TextObject)
                                .Text = strPrintCopy
                            End With
                        End If
                        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                            strPrints = PrintDialog1.PrinterSettings.PrinterName
                            rpt.PrintOptions.PrinterName = strPrints
                            rpt.PrintToPrinter(1, True, 0, 0)
                        End If
                    End If
                End If

                ' With one page, all four navigation buttons are disabled and shown with their
                ' disabled images. Otherwise, Next and Last are enabled while Previous and First
                ' stay disabled.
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
            ' Ends the loop after a single pass. This is reached after a normal finish and after
            ' any exception swallowed by the Catch above; only the PrintFire branch skips it
            ' through Continue Do.
            Exit Do
        Loop
        ' Reached only when the method runs to its end. The early exits for a cancelled printer
        ' choice or the last printed copy hide the indicator themselves.
        frmPurchase_List.picLoading.Visible = False
    End Sub

End Class
