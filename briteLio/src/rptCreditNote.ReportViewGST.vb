Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.IO


Partial Public Class rptCreditNote
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the credit note for strCrdNo into rpt. Depending on the shared flags, it then exports
    ''' it to PDF, shows it in CrystalReportViewer2, or prints it. Detail lines go into a DataTable
    ''' whose Label columns are filled from layout formulas in Report_Concat_Details_tb. Header
    ''' values go in as report parameters, and a second formula pass composes further fields from
    ''' those parameters. The Do loop runs once, except for "PrintFire", where each pass rebuilds
    ''' the report and prints one copy.
    ''' </summary>
    Friend Sub reportViewGST()
        Dim evr() As String
        Dim evrrr() As String
        Dim NamePR As String = ""
        ' Load resets strClsValue to "" and frmCopyPrint writes it. An empty value means there is
        ' no copy list, so the per-copy branch inside the loop is skipped.
        Dim evrppy As String = frmCopyPrint.strClsValue.ToString
        If evrppy = "" Then
        Else
            ' The value is read as count#names: evr(0) is the number of copies and evr(1) is a
            ' comma-separated list of copy names. "2#Original,Duplicate" gives evr(0) = "2" and
            ' evrrr = {"Original", "Duplicate"}.
            evr = evrppy.Split("#")
            evrrr = evr(1).Split(",")
        End If
        Dim n As Integer = 0
        ' The printer is chosen once, before any build, so every copy of a PrintFire run goes to
        ' the same printer. Cancelling hides the list form's loading picture and returns without
        ' building anything.
        If strPrintButtonInvLst = "PrintFire" Then
            If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                NamePR = PrintDialog1.PrinterSettings.PrinterName
            Else
                frmCreditList.picLoading.Visible = False
                Exit Sub
            End If
        End If
        ' reportNm must run first. It creates rpt for the configured template and sets strRptId,
        ' strFormat, strRptType, the margin strings and the image file names that the rest of this
        ' method reads. It runs only once, so every copy pass reuses the same rpt.
        reportNm()
        Do
            If evrppy = "" Then
            Else
                ' Pass n picks the copy caption for the nth name. Past the count, or for a name
                ' other than the three, strPrintCopy keeps its previous value, which starts as
                ' strCopy1 from reportNm.
                If n <= Val(evr(0)) - 1 Then
                    If evrrr(n) = "Original" Then
                        strPrintCopy = strCrdCopyText1
                    ElseIf evrrr(n) = "Duplicate" Then
                        strPrintCopy = strCrdCopyText2
                    ElseIf evrrr(n) = "Triplicate" Then
                        strPrintCopy = strCrdCopyText3
                    End If
                End If
            End If
            Dim SaveFile2stream As FileStream
            Dim SavefilesReader2 As BinaryReader
            Dim filedata2() As Byte

            Dim SaveFile3stream As FileStream
            Dim SavefilesReader3 As BinaryReader
            Dim filedata3() As Byte

            Dim SaveFile4stream As FileStream
            Dim SavefilesReader4 As BinaryReader
            Dim filedata4() As Byte

            Dim SaveFile5stream As FileStream
            Dim SavefilesReader5 As BinaryReader
            Dim filedata5() As Byte

            Dim SaveFilestream1 As FileStream
            Dim SavefilesReader1 As BinaryReader
            Dim filedatas1() As Byte

            Dim userProfilestream As FileStream
            Dim userProfileReader As BinaryReader
            Dim userProfile() As Byte
            Dim confile As OleDbCommand
            Dim inv_det As OleDbDataAdapter
            Dim inv_ds As DataSet
            Dim file As OleDbCommand
            Dim file_det As OleDbDataAdapter
            Dim file_ds As DataSet


            ' Each row of this table is one credit note line. The Label formulas below write their
            ' results into these columns by name, so a formula naming an undeclared column throws
            ' and ends the pass.
            Dim dtRPTInvoice As New DataTable("Invoice")
            dtRPTInvoice.Columns.Add("Label1", System.Type.GetType("System.String"))
            dtRPTInvoice.Columns.Add("Label3", System.Type.GetType("System.String"))
            dtRPTInvoice.Columns.Add("Label4", System.Type.GetType("System.String"))
            dtRPTInvoice.Columns.Add("Label5", System.Type.GetType("System.String"))
            dtRPTInvoice.Columns.Add("Label6", System.Type.GetType("System.String"))
            dtRPTInvoice.Columns.Add("Label7", System.Type.GetType("System.String"))
            dtRPTInvoice.Columns.Add("Label8", System.Type.GetType("System.String"))
            dtRPTInvoice.Columns.Add("Label9", System.Type.GetType("System.String"))
            dtRPTInvoice.Columns.Add("Label10", System.Type.GetType("System.String"))
            dtRPTInvoice.Columns.Add("Label11", System.Type.GetType("System.String"))
            dtRPTInvoice.Columns.Add("Label12", System.Type.GetType("System.String"))
            dtRPTInvoice.Columns.Add("Label13", System.Type.GetType("System.String"))
            dtRPTInvoice.Columns.Add("Label19", System.Type.GetType("System.String"))
            dtRPTInvoice.Columns.Add("ADImage", System.Type.GetType("System.Byte[]"))
            dtRPTInvoice.Columns.Add("ADImage2", System.Type.GetType("System.Byte[]"))
            dtRPTInvoice.Columns.Add("ADImage3", System.Type.GetType("System.Byte[]"))
            dtRPTInvoice.Columns.Add("ADImage4", System.Type.GetType("System.Byte[]"))
            dtRPTInvoice.Columns.Add("bkImage", System.Type.GetType("System.Byte[]"))
            dtRPTInvoice.Columns.Add("picCompDetails", System.Type.GetType("System.Byte[]"))

            Dim drRPTDetailsRow As DataRow
            ' Each image file is opened read-only with sharing. If the named file cannot be
            ' opened, including when the name is empty or missing, NoPics.png in the same folder
            ' is used instead. If NoPics.png cannot be opened either, that exception is outside
            ' any Try and leaves this method.
            Try
                SaveFilestream1 = New System.IO.FileStream(Application.StartupPath & "\plugins\InventImage\" & strPath, System.IO.FileMode.Open, System.IO.FileAccess.Read, IO.FileShare.ReadWrite)
            Catch ex As Exception
                SaveFilestream1 = New System.IO.FileStream(Application.StartupPath & "\plugins\InventImage\NoPics.png", System.IO.FileMode.Open, System.IO.FileAccess.Read, IO.FileShare.ReadWrite)
            End Try
            SavefilesReader1 = New System.IO.BinaryReader(SaveFilestream1)
            filedatas1 = New Byte(SaveFilestream1.Length + 1) {}
            ' Convert.ToInt32 throws OverflowException for a file longer than Int32.MaxValue
            ' bytes.
            filedatas1 = SavefilesReader1.ReadBytes(Convert.ToInt32(SaveFilestream1.Length))
            ' Closing the BinaryReader also closes its FileStream, so the file is not held open
            ' while the report is built.
            SavefilesReader1.Close()

            Try
                ' strAdv1 to strAdv4 and strStripImag hold the img1 to img4 and Cmp_StripImg file
                ' names that reportNm read from Report_Details.
                SaveFile2stream = New System.IO.FileStream(Application.StartupPath & "\plugins\InventImage\" & strAdv1, System.IO.FileMode.Open, System.IO.FileAccess.Read, IO.FileShare.ReadWrite)
            Catch ex As Exception
                SaveFile2stream = New System.IO.FileStream(Application.StartupPath & "\plugins\InventImage\NoPics.png", System.IO.FileMode.Open, System.IO.FileAccess.Read, IO.FileShare.ReadWrite)
            End Try
            SavefilesReader2 = New System.IO.BinaryReader(SaveFile2stream)
            filedata2 = New Byte(SaveFile2stream.Length + 1) {}
            filedata2 = SavefilesReader2.ReadBytes(Convert.ToInt32(SaveFile2stream.Length))
            SavefilesReader2.Close()

            Try
                SaveFile3stream = New System.IO.FileStream(Application.StartupPath & "\plugins\InventImage\" & strAdv2, System.IO.FileMode.Open, System.IO.FileAccess.Read, IO.FileShare.ReadWrite)
            Catch ex As Exception
                SaveFile3stream = New System.IO.FileStream(Application.StartupPath & "\plugins\InventImage\NoPics.png", System.IO.FileMode.Open, System.IO.FileAccess.Read, IO.FileShare.ReadWrite)
            End Try
            SavefilesReader3 = New System.IO.BinaryReader(SaveFile3stream)
            filedata3 = New Byte(SaveFile3stream.Length + 1) {}
            filedata3 = SavefilesReader3.ReadBytes(Convert.ToInt32(SaveFile3stream.Length))
            SavefilesReader3.Close()

            Try
                SaveFile4stream = New System.IO.FileStream(Application.StartupPath & "\plugins\InventImage\" & strAdv3, System.IO.FileMode.Open, System.IO.FileAccess.Read, IO.FileShare.ReadWrite)
            Catch ex As Exception
                SaveFile4stream = New System.IO.FileStream(Application.StartupPath & "\plugins\InventImage\NoPics.png", System.IO.FileMode.Open, System.IO.FileAccess.Read, IO.FileShare.ReadWrite)
            End Try
            SavefilesReader4 = New System.IO.BinaryReader(SaveFile4stream)
            filedata4 = New Byte(SaveFile4stream.Length + 1) {}
            filedata4 = SavefilesReader4.ReadBytes(Convert.ToInt32(SaveFile4stream.Length))
            SavefilesReader4.Close()

            Try
                SaveFile5stream = New System.IO.FileStream(Application.StartupPath & "\plugins\InventImage\" & strAdv4, System.IO.FileMode.Open, System.IO.FileAccess.Read, IO.FileShare.ReadWrite)
            Catch ex As Exception
                SaveFile5stream = New System.IO.FileStream(Application.StartupPath & "\plugins\InventImage\NoPics.png", System.IO.FileMode.Open, System.IO.FileAccess.Read, IO.FileShare.ReadWrite)
            End Try
            SavefilesReader5 = New System.IO.BinaryReader(SaveFile5stream)
            filedata5 = New Byte(SaveFile5stream.Length + 1) {}
            filedata5 = SavefilesReader5.ReadBytes(Convert.ToInt32(SaveFile5stream.Length))
            SavefilesReader5.Close()

            Try
                userProfilestream = New System.IO.FileStream(Application.StartupPath & "\plugins\InventImage\" & strStripImag, System.IO.FileMode.Open, System.IO.FileAccess.Read, IO.FileShare.ReadWrite)
            Catch ex As Exception
                userProfilestream = New System.IO.FileStream(Application.StartupPath & "\plugins\InventImage\NoPics.png", System.IO.FileMode.Open, System.IO.FileAccess.Read, IO.FileShare.ReadWrite)
            End Try
            userProfileReader = New System.IO.BinaryReader(userProfilestream)
            userProfile = New Byte(userProfilestream.Length + 1) {}
            userProfile = userProfileReader.ReadBytes(Convert.ToInt32(userProfilestream.Length))
            userProfileReader.Close()

            confile = New OleDbCommand
            inv_det = New OleDbDataAdapter
            inv_ds = New DataSet

            file = New OleDbCommand
            file_det = New OleDbDataAdapter
            file_ds = New DataSet

            Dim i As Integer = 0
            Dim k As Integer = 0
            Dim j As Integer = 0
            Dim taxable_amt_total As Double = 0
            Dim CGST_amt_total As Double = 0
            Dim SGST_amt_total As Double = 0
            Dim IGST_amt_total As Double = 0
            Dim Inv_amt_total As Double = 0
            Dim ghsnNo As String = ""
            Dim newPrdsze As String = ""

            Try
                confile.Connection = con
                file.Connection = con
                ' The @CrdNo parameter is added once and stays on confile. The grouped-tax and
                ' header queries later reuse confile with one ? placeholder, so they are bound to
                ' the same credit note number. The & "" turns Nothing into an empty string.
                confile.Parameters.AddWithValue("@CrdNo", strCrdNo & "")
                ' Rows arrive in Crd_Oth_ID order, so the serial numbers in Label5 follow the
                ' order in which the lines were stored.
                confile.CommandText = "Select * from CreditNote_Oth_Details i, Product_Details_tb p where i.Prod_iD=p.Prod_iD and i.Crd_No=? Order by i.Crd_Oth_ID asc "
                inv_det.SelectCommand = confile
                inv_det.Fill(inv_ds, "Inv_Othdtls")
                Dim w As Integer
                ' w is the index of the last line. That row is held back from the table inside the
                ' loop and added after it.
                w = inv_ds.Tables("Inv_Othdtls").Rows.Count - 1
                While (i <= inv_ds.Tables("Inv_Othdtls").Rows.Count - 1)

                    ' VB converts each amount's text to Double before adding. An empty field (""
                    ' from DBNull) throws InvalidCastException and ends the pass through the outer
                    ' Catch. Two lines with Ass_Value 100 and 250.5 give taxable_amt_total 350.5,
                    ' shown later as "350.50".
                    taxable_amt_total = taxable_amt_total + inv_ds.Tables("Inv_Othdtls").Rows(i)("Ass_Value").ToString
                    CGST_amt_total = CGST_amt_total + inv_ds.Tables("Inv_Othdtls").Rows(i)("Tax_Amt1").ToString
                    SGST_amt_total = SGST_amt_total + inv_ds.Tables("Inv_Othdtls").Rows(i)("Tax_Amt2").ToString
                    IGST_amt_total = IGST_amt_total + inv_ds.Tables("Inv_Othdtls").Rows(i)("Tax_Amt3").ToString
                    ' Crd_Amt summed over the lines feeds paramInvTot. The header's Grd_Amt, not
                    ' this sum, feeds paramGrandTot and the amount in words.
                    Inv_amt_total = Inv_amt_total + inv_ds.Tables("Inv_Othdtls").Rows(i)("Crd_Amt").ToString

                    drRPTDetailsRow = dtRPTInvoice.NewRow

                    ' The serial number is written first, so a Label formula that targets Label5
                    ' overwrites it.
                    drRPTDetailsRow("Label5") = i + 1

                    ' The same formula set is fetched again for every line. Fill appends to an
                    ' existing table, which is why Rpt_Cont_Dtls is cleared after each line;
                    ' otherwise the formulas would accumulate and be applied again.
                    file.CommandText = "Select ApplyFormat,Align_Formula  from Report_Concat_Details_tb where Align_FieldObjNm like 'Label%' and RepID=" & strRptId
                    file_det.SelectCommand = file
                    file_det.Fill(file_ds, "Rpt_Cont_Dtls")
                    j = 0
                    While (j <= file_ds.Tables("Rpt_Cont_Dtls").Rows.Count - 1)
                        Dim AlignFields As String
                        Dim strFields() As String
                        Dim strpipe() As String
                        Dim strNames() As String
                        Dim strtext As String
                        Dim striksn As String
                        Dim strFormula As String
                        ' A formula has the form "name parts=value parts", with each side split on
                        ' "|". For "Label|9=~Amt |Crd_Amt" with Crd_Amt 500, the value side builds
                        ' "Amt 500" and the name side joins to "Label9". Only the text before the
                        ' first "=" and between the first and second "=" is used.
                        AlignFields = file_ds.Tables("Rpt_Cont_Dtls").Rows(j)("Align_Formula")

                        strFields = AlignFields.Split("=")
                        strtext = ""
                        strpipe = Nothing
                        striksn = ""
                        strpipe = strFields(1).ToString.Split("|")
                        For k = 0 To strpipe.Length - 1
                            strtext = strpipe(k)

                            ' Empty pieces, as from "||", add nothing. NewLine, Space and Tab add
                            ' their characters, and "X" and "-" add themselves. A piece starting
                            ' with "~" adds the text after the first "~", up to any next "~".
                            If strtext = "" Then
                            ElseIf strtext = "NewLine" Then
                                striksn += vbNewLine
                            ElseIf strtext = "Space" Then
                                striksn += " "
                            ElseIf strtext = "Tab" Then
                                striksn += vbTab
                            ElseIf strtext = "X" Then
                                striksn += "X"
                            ElseIf strtext = "-" Then
                                striksn += "-"
                            ElseIf strtext.StartsWith("~") Then
                                Dim strtilt() As String
                                strtilt = strtext.Split("~")
                                striksn += strtilt(1)
                            Else

                                ' A lookup that comes back empty trims trailing whitespace instead
                                ' of appending. This way, separator pieces such as Space or
                                ' NewLine written before the value leave no blank tail.
                                If strtext = "Product_SubHead" Then
                                    If GetValuefromID("SubHeading", "Product_Sub_Rlation_tb", "Prod_Rel_Id=" & inv_ds.Tables("Inv_Othdtls").Rows(i)("Prod_Rel_Id")).ToString = "" Then
                                        striksn = striksn.TrimEnd
                                    Else
                                        striksn += GetValuefromID("SubHeading", "Product_Sub_Rlation_tb", "Prod_Rel_Id=" & inv_ds.Tables("Inv_Othdtls").Rows(i)("Prod_Rel_Id"))
                                    End If
                                ElseIf strtext = "HSN" Then
                                    ' With no HSN code, the label written before it is removed.
                                    ' "Qty 5[HSN CODE :" loses the label to become "Qty 5[", then
                                    ' the trailing "[" goes, giving "Qty 5". Once the last
                                    ' character matches, Replace removes every "[", "]", CR or LF
                                    ' in the text, not only the last one.
                                    ghsnNo = GetValuefromID("Prod_HSN", "Product_Details_tb", "Prod_iD=" & inv_ds.Tables("Inv_Othdtls").Rows(i)("p.Prod_iD").ToString)
                                    If ghsnNo = "" Then
                                        striksn = striksn.TrimEnd.Replace("HSN CODE :", "")
                                        If Strings.Right(striksn, 1) = "[" Then
                                            striksn = striksn.TrimEnd.Replace("[", "")
                                        End If
                                        If Strings.Right(striksn, 1) = "]" Then
                                            striksn = striksn.TrimEnd.Replace("]", "")
                                        End If
                                        If Strings.Right(striksn, 1) = vbCr Then
                                            striksn = striksn.TrimEnd.Replace(vbCr, "")
                                        End If
                                        If Strings.Right(striksn, 1) = vbLf Then
                                            striksn = striksn.TrimEnd.Replace(vbLf, "")
                                        End If
                                    Else
                                        striksn += GetValuefromID("Prod_HSN", "Product_Details_tb", "Prod_iD=" & inv_ds.Tables("Inv_Othdtls").Rows(i)("p.Prod_iD").ToString)
                                    End If

                                ElseIf strtext = "TaxPerTot" Then
                                    ' This uses Tax_Per3 when it is positive, otherwise Tax_Per1
                                    ' plus Tax_Per2. Tax_Per1 9, Tax_Per2 9 and Tax_Per3 0 give
                                    ' "18".
                                    If Val(inv_ds.Tables("Inv_Othdtls").Rows(i)("Tax_Per3").ToString) > 0 Then
                                        striksn &= Val(inv_ds.Tables("Inv_Othdtls").Rows(i)("Tax_Per3").ToString)
                                    Else
                                        striksn &= Val(inv_ds.Tables("Inv_Othdtls").Rows(i)("Tax_Per1").ToString) + Val(inv_ds.Tables("Inv_Othdtls").Rows(i)("Tax_Per2").ToString)
                                    End If

                                ElseIf strtext = "Unit_Name" Then
                                    If GetValuefromID("Unit_Name", "Unit_Dtls", "Unit_Id=" & inv_ds.Tables("Inv_Othdtls").Rows(i)("i.Unit_Id").ToString) = "" Then
                                        striksn = striksn.TrimEnd
                                    Else
                                        striksn += GetValuefromID("Unit_Name", "Unit_Dtls", "Unit_Id=" & inv_ds.Tables("Inv_Othdtls").Rows(i)("i.Unit_Id").ToString)
                                    End If

                                ElseIf strtext = "Discnt" Then
                                    ' Both outer branches build the same text. Dis_Amt is appended
                                    ' as stored when Val gives 0, otherwise prefixed with "-". A
                                    ' new line and P_F_Charg follow unless P_F_Charg is the text
                                    ' "0". Dis_Amt "25" with P_F_Charg "10" gives "-25", a line
                                    ' break, then "10".
                                    If inv_ds.Tables("Inv_Othdtls").Rows(i)("Dis_Amt").ToString = "0" Then
                                        If inv_ds.Tables("Inv_Othdtls").Rows(i)("P_F_Charg").ToString = "0" Then

                                            If Val(inv_ds.Tables("Inv_Othdtls").Rows(i)("Dis_Amt").ToString) = 0 Then
                                                striksn += inv_ds.Tables("Inv_Othdtls").Rows(i)("Dis_Amt").ToString
                                            Else
                                                striksn += "-" + inv_ds.Tables("Inv_Othdtls").Rows(i)("Dis_Amt").ToString
                                            End If
                                        Else
                                            If Val(inv_ds.Tables("Inv_Othdtls").Rows(i)("Dis_Amt").ToString) = 0 Then
                                                striksn += inv_ds.Tables("Inv_Othdtls").Rows(i)("Dis_Amt").ToString
                                            Else
                                                striksn += "-" + inv_ds.Tables("Inv_Othdtls").Rows(i)("Dis_Amt").ToString
                                            End If
                                            striksn += vbNewLine + inv_ds.Tables("Inv_Othdtls").Rows(i)("P_F_Charg").ToString
                                        End If

                                    Else
                                        If inv_ds.Tables("Inv_Othdtls").Rows(i)("P_F_Charg").ToString = "0" Then
                                            If Val(inv_ds.Tables("Inv_Othdtls").Rows(i)("Dis_Amt").ToString) = 0 Then
                                                striksn += inv_ds.Tables("Inv_Othdtls").Rows(i)("Dis_Amt").ToString
                                            Else
                                                striksn += "-" + inv_ds.Tables("Inv_Othdtls").Rows(i)("Dis_Amt").ToString
                                            End If

                                        Else
                                            If Val(inv_ds.Tables("Inv_Othdtls").Rows(i)("Dis_Amt").ToString) = 0 Then
                                                striksn += inv_ds.Tables("Inv_Othdtls").Rows(i)("Dis_Amt").ToString
                                            Else
                                                striksn += "-" + inv_ds.Tables("Inv_Othdtls").Rows(i)("Dis_Amt").ToString
                                            End If
                                            striksn += vbNewLine + inv_ds.Tables("Inv_Othdtls").Rows(i)("P_F_Charg").ToString
                                        End If
                                    End If

                                ElseIf strtext = "Product_size" Then
                                    ' Sizes that are empty or "NA" are skipped, and size2 and
                                    ' size3 are only appended after a non-empty size1. Sizes 10,
                                    ' 20, NA give "10 X 20", while NA, 20, 30 give nothing.
                                    newPrdsze = ""
                                    If (inv_ds.Tables("Inv_Othdtls").Rows(i)("Product_size1").ToString = "" Or inv_ds.Tables("Inv_Othdtls").Rows(i)("Product_size1").ToString = "NA") Then
                                    Else
                                        newPrdsze = inv_ds.Tables("Inv_Othdtls").Rows(i)("Product_size1").ToString
                                    End If
                                    If (inv_ds.Tables("Inv_Othdtls").Rows(i)("Product_size2").ToString = "" Or inv_ds.Tables("Inv_Othdtls").Rows(i)("Product_size2").ToString = "NA") Then
                                    Else
                                        If newPrdsze = "" Then
                                        Else
                                            newPrdsze = newPrdsze + " X " + inv_ds.Tables("Inv_Othdtls").Rows(i)("Product_size2").ToString
                                        End If
                                    End If
                                    If (inv_ds.Tables("Inv_Othdtls").Rows(i)("Product_size3").ToString = "" Or inv_ds.Tables("Inv_Othdtls").Rows(i)("Product_size3").ToString = "NA") Then
                                    Else
                                        If newPrdsze = "" Then
                                        Else
                                            newPrdsze = newPrdsze + " X " + inv_ds.Tables("Inv_Othdtls").Rows(i)("Product_size3").ToString
                                        End If
                                    End If
                                    striksn += newPrdsze

                                Else
                                    ' Any other piece is a column name of the joined line row. A
                                    ' name the query did not return throws ArgumentException and
                                    ' ends the pass.
                                    If inv_ds.Tables("Inv_Othdtls").Rows(i)(strtext).ToString = "" Then
                                        striksn = striksn.TrimEnd
                                    Else
                                        striksn += inv_ds.Tables("Inv_Othdtls").Rows(i)(strtext).ToString
                                    End If

                                End If

                            End If
                        Next

                        ' Val reads only a leading number, so the composed text is formatted by
                        ' applyRuppeesformat as that number. Text that does not start with a
                        ' number formats as 0.
                        If file_ds.Tables("Rpt_Cont_Dtls").Rows(j)("ApplyFormat").ToString = "Yes" Then
                            striksn = applyRuppeesformat(Val(striksn))
                        End If

                        strFormula = striksn
                        striksn = ""
                        strtext = ""
                        strNames = strFields(0).ToString.Split("|")
                        For k = 0 To strNames.Length - 1
                            strtext = strNames(k)
                            If strtext = "" Then
                            Else
                                striksn += strtext
                            End If
                        Next
                        ' The name side, joined without its empty pieces, gives the DataTable
                        ' column to write.
                        drRPTDetailsRow(striksn) = strFormula
                        Array.Clear(strpipe, 0, strpipe.Length)
                        j = j + 1
                    End While
                    file_ds.Tables("Rpt_Cont_Dtls").Rows.Clear()

                    ' Every row gets the images: the strPath file as bkImage, img1 as ADImage3,
                    ' img2 as ADImage4 and Cmp_StripImg as picCompDetails. After the Add, img3
                    ' becomes ADImage and img4 becomes ADImage2.
                    drRPTDetailsRow("bkImage") = filedatas1
                    drRPTDetailsRow("ADImage3") = filedata2
                    drRPTDetailsRow("ADImage4") = filedata3
                    drRPTDetailsRow("picCompDetails") = userProfile

                    ' Rows other than the last are added here. A DataRow is a reference, so the
                    ' ADImage and ADImage2 values set after Add still land in the added row.
                    If i = w Then
                    Else
                        dtRPTInvoice.Rows.Add(drRPTDetailsRow)
                    End If

                    i = i + 1

                    drRPTDetailsRow("ADImage") = filedata4
                    drRPTDetailsRow("ADImage2") = filedata5

                End While

                inv_ds.Tables("Inv_Othdtls").Rows.Clear()
                ' Adds the held-back last row, which by now has all its columns.
                dtRPTInvoice.Rows.Add(drRPTDetailsRow)

                rpt.SetDataSource(dtRPTInvoice)

                ' Only the two Tally templates chosen in reportNm set strFormat, so only they
                ' receive the per-rate tax breakdown parameters.
                If strFormat = "Tally" Then
                    Dim s1 As String = ""
                    Dim s2 As String = ""
                    Dim s3 As String = ""
                    Dim s4 As String = ""
                    Dim s5 As String = ""
                    Dim s6 As String = ""
                    Dim s7 As String = ""
                    Dim otherSum1 As Double = 0
                    Dim otherSum2 As Double = 0
                    Dim otherSum3 As Double = 0
                    Dim otherSum9 As Double = 0

                    i = 0
                    ' Groups the note's lines by tax names and rates, giving one row per
                    ' combination with summed values. The ? binds the @CrdNo value already on
                    ' confile.
                    confile.CommandText = "Select Tax_Name1,Tax_Name2,Tax_Name3,Tax_Per1,Tax_Per2,Tax_Per3,sum(Ass_Value) as Ass_Value,sum(Tax_Amt1) as Tax_Amt,sum(Tax_Amt2) as Tax_Amt2,sum(Tax_Amt3) as Tax_Amt3 from CreditNote_Oth_Details where Crd_No=? group by Tax_Name1,Tax_Name2,Tax_Name3,Tax_Per1,Tax_Per2,Tax_Per3"
                    inv_det.SelectCommand = confile
                    inv_det.Fill(inv_ds, "Inv_GrpOthdtls")
                    While (i <= inv_ds.Tables("Inv_GrpOthdtls").Rows.Count - 1)

                        ' Each group appends one line to every column string, which keeps the
                        ' strings aligned row by row. Two groups with Tax_Per1 2.5 and 9 give s2
                        ' "2.5%" and "9%" on separate lines, each followed by a line break.
                        s1 = s1 & applyRuppeesformat(Val(inv_ds.Tables("Inv_GrpOthdtls").Rows(i)("Ass_Value").ToString)) & vbNewLine
                        s2 += Val(inv_ds.Tables("Inv_GrpOthdtls").Rows(i)("Tax_Per1").ToString) & "%" & vbNewLine
                        s3 = s3 & applyRuppeesformat(Val(inv_ds.Tables("Inv_GrpOthdtls").Rows(i)("Tax_Amt").ToString)) & vbNewLine
                        s4 += Val(inv_ds.Tables("Inv_GrpOthdtls").Rows(i)("Tax_Per2").ToString) & "%" & vbNewLine
                        s5 = s5 & applyRuppeesformat(Val(inv_ds.Tables("Inv_GrpOthdtls").Rows(i)("Tax_Amt2").ToString)) & vbNewLine
                        s6 += Val(inv_ds.Tables("Inv_GrpOthdtls").Rows(i)("Tax_Per3").ToString) & "%" & vbNewLine
                        s7 = s7 & applyRuppeesformat(Val(inv_ds.Tables("Inv_GrpOthdtls").Rows(i)("Tax_Amt3").ToString)) & vbNewLine

                        ' These are totals of the grouped values. They equal the sums of the line
                        ' values, since grouping only splits the same rows.
                        otherSum1 += Val(inv_ds.Tables("Inv_GrpOthdtls").Rows(i)("Ass_Value").ToString)
                        otherSum2 += Val(inv_ds.Tables("Inv_GrpOthdtls").Rows(i)("Tax_Amt").ToString)
                        otherSum3 += Val(inv_ds.Tables("Inv_GrpOthdtls").Rows(i)("Tax_Amt2").ToString)
                        otherSum9 += Val(inv_ds.Tables("Inv_GrpOthdtls").Rows(i)("Tax_Amt3").ToString)

                        i = i + 1

                    End While
                    inv_ds.Tables("Inv_GrpOthdtls").Rows.Clear()

                    rpt.SetParameterValue("paramTaxableBifer", s1)
                    rpt.SetParameterValue("paramBrfSGSTPer", s2)
                    rpt.SetParameterValue("paramBrfSGSTAmt", s3)
                    rpt.SetParameterValue("paramBrfCGSTPer", s4)
                    rpt.SetParameterValue("paramBrfCGSTAmt", s5)
                    rpt.SetParameterValue("paramBrfIGSTPer", s6)
                    rpt.SetParameterValue("paramBrfIGSTAmt", s7)
                    rpt.SetParameterValue("paramBrfTotal", applyRuppeesformat(otherSum1))
                    rpt.SetParameterValue("paramBrfSGSTTotal", applyRuppeesformat(otherSum2))
                    rpt.SetParameterValue("paramBrfCGSTTot", applyRuppeesformat(otherSum3))
                    rpt.SetParameterValue("paramBrfIGSTTot", applyRuppeesformat(otherSum9))

                End If

                Dim strCmpName1 As String = ""
                Dim strCmpAdd1 As String = ""
                Dim strCmpAdd2 As String = ""
                Dim strCmpAdd3 As String = ""
                Dim strCmpcity As String = ""
                Dim strCmptele As String = ""
                Dim strCmpBuLine As String = ""
                Dim strCmpMob As String = ""
                Dim strCmpState As String = ""
                Dim strCmpContact As String = ""
                Dim strCmpEmail As String = ""
                Dim strTerms As String = ""
                Dim strNote As String = ""
                i = 0
                ' Fetches the note's header joined with its customer; only row 0 is read.
                confile.CommandText = "Select * from CreditNote_Details_tb i, Customer_Details_tb c  where i.Customer_ID=c.Customer_ID and i.Crd_No=? "
                inv_det.SelectCommand = confile
                inv_det.Fill(inv_ds, "Invoice_dtls")

                ' All customer and header parameters are set only when that row exists.
                If i <= inv_ds.Tables("Invoice_dtls").Rows.Count - 1 Then
                    ' iInvId is kept for the export file name.
                    iInvId = inv_ds.Tables("Invoice_dtls").Rows(0)("Crd_Id").ToString
                    rpt.SetParameterValue("paramCustName", inv_ds.Tables("Invoice_dtls").Rows(0)("Customer_Name").ToString)

                    ' When Cust_AddOf is "rdBilling", strCmpAdd1 is built from the B columns,
                    ' Master_ID and Pincode. Any other value builds strCmpAdd2 from the S columns,
                    ' Master_ID2 and Pincode2. B1 "A", B2 "", B3 "B", city "C", Pincode "123" and
                    ' state "S" give "A, B,", a new line, then "C - 123, S.".
                    If inv_ds.Tables("Invoice_dtls").Rows(0)("Cust_AddOf").ToString = "rdBilling" Then

                        strCmpAdd1 = inv_ds.Tables("Invoice_dtls").Rows(0)("Customer_AddressB1").ToString
                        If strCmpAdd1 = "" Then
                        ElseIf Strings.Right(strCmpAdd1, 1) = "," Then
                        Else
                            strCmpAdd1 = strCmpAdd1 + ","
                        End If

                        If strCmpAdd1 = "" Then
                            strCmpAdd1 = inv_ds.Tables("Invoice_dtls").Rows(0)("Customer_AddressB2").ToString
                        ElseIf Not inv_ds.Tables("Invoice_dtls").Rows(0)("Customer_AddressB2").ToString = "" Then
                            strCmpAdd1 = strCmpAdd1 + " " + inv_ds.Tables("Invoice_dtls").Rows(0)("Customer_AddressB2").ToString
                        End If
                        If strCmpAdd1 = "" Then
                        ElseIf Strings.Right(strCmpAdd1, 1) = "," Then
                        Else
                            strCmpAdd1 = strCmpAdd1 + ","
                        End If

                        If strCmpAdd1 = "" Then
                            strCmpAdd1 = inv_ds.Tables("Invoice_dtls").Rows(0)("Customer_AddressB3").ToString
                        ElseIf Not inv_ds.Tables("Invoice_dtls").Rows(0)("Customer_AddressB3").ToString = "" Then
                            strCmpAdd1 = strCmpAdd1 + " " + inv_ds.Tables("Invoice_dtls").Rows(0)("Customer_AddressB3").ToString
                        End If
                        If strCmpAdd1 = "" Then
                        ElseIf Strings.Right(strCmpAdd1, 1) = "," Then
                        Else
                            strCmpAdd1 = strCmpAdd1 + ","
                        End If
                        If strCmpAdd1 = "" Then
                        ElseIf Strings.Right(strCmpAdd1, 1) = "," Then
                            strCmpAdd1 = strCmpAdd1 + vbNewLine
                        Else
                            strCmpAdd1 = strCmpAdd1 + "," + vbNewLine
                        End If
                        ' Master_ID empty or "0" means there is no city record. Otherwise the
                        ' Master_City_info row supplies the state, kept in strCmpMob here, and the
                        ' city. With no matching row, Rows(0) throws and the pass ends.
                        If inv_ds.Tables("Invoice_dtls").Rows(0)("Master_ID").ToString = "" Or inv_ds.Tables("Invoice_dtls").Rows(0)("Master_ID").ToString = "0" Then

                        Else
                            file.CommandText = "Select * from Master_City_info where Master_ID=" & inv_ds.Tables("Invoice_dtls").Rows(0)("Master_ID").ToString
                            file_det.SelectCommand = file
                            file_det.Fill(file_ds, "MasterCity")
                            strCmpMob = file_ds.Tables("MasterCity").Rows(0)("Master_State").ToString
                            strCmpcity = file_ds.Tables("MasterCity").Rows(0)("Master_City").ToString
                            file_ds.Tables("MasterCity").Rows.Clear()
                        End If
                        If strCmpcity = "" Then
                        Else
                            strCmpAdd1 += "" + strCmpcity
                        End If
                        If inv_ds.Tables("Invoice_dtls").Rows(0)("Pincode").ToString = "" Then
                        ElseIf Strings.Right(strCmpAdd1, 1) = "," Then
                            strCmpAdd1 += "-" + inv_ds.Tables("Invoice_dtls").Rows(0)("Pincode").ToString + ","
                        Else
                            strCmpAdd1 += " - " + inv_ds.Tables("Invoice_dtls").Rows(0)("Pincode").ToString + ","
                        End If
                        If strCmpMob = "" Then
                        ElseIf Strings.Right(strCmpAdd1, 1) = "," Then
                            strCmpAdd1 += " " + strCmpMob + "."
                        Else
                            strCmpAdd1 += "," + strCmpMob + "."
                        End If
                    Else
                        strCmpAdd2 = inv_ds.Tables("Invoice_dtls").Rows(0)("Customer_AddressS1").ToString

                        If strCmpAdd2 = "" Then
                        ElseIf Strings.Right(strCmpAdd2, 1) = "," Then
                        Else
                            strCmpAdd2 = strCmpAdd2 + ","
                        End If

                        If strCmpAdd2 = "" Then
                            strCmpAdd2 = inv_ds.Tables("Invoice_dtls").Rows(0)("Customer_AddressS2").ToString
                        ElseIf Not inv_ds.Tables("Invoice_dtls").Rows(0)("Customer_AddressS2").ToString = "" Then
                            strCmpAdd2 = strCmpAdd2 + " " + inv_ds.Tables("Invoice_dtls").Rows(0)("Customer_AddressS2").ToString
                        End If
                        If strCmpAdd2 = "" Then
                        ElseIf Strings.Right(strCmpAdd2, 1) = "," Then
                        Else
                            strCmpAdd2 = strCmpAdd2 + ","
                        End If

                        If strCmpAdd2 = "" Then
                            strCmpAdd2 = inv_ds.Tables("Invoice_dtls").Rows(0)("Customer_AddressS3").ToString
                        ElseIf Not inv_ds.Tables("Invoice_dtls").Rows(0)("Customer_AddressS3").ToString = "" Then
                            strCmpAdd2 = strCmpAdd2 + " " + inv_ds.Tables("Invoice_dtls").Rows(0)("Customer_AddressS3").ToString
                        End If
                        If strCmpAdd2 = "" Then
                        ElseIf Strings.Right(strCmpAdd2, 1) = "," Then
                        Else
                            strCmpAdd2 = strCmpAdd2 + ","
                        End If
                        If strCmpAdd2 = "" Then
                        ElseIf Strings.Right(strCmpAdd2, 1) = "," Then
                            strCmpAdd2 = strCmpAdd2 + vbNewLine
                        Else
                            strCmpAdd2 = strCmpAdd2 + "," + vbNewLine
                        End If
                        ' The shipping side reads Master_ID2 in the same way, keeping the state in
                        ' strCmpState and the city in strCmpBuLine.
                        If inv_ds.Tables("Invoice_dtls").Rows(0)("Master_ID2").ToString = "" Or inv_ds.Tables("Invoice_dtls").Rows(0)("Master_ID2").ToString = "0" Then

                        Else
                            file.CommandText = "Select * from Master_City_info where Master_ID=" & inv_ds.Tables("Invoice_dtls").Rows(0)("Master_ID2").ToString
                            file_det.SelectCommand = file
                            file_det.Fill(file_ds, "MasterCity")
                            strCmpState = file_ds.Tables("MasterCity").Rows(0)("Master_State").ToString
                            strCmpBuLine = file_ds.Tables("MasterCity").Rows(0)("Master_City").ToString
                            file_ds.Tables("MasterCity").Rows.Clear()
                        End If
                        If strCmpBuLine = "" Then
                        Else
                            strCmpAdd2 += "" + strCmpBuLine
                        End If

                        If inv_ds.Tables("Invoice_dtls").Rows(0)("Pincode2").ToString = "" Then
                        ElseIf Strings.Right(strCmpAdd2, 1) = "," Then
                            strCmpAdd2 += "-" + inv_ds.Tables("Invoice_dtls").Rows(0)("Pincode2").ToString + ","
                        Else
                            strCmpAdd2 += " - " + inv_ds.Tables("Invoice_dtls").Rows(0)("Pincode2").ToString + ","
                        End If

                        If strCmpState = "" Then
                        ElseIf Strings.Right(strCmpAdd2, 1) = "," Then
                            strCmpAdd2 = strCmpAdd2 & " " & strCmpState & "."
                        Else
                            strCmpAdd2 = strCmpAdd2 & "," & strCmpState & "."
                        End If
                    End If
                    ' Customer_Tele1, Customer_Tele2 and Customer_Mob1 are joined with "/ ". Tele1
                    ' "111", Tele2 "" and Mob1 "999" give "Cont. : 111/ 999". Tele1 alone gives
                    ' "Cont. : 111/", and none gives an empty string.
                    strCmpContact = inv_ds.Tables("Invoice_dtls").Rows(0)("Customer_Tele1").ToString
                    If strCmpContact = "" Then
                    ElseIf Strings.Right(strCmpContact, 1) = "/" Then
                    Else
                        strCmpContact += "/"
                    End If
                    If strCmpContact = "" Then
                        strCmpContact = inv_ds.Tables("Invoice_dtls").Rows(0)("Customer_Tele2").ToString
                    ElseIf Not inv_ds.Tables("Invoice_dtls").Rows(0)("Customer_Tele2").ToString = "" Then
                        strCmpContact = strCmpContact + " " + inv_ds.Tables("Invoice_dtls").Rows(0)("Customer_Tele2").ToString
                    End If
                    If strCmpContact = "" Then
                    ElseIf Strings.Right(strCmpContact, 1) = "/" Then
                    Else
                        strCmpContact += "/"
                    End If
                    If strCmpContact = "" Then
                        strCmpContact = inv_ds.Tables("Invoice_dtls").Rows(0)("Customer_Mob1").ToString
                    ElseIf Not inv_ds.Tables("Invoice_dtls").Rows(0)("Customer_Mob1").ToString = "" Then
                        strCmpContact = strCmpContact + " " + inv_ds.Tables("Invoice_dtls").Rows(0)("Customer_Mob1").ToString
                    End If
                    If strCmpContact = "" Then
                    Else
                        strCmpContact = "Cont. : " + strCmpContact
                    End If

                    ' The contact line is appended to both addresses, so the unused one still
                    ' carries a new line and the contact.
                    strCmpAdd1 = strCmpAdd1 & vbNewLine & strCmpContact
                    strCmpAdd2 = strCmpAdd2 & vbNewLine & strCmpContact
                    Dim str1 As String = ""
                    Dim bln As Boolean = False
                    ' Customer_GSTApplicable is assigned directly to a Boolean, so a null in that
                    ' column throws. When it is False, the stored number is shown as is; when
                    ' True, "NA" prints as Unregistered.
                    bln = inv_ds.Tables("Invoice_dtls").Rows(0)("Customer_GSTApplicable")
                    If Not bln Then
                        str1 = "GST No.: " + inv_ds.Tables("Invoice_dtls").Rows(0)("Customer_GST_NO").ToString
                    ElseIf inv_ds.Tables("Invoice_dtls").Rows(0)("Customer_GST_NO").ToString = "NA" Then
                        str1 = "GST No.: Unregistered"
                    Else
                        str1 = "GST No.: " + inv_ds.Tables("Invoice_dtls").Rows(0)("Customer_GST_NO").ToString
                    End If
                    strNote = inv_ds.Tables("Invoice_dtls").Rows(0)("Crd_Note").ToString


                    rpt.SetParameterValue("paramCustVat", str1)
                    rpt.SetParameterValue("paramCustAdd", strCmpAdd1)
                    rpt.SetParameterValue("paramCustAdd2", strCmpAdd2)

                    Dim strNo As String = inv_ds.Tables("Invoice_dtls").Rows(0)("Crd_No").ToString
                    ' With strCrdPreYN "False", the stored prefix is replaced by strCrdPreFix:
                    ' "CN-0012" becomes strCrdPreFix followed by " 0012". The number must contain
                    ' "-", or split51(1) throws.
                    If strCrdPreYN = "False" Then
                        Dim split51 As String()
                        split51 = strNo.Split("-")
                        strNo = strCrdPreFix & " " & split51(1)
                        Array.Clear(split51, 0, split51.Length)
                    End If
                    rpt.SetParameterValue("paramInvNo", strNo)
                    Dim strChlDT1 As String = inv_ds.Tables("Invoice_dtls").Rows(0)("Inv_No").ToString

                    If strChlDT1 = "" Then
                    Else


                        ' The linked invoice number gets the same prefix swap, using strInvPreYN
                        ' and strInvPreFix. An empty Inv_No stays empty.
                        If strInvPreYN = "False" Then
                            Dim split51 As String()
                            split51 = strChlDT1.Split("-")
                            strChlDT1 = strInvPreFix & " " & split51(1)
                            Array.Clear(split51, 0, split51.Length)
                        End If

                    End If


                    ' The line totals are formatted to two decimals, so 350.5 becomes "350.50".
                    rpt.SetParameterValue("paramTaxableTotal", Format(taxable_amt_total, "#0.00"))
                    rpt.SetParameterValue("paramGSTTotal", Format(CGST_amt_total, "#0.00"))
                    rpt.SetParameterValue("paramSGSTTotal", Format(SGST_amt_total, "#0.00"))
                    rpt.SetParameterValue("paramIGSTTotal", Format(IGST_amt_total, "#0.00"))
                    rpt.SetParameterValue("paramInvTot", Format(Inv_amt_total, "#0.00"))
                    rpt.SetParameterValue("paramRoundOff", Format(Val(inv_ds.Tables("Invoice_dtls").Rows(0)("Round_Off").ToString), "#0.00"))
                    rpt.SetParameterValue("paramInvDate", Format(inv_ds.Tables("Invoice_dtls").Rows(0)("Crd_Date"), "dd/MM/yyyy"))
                    rpt.SetParameterValue("paramDisThro", inv_ds.Tables("Invoice_dtls").Rows(0)("Dispatch_through").ToString)
                    rpt.SetParameterValue("paramChlNo", strChlDT1)
                    rpt.SetParameterValue("paramChlDt", Format(inv_ds.Tables("Invoice_dtls").Rows(0)("Inv_Dt"), "dd/MM/yyyy"))
                    rpt.SetParameterValue("paramOrdNo", inv_ds.Tables("Invoice_dtls").Rows(0)("Order_No").ToString)
                    rpt.SetParameterValue("paramOrDt", Format(inv_ds.Tables("Invoice_dtls").Rows(0)("Ord_Dt"), "dd/MM/yyyy"))
                    rpt.SetParameterValue("paramLRNo", inv_ds.Tables("Invoice_dtls").Rows(0)("LR_No").ToString)
                    rpt.SetParameterValue("paramLRDt", Format(inv_ds.Tables("Invoice_dtls").Rows(0)("LR_Dt"), "dd/MM/yyyy"))
                    rpt.SetParameterValue("paramGrandTot", inv_ds.Tables("Invoice_dtls").Rows(0)("Grd_Amt").ToString)
                    rpt.SetParameterValue("paramAmtInWords", AmtInWord(Val(inv_ds.Tables("Invoice_dtls").Rows(0)("Grd_Amt").ToString)))

                    ' The other charge's name goes into the txtOthTxt text object and its amount
                    ' into a parameter.
                    CType(rpt.ReportDefinition.ReportObjects("txtOthTxt"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = inv_ds.Tables("Invoice_dtls").Rows(0)("Other_ChrNm").ToString
                    rpt.SetParameterValue("paramOthTxt", inv_ds.Tables("Invoice_dtls").Rows(0)("Other_Amt").ToString)

                    rpt.SetParameterValue("paramCustom", inv_ds.Tables("Invoice_dtls").Rows(0)("Crd_Cust1").ToString)
                    rpt.SetParameterValue("paramCustom2", inv_ds.Tables("Invoice_dtls").Rows(0)("Crd_Cust2").ToString)
                    rpt.SetParameterValue("paramCustom3", inv_ds.Tables("Invoice_dtls").Rows(0)("Crd_Cust3").ToString)
                    rpt.SetParameterValue("paramCustom4", inv_ds.Tables("Invoice_dtls").Rows(0)("Crd_Cust4").ToString)

                End If

                inv_ds.Tables("Invoice_dtls").Rows.Clear()
                Dim strCmpGSTn As String = strCmpGST
                If strCmpGSTn = "" Then
                Else
                    strCmpGSTn = "GST No. " + strCmpGSTn
                End If

                Dim strInvPrint1 As String = ""
                Dim strInvStripImgYN1 As String = ""
                strInvPrint1 = strInvPrint
                strInvStripImgYN1 = strInvStripImgYN
                ' strInvPrint "blank" with strInvStripImgYN "False" shows the page header and
                ' hides the company image section. "blank" with any other strip value shows the
                ' image instead, and any other print mode hides both. These read strInvPrint and
                ' strInvStripImgYN, not the strOrd values that reportNm sets.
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

                ' The header and footer ADImage sections are suppressed in every mode.
                rpt.secHeaderADImage.SectionFormat.EnableSuppress = True
                rpt.secFooterADImage.SectionFormat.EnableSuppress = True

                rpt.SetParameterValue("paramInvHeader", strCrdHead)
                rpt.SetParameterValue("paramVatLaw", strCond1)
                rpt.SetParameterValue("paramSign", strCrdSignDtls)
                rpt.SetParameterValue("paramVat", strCmpGSTn)
                rpt.SetParameterValue("paramTerms", strCrdTrms)
                rpt.SetParameterValue("paramCMPName", strCmpName)
                rpt.SetParameterValue("paramCmpNameSign", strCmpName)
                rpt.SetParameterValue("paramAdd", strCmpAdd)
                ' The name is qualified with mdlConnect because the local strCmpAdd2 declared
                ' above hides the module's field of the same name.
                rpt.SetParameterValue("paramAdd2", mdlConnect.strCmpAdd2)
                rpt.SetParameterValue("paramGodNM", strGod)
                rpt.SetParameterValue("paramBuLin", strBusiLn)
                rpt.SetParameterValue("paramNote", strNote)
                rpt.SetParameterValue("paramWeb", strWebsite)
                rpt.SetParameterValue("paramEmail", strEmail1)

                Dim strContact As String = ""

                strContact = strTele1
                ' The company contact is strTele1 and strMob1 joined with " / ", or whichever of
                ' the two is set.
                If strTele1 = "" Then
                    strContact = strMob1
                ElseIf Not strMob1 = "" Then
                    strContact = strTele1 & " / " & strMob1
                End If
                rpt.SetParameterValue("paramContact", strContact)

                ' This second formula pass handles fields whose names do not start with Label. It
                ' must run after every SetParameterValue above, because its pieces read those
                ' parameters' current values. It filters on strCrdRepID, where the Label pass used
                ' strRptId, the RepID that reportNm read for strCrdRepID.
                file.CommandText = "Select ApplyFormat,Align_Formula  from Report_Concat_Details_tb where Align_FieldObjNm NOT like 'Label%' and RepID=" & strCrdRepID
                file_det.SelectCommand = file
                file_det.Fill(file_ds, "Rpt_Cont_Dtls")
                j = 0
                While (j <= file_ds.Tables("Rpt_Cont_Dtls").Rows.Count - 1)
                    Dim AlignFields As String
                    Dim strFields() As String
                    Dim strpipe() As String
                    Dim strNames() As String
                    Dim strtilt() As String
                    Dim strtext As String
                    Dim striksn As String
                    Dim strFormula As String
                    AlignFields = file_ds.Tables("Rpt_Cont_Dtls").Rows(j)("Align_Formula")

                    strFields = AlignFields.Split("=")
                    strtext = ""
                    strpipe = Nothing
                    strtilt = Nothing
                    striksn = ""
                    strpipe = strFields(1).ToString.Split("|")
                    For k = 0 To strpipe.Length - 1
                        strtext = strpipe(k)

                        If strtext = "" Then
                        ElseIf strtext = "NewLine" Then
                            striksn += vbNewLine
                        ElseIf strtext = "Space" Then
                            striksn += " "
                        ElseIf strtext = "Tab" Then
                            striksn += vbTab
                        ElseIf strtext = "X" Then
                            striksn += "X"
                        ElseIf strtext = "-" Then
                            striksn += "-"
                        ElseIf strtext.StartsWith("~") Then
                            strtilt = strtext.Split("~")
                            striksn += strtilt(1)
                        Else
                            ' A piece is first read as a parameter name, taking its first current
                            ' value. If no such parameter exists, the lookup throws and the piece
                            ' is read as a text object's text instead. If neither exists, the
                            ' second exception ends the pass.
                            Try
                                Dim para As ParameterFieldDefinition
                                para = rpt.DataDefinition.ParameterFields.Item(strtext)
                                For Each discreteVal As ParameterDiscreteValue In para.CurrentValues
                                    If discreteVal.Value.ToString = "" Then
                                        striksn = striksn.TrimEnd
                                    Else
                                        striksn &= discreteVal.Value
                                    End If
                                    Exit For
                                Next
                            Catch ex As Exception
                                striksn += CType(rpt.ReportDefinition.ReportObjects(strtext), CrystalDecisions.CrystalReports.Engine.TextObject).Text
                            End Try
                        End If
                    Next

                    If file_ds.Tables("Rpt_Cont_Dtls").Rows(j)("ApplyFormat").ToString = "Yes" Then
                        striksn = applyRuppeesformat(Val(striksn))
                    End If

                    strFormula = striksn
                    striksn = ""
                    strtext = ""
                    strNames = strFields(0).ToString.Split("|")
                    For k = 0 To strNames.Length - 1
                        strtext = strNames(k)
                        If strtext = "" Then
                        Else
                            striksn += strtext
                        End If
                    Next
                    ' The target is likewise tried as a parameter first, then as a text object.
                    Try
                        rpt.SetParameterValue(striksn, strFormula)
                    Catch ex As Exception
                        CType(rpt.ReportDefinition.ReportObjects(striksn), CrystalDecisions.CrystalReports.Engine.TextObject).Text = strFormula
                    End Try
                    Array.Clear(strpipe, 0, strpipe.Length)
                    j = j + 1
                End While
                file_ds.Tables("Rpt_Cont_Dtls").Rows.Clear()

                ' Multiplying by 1440 converts inches to twips, the unit of PageMargins, so a
                ' stored 0.5 becomes 720. Margins are applied only in the "print" mode.
                If strInvPrint1 = "print" Then
                    Dim marg As PageMargins
                    marg.bottomMargin = Val(strBtmMarg) * 1440
                    marg.topMargin = Val(strTopMarg) * 1440
                    marg.leftMargin = Val(strLftMarg) * 1440
                    marg.rightMargin = Val(strRhtMarg) * 1440
                    rpt.PrintOptions.ApplyPageMargins(marg)
                End If

                ' strExport "Y" writes a PDF to My Documents and skips preview and printing. The
                ' file name is "Invoice-[Export-", then iInvId and today's date as ddMMyyyy, then
                ' "].pdf". Export errors are shown and the pass goes on.
                If strExport = "Y" Then
                    Try


                        CType(rpt.ReportDefinition.ReportObjects("txt_Copy"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = strCrdCopyText1
                        Dim diskDestination As New CrystalDecisions.Shared.DiskFileDestinationOptions
                        Dim pdfRtfWordformat As New CrystalDecisions.Shared.PdfRtfWordFormatOptions
                        diskDestination.DiskFileName = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Invoice-[Export-" & iInvId & Format(Date.Today, "ddMMyyyy") & "].pdf")

                        Dim CrExportOptions As ExportOptions
                        CrExportOptions = rpt.ExportOptions
                        With CrExportOptions
                            .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                            .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                            .DestinationOptions = diskDestination
                        End With
                        rpt.Export()
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                Else

                    ' strPrintDefault True is the preview path: the copy caption is set and the
                    ' viewer shows rpt. A "dual" layout shows the first and second copy captions
                    ' at once.
                    If strPrintDefault = True Then

                        If strRptType = "dual" Then
                            CType(rpt.ReportDefinition.ReportObjects("txt_Copy"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = strCrdCopyText1
                            CType(rpt.ReportDefinition.ReportObjects("txt_Copy1"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = strCrdCopyText2
                        Else
                            ' Single layouts show strPrintCopy, which is the caption of the
                            ' current copy pass or strCopy1 by default.
                            CType(rpt.ReportDefinition.ReportObjects("txt_Copy"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = strPrintCopy
                        End If
                        CrystalReportViewer2.ReportSource = rpt
                    Else
                        Dim i1 As Integer
                        ' The page count is taken first and used as the last page to print, so
                        ' each print sends the whole report.
                        i1 = rpt.FormatEngine.GetLastPageNumber(New ReportPageRequestContext())
                        ' For PrintFire with "2#Original,Duplicate", pass 0 prints with
                        ' strCrdCopyText1 and continues, and pass 1 prints with strCrdCopyText2.
                        ' Pass 2 rebuilds, finds n = 2 = Val(evr(0)) and leaves the loop. Each
                        ' pass rebuilds the images, rows and parameters before printing.
                        If strPrintButtonInvLst = "PrintFire" Then
                            CType(rpt.ReportDefinition.ReportObjects("txt_Copy"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = strPrintCopy
                            If n = Val(evr(0)) Then
                                Exit Do
                            End If
                            rpt.PrintOptions.PrinterName = NamePR
                            ' Prints one copy, collated, from page 0 to i1, to the printer chosen
                            ' before the loop.
                            rpt.PrintToPrinter(1, True, 0, i1)
                            n = n + 1
                            Continue Do
                        End If

                        If strRptType = "dual" Then
                            CType(rpt.ReportDefinition.ReportObjects("txt_Copy"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = strCrdCopyText1
                            CType(rpt.ReportDefinition.ReportObjects("txt_Copy1"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = strCrdCopyText2
                        Else
                            CType(rpt.ReportDefinition.ReportObjects("txt_Copy"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = strPrintCopy
                        End If
                        ' Outside PrintFire the printer is chosen here, after the build, and
                        ' Cancel skips printing.
                        If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                            NamePR = PrintDialog1.PrinterSettings.PrinterName
                            rpt.PrintOptions.PrinterName = NamePR
                            rpt.PrintToPrinter(1, True, 0, i1)
                            Dim Cryviewer As New cryChallanDualLLBI

                        End If

                    End If
                End If
                ' getTotalPageDetails moves the viewer to the last page and back to read the
                ' count. One page disables all four navigation buttons; more pages enable only
                ' Next and Last, matching page 1.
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
                MsgBox(ex.Message)
            End Try
            ' Any pass that does not reach Continue Do ends here, so only PrintFire copies repeat
            ' the loop.
            Exit Do
        Loop
        ' Hides the credit list's loading picture once building, preview or printing is done, as
        ' the cancelled-printer path also does.
        frmCreditList.picLoading.Visible = False
    End Sub

End Class
