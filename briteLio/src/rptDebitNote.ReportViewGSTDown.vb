' Builds a debit note in the Crystal report rpt and then exports, previews or prints it. Each pass
' loads six images and turns every detail row of the note into a row of a DataTable, whose Label
' columns are filled by formula rows from Report_Concat_Details_tb, and binds that table to rpt.
' It then sets caption text from two alignment-setting tables, supplier and totals parameters from
' the note header, and company parameters from shared fields. A second set of formulas can read
' those parameters, so it must run after them. The Do loop makes one pass, except on the PrintFire
' path, which rebuilds the whole report once for each requested copy.
Imports System.IO
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class rptDebitNote
  Inherits System.Windows.Forms.Form

  Friend Sub reportViewGSTDown()
    Dim strPrtName As String = ""
    Dim strArrPrts() As String
    Dim strArrKPY() As String
    ' The copy list has the form count, then '#', then copy names joined by ','. For example
    ' "2#Original,Duplicate" means two copies, captioned Original and Duplicate.
    Dim strPrtListNm As String = frmCopyPrint.strClsValue.ToString
    Dim dt As DataTable
    Dim fs As FileStream
    Dim br As BinaryReader
    Dim fs1 As FileStream
    Dim br1 As BinaryReader
    Dim fs2 As FileStream
    Dim br2 As BinaryReader
    Dim fs3 As FileStream
    Dim br3 As BinaryReader
    Dim fs4 As FileStream
    Dim br4 As BinaryReader
    Dim fs5 As FileStream
    Dim dsfive As BinaryReader
    Dim n As Integer
    Dim intI As Integer
    Dim intJ As Integer
    Dim intK As Integer
    Dim setImgCom As Byte()
    Dim img1 As Byte()
    Dim img2 As Byte()
    Dim img3 As Byte()
    Dim img4 As Byte()
    Dim imgFive As Byte()
    Dim cmd As OleDbCommand
    Dim OleDA As OleDbDataAdapter
    Dim OleDS As DataSet
    Dim cmd1 As OleDbCommand
    Dim oleDA1 As OleDbDataAdapter
    Dim OleDS1 As DataSet
    Dim strHsn As String
    Dim strSizeNm As String
    Dim dr As DataRow
    Dim intLstRowIndx As Integer
    Dim strCustNM As String
    Dim strAddr As String
    Dim strPercellNo As String
    Dim strOfcno As String
    Dim strSts As String
    Dim strCity As String
    Dim strEmail As String
    Dim strCustVat As String
    Dim strVatNo As String
    Dim strTrmCndn As String
    Dim strVatLw As String
    Dim strSignn As String
    Dim strInvNo As String
    Dim strOrdNo As String
    Dim strArrDbtPre() As String
    Dim intInvId As Integer
    Dim objReportDefD As TextObject
    Dim objReportDefF As TextObject
    Dim objReportDef As TextObject
    Dim objReportDefGrd As TextObject
    Dim strCellPhno As String
    Dim strOnlyPrice As String
    Dim strCrcyType As String
    Dim strVatNoCheck As Boolean
    Dim strAddAddres1 As String
    Dim strAddAddres2 As String
    Dim strPrintCmp As String
    Dim strStripImg As String
    Dim strGstNo As String
    Dim margindetails As CrystalDecisions.Shared.PageMargins
    Dim objReportClass As TextObject
    Dim objReportDefLBT As TextObject
    Dim objReportDefTax As TextObject
    Dim ExportOptions As CrystalDecisions.Shared.ExportOptions
    Dim diskOpts As CrystalDecisions.Shared.DiskFileDestinationOptions
    Dim formatOpts As CrystalDecisions.Shared.PdfRtfWordFormatOptions
    Dim objReportDefgrand As TextObject
    Dim objReportDefgrand1 As TextObject
    Dim PageNo As Integer

    If strPrtListNm = "" Then
    Else
      ' Chr(35) is '#': piece 0 holds the copy count and piece 1 the comma-separated names, split
      ' by Chr(44) on the next line. A list with no '#' has no piece 1, and the next line then
      ' raises an exception.
      strArrKPY = strPrtListNm.Split(Chr(35))
      strArrPrts = CType(strArrKPY(1), String).Split(Chr(44))
    End If

    n = 0
    ' On the PrintFire path the printer is chosen once, before the loop, and every copy goes to
    ' that printer. Cancelling the dialog hides the loading indicator and leaves before anything
    ' is built.
    If strPrintButtonInvLst = "PrintFire" Then
      If PrintDialog1.ShowDialog() = DialogResult.OK Then
        strPrtName = PrintDialog1.PrinterSettings.PrinterName
      Else
        frmDebitNoteList.picLoading.Visible = False
        Exit Sub
      End If
    End If

    ' Runs once, before the copy loop; later passes do not call it again.
    reportNm()

    ' Makes a single pass, because Exit Do closes it at the bottom. Only the PrintFire branch uses
    ' Continue Do to start another pass with n advanced by one.
    Do
      If strPrtListNm = "" Then
      Else
        ' Caption n is chosen only while n is below the copy count. On the final pass, where n
        ' equals the count, strPrintCopy keeps its last value. A copy name other than the three
        ' listed also leaves the caption unchanged.
        If n <= Val(strArrKPY(0)) - 1 Then
          If strArrPrts(n) = "Original" Then
            strPrintCopy = strInvCopyText1
          ElseIf strArrPrts(n) = "Duplicate" Then
            strPrintCopy = strInvCopyText2
          ElseIf strArrPrts(n) = "Triplicate" Then
            strPrintCopy = strInvCopyText3
          End If
        End If
      End If

      ' The table is rebuilt on every pass: 29 text columns and six byte-array image columns.
      ' rpt.SetDataSource binds the report to these columns by name, and the formula targets at
      ' dr(strHeader) must match one of them.
      dt = New DataTable("Invoice")
      dt.Columns.Add("Label1", Type.GetType("System.String"))
      dt.Columns.Add("Label2", Type.GetType("System.String"))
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
      dt.Columns.Add("Label14", Type.GetType("System.String"))
      dt.Columns.Add("Label15", Type.GetType("System.String"))
      dt.Columns.Add("Label16", Type.GetType("System.String"))
      dt.Columns.Add("Label17", Type.GetType("System.String"))
      dt.Columns.Add("Label18", Type.GetType("System.String"))
      dt.Columns.Add("Label19", Type.GetType("System.String"))
      dt.Columns.Add("Label20", Type.GetType("System.String"))
      dt.Columns.Add("Label21", Type.GetType("System.String"))
      dt.Columns.Add("Label22", Type.GetType("System.String"))
      dt.Columns.Add("Label23", Type.GetType("System.String"))
      dt.Columns.Add("Label24", Type.GetType("System.String"))
      dt.Columns.Add("Label25", Type.GetType("System.String"))
      dt.Columns.Add("Label26", Type.GetType("System.String"))
      dt.Columns.Add("Label27", Type.GetType("System.String"))
      dt.Columns.Add("Label28", Type.GetType("System.String"))
      dt.Columns.Add("Label29", Type.GetType("System.String"))
      dt.Columns.Add("ADImage", Type.GetType("System.Byte[]"))
      dt.Columns.Add("ADImage2", Type.GetType("System.Byte[]"))
      dt.Columns.Add("ADImage3", Type.GetType("System.Byte[]"))
      dt.Columns.Add("ADImage4", Type.GetType("System.Byte[]"))
      dt.Columns.Add("bkImage", Type.GetType("System.Byte[]"))
      dt.Columns.Add("picCompDetails", Type.GetType("System.Byte[]"))

      ' Each image file is opened read-only with FileShare.ReadWrite, so a file already open
      ' elsewhere can still be read. If the named file can't be opened, NoPics.png from the same
      ' folder is used in its place.
      Try
        fs5 = New FileStream(Application.StartupPath & "\plugins\InventImage\" & strPath, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
      Catch ex As Exception
        fs5 = New FileStream(Application.StartupPath & "\plugins\InventImage\NoPics.png", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
      End Try
      dsfive = New BinaryReader(fs5)
      setImgCom = New Byte(fs5.Length + 1) {}
      ' ReadBytes returns an array sized to the bytes actually read, so this result replaces the
      ' array allocated on the line above.
      setImgCom = dsfive.ReadBytes(Convert.ToInt32(fs5.Length))
      dsfive.Close()

      Try
        fs = New FileStream(Application.StartupPath & "\plugins\InventImage\" & strAdv1, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
      Catch ex As Exception
        fs = New FileStream(Application.StartupPath & "\plugins\InventImage\NoPics.png", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
      End Try
      br = New BinaryReader(fs)
      ' This image ends up in ADImage3. strAdv2 goes to ADImage4, strAdv3 to ADImage, strAdv4 to
      ' ADImage2, strStripImag to picCompDetails, and strPath to bkImage.
      img1 = New Byte(fs.Length + 1) {}
      img1 = br.ReadBytes(Convert.ToInt32(fs.Length))
      br.Close()

      Try
        fs1 = New FileStream(Application.StartupPath & "\plugins\InventImage\" & strAdv2, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
      Catch ex As Exception
        fs1 = New FileStream(Application.StartupPath & "\plugins\InventImage\NoPics.png", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
      End Try
      br1 = New BinaryReader(fs1)
      img2 = New Byte(fs1.Length + 1) {}
      img2 = br1.ReadBytes(Convert.ToInt32(fs1.Length))
      br1.Close()

      Try
        fs2 = New FileStream(Application.StartupPath & "\plugins\InventImage\" & strAdv3, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
      Catch ex As Exception
        fs2 = New FileStream(Application.StartupPath & "\plugins\InventImage\NoPics.png", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
      End Try

      br2 = New BinaryReader(fs2)
      img3 = New Byte(fs2.Length + 1) {}
      img3 = br2.ReadBytes(Convert.ToInt32(fs2.Length))
      br2.Close()

      Try
        fs3 = New FileStream(Application.StartupPath & "\plugins\InventImage\" & strAdv4, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
      Catch ex As Exception
        fs3 = New FileStream(Application.StartupPath & "\plugins\InventImage\NoPics.png", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
      End Try

      br3 = New BinaryReader(fs3)
      img4 = New Byte(fs3.Length + 1) {}
      img4 = br3.ReadBytes(Convert.ToInt32(fs3.Length))
      br3.Close()

      Try
        fs4 = New FileStream(Application.StartupPath & "\plugins\InventImage\" & strStripImag, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
      Catch ex As Exception
        fs4 = New FileStream(Application.StartupPath & "\plugins\InventImage\NoPics.png", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
      End Try
      br4 = New BinaryReader(fs4)
      imgFive = New Byte(fs4.Length + 1) {}
      imgFive = br4.ReadBytes(Convert.ToInt32(fs4.Length))
      br4.Close()

      strSizeNm = ""
      strHsn = ""
      cmd = New OleDbCommand
      OleDA = New OleDbDataAdapter
      OleDS = New DataSet

      cmd1 = New OleDbCommand
      oleDA1 = New OleDbDataAdapter
      OleDS1 = New DataSet
      intI = 0
      intK = 0
      intJ = 0
      ' A single handler covers all database and report work below. Any failure shows its message
      ' and falls through to Exit Do, so on the PrintFire path the remaining copies are not
      ' printed.
      Try
        cmd.Connection = con
        cmd1.Connection = con
        ' Detail lines are joined with their product and ordered by Dbt_Oth_ID, so report rows
        ' follow entry order. Duplicate column names from the join are read later by their
        ' alias-qualified names, such as "p.Prod_Id" and "i.Unit_Id".
        cmd.CommandText = "Select * from DebitNote_Oth_Details i, Product_Details_tb p where i.Prod_Id=p.Prod_Id and i.Dbt_No=? Order by Dbt_Oth_ID asc"
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@DbtNo", strDbtNo)
        OleDA.SelectCommand = cmd
        OleDA.Fill(OleDS, "Dbt_Othdtls")
        ' The index of the last detail row is kept. Every row except the last is added inside the
        ' loop, and the last is added after it.
        intLstRowIndx = OleDS.Tables("Dbt_Othdtls").Rows.Count - 1
        Do While intI <= OleDS.Tables("Dbt_Othdtls").Rows.Count - 1
          dr = dt.NewRow()
          ' Gives a 1-based serial number, for example 1 for the first line. A formula that
          ' targets Label5 overwrites it.
          dr("Label5") = intI + 1

          ' The same formula rows are fetched again for each detail row. They are cleared at the
          ' end of each row so the next Fill does not add them a second time.
          cmd1.CommandText = "Select ApplyFormat,Align_Formula  from Report_Concat_Details_tb where Align_FieldObjNm like 'Label%' and RepID=?"
          cmd1.Parameters.Clear()
          cmd1.Parameters.AddWithValue("@RepId", Val(strRptId))
          oleDA1.SelectCommand = cmd1
          oleDA1.Fill(OleDS1, "Rpt_Cont_Dtls")
          intJ = 0
          Do While intJ <= OleDS1.Tables("Rpt_Cont_Dtls").Rows.Count - 1
            ' Align_Formula has the form target '=' tokens. Both sides are split on '|'
            ' (Chr(124)). The target pieces are joined without separators to make a column name,
            ' and the tokens are turned into values and concatenated.
            Dim strHdrAll As String = CType(OleDS1.Tables("Rpt_Cont_Dtls").Rows(intJ).Item("Align_Formula"), String)
            Dim Headr_Frmt() As String = strHdrAll.Split(Chr(61))
            Dim strCmnHdr As String = ""
            Dim strArrFrml() As String = Nothing
            Dim strHeader As String = ""
            Dim StrDtls() As String
            Dim dblVal As String
            Dim strArrHdr() As String
            strArrFrml = CType(Headr_Frmt(1).ToString, String).Split(Chr(124))
            For intK = 0 To strArrFrml.Length - 1
              strCmnHdr = strArrFrml(intK)
              ' Empty tokens, for example from "||", are skipped.
              If strCmnHdr = "" Then
              Else
                If strCmnHdr = "NewLine" Then
                  strHeader = strHeader & vbNewLine
                ElseIf strCmnHdr = "Space" Then
                  strHeader = strHeader & " "
                ElseIf strCmnHdr = "Tab" Then
                  strHeader = strHeader & vbTab
                ElseIf strCmnHdr = "X" Then
                  strHeader = strHeader & "X"
                ElseIf strCmnHdr = "-" Then
                  strHeader = strHeader & "-"
                ElseIf strCmnHdr.StartsWith("~") Then
                  StrDtls = strCmnHdr.Split(Chr(126))
                  strHeader = strHeader & StrDtls(1)
                ElseIf strCmnHdr = "Product_SubHead" Then
                  ' If the subheading lookup comes back empty, trailing whitespace is trimmed
                  ' instead. A Space or NewLine token placed before it then leaves no dangling
                  ' gap.
                  If GetValuefromID("SubHeading", "Product_Sub_Rlation_tb", ("Prod_Rel_Id=" & OleDS.Tables("Dbt_Othdtls").Rows(intI).Item("Prod_Rel_Id"))).ToString = "" Then
                    strHeader = strHeader.TrimEnd()
                  Else
                    strHeader = strHeader & GetValuefromID("SubHeading", "Product_Sub_Rlation_tb", ("Prod_Rel_Id=" & OleDS.Tables("Dbt_Othdtls").Rows(intI).Item("Prod_Rel_Id")))
                  End If
                ElseIf strCmnHdr = "HSN" Then
                  strHsn = GetValuefromID("Prod_HSN", "Product_Details_tb", "Prod_Id=" & OleDS.Tables("Dbt_Othdtls").Rows(intI).Item("p.Prod_Id").ToString)
                  If strHsn = "" Then
                    ' With no HSN, the label text "HSN CODE :" is removed, then a trailing "[",
                    ' "]" or line break. Only that trailing character is removed.
                    strHeader = strHeader.TrimEnd().Replace("HSN CODE :", "")
                    If Microsoft.VisualBasic.Right(strHeader, 1) = "[" Then
                      strHeader = strHeader.Remove(strHeader.Length - 1)
                    End If
                    If Microsoft.VisualBasic.Right(strHeader, 1) = "]" Then
                      strHeader = strHeader.Remove(strHeader.Length - 1)
                    End If
                    If Microsoft.VisualBasic.Right(strHeader, 1) = vbCr Then
                      strHeader = strHeader.TrimEnd()
                    End If
                    If Microsoft.VisualBasic.Right(strHeader, 1) = vbLf Then
                      strHeader = strHeader.TrimEnd()
                    End If
                  Else
                    strHeader = strHeader & GetValuefromID("Prod_HSN", "Product_Details_tb", "Prod_Id=" & OleDS.Tables("Dbt_Othdtls").Rows(intI).Item("p.Prod_Id").ToString)
                  End If
                ElseIf strCmnHdr = "TaxPerTot" Then
                  ' A third-tax percentage above zero is shown alone. Otherwise the first two
                  ' percentages are added, for example 9 + 9 gives 18.
                  If Val(OleDS.Tables("Dbt_Othdtls").Rows(intI).Item("Tax_Per3").ToString) > 0 Then
                    strHeader = strHeader & Val(OleDS.Tables("Dbt_Othdtls").Rows(intI).Item("Tax_Per3").ToString)
                  Else
                    strHeader = strHeader & (Val(OleDS.Tables("Dbt_Othdtls").Rows(intI).Item("Tax_Per1").ToString) + Val(OleDS.Tables("Dbt_Othdtls").Rows(intI).Item("Tax_Per2").ToString))
                  End If
                ElseIf strCmnHdr = "Unit_Name" Then
                  If GetValuefromID("Unit_Name", "Unit_Dtls", "Unit_Id=" & OleDS.Tables("Dbt_Othdtls").Rows(intI).Item("i.Unit_Id").ToString) = "" Then
                    strHeader = strHeader.TrimEnd()
                  Else
                    strHeader = strHeader & GetValuefromID("Unit_Name", "Unit_Dtls", "Unit_Id=" & OleDS.Tables("Dbt_Othdtls").Rows(intI).Item("i.Unit_Id").ToString)
                  End If
                ElseIf strCmnHdr = "Discnt" Then
                  ' Every branch below has the same result. A discount whose Val is 0 is written
                  ' as-is, and any other is written with a leading '-', for example "15" becomes
                  ' "-15". If P_F_Charg is not the text "0", a line break and that charge follow,
                  ' for example "0" then a line break then "20".
                  If OleDS.Tables("Dbt_Othdtls").Rows(intI).Item("Dis_Amt").ToString = "0" Then
                    If OleDS.Tables("Dbt_Othdtls").Rows(intI).Item("P_F_Charg").ToString = "0" Then
                      If Val(OleDS.Tables("Dbt_Othdtls").Rows(intI).Item("Dis_Amt").ToString) = 0 Then
                        strHeader = strHeader & OleDS.Tables("Dbt_Othdtls").Rows(intI).Item("Dis_Amt").ToString
                      Else
                        strHeader = strHeader & "-" & OleDS.Tables("Dbt_Othdtls").Rows(intI).Item("Dis_Amt").ToString
                      End If
                    Else
                      If Val(OleDS.Tables("Dbt_Othdtls").Rows(intI).Item("Dis_Amt").ToString) = 0 Then
                        strHeader = strHeader & OleDS.Tables("Dbt_Othdtls").Rows(intI).Item("Dis_Amt").ToString
                      Else
                        strHeader = strHeader & "-" & OleDS.Tables("Dbt_Othdtls").Rows(intI).Item("Dis_Amt").ToString
                      End If
                      strHeader = strHeader & vbCrLf & OleDS.Tables("Dbt_Othdtls").Rows(intI).Item("P_F_Charg").ToString
                    End If
                  Else
                    If OleDS.Tables("Dbt_Othdtls").Rows(intI).Item("P_F_Charg").ToString = "0" Then
                      If Val(OleDS.Tables("Dbt_Othdtls").Rows(intI).Item("Dis_Amt").ToString) = 0 Then
                        strHeader = strHeader & OleDS.Tables("Dbt_Othdtls").Rows(intI).Item("Dis_Amt").ToString
                      Else
                        strHeader = strHeader & "-" & OleDS.Tables("Dbt_Othdtls").Rows(intI).Item("Dis_Amt").ToString
                      End If
                    Else
                      If Val(OleDS.Tables("Dbt_Othdtls").Rows(intI).Item("Dis_Amt").ToString) = 0 Then
                        strHeader = strHeader & OleDS.Tables("Dbt_Othdtls").Rows(intI).Item("Dis_Amt").ToString
                      Else
                        strHeader = strHeader & "-" & OleDS.Tables("Dbt_Othdtls").Rows(intI).Item("Dis_Amt").ToString
                      End If
                      strHeader = strHeader & vbCrLf & OleDS.Tables("Dbt_Othdtls").Rows(intI).Item("P_F_Charg").ToString
                    End If
                  End If
                ElseIf strCmnHdr = "Product_size" Then
                  ' A size is included only if it is not empty and not "NA", and sizes are joined
                  ' with " X ". Size 2 and size 3 are added only when size 1 was kept. For example
                  ' "10", "NA", "5" gives "10 X 5", while "", "4", "5" gives "".
                  strSizeNm = ""

                  If OleDS.Tables("Dbt_Othdtls").Rows(intI).Item("Product_size1").ToString = "" Or OleDS.Tables("Dbt_Othdtls").Rows(intI).Item("Product_size1").ToString = "NA" Then
                  Else
                    strSizeNm = OleDS.Tables("Dbt_Othdtls").Rows(intI).Item("Product_size1").ToString
                  End If
                  If OleDS.Tables("Dbt_Othdtls").Rows(intI).Item("Product_size2").ToString = "" Or OleDS.Tables("Dbt_Othdtls").Rows(intI).Item("Product_size2").ToString = "NA" Then
                  Else
                    If strSizeNm = "" Then
                    Else
                      strSizeNm = strSizeNm & " X " & OleDS.Tables("Dbt_Othdtls").Rows(intI).Item("Product_size2").ToString
                    End If
                  End If
                  If OleDS.Tables("Dbt_Othdtls").Rows(intI).Item("Product_size3").ToString = "" Or OleDS.Tables("Dbt_Othdtls").Rows(intI).Item("Product_size3").ToString = "NA" Then
                  Else
                    If strSizeNm = "" Then
                    Else
                      strSizeNm = strSizeNm & " X " & OleDS.Tables("Dbt_Othdtls").Rows(intI).Item("Product_size3").ToString
                    End If
                  End If
                  strHeader = strHeader & strSizeNm
                Else
                  ' Any other token is read as a column of the joined row. A token that names no
                  ' column raises an exception, which the outer handler catches.
                  If OleDS.Tables("Dbt_Othdtls").Rows(intI).Item(strCmnHdr).ToString = "" Then
                    strHeader = strHeader.TrimEnd()
                  Else
                    strHeader = strHeader + OleDS.Tables("Dbt_Othdtls").Rows(intI).Item(strCmnHdr).ToString
                  End If
                End If
              End If
            Next
            ' Val takes only the leading number of the assembled text, for example "12.5 Kg" gives
            ' 12.5, before the result is passed to applyRuppeesformat.
            If OleDS1.Tables("Rpt_Cont_Dtls").Rows(intJ).Item("ApplyFormat").ToString = "Yes" Then
              strHeader = applyRuppeesformat(Val(strHeader))
            End If
            dblVal = strHeader
            strHeader = ""
            strCmnHdr = ""
            strArrHdr = CType(Headr_Frmt(0).ToString, String).Split(Chr(124))
            For intK = 0 To strArrHdr.Length - 1
              strCmnHdr = strArrHdr(intK)
              If strCmnHdr = "" Then
              Else
                strHeader = strHeader & strCmnHdr
              End If
            Next

            ' Stores the value in the column named by the target side, for example "Label|7" sets
            ' Label7.
            dr(strHeader) = dblVal
            Array.Clear(strArrFrml, 0, strArrFrml.Length)
            intJ = intJ + 1
          Loop
          ' OleDbDataAdapter.Fill adds rows to an existing table of the same name, so clearing
          ' here stops formula rows from piling up across detail rows.
          OleDS1.Tables("Rpt_Cont_Dtls").Rows.Clear()

          ' Every detail row holds the same image bytes.
          dr("bkImage") = setImgCom
          dr("ADImage3") = img1
          dr("ADImage4") = img2
          dr("picCompDetails") = imgFive
          If intI = intLstRowIndx Then
          Else
            dt.Rows.Add(dr)
          End If
          intI = intI + 1
          ' intI has already moved on, but dr still points to the current row. Rows added to dt
          ' above still get these two images, because the DataRow is changed in place.
          dr("ADImage") = img3
          dr("ADImage2") = img4
        Loop
        OleDS.Tables("Dbt_Othdtls").Rows.Clear()

        ' Adds the final detail row that the loop held back, and then binds the finished table to
        ' the report.
        dt.Rows.Add(dr)
        rpt.SetDataSource(dt)
        strOnlyPrice = ""
        strCrcyType = ""

        ' Each setting row names a text object in Rpt_Obj. The object shows the customised text if
        ' there is one, and otherwise the value of the column-name field itself.
        cmd.CommandText = "Select Rpt_Obj, Dbt_ColumnNm,Dbt_CustomizedText from Dbt_AlignCumFormulaSetting_tb where Rpt_Obj<>'' and RepId=?"
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@RepId", Val(strRptId))
        OleDA.SelectCommand = cmd
        OleDA.Fill(OleDS, "Dbt_Formuladtls")
        intI = 0
        ' Rows with an empty Rpt_Obj are skipped. A name that matches no report object raises an
        ' exception, which the outer handler catches.
        Do While intI <= OleDS.Tables("Dbt_Formuladtls").Rows.Count - 1
          strCrcyType = OleDS.Tables("Dbt_Formuladtls").Rows(intI)("Rpt_Obj").ToString
          If strCrcyType = "" Then
          Else
            If OleDS.Tables("Dbt_Formuladtls").Rows(intI)("Dbt_CustomizedText").ToString = "" Then
              strOnlyPrice = OleDS.Tables("Dbt_Formuladtls").Rows(intI)("Dbt_ColumnNm")
            Else
              strOnlyPrice = OleDS.Tables("Dbt_Formuladtls").Rows(intI)("Dbt_CustomizedText")
            End If
            objReportDef = rpt.ReportDefinition.ReportObjects(strCrcyType)
            objReportDef.Text = strOnlyPrice
          End If
          intI = intI + 1
        Loop
        OleDS.Tables("Dbt_Formuladtls").Rows.Clear()

        strOnlyPrice = ""
        strCrcyType = ""

        ' The same captioning is done a second time, from the DbtGrd setting table, which uses its
        ' own column names.
        cmd.CommandText = "Select Rpt_Obj,  DbtGrd_ColumnNm, DbtGrd_CustomizedText from DbtGrd_AlignCumFormulaSetting_tb where Rpt_Obj<>'' and RepId=?"
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@RepId", Val(strRptId))
        OleDA.SelectCommand = cmd
        OleDA.Fill(OleDS, "Dbt_GRDFormuladtls")
        intI = 0
        Do While intI <= OleDS.Tables("Dbt_GRDFormuladtls").Rows.Count - 1
          strCrcyType = OleDS.Tables("Dbt_GRDFormuladtls").Rows(intI)("Rpt_Obj").ToString
          If strCrcyType = "" Then
          Else
            If OleDS.Tables("Dbt_GRDFormuladtls").Rows(intI)("DbtGrd_CustomizedText").ToString = "" Then
              strOnlyPrice = OleDS.Tables("Dbt_GRDFormuladtls").Rows(intI)("DbtGrd_ColumnNm")
            Else
              strOnlyPrice = OleDS.Tables("Dbt_GRDFormuladtls").Rows(intI)("DbtGrd_CustomizedText")
            End If
            objReportDefGrd = rpt.ReportDefinition.ReportObjects(strCrcyType)
            objReportDefGrd.Text = strOnlyPrice
          End If
          intI = intI + 1
        Loop
        OleDS.Tables("Dbt_GRDFormuladtls").Rows.Clear()

        strAddr = ""
        strCity = ""
        strSts = ""
        strCustNM = ""
        strAddAddres1 = ""
        strOfcno = ""
        strEmail = ""
        strAddAddres2 = ""
        strVatNo = ""
        strTrmCndn = ""
        strVatLw = ""
        strSignn = ""
        strPercellNo = ""
        intInvId = 0
        intI = 0
        ' Header and supplier are joined by Supplier_ID. Only the first matching row is used, and
        ' if nothing matches, every parameter set inside the If below is left unset.
        cmd.CommandText = "Select * from DebitNote_Details_tb i, Supplier_Details_tb c  where i.Supplier_ID=c.Supplier_ID and i.Dbt_No=? "
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@DbtNo", strDbtNo)
        OleDA.SelectCommand = cmd
        OleDA.Fill(OleDS, "Debit_dtls")
        If intI <= OleDS.Tables("Debit_dtls").Rows.Count - 1 Then

          intInvId = OleDS.Tables("Debit_dtls").Rows(0).Item("Dbt_Id").ToString
          rpt.SetParameterValue("paramCustName", OleDS.Tables("Debit_dtls").Rows(0).Item("Supplier_Name").ToString)

          ' Address lines are joined so that each non-empty part ends in ',' and parts are
          ' separated by a space. For example "12 Main Rd", "" and "Near Park," give "12 Main Rd,
          ' Near Park,", which then gets a line break.
          strAddr = OleDS.Tables("Debit_dtls").Rows(0).Item("Supplier_AddressB1").ToString
          If strAddr = "" Then
          Else
            If Microsoft.VisualBasic.Right(strAddr, 1) = "," Then
            Else
              strAddr = strAddr & ","
            End If
          End If
          If strAddr = "" Then
            strAddr = OleDS.Tables("Debit_dtls").Rows(0).Item("Supplier_AddressB2").ToString
          Else
            If OleDS.Tables("Debit_dtls").Rows(0).Item("Supplier_AddressB2").ToString = "" Then
            Else
              strAddr = strAddr & " " & OleDS.Tables("Debit_dtls").Rows(0).Item("Supplier_AddressB2").ToString
            End If
          End If
          If strAddr = "" Then
          Else
            If Microsoft.VisualBasic.Right(strAddr, 1) = "," Then
            Else
              strAddr = strAddr & ","
            End If
          End If
          If strAddr = "" Then
            strAddr = OleDS.Tables("Debit_dtls").Rows(0).Item("Supplier_AddressB3").ToString
          Else
            If OleDS.Tables("Debit_dtls").Rows(0).Item("Supplier_AddressB3").ToString = "" Then
            Else
              strAddr = strAddr & " " & OleDS.Tables("Debit_dtls").Rows(0).Item("Supplier_AddressB3").ToString
            End If
          End If
          If strAddr = "" Then
          Else
            If Microsoft.VisualBasic.Right(strAddr, 1) = "," Then
            Else
              strAddr = strAddr & ","
            End If
          End If

          If strAddr = "" Then
          Else
            If Microsoft.VisualBasic.Right(strAddr, 1) = "," Then
              strAddr = strAddr & vbCrLf
            Else
              strAddr = strAddr & "," & vbCrLf
            End If
          End If

          ' A Master_ID that is empty or "0" skips the city and state lookup. Any other value
          ' expects a matching Master_City_info row and reads its first row.
          If OleDS.Tables("Debit_dtls").Rows(0).Item("Master_ID").ToString = "" Or OleDS.Tables("Debit_dtls").Rows(0).Item("Master_ID").ToString = "0" Then
          Else
            cmd1.CommandText = "Select * from Master_City_info where Master_ID=?"
            cmd1.Parameters.Clear()
            cmd1.Parameters.AddWithValue("@MasterId", OleDS.Tables("Debit_dtls").Rows(0).Item("Master_ID"))
            oleDA1.SelectCommand = cmd1
            oleDA1.Fill(OleDS1, "MasterCity")
            strSts = OleDS1.Tables("MasterCity").Rows(0).Item("Master_State").ToString
            strCity = OleDS1.Tables("MasterCity").Rows(0).Item("Master_City").ToString
            OleDS1.Tables("MasterCity").Rows.Clear()
          End If
          If strCity = "" Then
          Else
            strAddr = strAddr & "" & strCity
          End If

          ' The pincode joins directly to a trailing ',' and otherwise with " - ". After a city,
          ' for example "City" then pin 411001, the text becomes "City - 411001,", and a state
          ' then adds " State.".
          If OleDS.Tables("Debit_dtls").Rows(0).Item("Pincode").ToString = "" Then
          Else
            If Microsoft.VisualBasic.Right(strAddr, 1) = "," Then
              strAddr = strAddr & "-" & OleDS.Tables("Debit_dtls").Rows(0).Item("Pincode").ToString & ","
            Else
              strAddr = strAddr & " - " & OleDS.Tables("Debit_dtls").Rows(0).Item("Pincode").ToString & ","
            End If
          End If
          If strSts = "" Then
          Else
            If Microsoft.VisualBasic.Right(strAddr, 1) = "," Then
              strAddr = strAddr & " " & strSts & "."
            Else
              strAddr = strAddr & "," & strSts & "."
            End If
          End If

          ' Phone numbers are joined like the address, with "/" after each part and a space before
          ' the next. For example Tele1 "111", Tele2 "" and Mob1 "999" give "Cont. : 111/ 999".
          strPercellNo = OleDS.Tables("Debit_dtls").Rows(0).Item("Supplier_Tele1").ToString
          If strPercellNo = "" Then
          Else
            If Microsoft.VisualBasic.Right(strPercellNo, 1) = "/" Then
            Else
              strPercellNo = strPercellNo & "/"
            End If
          End If
          If strPercellNo = "" Then
            strPercellNo = OleDS.Tables("Debit_dtls").Rows(0).Item("Supplier_Tele2").ToString
          Else
            If OleDS.Tables("Debit_dtls").Rows(0).Item("Supplier_Tele2").ToString = "" Then
            Else
              strPercellNo = strPercellNo & " " & OleDS.Tables("Debit_dtls").Rows(0).Item("Supplier_Tele2").ToString
            End If
          End If
          If strPercellNo = "" Then
          Else
            If Microsoft.VisualBasic.Right(strPercellNo, 1) = "/" Then
            Else
              strPercellNo = strPercellNo & "/"
            End If
          End If
          If strPercellNo = "" Then
            strPercellNo = OleDS.Tables("Debit_dtls").Rows(0).Item("Supplier_Mob1").ToString
          Else
            If OleDS.Tables("Debit_dtls").Rows(0).Item("Supplier_Mob1").ToString = "" Then
            Else
              strPercellNo = strPercellNo & " " & OleDS.Tables("Debit_dtls").Rows(0).Item("Supplier_Mob1").ToString
            End If
          End If
          If strPercellNo = "" Then
          Else
            strPercellNo = "Cont. : " & strPercellNo
          End If
          ' The contact line is added even when it is empty, which leaves a bare trailing line
          ' break. strAddAddres1 starts empty, so it holds only that line break and the contact.
          strAddr = strAddr & vbCrLf & strPercellNo
          strAddAddres1 = strAddAddres1 & vbCrLf & strPercellNo
          strCustVat = ""
          strVatNoCheck = False
          ' When the GST flag is False the number is shown as stored. When it is True, a stored
          ' "NA" is shown as Unregistered.
          strVatNoCheck = OleDS.Tables("Debit_dtls").Rows(0).Item("Supplier_GSTApplicable")
          If strVatNoCheck = False Then
            strCustVat = "GST No.: " & OleDS.Tables("Debit_dtls").Rows(0).Item("Supplier_GST_NO").ToString
          Else
            If OleDS.Tables("Debit_dtls").Rows(0).Item("Supplier_GST_NO").ToString = "NA" Then
              strCustVat = "GST No.: Unregistered"
            Else
              strCustVat = "GST No.: " & OleDS.Tables("Debit_dtls").Rows(0).Item("Supplier_GST_NO").ToString
            End If
          End If
          rpt.SetParameterValue("paramCustVat", strCustVat)
          rpt.SetParameterValue("paramCustAdd", strAddr)
          rpt.SetParameterValue("paramCustAdd2", strAddAddres1)

          strInvNo = OleDS.Tables("Debit_dtls").Rows(0).Item("Dbt_No").ToString
          ' When strDbtPreYN is the text "False", the stored number is split on '-' (Chr(45)) and
          ' only piece 1 is kept, after strDbtPreFix and a space. For example "DN-25-A" becomes
          ' prefix + " 25". A number with no '-' raises an exception.
          If strDbtPreYN = "False" Then
            strArrDbtPre = Nothing
            strArrDbtPre = CType(strInvNo, String).Split(Chr(45))
            strInvNo = strDbtPreFix & " " & strArrDbtPre(1)
            Array.Clear(strArrDbtPre, 0, strArrDbtPre.Length)
          End If
          rpt.SetParameterValue("paramInvNo", strInvNo)

          strOrdNo = OleDS.Tables("Debit_dtls").Rows(0).Item("Bill_No").ToString
          ' Both dates are formatted as day/month/year, for example 05/03/2024.
          rpt.SetParameterValue("paramInvDate", Format(OleDS.Tables("Debit_dtls").Rows(0).Item("Dbt_Date"), "dd/MM/yyyy"))
          rpt.SetParameterValue("paramDisThro", OleDS.Tables("Debit_dtls").Rows(0).Item("Dispatch_through").ToString)
          rpt.SetParameterValue("paramOrdNo", strOrdNo)
          rpt.SetParameterValue("paramOrDt", Format(OleDS.Tables("Debit_dtls").Rows(0).Item("Bill_Date"), "dd/MM/yyyy"))

          rpt.SetParameterValue("paramGrandTot", OleDS.Tables("Debit_dtls").Rows(0).Item("Grd_Amt").ToString)
          rpt.SetParameterValue("paramInvTot", OleDS.Tables("Debit_dtls").Rows(0).Item("Dbt_Tot_Amt").ToString)
          rpt.SetParameterValue("paramAmtInWords", AmtInWord(Val(OleDS.Tables("Debit_dtls").Rows(0).Item("Grd_Amt").ToString)))
          rpt.SetParameterValue("paramDisPer", OleDS.Tables("Debit_dtls").Rows(0).Item("Dis_Per").ToString)
          rpt.SetParameterValue("paramDiscount", OleDS.Tables("Debit_dtls").Rows(0).Item("Dis_Amt").ToString)
          rpt.SetParameterValue("paramPack", OleDS.Tables("Debit_dtls").Rows(0).Item("P_F_Charg").ToString)
          rpt.SetParameterValue("paramSubTot", OleDS.Tables("Debit_dtls").Rows(0).Item("Sub_Total").ToString)

          rpt.SetParameterValue("paramTaxPer", OleDS.Tables("Debit_dtls").Rows(0).Item("Tax_Per1").ToString)
          rpt.SetParameterValue("paramTax", OleDS.Tables("Debit_dtls").Rows(0).Item("Tax_Amt1").ToString)

          rpt.SetParameterValue("paramLBT_Per", OleDS.Tables("Debit_dtls").Rows(0).Item("Tax_Per2").ToString)
          rpt.SetParameterValue("paramLBT", OleDS.Tables("Debit_dtls").Rows(0).Item("Tax_Amt2").ToString)

          ' When the third-tax percentage is the text "0", the heading is the tax name alone.
          ' Otherwise the percentage is added, for example name "T3" and "18" give "T3 18%".
          If OleDS.Tables("Debit_dtls").Rows(0).Item("Tax_Per3").ToString = "0" Then
            rpt.SetParameterValue("paramIGSTHead", OleDS.Tables("Debit_dtls").Rows(0).Item("Tax_Name3").ToString)
            rpt.SetParameterValue("paramIGSTAmt", OleDS.Tables("Debit_dtls").Rows(0).Item("Tax_Amt3").ToString)
          Else
            rpt.SetParameterValue("paramIGSTHead", OleDS.Tables("Debit_dtls").Rows(0).Item("Tax_Name3").ToString & " " & OleDS.Tables("Debit_dtls").Rows(0).Item("Tax_Per3").ToString & "%")
            rpt.SetParameterValue("paramIGSTAmt", OleDS.Tables("Debit_dtls").Rows(0).Item("Tax_Amt3").ToString)
          End If

          objReportDefTax = rpt.ReportDefinition.ReportObjects("txtTax")
          objReportDefTax.Text = OleDS.Tables("Debit_dtls").Rows(0).Item("Tax_Name1").ToString
          objReportDefLBT = rpt.ReportDefinition.ReportObjects("txtLBT")
          objReportDefLBT.Text = OleDS.Tables("Debit_dtls").Rows(0).Item("Tax_Name2").ToString

          ' When the company name contains either of these two fixed names, the extra-charge line
          ' shows "Round Off" and the Round_Off amount. Otherwise it shows the note's own charge
          ' name and amount.
          If strCmpName.Contains("Torverex") Or strCmpName.Contains("Fenteza") Then
            objReportClass = rpt.ReportDefinition.ReportObjects("txtOthTxt")
            objReportClass.Text = "Round Off"
            rpt.SetParameterValue("paramOthTxt", OleDS.Tables("Debit_dtls").Rows(0).Item("Round_Off").ToString)
          Else
            objReportClass = rpt.ReportDefinition.ReportObjects("txtOthTxt")
            objReportClass.Text = OleDS.Tables("Debit_dtls").Rows(0).Item("Other_ChrNm").ToString
            rpt.SetParameterValue("paramOthTxt", OleDS.Tables("Debit_dtls").Rows(0).Item("Other_Amt").ToString)
          End If

          rpt.SetParameterValue("paramCustom", OleDS.Tables("Debit_dtls").Rows(0).Item("Dbt_Cust1").ToString)
          rpt.SetParameterValue("paramCustom2", OleDS.Tables("Debit_dtls").Rows(0).Item("Dbt_Cust2").ToString)
          rpt.SetParameterValue("paramCustom3", OleDS.Tables("Debit_dtls").Rows(0).Item("Dbt_Cust3").ToString)
          rpt.SetParameterValue("paramCustom4", OleDS.Tables("Debit_dtls").Rows(0).Item("Dbt_Cust4").ToString)

        End If
        ' Cleared so that the next pass's Fill into Debit_dtls does not add a second header row,
        ' which would sit behind row 0.
        OleDS.Tables("Debit_dtls").Rows.Clear()

        strGstNo = strCmpGST
        If strGstNo = "" Then
        Else
          strGstNo = "GST No. " & strGstNo
        End If

        strPrintCmp = ""
        strStripImg = ""
        strPrintCmp = strDbtPrint
        strStripImg = strDbtStripImgYN
        ' When strDbtPrint is "blank", exactly one header is shown: the page header if the
        ' strip-image flag is "False", and otherwise the company image section. Any other value
        ' hides both. The two ad-image sections are always hidden.
        If strDbtPrint = "blank" Then
          If strDbtStripImgYN = "False" Then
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

        rpt.SetParameterValue("paramInvHeader", strDbtHead)
        rpt.SetParameterValue("paramVatLaw", strCond1)
        rpt.SetParameterValue("paramSign", strDbtSignDtls)
        rpt.SetParameterValue("paramVat", strGstNo)
        rpt.SetParameterValue("paramTerms", strDbtTrms)
        rpt.SetParameterValue("paramCMPName", strCmpName)
        rpt.SetParameterValue("paramCmpNameSign", strCmpName)

        rpt.SetParameterValue("paramAdd", strCmpAdd)
        rpt.SetParameterValue("paramAdd2", strCmpAdd2)
        rpt.SetParameterValue("paramGodNM", strGod)
        rpt.SetParameterValue("paramBuLin", strBusiLn)
        rpt.SetParameterValue("paramNote", "")
        rpt.SetParameterValue("paramWeb", strWebsite)

        rpt.SetParameterValue("paramEmail", strEmail1)

        strCellPhno = ""
        strCellPhno = strTele1
        ' Contact combines the company's phone and mobile as "phone / mobile", or uses whichever
        ' one is present.
        If strTele1 = "" Then
          strCellPhno = strMob1
        Else
          If strMob1 = "" Then
          Else
            strCellPhno = strTele1 & " / " & strMob1
          End If
        End If
        rpt.SetParameterValue("paramContact", strCellPhno)

        ' Non-Label formulas run here, after all parameters above are set, so their tokens can
        ' read those values. They also run before the "0%" checks below, so they see txtTax and
        ' txtLBT as set earlier.
        cmd1.CommandText = "Select ApplyFormat,Align_Formula  from Report_Concat_Details_tb where Align_FieldObjNm NOT like 'Label%' and RepID=?"
        cmd1.Parameters.Clear()
        cmd1.Parameters.AddWithValue("@RepId", Val(strRptId))
        oleDA1.SelectCommand = cmd1
        oleDA1.Fill(OleDS1, "Rpt_Cont_Dtls")
        intJ = 0
        Do While intJ <= OleDS1.Tables("Rpt_Cont_Dtls").Rows.Count - 1
          Dim strHdrAll As String = CType(OleDS1.Tables("Rpt_Cont_Dtls").Rows(intJ).Item("Align_Formula"), String)
          Dim Headr_Frmt() As String = strHdrAll.Split(Chr(61))
          Dim strCmnHdr As String = ""
          Dim strArrFrml() As String = Nothing
          Dim StrDtls() As String = Nothing
          Dim strHeader As String = ""
          Dim dblVal As String
          Dim strArrHdr() As String
          strArrFrml = CType(Headr_Frmt(1).ToString, String).Split(Chr(124))
          For intK = 0 To strArrFrml.Length - 1
            strCmnHdr = strArrFrml(intK)
            If strCmnHdr = "" Then
            Else
              If strCmnHdr = "NewLine" Then
                strHeader = strHeader & vbNewLine
              ElseIf strCmnHdr = "Space" Then
                strHeader = strHeader & " "
              ElseIf strCmnHdr = "Tab" Then
                strHeader = strHeader & vbTab
              ElseIf strCmnHdr = "X" Then
                strHeader = strHeader & "X"
              ElseIf strCmnHdr = "-" Then
                strHeader = strHeader & "-"
              ElseIf strCmnHdr.StartsWith("~") Then
                StrDtls = strCmnHdr.Split(Chr(126))
                strHeader = strHeader & StrDtls(1)
              Else
                Try
                  ' A token is first looked up as a report parameter, and only its first current
                  ' value is used. If that lookup throws, the token is read as a text object
                  ' instead. A name that is neither raises an exception, which the outer handler
                  ' catches.
                  Dim valueToAdd As ParameterFieldDefinition = rpt.DataDefinition.ParameterFields.Item(strCmnHdr)
                  For Each discontinuedVal As ParameterDiscreteValue In valueToAdd.CurrentValues
                    If discontinuedVal.Value.ToString = "" Then
                      strHeader = strHeader.TrimEnd()
                    Else
                      strHeader = strHeader & discontinuedVal.Value
                    End If
                    Exit For
                  Next
                Catch ex As Exception
                  objReportDefD = rpt.ReportDefinition.ReportObjects(strCmnHdr)
                  strHeader = strHeader & objReportDefD.Text
                End Try
              End If
            End If
          Next
          If OleDS1.Tables("Rpt_Cont_Dtls").Rows(intJ).Item("ApplyFormat").ToString = "Yes" Then
            strHeader = applyRuppeesformat(Val(strHeader))
          End If
          dblVal = strHeader
          strHeader = ""
          strCmnHdr = ""
          strArrHdr = CType(Headr_Frmt(0).ToString, String).Split(Chr(124))
          For intK = 0 To strArrHdr.Length - 1
            strCmnHdr = strArrHdr(intK)
            If strCmnHdr = "" Then
            Else
              strHeader = strHeader & strCmnHdr
            End If
          Next
          ' The target is set as a parameter when one has that name, and otherwise as a text
          ' object.
          Try
            rpt.SetParameterValue(strHeader, dblVal)
          Catch ex As Exception
            objReportDefF = rpt.ReportDefinition.ReportObjects(strHeader)
            objReportDefF.Text = dblVal
          End Try
          Array.Clear(strArrFrml, 0, strArrFrml.Length)
          intJ = intJ + 1
        Loop
        OleDS1.Tables("Rpt_Cont_Dtls").Rows.Clear()

        ' Margins are given in inches and converted to twips at 1440 per inch, for example 0.5
        ' becomes 720. They are applied only when strDbtPrint is "print".
        If strPrintCmp = "print" Then
          margindetails.bottomMargin = Val(strBtmMarg) * 1440
          margindetails.topMargin = Val(strTopMarg) * 1440
          margindetails.leftMargin = Val(strLftMarg) * 1440
          margindetails.rightMargin = Val(strRhtMarg) * 1440
          rpt.PrintOptions.ApplyPageMargins(margindetails)
        End If
        objReportDef = rpt.ReportDefinition.ReportObjects("txtTax")
        ' Compared after trimming, so " 0% " is also replaced.
        If Trim(objReportDef.Text) = "0%" Then
          objReportDef.Text = "NO TAX"
        End If
        objReportDefLBT = rpt.ReportDefinition.ReportObjects("txtLBT")
        If Trim(objReportDefLBT.Text) = "0%" Then
          objReportDefLBT.Text = "NO LBT"
        End If

        ' Export sets only the first copy caption. It writes a PDF named with intInvId followed by
        ' today's date as ddMMyyyy. Export errors are shown in a message, and nothing is previewed.
        If strExport = "Y" Then
          Try
            objReportDefgrand = rpt.ReportDefinition.ReportObjects("txt_Copy")
            objReportDefgrand.Text = strDbtCopyText1

            diskOpts = New CrystalDecisions.Shared.DiskFileDestinationOptions()
            formatOpts = New CrystalDecisions.Shared.PdfRtfWordFormatOptions()
            ' The PDF is written to the current user's Documents folder, as given by
            ' Environment.SpecialFolder.MyDocuments.
            diskOpts.DiskFileName = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "POoice-[Export-" & intInvId & Format(DateTime.Today, "ddMMyyyy") & "].pdf")
            ExportOptions = rpt.ExportOptions
            With ExportOptions
              .ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
              .ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
              .DestinationOptions = diskOpts
            End With
            rpt.Export()
          Catch wx As Exception
            MessageBox.Show(wx.Message)
          End Try
        Else
          ' With strPrintDefault set, the report is only shown in the viewer. A "dual" layout
          ' captions two copy objects, and any other layout shows strPrintCopy.
          If strPrintDefault Then

            If strRptType = "dual" Then
              objReportDefgrand = rpt.ReportDefinition.ReportObjects("txt_Copy")
              objReportDefgrand.Text = strDbtCopyText1

              objReportDefgrand1 = rpt.ReportDefinition.ReportObjects("txt_Copy1")
              objReportDefgrand1.Text = strDbtCopyText2
            Else
              objReportDefgrand = rpt.ReportDefinition.ReportObjects("txt_Copy")
              objReportDefgrand.Text = strPrintCopy
            End If

            CrystalReportViewer2.ReportSource = rpt

          Else
            ' Asks the format engine for the number of the last page.
            PageNo = rpt.FormatEngine.GetLastPageNumber(New CrystalDecisions.Shared.ReportPageRequestContext)

            If strPrintButtonInvLst = "PrintFire" Then
              objReportDefgrand = rpt.ReportDefinition.ReportObjects("txt_Copy")
              objReportDefgrand.Text = strPrintCopy
              ' With a count of 2, copies print at n = 0 and n = 1, and the third pass exits here.
              ' Exit Sub also skips the page label update.
              If n = Val(strArrKPY(0)) Then
                frmDebitNoteList.picLoading.Visible = False
                Exit Sub
              End If
              rpt.PrintOptions.PrinterName = strPrtName
              ' Prints one collated copy. Start and end pages of 0 print every page.
              rpt.PrintToPrinter(1, True, 0, 0)
              n = n + 1
              ' Starts a new pass, which rebuilds the table and all parameters and takes the
              ' caption for the next copy from strArrPrts(n).
              Continue Do
            Else
              If strRptType = "dual" Then
                objReportDefgrand = rpt.ReportDefinition.ReportObjects("txt_Copy")
                objReportDefgrand.Text = strDbtCopyText1

                objReportDefgrand1 = rpt.ReportDefinition.ReportObjects("txt_Copy1")
                objReportDefgrand1.Text = strDbtCopyText2
              Else
                objReportDefgrand = rpt.ReportDefinition.ReportObjects("txt_Copy")
                objReportDefgrand.Text = strPrintCopy
              End If
              ' The printer dialog is shown here for each print request. Cancelling it skips
              ' printing, and the method carries on to the page label and returns.
              If PrintDialog1.ShowDialog() = DialogResult.OK Then
                strPrtName = PrintDialog1.PrinterSettings.PrinterName
                rpt.PrintOptions.PrinterName = strPrtName
                rpt.PrintToPrinter(1, True, 0, 0)
              End If
            End If
          End If

        End If

        ' Runs after export, preview or a single print, but not on the PrintFire path, which
        ' either continues the loop or exits above.
        lblPageNo.Text = getTotalPageDetails()

        ' The view starts on page one, so Previous and First are always disabled. Next and Last
        ' are enabled only when TotalPage is not 1.
        If TotalPage = 1 Then
          btnNxt.Enabled = False : btnLst.Enabled = False
          btnPrivious.Enabled = False : btnFirst.Enabled = False
          btnNxt.BackgroundImage = CType(My.Resources.P_Next_DL, System.Drawing.Image)
          btnLst.BackgroundImage = CType(My.Resources.P_Last_DL, System.Drawing.Image)
          btnPrivious.BackgroundImage = CType(My.Resources.P_Previous_DL, System.Drawing.Image)
          btnFirst.BackgroundImage = CType(My.Resources.P_First_DL, System.Drawing.Image)
        Else
          btnNxt.Enabled = True : btnLst.Enabled = True
          btnPrivious.Enabled = False : btnFirst.Enabled = False
          btnNxt.BackgroundImage = CType(My.Resources.P_Next_N, System.Drawing.Image)
          btnLst.BackgroundImage = CType(My.Resources.P_Last_N, System.Drawing.Image)
          btnPrivious.BackgroundImage = CType(My.Resources.P_Previous_DL, System.Drawing.Image)
          btnFirst.BackgroundImage = CType(My.Resources.P_First_DL, System.Drawing.Image)
        End If
      Catch ex As Exception
        MessageBox.Show(ex.Message)
      End Try
      ' Ends the pass after a preview, export, single print or a caught error. Only Continue Do
      ' above skips this line.
      Exit Do
    Loop
    ' This hides the loading indicator on frmDebitNoteList. The Exit Sub paths above hide it themselves.
    frmDebitNoteList.picLoading.Visible = False
  End Sub
End Class
