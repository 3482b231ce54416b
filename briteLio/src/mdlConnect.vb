Imports System.Data.OleDb

''' <summary>
''' Holds application-wide settings as module variables that forms read and write: login state,
''' company details, per-document print settings, mail settings, permission flags and the connection
''' strings. A value written here stays until it is overwritten or the program exits.
''' </summary>
Module mdlConnect
    Public iExpBalTime As Integer

#Region "Company Mst"


    Public strVersionType As String = ""

    Public strAllwEsc As String = "" 'Check Allow Esc

    ''' <summary>
    ''' These login defaults apply until other code overwrites them, so anything that runs earlier
    ''' sees user ID 1 with type Admin.
    ''' </summary>
    Public strLoginID As String = "1"
    Public strLoginNm As String = "admin"
    Public strLogStatus As String = ""
    Public strLogType As String = "Admin"
    Public strProductCode As String = ""
    Public strLic_Cmp As String = ""
    Public strSerialKey As String = ""

    '*****credential

    Public strClsOnSv As String = ""

    Public strINvNoProblem As Boolean = False

    Public strInvYear As String = "2016/17"

    '*****credential
    Public strCmpId As String = "1"
    ''' <summary>
    ''' strCmpName is also written into the signature of the Outlook mail body built in mdlEmail.
    ''' </summary>
    Public strCmpName As String = ""
    Public strTele1 As String = ""
    Public strTele2 As String = ""
    Public strMob1 As String = ""
    Public strMob2 As String = ""
    Public strCmpAdd As String = ""
    Public strCmpAdd2 As String = ""
    Public strEmail1 As String = ""
    Public strEmail2 As String = ""
    Public strWebsite As String = ""
    Public strPath As String = ""
    Public strCmpVat As String = ""
    Public strCond1 As String = ""
    Public strCond2 As String = ""
    Public strBusiLn As String = ""
    Public strSign As String = ""
    Public strGod As String = ""
    Public strPRefix As String = ""
    Public strECC As String = ""

    'Additional Company Details

    Friend strCmpGST As String = ""
    Friend strCmpInvType As String = "" 'invoice type for GST/VAT/ Normal
    Friend strCmpState As String = "" 'company state ID


#End Region

#Region "Date Format"


    ''' <summary>
    ''' The two formats put day and month in opposite order: day 5 of month 3 renders as 05/03/yyyy
    ''' with strSaveAcDtFormat and 03/05/yyyy with strAcDtFormat, so mixing them swaps day and month
    ''' whenever the day is 12 or less.
    ''' </summary>
    Friend strSaveAcDtFormat As String = "dd/MM/yyyy"
    Friend strAcDtFormat As String = "MM/dd/yyyy"

    ''' <summary>
    ''' Holds the text of a Jet SQL function call rather than a date value; placed unquoted in a
    ''' query, it is evaluated by the database to its own current date.
    ''' </summary>
    Friend strCurrDate As String = "DATE()"

#End Region

#Region "Report Settings"

    ''' <summary>
    ''' Each of the Inv, GRN, PO, Chl, Crd and Dbt groups carries the same eleven strings, RepID
    ''' through CopyText3; the RepID defaults differ, 4 for most, 1 for PO and 2 for Chl.
    ''' </summary>
    Friend strInvRepID As String = "4"
    Friend strInvHead As String = ""
    Friend strInvTrms As String = ""
    Friend strInvSignDtls As String = ""
    Friend strInvStripImgYN As String = ""
    Friend strInvPrint As String = ""
    Friend strInvPreFix As String = ""
    Friend strInvPreYN As String = ""
    Friend strInvCopyText1 As String = ""
    Friend strInvCopyText2 As String = ""
    Friend strInvCopyText3 As String = ""

    Friend strGRNRepID As String = "4"
    Friend strGRNHead As String = ""
    Friend strGRNTrms As String = ""
    Friend strGRNSignDtls As String = ""
    Friend strGRNStripImgYN As String = ""
    Friend strGRNPrint As String = ""
    Friend strGRNPreFix As String = ""
    Friend strGRNPreYN As String = ""
    Friend strGRNCopyText1 As String = ""
    Friend strGRNCopyText2 As String = ""
    Friend strGRNCopyText3 As String = ""


    Friend strPORepID As String = "1"
    Friend strPOHead As String = ""
    Friend strPOTrms As String = ""
    Friend strPOSignDtls As String = ""
    Friend strPOStripImgYN As String = ""
    Friend strPOPrint As String = ""
    Friend strPOPreFix As String = ""
    Friend strPOPreYN As String = ""
    Friend strPOCopyText1 As String = ""
    Friend strPOCopyText2 As String = ""
    Friend strPOCopyText3 As String = ""

    Friend strChlRepID As String = "2"
    Friend strChlHead As String = ""
    Friend strChlTrms As String = ""
    Friend strChlSignDtls As String = ""
    Friend strChlStripImgYN As String = ""
    Friend strChlPrint As String = ""
    Friend strChlPreFix As String = ""
    Friend strChlPreYN As String = ""
    Friend strChlCopyText1 As String = ""
    Friend strChlCopyText2 As String = ""
    Friend strChlCopyText3 As String = ""


    ''' <summary>
    ''' Margins are kept as strings, so code using them has to convert them to numbers.
    ''' </summary>
    Public strTopMargin As String = "" 'Top Margin of the Prints
    Public strBtmMargin As String = "" 'Bottom Margin of the Prints

    Public strCmpCST As String = "" 'Company CST

    Public strCmpLBT As String = ""

    Public strCmpPAN As String = ""
    Public strCmpSerTx As String = ""


    Friend strCmpEmail2 As String = "" 'company Emailid 
    Friend strCmpTele2 As String = "" 'company Mobileno
    Friend strCmpMob2 As String = "" 'company Phoneno

    Friend strCrdRepID As String = "4"
    Friend strCrdHead As String = ""
    Friend strCrdTrms As String = ""
    Friend strCrdSignDtls As String = ""
    Friend strCrdStripImgYN As String = ""
    Friend strCrdPrint As String = ""
    Friend strCrdPreFix As String = ""
    Friend strCrdPreYN As String = ""
    Friend strCrdCopyText1 As String = ""
    Friend strCrdCopyText2 As String = ""
    Friend strCrdCopyText3 As String = ""


    Friend strDbtRepID As String = "4"
    Friend strDbtHead As String = ""
    Friend strDbtTrms As String = ""
    Friend strDbtSignDtls As String = ""
    Friend strDbtStripImgYN As String = ""
    Friend strDbtPrint As String = ""
    Friend strDbtPreFix As String = ""
    Friend strDbtPreYN As String = ""
    Friend strDbtCopyText1 As String = ""
    Friend strDbtCopyText2 As String = ""
    Friend strDbtCopyText3 As String = ""

#End Region

    ''' <summary>
    ''' A .NET culture name and a standard numeric format: applied together, 1234567.5 formats as
    ''' 12,34,567.50, since en-IN groups the first three digits and then pairs, and N2 fixes two
    ''' decimals.
    ''' </summary>
    Friend strFormatRs As String = "en-IN"
    Friend strRsSign As String = "N2"

#Region " Email details"
    ''' <summary>
    ''' Read by sendFile in mdlEmail on every call; the port stays a string there until it is
    ''' assigned to SmtpClient.Port, so a non-numeric value makes sending fail.
    ''' </summary>
    Friend strSMTP As String = ""
    Friend strSMTPPortNo As String = ""
    Friend strSMTPEmail As String = ""
    Friend strSMTPPass As String = ""
#End Region

#Region "  License Details   "

    Friend bRenewal As Boolean = False
    Friend strDaysRnw As String = ""
    Friend strMasterPass As String = "" 'Master Password



#End Region

    Public taxON As String = ""
    Public disON As String = ""
    Public packON As String = ""
    Public lbtOn As String = ""
    Public othOn As String = ""
    Public discRup As String = ""

    Public strPrintFrm As String = "" 'printcontrol settings
    Public strPrintLst As String = "" ''printcontrol settings

    Public strInvDef As String = "" 'invoice default values
    Public strDelAllw As String = "" 'Delivery Challan is selected or not in invoice 
    Public strPOCpyDef As String = ""
    Public strGRNCpyDef As String = ""
    Public strInvCpyDef As String = ""
    Public strChlCpyDef As String = "" 'Challan Copy Print Display Default Variable

    Public strDirctEntry As String = "" ' Entry directly in Current Account



    Public strTrialExpValue As String = ""

    Public strRequestProcess As String = ""

#Region "Admin Settings"


    ''' <summary>
    ''' Permission flags, mostly four per area (base, Edit, Del and List); defaults are False except
    ''' the Inv, Crd and Dbt sets, bSupEdit, bVendEdit, bWorkerEdit and bPurList.
    ''' </summary>
    Friend bCust As Boolean = False
    Friend bCustEdit As Boolean = False
    Friend bCustDel As Boolean = False
    Friend bCustList As Boolean = False

    Friend bSup As Boolean = False
    Friend bSupEdit As Boolean = True
    Friend bSupDel As Boolean = False
    Friend bSupList As Boolean = False

    Friend bVend As Boolean = False
    Friend bVendEdit As Boolean = True

    Friend bVendDel As Boolean = False
    Friend bVendList As Boolean = False

    Friend bWorker As Boolean = False
    Friend bWorkerEdit As Boolean = True

    Friend bWorkerDel As Boolean = False
    Friend bWorkerList As Boolean = False

    Friend bRawProd As Boolean = False
    Friend bRawProdEdit As Boolean = False
    Friend bRawProdDel As Boolean = False
    Friend bRawProdList As Boolean = False


    Friend bSemiProd As Boolean = False
    Friend bSemiProdEdit As Boolean = False
    Friend bSemiProdDel As Boolean = False
    Friend bSemiProdList As Boolean = False

    Friend bFinProd As Boolean = False
    Friend bFinProdEdit As Boolean = False
    Friend bFinProdDel As Boolean = False
    Friend bFinProdList As Boolean = False

    Friend bPur As Boolean = False
    Friend bPurEdit As Boolean = False
    Friend bPurDel As Boolean = False
    Friend bPurList As Boolean = True

    Friend bGRN As Boolean = False
    Friend bGRNEdit As Boolean = False
    Friend bGRNDel As Boolean = False
    Friend bGRNList As Boolean = False

    Friend bChl As Boolean = False
    Friend bChlEdit As Boolean = False
    Friend bChlDel As Boolean = False
    Friend bChlLst As Boolean = False

    Friend bInv As Boolean = True
    Friend bInvEdit As Boolean = True
    Friend bInvDel As Boolean = True
    Friend bInvList As Boolean = True

    Friend bCrd As Boolean = True
    Friend bCrdEdit As Boolean = True
    Friend bCrdDel As Boolean = True
    Friend bCrdList As Boolean = True

    Friend bDbt As Boolean = True
    Friend bDbtEdit As Boolean = True
    Friend bDbtDel As Boolean = True
    Friend bDbtList As Boolean = True

    Friend bUnit As Boolean = False
    Friend bEditUnit As Boolean = False
    Friend bDelUnit As Boolean = False
    Friend bUnitList As Boolean = False

    Friend bTax As Boolean = False
    Friend bTaxEdit As Boolean = False
    Friend bTaxDel As Boolean = False
    Friend bTaxList As Boolean = False

    Friend bUser As Boolean = False
    Friend bUserEdit As Boolean = False
    Friend bUserDel As Boolean = False
    Friend bUserLst As Boolean = False

    Friend bCustVou As Boolean = False
    Friend bCustVouEdit As Boolean = False
    Friend bCustVouDel As Boolean = False
    Friend bCustVouList As Boolean = False

    Friend bSupVou As Boolean = False
    Friend bSupVouEdit As Boolean = False
    Friend bSupVouDel As Boolean = False
    Friend bSupVouList As Boolean = False


    Friend bCustPay As Boolean = False
    Friend bCustPayEdit As Boolean = False
    Friend bCustPayDel As Boolean = False
    Friend bCustPayList As Boolean = False

    Friend bSupPay As Boolean = False
    Friend bSupPayEdit As Boolean = False
    Friend bSupPayDel As Boolean = False
    Friend bSupPayList As Boolean = False

    ''' <summary>
    ''' bSticker is the only area with a single flag.
    ''' </summary>
    Friend bSticker As Boolean = False
#End Region

#Region "Report permissions"

    ''' <summary>
    ''' One flag per report, all False by default.
    ''' </summary>
    Friend bCustPhRpt As Boolean = False
    Friend bSupPhRpt As Boolean = False
    Friend bSupPayRpt As Boolean = False
    Friend bCustRnkRpt As Boolean = False
    Friend bProdRnkRpt As Boolean = False
    Friend bLowStockRpt As Boolean = False
    Friend bCustPayRpt As Boolean = False
    Friend bStockRpt As Boolean = False
    Friend bMatPenRpt As Boolean = False
    Friend bPuchRpt As Boolean = False
    Friend bPuchItemRpt As Boolean = False
    Friend bSalRpt As Boolean = False
    Friend bGRNRpt As Boolean = False
    Friend bSalItemRpt As Boolean = False
    Friend bLowLelStckRpt As Boolean = False
    Friend bCustLdgrRpt As Boolean = False
    Friend bSupLdgrRpt As Boolean = False
    Friend blbltRpt As Boolean = False
    Friend bOstdRpt As Boolean = False
    Friend bGSTR1Rpt As Boolean = False

#End Region

    Friend strGRNRequired As String = ""
    Friend strBarCodeSetting As String = "" 'barcodesetting 
    Public strSerailMode As String = "" 'For Barcode serail value and Mode value 

    Public strModeDtls As String = ""

    Public strBuyDt As String = ""

    Public strMsg As String = "Sample Traders"

    'setup connection

    Friend constrTemp As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\plugins\jar\bin\com\techEInvent_db.mdb;Jet OLEDB:Database Password=<db-password>"
    'setup connection



    'access connection

    Friend constr As String = connection()

    'access connection


    Function connection()

        ' The connection string is chosen once: constr is initialised from this function, and
        ' module field initialisers run in declaration order, so constrTemp is already set when
        ' this opens the setup database. The result stays fixed for the run, and module-level
        ' connections elsewhere take it when their own modules initialise.
        Dim cn As New OleDbConnection(constrTemp)
        Dim rd As OleDbDataReader = Nothing
        Dim cmd As New OleDbCommand
        Try

            ' A new connection is Closed, whose State converts to False, so this Close does not
            ' run here.
            If cn.State Then cn.Close()
            cn.Open()
            cmd.Connection = cn
            ' Only the first row's Path is used, even if the table holds several rows.
            cmd.CommandText = "select Path from MultiUser_Path"
            rd = cmd.ExecuteReader

            If rd.Read Then
                ' The stored Path becomes the Data Source while the provider and password stay
                ' those of constrTemp, so a shared database only needs its file path stored.
                connection = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & rd("Path") & ";Jet OLEDB:Database Password=<db-password>"
            Else
                ' No row, or any failure in the block, falls back to the setup database itself.
                connection = constrTemp
            End If

        Catch ex As Exception
            connection = constrTemp
        Finally
            ' rd is still Nothing if Open or ExecuteReader threw, hence the check before closing
            ' it.
            If rd IsNot Nothing Then rd.Close()
            cn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Reports whether a request to a fixed web address gets any response; GetResponse throws for
    ''' unreachable hosts, timeouts and HTTP error status codes, and each of these returns False.
    ''' The call blocks until a response arrives or the request times out.
    ''' </summary>
    Function IsConnectionAvailable() As Boolean

        Dim objUrl As New System.Uri("http://www.vendor.example/")
        ' Setup WebRequest 
        Dim objWebReq As System.Net.WebRequest
        objWebReq = System.Net.WebRequest.Create(objUrl)
        Dim objResp As System.Net.WebResponse
        Try
            '' Get Response 
            objResp = objWebReq.GetResponse
            '' Close response
            objResp.Close()
            objWebReq = Nothing
            Return True
        Catch ex As Exception
            '' Error, exit 
            objWebReq = Nothing
            Return False
        End Try


    End Function

End Module
