' Builds a delivery challan as a Crystal Reports document and either shows it in
' CrystalReportViewer2 or sends it to a printer. Load sizes the form to the screen and calls
' reportView. reportView first calls reportNm to read layout settings and create one of four
' report classes into rpt, then fills an in-memory Challan table with one row per challan item,
' sets headings, parameters and concatenated text objects, and finally previews or prints.
' btnPrint_Click reruns reportView, with strPrintButtonInvLst and frmCopyPrint.strClsValue
' choosing the print mode and the copies. The single connection con is opened by reportNm and
' closed in reportView's Finally, and TotalPage links the page label to the navigation buttons.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports getValueYearPreID.Functions
''' <summary>
''' strChlNo has to hold the challan key before the form loads, because both the item query and the
''' header query in reportView filter on it. The shared strChlRepID likewise chooses every layout,
''' heading and formula row read here.
''' </summary>
Public Class rptChallans
    ''' <summary>
    ''' One connection for the whole form. reportNm closes it if it is open and reopens it,
    ''' reportView's Finally closes it after each pass, and FormClosed closes it again. Later passes
    ''' can still query, because DataAdapter.Fill opens a closed connection and closes it
    ''' afterwards.
    ''' </summary>
    Dim con As New OleDbConnection(constr)
    Friend strChlNo As String = "" 'primary Key of Challan Master
    Friend strRptId As String = "" 'Report Id in Report_Detail_tb 
    ''' <summary>
    ''' True sends reportView down the preview path, where rpt becomes the viewer's source. False,
    ''' the default and the value btnPrint_Click sets, makes reportView print instead and leaves the
    ''' viewer's source as it was.
    ''' </summary>
    Friend strPrintDefault As Boolean = False 'Print Default or Customised
    Dim strAdv1 As String = "" 'Image 1 for Report
    Dim strAdv2 As String = "" 'Image 2 for Report
    Dim strAdv3 As String = "" 'Image 3 for Report
    Dim strAdv4 As String = "" 'Image 4 for Report
    Dim strStripImag As String = "" 'Company Strip Image for Report Header
    ''' <summary>
    ''' Margin values as text from Report_Details. They are applied only when strChlPrint is
    ''' "print": Val of each is multiplied by 1440, the number of twips in an inch, so "0.5" becomes
    ''' 720.
    ''' </summary>
    Dim strTopMarg As String = ""
    Dim strBtmMarg As String = ""
    Dim strRhtMarg As String = ""
    Dim strLftMarg As String = ""
    ''' <summary>
    ''' Compared with "dual" exactly, so any other text, including "Dual", takes the single-copy
    ''' branches that fill only txt_Copy.
    ''' </summary>
    Dim strRptType As String = "" 'Report Type Dual or Single
    Friend strExport As String = "" 'Export Function enable or not enable
    Friend strNameOfRpt As String = "" 'No of Report 
    Friend strPrintCopy As String = "" 'Print Copy Default
    Friend strPrintFrom As String = ""
    ''' <summary>
    ''' Print mode for reportView, cleared by Load. "PrintFire" asks for a printer once and then
    ''' prints each copy listed in frmCopyPrint.strClsValue. Any other value, with strPrintDefault
    ''' False, builds the report and then shows the print dialog. The value stays set after
    ''' btnPrint_Click returns.
    ''' </summary>
    Dim strPrintButtonInvLst As String = ""
    ''' <summary>
    ''' Late-bound report object. Members such as secCompImage, secPageHeader and the named
    ''' parameters are reached by name at run time, so each of the four report classes reportNm can
    ''' create must expose them, or the call throws inside reportView's Try.
    ''' </summary>
    Dim rpt
    Dim strFontNm As String = "" 'Challan Footer Note Font Name
    Dim strFontSize As String = "" 'Challan Footer Note Font Size
    Dim strFontStyle As String = "" 'Challan Footer Note Font Style
    Friend strPrintType As String = ""
    'Code For Moving Form Start Here
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer
    Dim IsFormBeingDragged As Boolean = False
    'Code For Moving Form End Here
    Dim TotalPage As Integer = 0

    ''' <summary>
    ''' Prepares the form: clears any print mode and copy list left from an earlier use, hooks hover
    ''' images for the toolbar, fits the form to the primary screen and builds the report once.
    ''' </summary>
    Private Sub rptChallans_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ltpRow As Integer
        strPrintButtonInvLst = ""
        ' Clearing the copy list matters because reportView splits any non-empty strClsValue on
        ' "#" and would otherwise pick copy names from an earlier print.
        frmCopyPrint.strClsValue = ""
        ' Every control in flwCnt gets both hover handlers; the handlers change images only for
        ' the six button names they check and leave other controls alone.
        For ltpRow = 0 To flwCnt.Controls.Count - 1
            AddHandler flwCnt.Controls(ltpRow).MouseEnter, AddressOf btn_MouseEnter
            AddHandler flwCnt.Controls(ltpRow).MouseLeave, AddressOf btn_MouseLeave
        Next
        lblRpt.Text = "Challan Details - Print Preview"
        ' The form is made 120 pixels narrower and 80 shorter than the screen. On a 1920 x 1080
        ' screen that is 1800 x 1000; if the form keeps that size, lessW = 1920 - 1800 = 120 and
        ' lessH = 1005 - 1000 = 5.
        Dim intW As Integer = Screen.PrimaryScreen.Bounds.Width - 120
        Dim intH As Integer = Screen.PrimaryScreen.Bounds.Height - 80
        Me.Size = New Size(intW, intH)
        Dim lessW As Integer = (intW + 120) - Me.Width
        Dim lessH As Integer = (intH + 5) - Me.Height
        CrystalReportViewer2.Width = Me.Width
        ' The viewer takes the full form width and leaves pnlBottom's height plus 60 pixels below
        ' it.
        CrystalReportViewer2.Height = Me.Height - (pnlBottom.Height + 60)
        ' Halving the gaps positions the form: 120 / 2 gives x = 60, and 5 / 2 = 2.5 is converted
        ' to Integer with banker's rounding, giving y = 2. Since lessW uses the form's actual
        ' width, the form is centred horizontally even if its size was limited.
        Me.Location = New Point(lessW / 2, lessH / 2)
        flwCnt.Width = Me.Width
        ' Whether Load previews or prints depends on strPrintDefault: with its default False the
        ' report is built and a print dialog appears, while True gives the preview.
        reportView()
    End Sub
    ''' <summary>
    ''' Loads the layout settings for strChlRepID from Report_Details and creates the report class
    ''' named by Crystal_Name. With no row, or a name outside the four below, rpt keeps its previous
    ''' value (Nothing on the first call). Any error here is shown in a message box.
    ''' </summary>
    Private Sub reportNm()
        Dim cmd As New OleDbCommand
        Dim dtAdapter As New OleDbDataAdapter
        Dim dtSet As New DataSet
        Dim inti As Integer = 0

        Dim strCrystalnm As String = ""
        Dim strReportId As String = ""
        Try
            ' ConnectionState.Open is 1 and Closed is 0, so any state other than closed closes the
            ' connection first; calling Open on an open connection would throw.
            If con.State Then con.Close()
            'Open Connection
            con.Open()
            'This query is used find the Name of Report which we call.like (Cryt_DctMemoSingle) Format. 
            cmd.Connection = con
            ' strChlRepID is placed into the SQL text directly, so it has to be a numeric id for
            ' the WHERE clause to parse.
            cmd.CommandText = "select Align_Format,LeftMargin,RightMargin,img1,img2,img3,img4,Cmp_StripImg,TopMargin,BottomMargin,RepID," & _
                              "Crystal_Name from Report_Details where RepID=" & strChlRepID

            dtAdapter.SelectCommand = cmd
            dtAdapter.Fill(dtSet, "Report_tb")

            ' inti is 0 here, so the test reads as "at least one row"; only the first row is used
            ' even if several share the RepID.
            If inti <= dtSet.Tables("Report_tb").Rows.Count - 1 Then
                'These Variable fIllR are used to fill the value Crystal_Name which fetch in query
                strRptId = dtSet.Tables("Report_tb").Rows(0).Item("RepID").ToString
                strCrystalnm = dtSet.Tables("Report_tb").Rows(0).Item("Crystal_Name").ToString
                strAdv1 = dtSet.Tables("Report_tb").Rows(0).Item("img1").ToString
                strAdv2 = dtSet.Tables("Report_tb").Rows(0).Item("img2").ToString
                strAdv3 = dtSet.Tables("Report_tb").Rows(0).Item("img3").ToString
                strAdv4 = dtSet.Tables("Report_tb").Rows(0).Item("img4").ToString
                strStripImag = dtSet.Tables("Report_tb").Rows(0).Item("Cmp_StripImg").ToString
                strTopMarg = dtSet.Tables("Report_tb").Rows(0).Item("TopMargin").ToString
                strBtmMarg = dtSet.Tables("Report_tb").Rows(0).Item("BottomMargin").ToString
                strRhtMarg = dtSet.Tables("Report_tb").Rows(0).Item("RightMargin").ToString
                strLftMarg = dtSet.Tables("Report_tb").Rows(0).Item("LeftMargin").ToString
                strRptType = dtSet.Tables("Report_tb").Rows(0).Item("Align_Format").ToString
            End If
            dtSet.Tables("Report_tb").Rows.Clear()
            ' Matched case-sensitively against exactly four class names. Align_Format is read
            ' separately, so reportView's dual or single handling follows strRptType and not the
            ' class chosen here.
            Select Case strCrystalnm
                Case "cryChallanDualLLBI"
                    rpt = New cryChallanDualLLBI
                Case "cryChallanDualLLBIAmt"
                    rpt = New cryChallanDualLLBIAmt
                Case "cryChallanSingleLLBI"
                    rpt = New cryChallanSingleLLBI
                Case "cryChallanSingleLLBIAmt"
                    rpt = New cryChallanSingleLLBIAmt
            End Select
        Catch ex As Exception
            ' The error is swallowed after the message, so reportView goes on with whatever rpt
            ' holds.
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the report and previews or prints it. One pass of the While loop runs the queries,
    ''' fills the data table, sets parameters and texts, then ends in one of three ways: preview,
    ''' print through a dialog, or one PrintFire copy. An error shown by the Catch ends the whole
    ''' loop, because control then reaches the final Exit While.
    ''' </summary>
    Sub reportView()
        'Define a challan data table to store various challan details
        Dim rowData As DataRow
        Dim strSubDetail() As String
        Dim strGrpGrp() As String
        Dim strPrnt As String = ""
        ' strClsValue has the form count#name,name: "3#Original,Duplicate,Triplicate" gives
        ' strSubDetail(0) = "3" and strGrpGrp holding the three names. A non-empty value needs a
        ' "#", otherwise strSubDetail(1) does not exist.
        Dim strPrintVal As String = frmCopyPrint.strClsValue.ToString()
        If strPrintVal = "" Then
        Else
            strSubDetail = strPrintVal.Split("#")
            strGrpGrp = (strSubDetail(1)).Split(",")
        End If
        Dim inti As Integer = 0
        If strPrintButtonInvLst = "PrintFire" Then
            ' The printer is chosen once, before any pass, so every copy in PrintFire mode goes to
            ' the same printer; cancelling builds nothing and leaves the current preview as it is.
            If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then ' forprintdialog 
                strPrnt = PrintDialog1.PrinterSettings.PrinterName
            Else
                Exit Sub
            End If
        End If
        ' Runs once, outside the loop, so every printed copy reuses the same rpt object and each
        ' pass only replaces its data, parameters and copy labels.
        reportNm()
        ' In PrintFire mode each pass rebuilds the data and prints one copy, and the loop ends at
        ' the Exit While once inti reaches the count. With "2#Original,Triplicate" the passes print
        ' with strChlCopyText1 and then strChlCopyText3. In every other mode the Exit While at the
        ' end stops after one pass.
        While (1)
            If strPrintVal = "" Then
            Else
                ' inti picks the copy name for this pass. A name other than Original, Duplicate or
                ' Triplicate, or an inti past the count, leaves strPrintCopy as it was.
                If inti <= Val(strSubDetail(0)) - 1 Then
                    If strGrpGrp(inti) = "Original" Then
                        strPrintCopy = strChlCopyText1
                    ElseIf strGrpGrp(inti) = "Duplicate" Then
                        strPrintCopy = strChlCopyText2
                    ElseIf strGrpGrp(inti) = "Triplicate" Then
                        strPrintCopy = strChlCopyText3
                    End If
                End If
            End If
            ' Rebuilt on every pass. The report's fields and the concat formulas below address
            ' these columns by name, so renaming one breaks both.
            Dim challanDataTable As New DataTable("Challan")
            'Add fields to challanDataTable
            challanDataTable.Columns.Add("Label1", Type.GetType("System.String"))
            challanDataTable.Columns.Add("Label2", Type.GetType("System.String"))
            challanDataTable.Columns.Add("Label3", Type.GetType("System.String"))
            challanDataTable.Columns.Add("Label4", Type.GetType("System.String"))
            challanDataTable.Columns.Add("Label5", Type.GetType("System.String"))
            challanDataTable.Columns.Add("Label6", Type.GetType("System.String"))
            challanDataTable.Columns.Add("Label7", Type.GetType("System.String"))
            challanDataTable.Columns.Add("Label8", Type.GetType("System.String"))
            challanDataTable.Columns.Add("Label9", Type.GetType("System.String"))
            challanDataTable.Columns.Add("Label10", Type.GetType("System.String"))
            challanDataTable.Columns.Add("Label11", Type.GetType("System.String"))
            challanDataTable.Columns.Add("Label12", Type.GetType("System.String"))
            challanDataTable.Columns.Add("Label13", Type.GetType("System.String"))
            challanDataTable.Columns.Add("Label14", Type.GetType("System.String"))
            challanDataTable.Columns.Add("Label15", Type.GetType("System.String"))
            challanDataTable.Columns.Add("Label16", Type.GetType("System.String"))
            challanDataTable.Columns.Add("Label17", Type.GetType("System.String"))
            challanDataTable.Columns.Add("Label18", Type.GetType("System.String"))
            challanDataTable.Columns.Add("Label19", Type.GetType("System.String"))
            challanDataTable.Columns.Add("Label20", Type.GetType("System.String"))
            challanDataTable.Columns.Add("Label21", Type.GetType("System.String"))
            challanDataTable.Columns.Add("Label22", Type.GetType("System.String"))
            challanDataTable.Columns.Add("Label23", Type.GetType("System.String"))
            challanDataTable.Columns.Add("Label24", Type.GetType("System.String"))
            challanDataTable.Columns.Add("Label25", Type.GetType("System.String"))
            challanDataTable.Columns.Add("Label26", Type.GetType("System.String"))
            challanDataTable.Columns.Add("Label27", Type.GetType("System.String"))
            challanDataTable.Columns.Add("Label28", Type.GetType("System.String"))
            ' Byte-array columns receive whole image files read below, and the same arrays go into
            ' every row.
            challanDataTable.Columns.Add("ADImage", Type.GetType("System.Byte[]"))
            challanDataTable.Columns.Add("ADImage2", Type.GetType("System.Byte[]"))
            challanDataTable.Columns.Add("ADImage3", Type.GetType("System.Byte[]"))
            challanDataTable.Columns.Add("ADImage4", Type.GetType("System.Byte[]"))
            challanDataTable.Columns.Add("bkImage", Type.GetType("System.Byte[]"))
            challanDataTable.Columns.Add("picCompDetails", Type.GetType("System.Byte[]"))
            ' strPath names the background image inside plugins\InventImage; if that file cannot
            ' be opened, NoPics.png is opened instead. This code is not inside reportView's Try,
            ' so if NoPics.png is missing too the exception leaves reportView.
            Dim fsData As IO.FileStream
            Try
                fsData = New _
                IO.FileStream(Application.StartupPath & _
                "\plugins\InventImage\" & strPath, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
            Catch ex As Exception
                fsData = New _
                IO.FileStream(Application.StartupPath & _
                "\plugins\InventImage\NoPics.png", IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
            End Try
            Dim brData As New IO.BinaryReader(fsData)
            ' The array is preallocated two bytes larger but at once replaced by ReadBytes, which
            ' returns exactly the bytes read: a 2048-byte file yields 2048 bytes. Closing the
            ' reader also closes the FileStream under it.
            Dim imgBkImage(fsData.Length + 1) As Byte
            imgBkImage = brData.ReadBytes(fsData.Length)
            brData.Close()
            ' The four advertisement images and the company strip follow the same pattern, each
            ' with its own NoPics.png fallback. FileShare.ReadWrite lets a file open even while
            ' another process holds it open for writing.
            Dim fsDataADImage1 As IO.FileStream
            Try
                fsDataADImage1 = New _
                IO.FileStream(Application.StartupPath & _
                "\plugins\InventImage\" & strAdv1, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
            Catch ex As Exception
                fsDataADImage1 = New _
                IO.FileStream(Application.StartupPath & _
                "\plugins\InventImage\NoPics.png", IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
            End Try
            Dim brDataADImage1 As New IO.BinaryReader(fsDataADImage1)
            Dim imgBkADImage1(fsDataADImage1.Length + 1) As Byte
            imgBkADImage1 = brDataADImage1.ReadBytes(fsDataADImage1.Length)
            brDataADImage1.Close()
            Dim fsDataADImage2 As IO.FileStream
            Try
                fsDataADImage2 = New _
                IO.FileStream(Application.StartupPath & _
                "\plugins\InventImage\" & strAdv2, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
            Catch ex As Exception
                fsDataADImage2 = New _
                IO.FileStream(Application.StartupPath & _
                "\plugins\InventImage\NoPics.png", IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
            End Try
            Dim brDataADImage2 As New IO.BinaryReader(fsDataADImage2)
            Dim imgBkADImage2(fsDataADImage2.Length + 1) As Byte
            imgBkADImage2 = brDataADImage2.ReadBytes(fsDataADImage2.Length)
            brDataADImage2.Close()
            Dim fsDataADImage3 As IO.FileStream
            Try
                fsDataADImage3 = New _
                IO.FileStream(Application.StartupPath & _
                "\plugins\InventImage\" & strAdv3, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
            Catch ex As Exception
                fsDataADImage3 = New _
                IO.FileStream(Application.StartupPath & _
                "\plugins\InventImage\NoPics.png", IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
            End Try
            Dim brDataADImage3 As New IO.BinaryReader(fsDataADImage3)
            Dim imgBkADImage3(fsDataADImage3.Length + 1) As Byte
            imgBkADImage3 = brDataADImage3.ReadBytes(fsDataADImage3.Length)
            brDataADImage3.Close()
            Dim fsDataADImage4 As IO.FileStream
            Try
                fsDataADImage4 = New _
                IO.FileStream(Application.StartupPath & _
                "\plugins\InventImage\" & strAdv4, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
            Catch ex As Exception
                fsDataADImage4 = New _
                IO.FileStream(Application.StartupPath & _
                "\plugins\InventImage\NoPics.png", IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
            End Try
            Dim brDataADImage4 As New IO.BinaryReader(fsDataADImage4)
            Dim imgBkADImage4(fsDataADImage4.Length + 1) As Byte
            imgBkADImage4 = brDataADImage4.ReadBytes(fsDataADImage4.Length)
            brDataADImage4.Close()
            Dim fsDataOth As IO.FileStream
            Try
                fsDataOth = New _
                IO.FileStream(Application.StartupPath & _
                "\plugins\InventImage\" & strStripImag, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
            Catch ex As Exception
                fsDataOth = New _
                IO.FileStream(Application.StartupPath & _
                "\plugins\InventImage\NoPics.png", IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
            End Try
            Dim brDataOth As New IO.BinaryReader(fsDataOth)
            Dim imgBkOth(fsDataOth.Length + 1) As Byte
            imgBkOth = brDataOth.ReadBytes(fsDataOth.Length)
            brDataOth.Close()

            Dim strHSBC As String = "" 'Challan - Other Details product HSN/CODE
            Dim strProdSize As String = "" 'Challan - Other Details Product Label - 22 'Product Size Dimension 1 
            Dim cmdLL As New OleDbCommand
            Dim dtAdapterLL As New OleDbDataAdapter
            Dim dtSetLL As New DataSet
            Dim cmdLL1 As New OleDbCommand
            Dim dtAdapterLL1 As New OleDbDataAdapter
            Dim dtSetLL1 As New DataSet
            Dim intRow As Integer = 0
            Dim m As Integer = 0
            Dim intCntCnst As Integer = 0
            ' Running total of item quantities for paramTotalQty. Val reads only the leading
            ' number, so a Qty of "12.5" adds 12.5 and a text that does not start with a number
            ' adds 0.
            Dim dblTotQty As Double = 0
            Try
                cmdLL.Connection = con
                cmdLL1.Connection = con
                'To Fill DataRow by fetching value from Data Base 
                cmdLL.CommandText = "Select * from Challan_Oth_Details c, Product_Details_tb p where " & _
                                      "c.Prod_Id=p.Prod_Id and c.Chl_No=? "
                cmdLL.Parameters.AddWithValue("@ChlNo", strChlNo)
                dtAdapterLL.SelectCommand = cmdLL
                dtAdapterLL.Fill(dtSetLL, "Chal_Othdtls")
                ' Cleared so cmdLL can be reused for the next queries without this parameter; the
                ' challan header query adds it again.
                cmdLL.Parameters.Clear()
                ' Index of the last item, or -1 when the challan has no items; used below to hold
                ' back the last row until the loop ends.
                Dim LLIntLtp As Integer = dtSetLL.Tables("Chal_Othdtls").Rows.Count - 1
                While (intRow <= dtSetLL.Tables("Chal_Othdtls").Rows.Count - 1)
                    dblTotQty = dblTotQty + Val(dtSetLL.Tables("Chal_Othdtls").Rows(intRow).Item("Qty").ToString)
                    rowData = challanDataTable.NewRow
                    ' 1-based serial number. A concat formula that targets Label5 runs after this
                    ' and would replace it.
                    rowData.Item("Label5") = intRow + 1
                    ' The same Label formulas are fetched again for every item. Fill appends to an
                    ' existing table, so the Rows.Clear after the inner loop keeps rows from
                    ' piling up from one item to the next.
                    cmdLL1.CommandText = "Select ApplyFormat,Align_Formula  from Report_Concat_Details_tb " & _
                                         "where Align_FieldObjNm like 'Label%' and RepID=" & strChlRepID

                    dtAdapterLL1.SelectCommand = cmdLL1
                    dtAdapterLL1.Fill(dtSetLL1, "Rpt_Cont_Dtls")
                    intCntCnst = 0
                    While (intCntCnst <= dtSetLL1.Tables("Rpt_Cont_Dtls").Rows.Count - 1)
                        strProdSize = ""
                        Dim LLDtSp1() As String
                        Dim LLDtSp2() As String
                        Dim LLDtSp3() As String
                        Dim strConcatValue As String
                        Dim strPrdSpc As String
                        Dim strLLField As String
                        ' Align_Formula is target=pieces, each side split on "|". For
                        ' "Label|7=Product_SubHead|Space|~(|Product_size|~)" the left side joins
                        ' to Label7, and the right side builds the sub-heading, a space, "(", the
                        ' size and ")". Text after a second "=" is dropped, since only the first
                        ' two parts are read.
                        strConcatValue = dtSetLL1.Tables("Rpt_Cont_Dtls").Rows(intCntCnst)("Align_Formula")

                        LLDtSp1 = strConcatValue.Split("=")
                        strPrdSpc = ""
                        LLDtSp3 = Nothing
                        strLLField = ""
                        LLDtSp3 = LLDtSp1(1).ToString.Split("|")
                        For m = 0 To LLDtSp3.Length - 1
                            strPrdSpc = LLDtSp3(m)
                            ' Piece keywords: an empty piece adds nothing, NewLine, Space and Tab
                            ' add those characters, X and - add themselves, "~text" adds the
                            ' literal text up to any second "~", and anything else names a value
                            ' of the current item.
                            If strPrdSpc = "" Then
                            ElseIf strPrdSpc = "NewLine" Then
                                strLLField = strLLField + vbNewLine
                            ElseIf strPrdSpc = "Space" Then
                                strLLField = strLLField + " "
                            ElseIf strPrdSpc = "Tab" Then
                                strLLField = strLLField + vbTab
                            ElseIf strPrdSpc = "X" Then
                                strLLField = strLLField + "X"
                            ElseIf strPrdSpc = "-" Then
                                strLLField = strLLField + "-"
                            ElseIf strPrdSpc.StartsWith("~") Then
                                LLDtSp2 = strPrdSpc.Split("~")
                                strLLField = strLLField + LLDtSp2(1)
                            Else
                                strHSBC = ""
                                ' The sub-heading is looked up through GetValuefromID with the
                                ' item's Prod_Rel_Id. An empty result trims the field instead, so
                                ' a Space or NewLine before it does not dangle.
                                If strPrdSpc = "Product_SubHead" Then
                                    If GetValuefromID("SubHeading", "Product_Sub_Rlation_tb", "Prod_Rel_Id=" & _
                                        dtSetLL.Tables("Chal_Othdtls").Rows(intRow).Item("Prod_Rel_Id")).ToString = "" Then
                                        strLLField = strLLField.TrimEnd
                                    Else
                                        strLLField = strLLField + GetValuefromID("SubHeading", "Product_Sub_Rlation_tb", "Prod_Rel_Id=" & _
                                                                                dtSetLL.Tables("Chal_Othdtls").Rows(intRow).Item("Prod_Rel_Id"))
                                    End If
                                ElseIf strPrdSpc = "HSN" Then
                                    ' With no HSN the label text before it is removed too. For
                                    ' pieces "NewLine|~HSN CODE :|HSN" the field is CR LF plus
                                    ' "HSN CODE :", Replace leaves CR LF, and the LF check trims
                                    ' it to empty. Replace removes every match in the field so
                                    ' far, not only a trailing one.
                                    strHSBC = dtSetLL.Tables("Chal_Othdtls").Rows(intRow).Item("Prod_HSN").ToString
                                    If strHSBC = "" Then
                                        strLLField = strLLField.TrimEnd.Replace("HSN CODE :", "")
                                        If Microsoft.VisualBasic.Right(strLLField, 1) = "[" Then
                                            strLLField = strLLField.TrimEnd.Replace("[", "")
                                        End If
                                        If Microsoft.VisualBasic.Right(strLLField, 1) = "]" Then
                                            strLLField = strLLField.TrimEnd.Replace("]", "")
                                        End If
                                        If Microsoft.VisualBasic.Right(strLLField, 1) = vbCr Then
                                            strLLField = strLLField.TrimEnd.Replace(vbCr, "")
                                        End If
                                        If Microsoft.VisualBasic.Right(strLLField, 1) = vbLf Then
                                            strLLField = strLLField.TrimEnd.Replace(vbLf, "")
                                        End If
                                    Else
                                        strLLField = strLLField + dtSetLL.Tables("Chal_Othdtls").Rows(intRow).Item("Prod_HSN").ToString
                                    End If
                                ElseIf strPrdSpc = "Unit_Name" Then
                                    ' The unit id comes from the column qualified with the c
                                    ' alias, so the challan item's unit is used; an empty unit
                                    ' name trims the field as above.
                                    Dim strRs As String = GetValuefromID("Unit_Name", "Unit_Dtls", "Unit_id=" & _
                                    dtSetLL.Tables("Chal_Othdtls").Rows(intRow).Item("c.Unit_Id").ToString)
                                    If strRs = "" Then
                                        strLLField = strLLField.TrimEnd
                                    Else
                                        strLLField = strLLField + strRs
                                    End If
                                ElseIf strPrdSpc = "Product_size" Then
                                    ' Sizes are joined with " X ", and empty or "NA" sizes are
                                    ' skipped. Sizes 2 and 3 are added only after a size 1: "10",
                                    ' "NA", "20" gives "10 X 20", while "", "5", "8" gives an
                                    ' empty text. strProdSize starts empty for each formula row.
                                    If dtSetLL.Tables("Chal_Othdtls").Rows(intRow).Item("Product_size1").ToString() = "" Or dtSetLL.Tables("Chal_Othdtls").Rows(intRow).Item("Product_size1").ToString() = "NA" Then
                                    Else
                                        strProdSize = dtSetLL.Tables("Chal_Othdtls").Rows(intRow).Item("Product_size1").ToString()
                                    End If
                                    If dtSetLL.Tables("Chal_Othdtls").Rows(intRow).Item("Product_size2").ToString() = "" Or dtSetLL.Tables("Chal_Othdtls").Rows(intRow).Item("Product_size2").ToString() = "NA" Then
                                    Else
                                        If strProdSize = "" Then
                                        Else

                                            strProdSize = strProdSize + " X " + dtSetLL.Tables("Chal_Othdtls").Rows(intRow).Item("Product_size2").ToString()
                                        End If

                                    End If
                                    If dtSetLL.Tables("Chal_Othdtls").Rows(intRow).Item("Product_size3").ToString() = "" Or dtSetLL.Tables("Chal_Othdtls").Rows(intRow).Item("Product_size3").ToString() = "NA" Then
                                    Else
                                        If strProdSize = "" Then
                                        Else

                                            strProdSize = strProdSize + " X " + dtSetLL.Tables("Chal_Othdtls").Rows(intRow).Item("Product_size3").ToString()
                                        End If
                                    End If
                                    strLLField = strLLField + strProdSize
                                Else
                                    ' Any other piece is a column of the joined item row. An empty
                                    ' value trims the field; a name that is not a column throws,
                                    ' and the outer Catch reports it and ends the loop.
                                    If dtSetLL.Tables("Chal_Othdtls").Rows(intRow).Item(strPrdSpc).ToString = "" Then
                                        strLLField = strLLField.TrimEnd
                                    Else
                                        strLLField = strLLField + dtSetLL.Tables("Chal_Othdtls").Rows(intRow).Item(strPrdSpc).ToString
                                    End If

                                End If
                            End If
                        Next
                        ' Formatting works on Val of the whole field, and Val stops at the first
                        ' character it cannot read: "1250.5" stays 1250.5, but "1,250" becomes 1.
                        If dtSetLL1.Tables("Rpt_Cont_Dtls").Rows(intCntCnst).Item("ApplyFormat").ToString() = "Yes" Then
                            strLLField = Validation.applyRuppeesformat(Val(strLLField))
                        End If
                        Dim strProdSpcNm As String = strLLField
                        strLLField = ""
                        strPrdSpc = ""
                        ' The left-side pieces are joined without separators to name the target
                        ' column; a name that is not a Challan column makes the assignment throw.
                        Dim LLDt1() As String = LLDtSp1(0).ToString.Split("|")
                        For m = 0 To LLDt1.Length - 1
                            strPrdSpc = LLDt1(m)
                            If strPrdSpc = "" Then
                            Else
                                strLLField = strLLField + strPrdSpc
                            End If
                        Next
                        rowData(strLLField) = strProdSpcNm
                        Array.Clear(LLDtSp3, 0, LLDtSp3.Length)
                        intCntCnst = intCntCnst + 1
                    End While
                    dtSetLL1.Tables("Rpt_Cont_Dtls").Rows.Clear()
                    rowData.Item("bkImage") = imgBkImage
                    ' The first two advertisement images go into ADImage3 and ADImage4, and the
                    ' background and company strip into bkImage and picCompDetails.
                    rowData.Item("ADImage3") = imgBkADImage1
                    rowData.Item("ADImage4") = imgBkADImage2
                    rowData.Item("picCompDetails") = imgBkOth
                    ' Every item becomes exactly one row, but the last one is added only after the
                    ' loop. Earlier rows get ADImage and ADImage2 (images three and four, as in the
                    ' other reports) after being added, which still changes the row now held in the
                    ' table.
                    If intRow = LLIntLtp Then
                    Else
                        challanDataTable.Rows.Add(rowData)
                    End If
                    rowData.Item("ADImage") = imgBkADImage3
                    rowData.Item("ADImage2") = imgBkADImage4
                    intRow = intRow + 1
                End While
                ' With no items rowData was never assigned, so the Add below receives Nothing and
                ' throws; the Catch shows the message and the rest of the pass is skipped.
                dtSetLL.Tables("Chal_Othdtls").Rows.Clear()
                challanDataTable.Rows.Add(rowData)
                rpt.SetDataSource(challanDataTable)
                'Query to display all Product details end here
                'Code for Labels Details
                Dim strLbl As String = "" 'Challan Formula Setting Used to get Label
                Dim strFObj As String = "" 'Challan Formula Setting Used to get Rpt_Obj Label 1 to 32
                'Query to fetch value from Challan_AlignCumFormulaSetting_tb
                cmdLL.CommandText = "Select Rpt_Obj, Challan_ColumnNm,Challan_CustomizedText from Challan_AlignCumFormulaSetting_tb where RepId=" & strChlRepID
                dtAdapterLL.SelectCommand = cmdLL
                dtAdapterLL.Fill(dtSetLL, "Challan_Formuladtls")
                intRow = 0
                While (intRow <= dtSetLL.Tables("Challan_Formuladtls").Rows.Count - 1)
                    strFObj = dtSetLL.Tables("Challan_Formuladtls").Rows(intRow)("Rpt_Obj").ToString()
                    If strFObj = "" Then
                    Else
                        If dtSetLL.Tables("Challan_Formuladtls").Rows(intRow)("Challan_CustomizedText").ToString() = "" Then
                            strLbl = dtSetLL.Tables("Challan_Formuladtls").Rows(intRow)("Challan_ColumnNm")
                        Else
                            strLbl = dtSetLL.Tables("Challan_Formuladtls").Rows(intRow)("Challan_CustomizedText")
                        End If
                        Dim strLoadReport As TextObject
                        strLoadReport = CType(rpt.ReportDefinition.ReportObjects(strFObj), TextObject)
                        strLoadReport.Text = strLbl
                        ' A second object with the same name plus a trailing 1, when the report
                        ' has one, receives the same heading; when it does not, the lookup error
                        ' is ignored.
                        Try
                            Dim strLoadReport1 As TextObject
                            strLoadReport1 = CType(rpt.ReportDefinition.ReportObjects(strFObj & "1"), TextObject)
                            strLoadReport1.Text = strLbl
                        Catch ex As Exception

                        End Try
                    End If
                    intRow = intRow + 1
                End While
                dtSetLL.Tables("Challan_Formuladtls").Rows.Clear()
                'Code for Extra Details like customer name,address,chl,no,date etc.
                Dim strCustAdd1 As String = "" 'Customer Address 1 in Challan_Details_tb
                Dim strCustMaster As String = "" 'City Master used to concat city in address 1
                Dim strCustAdd12 As String = "" 'Customer Address 2 in Challan_Details_tb
                Dim strCustAdd2 As String = ""
                Dim strCustAdd23 As String = "" 'Customer Address 3 in Challan_Details_tb
                Dim strCustMaster2 As String = "" 'City Master used to concat city in address 2
                Dim strState As String = "" 'State Master used to concat state name in address 1 
                Dim strState2 As String = "" 'State Master used to concat state name in address 2
                Dim strTelExt As String = "" 'Find the field is empty or not to concat various telephone no 
                Dim strUsVat As String 'Challan Details - Customer GSTVat Label - 62
                Dim strChlNm As String 'To concat P in chl.no if Chl. Prefix YN False 
                Dim strCustNm As String = ""
                intRow = 0
                'Query for find value of challan
                cmdLL.CommandText = "Select * from Challan_Details_tb cd, Customer_Details_tb c  where cd.Customer_ID=c.Customer_ID and cd.Chl_No=? "
                cmdLL.Parameters.AddWithValue("@ChlNo", strChlNo)
                dtAdapterLL.SelectCommand = cmdLL
                dtAdapterLL.Fill(dtSetLL, "Challan_dtls")
                cmdLL.Parameters.Clear()
                If (intRow <= dtSetLL.Tables("Challan_dtls").Rows.Count - 1) Then
                    rpt.SetParameterValue("paramCustName", dtSetLL.Tables("Challan_dtls").Rows(0).Item("Customer_Name").ToString())
                    ' The billing address joins AddressB1 to B3 with a comma and a space, ends the
                    ' line with a comma, then adds city, pincode and state. B1 "12 Main Rd", B2
                    ' empty, B3 "Sector 4", city "Rivertown", pincode "411001" and state
                    ' "Hillshire" give "12 Main Rd, Sector 4," CR LF "Rivertown - 411001,
                    ' Hillshire."
                    strCustAdd1 = dtSetLL.Tables("Challan_dtls").Rows(0).Item("Customer_AddressB1").ToString
                    If strCustAdd1 = "" Then
                    Else
                        ' Each comma test looks only at the last character, so a part already
                        ' ending in "," does not get a second one.
                        If Microsoft.VisualBasic.Right(strCustAdd1, 1) = "," Then
                        Else
                            strCustAdd1 = strCustAdd1 + ","
                        End If
                    End If
                    If strCustAdd1 = "" Then
                        strCustAdd1 = dtSetLL.Tables("Challan_dtls").Rows(0).Item("Customer_AddressB2").ToString
                    Else
                        If dtSetLL.Tables("Challan_dtls").Rows(0).Item("Customer_AddressB2").ToString = "" Then
                        Else
                            strCustAdd1 = strCustAdd1 + " " + dtSetLL.Tables("Challan_dtls").Rows(0).Item("Customer_AddressB2").ToString
                        End If

                    End If
                    If strCustAdd1 = "" Then
                    Else
                        If Microsoft.VisualBasic.Right(strCustAdd1, 1) = "," Then
                        Else
                            strCustAdd1 = strCustAdd1 + ","
                        End If
                    End If
                    If strCustAdd1 = "" Then
                        strCustAdd1 = dtSetLL.Tables("Challan_dtls").Rows(0).Item("Customer_AddressB3").ToString
                    Else
                        If dtSetLL.Tables("Challan_dtls").Rows(0).Item("Customer_AddressB3").ToString = "" Then
                        Else
                            strCustAdd1 = strCustAdd1 + " " + dtSetLL.Tables("Challan_dtls").Rows(0).Item("Customer_AddressB3").ToString
                        End If

                    End If
                    If strCustAdd1 = "" Then
                    Else
                        If Microsoft.VisualBasic.Right(strCustAdd1, 1) = "," Then
                        Else
                            strCustAdd1 = strCustAdd1 + ","
                        End If
                    End If
                    If strCustAdd1 = "" Then
                    Else
                        If Microsoft.VisualBasic.Right(strCustAdd1, 1) = "," Then
                            strCustAdd1 = strCustAdd1 + vbCrLf
                        Else
                            strCustAdd1 = strCustAdd1 + "," + vbCrLf
                        End If
                    End If
                    ' City and state come from Master_City_info only when Master_ID is set and not
                    ' "0"; the state is added even when the city text is empty.
                    If dtSetLL.Tables("Challan_dtls").Rows(0).Item("Master_ID").ToString = "" Or dtSetLL.Tables("Challan_dtls").Rows(0).Item("Master_ID").ToString = "0" Then
                    Else
                        cmdLL1.CommandText = "Select * from Master_City_info where Master_ID=" & dtSetLL.Tables("Challan_dtls").Rows(0).Item("Master_ID").ToString()
                        dtAdapterLL1.SelectCommand = cmdLL1
                        dtAdapterLL1.Fill(dtSetLL1, "MasterCity")
                        strState = dtSetLL1.Tables("MasterCity").Rows(0).Item("Master_State").ToString()
                        strCustMaster = dtSetLL1.Tables("MasterCity").Rows(0).Item("Master_City").ToString()
                        dtSetLL1.Tables("MasterCity").Rows.Clear()
                    End If
                    If strCustMaster = "" Then
                    Else
                        strCustAdd1 = strCustAdd1 + "" + strCustMaster
                    End If
                    ' The pincode joins with "-" right after a comma or " - " otherwise, and
                    ' always leaves a trailing comma for the state step to follow.
                    If dtSetLL.Tables("Challan_dtls").Rows(0).Item("Pincode").ToString = "" Then
                    Else
                        If Microsoft.VisualBasic.Right(strCustAdd1, 1) = "," Then
                            strCustAdd1 = strCustAdd1 + "-" + dtSetLL.Tables("Challan_dtls").Rows(0).Item("Pincode").ToString + ","
                        Else
                            strCustAdd1 = strCustAdd1 + " - " + dtSetLL.Tables("Challan_dtls").Rows(0).Item("Pincode").ToString + ","
                        End If
                    End If
                    If strState = "" Then
                    Else
                        If Microsoft.VisualBasic.Right(strCustAdd1, 1) = "," Then
                            strCustAdd1 = strCustAdd1 + " " + strState + "."
                        Else
                            strCustAdd1 = strCustAdd1 + "," + strState + "."
                        End If
                    End If
                    ' Tele1, Tele2 and Mob1 are joined with "/ ". Tele1 "2345", Tele2 empty and
                    ' Mob1 "98765" give "Tele : 2345/ 98765"; with Mob1 empty as well the text
                    ' stays "Tele : 2345/".
                    strTelExt = dtSetLL.Tables("Challan_dtls").Rows(0).Item("Customer_Tele1").ToString
                    If strTelExt = "" Then
                    Else
                        If Microsoft.VisualBasic.Right(strTelExt, 1) = "/" Then
                        Else
                            strTelExt = strTelExt + "/"
                        End If
                    End If
                    If strTelExt = "" Then
                        strTelExt = dtSetLL.Tables("Challan_dtls").Rows(0).Item("Customer_Tele2").ToString
                    Else
                        If dtSetLL.Tables("Challan_dtls").Rows(0).Item("Customer_Tele2").ToString = "" Then
                        Else
                            strTelExt = strTelExt + " " + dtSetLL.Tables("Challan_dtls").Rows(0).Item("Customer_Tele2").ToString
                        End If

                    End If
                    If strTelExt = "" Then
                    Else
                        If Microsoft.VisualBasic.Right(strTelExt, 1) = "/" Then
                        Else
                            strTelExt = strTelExt + "/"
                        End If
                    End If
                    If strTelExt = "" Then
                        strTelExt = dtSetLL.Tables("Challan_dtls").Rows(0).Item("Customer_Mob1").ToString
                    Else
                        If dtSetLL.Tables("Challan_dtls").Rows(0).Item("Customer_Mob1").ToString = "" Then
                        Else
                            strTelExt = strTelExt + " " + dtSetLL.Tables("Challan_dtls").Rows(0).Item("Customer_Mob1").ToString
                        End If
                    End If
                    If strTelExt = "" Then
                    Else
                        strTelExt = "Tele : " + strTelExt
                    End If
                    ' The telephone line is appended after a CR LF even when it is empty, so the
                    ' billing text then ends with a line break.
                    strCustAdd1 = strCustAdd1 + vbCrLf + strTelExt
                    ' The shipping address repeats the billing steps with AddressS1 to S3,
                    ' Master_ID2 and Pincode2, but gets no telephone line.
                    strCustAdd12 = dtSetLL.Tables("Challan_dtls").Rows(0).Item("Customer_AddressS1").ToString
                    If strCustAdd12 = "" Then
                    Else
                        If Microsoft.VisualBasic.Right(strCustAdd12, 1) = "," Then
                        Else
                            strCustAdd12 = strCustAdd12 + ","
                        End If
                    End If
                    If strCustAdd12 = "" Then
                        strCustAdd12 = dtSetLL.Tables("Challan_dtls").Rows(0).Item("Customer_AddressS2").ToString
                    Else
                        If dtSetLL.Tables("Challan_dtls").Rows(0).Item("Customer_AddressS2").ToString = "" Then
                        Else
                            strCustAdd12 = strCustAdd12 + " " + dtSetLL.Tables("Challan_dtls").Rows(0).Item("Customer_AddressS2").ToString
                        End If

                    End If
                    If strCustAdd12 = "" Then
                    Else
                        If Microsoft.VisualBasic.Right(strCustAdd12, 1) = "," Then
                        Else
                            strCustAdd12 = strCustAdd12 + ","
                        End If
                    End If
                    If strCustAdd12 = "" Then
                        strCustAdd12 = dtSetLL.Tables("Challan_dtls").Rows(0).Item("Customer_AddressS3").ToString
                    Else
                        If dtSetLL.Tables("Challan_dtls").Rows(0).Item("Customer_AddressS3").ToString = "" Then
                        Else
                            strCustAdd12 = strCustAdd12 + " " + dtSetLL.Tables("Challan_dtls").Rows(0).Item("Customer_AddressS3").ToString
                        End If

                    End If
                    If strCustAdd12 = "" Then
                    Else
                        If Microsoft.VisualBasic.Right(strCustAdd12, 1) = "," Then
                        Else
                            strCustAdd12 = strCustAdd12 + ","
                        End If
                    End If
                    If strCustAdd12 = "" Then
                    Else
                        If Microsoft.VisualBasic.Right(strCustAdd12, 1) = "," Then
                            strCustAdd12 = strCustAdd12 + vbCrLf
                        Else
                            strCustAdd12 = strCustAdd12 + "," + vbCrLf
                        End If
                    End If
                    If dtSetLL.Tables("Challan_dtls").Rows(0).Item("Master_ID2").ToString = "" Or dtSetLL.Tables("Challan_dtls").Rows(0).Item("Master_ID2").ToString = "0" Then
                    Else
                        cmdLL1.CommandText = "Select * from Master_City_info where Master_ID=" & dtSetLL.Tables("Challan_dtls").Rows(0).Item("Master_ID2").ToString()
                        dtAdapterLL1.SelectCommand = cmdLL1
                        dtAdapterLL1.Fill(dtSetLL1, "MasterCity")
                        strState2 = dtSetLL1.Tables("MasterCity").Rows(0).Item("Master_State").ToString()
                        strCustMaster2 = dtSetLL1.Tables("MasterCity").Rows(0).Item("Master_City").ToString()
                        dtSetLL1.Tables("MasterCity").Rows.Clear()
                    End If
                    If strCustMaster2 = "" Then
                    Else
                        strCustAdd12 = strCustAdd12 + "" + strCustMaster2
                    End If
                    If dtSetLL.Tables("Challan_dtls").Rows(0).Item("Pincode2").ToString = "" Then
                    Else
                        If Microsoft.VisualBasic.Right(strCustAdd12, 1) = "," Then
                            strCustAdd12 = strCustAdd12 + "-" + dtSetLL.Tables("Challan_dtls").Rows(0).Item("Pincode2").ToString + ","
                        Else
                            strCustAdd12 = strCustAdd12 + " - " + dtSetLL.Tables("Challan_dtls").Rows(0).Item("Pincode2").ToString + ","
                        End If
                    End If
                    If strState2 = "" Then
                    Else
                        If Microsoft.VisualBasic.Right(strCustAdd12, 1) = "," Then
                            strCustAdd12 = strCustAdd12 + " " + strState2 + "."
                        Else
                            strCustAdd12 = strCustAdd12 + "," + strState2 + "."
                        End If
                    End If

                    strUsVat = ""
                    ' If every shipping part is empty, paramCustAdd2 repeats the whole billing
                    ' text, telephone line included.
                    If strCustAdd12 = "" Then
                        strCustAdd12 = strCustAdd1
                    End If
                    rpt.SetParameterValue("paramCustAdd", strCustAdd1)
                    rpt.SetParameterValue("paramCustAdd2", strCustAdd12)
                    strChlNm = dtSetLL.Tables("Challan_dtls").Rows(0).Item("Chl_No").ToString
                    ' When strChlPreYN is "False" the stored number is split on "-" and its second
                    ' part follows strChlPreFix: "CH-0042" with prefix "DC" prints "DC 0042". A
                    ' number without "-" has no second part and makes this step throw.
                    If strChlPreYN = "False" Then
                        Dim ChlManRange() As String = Nothing
                        ChlManRange = strChlNm.Split("-")
                        strChlNm = strChlPreFix + " " + ChlManRange(1)
                        Array.Clear(ChlManRange, 0, ChlManRange.Length)
                    End If
                    Dim strGSTApp As Boolean = False
                    ' Customer_GSTApplicable is read as Boolean. False prints the stored number as
                    ' it is; True prints "Unregistered" when the stored number is "NA" and the
                    ' number itself otherwise.
                    strGSTApp = dtSetLL.Tables("Challan_dtls").Rows(0).Item("Customer_GSTApplicable")
                    If strGSTApp = False Then
                        strUsVat = "GST No.: " + dtSetLL.Tables("Challan_dtls").Rows(0).Item("Customer_GST_NO").ToString()
                    Else
                        If dtSetLL.Tables("Challan_dtls").Rows(0).Item("Customer_GST_NO").ToString = "NA" Then
                            strUsVat = "GST No.: Unregistered"
                        Else
                            strUsVat = "GST No.: " + dtSetLL.Tables("Challan_dtls").Rows(0).Item("Customer_GST_NO").ToString()
                        End If
                    End If
                    rpt.SetParameterValue("paramCustVat", strUsVat)
                    rpt.SetParameterValue("paramChallanNo", strChlNm)
                    ' Format with "#.##" keeps at most two decimals and drops trailing zeros: 12.5
                    ' prints "12.5", 3.456 prints "3.46" and 10 prints "10".
                    rpt.SetParameterValue("paramTotalQty", Format(dblTotQty, "#.##"))
                    ' Dates go to the report already formatted as dd/MM/yyyy text, so the report
                    ' layout cannot reformat them.
                    rpt.SetParameterValue("paramChallanDate", Format(dtSetLL.Tables("Challan_dtls").Rows(0).Item("Chl_Date"), "dd/MM/yyyy"))
                    rpt.SetParameterValue("paramOrderNo", dtSetLL.Tables("Challan_dtls").Rows(0).Item("Req_No").ToString)
                    rpt.SetParameterValue("paramOrderDt", Format(dtSetLL.Tables("Challan_dtls").Rows(0).Item("Req_Date"), "dd/MM/yyyy"))
                    rpt.SetParameterValue("paramCustom", dtSetLL.Tables("Challan_dtls").Rows(0).Item("Chl_Cust1").ToString)
                    rpt.SetParameterValue("paramCustom2", dtSetLL.Tables("Challan_dtls").Rows(0).Item("Chl_Cust2").ToString)
                    rpt.SetParameterValue("paramCustom3", dtSetLL.Tables("Challan_dtls").Rows(0).Item("Chl_Cust3").ToString)
                    rpt.SetParameterValue("paramCustom4", dtSetLL.Tables("Challan_dtls").Rows(0).Item("Chl_Cust4").ToString)
                End If
                dtSetLL.Tables("Challan_dtls").Rows.Clear()

                ' The company GST number gets its "GST No. " prefix only when one exists; an empty
                ' one stays empty.
                Dim strComPANYd1 As String
                strComPANYd1 = strCmpGST
                If strComPANYd1 = "" Then
                Else
                    strComPANYd1 = "GST No. " + strComPANYd1
                End If
                ' With strChlPrint "blank" the company strip and the page header are alternatives
                ' chosen by strChlStripImgYN; any other value hides both. The advertisement header
                ' and footer sections are hidden in every case.
                If strChlPrint = "blank" Then
                    If strChlStripImgYN = "False" Then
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

                rpt.SetParameterValue("paramVat", strComPANYd1)
                rpt.SetParameterValue("paramChallanHeader", strChlHead)
                rpt.SetParameterValue("paramTerms", strChlTrms)
                rpt.SetParameterValue("paramCMPName", strCmpName)
                rpt.SetParameterValue("paramCmpNameSign", strCmpName)
                rpt.SetParameterValue("paramAdd", strCmpAdd)
                rpt.SetParameterValue("paramAdd2", strCmpAdd2)
                rpt.SetParameterValue("paramSign", strChlSignDtls)
                rpt.SetParameterValue("paramGodNM", strGod)
                rpt.SetParameterValue("paramBuLin", strBusiLn)
                rpt.SetParameterValue("paramWeb", strWebsite)
                rpt.SetParameterValue("paramEmail", strEmail1)
                ' Tele1 and Mob1 are joined by " / " when both exist, otherwise whichever is set
                ' is used: "2345" and "98765" give "2345 / 98765".
                Dim strTeleMob As String = ""
                strTeleMob = strTele1
                If strTele1 = "" Then
                    strTeleMob = strMob1
                Else
                    If Not strMob1 = "" Then
                        strTeleMob = strTele1 + " / " + strMob1
                    End If
                End If
                rpt.SetParameterValue("paramContact", strTeleMob)
                ' Second formula pass, for targets that are not Label columns. Pieces name report
                ' parameters, read through the first of their current values, or text objects
                ' whose text is copied. The result goes to a parameter of the target name, or to a
                ' text object when no such parameter exists.
                cmdLL1.CommandText = "Select ApplyFormat,Align_Formula  from Report_Concat_Details_tb " & _
                                             "where Align_FieldObjNm NOT like 'Label%' and RepID=" & strChlRepID
                dtAdapterLL1.SelectCommand = cmdLL1
                dtAdapterLL1.Fill(dtSetLL1, "Rpt_Cont_Dtls")
                intCntCnst = 0
                While (intCntCnst <= dtSetLL1.Tables("Rpt_Cont_Dtls").Rows.Count - 1)
                    Dim strConcatValue As String
                    Dim strPrdSpc As String
                    Dim strLLField As String
                    Dim LLDtSp1() As String
                    Dim LLDtSp2() As String
                    Dim LLDtSp3() As String
                    strConcatValue = dtSetLL1.Tables("Rpt_Cont_Dtls").Rows(intCntCnst)("Align_Formula")
                    LLDtSp1 = strConcatValue.Split("=")
                    strPrdSpc = ""
                    LLDtSp3 = Nothing
                    LLDtSp2 = Nothing
                    strLLField = ""
                    LLDtSp3 = LLDtSp1(1).ToString.Split("|")
                    For m = 0 To LLDtSp3.Length - 1
                        strPrdSpc = LLDtSp3(m)


                        If strPrdSpc = "" Then
                        ElseIf strPrdSpc = "NewLine" Then
                            strLLField = strLLField + vbNewLine
                        ElseIf strPrdSpc = "Space" Then
                            strLLField = strLLField + " "
                        ElseIf strPrdSpc = "Tab" Then
                            strLLField = strLLField + vbTab
                        ElseIf strPrdSpc = "X" Then
                            strLLField = strLLField + "X"
                        ElseIf strPrdSpc = "-" Then
                            strLLField = strLLField + "-"
                        ElseIf strPrdSpc.StartsWith("~") Then
                            LLDtSp2 = strPrdSpc.Split("~")
                            strLLField = strLLField + LLDtSp2(1)
                        Else
                            ' A piece that is not a parameter name makes the lookup throw and is
                            ' read as a text object instead; if it is neither, the error from the
                            ' second lookup reaches the outer Catch.
                            Try
                                Dim prmField As ParameterFieldDefinition
                                prmField = CType(rpt.DataDefinition.ParameterFields.Item(strPrdSpc), ParameterFieldDefinition)
                                For Each discreteval As ParameterDiscreteValue In prmField.CurrentValues
                                    If discreteval.Value.ToString() = "" Then
                                        strLLField = strLLField.TrimEnd
                                    Else
                                        strLLField = strLLField & discreteval.Value
                                    End If
                                    ' Only the first current value is used, even for a parameter
                                    ' that holds several.
                                    Exit For
                                Next
                            Catch ex As Exception
                                Dim strLoadReport As TextObject
                                strLoadReport = CType(rpt.ReportDefinition.ReportObjects(strPrdSpc), TextObject)
                                strLLField = strLLField + strLoadReport.Text
                            End Try


                        End If
                    Next
                    If dtSetLL1.Tables("Rpt_Cont_Dtls").Rows(intCntCnst).Item("ApplyFormat").ToString() = "Yes" Then
                        strLLField = Validation.applyRuppeesformat(Val(strLLField))
                    End If
                    Dim strProdSpcNm As String = strLLField
                    strLLField = ""
                    strPrdSpc = ""
                    Dim LLDt1() As String = LLDtSp1(0).ToString.Split("|")
                    For m = 0 To LLDt1.Length - 1
                        strPrdSpc = LLDt1(m)
                        If strPrdSpc = "" Then
                        Else
                            strLLField = strLLField + strPrdSpc
                        End If
                    Next
                    ' SetParameterValue throws for a name that is not a parameter, so the target
                    ' is then treated as a text object with that name.
                    Try
                        rpt.SetParameterValue(strLLField, strProdSpcNm)
                    Catch ex As Exception
                        Dim strLoadReport As TextObject
                        strLoadReport = CType(rpt.ReportDefinition.ReportObjects(strLLField), TextObject)
                        strLoadReport.Text = strProdSpcNm
                    End Try
                    Array.Clear(LLDtSp3, 0, LLDtSp3.Length)
                    intCntCnst = intCntCnst + 1
                End While
                dtSetLL1.Tables("Rpt_Cont_Dtls").Rows.Clear()
                If strChlPrint = "print" Then
                    Dim prPrintMargin As PageMargins
                    ' Only the "print" setting replaces the margins; for other values the report
                    ' keeps the margins stored in its class.
                    prPrintMargin.bottomMargin = Val(strBtmMarg) * 1440
                    prPrintMargin.topMargin = Val(strTopMarg) * 1440
                    prPrintMargin.leftMargin = Val(strLftMarg) * 1440
                    prPrintMargin.rightMargin = Val(strRhtMarg) * 1440
                    rpt.PrintOptions.ApplyPageMargins(prPrintMargin)

                End If
                ' Preview path: dual layouts show copy texts 1 and 2, single ones show
                ' strPrintCopy, and the pass then ends without printing.
                If strPrintDefault = True Then
                    If strRptType = "dual" Then
                        Dim txt_Copy As TextObject = rpt.ReportDefinition.ReportObjects("txt_Copy")
                        txt_Copy.Text = strChlCopyText1
                        Dim txt_Copy1 As TextObject = rpt.ReportDefinition.ReportObjects("txt_Copy1")
                        txt_Copy1.Text = strChlCopyText2
                    Else
                        Dim txt_Copy As TextObject = rpt.ReportDefinition.ReportObjects("txt_Copy")
                        txt_Copy.Text = strPrintCopy
                    End If
                    CrystalReportViewer2.ReportSource = rpt
                Else
                    Dim intPCount As Integer = rpt.FormatEngine.GetLastPageNumber(New ReportPageRequestContext())
                    If strPrintButtonInvLst = "PrintFire" Then
                        ' In PrintFire mode dual layouts put this pass's copy name in txt_Copy and
                        ' copy text 2 in txt_Copy1 on every pass.
                        If strRptType = "dual" Then
                            Dim txt_Copy As TextObject = rpt.ReportDefinition.ReportObjects("txt_Copy")
                            txt_Copy.Text = strPrintCopy
                            Dim txt_Copy1 As TextObject = rpt.ReportDefinition.ReportObjects("txt_Copy1")
                            txt_Copy1.Text = strChlCopyText2
                        Else
                            Dim txt_Copy As TextObject = rpt.ReportDefinition.ReportObjects("txt_Copy")
                            txt_Copy.Text = strPrintCopy
                        End If
                        ' Leaving here skips the page-label update below.
                        If inti = Val(strSubDetail(0)) Then
                            Exit While
                        End If
                        ' With "0#Original" the check above ends the loop before anything prints;
                        ' with "1#Original" one copy prints and the check after the increment ends
                        ' it.
                        rpt.PrintOptions.PrinterName = strPrnt
                        ' PrintToPrinter(1, True, 0, 0) prints one collated copy, and start and
                        ' end page 0 mean all pages.
                        rpt.PrintToPrinter(1, True, 0, 0)
                        inti = inti + 1
                        If inti = Val(strSubDetail(0)) Then Exit While
                        ' Continue While goes back to the loop head and skips the Exit While after
                        ' the Try; the Finally still closes con on the way.
                        Continue While
                    Else
                        If strRptType = "dual" Then
                            Dim txt_Copy As TextObject = rpt.ReportDefinition.ReportObjects("txt_Copy")
                            txt_Copy.Text = strChlCopyText1
                            Dim txt_Copy1 As TextObject = rpt.ReportDefinition.ReportObjects("txt_Copy1")
                            txt_Copy1.Text = strChlCopyText2
                        Else
                            Dim txt_Copy As TextObject = rpt.ReportDefinition.ReportObjects("txt_Copy")
                            txt_Copy.Text = strPrintCopy
                        End If
                        ' Shown only after the report is fully built. Cancelling prints nothing,
                        ' and the viewer keeps the source it had.
                        If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then ' forprintdialog 
                            strPrnt = PrintDialog1.PrinterSettings.PrinterName
                            rpt.PrintOptions.PrinterName = strPrnt
                            rpt.PrintToPrinter(1, True, 0, 0)
                        End If
                    End If
                End If
                ' Navigation starts on page 1: a single page disables all four buttons, while more
                ' pages enable only Next and Last.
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
            Finally
                con.Close()
            End Try
            Exit While
        End While
        ' Reached after every pass except the Exit Sub path.
        frmChallanList.picLoading.Visible = False
    End Sub

    ''' <summary>
    ''' The close picture and Button1 both close the form, which then runs FormClosed.
    ''' </summary>
    Private Sub picClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picClose.Click, Button1.Click
        Me.Close()
    End Sub
    Private Sub rptChallans_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Closing a connection that is already closed does nothing, so this is harmless after
        ' reportView's Finally.
        con.Close()
    End Sub
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        ' Exports whatever report the viewer currently shows, through the viewer's own export
        ' dialog.
        CrystalReportViewer2.ExportReport()
    End Sub
    ''' <summary>
    ''' With strChlCpyDef "False" the copy dialog is skipped, and the report is rebuilt and then
    ''' offered through the print dialog. Otherwise frmCopyPrint is shown modally; "Cancel" in its
    ''' strClsValue stops here, and any other value is parsed by reportView as the count#copies list
    ''' for PrintFire printing.
    ''' </summary>
    Friend Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If strChlCpyDef = "False" Then
            strPrintDefault = False
            strPrintFrom = "ChlList"
            strPrintButtonInvLst = "PrintFireWithNoAsk"
            reportView()
        Else
            frmCopyPrint.ShowDialog(Me)
            If frmCopyPrint.strClsValue = "Cancel" Then
                Exit Sub
            Else
                strPrintDefault = False
                strPrintFrom = "QtList"
                strPrintButtonInvLst = "PrintFire"
                reportView()
            End If
        End If
    End Sub

    '_____________________ Region Code for Moving Form Start Here ________________________
#Region " Code for Moving Form "

    ''' <summary>
    ''' pnlTop and lblRpt serve as a drag bar, and only the left button starts a drag.
    ''' </summary>
    Private Sub pnlTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseDown, lblRpt.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = True
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    ''' <summary>
    ''' e.X and e.Y are relative to the control, which moves with the form, so the difference from
    ''' the press point is how far to shift: pressed at (10, 5) and now at (15, 7) moves the form 5
    ''' right and 2 down.
    ''' </summary>
    Private Sub pnlTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseMove, lblRpt.MouseMove
        If IsFormBeingDragged Then
            Dim tmp As Point = Location
            tmp.X += (e.X - MouseDownX)
            tmp.Y += (e.Y - MouseDownY)
            Location = tmp
            tmp = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Releasing the left button ends the drag, so later moves leave the form in place.
    ''' </summary>
    Private Sub pnlTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseUp, lblRpt.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = False
        End If
    End Sub

#End Region
    '_____________________ Region Code for Moving Form End Here __________________________


    '_____________________ Region Code for Display Total No. Of Page Start Here __________
#Region " Code for Display Total No. Of Page "
    ''' <summary>
    ''' Finds the page count by jumping the viewer to its last page and reading the page number,
    ''' then goes back to page 1, so the result reads "Page 1 of N" and TotalPage holds N. The
    ''' return type is Object, holding this string.
    ''' </summary>
    Private Function getTotalPageDetails()
        CrystalReportViewer2.ShowLastPage()
        ' The page number text is converted to Integer when assigned to TotalPage.
        TotalPage = CrystalReportViewer2.GetCurrentPageNumber.ToString
        CrystalReportViewer2.ShowFirstPage()
        Return "Page " & CrystalReportViewer2.GetCurrentPageNumber.ToString() & " of " & TotalPage.ToString
    End Function

#End Region
    '_____________________ Region Code for Display Total No. Of Page End Here ____________


    '_____________________ Region For First ,Previous ,Next & last Buttons Start Here ____
#Region " First ,Previous ,Next & last Button's in Report "
    ''' <summary>
    ''' After the jump to page 1 the back buttons turn off and the forward buttons on; the Else
    ''' branch runs only if the viewer did not reach page 1.
    ''' </summary>
    Private Sub btnFirst_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        CrystalReportViewer2.ShowFirstPage()
        lblPageNo.Text = "Page " & CrystalReportViewer2.GetCurrentPageNumber.ToString() & " Of " & TotalPage
        If CrystalReportViewer2.GetCurrentPageNumber() = 1 Then
            btnNxt.Enabled = True
            btnLst.Enabled = True
            btnPrivious.Enabled = False
            btnFirst.Enabled = False
            btnNxt.BackgroundImage = My.Resources.P_Next_N
            btnLst.BackgroundImage = My.Resources.P_Last_N
            btnPrivious.BackgroundImage = My.Resources.P_Previous_DL
            btnFirst.BackgroundImage = My.Resources.P_First_DL
        Else
            btnNxt.Enabled = True
            btnLst.Enabled = True
            btnNxt.BackgroundImage = My.Resources.P_Next_N
            btnLst.BackgroundImage = My.Resources.P_Last_N
        End If
    End Sub
    ''' <summary>
    ''' Next and Last are re-enabled in either branch; reaching page 1 also turns the back buttons
    ''' off.
    ''' </summary>
    Private Sub btnPrivious_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrivious.Click
        CrystalReportViewer2.ShowPreviousPage()
        lblPageNo.Text = "Page " & CrystalReportViewer2.GetCurrentPageNumber.ToString() & " Of " & TotalPage
        If CrystalReportViewer2.GetCurrentPageNumber() = 1 Then
            btnNxt.Enabled = True
            btnLst.Enabled = True
            btnPrivious.Enabled = False
            btnFirst.Enabled = False
            btnNxt.BackgroundImage = My.Resources.P_Next_N
            btnLst.BackgroundImage = My.Resources.P_Last_N
            btnPrivious.BackgroundImage = My.Resources.P_Previous_DL
            btnFirst.BackgroundImage = My.Resources.P_First_DL
        Else
            btnNxt.Enabled = True
            btnLst.Enabled = True
            btnNxt.BackgroundImage = My.Resources.P_Next_N
            btnLst.BackgroundImage = My.Resources.P_Last_N
        End If
    End Sub
    ''' <summary>
    ''' Compares the viewer's page with TotalPage; at the last page the forward buttons turn off and
    ''' the back buttons on.
    ''' </summary>
    Private Sub btnLst_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLst.Click
        CrystalReportViewer2.ShowLastPage()
        lblPageNo.Text = "Page " & CrystalReportViewer2.GetCurrentPageNumber.ToString() & " Of " & TotalPage
        If TotalPage = CrystalReportViewer2.GetCurrentPageNumber() Then
            btnNxt.Enabled = False
            btnLst.Enabled = False
            btnPrivious.Enabled = True
            btnFirst.Enabled = True
            btnNxt.BackgroundImage = My.Resources.P_Next_DL
            btnLst.BackgroundImage = My.Resources.P_Last_DL
            btnPrivious.BackgroundImage = My.Resources.P_Previous_N
            btnFirst.BackgroundImage = My.Resources.P_First_N
        Else
            btnPrivious.Enabled = True
            btnFirst.Enabled = True
            btnPrivious.BackgroundImage = My.Resources.P_Previous_N
            btnFirst.BackgroundImage = My.Resources.P_First_N
        End If
    End Sub
    ''' <summary>
    ''' The back buttons are turned on in either branch; reaching TotalPage also turns the forward
    ''' buttons off.
    ''' </summary>
    Private Sub btnNxt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNxt.Click
        CrystalReportViewer2.ShowNextPage()
        lblPageNo.Text = "Page " & CrystalReportViewer2.GetCurrentPageNumber.ToString() & " Of " & TotalPage
        If TotalPage = CrystalReportViewer2.GetCurrentPageNumber() Then
            btnNxt.Enabled = False
            btnLst.Enabled = False
            btnPrivious.Enabled = True
            btnFirst.Enabled = True
            btnNxt.BackgroundImage = My.Resources.P_Next_DL
            btnLst.BackgroundImage = My.Resources.P_Last_DL
            btnPrivious.BackgroundImage = My.Resources.P_Previous_N
            btnFirst.BackgroundImage = My.Resources.P_First_N
        Else
            btnPrivious.Enabled = True
            btnFirst.Enabled = True
            btnPrivious.BackgroundImage = My.Resources.P_Previous_N
            btnFirst.BackgroundImage = My.Resources.P_First_N
        End If
    End Sub
    ''' <summary>
    ''' Hover image for toolbar buttons, found by the sender's Name inside flwCnt. sender is
    ''' late-bound, so it must have Name and Enabled members. Disabled navigation buttons keep their
    ''' _DL image, while Print and Export always switch to their hover image.
    ''' </summary>
    Private Sub btn_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If sender.Name.ToString = "btnPrint" Then
            flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Print_O
        ElseIf sender.Name.ToString = "btnExport" Then
            flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Export_O
        ElseIf sender.Name.ToString = "btnFirst" Then
            If sender.Enabled = True Then
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_First_O
            Else
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_First_DL
            End If
        ElseIf sender.Name.ToString = "btnPrivious" Then
            If sender.Enabled = True Then
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Previous_O
            Else
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Previous_DL
            End If
        ElseIf sender.Name.ToString = "btnNxt" Then
            If sender.Enabled = True Then
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Next_O
            Else
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Next_DL
            End If
        ElseIf sender.Name.ToString = "btnLst" Then
            If sender.Enabled = True Then
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Last_O
            Else
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Last_DL
            End If
        End If
    End Sub
    ''' <summary>
    ''' Restores the normal _N image, or the _DL image for a disabled navigation button, matching
    ''' what btn_MouseEnter set.
    ''' </summary>
    Private Sub btn_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If sender.Name.ToString = "btnPrint" Then
            flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Print_N
        ElseIf sender.Name.ToString = "btnExport" Then
            flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Export_N
        ElseIf sender.Name.ToString = "btnFirst" Then
            If sender.Enabled = True Then
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_First_N
            Else
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_First_DL
            End If
        ElseIf sender.Name.ToString = "btnPrivious" Then
            If sender.Enabled = True Then
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Previous_N
            Else
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Previous_DL
            End If
        ElseIf sender.Name.ToString = "btnNxt" Then
            If sender.Enabled = True Then
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Next_N
            Else
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Next_DL
            End If
        ElseIf sender.Name.ToString = "btnLst" Then
            If sender.Enabled = True Then
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Last_N
            Else
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Last_DL
            End If
        End If
    End Sub
#End Region

    Private Sub btnEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmail.Click
        ' Hands the current rpt object and the title text to SendOutLookEmail; rpt is whatever
        ' reportNm last created.
        SendOutLookEmail(rpt, lblRpt.Text)
    End Sub
End Class
