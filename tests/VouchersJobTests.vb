Imports System.Windows.Forms
Imports briteLio

''' <summary>
''' Vouchers and payments (jobs V1–V4): receipts and payments against one invoice or GRN bill, the
''' voucher list with its cancel list, a lump sum applied over the open documents, and the list of
''' those applications. Each test starts from the shipped database with two customers, a supplier,
''' two invoices of 1000 and 500 and two GRN bills of 2000 and 300, written as the invoice and GRN
''' forms write them.
''' </summary>
Public Class VouchersJobTests

    ''' <summary>
    ''' The rows are written straight through Ui.Exec, which uses the program's own connection
    ''' string. Later assertions rely on their order: INV-1 and GRN-1 are the oldest documents.
    ''' </summary>
    Private Shared Sub Seed()
        Ui.Exec("insert into Customer_Details_tb (Customer_Name) values ('Asha Traders')")
        Ui.Exec("insert into Customer_Details_tb (Customer_Name) values ('Chetan Stores')")
        Ui.Exec("insert into Supplier_Details_tb (Supplier_Name) values ('Bharat Steel')")
        ' Each array holds number, date and amount. The amount is passed twice, so Balance_Amt
        ' starts equal to Grd_Amt with no advance. Both invoices belong to Customer_ID 1, the
        ' first customer inserted.
        For Each inv In {({"INV-1", "05/04/2026", 1000}), ({"INV-2", "10/04/2026", 500})}
            Ui.Exec("insert into Inv_Details_tb (Customer_ID,Inv_No,InvYear,Inv_Date,Grd_Amt,Advance_Amt,Balance_Amt) values (1,?,'2026/27',?,?,0,?)", inv(0), inv(1), inv(2), inv(2))
        Next
        For Each grn In {({"GRN-1", "B-101", "06/04/2026", 2000}), ({"GRN-2", "B-102", "12/04/2026", 300})}
            ' The arrays hold GRN number, bill number, date and amount, passed out of order:
            ' GRN_Date and Bill_Date both get the date, and Grd_Amt and Total_Amt both get the
            ' amount.
            Ui.Exec("insert into GRN_Details_tb (Supplier_ID,GRN_No,InvYear,GRN_Date,Bill_No,Bill_Date,Grd_Amt,Total_Amt) values (1,?,'2026/27',?,?,?,?,?)", grn(0), grn(2), grn(1), grn(2), grn(3), grn(3))
        Next
    End Sub

    ''' <summary>Answers the next type question of the voucher menus with Customer or Supplier.</summary>
    Private Shared Sub PickType(ui As Ui, strType As String)
        ' Each call queues one answer. Answers for frmSelectType are used first in, first out, so
        ' each call covers the next question only. Any text other than "Sup" picks Customer.
        ui.Answer(Of frmSelectType)(Sub(t) Ui.Press(If(strType = "Sup", t.lblSup, t.lblCust)))
    End Sub

    Private Shared Sub Choose(cmb As ComboBox, text As String)
        ' FindStringExact returns -1 for a missing text. Setting SelectedIndex to -1 clears the
        ' selection instead of throwing.
        cmb.SelectedIndex = cmb.FindStringExact(text)
    End Sub

    ''' <summary>The balance the voucher form shows for a party's document, "" when it is no longer open.</summary>
    Private Shared Function ShownBalance(ui As Ui, main As frmNewMain, strType As String, party As String, doc As String) As String
        ' bal stays "" unless the document is still offered.
        Dim bal As String = ""
        PickType(ui, strType)
        ' The check goes through the Receipt menu. With Sup picked, the same form acts as a
        ' payment voucher.
        ui.Answer(Of frmVoucherDetails)(Sub(f)
                                            Choose(f.cmbParty, party)
                                            ' Only open documents are listed. A fully paid one is
                                            ' missing from the list, and the function then returns
                                            ' "".
                                            If f.cmbDocNo.FindStringExact(doc) >= 0 Then
                                                Choose(f.cmbDocNo, doc)
                                                bal = f.txtBal.Text
                                            End If
                                            ' The form is closed without saving, so reading a
                                            ' balance changes no data.
                                            f.Close()
                                        End Sub)
        ' The modal dialogs are answered inside this click, so bal is set by the time it returns.
        ui.Click(main.ReceiptVoucherToolStripMenuItem)
        Return bal
    End Function

    <Fact>
    Public Sub V1_ReceiptAgainstAnInvoiceIsSavedPrintedAndLowersItsBalance()
        Ui.Run(Sub(ui)
                   Seed()
                   Dim main = ui.Login()
                   PickType(ui, "Cust")
                   ui.Answer(Of frmVoucherDetails)(Sub(f)
                                                       ' Picking Customer heads the form as a receipt.
                                                       Assert.Equal("Receipt Voucher", f.lblHead.Text)
                                                       Choose(f.cmbParty, "Asha Traders")
                                                       ' Both open invoices of Asha Traders are listed,
                                                       ' oldest first.
                                                       Assert.Equal({"INV-1", "INV-2"}, f.cmbDocNo.Items.Cast(Of String)().ToArray())
                                                       Choose(f.cmbDocNo, "INV-1")
                                                       ' Picking INV-1 fills the amount with its whole open
                                                       ' balance of 1000.
                                                       Assert.Equal("1000", f.txtAmt.Text)
                                                       f.txtAmt.Text = "400"
                                                       Choose(f.cmbPayType, "Cheque")
                                                       ' With Cheque as the payment type, a cheque number
                                                       ' is entered.
                                                       f.txtChqNo.Text = "123456"
                                                       ' btnSavePri saves and then shows the rptRcpt print
                                                       ' preview, which the default answer closes.
                                                       f.btnSavePri.PerformClick()
                                                   End Sub)
                   ui.Click(main.ReceiptVoucherToolStripMenuItem)
                   Assert.Contains("rptRcpt", ui.Dialogs)
                   Dim r = Ui.Table("select Recpt_No,Customer_ID,Receipt_Amt,Payment_Type,Cheque_No,Status_Cancel,LumpsumpID from Cust_ReceptVoucher_Dtls").Rows(0)
                   ' The first receipt is numbered RV-1. Status Clear and LumpsumpID 0 mark a live
                   ' voucher that is not part of a lump sum.
                   Assert.Equal({"RV-1", "1", "400", "Cheque", "123456", "Clear", "0"}, r.ItemArray.Select(Function(v) v.ToString).ToArray())
                   ' The open balance is now 1000 − 400 = 600.
                   Assert.Equal("600", ShownBalance(ui, main, "Cust", "Asha Traders", "INV-1"))
               End Sub)
    End Sub

    <Fact>
    Public Sub V1_PaymentAgainstAGrnBillLowersItsBalanceAndNumbersOn()
        Ui.Run(Sub(ui)
                   Seed()
                   ' GRN-3 has no Bill_No, so it must not be offered; the count of 2 below checks
                   ' this.
                   Ui.Exec("insert into GRN_Details_tb (Supplier_ID,GRN_No,InvYear,Grd_Amt) values (1,'GRN-3','2026/27',700)")
                   Dim main = ui.Login()
                   ' Two payments are made: 1500 against B-101, then 300 against B-102.
                   For Each amt In {"1500", "300"}
                       PickType(ui, "Sup")
                       ui.Answer(Of frmVoucherDetails)(Sub(f)
                                                           Assert.Equal("Payment Voucher", f.lblHead.Text)
                                                           Choose(f.cmbParty, "Bharat Steel")
                                                           ' A GRN without a bill number cannot be paid by its bill.
                                                           Assert.Equal(2, f.cmbDocNo.Items.Count)
                                                           ' Supplier documents are picked by bill number, not
                                                           ' by GRN number.
                                                           Choose(f.cmbDocNo, If(amt = "300", "B-102", "B-101"))
                                                           f.txtAmt.Text = amt
                                                           ' TDS of 20 is entered too. The balance of 2000 −
                                                           ' 1500 = 500 checked below shows that TDS is not
                                                           ' taken off the bill.
                                                           f.txtTDS.Text = "20"
                                                           Choose(f.cmbPayType, "NEFT")
                                                           f.txtUTR.Text = "UTR9"
                                                           ' btnSave stores the voucher without printing.
                                                           f.btnSave.PerformClick()
                                                       End Sub)
                       ui.Click(main.ReceiptVoucherToolStripMenuItem)
                   Next
                   ' Payment numbers follow the save order: PV-1, then PV-2.
                   Assert.Equal({"PV-1", "PV-2"}, Ui.Table("select Recpt_No from Sup_ReceptVoucher_Dtls order by ReciptId").Rows.Cast(Of DataRow).Select(Function(x) x(0).ToString).ToArray())
                   Assert.Equal("UTR9", Ui.Value("select UTR_No from Sup_ReceptVoucher_Dtls where Bill_No='B-101'"))
                   ' B-101 keeps 2000 − 1500 = 500 open. B-102, paid 300 of 300, is no longer
                   ' offered.
                   Assert.Equal("500", ShownBalance(ui, main, "Sup", "Bharat Steel", "B-101"))
                   Assert.Equal("", ShownBalance(ui, main, "Sup", "Bharat Steel", "B-102"))
               End Sub)
    End Sub

    <Fact>
    Public Sub V1_AVoucherNeedsAPartyAnOpenDocumentAndAnAmountWithinItsBalance()
        Ui.Run(Sub(ui)
                   Seed()
                   Dim main = ui.Login()
                   PickType(ui, "Cust")
                   ui.Answer(Of frmVoucherDetails)(Sub(f)
                                                       ' Each save is tried with one thing missing or
                                                       ' wrong. Each gives exactly one message and nothing
                                                       ' is stored; the five messages are checked in order
                                                       ' below.
                                                       f.btnSave.PerformClick()
                                                       ' Chetan Stores has no invoice, which gives the
                                                       ' second message.
                                                       Choose(f.cmbParty, "Chetan Stores")
                                                       f.btnSave.PerformClick()
                                                       Choose(f.cmbParty, "Asha Traders")
                                                       f.btnSave.PerformClick()
                                                       Choose(f.cmbDocNo, "INV-2")
                                                       ' 500.01 is 0.01 over INV-2's balance of 500.
                                                       f.txtAmt.Text = "500.01"
                                                       f.btnSave.PerformClick()
                                                       ' A zero amount counts as no amount entered.
                                                       f.txtAmt.Text = "0"
                                                       f.btnSave.PerformClick()
                                                       f.Close()
                                                   End Sub)
                   ui.Click(main.ReceiptVoucherToolStripMenuItem)
                   Assert.Equal({"Please Select Customer Name", "No Pending Invoice For This Customer", "Please Select Invoice No.",
                                 "Amount Is Greater Than Balance Amount Of Invoice No. INV-2", "Please Enter Amount"}, ui.Messages.ToArray())
                   Assert.Equal(0, CInt(Ui.Value("select count(*) from Cust_ReceptVoucher_Dtls")))

                   ' Closing the type question opens no voucher form.
                   ui.Answer(Of frmSelectType)(Sub(t) Ui.Press(t.picClose))
                   ' Closing the type question with picClose opens no voucher form, so
                   ' frmVoucherDetails stays at a single showing.
                   ui.Click(main.ReceiptVoucherToolStripMenuItem)
                   Assert.Single(ui.Dialogs.Where(Function(d) d = "frmVoucherDetails"))
               End Sub)
    End Sub

    <Fact>
    Public Sub V2_VoucherIsFoundPrintedAndCancelledSoItNoLongerCounts()
        Ui.Run(Sub(ui)
                   Seed()
                   ' Two clear cash receipts are written directly: RV-1 of 400 on INV-1 and RV-2
                   ' of 100 on INV-2.
                   For Each v In {({"RV-1", "INV-1", 400}), ({"RV-2", "INV-2", 100})}
                       Ui.Exec("insert into Cust_ReceptVoucher_Dtls (Recpt_No,Recpt_Date,Customer_ID,Inv_No,Receipt_Amt,TDSAmt,Payment_Type,LumpsumpID,Status_Cancel) values (?,'20/04/2026',1,?,?,0,'Cash',0,'Clear')", v(0), v(1), v(2))
                   Next
                   Dim main = ui.Login()
                   PickType(ui, "Cust")
                   ' The answers nest. While the list is open, another answer is queued for the
                   ' cancel list before picCancel opens it.
                   ui.Answer(Of frmVoucherList)(Sub(l)
                                                    Assert.Equal(2, l.dgvVou.Rows.Count)
                                                    ' Searching by invoice number leaves only RV-1;
                                                    ' column 1 holds the voucher number.
                                                    l.txtSearch.Text = "INV-1"
                                                    Ui.Press(l.btnShow)
                                                    Assert.Equal(1, l.dgvVou.Rows.Count)
                                                    Assert.Equal("RV-1", l.dgvVou.Item(1, 0).Value)
                                                    ' picPrint shows the receipt preview rptRcpt, which
                                                    ' the default answer closes.
                                                    Ui.Press(l.picPrint)
                                                    ui.Answer(Of frmVoucherCancelList)(Sub(c)
                                                                                           c.txtSearch.Text = "RV-1"
                                                                                           Ui.Press(c.btnShow)
                                                                                           ' Cancelling asks for confirmation, which the
                                                                                           ' default answer accepts. The cancelled voucher then
                                                                                           ' drops out of the cancel list.
                                                                                           Ui.Press(c.picCancel)
                                                                                           Assert.Equal(0, c.dgvVou.Rows.Count)
                                                                                           c.Close()
                                                                                       End Sub)
                                                    Ui.Press(l.picCancel)
                                                    ' Back in the voucher list, column 7 now shows the
                                                    ' status as Cancel.
                                                    Assert.Equal("Cancel", l.dgvVou.Item(7, 0).Value)
                                                    l.Close()
                                                End Sub)
                   ui.Click(main.VoucherListToolStripMenuItem)
                   Assert.Contains("rptRcpt", ui.Dialogs)
                   Assert.Contains("Are you sure want to Cancel Voucher No. RV-1?", ui.Messages)
                   Assert.Equal("Cancel", Ui.Value("select Status_Cancel from Cust_ReceptVoucher_Dtls where Recpt_No='RV-1'"))
                   ' A cancelled receipt no longer lowers INV-1, so its full 1000 is open again.
                   Assert.Equal("1000", ShownBalance(ui, main, "Cust", "Asha Traders", "INV-1"))
               End Sub)
    End Sub

    <Fact>
    Public Sub V3_LumpSumAboveTheOpenTotalSettlesAllOldestFirstAndKeepsTheRest()
        Ui.Run(Sub(ui)
                   Seed()
                   ' The earlier 400 receipt leaves 600 open on INV-1 and 500 on INV-2.
                   Ui.Exec("insert into Cust_ReceptVoucher_Dtls (Recpt_No,Recpt_Date,Customer_ID,Inv_No,Receipt_Amt,TDSAmt,Payment_Type,LumpsumpID,Status_Cancel) values ('RV-1','20/04/2026',1,'INV-1',400,0,'Cash',0,'Clear')")
                   Dim main = ui.Login()
                   PickType(ui, "Cust")
                   ui.Answer(Of frmLumpsump)(Sub(f)
                                                 Choose(f.cmbParty, "Asha Traders")
                                                 ' The open total is 600 + 500 = 1100.
                                                 Assert.Equal("1100", f.txtTotBal.Text)
                                                 f.txtAmt.Text = "1400"
                                                 ' 1400 − 1100 leaves 300 over.
                                                 Assert.Equal("Extra Amount : Rs. 300", f.lblExtra.Text)
                                                 f.btnSave.PerformClick()
                                             End Sub)
                   ui.Click(main.ApplyPaymentToolStripMenuItem)
                   ' Rows from the lump sum have a non-zero LumpsumpID; the earlier RV-1 has 0.
                   Dim rows = Ui.Table("select Recpt_No,Inv_No,Receipt_Amt,LumpsumpID from Cust_ReceptVoucher_Dtls where LumpsumpID<>0 order by ReciptId").Rows.Cast(Of DataRow)
                   ' The oldest invoice is settled first: INV-1's remaining 600 becomes RV-2, then
                   ' INV-2's 500 becomes RV-3, both under lump sum 1.
                   Assert.Equal({"RV-2 INV-1 600 1", "RV-3 INV-2 500 1"}, rows.Select(Function(x) String.Join(" ", x.ItemArray)).ToArray())
                   ' The 300 over the open total is kept as the customer's extra amount.
                   Assert.Equal(300.0, CDbl(Ui.Value("select sum(Extr_Amt) from Cust_ExtraLumSum_tb where Customer_ID=1")))
                   ' INV-1 is fully paid and no longer offered.
                   Assert.Equal("", ShownBalance(ui, main, "Cust", "Asha Traders", "INV-1"))
               End Sub)
    End Sub

    <Fact>
    Public Sub V3_SmallerSumStopsAtTheOldestBillsAndAPartyWithoutOpenBillsIsRefused()
        Ui.Run(Sub(ui)
                   Seed()
                   Dim main = ui.Login()
                   PickType(ui, "Sup")
                   ui.Answer(Of frmLumpsump)(Sub(f)
                                                 ' Saving before a supplier is picked gives the first
                                                 ' message.
                                                 f.txtAmt.Text = "100"
                                                 f.btnSave.PerformClick()
                                                 Choose(f.cmbParty, "Bharat Steel")
                                                 ' 2100 against 2000 + 300 pays the older B-101's
                                                 ' 2000 in full and puts the remaining 100 on B-102,
                                                 ' so nothing is left over.
                                                 f.txtAmt.Text = "2100"
                                                 f.btnSave.PerformClick()
                                             End Sub)
                   ui.Click(main.ApplyPaymentToolStripMenuItem)
                   Assert.Equal("Please Select Supplier Name", ui.Messages(0))
                   Dim rows = Ui.Table("select Bill_No,Receipt_Amt from Sup_ReceptVoucher_Dtls order by ReciptId").Rows.Cast(Of DataRow)
                   Assert.Equal({"B-101 2000", "B-102 100"}, rows.Select(Function(x) String.Join(" ", x.ItemArray)).ToArray())
                   ' No extra row is written, because nothing is left over.
                   Assert.Equal(0, CInt(Ui.Value("select count(*) from Sup_ExtraLumSum_tb")))

                   ' Raising the payment to 300 settles B-102, so the supplier has no open bill
                   ' left.
                   Ui.Exec("update Sup_ReceptVoucher_Dtls set Receipt_Amt=300 where Bill_No='B-102'")
                   PickType(ui, "Sup")
                   ui.Answer(Of frmLumpsump)(Sub(f)
                                                 Choose(f.cmbParty, "Bharat Steel")
                                                 Assert.Equal(0, f.dgvDocs.Rows.Count)
                                                 f.txtAmt.Text = "50"
                                                 f.btnSave.PerformClick()
                                                 ' The save is refused, so the form is closed by
                                                 ' hand.
                                                 f.Close()
                                             End Sub)
                   ui.Click(main.ApplyPaymentToolStripMenuItem)
                   Assert.Contains("No Pending Bill For This Supplier", ui.Messages)
                   ' Still two rows: the refused save stored nothing.
                   Assert.Equal(2, CInt(Ui.Value("select count(*) from Sup_ReceptVoucher_Dtls")))
               End Sub)
    End Sub

    <Fact>
    Public Sub V4_PaymentListShowsEachApplicationWithItsVouchersAndTheCredit()
        Ui.Run(Sub(ui)
                   Seed()
                   Dim main = ui.Login()
                   PickType(ui, "Cust")
                   ui.Answer(Of frmLumpsump)(Sub(f)
                                                 Choose(f.cmbParty, "Asha Traders")
                                                 ' 1800 against 1000 + 500 open applies 1500 and
                                                 ' keeps 300 as credit.
                                                 f.txtAmt.Text = "1800"
                                                 f.btnSave.PerformClick()
                                             End Sub)
                   ui.Click(main.ApplyPaymentToolStripMenuItem)
                   PickType(ui, "Cust")
                   ui.Answer(Of frmLumpsumpList)(Sub(l)
                                                     Assert.Equal(1, l.dgvLump.Rows.Count)
                                                     ' Column 1 is the party, column 3 the number of
                                                     ' vouchers made (2) and column 4 the amount applied
                                                     ' (1500).
                                                     Assert.Equal({"Asha Traders", "2", "1500"}, {l.dgvLump.Item(1, 0).Value, l.dgvLump.Item(3, 0).Value, l.dgvLump.Item(4, 0).Value})
                                                     ' The detail grid lists the invoice of each voucher,
                                                     ' in column 2.
                                                     Assert.Equal({"INV-1", "INV-2"}, l.dgvRows.Rows.Cast(Of DataGridViewRow).Select(Function(x) CStr(x.Cells(2).Value)).ToArray())
                                                     ' The credit label shows the 300 kept over.
                                                     Assert.Equal("Total Amount Cr. :  Rs. 300", l.lblCr.Text)
                                                     l.txtSearch.Text = "Chetan"
                                                     ' Searching by "Chetan" finds no application, since
                                                     ' only Asha Traders has one.
                                                     Ui.Press(l.btnShow)
                                                     Assert.Equal(0, l.dgvLump.Rows.Count)
                                                     l.Close()
                                                 End Sub)
                   ui.Click(main.PaymentLIstToolStripMenuItem)
                   Assert.Contains("frmLumpsumpList", ui.Dialogs)
               End Sub)
    End Sub
End Class
