Imports System.Data.OleDb
''' <summary>
''' Form that copies products, customers, challans, invoices and number settings from a chosen
''' source database into the destination database behind con. The copy runs on BGWbackup as one
''' chain of stages, each stage calling the next, and the UI shows progress through ReportProgress.
''' </summary>
Public Class frmDataMerger
    ''' <summary>
    ''' Destination connection, built from constr. Every insert helper in this form closes it if it
    ''' is not already closed and then opens it again, so each write starts on a freshly opened
    ''' connection.
    ''' </summary>
    Dim con As New OleDbConnection(constr)
    ''' <summary>
    ''' Source connection. It stays Nothing until a file is picked in btnBrowse_Click. Every
    ''' get...FromEss stage and GetValuefromIDEss read through it.
    ''' </summary>
    Dim conEss As OleDbConnection = Nothing
    ''' <summary>
    ''' Holds the message of the last exception caught by the import chain. btnLogin_Click clears it
    ''' before a run, and RunWorkerCompleted shows either a success text or this message.
    ''' </summary>
    Dim strErr As String = ""
    Private Sub frmDataMerger_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Progress bar, panel and spinner start hidden. btnLogin_Click makes them visible only
        ' while the worker runs.
        btnLogin.Visible = False
        picLoading.Visible = False
        pgProces.Visible = False
        pnlProgr.Visible = False


        pgProces.Visible = False
        pnlProgr.Visible = False
        picLoading.Visible = False
        txtPath.Clear()

        ' Login is shown at load even before a file is chosen. btnBrowse_Click hides it again if
        ' the dialog is cancelled.
        btnLogin.Visible = True
        btnBrowse.Visible = True
    End Sub

    Private Sub btnBrowse_Click(sender As Object, e As EventArgs) Handles btnBrowse.Click
        ' Clearing FileName first means a cancelled dialog leaves it empty, and the test below
        ' relies on that to spot the cancel. Without it, the previous pick would be read as a new
        ' one.
        opnFldg.FileName = ""
        opnFldg.ShowDialog()
        If opnFldg.FileName = "" Then
            btnLogin.Visible = False
        Else
            txtPath.Text = opnFldg.FileName
            ' The chosen path is placed straight into the connection string. Nothing is opened
            ' here, so a bad file only fails once the first stage calls conEss.Open().
            conEss = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & txtPath.Text & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
            btnLogin.Visible = True
        End If
    End Sub

    Private Sub btnLogin_Click(sender As Object, e As EventArgs) Handles btnLogin.Click
        ' The progress controls are shown before the worker starts, so the first ProgressChanged
        ' already has visible controls to update.
        pgProces.Visible = True
        pnlProgr.Visible = True
        picLoading.Visible = True

        lblProcess.Visible = True
        ' strErr is reset so that a message from an earlier run cannot make this run report an
        ' error.
        strErr = ""
        ' RunWorkerAsync throws InvalidOperationException if the worker is still busy. Hiding
        ' Login and Browse just below keeps a second run from being started.
        BGWbackup.RunWorkerAsync()


        btnLogin.Visible = False
        btnBrowse.Visible = False
    End Sub

    ''' <summary>
    ''' Runs on the worker thread and starts the import chain. Only the first stage is called here,
    ''' because each stage calls the next one itself.
    ''' </summary>
    Private Sub BGWbackup_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGWbackup.DoWork
        ' CheckForIllegalCrossThreadCalls is a shared setting for all controls. Turning it off
        ' stops the cross-thread InvalidOperationException check for the whole chain, which runs
        ' off the UI thread.
        Control.CheckForIllegalCrossThreadCalls = False
        getDataFromEss()
        ' This line is always reached, because getDataFromEss catches every Exception. The check
        ' is therefore switched back on once the chain returns.
        Control.CheckForIllegalCrossThreadCalls = True
    End Sub
    ''' <summary>
    ''' Product stage. It reads every source product and ensures the product's unit exists in the
    ''' destination. It then inserts one destination product per SubHeading variant, or a single
    ''' "NA" variant when the product has none. When it finishes, it calls getCustDataFromEss.
    ''' </summary>
    Sub getDataFromEss()
        Dim dsEssdetl As DataSet
        Dim dsEssChksttls As DataSet
        Try
            Dim cmd As OleDbCommand = New OleDbCommand
            Dim dtadp As OleDbDataAdapter = New OleDbDataAdapter
            dsEssdetl = New DataSet
            Dim cmd1 As OleDbCommand = New OleDbCommand
            Dim dtadp1 As OleDbDataAdapter = New OleDbDataAdapter
            dsEssChksttls = New DataSet


            ' Closing first avoids the InvalidOperationException that Open raises on a connection
            ' that is already open. Every stage repeats this pattern.
            If conEss.State <> ConnectionState.Closed Then conEss.Close()
            conEss.Open()

            Dim dtaFrom As String = ""

            Dim slctQuery As String = ""
            cmd.Connection = conEss
            cmd1.Connection = conEss

            slctQuery = "select * from Product_Details_tb "
            cmd.CommandText = slctQuery

            dtadp.SelectCommand = cmd
            ' All source products are loaded into table "p" in one Fill, and the loop below walks
            ' that table by index sd.
            dtadp.Fill(dsEssdetl, "p")

            Dim lblCount As String = ""


            Dim CountUnitCode As Integer = 0
            Dim unitId As String = ""
            Dim unitNm As String = ""
            Dim prdName As String = ""
            Dim sd As Integer = 0
            Dim Subheading As String = ""
            While sd <= dsEssdetl.Tables("p").Rows.Count - 1
                ' The progress value is ((sd+1)*100/count)-1, computed as a Double and then cut at
                ' "." to keep the integer part. With 3 rows, row 0 gives 32.333… and so "32", and
                ' row 2 gives 99. With 200 rows, row 0 gives -0.5, which becomes "-0" and converts
                ' to 0.
                Dim n As String = ((((sd + 1) * 100) / dsEssdetl.Tables("p").Rows.Count) - 1)
                Dim strarry() As String = n.Split(".")
                CountUnitCode = 0
                unitId = ""
                unitNm = ""
                ' The unit is found in two source steps: product to Unit_Id in Prod_OthDetails_tb,
                ' then Unit_Id to Unit_Name. If the first step finds nothing, the second query
                ' gets an empty id. GetValuefromIDEss swallows the resulting error, so unitNm is
                ' then also empty.
                unitId = GetValuefromIDEss("Unit_Id", "Prod_OthDetails_tb", "Prod_iD=" & dsEssdetl.Tables("p").Rows(sd).Item("Prod_iD").ToString & "")
                unitNm = GetValuefromIDEss("Unit_Name", "Unit_Details_tb", "Unit_Id=" & unitId & " order by Unit_Id desc ")

                ' The destination Unit_Dtls must hold this unit name before any product is
                ' inserted, because insertDataIntoProd needs the destination Unit_id. Only a False
                ' result from isNoPresent leads to an insert.
                If isNoPresent("Unit_Id", "Unit_Dtls", "Unit_Name='" & StrQuoteReplace(unitNm) & "'") = True Then
                Else
                    insertUnitNmIntoInvent(StrQuoteReplace(unitNm))
                End If

                ' Each Product_Sub_Rlation_tb row for this product becomes its own destination
                ' product, with its SubHeading stored as Product_size1.
                cmd1.CommandText = "select * from  Product_Sub_Rlation_tb where Prod_iD= " & dsEssdetl.Tables("p").Rows(sd).Item("Prod_iD").ToString & " "

                dtadp1.SelectCommand = cmd1

                dtadp1.Fill(dsEssChksttls, "po")

                While CountUnitCode <= dsEssChksttls.Tables("po").Rows.Count - 1
                    Subheading = Trim(dsEssChksttls.Tables("po").Rows(CountUnitCode).Item("SubHeading").ToString)

                    ' A blank SubHeading is stored as "NA". That is the same size value used for
                    ' products with no variants, and the same value the challan and invoice stages
                    ' look up when Prod_Rel_Id is 0.
                    If Subheading = "" Then Subheading = "NA"
                    ' The match on name plus size keeps a repeated import from adding the same
                    ' variant twice. Only a False result leads to an insert.
                    If isNoPresent("Prod_Id", "Product_Details_tb", "Product_Name='" & StrQuoteReplace(dsEssdetl.Tables("p").Rows(sd).Item("Product_Name").ToString) & "' and Product_size1='" & StrQuoteReplace(Subheading) & "'") = True Then

                    Else
                        ' ReportProgress takes an Integer, so the string piece is converted
                        ' implicitly: "32" reports 32. Progress is only reported when a row is
                        ' actually inserted.
                        BGWbackup.ReportProgress(strarry(0), "Importing Product...")
                        ' The unit id is looked up in the destination by name, because source ids
                        ' are not carried over. Tax values are passed as text, and
                        ' insertDataIntoProd applies Val to them.
                        insertDataIntoProd(GetValuefromID("Unit_id", "Unit_Dtls", "Unit_Name='" & StrQuoteReplace(unitNm) & "'"), _
                                       StrQuoteReplace(dsEssdetl.Tables("p").Rows(sd).Item("Product_Name").ToString), StrQuoteReplace(Subheading), StrQuoteReplace(dsEssdetl.Tables("p").Rows(sd).Item("Prod_Desc").ToString), dsEssdetl.Tables("p").Rows(sd).Item("Prod_HSN").ToString, _
                                       dsEssdetl.Tables("p").Rows(sd).Item("TaxPer1").ToString, dsEssdetl.Tables("p").Rows(sd).Item("TaxPer2").ToString, dsEssdetl.Tables("p").Rows(sd).Item("TaxPer3").ToString)
                    End If
                    CountUnitCode = CountUnitCode + 1
                End While
                ' Without this clear, the next product's Fill would add to this product's rows,
                ' and earlier sub-rows would be walked again.
                dsEssChksttls.Tables("po").Rows.Clear()

                ' After the loop, CountUnitCode equals the number of sub-rows, so 0 means the
                ' product has no variants. It is then inserted once with size "NA", and unlike the
                ' loop above, this branch makes no presence check.
                If CountUnitCode = 0 Then

                    BGWbackup.ReportProgress(strarry(0), "Importing Product...")
                    insertDataIntoProd(GetValuefromID("Unit_id", "Unit_Dtls", "Unit_Name='" & StrQuoteReplace(unitNm) & "'"), _
                                       StrQuoteReplace(dsEssdetl.Tables("p").Rows(sd).Item("Product_Name").ToString), "NA", StrQuoteReplace(dsEssdetl.Tables("p").Rows(sd).Item("Prod_Desc").ToString), dsEssdetl.Tables("p").Rows(sd).Item("Prod_HSN").ToString, _
                                       dsEssdetl.Tables("p").Rows(sd).Item("TaxPer1").ToString, dsEssdetl.Tables("p").Rows(sd).Item("TaxPer2").ToString, dsEssdetl.Tables("p").Rows(sd).Item("TaxPer3").ToString)

                End If

                sd = sd + 1
            End While
            dsEssChksttls.Dispose()

            dsEssdetl.Tables("p").Rows.Clear()
            dsEssdetl.Dispose()

            ' The next stage is called inside the Try. Any exception here, including the rethrows
            ' from insertUnitNmIntoInvent and insertDataIntoProd, therefore skips the customer,
            ' challan, invoice and settings stages.
            getCustDataFromEss()
        Catch ex As Exception
            ' The message box is raised from the worker thread. The text is also kept in strErr
            ' for RunWorkerCompleted.
            MsgBox("Error : " & ex.Message)
            strErr = ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' Customer stage. It copies each source customer whose name is not yet in the destination.
    ''' Each of its two Master_City_info references is resolved to a destination Master_ID, creating
    ''' the city row when needed. It then calls getChallanDataFromEss whether or not its own work
    ''' failed.
    ''' </summary>
    Sub getCustDataFromEss()
        Dim dsEssdetl As DataSet
        Dim dsEssChksttls As DataSet
        Dim pcntr As Integer
        Try
            Dim cmd As OleDbCommand = New OleDbCommand
            Dim dtadp As OleDbDataAdapter = New OleDbDataAdapter
            dsEssdetl = New DataSet
            Dim cmd1 As OleDbCommand = New OleDbCommand
            Dim dtadp1 As OleDbDataAdapter = New OleDbDataAdapter
            dsEssChksttls = New DataSet

            Dim lblCountVal As String = ""
            pcntr = 0
            Dim BMstrId As String = ""
            Dim str_BCity As String = ""
            Dim str_SState As String = ""
            Dim CutomerCOunt As Integer = 0
            Dim str_BState As String = ""
            Dim SMstrId As String = ""

            If conEss.State <> ConnectionState.Closed Then conEss.Close()
            conEss.Open()
            cmd.Connection = conEss
            cmd1.Connection = conEss


            cmd.CommandText = "select * from Customer_Details_tb"
            dtadp.SelectCommand = cmd
            ' All source customers are loaded into "Cust". CutomerCOunt is the row index, and the
            ' progress value uses the same formula as the product stage.
            dtadp.Fill(dsEssdetl, "Cust")


            Do While CutomerCOunt <= dsEssdetl.Tables("Cust").Rows.Count - 1

                str_BCity = ""
                BMstrId = ""
                str_SState = ""
                str_BState = ""

                Dim n As String = ((((CutomerCOunt + 1) * 100) / dsEssdetl.Tables("Cust").Rows.Count) - 1)
                Dim strarry() As String = n.Split(".")

                ' Customer_Name is the only match key. A customer already present under that name
                ' is skipped entirely, including both of its city references.
                If isNoPresent("Customer_ID", "Customer_Details_tb", "Customer_Name='" & StrQuoteReplace(dsEssdetl.Tables("Cust").Rows(CutomerCOunt).Item("Customer_Name").ToString) & "'") = False Then

                    ' A blank or zero Master_ID gives city and state "NA". Val also returns 0 for
                    ' text that does not start with a number, so such values take this branch too.
                    If dsEssdetl.Tables("Cust").Rows(CutomerCOunt).Item("Master_ID").ToString = "" Or Val(dsEssdetl.Tables("Cust").Rows(CutomerCOunt).Item("Master_ID").ToString) = 0 Then

                        str_BCity = "NA"

                        str_BState = "NA"
                        str_SState = "NA"
                    Else
                        ' Otherwise the city and state are read from the source Master_City_info.
                        ' If no row matches, both stay "" from the reset at the top of the loop.
                        cmd1.CommandText = "select * from Master_City_info where Master_ID=" & dsEssdetl.Tables("Cust").Rows(CutomerCOunt).Item("Master_ID").ToString & ""
                        dtadp1.SelectCommand = cmd1
                        dtadp1.Fill(dsEssChksttls, "master")
                        If dsEssChksttls.Tables("master").Rows.Count > 0 Then
                            str_BCity = dsEssChksttls.Tables("master").Rows(0).Item("Master_City").ToString
                            str_BState = dsEssChksttls.Tables("master").Rows(0).Item("Master_State").ToString
                            str_SState = str_BState
                        End If

                        ' The "master" table is emptied so that Rows(0) on the next lookup belongs
                        ' to that lookup and not to an earlier one.
                        dsEssChksttls.Tables("master").Rows.Clear()
                    End If

                    ' Find-or-create loop for the destination Master_ID. For example, city "X"
                    ' with state "": the first lookup on (X, "") fails, str_SState becomes "NA",
                    ' (X, NA) is inserted, and the next pass finds it and exits.
                    Do
                        ' CStr(Val(...)) turns a missing result "" into "0", which is the loop's
                        ' not-found marker.
                        BMstrId = CStr(Val(GetValuefromID("Master_ID", "Master_City_info", "Master_City='" & StrQuoteReplace(str_BCity) & "' and Master_State='" & StrQuoteReplace(str_SState) & "'").ToString))
                        If BMstrId <> "0" Then Exit Do

                        ' The state used for both the retry and the insert falls back to "NA" when
                        ' the source state is blank. Otherwise it is the source state.
                        If str_BState = "" Then
                            str_SState = "NA"
                        Else
                            str_SState = str_BState
                        End If

                        ' insertMasterCityInfo rethrows, so a failed insert leaves this loop
                        ' through the stage's Catch.
                        insertMasterCityInfo(str_BCity, str_SState)
                    Loop

                    ' The second reference, Master_ID2, is resolved the same way. It reuses and
                    ' resets the same city and state variables, so the values from the first
                    ' reference do not carry over.
                    If dsEssdetl.Tables("Cust").Rows(CutomerCOunt).Item("Master_ID2").ToString = "" Or Val(dsEssdetl.Tables("Cust").Rows(CutomerCOunt).Item("Master_ID2").ToString) = 0 Then
                        str_BCity = "NA"
                        str_BState = "NA"
                        str_SState = "NA"
                    Else

                        cmd1.CommandText = "select * from Master_City_info where Master_ID=" & dsEssdetl.Tables("Cust").Rows(CutomerCOunt).Item("Master_ID2").ToString & ""
                        dtadp1.SelectCommand = cmd1
                        dtadp1.Fill(dsEssChksttls, "master")
                        If dsEssChksttls.Tables("master").Rows.Count > 0 Then
                            str_BCity = dsEssChksttls.Tables("master").Rows(0).Item("Master_City").ToString
                            str_BState = dsEssChksttls.Tables("master").Rows(0).Item("Master_State").ToString
                            str_SState = str_BState

                        End If

                        dsEssChksttls.Tables("master").Rows.Clear()
                    End If

                    Do
                        SMstrId = CStr(Val(GetValuefromID("Master_ID", "Master_City_info", "Master_City='" & StrQuoteReplace(str_BCity) & "' and Master_State='" & StrQuoteReplace(str_SState) & "'").ToString))
                        If SMstrId <> "0" Then Exit Do

                        If str_BState = "" Then
                            str_SState = "NA"
                        Else
                            str_SState = str_BState
                        End If

                        insertMasterCityInfo(str_BCity, str_SState)
                    Loop

                    ' Progress is reported only for customers that are actually inserted. Skipped
                    ' names leave the bar unchanged.
                    BGWbackup.ReportProgress(strarry(0), "Importing Customer...")

                    ' Source Customer_Mob and Customer_Email fill Customer_Mob1 and
                    ' Customer_Email1. Kind_Attention, Tele3, Tele4, Mob2 and Email2 are left
                    ' empty, and Website and Aadhar get 'NA'. Master ids, CreditLmt and TDS go
                    ' through Val, so blanks become 0. strLoginID and strCurrDate are inserted
                    ' unquoted.
                    Dim dv As String = "insert into Customer_Details_tb(Customer_Name,Kind_Attention,Customer_AddressB1,Customer_AddressB2,Customer_AddressB3,Customer_AddressS1,Customer_AddressS2,Customer_AddressS3,Master_ID,Master_ID2,Customer_Tele1,Customer_Tele2,Customer_Tele3,Customer_Tele4,Customer_Mob1,Customer_Mob2,Customer_Email1,Customer_Email2,Pincode,Pincode2,Customer_Website,Customer_Aadhar_No,Customer_PAN_No,CreditLmt,TDS,Customer_GST_NO,Customer_GSTApplicable,CreatedBy,CreationDate)values('" &
                        StrQuoteReplace(dsEssdetl.Tables("Cust").Rows(CutomerCOunt).Item("Customer_Name").ToString) & "','','" & StrQuoteReplace(dsEssdetl.Tables("Cust").Rows(CutomerCOunt).Item("Customer_AddressB1").ToString) & "','" & StrQuoteReplace(dsEssdetl.Tables("Cust").Rows(CutomerCOunt).Item("Customer_AddressB2").ToString) & "','" & StrQuoteReplace(dsEssdetl.Tables("Cust").Rows(CutomerCOunt).Item("Customer_AddressB3").ToString) & "','" & StrQuoteReplace(dsEssdetl.Tables("Cust").Rows(CutomerCOunt).Item("Customer_AddressS1").ToString) _
                            & "','" & StrQuoteReplace(dsEssdetl.Tables("Cust").Rows(CutomerCOunt).Item("Customer_AddressS2").ToString) & "','" & StrQuoteReplace(dsEssdetl.Tables("Cust").Rows(CutomerCOunt).Item("Customer_AddressS3").ToString) & "'," & Val(BMstrId) & "," & Val(SMstrId) & ",'" & StrQuoteReplace(dsEssdetl.Tables("Cust").Rows(CutomerCOunt).Item("Customer_Tele1").ToString) & "','" & StrQuoteReplace(dsEssdetl.Tables("Cust").Rows(CutomerCOunt).Item("Customer_Tele2").ToString) & "','','','" & StrQuoteReplace(dsEssdetl.Tables("Cust").Rows(CutomerCOunt).Item("Customer_Mob").ToString) _
                                & "','','" & StrQuoteReplace(dsEssdetl.Tables("Cust").Rows(CutomerCOunt).Item("Customer_Email").ToString) & "','','" & StrQuoteReplace(dsEssdetl.Tables("Cust").Rows(CutomerCOunt).Item("Customer_Pincode").ToString) & "','" & StrQuoteReplace(dsEssdetl.Tables("Cust").Rows(CutomerCOunt).Item("Customer_Pincode2").ToString) & "','NA','NA','" & StrQuoteReplace(dsEssdetl.Tables("Cust").Rows(CutomerCOunt).Item("Customer_PAN_No").ToString) _
                                                                                                           & "'," & Val(dsEssdetl.Tables("Cust").Rows(CutomerCOunt).Item("CreditLmt").ToString) & "," & Val(dsEssdetl.Tables("Cust").Rows(CutomerCOunt).Item("TDS").ToString) & ",'" & StrQuoteReplace(dsEssdetl.Tables("Cust").Rows(CutomerCOunt).Item("Customer_GST_NO").ToString) & "','" & StrQuoteReplace(dsEssdetl.Tables("Cust").Rows(CutomerCOunt).Item("Customer_GSTApplicable").ToString) & "'," & strLoginID & " , " & strCurrDate & ")"

                    ' insertDetails shows its own error and does not rethrow, so a customer that
                    ' fails to insert is simply skipped and the loop continues.
                    insertDetails(dv)

                End If
                CutomerCOunt = CutomerCOunt + 1
                pcntr = pcntr + 1

            Loop
            dsEssChksttls.Dispose()

            dsEssdetl.Tables("Cust").Rows.Clear()
            dsEssdetl.Dispose()
            ' Both connections are closed at the end of the stage. The next stage reopens conEss
            ' itself.
            conEss.Close()
            con.Close()

        Catch ex As Exception
            MsgBox("Error : " & ex.Message)
            strErr = ex.Message
        End Try

        ' This call sits after End Try, so the challan stage still runs when the customer stage
        ' failed.
        getChallanDataFromEss()

    End Sub
    ''' <summary>
    ''' Challan stage. Each joined header-and-line row is resolved to destination customer, unit and
    ''' product ids, creating any that are missing. The challan number is reformatted, one header is
    ''' written per run of rows with the same number, and then each line is written. On success it
    ''' calls getInvoiceDataFromEss.
    ''' </summary>
    Sub getChallanDataFromEss()
        Dim dsEssdetl As DataSet

        Try
            Dim cmd As OleDbCommand = New OleDbCommand
            Dim dtadp As OleDbDataAdapter = New OleDbDataAdapter
            dsEssdetl = New DataSet

            Dim strarry() As String
            Dim StrChlnNm() As String
            Dim strSetting As String

            If conEss.State <> ConnectionState.Closed Then conEss.Close()
            conEss.Open()

            cmd.Connection = conEss

            ' The join gives one row per challan line, with the header columns repeated. Columns
            ' found in both tables are read back below with their alias prefix, such as
            ' "c.Challan_Cust1" and "co.Challan_Cust1". Columns that are unique, such as Chl_Notes
            ' or Challan_Cust5, are read by their bare name.
            cmd.CommandText = "select c.Customer_ID,c.Challan_No,c.Challan_Dt,c.Order_No,c.Ord_Dt,c.Challan_Tot_Amt,c.RepId,c.InvYear,c.Challan_Cust1,c.Challan_Cust2,c.Challan_Cust3,c.Challan_Cust4,c.Chl_Notes, co.Prod_iD,co.Prod_Rel_Id,co.Qty,co.Unit_Id ,co.Per ,co.Rate,co.Challan_Amt,co.Challan_Wdth,co.Challan_Height,co.Challan_Depth,co.Challan_Length,co.Challan_Cust1,co.Challan_Cust2 ,co.Challan_Cust3 ,co.Challan_Cust4,co.Challan_Cust5 from 1_Challan_tb c,1_Challan_Other_tb co where c.Challan_No=co.Challan_No"
            dtadp.SelectCommand = cmd
            dtadp.Fill(dsEssdetl, "chln")

            Dim prod_amt As Integer = 0

            Dim ChlnCntr As Integer = 0

            Dim prodName As String = ""
            Dim prdName As String = ""
            Dim Unitnm As String = ""
            Dim Prd_HdNm As String = ""

            Dim ckBody As Boolean = False

            Dim ChlnNo As String = ""
            Dim ChknoS As String = ""
            Dim chlnCheck As String = ""

            Dim BCustname As String = ""
            Dim SCustname As String = ""

            While ChlnCntr <= dsEssdetl.Tables("chln").Rows.Count - 1

                prodName = ""
                prdName = ""
                Prd_HdNm = ""
                prod_amt = 0

                BCustname = ""
                SCustname = ""

                Dim n As String = ((((ChlnCntr + 1) * 100) / dsEssdetl.Tables("chln").Rows.Count) - 1)
                strarry = n.Split(".")

                ' Source ids are turned into names, because the destination has its own ids.
                ' Customer, product and unit are all matched in the destination by these names.
                BCustname = GetValuefromIDEss("Customer_Name", "Customer_Details_tb", "Customer_ID=" & dsEssdetl.Tables("chln").Rows(ChlnCntr).Item("Customer_ID") & "")
                prodName = GetValuefromIDEss("Product_Name", "Product_Details_tb", "Prod_iD=" & dsEssdetl.Tables("chln").Rows(ChlnCntr).Item("Prod_iD").ToString & "")

                Unitnm = GetValuefromIDEss("Unit_Name", "Unit_Details_tb", "Unit_Id=" & dsEssdetl.Tables("chln").Rows(ChlnCntr).Item("Unit_Id").ToString & "")

                ' A Prod_Rel_Id of 0 or blank means no variant, giving size "NA". This matches the
                ' size the product stage gives products without sub-rows.
                If Val(dsEssdetl.Tables("chln").Rows(ChlnCntr).Item("Prod_Rel_Id").ToString) = 0 Then
                    Prd_HdNm = "NA"
                Else
                    Prd_HdNm = GetValuefromIDEss("SubHeading", "Product_Sub_Rlation_tb", " Prod_Rel_Id=" & dsEssdetl.Tables("chln").Rows(ChlnCntr).Item("Prod_Rel_Id").ToString & "")
                End If


                ' Find-or-create the destination unit. prod_amt holds the destination Unit_id, and
                ' a missing unit gives CInt(Val("")) = 0, which triggers an insert and another
                ' lookup.
                Do
                    prod_amt = CInt(Val(GetValuefromID("Unit_id", "Unit_Dtls", "Unit_Name='" & StrQuoteReplace(Unitnm) & "'")))
                    If prod_amt <> 0 Then Exit Do
                    insertUnitNmIntoInvent(StrQuoteReplace(Unitnm))
                Loop

                ' Find-or-create the destination product by name and size. prdName holds its
                ' Prod_Id. A product created here has an empty description and HSN and zero taxes.
                Do
                    prdName = GetValuefromID("Prod_Id", "Product_Details_tb", "Product_Name in('" & StrQuoteReplace(prodName) & "') and Product_size1='" & StrQuoteReplace(Prd_HdNm) & "'")
                    If prdName <> "" Then Exit Do
                    insertDataIntoProd(prod_amt, StrQuoteReplace(prodName), StrQuoteReplace(Prd_HdNm), "", "", 0, 0, 0)
                Loop

' Find-or-create the destination customer. When the name is missing, a bare customer row is
' inserted, and the GoTo jumps back to read its new id.
ChckChlnExst:
                SCustname = GetValuefromID("Customer_ID", "Customer_Details_tb", "Customer_Name='" & StrQuoteReplace(BCustname) & "'")
                If SCustname = "" Then
                    ' OleDb binds "?" parameters by position, so the two AddWithValue calls must
                    ' stay in the same order as the placeholders: name, then login id.
                    Dim cmdCust As OleDbCommand = New OleDbCommand("insert into Customer_Details_tb(Customer_Name,CreatedBy,CreationDate)values(?,?," & strCurrDate & ")", con)
                    cmdCust.Parameters.AddWithValue("?", BCustname)
                    cmdCust.Parameters.AddWithValue("?", strLoginID)
                    If con.State = ConnectionState.Closed Then con.Open()
                    cmdCust.ExecuteNonQuery()
                    GoTo ChckChlnExst
                End If

                ChlnNo = ""
                chlnCheck = dsEssdetl.Tables("chln").Rows(ChlnCntr).Item("Challan_No").ToString
                ' Numbers that already contain "/" are kept as they are. Other numbers are rebuilt
                ' from their parts.
                If chlnCheck.Contains("/") Then
                    ChlnNo = chlnCheck
                Else
                    ' Trace for "AB17-42": part 0 is "AB17", Substring(2) gives "17", and Val+1
                    ' gives 18, so the result is "AB17/18-42". Because + binds tighter than &, the
                    ' addition happens before the concatenation. A number with no "-", or with
                    ' fewer than two characters before it, throws and ends the stage through the
                    ' Catch.
                    StrChlnNm = chlnCheck.Split("-")
                    strSetting = StrChlnNm(0).Substring(2)
                    ChlnNo = StrChlnNm(0) & "/" & Val(strSetting) + 1 & "-" & StrChlnNm(1)
                End If
                ' The header is inserted only when the raw source number differs from the previous
                ' row's number. ChknoS holds only the immediately previous row, so lines of one
                ' challan share a header only when they arrive one after another.
                If chlnCheck = ChknoS Then

                Else
                    BGWbackup.ReportProgress(strarry(0), "Importing Challan...")

                    ' ckBody keeps the result of the last header insert. Later lines with the same
                    ' number are therefore written or refused according to that same result.
                    ckBody = insertChallanDetails(SCustname, ChlnNo, dsEssdetl.Tables("chln").Rows(ChlnCntr).Item("Challan_Dt"), StrQuoteReplace(dsEssdetl.Tables("chln").Rows(ChlnCntr).Item("Order_No").ToString), dsEssdetl.Tables("chln").Rows(ChlnCntr).Item("Ord_Dt"), dsEssdetl.Tables("chln").Rows(ChlnCntr).Item("Challan_Tot_Amt"), dsEssdetl.Tables("chln").Rows(ChlnCntr).Item("RepId"), dsEssdetl.Tables("chln").Rows(ChlnCntr).Item("InvYear"), dsEssdetl.Tables("chln").Rows(ChlnCntr).Item("c.Challan_Cust1").ToString, dsEssdetl.Tables("chln").Rows(ChlnCntr).Item("c.Challan_Cust2").ToString, dsEssdetl.Tables("chln").Rows(ChlnCntr).Item("c.Challan_Cust3").ToString, dsEssdetl.Tables("chln").Rows(ChlnCntr).Item("c.Challan_Cust4").ToString, dsEssdetl.Tables("chln").Rows(ChlnCntr).Item("Chl_Notes").ToString)
                    ChknoS = chlnCheck
                End If

                ' Lines are written only under a header that was inserted successfully. Otherwise
                ' every line of that challan shows this message.
                If ckBody = True Then
                    insertChallanOtherDetails(ChlnNo, prdName, dsEssdetl.Tables("chln").Rows(ChlnCntr).Item("Qty"), Val(prod_amt), dsEssdetl.Tables("chln").Rows(ChlnCntr).Item("Per"), dsEssdetl.Tables("chln").Rows(ChlnCntr).Item("Rate"), dsEssdetl.Tables("chln").Rows(ChlnCntr).Item("Challan_Amt"), dsEssdetl.Tables("chln").Rows(ChlnCntr).Item("Challan_Wdth"), dsEssdetl.Tables("chln").Rows(ChlnCntr).Item("Challan_Height"), dsEssdetl.Tables("chln").Rows(ChlnCntr).Item("Challan_Depth"), dsEssdetl.Tables("chln").Rows(ChlnCntr).Item("Challan_Length"), dsEssdetl.Tables("chln").Rows(ChlnCntr).Item("co.Challan_Cust1").ToString, dsEssdetl.Tables("chln").Rows(ChlnCntr).Item("co.Challan_Cust2").ToString, dsEssdetl.Tables("chln").Rows(ChlnCntr).Item("co.Challan_Cust3").ToString, dsEssdetl.Tables("chln").Rows(ChlnCntr).Item("co.Challan_Cust4").ToString, dsEssdetl.Tables("chln").Rows(ChlnCntr).Item("Challan_Cust5").ToString, dsEssdetl.Tables("chln").Rows(ChlnCntr).Item("InvYear"))
                Else
                    MsgBox("Error During Insertion of data ")
                End If

                ChlnCntr = ChlnCntr + 1
            End While

            dsEssdetl.Tables("chln").Rows.Clear()

            conEss.Close()

            ' The invoice stage is called inside the Try, so an exception in the challan stage
            ' skips both the invoice and settings stages.
            getInvoiceDataFromEss()

        Catch ex As Exception
            MsgBox(ex.Message)
            strErr = ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' Invoice stage. It follows the same steps as the challan stage: it resolves customer, unit
    ''' and product, reformats the invoice number and its challan number, and writes one header per
    ''' run of equal invoice numbers, then each line. On success it calls getSettingFromEss.
    ''' </summary>
    Sub getInvoiceDataFromEss()
        Dim dsEssdetl As DataSet

        Try
            Dim cmd As OleDbCommand = New OleDbCommand
            Dim dtadp As OleDbDataAdapter = New OleDbDataAdapter
            dsEssdetl = New DataSet

            Dim strarry() As String
            Dim StrInvNm() As String
            Dim strSetting As String
            Dim StrChlnNm() As String
            Dim strChlnSetting As String

            If conEss.State <> ConnectionState.Closed Then conEss.Close()
            conEss.Open()

            cmd.Connection = conEss

            ' This join also gives one row per invoice line. Duplicated column names come back
            ' with their c. or co. prefix, while unique ones such as Tax_Per3 and TaxPer3 are read
            ' by bare name.
            cmd.CommandText = "select c.Customer_ID,c.Inv_No,c.Inv_Dt,c.Challan_No,c.Challan_Dt,c.Order_No,c.Ord_Dt,c.LR_No,c.LR_Dt,c.Disp_thro,c.Inv_Tot_Amt,c.Dis_Per,c.Dis_Amt,c.P_F_Charg,c.Sub_Total,c.TaxNm,c.TaxPer,c.Tax_Amt,c.LBTNm,c.LBT_Per,c.LBT_Amt,c.Tax_Head3,c.Tax_Per3,c.Tax_Amt3 ,c.Other_ChrNm ,c.Other_Amt ,c.Grd_Amt ,c.RepId,c.InvYear,c.Inv_Cust1,c.Inv_Cust2,c.Inv_Cust3,c.Inv_Cust4,c.Inv_Note,c.Round_Off, co.Prod_iD,co.Prod_Rel_Id,co.Qty,co.Unit_Id ,co.Per ,co.Rate,co.Dis_Per,co.Dis_Amt,co.P_F_Charg,co.Ass_Value, co.TaxNm, co.TaxPer, co.Tax_Amt, co.LBTNm, co.LBT_Per, co.LBT_Amt, co.Other_ChrNm, co.Other_Amt, co.Inv_Amt, co.Inv_Wdth , co.Inv_Height , co.Inv_Depth , co.Inv_Length,co.Inv_Cust1,co.Inv_Cust2 ,co.Inv_Cust3 ,co.Inv_Cust4,co.Inv_Cust5 , co.TaxNm3,co.TaxPer3, co.Tax_Amt3 from 1_Invoice_tb c,1_Inv_Other_tb co where c.Inv_No=co.Inv_No"

            dtadp.SelectCommand = cmd
            dtadp.Fill(dsEssdetl, "inv")

            Dim InvNo As String = ""
            Dim InVONo As String = ""
            Dim prod_amt As Integer = 0
            Dim ChlnCntr As Integer = 0
            Dim prodName As String = ""
            Dim prdName As String = ""
            Dim Unitnm As String = ""
            Dim Prd_HdNm As String = ""
            Dim ckCD As Boolean = False
            Dim invNo_StrMstr As String = ""
            Dim chlnFrmNm As String = ""
            Dim chlnCheck As String = ""
            Dim ChlnNm As String = ""
            Dim BCustname As String = ""
            Dim SCustname As String = ""

            While ChlnCntr <= dsEssdetl.Tables("inv").Rows.Count - 1
                prodName = ""
                prdName = ""
                Prd_HdNm = ""
                prod_amt = 0

                BCustname = ""
                SCustname = ""

                Dim n As String = ((((ChlnCntr + 1) * 100) / dsEssdetl.Tables("inv").Rows.Count) - 1)
                strarry = n.Split(".")

                BCustname = GetValuefromIDEss("Customer_Name", "Customer_Details_tb", "Customer_ID=" & dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("Customer_ID").ToString & "")
                prodName = GetValuefromIDEss("Product_Name", "Product_Details_tb", "Prod_iD=" & dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("Prod_iD").ToString & "")

                Unitnm = GetValuefromIDEss("Unit_Name", "Unit_Details_tb", "Unit_Id=" & dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("Unit_Id").ToString & "")

                If Val(dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("Prod_Rel_Id").ToString) = 0 Then
                    Prd_HdNm = "NA"
                Else
                    Prd_HdNm = GetValuefromIDEss("SubHeading", "Product_Sub_Rlation_tb", " Prod_Rel_Id=" & dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("Prod_Rel_Id").ToString & "")
                End If

                ' prod_amt holds the destination Unit_id, and prdName holds the destination
                ' Prod_Id, exactly as in the challan stage.
                Do
                    prod_amt = CInt(Val(GetValuefromID("Unit_id", "Unit_Dtls", "Unit_Name='" & StrQuoteReplace(Unitnm) & "'")))
                    If prod_amt <> 0 Then Exit Do
                    insertUnitNmIntoInvent(StrQuoteReplace(Unitnm))
                Loop

                Do
                    prdName = GetValuefromID("Prod_Id", "Product_Details_tb", "Product_Name in('" & StrQuoteReplace(prodName) & "') and Product_size1='" & StrQuoteReplace(Prd_HdNm) & "'")
                    If prdName <> "" Then Exit Do
                    insertDataIntoProd(prod_amt, StrQuoteReplace(prodName), StrQuoteReplace(Prd_HdNm), "", "", 0, 0, 0)
                Loop

' Missing customers are created and then looked up again, the same way as in the challan stage.
ChckCustExst:
                SCustname = GetValuefromID("Customer_ID", "Customer_Details_tb", "Customer_Name='" & StrQuoteReplace(BCustname) & "'")
                If SCustname = "" Then
                    Dim cmdCust As OleDbCommand = New OleDbCommand("insert into Customer_Details_tb(Customer_Name,CreatedBy,CreationDate)values(?,?," & strCurrDate & ")", con)
                    cmdCust.Parameters.AddWithValue("?", BCustname)
                    cmdCust.Parameters.AddWithValue("?", strLoginID)
                    If con.State = ConnectionState.Closed Then con.Open()
                    cmdCust.ExecuteNonQuery()
                    GoTo ChckCustExst
                End If

                invNo_StrMstr = ""
                InVONo = dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("Inv_No").ToString

                If InVONo.Contains("/") Then
                    invNo_StrMstr = InVONo
                Else
                    ' Same rebuild as for challans: "AB17-42" becomes "AB17/18-42". A number
                    ' without "-", or with a first part shorter than two characters, throws into
                    ' the Catch.
                    StrInvNm = InVONo.Split("-")
                    strSetting = StrInvNm(0).Substring(2)
                    invNo_StrMstr = StrInvNm(0) & "/" & Val(strSetting) + 1 & "-" & StrInvNm(1)
                End If

                chlnFrmNm = ""

                ChlnNm = dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("Challan_No").ToString

                ' An empty challan number stays empty. Any other number goes through the same
                ' rebuild, so it matches the number the challan stage stored for that challan.
                If ChlnNm = "" Then
                    chlnFrmNm = ""
                Else
                    If ChlnNm.Contains("/") Then
                        chlnFrmNm = ChlnNm
                    Else
                        StrChlnNm = ChlnNm.Split("-")
                        strChlnSetting = StrChlnNm(0).Substring(2)
                        chlnFrmNm = StrChlnNm(0) & "/" & Val(strChlnSetting) + 1 & "-" & StrChlnNm(1)
                    End If
                End If

                ' InvNo holds the previous row's raw invoice number. A header is written only when
                ' the number changes, and lines follow only when ckCD from that insert is True.
                If InVONo = InvNo Then
                Else
                    BGWbackup.ReportProgress(strarry(0), "Importing Invoice...")
                    ' The three tax names are fixed as "CGST", "SGST" and "IGST", so the source
                    ' TaxNm, LBTNm and Tax_Head3 are not used. LR_No, Disp_thro, Other_ChrNm,
                    ' Inv_Cust1 and Inv_Note are escaped here, because insertInvoiceDtls inserts
                    ' them as given.
                    ckCD = insertInvoiceDtls(SCustname, invNo_StrMstr, dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("Inv_Dt").ToString, chlnFrmNm, dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("Challan_Dt").ToString, dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("Order_No").ToString,
                                             dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("Ord_Dt").ToString, StrQuoteReplace(dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("LR_No").ToString), dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("LR_Dt").ToString, StrQuoteReplace(dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("Disp_thro").ToString), dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("Inv_Tot_Amt").ToString, dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("c.Dis_Per").ToString,
                                             dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("c.Dis_Amt").ToString, dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("c.P_F_Charg").ToString, dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("Sub_Total").ToString, "CGST", dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("c.TaxPer").ToString, dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("c.Tax_Amt").ToString, "SGST", dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("c.LBT_Per").ToString,
                                             dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("c.LBT_Amt").ToString, "IGST", dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("Tax_Per3").ToString, dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("c.Tax_Amt3").ToString, StrQuoteReplace(dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("c.Other_ChrNm").ToString),
                                             dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("c.Other_Amt").ToString, dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("Grd_Amt").ToString, dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("RepId").ToString, dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("InvYear").ToString, StrQuoteReplace(dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("c.Inv_Cust1").ToString), dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("c.Inv_Cust2").ToString, dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("c.Inv_Cust3").ToString,
                                             dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("c.Inv_Cust4").ToString, StrQuoteReplace(dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("Inv_Note").ToString), dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("Round_Off").ToString)
                    InvNo = InVONo

                End If


                If ckCD = True Then
                    insertInvoiceOtherDetails(invNo_StrMstr, prdName, dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("Qty").ToString, Val(prod_amt), dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("Per").ToString,
                                               dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("Rate").ToString, dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("co.Dis_Per").ToString, dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("co.Dis_Amt").ToString, dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("co.P_F_Charg").ToString, dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("Ass_Value").ToString,
                                              dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("co.TaxPer").ToString, dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("co.Tax_Amt").ToString, dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("co.LBT_Per").ToString, dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("co.LBT_Amt").ToString,
                                           dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("TaxPer3").ToString, dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("co.Tax_Amt3").ToString, dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("co.Other_ChrNm").ToString, dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("co.Other_Amt").ToString,
                                        dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("Inv_Amt").ToString, dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("Inv_Wdth").ToString, dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("Inv_Height").ToString, dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("Inv_Depth").ToString, dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("Inv_Length").ToString, dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("co.Inv_Cust1").ToString, dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("co.Inv_Cust2").ToString, dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("co.Inv_Cust3").ToString,
                                                dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("co.Inv_Cust4").ToString, dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("Inv_Cust5").ToString, dsEssdetl.Tables("inv").Rows(ChlnCntr).Item("InvYear").ToString)
                Else
                    ' This message is shown once for every line whose header insert failed.
                    MsgBox("Error During Insertion of data in Invoice Block ")
                End If

                ChlnCntr = ChlnCntr + 1
            End While

            dsEssdetl.Tables("inv").Rows.Clear()

            conEss.Close()
            ' The settings stage is reached only when the invoice loop finished without an
            ' exception.
            getSettingFromEss()
        Catch ex As Exception
            MsgBox(ex.Message)
            strErr = ex.Message
        End Try

    End Sub
    ''' <summary>
    ''' Last stage. It copies the source invoice-number and challan-number setting rows into the
    ''' destination setting tables, inserting each row as three quoted text values.
    ''' </summary>
    Private Sub getSettingFromEss()
        Dim cmd As OleDbCommand = New OleDbCommand
        Dim dtadp As OleDbDataAdapter = New OleDbDataAdapter
        Dim dsEssdetl As DataSet = New DataSet
        Dim cnt As Integer
        Try
            cnt = 0

            If conEss.State <> ConnectionState.Closed Then conEss.Close()
            conEss.Open()
            cmd.Connection = conEss

            cmd.CommandText = "select Inv_Setting_Year,Inv_IDSett,Inv_StartId from Invoice_No_Setting"
            dtadp.SelectCommand = cmd
            ' Invoice setting rows keep their column names and are written to Inv_No_Setting.
            dtadp.Fill(dsEssdetl, "inv_sett")


            While cnt <= dsEssdetl.Tables("inv_sett").Rows.Count - 1
                insertData("Inv_Setting_Year,Inv_IDSett,Inv_StartId", "Inv_No_Setting", "'" & StrQuoteReplace(dsEssdetl.Tables("inv_sett").Rows(cnt).Item("Inv_Setting_Year").ToString) & "','" & StrQuoteReplace(dsEssdetl.Tables("inv_sett").Rows(cnt).Item("Inv_IDSett").ToString) & "','" & StrQuoteReplace(dsEssdetl.Tables("inv_sett").Rows(cnt).Item("Inv_StartId").ToString) & "'")
                cnt = cnt + 1
            End While
            dsEssdetl.Tables("inv_sett").Rows.Clear()
            dsEssdetl.Dispose()

            cnt = 0
            ' The source columns Chal_Setting_Year, Inv_IDSett and Cha_StartId are written to
            ' Chl_Setting_Year, Chl_IDSett and Chl_StartId.
            cmd.CommandText = "select Chal_Setting_Year,Inv_IDSett,Cha_StartId from ChallanNo_Setting"
            dtadp.SelectCommand = cmd
            ' This Fill adds a new table "chl_sett" to the same DataSet. It does not touch the
            ' emptied "inv_sett" table.
            dtadp.Fill(dsEssdetl, "chl_sett")


            While cnt <= dsEssdetl.Tables("chl_sett").Rows.Count - 1
                insertData("Chl_Setting_Year,Chl_IDSett,Chl_StartId", "Chl_No_Setting", "'" & StrQuoteReplace(dsEssdetl.Tables("chl_sett").Rows(cnt).Item("Chal_Setting_Year").ToString) & "','" & StrQuoteReplace(dsEssdetl.Tables("chl_sett").Rows(cnt).Item("Inv_IDSett").ToString) & "','" & StrQuoteReplace(dsEssdetl.Tables("chl_sett").Rows(cnt).Item("Cha_StartId").ToString) & "'")
                cnt = cnt + 1
            End While

            dsEssdetl.Tables("chl_sett").Rows.Clear()
            dsEssdetl.Dispose()


        Catch ex As Exception
            ' The box shows only a fixed text. The exception message itself goes to strErr and
            ' appears when the run completes.
            MsgBox("Setting Issue : ")
            strErr = ex.Message

        End Try
    End Sub


    ''' <summary>
    ''' Runs on the UI thread for each ReportProgress call. Any exception, such as a value outside
    ''' the bar's range or a missing UserState, is swallowed so that progress display can never stop
    ''' the import.
    ''' </summary>
    Private Sub BGWbackup_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles BGWbackup.ProgressChanged
        Try
            ' Math.Abs turns a negative value into its positive size before it reaches the label
            ' and bar. The formula in the stages produces 0 through 99.
            lblProcess.Text = Math.Abs(e.ProgressPercentage) & "%"
            pgProces.Value = Math.Abs(e.ProgressPercentage)

            Dim countLeft As String = e.UserState.ToString()
            lblText.Text = countLeft
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BGWbackup_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGWbackup.RunWorkerCompleted
        ' Runs on the UI thread after the whole chain returns. An empty strErr means no stage
        ' caught an exception.
        lblText.Text = IIf(strErr = "", "All Data Imported Successfully", "Error : " & strErr)
        picLoading.Visible = False
        pgProces.Visible = False
        lblProcess.Visible = False
        ' The main form's totals and search list are refreshed so that the imported rows show up
        ' there. Login and Browse are not shown again here; Load is where they become visible.
        frmNewMain.TotalCount()
        frmNewMain.txtSearch.Text = ""
        frmNewMain.txtSearch.Select()
        frmNewMain.search()
    End Sub

    ''' <summary>
    ''' Runs "select &lt;column&gt; as txt from &lt;table&gt; [where &lt;condition&gt;]" on the
    ''' source and returns the first row's txt, or "" when there are no rows or any error occurs.
    ''' The condition may carry extra clauses. For example, "Unit_Id=5 order by Unit_Id desc " gives
    ''' "select Unit_Name as txt from Unit_Details_tb where Unit_Id=5 order by Unit_Id desc ".
    ''' </summary>
    Public Function GetValuefromIDEss(ByVal coloName As String, ByVal tablName As String, ByVal condCol As String) As String
        Dim cmdidFromName As OleDbCommand = New OleDbCommand
        Dim dtaGetValueName As OleDbDataAdapter = New OleDbDataAdapter
        Dim dsGetValuefromId As DataSet = New DataSet
        Dim retVal As String = ""
        Dim cntr As Integer = 0

        Try
            If conEss.State <> ConnectionState.Closed Then conEss.Close()
            conEss.Open()
            cmdidFromName.Connection = conEss

            If condCol = "" Then
                cmdidFromName.CommandText = "select " & coloName & " as txt from " & tablName & ""
            Else
                cmdidFromName.CommandText = "select " & coloName & " as txt from " & tablName & " where " & condCol & ""
            End If

            dtaGetValueName.SelectCommand = cmdidFromName
            dtaGetValueName.Fill(dsGetValuefromId, tablName)

            ' cntr is 0, so this test just asks whether at least one row came back.
            If cntr <= dsGetValuefromId.Tables(tablName).Rows.Count - 1 Then
                retVal = dsGetValuefromId.Tables(tablName).Rows(0).Item("txt").ToString
            Else
                retVal = ""
            End If

            dsGetValuefromId.Tables(tablName).Rows.Clear()
            dsGetValuefromId.Dispose()
            dtaGetValueName.Dispose()
            ' conEss is closed after every call. Stage code that runs Fill on a closed conEss
            ' afterwards depends on Fill opening the connection itself and closing it again.
            conEss.Close()

        Catch ex As Exception

        End Try

        Return retVal
    End Function

    ''' <summary>
    ''' Inserts one destination city row with both values escaped here, inside its own transaction.
    ''' Errors are shown and then rethrown, which is what ends the find-or-create loops in the
    ''' customer stage.
    ''' </summary>
    Friend Sub insertMasterCityInfo(ByRef strCityNam As String, ByRef strStateNm As String)
        Try
            Dim cmd As OleDbCommand = New OleDbCommand
            Dim tnx As OleDbTransaction = Nothing
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            tnx = con.BeginTransaction
            cmd.Connection = con
            cmd.Transaction = tnx
            cmd.CommandText = "insert into Master_City_info(Master_City,Master_State,CreatedBy,CreationDate)values('" & StrQuoteReplace(strCityNam) & "','" & StrQuoteReplace(strStateNm) & "'," & strLoginID & ", " & strCurrDate & ")"
            cmd.ExecuteNonQuery()
            tnx.Commit()
        Catch ex As Exception
            MsgBox("Error in MasterInfo " & ex.Message)
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Callers must pass the unit name already run through StrQuoteReplace, because it is inserted
    ''' as given. Errors are rethrown to the calling stage.
    ''' </summary>
    Sub insertUnitNmIntoInvent(ByRef strUtNm As String)
        Try

            Dim cmd As OleDbCommand = New OleDbCommand
            Dim tnx As OleDbTransaction = Nothing
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            tnx = con.BeginTransaction
            cmd.Connection = con
            cmd.Transaction = tnx

            cmd.CommandText = "insert into Unit_Dtls(Unit_Name,CreatedBy,CreationDate)values('" & strUtNm & "'," & strLoginID & ", " & strCurrDate & ")"
            cmd.ExecuteNonQuery()
            tnx.Commit()

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Inserts a destination product, reads back its Prod_Id, and links it to strUtId in
    ''' Product_Unit_dtls, all in one transaction. Product_Name, strSize and Prod_Desc must arrive
    ''' already escaped. HSN is escaped here, and the taxes go through Val, so "" becomes 0.
    ''' </summary>
    Sub insertDataIntoProd(ByRef strUtId As String, ByRef Product_Name As String, ByRef strSize As String, ByRef Prod_Desc As String, ByRef Prod_HSN As String, ByRef TaxPer1 As String, ByRef TaxPer2 As String, ByRef TaxPer3 As String)
        Dim strQuery As String = ""
        Dim tnx As OleDbTransaction = Nothing
        Dim strProdId1 As String

        Try
            Dim cmd As OleDbCommand = New OleDbCommand
            strProdId1 = ""
            Dim dtadp As OleDbDataAdapter = New OleDbDataAdapter
            Dim dsfinish As DataSet = New DataSet

            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            ' The later select and the link insert reuse cmd, because commands on a connection
            ' with a pending transaction must carry that transaction.
            tnx = con.BeginTransaction
            cmd.Connection = con
            cmd.Transaction = tnx

            ' strQuery is shown only in the error message. The statement that actually runs is the
            ' one assigned to CommandText below.
            strQuery = "insert into Product_Details_tb(Product_Name,Product_size1,Product_Description,Tax1,Tax2,Tax3,Prod_HSN,CreatedBy,CreationDate)values('" & Product_Name & "','" & strSize & "','" & Prod_Desc & "', " & TaxPer1 & ", " & TaxPer2 & " , " & TaxPer3 & ", '" & _
                Prod_HSN & "'," & strLoginID & ", " & strCurrDate & ")"

            cmd.CommandText = "insert into Product_Details_tb(Product_Name,Product_size1,Product_Description,Tax1,Tax2,Tax3,Prod_HSN,CreatedBy,CreationDate)values('" & Product_Name & "','" & strSize & "','" & Prod_Desc & "', " & Val(TaxPer1) & ", " & Val(TaxPer2) & " , " & Val(TaxPer3) & ", '" & _
                StrQuoteReplace(Prod_HSN) & "'," & strLoginID & ", " & strCurrDate & ")"
            cmd.ExecuteNonQuery()

            ' Takes the highest Prod_Id among rows with this name, size and creator, which is the
            ' row just inserted when new ids are larger.
            cmd.CommandText = "select max(Prod_Id) as Prod_Id from Product_Details_tb where Product_Name='" & Product_Name & "' and Product_size1='" & strSize & "' and CreatedBy=" & strLoginID

            dtadp.SelectCommand = cmd
            dtadp.Fill(dsfinish, "Finish")

            ' If no row comes back, strProdId1 stays "". The link insert then fails, and the Catch
            ' rolls back the product insert as well.
            If dsfinish.Tables("Finish").Rows.Count - 1 >= 0 Then strProdId1 = dsfinish.Tables("Finish").Rows(0).Item("Prod_Id").ToString
            dsfinish.Tables("Finish").Rows.Clear()
            dsfinish.Dispose()
            dtadp.Dispose()

            cmd.CommandText = "insert into Product_Unit_dtls(Prod_Id,Unit_Id)values(" & strProdId1 & "," & strUtId & ")"
            cmd.ExecuteNonQuery()

            tnx.Commit()

        Catch ex As Exception
            MsgBox("Error in Prod and Unit save :  " & ex.Message & vbCrLf & strQuery)
            ' The rollback undoes both the product row and its link. Rethrowing stops the product
            ' stage, and in the challan and invoice stages it stops the stage loop.
            tnx.Rollback()
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Runs one insert statement, built by the caller, inside a transaction. Failures only show a
    ''' message, so the caller's loop goes on.
    ''' </summary>
    Friend Sub insertDetails(ByRef strQry As String)
        Try

            Dim cmd As OleDbCommand = New OleDbCommand

            Dim tnx As OleDbTransaction = Nothing
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            tnx = con.BeginTransaction
            cmd.Connection = con
            cmd.Transaction = tnx
            cmd.CommandText = strQry
            cmd.ExecuteNonQuery()
            tnx.Commit()

        Catch ex As Exception
            MsgBox("Error in insertCustomerDetails() : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes one destination challan header and returns True on success. Any exception, including
    ''' Date.Parse failing on an empty or unreadable date, returns False without a message. Order_No
    ''' must arrive escaped; the other text values are escaped here, and dates are written in
    ''' strSaveAcDtFormat.
    ''' </summary>
    Function insertChallanDetails(ByVal strClientId As String, ByRef Challan_No As String, ByRef Challan_Dt As String, ByRef Order_No As String, ByRef Ord_Dt As String, ByRef Challan_Tot_Amt As String, ByRef RepId As String, ByRef InvYear As String, ByRef Challan_Cust1 As String, ByRef Challan_Cust2 As String, ByRef Challan_Cust3 As String,
                                  ByRef Challan_Cust4 As String, ByRef Chl_Notes As String) As Boolean
        Dim retVal As Boolean
        Try
            Dim cmd As OleDbCommand = New OleDbCommand
            Dim dtadp As OleDbDataAdapter = New OleDbDataAdapter
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            cmd.Connection = con

            cmd.CommandText = "insert into Challan_Details_tb(Customer_ID,Chl_No,Chl_Date,Req_No,Req_Date,Chl_Tot_Amt,RepId,InvYear,Chl_Cust1,Chl_Cust2,Chl_Cust3,Chl_Cust4,Chl_Note,CreatedBy,CreationDate)values(" & strClientId & ",'" & StrQuoteReplace(Challan_No) & " '  ,'" & Format(Date.Parse(Challan_Dt), strSaveAcDtFormat) & "'  ,'" & Order_No & " '  ,'" & Format(Date.Parse(Ord_Dt), strSaveAcDtFormat) & "'   ," & Val(Challan_Tot_Amt) & " ," & Val(RepId) & " ,'" & StrQuoteReplace(InvYear) & " '  ,'" & StrQuoteReplace(Challan_Cust1) & " '  ,'" & StrQuoteReplace(Challan_Cust2) & " '  ,'" & StrQuoteReplace(Challan_Cust3) & " '  ,'" & StrQuoteReplace(Challan_Cust4) & "' ,'" & _
                              StrQuoteReplace(Chl_Notes) & "', " & strLoginID & " , " & strCurrDate & ")"
            cmd.ExecuteNonQuery()

            retVal = True
        Catch ex As Exception
            retVal = False
        End Try

        Return retVal
    End Function

    ''' <summary>
    ''' Writes one destination challan line with Chl_Flag 'False'. Challan_Amt is stored in
    ''' Ass_Value. Prod_iD and Unit_Id are inserted unquoted as numbers. Errors are shown and not
    ''' rethrown.
    ''' </summary>
    Sub insertChallanOtherDetails(ByRef Challan_No As String, ByRef Prod_iD As String, ByRef Qty As String, ByRef Unit_Id As String, ByRef Per As String, ByRef Rate As String,
                                  ByRef Challan_Amt As String, ByRef Challan_Wdth As String, ByRef Challan_Height As String, ByRef Challan_Depth As String, ByRef Challan_Length As String, ByRef Challan_Cust1 As String, ByRef Challan_Cust2 As String, ByRef Challan_Cust3 As String, ByRef Challan_Cust4 As String, ByRef Challan_Cust5 As String, ByRef InvYear As String)

        Try
            Dim cmd As OleDbCommand = New OleDbCommand
            Dim dtadp As OleDbDataAdapter = New OleDbDataAdapter
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            cmd.Connection = con
            cmd.CommandText = "insert into Challan_Oth_Details(Chl_No,Prod_iD  , Qty , Unit_Id  , Per  , Rate , Ass_Value , Chl_Wdth , Chl_Height , Chl_Depth , Chl_Length , Chl_Cust1 , Chl_Cust2  , Chl_Cust3  , Chl_Cust4 , Chl_Cust5,InvYear,Chl_Flag)values('" & _
            StrQuoteReplace(Challan_No) & " '  ," & Prod_iD & "  ," & Val(Qty) & "   ," & Unit_Id & "    ," & Val(Per) & " ," & Val(Rate) & "," & _
                            Val(Challan_Amt) & " ," & Val(Challan_Wdth) & "," & Val(Challan_Height) & "," & Val(Challan_Depth) & "," & Val(Challan_Length) & " ,'" & _
         StrQuoteReplace(Challan_Cust1) & " '  ,'" & StrQuoteReplace(Challan_Cust2) & " '  ,'" & StrQuoteReplace(Challan_Cust3) & " '  ,'" & StrQuoteReplace(Challan_Cust4) & "' ,'" & StrQuoteReplace(Challan_Cust5) & "','" & StrQuoteReplace(InvYear) & " ' ,'False')"
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            MsgBox("Error in Challan other Details : " & ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Writes one destination invoice header and returns False on any exception. Inv_Dt and Ord_Dt
    ''' go through Date.Parse, so an empty order date makes the insert fail and the lines of that
    ''' invoice get refused.
    ''' </summary>
    Function insertInvoiceDtls(ByVal strCLientId As String, ByRef Inv_No As String, ByRef Inv_Dt As String, ByRef Challan_No As String, ByRef Challan_Dt As String,
                               ByRef Order_No As String, ByRef Ord_Dt As String, ByRef LR_No As String, ByRef LR_Dt As String, ByRef Disp_thro As String, ByRef Inv_Tot_Amt As String, ByRef Dis_Per As String, ByRef Dis_Amt As String, ByRef P_F_Charg As String, ByRef Sub_Total As String, ByRef TaxNm As String, ByRef TaxPer As String, ByRef Tax_Amt As String, ByRef LBTNm As String, ByRef LBT_Per As String, ByRef LBT_Amt As String, ByRef Tax_Head3 As String, ByRef Tax_Per3 As String, ByRef Tax_Amt3 As String, ByRef Other_ChrNm As String, ByRef Other_Amt As String, ByRef Grd_Amt As String, ByRef RepId As String, ByRef InvYear As String, ByRef Inv_Cust1 As String, ByRef Inv_Cust2 As String, ByRef Inv_Cust3 As String, ByRef Inv_Cust4 As String, ByRef Inv_Note As String, ByRef Round_Off As String) As Boolean
        Dim retbool As Boolean
        Try
            Dim cmd As OleDbCommand = New OleDbCommand
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            cmd.Connection = con

            ' An invoice without a challan or lorry receipt date gets the invoice date there, as a new invoice of the invoice form does.
            If Challan_Dt = "" Then Challan_Dt = Inv_Dt
            If LR_Dt = "" Then LR_Dt = Inv_Dt
            cmd.CommandText = "insert into Inv_Details_tb(Customer_ID,Inv_No,Inv_Date,Challan_No,Challan_Dt,Order_No,Ord_Dt,LR_No,LR_Dt,Dispatch_through,Inv_Tot_Amt,Dis_Per,Dis_Amt,P_F_Charg,Sub_Total,Tax_Name1,Tax_Per1,Tax_Amt1,Tax_Name2 ,Tax_Per2,Tax_Amt2,Tax_Name3,Tax_Per3,Tax_Amt3,Other_ChrNm,Other_Amt,Grd_Amt,Round_Off,InvYear,RepId,Inv_Cust1,Inv_Cust2,Inv_Cust3,Inv_Cust4,Inv_Note,CreatedBy,CreationDate)values(" & strCLientId & ",'" & StrQuoteReplace(Inv_No) & "' ,'" & Format(Date.Parse(Inv_Dt), strSaveAcDtFormat) & "',  '" & StrQuoteReplace(Challan_No) & "' ,   '" & Format(Date.Parse(Challan_Dt), strSaveAcDtFormat) & "' ,   '" & StrQuoteReplace(Order_No) & "' ,   '" & Format(Date.Parse(Ord_Dt), strSaveAcDtFormat) & "' ,   '" & LR_No & "' ,   '" & Format(Date.Parse(LR_Dt), strSaveAcDtFormat) & "' ,   '" & Disp_thro & "' ,   " & Val(Inv_Tot_Amt) & " ,   " & Val(Dis_Per) & " ,   " & Val(Dis_Amt) & " ,   " & Val(P_F_Charg) & " ,   " & Val(Sub_Total) & " ,  '" & TaxNm & "' ,   " & Val(TaxPer) & " ,   " & Val(Tax_Amt) & " ,   '" & LBTNm & "' ,   " & Val(LBT_Per) & " ,   " & Val(LBT_Amt) & " ,'" & Tax_Head3 & "' ,   " & Val(Tax_Per3) & " ,   " & Val(Tax_Amt3) & " ,  '" & Other_ChrNm & "' ,   " & Val(Other_Amt) & " ,   " & Val(Grd_Amt) & " ,   " & Val(Round_Off) & ",'" & StrQuoteReplace(InvYear) & "', " & Val(RepId) & ", ' " & Inv_Cust1 & "',   '" & StrQuoteReplace(Inv_Cust2) & "' ,   '" & StrQuoteReplace(Inv_Cust3) & "' ,   '" & StrQuoteReplace(Inv_Cust4) & "' ,  '" & Inv_Note & "' , " & strLoginID & " ,   " & strCurrDate & ")"

            cmd.ExecuteNonQuery()
            retbool = True
        Catch ex As Exception
            retbool = False
        End Try
        Return retbool
    End Function

    ''' <summary>
    ''' Writes one destination invoice line. The tax names are fixed to 'CGST', 'SGST' and 'IGST',
    ''' Ord_OtherNo is stored as the literal text 'Ord_OtherNo', and numeric fields go through Val,
    ''' so blanks become 0. Errors are shown and not rethrown.
    ''' </summary>
    Sub insertInvoiceOtherDetails(ByRef inv_no As String, ByRef strProId As String, ByRef Qty As String, ByRef iUnitId As String, ByRef Per As String, ByRef Rate As String, ByRef Dis_Per As String, ByRef Dis_Amt As String, ByRef P_F_Charg As String, ByRef Ass_Value As String, ByRef TaxPer As String, ByRef Tax_Amt As String, ByRef LBT_Per As String, ByRef LBT_Amt As String, ByRef TaxPer3 As String, ByRef Tax_Amt3 As String, ByRef Other_ChrNm As String, ByRef Other_Amt As String, ByRef Inv_Amt As String, ByRef Inv_Wdth As String, ByRef Inv_Height As String, ByRef Inv_Depth As String, ByRef Inv_Length As String, ByRef Inv_Cust1 As String, ByRef Inv_Cust2 As String, ByRef Inv_Cust3 As String, ByRef Inv_Cust4 As String, ByRef Inv_Cust5 As String, ByRef InvYear As String)
        Try
            Dim cmd As OleDbCommand = New OleDbCommand
            Dim dtadp As OleDbDataAdapter = New OleDbDataAdapter
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            cmd.Connection = con
            cmd.CommandText = "insert into Inv_Oth_Details(Inv_No,Prod_Id,Qty,Unit_Id,Per, Rate ,Dis_Per,Dis_Amt,P_F_Charg, Ass_Value ,Tax_Name1,Tax_Per1,Tax_Amt1,Tax_Name2,Tax_Per2,Tax_Amt2,Tax_Name3,Tax_Per3,Tax_Amt3 ,Other_ChrNm,Other_Amt,Inv_Amt ,Inv_Wdth , Inv_Height , Inv_Depth , Inv_Length , Inv_Cust1 , Inv_Cust2  , Inv_Cust3  , Inv_Cust4 , Inv_Cust5,InvYear,Ord_OtherNo)values('" & StrQuoteReplace(inv_no) & "', " & strProId & " ,   " & Val(Qty) & " ," & Val(iUnitId) & " , " & Val(Per) & " , " & Val(Rate) & " , " & Val(Dis_Per) & " , " & Val(Dis_Amt) & " , " & Val(P_F_Charg) & " , " & Val(Ass_Value) & " ,'CGST', " & Val(TaxPer) & " ," & Val(Tax_Amt) & " ,'SGST' , " & Val(LBT_Per) & " , " & Val(LBT_Amt) & ",'IGST', " & Val(TaxPer3) & " , " & Val(Tax_Amt3) & ", '" & StrQuoteReplace(Other_ChrNm) & "' , " & Val(Other_Amt) & "," & Val(Inv_Amt) & " , " & Val(Inv_Wdth) & " , " & Val(Inv_Height) & " , " & Val(Inv_Depth) & ", " & Val(Inv_Length) & " ,'" & StrQuoteReplace(Inv_Cust1) & "' , '" & StrQuoteReplace(Inv_Cust2) & "' , '" & StrQuoteReplace(Inv_Cust3) & "' , '" & StrQuoteReplace(Inv_Cust4) & "', '" & StrQuoteReplace(Inv_Cust5) & "' , '" & StrQuoteReplace(InvYear) & "' ,'Ord_OtherNo')"

            cmd.ExecuteNonQuery()

        Catch ex As Exception
            MsgBox("Error in Invoice  other Details : " & ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' The close button, the cancel button and the close picture all close the form.
    ''' </summary>
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click, btnCancel.Click, picClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Drag state for moving the borderless form by its top panel. MouseDownX and MouseDownY are
    ''' the grab point in panel coordinates.
    ''' </summary>
    Dim IsFormBeingDragged As Boolean = False
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer
    ''' <summary>
    ''' Only the left button starts a drag, and the grab point is recorded so that later moves keep
    ''' it under the cursor.
    ''' </summary>
    Private Sub pnlTop_MouseDown(sender As Object, e As MouseEventArgs) Handles pnlTop.MouseDown
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = True
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    Private Sub pnlTop_MouseMove(sender As Object, e As MouseEventArgs) Handles pnlTop.MouseMove
        If IsFormBeingDragged Then
            ' The form moves by how far the cursor has left the grab point. For example, grabbing
            ' at (10,5) and moving to (15,8) shifts the form by (5,3). The panel moves with the
            ' form, so the next offset is measured from the grab point again.
            Me.Location = New Point(Me.Location.X + (e.X - MouseDownX), Me.Location.Y + (e.Y - MouseDownY))
        End If
    End Sub

    Private Sub pnlTop_MouseUp(sender As Object, e As MouseEventArgs) Handles pnlTop.MouseUp
        ' Releasing the left button ends the drag, so later mouse moves no longer shift the form.
        If e.Button = MouseButtons.Left Then IsFormBeingDragged = False
    End Sub

End Class
