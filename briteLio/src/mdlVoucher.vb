Imports System.Data.OleDb
''' <summary>
''' What the voucher forms share: the tables of a voucher type ("Sup" for supplier payments, any
''' other value for customer receipts, as rptRcpt reads them), the parties, the open invoices or GRN
''' bills with their balances, and the next voucher number.
''' A document's balance is computed as the invoice and GRN forms and the payment reports do:
''' Inv_Details_tb.Balance_Amt (GRN_Details_tb.Grd_Amt) minus the Receipt_Amt of its vouchers whose
''' Status_Cancel is 'Clear'.
''' </summary>
Module mdlVoucher

    Friend Function getVoucherTable(ByVal strType As String) As String
        If strType = "Sup" Then
            Return "Sup_ReceptVoucher_Dtls"
        Else
            Return "Cust_ReceptVoucher_Dtls"
        End If
    End Function

    ''' <summary>Parties of the type as PartyID, PartyName, in name order.</summary>
    Friend Function getParties(ByVal strType As String) As DataTable
        Dim con As New OleDbConnection(constr)
        Dim cmd As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        con.Open()
        cmd.Connection = con
        If strType = "Sup" Then
            cmd.CommandText = "select Supplier_ID as PartyID,Supplier_Name as PartyName from Supplier_Details_tb order by Supplier_Name"
        Else
            cmd.CommandText = "select Customer_ID as PartyID,Customer_Name as PartyName from Customer_Details_tb order by Customer_Name"
        End If
        da.SelectCommand = cmd
        da.Fill(ds, "Party")
        con.Close()
        Return ds.Tables("Party")
    End Function

    ''' <summary>
    ''' The party's invoices (customer) or GRN bills (supplier) that still have a balance, oldest
    ''' first, as DocNo, DocDate, DocAmt, Paid and Balance. GRNs without a bill number are left out,
    ''' since a payment refers to its bill by Bill_No.
    ''' </summary>
    Friend Function getOpenDocs(ByVal strType As String, ByVal strPartyID As String) As DataTable
        Dim con As New OleDbConnection(constr)
        Dim cmd As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim dtDocs As New DataTable("OpenDocs")
        Dim objPaid As Object
        Dim dblPaid As Double = 0
        Dim dblBal As Double = 0
        dtDocs.Columns.Add("DocNo", GetType(String))
        dtDocs.Columns.Add("DocDate", GetType(Object))
        dtDocs.Columns.Add("DocAmt", GetType(Double))
        dtDocs.Columns.Add("Paid", GetType(Double))
        dtDocs.Columns.Add("Balance", GetType(Double))
        con.Open()
        cmd.Connection = con
        If strType = "Sup" Then
            cmd.CommandText = "select Bill_No as DocNo,Bill_Date as DocDate,Grd_Amt as DocAmt from GRN_Details_tb where Supplier_ID=? order by Bill_Date,GRNID"
        Else
            cmd.CommandText = "select Inv_No as DocNo,Inv_Date as DocDate,Balance_Amt as DocAmt from Inv_Details_tb where Customer_ID=? order by Inv_Date,Inv_Id"
        End If
        cmd.Parameters.AddWithValue("?", Val(strPartyID))
        da.SelectCommand = cmd
        da.Fill(ds, "Docs")
        If strType = "Sup" Then
            cmd.CommandText = "select sum(Receipt_Amt) from Sup_ReceptVoucher_Dtls where Bill_No=? and Status_Cancel='Clear'"
        Else
            cmd.CommandText = "select sum(Receipt_Amt) from Cust_ReceptVoucher_Dtls where Inv_No=? and Status_Cancel='Clear'"
        End If
        For Each r As DataRow In ds.Tables("Docs").Rows
            If isBlank(r("DocNo").ToString) Then Continue For
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("?", r("DocNo").ToString)
            objPaid = cmd.ExecuteScalar()
            dblPaid = 0
            If objPaid IsNot Nothing AndAlso Not IsDBNull(objPaid) Then dblPaid = CDbl(objPaid)
            dblBal = Math.Round(Val(r("DocAmt").ToString) - dblPaid, 2)
            If dblBal > 0 Then
                dtDocs.Rows.Add(r("DocNo").ToString, r("DocDate"), Val(r("DocAmt").ToString), dblPaid, dblBal)
            End If
        Next
        con.Close()
        Return dtDocs
    End Function

    ''' <summary>
    ''' The number after the type's last voucher number through getRcptNo ("RV-5" gives "RV-6"); the
    ''' first one is "RV-1" for receipts and "PV-1" for payments. cmd runs on the caller's open
    ''' connection, so a saving transaction sees its own rows.
    ''' </summary>
    Friend Function getNextRcptNo(ByVal cmd As OleDbCommand, ByVal strType As String) As String
        Dim objLast As Object
        cmd.Parameters.Clear()
        cmd.CommandText = "select top 1 Recpt_No from " & getVoucherTable(strType) & " order by ReciptId desc"
        objLast = cmd.ExecuteScalar()
        If objLast Is Nothing OrElse IsDBNull(objLast) OrElse InStr(objLast.ToString, "-") = 0 Then
            If strType = "Sup" Then Return "PV-1" Else Return "RV-1"
        End If
        Return getRcptNo(objLast.ToString)
    End Function

    ''' <summary>
    ''' Inserts one live voucher row (Status_Cancel 'Clear') and returns its ReciptId.
    ''' </summary>
    Friend Function insertVoucher(ByVal cmd As OleDbCommand, ByVal strType As String, ByVal strRcptNo As String, ByVal dtRcpt As Date, ByVal strPartyID As String, ByVal strDocNo As String,
                                  ByVal dblAmt As Double, ByVal dblTDS As Double, ByVal strPayType As String, ByVal strChqNo As String, ByVal dtChq As Date,
                                  ByVal strBank As String, ByVal strBranch As String, ByVal strUTR As String, ByVal lngLumpsumpID As Long) As Integer
        Dim strParty As String = IIf(strType = "Sup", "Supplier_ID", "Customer_ID")
        Dim strDoc As String = IIf(strType = "Sup", "Bill_No", "Inv_No")
        cmd.Parameters.Clear()
        cmd.CommandText = "insert into " & getVoucherTable(strType) & " (Recpt_No,Recpt_Date," & strParty & "," & strDoc & ",Receipt_Amt,TDSAmt,Payment_Type,Cheque_No,Cheque_Date,Bank_Name,Branch_Name,UTR_No,LumpsumpID,Status_Cancel,CreatedBy,CreationDate) values(?,?,?,?,?,?,?,?,?,?,?,?,?,'Clear',?," & strCurrDate & ")"
        cmd.Parameters.AddWithValue("?", strRcptNo)
        cmd.Parameters.AddWithValue("?", Format(dtRcpt, strSaveAcDtFormat))
        cmd.Parameters.AddWithValue("?", Val(strPartyID))
        cmd.Parameters.AddWithValue("?", strDocNo)
        cmd.Parameters.AddWithValue("?", dblAmt)
        cmd.Parameters.AddWithValue("?", dblTDS)
        cmd.Parameters.AddWithValue("?", strPayType)
        cmd.Parameters.AddWithValue("?", strChqNo)
        cmd.Parameters.AddWithValue("?", Format(dtChq, strSaveAcDtFormat))
        cmd.Parameters.AddWithValue("?", strBank)
        cmd.Parameters.AddWithValue("?", strBranch)
        cmd.Parameters.AddWithValue("?", strUTR)
        cmd.Parameters.AddWithValue("?", lngLumpsumpID)
        cmd.Parameters.AddWithValue("?", Val(strLoginID))
        cmd.ExecuteNonQuery()
        cmd.Parameters.Clear()
        cmd.CommandText = "select max(ReciptId) from " & getVoucherTable(strType) & " where Recpt_No=?"
        cmd.Parameters.AddWithValue("?", strRcptNo)
        Return CInt(cmd.ExecuteScalar())
    End Function

    ''' <summary>
    ''' Vouchers of the type with their party name, newest first. A search text matches the voucher
    ''' or document number exactly or the start of the party name. bLiveOnly keeps the 'Clear' ones;
    ''' bSingleOnly leaves out the rows of lump-sum applications.
    ''' </summary>
    Friend Function getVouchers(ByVal strType As String, ByVal strSearch As String, ByVal bLiveOnly As Boolean, ByVal bSingleOnly As Boolean) As DataTable
        Dim con As New OleDbConnection(constr)
        Dim cmd As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim strSql As String
        If strType = "Sup" Then
            strSql = "select v.ReciptId,v.Recpt_No,v.Recpt_Date,p.Supplier_Name as PartyName,v.Bill_No as DocNo,v.Receipt_Amt,v.TDSAmt,v.Payment_Type,v.LumpsumpID,v.Status_Cancel from Sup_ReceptVoucher_Dtls v,Supplier_Details_tb p where p.Supplier_ID=v.Supplier_ID"
        Else
            strSql = "select v.ReciptId,v.Recpt_No,v.Recpt_Date,p.Customer_Name as PartyName,v.Inv_No as DocNo,v.Receipt_Amt,v.TDSAmt,v.Payment_Type,v.LumpsumpID,v.Status_Cancel from Cust_ReceptVoucher_Dtls v,Customer_Details_tb p where p.Customer_ID=v.Customer_ID"
        End If
        If bLiveOnly Then strSql = strSql & " and v.Status_Cancel='Clear'"
        If bSingleOnly Then strSql = strSql & " and v.LumpsumpID=0"
        If Not isBlank(strSearch) Then
            If strType = "Sup" Then
                strSql = strSql & " and (v.Recpt_No=? or v.Bill_No=? or p.Supplier_Name like ?)"
            Else
                strSql = strSql & " and (v.Recpt_No=? or v.Inv_No=? or p.Customer_Name like ?)"
            End If
            cmd.Parameters.AddWithValue("?", Trim(strSearch))
            cmd.Parameters.AddWithValue("?", Trim(strSearch))
            cmd.Parameters.AddWithValue("?", Trim(strSearch) & "%")
        End If
        cmd.CommandText = strSql & " order by v.ReciptId desc"
        con.Open()
        cmd.Connection = con
        da.SelectCommand = cmd
        da.Fill(ds, "Vouchers")
        con.Close()
        Return ds.Tables("Vouchers")
    End Function

    ''' <summary>An information message with the single Ok button.</summary>
    Friend Sub showVoucherMsg(ByVal frmOwner As Form, ByVal strMsg As String)
        frmMessgage.strMsgType = "Info"
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = False
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Ok"
        frmMessgage.lblMessage.Text = strMsg
        frmMessgage.ShowDialog(frmOwner)
    End Sub
End Module
