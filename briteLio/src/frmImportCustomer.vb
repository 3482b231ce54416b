' Loads the first sheet of an Excel workbook into a grid and then inserts each grid row into the
' database. The browse handler opens the workbook through the ACE OLEDB provider, finds its first
' table in the schema, fills DtSet and binds it to dgvDetails. It also swaps the buttons so that
' the import button appears. The import handler then calls customerDetails, which reads the bound
' grid row by row. For each row it resolves the billing and shipping city/state pairs to
' Master_City_info IDs, adding pairs that are missing, and runs one insert through frmDataMerger.
' The grid must be filled before the import runs, and customerDetails refuses an empty grid.
Imports System.Data.OleDb

Public Class frmImportCustomer
    ''' <summary>
    ''' Built from the shared constr connection string; the workbook import below goes through
    ''' MyConnection instead.
    ''' </summary>
    Dim con As OleDbConnection = New OleDbConnection(constr)
    ''' <summary>
    ''' Connection to the chosen workbook; replaced on every browse.
    ''' </summary>
    Dim MyConnection As OleDbConnection
    Dim MyCommand As New OleDbDataAdapter
    Dim DtSet As New DataSet
    ''' <summary>
    ''' Holds the insert statement for the current row; cleared at the start of each loop pass in
    ''' customerDetails.
    ''' </summary>
    Dim qry As String = ""

    Private Sub frmImportCustomer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The import button stays hidden until a workbook has been loaded into the grid.
        btnLogin.Visible = False
        picLoading.Visible = False
        picLoading.Visible = False
        txtPath.Clear()
    End Sub

    Private Sub btnBrowse_Click(sender As Object, e As EventArgs) Handles btnBrowse.Click
        Try
            Dim path As String
            Dim CustomName As String
            opnFldg.Filter = "Excel Files (*.xls)|*.xls"
            ' The dialog's result is not checked: the path is taken from FileName, and an empty
            ' name skips loading.
            opnFldg.ShowDialog()
            txtPath.Text = opnFldg.FileName

            If txtPath.Text <> "" Then
                Try
                    ' HDR=YES makes the provider treat the sheet's first row as column names, so
                    ' grid rows start at the second sheet row.
                    path = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & txtPath.Text & ";Extended Properties=""Excel 12.0;HDR=YES;"""

                    MyConnection = New System.Data.OleDb.OleDbConnection(path)

                    Dim MyCmd As New OleDbCommand

                    Dim oleda As New System.Data.OleDb.OleDbDataAdapter
                    Dim dt As New DataTable
                    MyCmd.Connection = MyConnection
                    Dim schemaTable As DataTable
                    MyConnection.Open()

                    ' Lists the workbook's sheets and named ranges; row 0 is whichever one the
                    ' provider reports first. If the workbook has no tables, Rows(0) throws, the
                    ' inner Catch swallows it and the grid is left as it was.
                    schemaTable = MyConnection.GetOleDbSchemaTable(OleDb.OleDbSchemaGuid.Tables, Nothing)

                    CustomName = schemaTable.Rows(0)("TABLE_NAME").ToString()

                    ' Closed before Fill because OleDbDataAdapter.Fill opens a closed connection
                    ' itself and closes it again afterwards.
                    MyConnection.Close()
                    MyCommand = New OleDbDataAdapter("select * from [" & CustomName & "]", MyConnection)
                    ' Renames the filled table to TestTable; the grid binds to Tables(0), so the
                    ' name does not affect the display.
                    MyCommand.TableMappings.Add("Table", "TestTable")
                    DtSet = New DataSet

                    MyCommand.Fill(DtSet)
                    dgvDetails.DataSource = (DtSet.Tables(0))
                    ' From here on only the import can run; another file can't be picked on this
                    ' form instance.
                    btnLogin.Visible = True
                    btnBrowse.Visible = False
                Catch ex As Exception
                End Try

            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnLogin_Click(sender As Object, e As EventArgs) Handles btnLogin.Click
        picLoading.Visible = True
        ' The literal "Customer" selects the customer table branch in customerDetails.
        customerDetails("Customer")
        btnLogin.Visible = False
        btnBrowse.Visible = False
    End Sub

    ''' <summary>
    ''' strInsertationOf chooses the target: "Unit" inserts into Unit_Dtls from grid columns 0–1;
    ''' "Customer" inserts into Customer_Details_tb; any other value goes to Supplier_Details_tb.
    ''' The grid layout for customers and suppliers is fixed by column index: 0 name, 1 attention,
    ''' 2–4 billing address, 5–7 shipping address, 8–9 billing city/state, 10–11 shipping
    ''' city/state, and 12–24 phones, mobiles, emails, pincodes, website, PAN and GST.
    ''' </summary>
    Sub customerDetails(ByRef strInsertationOf As String)
        ' A grid with no rows means no workbook was loaded, so a warning dialog is shown instead
        ' of importing.
        If dgvDetails.Rows.Count = 0 Then
            frmMessgage.strMsgType = "Warning"
            frmMessgage.strMsgButton = "Diff"
            frmMessgage.btnClose.Visible = False
            frmMessgage.btnOk.Visible = True
            frmMessgage.btnOk.Text = "Ok"
            frmMessgage.lblMessage.Text = "Please Select Excel File for Import"
            frmMessgage.ShowDialog(Me)
            Exit Sub
        End If
        Try
            Dim kounterLoop As Integer = 0

            Dim MasterCityInfoId As Integer = 0
            Dim MasterCityInfoId2 As Integer = 0

            Dim MasterCity1 As String = "" 'Billing 
            Dim MasterState1 As String = ""

            Dim MasterCity2 As String = "" 'shipping
            Dim MasterState2 As String = ""

            For kounterLoop = 0 To dgvDetails.Rows.Count - 1
                qry = ""
                If strInsertationOf.Equals("Unit") Then
                    ' isNoPresent returning True means the unit name already exists, so the row is
                    ' skipped. Only new names are inserted.
                    Dim strcount As Boolean = isNoPresent("Unit_Name", "Unit_Dtls", "Unit_Name='" & dgvDetails.Item(0, kounterLoop).Value.ToString.Replace("'", "''") & "'")
                    If strcount = True Then
                        Continue For
                    Else
                        qry = "insert into Unit_Dtls(Unit_Name,Unit_Desc,CreatedBy,CreationDate)" & _
                        "values('" & dgvDetails.Item(0, kounterLoop).Value.ToString.Replace("'", "''") & "','" & dgvDetails.Item(1, kounterLoop).Value.ToString.Replace("'", "''") & "'," & strLoginID & ", " & strCurrDate & ")"
                        frmDataMerger.insertDetails(qry)
                    End If
                Else

                    ' Reset per row so that a previous row's IDs or names can't leak into this
                    ' row's insert.
                    MasterCityInfoId = 0
                    MasterCityInfoId2 = 0

                    MasterCity1 = ""
                    MasterState1 = ""
                    MasterCity2 = ""
                    MasterState2 = ""

                    'For Billing Add Details
                    MasterCity1 = dgvDetails.Item(8, kounterLoop).Value.ToString
                    MasterState1 = dgvDetails.Item(9, kounterLoop).Value.ToString
                    ' When both cells are blank, Master_ID is stored as 0 and Master_City_info is
                    ' not touched.
                    If MasterCity1 = "" And MasterState1 = "" Then
                        MasterCityInfoId = 0
                    Else
                        ' Look the city/state pair up, insert it if absent, then look again. The
                        ' loop exits when the lookup returns a non-zero ID, or when the insert fails:
                        ' its error ends the import. Val turns a non-numeric result into 0, which
                        ' counts as not found.
                        While (True)
                            MasterCityInfoId = Val(GetValuefromID("Master_ID", "Master_City_info", "Master_City='" & MasterCity1.Replace("'", "''") & "' and Master_State='" & MasterState1.Replace("'", "''") & "'").ToString)
                            If MasterCityInfoId <> 0 Then Exit While
                            ' If only one cell is blank, that side becomes "NA" before the insert.
                            ' For example, city "Pune" with state "" first fails a lookup on state
                            ' '', then inserts ("Pune","NA"), and the next lookup on
                            ' Master_State='NA' returns the new ID.
                            If MasterCity1 = "" Then
                                MasterCity1 = "NA"
                            End If

                            If MasterState1 = "" Then
                                MasterState1 = "NA"
                            End If
                            frmDataMerger.insertMasterCityInfo(MasterCity1, MasterState1)
                        End While
                    End If

                    'For Shipping Add Details
                    MasterCity1 = ""
                    ' The billing variables are reused for the shipping pair. Any "NA"
                    ' substitution from the billing loop is overwritten by the reads below.
                    MasterState1 = ""

                    MasterCity1 = dgvDetails.Item(10, kounterLoop).Value.ToString
                    MasterState1 = dgvDetails.Item(11, kounterLoop).Value.ToString
                    If MasterCity1 = "" And MasterState1 = "" Then
                        MasterCityInfoId2 = 0
                    Else
                        ' This is the same lookup-insert-lookup cycle as for billing, applied to
                        ' grid columns 10 and 11, and its result goes to Master_ID2.
                        While (True)
                            MasterCityInfoId2 = Val(GetValuefromID("Master_ID", "Master_City_info", "Master_City='" & MasterCity1.Replace("'", "''") & "' and Master_State='" & MasterState1.Replace("'", "''") & "'").ToString)

                            If MasterCityInfoId2 <> 0 Then Exit While
                            If MasterCity1 = "" Then
                                MasterCity1 = "NA"
                            End If

                            If MasterState1 = "" Then
                                MasterState1 = "NA"
                            End If
                            frmDataMerger.insertMasterCityInfo(MasterCity1, MasterState1)
                        End While
                    End If


                    ' Both branches build 27 values. The website comes from column 22, the Aadhar
                    ' number is always an empty string, and GSTApplicable is always 'False'.
                    If strInsertationOf.Equals("Customer") Then
                        qry = "insert into Customer_Details_tb(Customer_Name,Kind_Attention,Customer_AddressB1,Customer_AddressB2,Customer_AddressB3,Customer_AddressS1," & _
                              "Customer_AddressS2,Customer_AddressS3,Master_ID,Master_ID2,Customer_Tele1,Customer_Tele2,Customer_Tele3,Customer_Tele4,Customer_Mob1," & _
                              "Customer_Mob2,Customer_Email1,Customer_Email2,Pincode,Pincode2,Customer_Website,Customer_Aadhar_No,Customer_PAN_No,Customer_GST_NO," & _
                              "Customer_GSTApplicable,CreatedBy,CreationDate)" & _
                    "values('" & StrQuoteReplace(dgvDetails.Item(0, kounterLoop).Value.ToString) & "','" & StrQuoteReplace(dgvDetails.Item(1, kounterLoop).Value.ToString) & "','" & _
                        StrQuoteReplace(dgvDetails.Item(2, kounterLoop).Value.ToString) & "','" & StrQuoteReplace(dgvDetails.Item(3, kounterLoop).Value.ToString) & "','" & _
                        StrQuoteReplace(dgvDetails.Item(4, kounterLoop).Value.ToString) & "','" & StrQuoteReplace(dgvDetails.Item(5, kounterLoop).Value.ToString) & "','" & _
                        StrQuoteReplace(dgvDetails.Item(6, kounterLoop).Value.ToString) & "','" & StrQuoteReplace(dgvDetails.Item(7, kounterLoop).Value.ToString) & "'," & Val(MasterCityInfoId) & "," & Val(MasterCityInfoId2) & ",'" & _
                        StrQuoteReplace(dgvDetails.Item(12, kounterLoop).Value.ToString) & "','" & StrQuoteReplace(dgvDetails.Item(13, kounterLoop).Value.ToString) & "','" & _
                        StrQuoteReplace(dgvDetails.Item(14, kounterLoop).Value.ToString) & "','" & StrQuoteReplace(dgvDetails.Item(15, kounterLoop).Value.ToString) & "','" & _
                        StrQuoteReplace(dgvDetails.Item(16, kounterLoop).Value.ToString) & "','" & StrQuoteReplace(dgvDetails.Item(17, kounterLoop).Value.ToString) & "','" & _
                        StrQuoteReplace(dgvDetails.Item(18, kounterLoop).Value.ToString) & "','" & StrQuoteReplace(dgvDetails.Item(19, kounterLoop).Value.ToString) & "','" & _
                        StrQuoteReplace(dgvDetails.Item(20, kounterLoop).Value.ToString) & "','" & StrQuoteReplace(dgvDetails.Item(21, kounterLoop).Value.ToString) & "','" & _
                        StrQuoteReplace(dgvDetails.Item(22, kounterLoop).Value.ToString) & "','','" & _
                        StrQuoteReplace(dgvDetails.Item(23, kounterLoop).Value.ToString) & "','" & StrQuoteReplace(dgvDetails.Item(24, kounterLoop).Value.ToString) & "','False'," & strLoginID & " , " & strCurrDate & ")"
                    Else 'Supplier
                        ' Uses the same column layout and value order as the customer insert,
                        ' against the supplier table and its column names.
                        qry = "insert into Supplier_Details_tb(Supplier_Name,Kind_Attention,Supplier_AddressB1,Supplier_AddressB2,Supplier_AddressB3,Supplier_AddressS1," & _
                              "Supplier_AddressS2,Supplier_AddressS3,Master_ID,Master_ID2,Supplier_Tele1,Supplier_Tele2,Supplier_Tele3,Supplier_Tele4,Supplier_Mob1," & _
                              "Supplier_Mob2,Supplier_Email1,Supplier_Email2,Pincode,Pincode2,Supplier_Website,Supplier_Aadhar_No,Supplier_PAN_No,Supplier_GST_NO," & _
                              "Supplier_GSTApplicable,CreatedBy,CreationDate)" & _
                   "values('" & StrQuoteReplace(dgvDetails.Item(0, kounterLoop).Value.ToString) & "','" & StrQuoteReplace(dgvDetails.Item(1, kounterLoop).Value.ToString) & "','" & _
                       StrQuoteReplace(dgvDetails.Item(2, kounterLoop).Value.ToString) & "','" & StrQuoteReplace(dgvDetails.Item(3, kounterLoop).Value.ToString) & "','" & _
                       StrQuoteReplace(dgvDetails.Item(4, kounterLoop).Value.ToString) & "','" & StrQuoteReplace(dgvDetails.Item(5, kounterLoop).Value.ToString) & "','" & _
                       StrQuoteReplace(dgvDetails.Item(6, kounterLoop).Value.ToString) & "','" & StrQuoteReplace(dgvDetails.Item(7, kounterLoop).Value.ToString) & "'," & Val(MasterCityInfoId) & "," & Val(MasterCityInfoId2) & ",'" & _
                       StrQuoteReplace(dgvDetails.Item(12, kounterLoop).Value.ToString) & "','" & StrQuoteReplace(dgvDetails.Item(13, kounterLoop).Value.ToString) & "','" & _
                       StrQuoteReplace(dgvDetails.Item(14, kounterLoop).Value.ToString) & "','" & StrQuoteReplace(dgvDetails.Item(15, kounterLoop).Value.ToString) & "','" & _
                       StrQuoteReplace(dgvDetails.Item(16, kounterLoop).Value.ToString) & "','" & StrQuoteReplace(dgvDetails.Item(17, kounterLoop).Value.ToString) & "','" & _
                       StrQuoteReplace(dgvDetails.Item(18, kounterLoop).Value.ToString) & "','" & StrQuoteReplace(dgvDetails.Item(19, kounterLoop).Value.ToString) & "','" & _
                       StrQuoteReplace(dgvDetails.Item(20, kounterLoop).Value.ToString) & "','" & StrQuoteReplace(dgvDetails.Item(21, kounterLoop).Value.ToString) & "','" & _
                       StrQuoteReplace(dgvDetails.Item(22, kounterLoop).Value.ToString) & "','','" & _
                       StrQuoteReplace(dgvDetails.Item(23, kounterLoop).Value.ToString) & "','" & StrQuoteReplace(dgvDetails.Item(24, kounterLoop).Value.ToString) & "','False'," & strLoginID & " , " & strCurrDate & ")"
                    End If
                    ' Runs the statement built for this row. The Unit branch runs its own insert
                    ' and never reaches this line.
                    frmDataMerger.insertDetails(qry)
                End If
            Next
            ' Shown only after every row has been processed; the form then closes itself.
            frmDone.ShowDialog(Me)
            Me.Close()
        Catch ex As Exception
            ' Any exception stops the loop, so the remaining grid rows are not processed.
            MsgBox("Errr in Cutomer Mehtod : " & ex.Message)
        End Try
    End Sub

    Private Sub lblSampleDownload_Click(sender As Object, e As EventArgs) Handles lblSampleDownload.Click
        Try
            ' Opens the bundled sample workbook from the plugins folder with the shell's default
            ' handler. A missing file or a missing handler lands in the warning below.
            System.Diagnostics.Process.Start(Application.StartupPath & "\plugins\tech\CustomerSample.xls")
        Catch ex As Exception
            With frmMessgage
                .strMsgType = "Warning"
                .strMsgButton = "Diff"
                .btnClose.Visible = False
                .btnOk.Visible = True
                .btnOk.Text = "Ok"
                .lblMessage.Text = "Sorry! Can't Find requested file"
                .ShowDialog(Me)
            End With
        End Try
    End Sub

    ''' <summary>
    ''' The close picture and both close and cancel buttons share this handler and all discard the
    ''' form.
    ''' </summary>
    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click, btnClose.Click, btnCancel.Click
        Me.Close()
    End Sub
End Class
