-- briteLio database (SQLite): every table the program uses, and the rows it needs at first start.
-- Setup and licence (constrTemp)
CREATE TABLE MultiUser_Path (
  Path TEXT COLLATE NOCASE
);
CREATE TABLE SerialKey_tb (
  SerialID INTEGER PRIMARY KEY AUTOINCREMENT,
  CompId INTEGER,
  Licence_Dt DATETIME,
  LicenceeComp TEXT COLLATE NOCASE,
  LicenceKey TEXT COLLATE NOCASE,
  Mode TEXT COLLATE NOCASE,
  ProductKey TEXT COLLATE NOCASE,
  SerialKey TEXT COLLATE NOCASE
);
CREATE TABLE CurrentSysDate (
  CurrSysDt DATETIME
);
CREATE TABLE TotalCntNumber_tb (
  ID INTEGER,
  TotalPendTime INTEGER
);
-- Company, users and application settings
CREATE TABLE Company_Details_tb (
  CompId INTEGER,
  BarCode TEXT COLLATE NOCASE,
  BusnLine TEXT COLLATE NOCASE,
  Chl_Cmp_StrpYN TEXT COLLATE NOCASE,
  Chl_RptId INTEGER,
  Chl_SignDtls TEXT COLLATE NOCASE,
  Chl_StationaryType TEXT COLLATE NOCASE,
  Chl_Terms TEXT COLLATE NOCASE,
  Chl_YrPrefix TEXT COLLATE NOCASE,
  ChlCopy1 TEXT COLLATE NOCASE,
  ChlCopy2 TEXT COLLATE NOCASE,
  ChlCopy3 TEXT COLLATE NOCASE,
  ChlHeader TEXT COLLATE NOCASE,
  Comp_SecAddress TEXT COLLATE NOCASE,
  Company_Address TEXT COLLATE NOCASE,
  Company_CSTNo TEXT COLLATE NOCASE,
  Company_GST_No TEXT COLLATE NOCASE,
  Company_Images TEXT COLLATE NOCASE,
  Company_LBTNo TEXT COLLATE NOCASE,
  Company_Name TEXT COLLATE NOCASE,
  Company_PANNo TEXT COLLATE NOCASE,
  Company_ServiceTxNo TEXT COLLATE NOCASE,
  Company_State TEXT COLLATE NOCASE,
  Company_VatNo TEXT COLLATE NOCASE,
  Condition1 TEXT COLLATE NOCASE,
  Condition2 TEXT COLLATE NOCASE,
  Crd_Cmp_StrpYN TEXT COLLATE NOCASE,
  Crd_RptId INTEGER,
  Crd_SignDtls TEXT COLLATE NOCASE,
  Crd_StationaryType TEXT COLLATE NOCASE,
  Crd_Terms TEXT COLLATE NOCASE,
  Crd_YrPreFix TEXT COLLATE NOCASE,
  CrdCopy1 TEXT COLLATE NOCASE,
  CrdCopy2 TEXT COLLATE NOCASE,
  CrdCopy3 TEXT COLLATE NOCASE,
  CrdHeader TEXT COLLATE NOCASE,
  Dbt_Cmp_StrpYN TEXT COLLATE NOCASE,
  Dbt_RptId INTEGER,
  Dbt_SignDtls TEXT COLLATE NOCASE,
  Dbt_StationaryType TEXT COLLATE NOCASE,
  Dbt_Terms TEXT COLLATE NOCASE,
  Dbt_YrPreFix TEXT COLLATE NOCASE,
  DbtCopy1 TEXT COLLATE NOCASE,
  DbtCopy2 TEXT COLLATE NOCASE,
  DbtCopy3 TEXT COLLATE NOCASE,
  DbtHeader TEXT COLLATE NOCASE,
  E_Mail TEXT COLLATE NOCASE,
  GodNm TEXT COLLATE NOCASE,
  GRN_Cmp_StrpYN TEXT COLLATE NOCASE,
  GRN_RptId INTEGER,
  GRN_SignDtls TEXT COLLATE NOCASE,
  GRN_StationaryType TEXT COLLATE NOCASE,
  GRN_Terms TEXT COLLATE NOCASE,
  GRN_YrPrefix TEXT COLLATE NOCASE,
  GRNCopy1 TEXT COLLATE NOCASE,
  GRNCopy2 TEXT COLLATE NOCASE,
  GRNCopy3 TEXT COLLATE NOCASE,
  GRNHeader TEXT COLLATE NOCASE,
  GRNRequire TEXT COLLATE NOCASE,
  Inv_Cmp_StrpYN TEXT COLLATE NOCASE,
  Inv_RptId INTEGER,
  Inv_SignDtls TEXT COLLATE NOCASE,
  Inv_StationaryType TEXT COLLATE NOCASE,
  Inv_YrPreFix TEXT COLLATE NOCASE,
  InvCopy1 TEXT COLLATE NOCASE,
  InvCopy2 TEXT COLLATE NOCASE,
  InvCopy3 TEXT COLLATE NOCASE,
  InvHeader TEXT COLLATE NOCASE,
  InvType TEXT COLLATE NOCASE,
  KindAttention TEXT COLLATE NOCASE,
  Owner_Mobile TEXT COLLATE NOCASE,
  Owner_Telephone TEXT COLLATE NOCASE,
  PO_Cmp_StrpYN TEXT COLLATE NOCASE,
  PO_RptId INTEGER,
  PO_SignDtls TEXT COLLATE NOCASE,
  PO_StationaryType TEXT COLLATE NOCASE,
  PO_Terms TEXT COLLATE NOCASE,
  PO_YrPrefix TEXT COLLATE NOCASE,
  POCopy1 TEXT COLLATE NOCASE,
  POCopy2 TEXT COLLATE NOCASE,
  POCopy3 TEXT COLLATE NOCASE,
  POHeader TEXT COLLATE NOCASE,
  UpdatedBy INTEGER,
  UpdationDate DATETIME,
  Web_site TEXT COLLATE NOCASE
);
CREATE TABLE Comapany_General_Setting_tb (
  CompId INTEGER,
  ChlCopyDef TEXT COLLATE NOCASE,
  DelAllow TEXT COLLATE NOCASE,
  DirectChllan TEXT COLLATE NOCASE,
  DirectCust TEXT COLLATE NOCASE,
  EscapAllow TEXT COLLATE NOCASE,
  InvCopyDef TEXT COLLATE NOCASE,
  InvoiceDef TEXT COLLATE NOCASE,
  IsCopyDef TEXT COLLATE NOCASE,
  POCopyDef TEXT COLLATE NOCASE,
  PrintFrmAllow TEXT COLLATE NOCASE,
  PrintListAllow TEXT COLLATE NOCASE,
  QtCopyDef TEXT COLLATE NOCASE,
  SaveAllow TEXT COLLATE NOCASE
);
CREATE TABLE SMTPdata_tb (
  Email_From TEXT COLLATE NOCASE,
  Email_Pass TEXT COLLATE NOCASE,
  Port_No TEXT COLLATE NOCASE,
  SMTP_Value TEXT COLLATE NOCASE
);
CREATE TABLE MasterPassword_tb (
  MastrPass varchar(100) COLLATE NOCASE
);
CREATE TABLE AutoBackUp_db (
  BackUp_Day TEXT COLLATE NOCASE,
  BackUp_Path TEXT COLLATE NOCASE,
  BackUp_Time TEXT COLLATE NOCASE
);
CREATE TABLE UserLog_BackUp_dtls (
  BackUpDate TEXT COLLATE NOCASE,
  BackupPath TEXT COLLATE NOCASE,
  BackUpTime TEXT COLLATE NOCASE
);
CREATE TABLE Working_dates (
  wrk_dts TEXT COLLATE NOCASE,
  wrk_Enable TEXT COLLATE NOCASE,
  User_Id INTEGER
);
CREATE TABLE IdealTime_tb (
  UserID INTEGER,
  IdealTimeMin INTEGER,
  Status TEXT COLLATE NOCASE
);
CREATE TABLE User_List_tb (
  UserID INTEGER PRIMARY KEY AUTOINCREMENT,
  User_Name TEXT COLLATE NOCASE,
  User_Password TEXT COLLATE NOCASE,
  User_Status TEXT COLLATE NOCASE,
  User_Type TEXT COLLATE NOCASE,
  CreatedBy INTEGER,
  CreationDate DATETIME,
  UpdatedBy INTEGER,
  UpdationDate DATETIME
);
CREATE TABLE Personal_tb (
  UserID INTEGER,
  Person_FirstName TEXT COLLATE NOCASE,
  Person_MiddleName TEXT COLLATE NOCASE,
  Person_LastName TEXT COLLATE NOCASE,
  Person_DOB DATETIME,
  Person_Address TEXT COLLATE NOCASE,
  Person_City TEXT COLLATE NOCASE,
  Person_Telephone TEXT COLLATE NOCASE,
  Person_Mobile TEXT COLLATE NOCASE,
  Person_Gender TEXT COLLATE NOCASE,
  Person_Pincode TEXT COLLATE NOCASE,
  Email_ID TEXT COLLATE NOCASE
);
CREATE TABLE User_Control (
  User_Name INTEGER,
  Cmp_ID INTEGER,
  Form_Name TEXT COLLATE NOCASE,
  Desc_Control TEXT COLLATE NOCASE
);
-- Document-number settings per financial year
CREATE TABLE PO_No_Setting (
  PO_Setting_Year TEXT COLLATE NOCASE,
  PO_IDSett TEXT COLLATE NOCASE,
  PO_StartId INTEGER,
  PO_Prefix TEXT COLLATE NOCASE,
  Cmp_ID INTEGER DEFAULT 1
);
CREATE TABLE GRN_No_Setting (
  GRN_Setting_Year TEXT COLLATE NOCASE,
  GRN_IDSett TEXT COLLATE NOCASE,
  GRN_StartId INTEGER,
  GRN_Prefix TEXT COLLATE NOCASE,
  Cmp_ID INTEGER DEFAULT 1
);
CREATE TABLE Chl_No_Setting (
  Chl_Setting_Year TEXT COLLATE NOCASE,
  Chl_IDSett TEXT COLLATE NOCASE,
  Chl_StartId INTEGER,
  Chl_Prefix TEXT COLLATE NOCASE,
  Cmp_ID INTEGER DEFAULT 1
);
CREATE TABLE Inv_No_Setting (
  Inv_Setting_Year TEXT COLLATE NOCASE,
  Inv_IDSett TEXT COLLATE NOCASE,
  Inv_StartId INTEGER,
  Inv_Prefix TEXT COLLATE NOCASE,
  Cmp_ID INTEGER DEFAULT 1
);
CREATE TABLE CreditNote_No_Setting (
  Crd_Setting_Year TEXT COLLATE NOCASE,
  Crd_IDSett TEXT COLLATE NOCASE,
  Crd_StartId INTEGER,
  Crd_Prefix TEXT COLLATE NOCASE,
  Cmp_ID INTEGER DEFAULT 1
);
CREATE TABLE DebitNote_No_Setting (
  Dbt_Setting_Year TEXT COLLATE NOCASE,
  Dbt_IDSett TEXT COLLATE NOCASE,
  Dbt_StartId INTEGER,
  Dbt_Prefix TEXT COLLATE NOCASE,
  Cmp_ID INTEGER DEFAULT 1
);
-- Print templates and screen layouts
CREATE TABLE Report_Details (
  RepID INTEGER,
  Align_Format TEXT COLLATE NOCASE,
  BottomMargin REAL,
  Cmp_StripImg TEXT COLLATE NOCASE,
  Crystal_Name TEXT COLLATE NOCASE,
  img1 TEXT COLLATE NOCASE,
  img2 TEXT COLLATE NOCASE,
  img3 TEXT COLLATE NOCASE,
  img4 TEXT COLLATE NOCASE,
  LeftMargin REAL,
  RightMargin REAL,
  TopMargin REAL
);
CREATE TABLE Report_Concat_Details_tb (
  Align_FieldObjNm TEXT COLLATE NOCASE,
  Align_Formula TEXT COLLATE NOCASE,
  ApplyFormat TEXT COLLATE NOCASE,
  RepID INTEGER
);
CREATE TABLE Challan_AlignCumFormulaSetting_tb (
  Challan_Set_Id INTEGER PRIMARY KEY AUTOINCREMENT,
  Chal_ColNm TEXT COLLATE NOCASE,
  Challan_CharWidth INTEGER,
  Challan_ColumnNm TEXT COLLATE NOCASE,
  Challan_Compulsary TEXT COLLATE NOCASE,
  Challan_CustomizedText TEXT COLLATE NOCASE,
  Challan_DataType TEXT COLLATE NOCASE,
  Challan_HiddenFormula TEXT COLLATE NOCASE,
  Challan_lblVisible TEXT COLLATE NOCASE,
  Challan_lblWidth INTEGER,
  Challan_TextNm TEXT COLLATE NOCASE,
  Challan_TextWidth INTEGER,
  Challan_Visible TEXT COLLATE NOCASE,
  RepId INTEGER,
  Rpt_Obj TEXT COLLATE NOCASE
);
CREATE TABLE GRN_AlignCumFormulaSetting_tb (
  GRN_Set_Id INTEGER PRIMARY KEY AUTOINCREMENT,
  GRN_CharWidth INTEGER,
  GRN_ColumnNm TEXT COLLATE NOCASE,
  GRN_CustomizedText TEXT COLLATE NOCASE,
  GRN_DataType TEXT COLLATE NOCASE,
  GRN_HiddenFormula TEXT COLLATE NOCASE,
  GRN_lblVisible TEXT COLLATE NOCASE,
  GRN_lblWidth INTEGER,
  GRN_TextNm TEXT COLLATE NOCASE,
  GRN_TextWidth INTEGER,
  GRN_Visible TEXT COLLATE NOCASE,
  RepId INTEGER
);
CREATE TABLE PO_AlignCumFormulaSetting_tb (
  Pur_Set_Id INTEGER PRIMARY KEY AUTOINCREMENT,
  Pur_ColumnNm TEXT COLLATE NOCASE,
  Pur_Compulsary TEXT COLLATE NOCASE,
  Pur_CustomizedText TEXT COLLATE NOCASE,
  Pur_TextNm TEXT COLLATE NOCASE,
  RepId INTEGER,
  Rpt_Obj TEXT COLLATE NOCASE
);
CREATE TABLE POGrd_AlignCumFormulaSetting_tb (
  PurGrd_Set_Id INTEGER PRIMARY KEY AUTOINCREMENT,
  PurGrd_ColumnNm TEXT COLLATE NOCASE,
  PurGrd_Compulsary TEXT COLLATE NOCASE,
  PurGrd_CustomizedText TEXT COLLATE NOCASE,
  PurGrd_TextNm TEXT COLLATE NOCASE,
  RepId INTEGER,
  Rpt_Obj TEXT COLLATE NOCASE
);
CREATE TABLE Inv_AlignCumFormulaSetting_tb (
  Inv_ColumnNm TEXT COLLATE NOCASE,
  Inv_CustomizedText TEXT COLLATE NOCASE,
  RepId INTEGER,
  Rpt_Obj TEXT COLLATE NOCASE
);
CREATE TABLE InvGrd_AlignCumFormulaSetting_tb (
  InvGrd_ColumnNm TEXT COLLATE NOCASE,
  InvGrd_CustomizedText TEXT COLLATE NOCASE,
  RepId INTEGER,
  Rpt_Obj TEXT COLLATE NOCASE
);
CREATE TABLE Crd_AlignCumFormulaSetting_tb (
  Crd_ColumnNm TEXT COLLATE NOCASE,
  Crd_CustomizedText TEXT COLLATE NOCASE,
  RepId INTEGER,
  Rpt_Obj TEXT COLLATE NOCASE
);
CREATE TABLE CrdGrd_AlignCumFormulaSetting_tb (
  CrdGrd_ColumnNm TEXT COLLATE NOCASE,
  CrdGrd_CustomizedText TEXT COLLATE NOCASE,
  RepId INTEGER,
  Rpt_Obj TEXT COLLATE NOCASE
);
CREATE TABLE Dbt_AlignCumFormulaSetting_tb (
  Dbt_ColumnNm TEXT COLLATE NOCASE,
  Dbt_CustomizedText TEXT COLLATE NOCASE,
  RepId INTEGER,
  Rpt_Obj TEXT COLLATE NOCASE
);
CREATE TABLE DbtGrd_AlignCumFormulaSetting_tb (
  DbtGrd_ColumnNm TEXT COLLATE NOCASE,
  DbtGrd_CustomizedText TEXT COLLATE NOCASE,
  RepId INTEGER,
  Rpt_Obj TEXT COLLATE NOCASE
);
-- Masters
CREATE TABLE Customer_Details_tb (
  Customer_ID INTEGER PRIMARY KEY AUTOINCREMENT,
  CreatedBy INTEGER,
  CreationDate DATETIME,
  CreditLmt REAL,
  Customer_Aadhar_No TEXT COLLATE NOCASE,
  Customer_AddressB1 TEXT COLLATE NOCASE,
  Customer_AddressB2 TEXT COLLATE NOCASE,
  Customer_AddressB3 TEXT COLLATE NOCASE,
  Customer_AddressS1 TEXT COLLATE NOCASE,
  Customer_AddressS2 TEXT COLLATE NOCASE,
  Customer_AddressS3 TEXT COLLATE NOCASE,
  Customer_Email1 TEXT COLLATE NOCASE,
  Customer_Email2 TEXT COLLATE NOCASE,
  Customer_GST_NO TEXT COLLATE NOCASE,
  Customer_GSTApplicable TEXT COLLATE NOCASE,
  Customer_Mob1 TEXT COLLATE NOCASE,
  Customer_Mob2 TEXT COLLATE NOCASE,
  Customer_Name TEXT COLLATE NOCASE,
  Customer_PAN_No TEXT COLLATE NOCASE,
  Customer_Tele1 TEXT COLLATE NOCASE,
  Customer_Tele2 TEXT COLLATE NOCASE,
  Customer_Tele3 TEXT COLLATE NOCASE,
  Customer_Tele4 TEXT COLLATE NOCASE,
  Customer_Website TEXT COLLATE NOCASE,
  Flu_Variable REAL,
  Kind_Attention TEXT COLLATE NOCASE,
  Master_ID INTEGER,
  Master_ID2 INTEGER,
  Pincode TEXT COLLATE NOCASE,
  Pincode2 TEXT COLLATE NOCASE,
  TDS REAL,
  UpdatedBy INTEGER,
  UpdationDate DATETIME
);
CREATE TABLE Supplier_Details_tb (
  Supplier_ID INTEGER PRIMARY KEY AUTOINCREMENT,
  CreatedBy INTEGER,
  CreationDate DATETIME,
  Flu_Variable REAL,
  Kind_Attention TEXT COLLATE NOCASE,
  Master_ID INTEGER,
  Master_ID2 INTEGER,
  Pincode TEXT COLLATE NOCASE,
  Pincode2 TEXT COLLATE NOCASE,
  Supplier_Aadhar_No TEXT COLLATE NOCASE,
  Supplier_AddressB1 TEXT COLLATE NOCASE,
  Supplier_AddressB2 TEXT COLLATE NOCASE,
  Supplier_AddressB3 TEXT COLLATE NOCASE,
  Supplier_AddressS1 TEXT COLLATE NOCASE,
  Supplier_AddressS2 TEXT COLLATE NOCASE,
  Supplier_AddressS3 TEXT COLLATE NOCASE,
  Supplier_Email1 TEXT COLLATE NOCASE,
  Supplier_Email2 TEXT COLLATE NOCASE,
  Supplier_GST_NO TEXT COLLATE NOCASE,
  Supplier_GSTApplicable TEXT COLLATE NOCASE,
  Supplier_Mob1 TEXT COLLATE NOCASE,
  Supplier_Mob2 TEXT COLLATE NOCASE,
  Supplier_Name TEXT COLLATE NOCASE,
  Supplier_PAN_No TEXT COLLATE NOCASE,
  Supplier_Tele1 TEXT COLLATE NOCASE,
  Supplier_Tele2 TEXT COLLATE NOCASE,
  Supplier_Tele3 TEXT COLLATE NOCASE,
  Supplier_Tele4 TEXT COLLATE NOCASE,
  Supplier_Website TEXT COLLATE NOCASE,
  UpdatedBy INTEGER,
  UpdationDate DATETIME
);
CREATE TABLE VendorType_Dtls (
  Vendor_Id INTEGER PRIMARY KEY AUTOINCREMENT,
  Kind_Attention TEXT COLLATE NOCASE,
  Master_ID INTEGER,
  Master_ID2 INTEGER,
  Pincode TEXT COLLATE NOCASE,
  Pincode2 TEXT COLLATE NOCASE,
  Vendor_AddressB1 TEXT COLLATE NOCASE,
  Vendor_AddressB2 TEXT COLLATE NOCASE,
  Vendor_AddressB3 TEXT COLLATE NOCASE,
  Vendor_AddressS1 TEXT COLLATE NOCASE,
  Vendor_AddressS2 TEXT COLLATE NOCASE,
  Vendor_AddressS3 TEXT COLLATE NOCASE,
  Vendor_Code TEXT COLLATE NOCASE,
  Vendor_CSTNo TEXT COLLATE NOCASE,
  Vendor_ECCNo TEXT COLLATE NOCASE,
  Vendor_Email1 TEXT COLLATE NOCASE,
  Vendor_Email2 TEXT COLLATE NOCASE,
  Vendor_ExEnable TEXT COLLATE NOCASE,
  Vendor_LBTNo TEXT COLLATE NOCASE,
  Vendor_Mob1 TEXT COLLATE NOCASE,
  Vendor_Mob2 TEXT COLLATE NOCASE,
  Vendor_Name TEXT COLLATE NOCASE,
  Vendor_PanNo TEXT COLLATE NOCASE,
  Vendor_STNo TEXT COLLATE NOCASE,
  Vendor_Tele1 TEXT COLLATE NOCASE,
  Vendor_Tele2 TEXT COLLATE NOCASE,
  Vendor_Tele3 TEXT COLLATE NOCASE,
  Vendor_Tele4 TEXT COLLATE NOCASE,
  Vendor_Type TEXT COLLATE NOCASE,
  Vendor_VATNo TEXT COLLATE NOCASE,
  Vendor_Website TEXT COLLATE NOCASE,
  CreatedBy INTEGER,
  CreationDate DATETIME,
  UpdatedBy INTEGER,
  UpdationDate DATETIME
);
CREATE TABLE Master_City_info (
  Master_ID INTEGER PRIMARY KEY AUTOINCREMENT,
  CreatedBy INTEGER,
  CreationDate DATETIME,
  Master_City TEXT COLLATE NOCASE,
  Master_Country TEXT COLLATE NOCASE,
  Master_State TEXT COLLATE NOCASE,
  UpdatedBy INTEGER,
  UpdationDate DATETIME
);
CREATE TABLE GST_StateDetails_tb (
  State_Name TEXT COLLATE NOCASE,
  Tin_No TEXT COLLATE NOCASE
);
CREATE TABLE Unit_Dtls (
  Unit_Id INTEGER PRIMARY KEY AUTOINCREMENT,
  CreatedBy INTEGER,
  CreationDate DATETIME,
  Unit_Desc TEXT COLLATE NOCASE,
  Unit_Name TEXT COLLATE NOCASE,
  UpdatedBy INTEGER,
  UpdationDate DATETIME
);
CREATE TABLE Tax_Details_tb (
  Tax_Id INTEGER PRIMARY KEY AUTOINCREMENT,
  Tax_Name TEXT COLLATE NOCASE,
  Tax_Value REAL,
  CreatedBy INTEGER,
  CreationDate DATETIME,
  UpdatedBy INTEGER,
  UpdationDate DATETIME
);
CREATE TABLE Product_Details_tb (
  Prod_Id INTEGER PRIMARY KEY AUTOINCREMENT,
  CreatedBy INTEGER,
  CreationDate DATETIME,
  Opening_Stock REAL,
  Prod_HSN TEXT COLLATE NOCASE,
  Prod_Location TEXT COLLATE NOCASE,
  Prod_Type TEXT COLLATE NOCASE,
  Product_Code TEXT COLLATE NOCASE,
  Product_Description TEXT COLLATE NOCASE,
  Product_Name TEXT COLLATE NOCASE,
  Product_Price REAL,
  Product_size1 TEXT COLLATE NOCASE,
  Product_size2 TEXT COLLATE NOCASE,
  Product_size3 TEXT COLLATE NOCASE,
  Tax1 REAL,
  Tax2 REAL,
  Tax3 REAL,
  Unit_Id INTEGER,
  WQty REAL,
  UpdatedBy INTEGER,
  UpdationDate DATETIME
);
CREATE TABLE Product_Unit_dtls (
  Prod_Id INTEGER,
  Unit_Id INTEGER
);
CREATE TABLE Product_CustProvider_dtls (
  Cust_Rate REAL,
  Customer_Id INTEGER,
  Prod_Id INTEGER
);
CREATE TABLE Product_SupProvider_dtls (
  Prod_Id INTEGER,
  Sup_Rate REAL,
  Supplier_Id INTEGER
);
CREATE TABLE Product_Sub_Rlation_tb (
  Prod_Rel_Id INTEGER PRIMARY KEY AUTOINCREMENT,
  Prod_Id INTEGER,
  SubHeading TEXT COLLATE NOCASE
);
CREATE TABLE ItemCode_Details (
  ItemCode TEXT COLLATE NOCASE,
  Prod_Id INTEGER,
  SrCode TEXT COLLATE NOCASE
);
-- Documents and vouchers
CREATE TABLE PO_Details_tb (
  POID INTEGER PRIMARY KEY AUTOINCREMENT,
  Cess TEXT COLLATE NOCASE,
  CessAmt REAL,
  CessPer REAL,
  comp_DelAdd TEXT COLLATE NOCASE,
  CreatedBy INTEGER,
  CreationDate DATETIME,
  DeliveryType TEXT COLLATE NOCASE,
  Dis_Amt REAL,
  Dis_Per REAL,
  EdCess TEXT COLLATE NOCASE,
  EdCessAmt REAL,
  EdCessPer REAL,
  ExiseAmt REAL,
  ExiseNm TEXT COLLATE NOCASE,
  ExisePer REAL,
  Grd_Amt REAL,
  InvYear TEXT COLLATE NOCASE,
  OrderDetails TEXT COLLATE NOCASE,
  Other_Amt REAL,
  Other_ChrNm TEXT COLLATE NOCASE,
  P_F_Charg REAL,
  PO_Cust1 TEXT COLLATE NOCASE,
  PO_Cust2 TEXT COLLATE NOCASE,
  PO_Cust3 TEXT COLLATE NOCASE,
  PO_Cust4 TEXT COLLATE NOCASE,
  PO_Date DATETIME,
  PO_No TEXT COLLATE NOCASE,
  PO_Note TEXT COLLATE NOCASE,
  PO_Tot_Amt REAL,
  Print_Type TEXT COLLATE NOCASE,
  RepId INTEGER,
  Req_Date DATETIME,
  Req_No TEXT COLLATE NOCASE,
  Round_Off REAL,
  Sub_Total REAL,
  Supplier_ID INTEGER,
  Tax_Amt1 REAL,
  Tax_Amt2 REAL,
  Tax_Amt3 REAL,
  Tax_Name1 TEXT COLLATE NOCASE,
  Tax_Name2 TEXT COLLATE NOCASE,
  Tax_Name3 TEXT COLLATE NOCASE,
  Tax_Per1 REAL,
  Tax_Per2 REAL,
  Tax_Per3 REAL,
  UpdatedBy INTEGER,
  UpdationDate DATETIME
);
CREATE TABLE PO_Oth_Details (
  PO_Oth_ID INTEGER PRIMARY KEY AUTOINCREMENT,
  Ass_Value REAL,
  Cess TEXT COLLATE NOCASE,
  CessAmt REAL,
  CessPer REAL,
  Dis_Amt REAL,
  Dis_Per REAL,
  EdCess TEXT COLLATE NOCASE,
  EdCessAmt REAL,
  EdCessPer REAL,
  ExiseAmt REAL,
  ExiseNm TEXT COLLATE NOCASE,
  ExisePer REAL,
  InvYear TEXT COLLATE NOCASE,
  LBT_Amt REAL,
  LBT_Per REAL,
  LBTNm TEXT COLLATE NOCASE,
  Ord_OtherNo TEXT COLLATE NOCASE,
  Other_Amt REAL,
  Other_ChrNm TEXT COLLATE NOCASE,
  P_F_Charg REAL,
  Per REAL,
  PO_Amt REAL,
  PO_Cust1 TEXT COLLATE NOCASE,
  PO_Cust2 TEXT COLLATE NOCASE,
  PO_Cust3 TEXT COLLATE NOCASE,
  PO_Cust4 TEXT COLLATE NOCASE,
  PO_Cust5 TEXT COLLATE NOCASE,
  PO_Depth TEXT COLLATE NOCASE,
  PO_Flag TEXT COLLATE NOCASE,
  PO_Height TEXT COLLATE NOCASE,
  PO_Length TEXT COLLATE NOCASE,
  PO_No TEXT COLLATE NOCASE,
  PO_Wdth TEXT COLLATE NOCASE,
  Prod_Id INTEGER,
  Prod_Rel_Id INTEGER,
  Qty REAL,
  Rate REAL,
  Tax_Amt REAL,
  Tax_Amt1 REAL,
  Tax_Amt2 REAL,
  Tax_Amt3 REAL,
  Tax_Name1 TEXT COLLATE NOCASE,
  Tax_Name2 TEXT COLLATE NOCASE,
  Tax_Name3 TEXT COLLATE NOCASE,
  Tax_Per1 REAL,
  Tax_Per2 REAL,
  Tax_Per3 REAL,
  TaxNm TEXT COLLATE NOCASE,
  TaxPer REAL,
  Unit_Id INTEGER
);
CREATE TABLE PO_OthJobDtls_tb (
  Ord_Details TEXT COLLATE NOCASE,
  Ord_OtherNo TEXT COLLATE NOCASE,
  PO_No TEXT COLLATE NOCASE
);
CREATE TABLE GRN_Details_tb (
  GRNID INTEGER PRIMARY KEY AUTOINCREMENT,
  Bill_Date DATETIME,
  Bill_No TEXT COLLATE NOCASE,
  Cess TEXT COLLATE NOCASE,
  CessAmt REAL,
  CessPer REAL,
  DeliveryType TEXT COLLATE NOCASE,
  Dis_Amt REAL,
  Dis_Per REAL,
  EdCess TEXT COLLATE NOCASE,
  EdCessAmt REAL,
  EdCessPer REAL,
  ExiseAmt REAL,
  ExiseNm TEXT COLLATE NOCASE,
  ExisePer REAL,
  Grd_Amt REAL,
  GRN_Cust1 TEXT COLLATE NOCASE,
  GRN_Cust2 TEXT COLLATE NOCASE,
  GRN_Cust3 TEXT COLLATE NOCASE,
  GRN_Cust4 TEXT COLLATE NOCASE,
  GRN_Date DATETIME,
  GRN_No TEXT COLLATE NOCASE,
  GRN_Note TEXT COLLATE NOCASE,
  InvYear TEXT COLLATE NOCASE,
  Other_Amt REAL,
  Other_ChrNm TEXT COLLATE NOCASE,
  P_F_Charg REAL,
  PO_Cust1 TEXT COLLATE NOCASE,
  PO_Cust2 TEXT COLLATE NOCASE,
  PO_Cust3 TEXT COLLATE NOCASE,
  PO_Cust4 TEXT COLLATE NOCASE,
  PO_Date DATETIME,
  PO_No TEXT COLLATE NOCASE,
  PO_Note TEXT COLLATE NOCASE,
  PO_Tot_Amt REAL,
  RepId INTEGER,
  Req_Date DATETIME,
  Req_No TEXT COLLATE NOCASE,
  Round_Off REAL,
  Sub_Total REAL,
  Supplier_ID INTEGER,
  Tax_Amt1 REAL,
  Tax_Amt2 REAL,
  Tax_Amt3 REAL,
  Tax_Name1 TEXT COLLATE NOCASE,
  Tax_Name2 TEXT COLLATE NOCASE,
  Tax_Name3 TEXT COLLATE NOCASE,
  Tax_Per1 REAL,
  Tax_Per2 REAL,
  Tax_Per3 REAL,
  Total_Amt REAL,
  CreatedBy INTEGER,
  CreationDate DATETIME,
  UpdatedBy INTEGER,
  UpdationDate DATETIME
);
CREATE TABLE GRN_Oth_Details (
  GRN_Oth_ID INTEGER PRIMARY KEY AUTOINCREMENT,
  Ass_Value REAL,
  Dis_Amt REAL,
  Dis_Per REAL,
  GRN_Amt REAL,
  GRN_Cust1 TEXT COLLATE NOCASE,
  GRN_Cust2 TEXT COLLATE NOCASE,
  GRN_Cust3 TEXT COLLATE NOCASE,
  GRN_Cust4 TEXT COLLATE NOCASE,
  GRN_Cust5 TEXT COLLATE NOCASE,
  GRN_Depth TEXT COLLATE NOCASE,
  GRN_Height TEXT COLLATE NOCASE,
  GRN_Length TEXT COLLATE NOCASE,
  GRN_No TEXT COLLATE NOCASE,
  GRN_Wdth TEXT COLLATE NOCASE,
  InvYear TEXT COLLATE NOCASE,
  Ord_OtherNo TEXT COLLATE NOCASE,
  Other_Amt REAL,
  Other_ChrNm TEXT COLLATE NOCASE,
  P_F_Charg REAL,
  Per REAL,
  Prod_Id INTEGER,
  Qty REAL,
  Rate REAL,
  Tax_Amt1 REAL,
  Tax_Amt2 REAL,
  Tax_Amt3 REAL,
  Tax_Name1 TEXT COLLATE NOCASE,
  Tax_Name2 TEXT COLLATE NOCASE,
  Tax_Name3 TEXT COLLATE NOCASE,
  Tax_Per1 REAL,
  Tax_Per2 REAL,
  Tax_Per3 REAL,
  Unit_Id INTEGER
);
CREATE TABLE Challan_Details_tb (
  ChlID INTEGER PRIMARY KEY AUTOINCREMENT,
  Chl_Cust1 TEXT COLLATE NOCASE,
  Chl_Cust2 TEXT COLLATE NOCASE,
  Chl_Cust3 TEXT COLLATE NOCASE,
  Chl_Cust4 TEXT COLLATE NOCASE,
  Chl_Date DATETIME,
  Chl_No TEXT COLLATE NOCASE,
  Chl_Note TEXT COLLATE NOCASE,
  Chl_Tot_Amt REAL,
  CreatedBy INTEGER,
  CreationDate DATETIME,
  Cust_DelAdd TEXT COLLATE NOCASE,
  Customer_ID INTEGER,
  InvYear TEXT COLLATE NOCASE,
  OrderDetails TEXT COLLATE NOCASE,
  Print_Type TEXT COLLATE NOCASE,
  RepId INTEGER,
  Req_Date DATETIME,
  Req_No TEXT COLLATE NOCASE,
  UpdatedBy INTEGER,
  UpdationDate DATETIME
);
CREATE TABLE Challan_Oth_Details (
  Chl_Oth_ID INTEGER PRIMARY KEY AUTOINCREMENT,
  Ass_Value REAL,
  Chl_Cust1 TEXT COLLATE NOCASE,
  Chl_Cust2 TEXT COLLATE NOCASE,
  Chl_Cust3 TEXT COLLATE NOCASE,
  Chl_Cust4 TEXT COLLATE NOCASE,
  Chl_Cust5 TEXT COLLATE NOCASE,
  Chl_Depth TEXT COLLATE NOCASE,
  Chl_Flag TEXT COLLATE NOCASE,
  Chl_Height TEXT COLLATE NOCASE,
  Chl_Length TEXT COLLATE NOCASE,
  Chl_No TEXT COLLATE NOCASE,
  Chl_Wdth TEXT COLLATE NOCASE,
  InvYear TEXT COLLATE NOCASE,
  Item_Code TEXT COLLATE NOCASE,
  Ord_OtherNo TEXT COLLATE NOCASE,
  Per REAL,
  Prod_Id INTEGER,
  Prod_Rel_Id INTEGER,
  Qty REAL,
  Rate REAL,
  Unit_Id INTEGER
);
CREATE TABLE Inv_Details_tb (
  Inv_Id INTEGER PRIMARY KEY AUTOINCREMENT,
  Advance_Amt REAL,
  Balance_Amt REAL,
  Bill_No TEXT COLLATE NOCASE,
  Bill_Note TEXT COLLATE NOCASE,
  Cess TEXT COLLATE NOCASE,
  CessAmt REAL,
  CessPer REAL,
  Challan_Dt DATETIME,
  Challan_No TEXT COLLATE NOCASE,
  CreatedBy INTEGER,
  CreationDate DATETIME,
  Cust_AddOf TEXT COLLATE NOCASE,
  Customer_ID INTEGER,
  DeliveryType TEXT COLLATE NOCASE,
  Dis_Amt REAL,
  Dis_Per REAL,
  Dispatch_through TEXT COLLATE NOCASE,
  EdCess TEXT COLLATE NOCASE,
  EdCessAmt REAL,
  EdCessPer REAL,
  ExiseAmt REAL,
  ExiseNm TEXT COLLATE NOCASE,
  ExisePer REAL,
  Grd_Amt REAL,
  Inv_Cust1 TEXT COLLATE NOCASE,
  Inv_Cust2 TEXT COLLATE NOCASE,
  Inv_Cust3 TEXT COLLATE NOCASE,
  Inv_Cust4 TEXT COLLATE NOCASE,
  Inv_Date DATETIME,
  Inv_No TEXT COLLATE NOCASE,
  Inv_Note TEXT COLLATE NOCASE,
  Inv_Tot_Amt REAL,
  InvYear TEXT COLLATE NOCASE,
  LR_Dt DATETIME,
  LR_No TEXT COLLATE NOCASE,
  Ord_Dt DATETIME,
  Order_No TEXT COLLATE NOCASE,
  Other_Amt REAL,
  Other_ChrNm TEXT COLLATE NOCASE,
  P_F_Charg REAL,
  POID INTEGER,
  RepId INTEGER,
  Req_Date DATETIME,
  Req_No TEXT COLLATE NOCASE,
  Round_Off REAL,
  Sub_Total REAL,
  Supplier_Id INTEGER,
  Tax_Amt1 REAL,
  Tax_Amt2 REAL,
  Tax_Amt3 REAL,
  Tax_Name1 TEXT COLLATE NOCASE,
  Tax_Name2 TEXT COLLATE NOCASE,
  Tax_Name3 TEXT COLLATE NOCASE,
  Tax_Per1 REAL,
  Tax_Per2 REAL,
  Tax_Per3 REAL,
  UpdatedBy INTEGER,
  UpdationDate DATETIME
);
CREATE TABLE Inv_Oth_Details (
  Inv_Oth_ID INTEGER PRIMARY KEY AUTOINCREMENT,
  Ass_Value REAL,
  Bill_No TEXT COLLATE NOCASE,
  Cess TEXT COLLATE NOCASE,
  CessAmt REAL,
  CessPer REAL,
  Dis_Amt REAL,
  Dis_Per REAL,
  EdCess TEXT COLLATE NOCASE,
  EdCessAmt REAL,
  EdCessPer REAL,
  ExiseAmt REAL,
  ExiseNm TEXT COLLATE NOCASE,
  ExisePer REAL,
  Inv_Amt REAL,
  Inv_Cust1 TEXT COLLATE NOCASE,
  Inv_Cust2 TEXT COLLATE NOCASE,
  Inv_Cust3 TEXT COLLATE NOCASE,
  Inv_Cust4 TEXT COLLATE NOCASE,
  Inv_Cust5 TEXT COLLATE NOCASE,
  Inv_Depth REAL,
  Inv_Height REAL,
  Inv_Length REAL,
  Inv_No TEXT COLLATE NOCASE,
  Inv_Wdth REAL,
  InvYear TEXT COLLATE NOCASE,
  Item_Code TEXT COLLATE NOCASE,
  LBT_Amt REAL,
  LBT_Per REAL,
  LBTNm TEXT COLLATE NOCASE,
  Ord_OtherNo TEXT COLLATE NOCASE,
  Other_Amt REAL,
  Other_ChrNm TEXT COLLATE NOCASE,
  P_F_Charg REAL,
  Per REAL,
  Prod_Id INTEGER,
  Prod_Rel_Id INTEGER,
  Qty REAL,
  Rate REAL,
  Tax_Amt REAL,
  Tax_Amt1 REAL,
  Tax_Amt2 REAL,
  Tax_Amt3 REAL,
  Tax_Name1 TEXT COLLATE NOCASE,
  Tax_Name2 TEXT COLLATE NOCASE,
  Tax_Name3 TEXT COLLATE NOCASE,
  Tax_Per1 REAL,
  Tax_Per2 REAL,
  Tax_Per3 REAL,
  TaxNm TEXT COLLATE NOCASE,
  TaxPer REAL,
  Unit_Id INTEGER
);
CREATE TABLE Inv_OthJobDtls_tb (
  Bill_No TEXT COLLATE NOCASE,
  Inv_No TEXT COLLATE NOCASE,
  Ord_Details TEXT COLLATE NOCASE,
  Ord_OtherNo TEXT COLLATE NOCASE
);
CREATE TABLE CreditNote_Details_tb (
  Crd_Id INTEGER PRIMARY KEY AUTOINCREMENT,
  Crd_Cust1 TEXT COLLATE NOCASE,
  Crd_Cust2 TEXT COLLATE NOCASE,
  Crd_Cust3 TEXT COLLATE NOCASE,
  Crd_Cust4 TEXT COLLATE NOCASE,
  Crd_Date DATETIME,
  Crd_No TEXT COLLATE NOCASE,
  Crd_Note TEXT COLLATE NOCASE,
  Crd_Tot_Amt REAL,
  Cust_AddOf TEXT COLLATE NOCASE,
  Customer_ID INTEGER,
  Dis_Amt REAL,
  Dis_Per REAL,
  Dispatch_through TEXT COLLATE NOCASE,
  Grd_Amt REAL,
  Inv_Dt DATETIME,
  Inv_No TEXT COLLATE NOCASE,
  InvYear TEXT COLLATE NOCASE,
  LR_Dt DATETIME,
  LR_No TEXT COLLATE NOCASE,
  Ord_Dt DATETIME,
  Order_No TEXT COLLATE NOCASE,
  Other_Amt REAL,
  Other_ChrNm TEXT COLLATE NOCASE,
  P_F_Charg REAL,
  Round_Off REAL,
  Sub_Total REAL,
  Tax_Amt1 REAL,
  Tax_Amt2 REAL,
  Tax_Amt3 REAL,
  Tax_Name1 TEXT COLLATE NOCASE,
  Tax_Name2 TEXT COLLATE NOCASE,
  Tax_Name3 TEXT COLLATE NOCASE,
  Tax_Per1 REAL,
  Tax_Per2 REAL,
  Tax_Per3 REAL,
  CreatedBy INTEGER,
  CreationDate DATETIME,
  UpdatedBy INTEGER,
  UpdationDate DATETIME
);
CREATE TABLE CreditNote_Oth_Details (
  Crd_Oth_ID INTEGER PRIMARY KEY AUTOINCREMENT,
  Ass_Value REAL,
  Crd_Amt REAL,
  Crd_No TEXT COLLATE NOCASE,
  Dis_Amt REAL,
  P_F_Charg REAL,
  Prod_Id INTEGER,
  Prod_Rel_Id INTEGER,
  Qty REAL,
  Tax_Amt1 REAL,
  Tax_Amt2 REAL,
  Tax_Amt3 REAL,
  Tax_Name1 TEXT COLLATE NOCASE,
  Tax_Name2 TEXT COLLATE NOCASE,
  Tax_Name3 TEXT COLLATE NOCASE,
  Tax_Per1 REAL,
  Tax_Per2 REAL,
  Tax_Per3 REAL,
  Unit_Id INTEGER
);
CREATE TABLE DebitNote_Details_tb (
  Dbt_Id INTEGER PRIMARY KEY AUTOINCREMENT,
  Bill_Date DATETIME,
  Bill_No TEXT COLLATE NOCASE,
  Dbt_Cust1 TEXT COLLATE NOCASE,
  Dbt_Cust2 TEXT COLLATE NOCASE,
  Dbt_Cust3 TEXT COLLATE NOCASE,
  Dbt_Cust4 TEXT COLLATE NOCASE,
  Dbt_Date DATETIME,
  Dbt_No TEXT COLLATE NOCASE,
  Dbt_Tot_Amt REAL,
  Dis_Amt REAL,
  Dis_Per REAL,
  Dispatch_through TEXT COLLATE NOCASE,
  Grd_Amt REAL,
  InvYear TEXT COLLATE NOCASE,
  Other_Amt REAL,
  Other_ChrNm TEXT COLLATE NOCASE,
  P_F_Charg REAL,
  Round_Off REAL,
  Sub_Total REAL,
  Supplier_ID INTEGER,
  Tax_Amt1 REAL,
  Tax_Amt2 REAL,
  Tax_Amt3 REAL,
  Tax_Name1 TEXT COLLATE NOCASE,
  Tax_Name2 TEXT COLLATE NOCASE,
  Tax_Name3 TEXT COLLATE NOCASE,
  Tax_Per1 REAL,
  Tax_Per2 REAL,
  Tax_Per3 REAL,
  CreatedBy INTEGER,
  CreationDate DATETIME,
  UpdatedBy INTEGER,
  UpdationDate DATETIME
);
CREATE TABLE DebitNote_Oth_Details (
  Dbt_Oth_ID INTEGER PRIMARY KEY AUTOINCREMENT,
  Dbt_No TEXT COLLATE NOCASE,
  Dis_Amt REAL,
  P_F_Charg REAL,
  Prod_Id INTEGER,
  Prod_Rel_Id INTEGER,
  Qty REAL,
  Tax_Per1 REAL,
  Tax_Per2 REAL,
  Tax_Per3 REAL,
  Unit_Id INTEGER
);
CREATE TABLE Cust_ReceptVoucher_Dtls (
  ReciptId INTEGER PRIMARY KEY AUTOINCREMENT,
  Bank_Name TEXT COLLATE NOCASE,
  Branch_Name TEXT COLLATE NOCASE,
  Cheque_Date DATETIME,
  Cheque_No TEXT COLLATE NOCASE,
  Customer_ID INTEGER,
  Inv_No TEXT COLLATE NOCASE,
  LumpsumpID INTEGER,
  Payment_Type TEXT COLLATE NOCASE,
  Receipt_Amt REAL,
  Recpt_Date DATETIME,
  Recpt_No TEXT COLLATE NOCASE,
  Status_Cancel TEXT COLLATE NOCASE,
  TDSAmt REAL,
  UTR_No TEXT COLLATE NOCASE,
  CreatedBy INTEGER,
  CreationDate DATETIME,
  UpdatedBy INTEGER,
  UpdationDate DATETIME
);
CREATE TABLE Sup_ReceptVoucher_Dtls (
  ReciptId INTEGER PRIMARY KEY AUTOINCREMENT,
  Bank_Name TEXT COLLATE NOCASE,
  Bill_No TEXT COLLATE NOCASE,
  Branch_Name TEXT COLLATE NOCASE,
  Cheque_Date DATETIME,
  Cheque_No TEXT COLLATE NOCASE,
  LumpsumpID INTEGER,
  Payment_Type TEXT COLLATE NOCASE,
  Receipt_Amt REAL,
  Recpt_Date DATETIME,
  Recpt_No TEXT COLLATE NOCASE,
  Status_Cancel TEXT COLLATE NOCASE,
  Supplier_ID INTEGER,
  TDSAmt REAL,
  UTR_No TEXT COLLATE NOCASE,
  CreatedBy INTEGER,
  CreationDate DATETIME,
  UpdatedBy INTEGER,
  UpdationDate DATETIME
);
CREATE TABLE Cust_ExtraLumSum_tb (
  Customer_ID INTEGER,
  Extr_Amt REAL
);
CREATE TABLE Sup_ExtraLumSum_tb (
  Extr_Amt REAL,
  Supplier_ID INTEGER
);
-- First-start rows
INSERT INTO TotalCntNumber_tb (ID, TotalPendTime) VALUES (1, 0);
INSERT INTO CurrentSysDate (CurrSysDt) VALUES ('2026-04-01 00:00:00');
INSERT INTO Company_Details_tb (CompId, Company_Name, KindAttention, BusnLine, Company_Address, Comp_SecAddress, Owner_Telephone, Owner_Mobile, E_Mail, Web_site, Company_Images, Company_VatNo, Company_CSTNo, Company_LBTNo, Company_PANNo, Company_ServiceTxNo, Company_State, Company_GST_No, Condition1, Condition2, GodNm, InvType, GRNRequire, BarCode,
  PO_RptId, POHeader, PO_Terms, PO_SignDtls, PO_StationaryType, PO_Cmp_StrpYN, PO_YrPrefix, POCopy1, POCopy2, POCopy3,
  GRN_RptId, GRNHeader, GRN_Terms, GRN_SignDtls, GRN_StationaryType, GRN_Cmp_StrpYN, GRN_YrPrefix, GRNCopy1, GRNCopy2, GRNCopy3,
  Chl_RptId, ChlHeader, Chl_Terms, Chl_SignDtls, Chl_StationaryType, Chl_Cmp_StrpYN, Chl_YrPrefix, ChlCopy1, ChlCopy2, ChlCopy3,
  Inv_RptId, InvHeader, Inv_SignDtls, Inv_StationaryType, Inv_Cmp_StrpYN, Inv_YrPreFix, InvCopy1, InvCopy2, InvCopy3,
  Crd_RptId, CrdHeader, Crd_Terms, Crd_SignDtls, Crd_StationaryType, Crd_Cmp_StrpYN, Crd_YrPreFix, CrdCopy1, CrdCopy2, CrdCopy3,
  Dbt_RptId, DbtHeader, Dbt_Terms, Dbt_SignDtls, Dbt_StationaryType, Dbt_Cmp_StrpYN, Dbt_YrPreFix, DbtCopy1, DbtCopy2, DbtCopy3, UpdatedBy, UpdationDate)
  VALUES (1, 'Sample Traders', '', '', '', '', '', '', '', '', '', '', '', '', '', '', 'Maharashtra', '', '', '', '', 'Bill', 'True', 'DP',
  1, 'Purchase Order', '', 'Authorised Signatory', 'blank', 'False', 'False', 'Original', 'Duplicate', 'Triplicate',
  3, 'Goods Received Note', '', 'Authorised Signatory', 'blank', 'False', 'False', 'Original', 'Duplicate', 'Triplicate',
  2, 'Delivery Challan', '', 'Authorised Signatory', 'blank', 'False', 'False', 'Original', 'Duplicate', 'Triplicate',
  4, 'Tax Invoice', 'Authorised Signatory', 'blank', 'False', 'False', 'Original', 'Duplicate', 'Triplicate',
  5, 'Credit Note', '', 'Authorised Signatory', 'blank', 'False', 'False', 'Original', 'Duplicate', 'Triplicate',
  6, 'Debit Note', '', 'Authorised Signatory', 'blank', 'False', 'False', 'Original', 'Duplicate', 'Triplicate', 1, '2026-04-01 00:00:00');
INSERT INTO Comapany_General_Setting_tb (CompId, SaveAllow, EscapAllow, DelAllow, PrintFrmAllow, PrintListAllow, InvCopyDef, POCopyDef, QtCopyDef, ChlCopyDef, IsCopyDef, DirectCust, DirectChllan, InvoiceDef)
  VALUES (1, 'False', 'False', 'True', 'True', 'True', 'False', 'False', 'False', 'False', 'False', 'False', 'False', 'Tax');
INSERT INTO MasterPassword_tb VALUES ('del@321');
INSERT INTO User_List_tb (UserID, User_Name, User_Password, User_Status, User_Type, CreatedBy, CreationDate) VALUES (1, 'admin', 'admin', 'Active', 'Admin', 1, '2026-04-01 00:00:00');
INSERT INTO Working_dates VALUES ('2026/27', 'Disable', 1);
INSERT INTO PO_No_Setting (PO_Setting_Year, PO_IDSett, PO_StartId, PO_Prefix) VALUES ('2026/27', 'auto', 1, 'PO');
INSERT INTO GRN_No_Setting (GRN_Setting_Year, GRN_IDSett, GRN_StartId, GRN_Prefix) VALUES ('2026/27', 'auto', 1, 'GRN');
INSERT INTO Chl_No_Setting (Chl_Setting_Year, Chl_IDSett, Chl_StartId, Chl_Prefix) VALUES ('2026/27', 'auto', 1, 'CH');
INSERT INTO Inv_No_Setting (Inv_Setting_Year, Inv_IDSett, Inv_StartId, Inv_Prefix) VALUES ('2026/27', 'auto', 1, 'INV');
INSERT INTO CreditNote_No_Setting (Crd_Setting_Year, Crd_IDSett, Crd_StartId, Crd_Prefix) VALUES ('2026/27', 'auto', 1, 'CN');
INSERT INTO DebitNote_No_Setting (Dbt_Setting_Year, Dbt_IDSett, Dbt_StartId, Dbt_Prefix) VALUES ('2026/27', 'auto', 1, 'DN');
INSERT INTO Tax_Details_tb (Tax_Name, Tax_Value, CreatedBy, CreationDate) VALUES ('CGST', 9, 1, '2026-04-01 00:00:00');
INSERT INTO Tax_Details_tb (Tax_Name, Tax_Value, CreatedBy, CreationDate) VALUES ('SGST', 9, 1, '2026-04-01 00:00:00');
INSERT INTO Tax_Details_tb (Tax_Name, Tax_Value, CreatedBy, CreationDate) VALUES ('IGST', 18, 1, '2026-04-01 00:00:00');
INSERT INTO GST_StateDetails_tb (Tin_No, State_Name) VALUES
  ('01', 'Jammu and Kashmir'), ('02', 'Himachal Pradesh'), ('03', 'Punjab'), ('04', 'Chandigarh'), ('05', 'Uttarakhand'),
  ('06', 'Haryana'), ('07', 'Delhi'), ('08', 'Rajasthan'), ('09', 'Uttar Pradesh'), ('10', 'Bihar'),
  ('11', 'Sikkim'), ('12', 'Arunachal Pradesh'), ('13', 'Nagaland'), ('14', 'Manipur'), ('15', 'Mizoram'),
  ('16', 'Tripura'), ('17', 'Meghalaya'), ('18', 'Assam'), ('19', 'West Bengal'), ('20', 'Jharkhand'),
  ('21', 'Odisha'), ('22', 'Chhattisgarh'), ('23', 'Madhya Pradesh'), ('24', 'Gujarat'), ('25', 'Daman and Diu'),
  ('26', 'Dadra and Nagar Haveli and Daman and Diu'), ('27', 'Maharashtra'), ('28', 'Andhra Pradesh (Before Division)'), ('29', 'Karnataka'), ('30', 'Goa'),
  ('31', 'Lakshadweep'), ('32', 'Kerala'), ('33', 'Tamil Nadu'), ('34', 'Puducherry'), ('35', 'Andaman and Nicobar Islands'),
  ('36', 'Telangana'), ('37', 'Andhra Pradesh'), ('38', 'Ladakh');

-- sales: layout rows of the challan and invoice entry screens (fields, captions, widths, formulas) for the default report ids (challan 2, invoice 4)
-- sales: the invoice screen reads the same layout columns as the challan screen, under the Inv_/InvGrd_ prefixes
ALTER TABLE Inv_AlignCumFormulaSetting_tb ADD COLUMN Inv_Set_Id INTEGER;
ALTER TABLE Inv_AlignCumFormulaSetting_tb ADD COLUMN Inv_TextNm TEXT;
ALTER TABLE Inv_AlignCumFormulaSetting_tb ADD COLUMN Inv_TextWidth INTEGER;
ALTER TABLE Inv_AlignCumFormulaSetting_tb ADD COLUMN Inv_lblWidth INTEGER;
ALTER TABLE Inv_AlignCumFormulaSetting_tb ADD COLUMN Inv_CharWidth INTEGER;
ALTER TABLE Inv_AlignCumFormulaSetting_tb ADD COLUMN Inv_HiddenFormula TEXT;
ALTER TABLE Inv_AlignCumFormulaSetting_tb ADD COLUMN Inv_Visible TEXT;
ALTER TABLE Inv_AlignCumFormulaSetting_tb ADD COLUMN Inv_lblVisible TEXT;
ALTER TABLE Inv_AlignCumFormulaSetting_tb ADD COLUMN Inv_DataType TEXT;
ALTER TABLE Inv_AlignCumFormulaSetting_tb ADD COLUMN Inv_Compulsary TEXT;
ALTER TABLE InvGrd_AlignCumFormulaSetting_tb ADD COLUMN InvGrd_Set_Id INTEGER;
ALTER TABLE InvGrd_AlignCumFormulaSetting_tb ADD COLUMN InvGrd_TextNm TEXT;
ALTER TABLE InvGrd_AlignCumFormulaSetting_tb ADD COLUMN InvGrd_TextWidth INTEGER;
ALTER TABLE InvGrd_AlignCumFormulaSetting_tb ADD COLUMN InvGrd_lblWidth INTEGER;
ALTER TABLE InvGrd_AlignCumFormulaSetting_tb ADD COLUMN InvGrd_CharWidth INTEGER;
ALTER TABLE InvGrd_AlignCumFormulaSetting_tb ADD COLUMN InvGrd_HiddenFormula TEXT;
ALTER TABLE InvGrd_AlignCumFormulaSetting_tb ADD COLUMN InvGrd_Visible TEXT;
ALTER TABLE InvGrd_AlignCumFormulaSetting_tb ADD COLUMN InvGrd_lblVisible TEXT;
ALTER TABLE InvGrd_AlignCumFormulaSetting_tb ADD COLUMN InvGrd_DataType TEXT;
ALTER TABLE InvGrd_AlignCumFormulaSetting_tb ADD COLUMN InvGrd_Compulsary TEXT;
ALTER TABLE InvGrd_AlignCumFormulaSetting_tb ADD COLUMN InvGrd_ColNm TEXT;
INSERT INTO Challan_AlignCumFormulaSetting_tb (RepId,Challan_TextNm,Challan_ColumnNm,Challan_CustomizedText,Challan_TextWidth,Challan_lblWidth,Challan_CharWidth,Challan_HiddenFormula,Challan_Visible,Challan_lblVisible,Challan_DataType,Challan_Compulsary,Chal_ColNm) VALUES (2,'txtParti','Product','',160,0,100,'No Formula','True','False','','Yes','1');
INSERT INTO Challan_AlignCumFormulaSetting_tb (RepId,Challan_TextNm,Challan_ColumnNm,Challan_CustomizedText,Challan_TextWidth,Challan_lblWidth,Challan_CharWidth,Challan_HiddenFormula,Challan_Visible,Challan_lblVisible,Challan_DataType,Challan_Compulsary,Chal_ColNm) VALUES (2,'cmbSize','Size','',80,0,50,'No Formula','True','False','','No','22');
INSERT INTO Challan_AlignCumFormulaSetting_tb (RepId,Challan_TextNm,Challan_ColumnNm,Challan_CustomizedText,Challan_TextWidth,Challan_lblWidth,Challan_CharWidth,Challan_HiddenFormula,Challan_Visible,Challan_lblVisible,Challan_DataType,Challan_Compulsary,Chal_ColNm) VALUES (2,'txtProdCode','Item Code','',80,0,50,'No Formula','False','False','','No','25');
INSERT INTO Challan_AlignCumFormulaSetting_tb (RepId,Challan_TextNm,Challan_ColumnNm,Challan_CustomizedText,Challan_TextWidth,Challan_lblWidth,Challan_CharWidth,Challan_HiddenFormula,Challan_Visible,Challan_lblVisible,Challan_DataType,Challan_Compulsary,Chal_ColNm) VALUES (2,'txtSubHead','Description','',200,0,255,'No Formula','True','False','','No','2');
INSERT INTO Challan_AlignCumFormulaSetting_tb (RepId,Challan_TextNm,Challan_ColumnNm,Challan_CustomizedText,Challan_TextWidth,Challan_lblWidth,Challan_CharWidth,Challan_HiddenFormula,Challan_Visible,Challan_lblVisible,Challan_DataType,Challan_Compulsary,Chal_ColNm) VALUES (2,'txtQty','Qty','',60,0,10,'No Formula','True','False','Numeric','Yes','3');
INSERT INTO Challan_AlignCumFormulaSetting_tb (RepId,Challan_TextNm,Challan_ColumnNm,Challan_CustomizedText,Challan_TextWidth,Challan_lblWidth,Challan_CharWidth,Challan_HiddenFormula,Challan_Visible,Challan_lblVisible,Challan_DataType,Challan_Compulsary,Chal_ColNm) VALUES (2,'cmbUnit','Unit','',70,0,20,'No Formula','True','False','','No','4');
INSERT INTO Challan_AlignCumFormulaSetting_tb (RepId,Challan_TextNm,Challan_ColumnNm,Challan_CustomizedText,Challan_TextWidth,Challan_lblWidth,Challan_CharWidth,Challan_HiddenFormula,Challan_Visible,Challan_lblVisible,Challan_DataType,Challan_Compulsary,Chal_ColNm) VALUES (2,'txtPer','Per','',40,0,10,'No Formula','True','False','Numeric','No','5');
INSERT INTO Challan_AlignCumFormulaSetting_tb (RepId,Challan_TextNm,Challan_ColumnNm,Challan_CustomizedText,Challan_TextWidth,Challan_lblWidth,Challan_CharWidth,Challan_HiddenFormula,Challan_Visible,Challan_lblVisible,Challan_DataType,Challan_Compulsary,Chal_ColNm) VALUES (2,'txtRate','Rate','',80,0,15,'No Formula','True','False','Numeric','No','6');
INSERT INTO Challan_AlignCumFormulaSetting_tb (RepId,Challan_TextNm,Challan_ColumnNm,Challan_CustomizedText,Challan_TextWidth,Challan_lblWidth,Challan_CharWidth,Challan_HiddenFormula,Challan_Visible,Challan_lblVisible,Challan_DataType,Challan_Compulsary,Chal_ColNm) VALUES (2,'txtAssVal','Amount','',90,0,15,'txtAssVal=|txtQty|*|txtRate|','True','False','Numeric','No','7');
INSERT INTO Challan_AlignCumFormulaSetting_tb (RepId,Challan_TextNm,Challan_ColumnNm,Challan_CustomizedText,Challan_TextWidth,Challan_lblWidth,Challan_CharWidth,Challan_HiddenFormula,Challan_Visible,Challan_lblVisible,Challan_DataType,Challan_Compulsary,Chal_ColNm) VALUES (2,'txtWdth','Width','',50,0,10,'No Formula','False','False','','No','8');
INSERT INTO Challan_AlignCumFormulaSetting_tb (RepId,Challan_TextNm,Challan_ColumnNm,Challan_CustomizedText,Challan_TextWidth,Challan_lblWidth,Challan_CharWidth,Challan_HiddenFormula,Challan_Visible,Challan_lblVisible,Challan_DataType,Challan_Compulsary,Chal_ColNm) VALUES (2,'txtHgt','Height','',50,0,10,'No Formula','False','False','','No','9');
INSERT INTO Challan_AlignCumFormulaSetting_tb (RepId,Challan_TextNm,Challan_ColumnNm,Challan_CustomizedText,Challan_TextWidth,Challan_lblWidth,Challan_CharWidth,Challan_HiddenFormula,Challan_Visible,Challan_lblVisible,Challan_DataType,Challan_Compulsary,Chal_ColNm) VALUES (2,'txtDpth','Depth','',50,0,10,'No Formula','False','False','','No','10');
INSERT INTO Challan_AlignCumFormulaSetting_tb (RepId,Challan_TextNm,Challan_ColumnNm,Challan_CustomizedText,Challan_TextWidth,Challan_lblWidth,Challan_CharWidth,Challan_HiddenFormula,Challan_Visible,Challan_lblVisible,Challan_DataType,Challan_Compulsary,Chal_ColNm) VALUES (2,'txtLen','Length','',50,0,10,'No Formula','False','False','','No','11');
INSERT INTO Challan_AlignCumFormulaSetting_tb (RepId,Challan_TextNm,Challan_ColumnNm,Challan_CustomizedText,Challan_TextWidth,Challan_lblWidth,Challan_CharWidth,Challan_HiddenFormula,Challan_Visible,Challan_lblVisible,Challan_DataType,Challan_Compulsary,Chal_ColNm) VALUES (2,'txtCol1','Custom 1','',60,0,50,'No Formula','False','False','','No','12');
INSERT INTO Challan_AlignCumFormulaSetting_tb (RepId,Challan_TextNm,Challan_ColumnNm,Challan_CustomizedText,Challan_TextWidth,Challan_lblWidth,Challan_CharWidth,Challan_HiddenFormula,Challan_Visible,Challan_lblVisible,Challan_DataType,Challan_Compulsary,Chal_ColNm) VALUES (2,'txtCol2','Custom 2','',60,0,50,'No Formula','False','False','','No','13');
INSERT INTO Challan_AlignCumFormulaSetting_tb (RepId,Challan_TextNm,Challan_ColumnNm,Challan_CustomizedText,Challan_TextWidth,Challan_lblWidth,Challan_CharWidth,Challan_HiddenFormula,Challan_Visible,Challan_lblVisible,Challan_DataType,Challan_Compulsary,Chal_ColNm) VALUES (2,'txtCol3','Custom 3','',60,0,50,'No Formula','False','False','','No','14');
INSERT INTO Challan_AlignCumFormulaSetting_tb (RepId,Challan_TextNm,Challan_ColumnNm,Challan_CustomizedText,Challan_TextWidth,Challan_lblWidth,Challan_CharWidth,Challan_HiddenFormula,Challan_Visible,Challan_lblVisible,Challan_DataType,Challan_Compulsary,Chal_ColNm) VALUES (2,'txtCol4','Custom 4','',60,0,50,'No Formula','False','False','','No','15');
INSERT INTO Challan_AlignCumFormulaSetting_tb (RepId,Challan_TextNm,Challan_ColumnNm,Challan_CustomizedText,Challan_TextWidth,Challan_lblWidth,Challan_CharWidth,Challan_HiddenFormula,Challan_Visible,Challan_lblVisible,Challan_DataType,Challan_Compulsary,Chal_ColNm) VALUES (2,'txtCol5','Custom 5','',60,0,50,'No Formula','False','False','','No','16');
INSERT INTO Challan_AlignCumFormulaSetting_tb (RepId,Challan_TextNm,Challan_ColumnNm,Challan_CustomizedText,Challan_TextWidth,Challan_lblWidth,Challan_CharWidth,Challan_HiddenFormula,Challan_Visible,Challan_lblVisible,Challan_DataType,Challan_Compulsary,Chal_ColNm) VALUES (2,'txtCHNo','Challan No. :','',140,100,20,'No Formula','True','True','','Yes','');
INSERT INTO Challan_AlignCumFormulaSetting_tb (RepId,Challan_TextNm,Challan_ColumnNm,Challan_CustomizedText,Challan_TextWidth,Challan_lblWidth,Challan_CharWidth,Challan_HiddenFormula,Challan_Visible,Challan_lblVisible,Challan_DataType,Challan_Compulsary,Chal_ColNm) VALUES (2,'dtpChlDate','Dt. :','',85,35,10,'No Formula','True','True','','No','');
INSERT INTO Challan_AlignCumFormulaSetting_tb (RepId,Challan_TextNm,Challan_ColumnNm,Challan_CustomizedText,Challan_TextWidth,Challan_lblWidth,Challan_CharWidth,Challan_HiddenFormula,Challan_Visible,Challan_lblVisible,Challan_DataType,Challan_Compulsary,Chal_ColNm) VALUES (2,'txtOrdr','Order No. :','',140,100,50,'No Formula','True','True','','No','');
INSERT INTO Challan_AlignCumFormulaSetting_tb (RepId,Challan_TextNm,Challan_ColumnNm,Challan_CustomizedText,Challan_TextWidth,Challan_lblWidth,Challan_CharWidth,Challan_HiddenFormula,Challan_Visible,Challan_lblVisible,Challan_DataType,Challan_Compulsary,Chal_ColNm) VALUES (2,'dtpOrdrDt','Dt. :','',85,35,10,'No Formula','True','True','','No','');
INSERT INTO Challan_AlignCumFormulaSetting_tb (RepId,Challan_TextNm,Challan_ColumnNm,Challan_CustomizedText,Challan_TextWidth,Challan_lblWidth,Challan_CharWidth,Challan_HiddenFormula,Challan_Visible,Challan_lblVisible,Challan_DataType,Challan_Compulsary,Chal_ColNm) VALUES (2,'txtCustm','Custom 1 :','',140,100,50,'No Formula','False','False','','No','');
INSERT INTO Challan_AlignCumFormulaSetting_tb (RepId,Challan_TextNm,Challan_ColumnNm,Challan_CustomizedText,Challan_TextWidth,Challan_lblWidth,Challan_CharWidth,Challan_HiddenFormula,Challan_Visible,Challan_lblVisible,Challan_DataType,Challan_Compulsary,Chal_ColNm) VALUES (2,'txtCustm2','Custom 2 :','',140,100,50,'No Formula','False','False','','No','');
INSERT INTO Challan_AlignCumFormulaSetting_tb (RepId,Challan_TextNm,Challan_ColumnNm,Challan_CustomizedText,Challan_TextWidth,Challan_lblWidth,Challan_CharWidth,Challan_HiddenFormula,Challan_Visible,Challan_lblVisible,Challan_DataType,Challan_Compulsary,Chal_ColNm) VALUES (2,'txtCustm3','Custom 3 :','',140,100,50,'No Formula','False','False','','No','');
INSERT INTO Challan_AlignCumFormulaSetting_tb (RepId,Challan_TextNm,Challan_ColumnNm,Challan_CustomizedText,Challan_TextWidth,Challan_lblWidth,Challan_CharWidth,Challan_HiddenFormula,Challan_Visible,Challan_lblVisible,Challan_DataType,Challan_Compulsary,Chal_ColNm) VALUES (2,'txtCustm4','Custom 4 :','',140,100,50,'No Formula','False','False','','No','');
INSERT INTO InvGrd_AlignCumFormulaSetting_tb (InvGrd_Set_Id,RepId,InvGrd_TextNm,InvGrd_ColumnNm,InvGrd_CustomizedText,InvGrd_TextWidth,InvGrd_lblWidth,InvGrd_CharWidth,InvGrd_HiddenFormula,InvGrd_Visible,InvGrd_lblVisible,InvGrd_DataType,InvGrd_Compulsary,InvGrd_ColNm) VALUES (1,4,'txtParti','Product','',150,0,100,'No Formula','True','False','','Yes','1');
INSERT INTO InvGrd_AlignCumFormulaSetting_tb (InvGrd_Set_Id,RepId,InvGrd_TextNm,InvGrd_ColumnNm,InvGrd_CustomizedText,InvGrd_TextWidth,InvGrd_lblWidth,InvGrd_CharWidth,InvGrd_HiddenFormula,InvGrd_Visible,InvGrd_lblVisible,InvGrd_DataType,InvGrd_Compulsary,InvGrd_ColNm) VALUES (2,4,'cmbSize','Size','',70,0,50,'No Formula','True','False','','No','37');
INSERT INTO InvGrd_AlignCumFormulaSetting_tb (InvGrd_Set_Id,RepId,InvGrd_TextNm,InvGrd_ColumnNm,InvGrd_CustomizedText,InvGrd_TextWidth,InvGrd_lblWidth,InvGrd_CharWidth,InvGrd_HiddenFormula,InvGrd_Visible,InvGrd_lblVisible,InvGrd_DataType,InvGrd_Compulsary,InvGrd_ColNm) VALUES (3,4,'txtSubHead','Description','',180,0,255,'No Formula','True','False','','No','2');
INSERT INTO InvGrd_AlignCumFormulaSetting_tb (InvGrd_Set_Id,RepId,InvGrd_TextNm,InvGrd_ColumnNm,InvGrd_CustomizedText,InvGrd_TextWidth,InvGrd_lblWidth,InvGrd_CharWidth,InvGrd_HiddenFormula,InvGrd_Visible,InvGrd_lblVisible,InvGrd_DataType,InvGrd_Compulsary,InvGrd_ColNm) VALUES (4,4,'txtQty','Qty','',55,0,10,'No Formula','True','False','Numeric','Yes','3');
INSERT INTO InvGrd_AlignCumFormulaSetting_tb (InvGrd_Set_Id,RepId,InvGrd_TextNm,InvGrd_ColumnNm,InvGrd_CustomizedText,InvGrd_TextWidth,InvGrd_lblWidth,InvGrd_CharWidth,InvGrd_HiddenFormula,InvGrd_Visible,InvGrd_lblVisible,InvGrd_DataType,InvGrd_Compulsary,InvGrd_ColNm) VALUES (5,4,'cmbUnit','Unit','',65,0,20,'No Formula','True','False','','No','4');
INSERT INTO InvGrd_AlignCumFormulaSetting_tb (InvGrd_Set_Id,RepId,InvGrd_TextNm,InvGrd_ColumnNm,InvGrd_CustomizedText,InvGrd_TextWidth,InvGrd_lblWidth,InvGrd_CharWidth,InvGrd_HiddenFormula,InvGrd_Visible,InvGrd_lblVisible,InvGrd_DataType,InvGrd_Compulsary,InvGrd_ColNm) VALUES (6,4,'txtPer','Per','',40,0,10,'No Formula','True','False','Numeric','No','5');
INSERT INTO InvGrd_AlignCumFormulaSetting_tb (InvGrd_Set_Id,RepId,InvGrd_TextNm,InvGrd_ColumnNm,InvGrd_CustomizedText,InvGrd_TextWidth,InvGrd_lblWidth,InvGrd_CharWidth,InvGrd_HiddenFormula,InvGrd_Visible,InvGrd_lblVisible,InvGrd_DataType,InvGrd_Compulsary,InvGrd_ColNm) VALUES (7,4,'txtRate','Rate','',75,0,15,'No Formula','True','False','Numeric','No','6');
INSERT INTO InvGrd_AlignCumFormulaSetting_tb (InvGrd_Set_Id,RepId,InvGrd_TextNm,InvGrd_ColumnNm,InvGrd_CustomizedText,InvGrd_TextWidth,InvGrd_lblWidth,InvGrd_CharWidth,InvGrd_HiddenFormula,InvGrd_Visible,InvGrd_lblVisible,InvGrd_DataType,InvGrd_Compulsary,InvGrd_ColNm) VALUES (8,4,'txtDisPer','Dis. %','',45,0,6,'No Formula','True','False','Numeric','No','7');
INSERT INTO InvGrd_AlignCumFormulaSetting_tb (InvGrd_Set_Id,RepId,InvGrd_TextNm,InvGrd_ColumnNm,InvGrd_CustomizedText,InvGrd_TextWidth,InvGrd_lblWidth,InvGrd_CharWidth,InvGrd_HiddenFormula,InvGrd_Visible,InvGrd_lblVisible,InvGrd_DataType,InvGrd_Compulsary,InvGrd_ColNm) VALUES (9,4,'txtDisAmt','Dis. Amt','',65,0,15,'txtDisAmt=|txtQty|*|txtRate|*|txtDisPer|/|~100|','True','False','Numeric','No','8');
INSERT INTO InvGrd_AlignCumFormulaSetting_tb (InvGrd_Set_Id,RepId,InvGrd_TextNm,InvGrd_ColumnNm,InvGrd_CustomizedText,InvGrd_TextWidth,InvGrd_lblWidth,InvGrd_CharWidth,InvGrd_HiddenFormula,InvGrd_Visible,InvGrd_lblVisible,InvGrd_DataType,InvGrd_Compulsary,InvGrd_ColNm) VALUES (10,4,'txtPkg','P & F','',55,0,15,'No Formula','True','False','Numeric','No','9');
INSERT INTO InvGrd_AlignCumFormulaSetting_tb (InvGrd_Set_Id,RepId,InvGrd_TextNm,InvGrd_ColumnNm,InvGrd_CustomizedText,InvGrd_TextWidth,InvGrd_lblWidth,InvGrd_CharWidth,InvGrd_HiddenFormula,InvGrd_Visible,InvGrd_lblVisible,InvGrd_DataType,InvGrd_Compulsary,InvGrd_ColNm) VALUES (11,4,'txtAssVal','Taxable','',85,0,15,'txtAssVal=|txtQty|*|txtRate|-|txtDisAmt|+|txtPkg|','True','False','Numeric','No','10');
INSERT INTO InvGrd_AlignCumFormulaSetting_tb (InvGrd_Set_Id,RepId,InvGrd_TextNm,InvGrd_ColumnNm,InvGrd_CustomizedText,InvGrd_TextWidth,InvGrd_lblWidth,InvGrd_CharWidth,InvGrd_HiddenFormula,InvGrd_Visible,InvGrd_lblVisible,InvGrd_DataType,InvGrd_Compulsary,InvGrd_ColNm) VALUES (12,4,'txtTaxNM1','Tax 1','',55,0,20,'No Formula','True','False','','No','11');
INSERT INTO InvGrd_AlignCumFormulaSetting_tb (InvGrd_Set_Id,RepId,InvGrd_TextNm,InvGrd_ColumnNm,InvGrd_CustomizedText,InvGrd_TextWidth,InvGrd_lblWidth,InvGrd_CharWidth,InvGrd_HiddenFormula,InvGrd_Visible,InvGrd_lblVisible,InvGrd_DataType,InvGrd_Compulsary,InvGrd_ColNm) VALUES (13,4,'txtTaxPer1','%','',45,0,6,'No Formula','True','False','Numeric','No','12');
INSERT INTO InvGrd_AlignCumFormulaSetting_tb (InvGrd_Set_Id,RepId,InvGrd_TextNm,InvGrd_ColumnNm,InvGrd_CustomizedText,InvGrd_TextWidth,InvGrd_lblWidth,InvGrd_CharWidth,InvGrd_HiddenFormula,InvGrd_Visible,InvGrd_lblVisible,InvGrd_DataType,InvGrd_Compulsary,InvGrd_ColNm) VALUES (14,4,'txtTaxAmt1','Tax 1 Amt','',70,0,15,'txtTaxAmt1=|txtAssVal|*|txtTaxPer1|/|~100|','True','False','Numeric','No','13');
INSERT INTO InvGrd_AlignCumFormulaSetting_tb (InvGrd_Set_Id,RepId,InvGrd_TextNm,InvGrd_ColumnNm,InvGrd_CustomizedText,InvGrd_TextWidth,InvGrd_lblWidth,InvGrd_CharWidth,InvGrd_HiddenFormula,InvGrd_Visible,InvGrd_lblVisible,InvGrd_DataType,InvGrd_Compulsary,InvGrd_ColNm) VALUES (15,4,'txtTaxNM2','Tax 2','',55,0,20,'No Formula','True','False','','No','17');
INSERT INTO InvGrd_AlignCumFormulaSetting_tb (InvGrd_Set_Id,RepId,InvGrd_TextNm,InvGrd_ColumnNm,InvGrd_CustomizedText,InvGrd_TextWidth,InvGrd_lblWidth,InvGrd_CharWidth,InvGrd_HiddenFormula,InvGrd_Visible,InvGrd_lblVisible,InvGrd_DataType,InvGrd_Compulsary,InvGrd_ColNm) VALUES (16,4,'txtTaxPer2','%','',45,0,6,'No Formula','True','False','Numeric','No','18');
INSERT INTO InvGrd_AlignCumFormulaSetting_tb (InvGrd_Set_Id,RepId,InvGrd_TextNm,InvGrd_ColumnNm,InvGrd_CustomizedText,InvGrd_TextWidth,InvGrd_lblWidth,InvGrd_CharWidth,InvGrd_HiddenFormula,InvGrd_Visible,InvGrd_lblVisible,InvGrd_DataType,InvGrd_Compulsary,InvGrd_ColNm) VALUES (17,4,'txtTaxAmt2','Tax 2 Amt','',70,0,15,'txtTaxAmt2=|txtAssVal|*|txtTaxPer2|/|~100|','True','False','Numeric','No','19');
INSERT INTO InvGrd_AlignCumFormulaSetting_tb (InvGrd_Set_Id,RepId,InvGrd_TextNm,InvGrd_ColumnNm,InvGrd_CustomizedText,InvGrd_TextWidth,InvGrd_lblWidth,InvGrd_CharWidth,InvGrd_HiddenFormula,InvGrd_Visible,InvGrd_lblVisible,InvGrd_DataType,InvGrd_Compulsary,InvGrd_ColNm) VALUES (18,4,'txtTaxNM3','Tax 3','',55,0,20,'No Formula','True','False','','No','14');
INSERT INTO InvGrd_AlignCumFormulaSetting_tb (InvGrd_Set_Id,RepId,InvGrd_TextNm,InvGrd_ColumnNm,InvGrd_CustomizedText,InvGrd_TextWidth,InvGrd_lblWidth,InvGrd_CharWidth,InvGrd_HiddenFormula,InvGrd_Visible,InvGrd_lblVisible,InvGrd_DataType,InvGrd_Compulsary,InvGrd_ColNm) VALUES (19,4,'txtTaxPer3','%','',45,0,6,'No Formula','True','False','Numeric','No','15');
INSERT INTO InvGrd_AlignCumFormulaSetting_tb (InvGrd_Set_Id,RepId,InvGrd_TextNm,InvGrd_ColumnNm,InvGrd_CustomizedText,InvGrd_TextWidth,InvGrd_lblWidth,InvGrd_CharWidth,InvGrd_HiddenFormula,InvGrd_Visible,InvGrd_lblVisible,InvGrd_DataType,InvGrd_Compulsary,InvGrd_ColNm) VALUES (20,4,'txtTaxAmt3','Tax 3 Amt','',70,0,15,'txtTaxAmt3=|txtAssVal|*|txtTaxPer3|/|~100|','True','False','Numeric','No','16');
INSERT INTO InvGrd_AlignCumFormulaSetting_tb (InvGrd_Set_Id,RepId,InvGrd_TextNm,InvGrd_ColumnNm,InvGrd_CustomizedText,InvGrd_TextWidth,InvGrd_lblWidth,InvGrd_CharWidth,InvGrd_HiddenFormula,InvGrd_Visible,InvGrd_lblVisible,InvGrd_DataType,InvGrd_Compulsary,InvGrd_ColNm) VALUES (21,4,'txtOth','Other','',70,0,50,'No Formula','False','False','','No','20');
INSERT INTO InvGrd_AlignCumFormulaSetting_tb (InvGrd_Set_Id,RepId,InvGrd_TextNm,InvGrd_ColumnNm,InvGrd_CustomizedText,InvGrd_TextWidth,InvGrd_lblWidth,InvGrd_CharWidth,InvGrd_HiddenFormula,InvGrd_Visible,InvGrd_lblVisible,InvGrd_DataType,InvGrd_Compulsary,InvGrd_ColNm) VALUES (22,4,'txtOthAmt','Other Amt','',65,0,15,'No Formula','True','False','Numeric','No','21');
INSERT INTO InvGrd_AlignCumFormulaSetting_tb (InvGrd_Set_Id,RepId,InvGrd_TextNm,InvGrd_ColumnNm,InvGrd_CustomizedText,InvGrd_TextWidth,InvGrd_lblWidth,InvGrd_CharWidth,InvGrd_HiddenFormula,InvGrd_Visible,InvGrd_lblVisible,InvGrd_DataType,InvGrd_Compulsary,InvGrd_ColNm) VALUES (23,4,'txtGrdTot','Amount','',90,0,15,'txtGrdTot=|txtAssVal|+|txtTaxAmt1|+|txtTaxAmt2|+|txtTaxAmt3|+|txtOthAmt|','True','False','Numeric','No','22');
INSERT INTO Inv_AlignCumFormulaSetting_tb (Inv_Set_Id,RepId,Inv_TextNm,Inv_ColumnNm,Inv_CustomizedText,Inv_TextWidth,Inv_lblWidth,Inv_CharWidth,Inv_HiddenFormula,Inv_Visible,Inv_lblVisible,Inv_DataType,Inv_Compulsary) VALUES (1,4,'txtInvTotAmt','Total :','',100,95,15,'No Formula','True','True','Numeric','No');
INSERT INTO Inv_AlignCumFormulaSetting_tb (Inv_Set_Id,RepId,Inv_TextNm,Inv_ColumnNm,Inv_CustomizedText,Inv_TextWidth,Inv_lblWidth,Inv_CharWidth,Inv_HiddenFormula,Inv_Visible,Inv_lblVisible,Inv_DataType,Inv_Compulsary) VALUES (2,4,'txtInvDisPer','Discount % :','',100,95,15,'No Formula','True','True','Numeric','No');
INSERT INTO Inv_AlignCumFormulaSetting_tb (Inv_Set_Id,RepId,Inv_TextNm,Inv_ColumnNm,Inv_CustomizedText,Inv_TextWidth,Inv_lblWidth,Inv_CharWidth,Inv_HiddenFormula,Inv_Visible,Inv_lblVisible,Inv_DataType,Inv_Compulsary) VALUES (3,4,'txtIInvDisAmt','Discount :','',100,95,15,'txtIInvDisAmt=|txtInvTotAmt|*|txtInvDisPer|/|~100|','True','True','Numeric','No');
INSERT INTO Inv_AlignCumFormulaSetting_tb (Inv_Set_Id,RepId,Inv_TextNm,Inv_ColumnNm,Inv_CustomizedText,Inv_TextWidth,Inv_lblWidth,Inv_CharWidth,Inv_HiddenFormula,Inv_Visible,Inv_lblVisible,Inv_DataType,Inv_Compulsary) VALUES (4,4,'txtInvPkg','P & F :','',100,95,15,'No Formula','True','True','Numeric','No');
INSERT INTO Inv_AlignCumFormulaSetting_tb (Inv_Set_Id,RepId,Inv_TextNm,Inv_ColumnNm,Inv_CustomizedText,Inv_TextWidth,Inv_lblWidth,Inv_CharWidth,Inv_HiddenFormula,Inv_Visible,Inv_lblVisible,Inv_DataType,Inv_Compulsary) VALUES (5,4,'txtSub','Sub Total :','',100,95,15,'txtSub=|txtInvTotAmt|-|txtIInvDisAmt|+|txtInvPkg|','True','True','Numeric','No');
INSERT INTO Inv_AlignCumFormulaSetting_tb (Inv_Set_Id,RepId,Inv_TextNm,Inv_ColumnNm,Inv_CustomizedText,Inv_TextWidth,Inv_lblWidth,Inv_CharWidth,Inv_HiddenFormula,Inv_Visible,Inv_lblVisible,Inv_DataType,Inv_Compulsary) VALUES (6,4,'txtInvTaxNm1','Tax 1 :','',100,95,15,'No Formula','True','True','','No');
INSERT INTO Inv_AlignCumFormulaSetting_tb (Inv_Set_Id,RepId,Inv_TextNm,Inv_ColumnNm,Inv_CustomizedText,Inv_TextWidth,Inv_lblWidth,Inv_CharWidth,Inv_HiddenFormula,Inv_Visible,Inv_lblVisible,Inv_DataType,Inv_Compulsary) VALUES (7,4,'txtInvTaxPer1','Tax 1 % :','',100,95,15,'No Formula','True','True','Numeric','No');
INSERT INTO Inv_AlignCumFormulaSetting_tb (Inv_Set_Id,RepId,Inv_TextNm,Inv_ColumnNm,Inv_CustomizedText,Inv_TextWidth,Inv_lblWidth,Inv_CharWidth,Inv_HiddenFormula,Inv_Visible,Inv_lblVisible,Inv_DataType,Inv_Compulsary) VALUES (8,4,'txtInvTaxAmt1','Tax 1 Amt :','',100,95,15,'txtInvTaxAmt1=|txtSub|*|txtInvTaxPer1|/|~100|','True','True','Numeric','No');
INSERT INTO Inv_AlignCumFormulaSetting_tb (Inv_Set_Id,RepId,Inv_TextNm,Inv_ColumnNm,Inv_CustomizedText,Inv_TextWidth,Inv_lblWidth,Inv_CharWidth,Inv_HiddenFormula,Inv_Visible,Inv_lblVisible,Inv_DataType,Inv_Compulsary) VALUES (9,4,'txtInvTaxNM2','Tax 2 :','',100,95,15,'No Formula','True','True','','No');
INSERT INTO Inv_AlignCumFormulaSetting_tb (Inv_Set_Id,RepId,Inv_TextNm,Inv_ColumnNm,Inv_CustomizedText,Inv_TextWidth,Inv_lblWidth,Inv_CharWidth,Inv_HiddenFormula,Inv_Visible,Inv_lblVisible,Inv_DataType,Inv_Compulsary) VALUES (10,4,'txtInvTaxPer2','Tax 2 % :','',100,95,15,'No Formula','True','True','Numeric','No');
INSERT INTO Inv_AlignCumFormulaSetting_tb (Inv_Set_Id,RepId,Inv_TextNm,Inv_ColumnNm,Inv_CustomizedText,Inv_TextWidth,Inv_lblWidth,Inv_CharWidth,Inv_HiddenFormula,Inv_Visible,Inv_lblVisible,Inv_DataType,Inv_Compulsary) VALUES (11,4,'txtInvTaxAmt2','Tax 2 Amt :','',100,95,15,'txtInvTaxAmt2=|txtSub|*|txtInvTaxPer2|/|~100|','True','True','Numeric','No');
INSERT INTO Inv_AlignCumFormulaSetting_tb (Inv_Set_Id,RepId,Inv_TextNm,Inv_ColumnNm,Inv_CustomizedText,Inv_TextWidth,Inv_lblWidth,Inv_CharWidth,Inv_HiddenFormula,Inv_Visible,Inv_lblVisible,Inv_DataType,Inv_Compulsary) VALUES (12,4,'txtInvTaxNM3','Tax 3 :','',100,95,15,'No Formula','True','True','','No');
INSERT INTO Inv_AlignCumFormulaSetting_tb (Inv_Set_Id,RepId,Inv_TextNm,Inv_ColumnNm,Inv_CustomizedText,Inv_TextWidth,Inv_lblWidth,Inv_CharWidth,Inv_HiddenFormula,Inv_Visible,Inv_lblVisible,Inv_DataType,Inv_Compulsary) VALUES (13,4,'txtInvTaxPer3','Tax 3 % :','',100,95,15,'No Formula','True','True','Numeric','No');
INSERT INTO Inv_AlignCumFormulaSetting_tb (Inv_Set_Id,RepId,Inv_TextNm,Inv_ColumnNm,Inv_CustomizedText,Inv_TextWidth,Inv_lblWidth,Inv_CharWidth,Inv_HiddenFormula,Inv_Visible,Inv_lblVisible,Inv_DataType,Inv_Compulsary) VALUES (14,4,'txtInvTaxAmt3','Tax 3 Amt :','',100,95,15,'txtInvTaxAmt3=|txtSub|*|txtInvTaxPer3|/|~100|','True','True','Numeric','No');
INSERT INTO Inv_AlignCumFormulaSetting_tb (Inv_Set_Id,RepId,Inv_TextNm,Inv_ColumnNm,Inv_CustomizedText,Inv_TextWidth,Inv_lblWidth,Inv_CharWidth,Inv_HiddenFormula,Inv_Visible,Inv_lblVisible,Inv_DataType,Inv_Compulsary) VALUES (15,4,'txtInvOth','Other :','',100,95,15,'No Formula','True','True','','No');
INSERT INTO Inv_AlignCumFormulaSetting_tb (Inv_Set_Id,RepId,Inv_TextNm,Inv_ColumnNm,Inv_CustomizedText,Inv_TextWidth,Inv_lblWidth,Inv_CharWidth,Inv_HiddenFormula,Inv_Visible,Inv_lblVisible,Inv_DataType,Inv_Compulsary) VALUES (16,4,'txtInvOthAmt','Other Amt :','',100,95,15,'No Formula','True','True','Numeric','No');
INSERT INTO Inv_AlignCumFormulaSetting_tb (Inv_Set_Id,RepId,Inv_TextNm,Inv_ColumnNm,Inv_CustomizedText,Inv_TextWidth,Inv_lblWidth,Inv_CharWidth,Inv_HiddenFormula,Inv_Visible,Inv_lblVisible,Inv_DataType,Inv_Compulsary) VALUES (17,4,'txtInvGrdTot','Grand Total :','',100,95,15,'txtInvGrdTot=|txtSub|+|txtInvTaxAmt1|+|txtInvTaxAmt2|+|txtInvTaxAmt3|+|txtInvOthAmt|','True','True','Numeric','No');
INSERT INTO Inv_AlignCumFormulaSetting_tb (Inv_Set_Id,RepId,Inv_TextNm,Inv_ColumnNm,Inv_CustomizedText,Inv_TextWidth,Inv_lblWidth,Inv_CharWidth,Inv_HiddenFormula,Inv_Visible,Inv_lblVisible,Inv_DataType,Inv_Compulsary) VALUES (18,4,'txtAdvance','Advance :','',100,95,15,'No Formula','True','True','Numeric','No');
INSERT INTO Inv_AlignCumFormulaSetting_tb (Inv_Set_Id,RepId,Inv_TextNm,Inv_ColumnNm,Inv_CustomizedText,Inv_TextWidth,Inv_lblWidth,Inv_CharWidth,Inv_HiddenFormula,Inv_Visible,Inv_lblVisible,Inv_DataType,Inv_Compulsary) VALUES (19,4,'txtBalance','Balance :','',100,95,15,'No Formula','True','True','Numeric','No');
INSERT INTO Inv_AlignCumFormulaSetting_tb (Inv_Set_Id,RepId,Inv_TextNm,Inv_ColumnNm,Inv_CustomizedText,Inv_TextWidth,Inv_lblWidth,Inv_CharWidth,Inv_HiddenFormula,Inv_Visible,Inv_lblVisible,Inv_DataType,Inv_Compulsary) VALUES (20,4,'txtRndof','Round Off :','',100,95,15,'No Formula','True','True','Numeric','No');
INSERT INTO Inv_AlignCumFormulaSetting_tb (Inv_Set_Id,RepId,Inv_TextNm,Inv_ColumnNm,Inv_CustomizedText,Inv_TextWidth,Inv_lblWidth,Inv_CharWidth,Inv_HiddenFormula,Inv_Visible,Inv_lblVisible,Inv_DataType,Inv_Compulsary) VALUES (21,4,'txtInv','Invoice No. :','',140,100,50,'No Formula','True','True','','Yes');
INSERT INTO Inv_AlignCumFormulaSetting_tb (Inv_Set_Id,RepId,Inv_TextNm,Inv_ColumnNm,Inv_CustomizedText,Inv_TextWidth,Inv_lblWidth,Inv_CharWidth,Inv_HiddenFormula,Inv_Visible,Inv_lblVisible,Inv_DataType,Inv_Compulsary) VALUES (22,4,'dtpDateDt','Dt. :','',85,35,50,'No Formula','True','True','','No');
INSERT INTO Inv_AlignCumFormulaSetting_tb (Inv_Set_Id,RepId,Inv_TextNm,Inv_ColumnNm,Inv_CustomizedText,Inv_TextWidth,Inv_lblWidth,Inv_CharWidth,Inv_HiddenFormula,Inv_Visible,Inv_lblVisible,Inv_DataType,Inv_Compulsary) VALUES (23,4,'cmbChallanNo','Challan No. :','',140,100,50,'No Formula','True','True','','No');
INSERT INTO Inv_AlignCumFormulaSetting_tb (Inv_Set_Id,RepId,Inv_TextNm,Inv_ColumnNm,Inv_CustomizedText,Inv_TextWidth,Inv_lblWidth,Inv_CharWidth,Inv_HiddenFormula,Inv_Visible,Inv_lblVisible,Inv_DataType,Inv_Compulsary) VALUES (24,4,'dtpChalnDt','Dt. :','',85,35,50,'No Formula','True','True','','No');
INSERT INTO Inv_AlignCumFormulaSetting_tb (Inv_Set_Id,RepId,Inv_TextNm,Inv_ColumnNm,Inv_CustomizedText,Inv_TextWidth,Inv_lblWidth,Inv_CharWidth,Inv_HiddenFormula,Inv_Visible,Inv_lblVisible,Inv_DataType,Inv_Compulsary) VALUES (25,4,'txtOrdr','Order No. :','',140,100,50,'No Formula','True','True','','No');
INSERT INTO Inv_AlignCumFormulaSetting_tb (Inv_Set_Id,RepId,Inv_TextNm,Inv_ColumnNm,Inv_CustomizedText,Inv_TextWidth,Inv_lblWidth,Inv_CharWidth,Inv_HiddenFormula,Inv_Visible,Inv_lblVisible,Inv_DataType,Inv_Compulsary) VALUES (26,4,'dtpOrdrDt','Dt. :','',85,35,50,'No Formula','True','True','','No');
INSERT INTO Inv_AlignCumFormulaSetting_tb (Inv_Set_Id,RepId,Inv_TextNm,Inv_ColumnNm,Inv_CustomizedText,Inv_TextWidth,Inv_lblWidth,Inv_CharWidth,Inv_HiddenFormula,Inv_Visible,Inv_lblVisible,Inv_DataType,Inv_Compulsary) VALUES (27,4,'cmbDelType','Dispatch Thr. :','',140,100,50,'No Formula','True','True','','No');
INSERT INTO Inv_AlignCumFormulaSetting_tb (Inv_Set_Id,RepId,Inv_TextNm,Inv_ColumnNm,Inv_CustomizedText,Inv_TextWidth,Inv_lblWidth,Inv_CharWidth,Inv_HiddenFormula,Inv_Visible,Inv_lblVisible,Inv_DataType,Inv_Compulsary) VALUES (28,4,'txtLRNo','L.R. No. :','',140,100,50,'No Formula','True','True','','No');
INSERT INTO Inv_AlignCumFormulaSetting_tb (Inv_Set_Id,RepId,Inv_TextNm,Inv_ColumnNm,Inv_CustomizedText,Inv_TextWidth,Inv_lblWidth,Inv_CharWidth,Inv_HiddenFormula,Inv_Visible,Inv_lblVisible,Inv_DataType,Inv_Compulsary) VALUES (29,4,'dtpLRDt','Dt. :','',85,35,50,'No Formula','True','True','','No');
INSERT INTO Inv_AlignCumFormulaSetting_tb (Inv_Set_Id,RepId,Inv_TextNm,Inv_ColumnNm,Inv_CustomizedText,Inv_TextWidth,Inv_lblWidth,Inv_CharWidth,Inv_HiddenFormula,Inv_Visible,Inv_lblVisible,Inv_DataType,Inv_Compulsary) VALUES (30,4,'txtCustm','Custom 1 :','',140,100,50,'No Formula','False','False','','No');
INSERT INTO Inv_AlignCumFormulaSetting_tb (Inv_Set_Id,RepId,Inv_TextNm,Inv_ColumnNm,Inv_CustomizedText,Inv_TextWidth,Inv_lblWidth,Inv_CharWidth,Inv_HiddenFormula,Inv_Visible,Inv_lblVisible,Inv_DataType,Inv_Compulsary) VALUES (31,4,'txtCustm2','Custom 2 :','',140,100,50,'No Formula','False','False','','No');
INSERT INTO Inv_AlignCumFormulaSetting_tb (Inv_Set_Id,RepId,Inv_TextNm,Inv_ColumnNm,Inv_CustomizedText,Inv_TextWidth,Inv_lblWidth,Inv_CharWidth,Inv_HiddenFormula,Inv_Visible,Inv_lblVisible,Inv_DataType,Inv_Compulsary) VALUES (32,4,'txtCustm3','Custom 3 :','',140,100,50,'No Formula','False','False','','No');
INSERT INTO Inv_AlignCumFormulaSetting_tb (Inv_Set_Id,RepId,Inv_TextNm,Inv_ColumnNm,Inv_CustomizedText,Inv_TextWidth,Inv_lblWidth,Inv_CharWidth,Inv_HiddenFormula,Inv_Visible,Inv_lblVisible,Inv_DataType,Inv_Compulsary) VALUES (33,4,'txtCustm4','Custom 4 :','',140,100,50,'No Formula','False','False','','No');

-- reports: one print template a Crystal_Name that the print forms accept (Report_Details; RepID 1, 2, 4, 5
-- and 6 are the ones Company_Details_tb names for PO, challan, invoice, credit and debit note), and the
-- line formulas of each template (Report_Concat_Details_tb: Label1 the product, Label3 the quantity).
INSERT INTO Report_Details (RepID, Crystal_Name, Align_Format, LeftMargin, RightMargin, TopMargin, BottomMargin, img1, img2, img3, img4, Cmp_StripImg) VALUES (1, 'crystlPurGSTDown', 'single', 0.25, 0.25, 0.25, 0.25, '', '', '', '', '');
INSERT INTO Report_Details (RepID, Crystal_Name, Align_Format, LeftMargin, RightMargin, TopMargin, BottomMargin, img1, img2, img3, img4, Cmp_StripImg) VALUES (2, 'cryChallanSingleLLBIAmt', 'single', 0.25, 0.25, 0.25, 0.25, '', '', '', '', '');
INSERT INTO Report_Details (RepID, Crystal_Name, Align_Format, LeftMargin, RightMargin, TopMargin, BottomMargin, img1, img2, img3, img4, Cmp_StripImg) VALUES (4, 'crystlInvoiceGSTDown', 'single', 0.25, 0.25, 0.25, 0.25, '', '', '', '', '');
INSERT INTO Report_Details (RepID, Crystal_Name, Align_Format, LeftMargin, RightMargin, TopMargin, BottomMargin, img1, img2, img3, img4, Cmp_StripImg) VALUES (5, 'crystlCRDInvoiceGSTDown', 'single', 0.25, 0.25, 0.25, 0.25, '', '', '', '', '');
INSERT INTO Report_Details (RepID, Crystal_Name, Align_Format, LeftMargin, RightMargin, TopMargin, BottomMargin, img1, img2, img3, img4, Cmp_StripImg) VALUES (6, 'crystlDBInvoiceGSTDown', 'single', 0.25, 0.25, 0.25, 0.25, '', '', '', '', '');
INSERT INTO Report_Details (RepID, Crystal_Name, Align_Format, LeftMargin, RightMargin, TopMargin, BottomMargin, img1, img2, img3, img4, Cmp_StripImg) VALUES (7, 'crystlPurGSTHardware', 'single', 0.25, 0.25, 0.25, 0.25, '', '', '', '', '');
INSERT INTO Report_Details (RepID, Crystal_Name, Align_Format, LeftMargin, RightMargin, TopMargin, BottomMargin, img1, img2, img3, img4, Cmp_StripImg) VALUES (8, 'crystlPurGSTformat_Tally', 'single', 0.25, 0.25, 0.25, 0.25, '', '', '', '', '');
INSERT INTO Report_Details (RepID, Crystal_Name, Align_Format, LeftMargin, RightMargin, TopMargin, BottomMargin, img1, img2, img3, img4, Cmp_StripImg) VALUES (9, 'crystlPurGSTFormat', 'single', 0.25, 0.25, 0.25, 0.25, '', '', '', '', '');
INSERT INTO Report_Details (RepID, Crystal_Name, Align_Format, LeftMargin, RightMargin, TopMargin, BottomMargin, img1, img2, img3, img4, Cmp_StripImg) VALUES (10, 'cryChallanDualLLBI', 'dual', 0.25, 0.25, 0.25, 0.25, '', '', '', '', '');
INSERT INTO Report_Details (RepID, Crystal_Name, Align_Format, LeftMargin, RightMargin, TopMargin, BottomMargin, img1, img2, img3, img4, Cmp_StripImg) VALUES (11, 'cryChallanDualLLBIAmt', 'dual', 0.25, 0.25, 0.25, 0.25, '', '', '', '', '');
INSERT INTO Report_Details (RepID, Crystal_Name, Align_Format, LeftMargin, RightMargin, TopMargin, BottomMargin, img1, img2, img3, img4, Cmp_StripImg) VALUES (12, 'cryChallanSingleLLBI', 'single', 0.25, 0.25, 0.25, 0.25, '', '', '', '', '');
INSERT INTO Report_Details (RepID, Crystal_Name, Align_Format, LeftMargin, RightMargin, TopMargin, BottomMargin, img1, img2, img3, img4, Cmp_StripImg) VALUES (13, 'crystlInvGSTHardware', 'single', 0.25, 0.25, 0.25, 0.25, '', '', '', '', '');
INSERT INTO Report_Details (RepID, Crystal_Name, Align_Format, LeftMargin, RightMargin, TopMargin, BottomMargin, img1, img2, img3, img4, Cmp_StripImg) VALUES (14, 'crystlIGSTformat_Tally', 'single', 0.25, 0.25, 0.25, 0.25, '', '', '', '', '');
INSERT INTO Report_Details (RepID, Crystal_Name, Align_Format, LeftMargin, RightMargin, TopMargin, BottomMargin, img1, img2, img3, img4, Cmp_StripImg) VALUES (15, 'crystlGSTformat', 'single', 0.25, 0.25, 0.25, 0.25, '', '', '', '', '');
INSERT INTO Report_Details (RepID, Crystal_Name, Align_Format, LeftMargin, RightMargin, TopMargin, BottomMargin, img1, img2, img3, img4, Cmp_StripImg) VALUES (16, 'crystlCRDInvGSTHardware', 'single', 0.25, 0.25, 0.25, 0.25, '', '', '', '', '');
INSERT INTO Report_Details (RepID, Crystal_Name, Align_Format, LeftMargin, RightMargin, TopMargin, BottomMargin, img1, img2, img3, img4, Cmp_StripImg) VALUES (17, 'crystlCRDIGSTformat_Tally', 'single', 0.25, 0.25, 0.25, 0.25, '', '', '', '', '');
INSERT INTO Report_Details (RepID, Crystal_Name, Align_Format, LeftMargin, RightMargin, TopMargin, BottomMargin, img1, img2, img3, img4, Cmp_StripImg) VALUES (18, 'crystCRDlGSTformat', 'single', 0.25, 0.25, 0.25, 0.25, '', '', '', '', '');
INSERT INTO Report_Details (RepID, Crystal_Name, Align_Format, LeftMargin, RightMargin, TopMargin, BottomMargin, img1, img2, img3, img4, Cmp_StripImg) VALUES (19, 'crystlDBInvGSTHardware', 'single', 0.25, 0.25, 0.25, 0.25, '', '', '', '', '');
INSERT INTO Report_Details (RepID, Crystal_Name, Align_Format, LeftMargin, RightMargin, TopMargin, BottomMargin, img1, img2, img3, img4, Cmp_StripImg) VALUES (20, 'crystlDBIGSTformat_Tally', 'single', 0.25, 0.25, 0.25, 0.25, '', '', '', '', '');
INSERT INTO Report_Details (RepID, Crystal_Name, Align_Format, LeftMargin, RightMargin, TopMargin, BottomMargin, img1, img2, img3, img4, Cmp_StripImg) VALUES (21, 'crystDBlGSTformat', 'single', 0.25, 0.25, 0.25, 0.25, '', '', '', '', '');
INSERT INTO Report_Concat_Details_tb (RepID, Align_FieldObjNm, ApplyFormat, Align_Formula) VALUES (1, 'Label1', 'No', 'Label|1=Product_Name|');
INSERT INTO Report_Concat_Details_tb (RepID, Align_FieldObjNm, ApplyFormat, Align_Formula) VALUES (1, 'Label3', 'No', 'Label|3=Qty|');
INSERT INTO Report_Concat_Details_tb (RepID, Align_FieldObjNm, ApplyFormat, Align_Formula) VALUES (2, 'Label1', 'No', 'Label|1=Product_Name|');
INSERT INTO Report_Concat_Details_tb (RepID, Align_FieldObjNm, ApplyFormat, Align_Formula) VALUES (2, 'Label3', 'No', 'Label|3=Qty|');
INSERT INTO Report_Concat_Details_tb (RepID, Align_FieldObjNm, ApplyFormat, Align_Formula) VALUES (4, 'Label1', 'No', 'Label|1=Product_Name|');
INSERT INTO Report_Concat_Details_tb (RepID, Align_FieldObjNm, ApplyFormat, Align_Formula) VALUES (4, 'Label3', 'No', 'Label|3=Qty|');
INSERT INTO Report_Concat_Details_tb (RepID, Align_FieldObjNm, ApplyFormat, Align_Formula) VALUES (5, 'Label1', 'No', 'Label|1=Product_Name|');
INSERT INTO Report_Concat_Details_tb (RepID, Align_FieldObjNm, ApplyFormat, Align_Formula) VALUES (5, 'Label3', 'No', 'Label|3=Qty|');
INSERT INTO Report_Concat_Details_tb (RepID, Align_FieldObjNm, ApplyFormat, Align_Formula) VALUES (6, 'Label1', 'No', 'Label|1=Product_Name|');
INSERT INTO Report_Concat_Details_tb (RepID, Align_FieldObjNm, ApplyFormat, Align_Formula) VALUES (6, 'Label3', 'No', 'Label|3=Qty|');
INSERT INTO Report_Concat_Details_tb (RepID, Align_FieldObjNm, ApplyFormat, Align_Formula) VALUES (7, 'Label1', 'No', 'Label|1=Product_Name|');
INSERT INTO Report_Concat_Details_tb (RepID, Align_FieldObjNm, ApplyFormat, Align_Formula) VALUES (7, 'Label3', 'No', 'Label|3=Qty|');
INSERT INTO Report_Concat_Details_tb (RepID, Align_FieldObjNm, ApplyFormat, Align_Formula) VALUES (8, 'Label1', 'No', 'Label|1=Product_Name|');
INSERT INTO Report_Concat_Details_tb (RepID, Align_FieldObjNm, ApplyFormat, Align_Formula) VALUES (8, 'Label3', 'No', 'Label|3=Qty|');
INSERT INTO Report_Concat_Details_tb (RepID, Align_FieldObjNm, ApplyFormat, Align_Formula) VALUES (9, 'Label1', 'No', 'Label|1=Product_Name|');
INSERT INTO Report_Concat_Details_tb (RepID, Align_FieldObjNm, ApplyFormat, Align_Formula) VALUES (9, 'Label3', 'No', 'Label|3=Qty|');
INSERT INTO Report_Concat_Details_tb (RepID, Align_FieldObjNm, ApplyFormat, Align_Formula) VALUES (10, 'Label1', 'No', 'Label|1=Product_Name|');
INSERT INTO Report_Concat_Details_tb (RepID, Align_FieldObjNm, ApplyFormat, Align_Formula) VALUES (10, 'Label3', 'No', 'Label|3=Qty|');
INSERT INTO Report_Concat_Details_tb (RepID, Align_FieldObjNm, ApplyFormat, Align_Formula) VALUES (11, 'Label1', 'No', 'Label|1=Product_Name|');
INSERT INTO Report_Concat_Details_tb (RepID, Align_FieldObjNm, ApplyFormat, Align_Formula) VALUES (11, 'Label3', 'No', 'Label|3=Qty|');
INSERT INTO Report_Concat_Details_tb (RepID, Align_FieldObjNm, ApplyFormat, Align_Formula) VALUES (12, 'Label1', 'No', 'Label|1=Product_Name|');
INSERT INTO Report_Concat_Details_tb (RepID, Align_FieldObjNm, ApplyFormat, Align_Formula) VALUES (12, 'Label3', 'No', 'Label|3=Qty|');
INSERT INTO Report_Concat_Details_tb (RepID, Align_FieldObjNm, ApplyFormat, Align_Formula) VALUES (13, 'Label1', 'No', 'Label|1=Product_Name|');
INSERT INTO Report_Concat_Details_tb (RepID, Align_FieldObjNm, ApplyFormat, Align_Formula) VALUES (13, 'Label3', 'No', 'Label|3=Qty|');
INSERT INTO Report_Concat_Details_tb (RepID, Align_FieldObjNm, ApplyFormat, Align_Formula) VALUES (14, 'Label1', 'No', 'Label|1=Product_Name|');
INSERT INTO Report_Concat_Details_tb (RepID, Align_FieldObjNm, ApplyFormat, Align_Formula) VALUES (14, 'Label3', 'No', 'Label|3=Qty|');
INSERT INTO Report_Concat_Details_tb (RepID, Align_FieldObjNm, ApplyFormat, Align_Formula) VALUES (15, 'Label1', 'No', 'Label|1=Product_Name|');
INSERT INTO Report_Concat_Details_tb (RepID, Align_FieldObjNm, ApplyFormat, Align_Formula) VALUES (15, 'Label3', 'No', 'Label|3=Qty|');
INSERT INTO Report_Concat_Details_tb (RepID, Align_FieldObjNm, ApplyFormat, Align_Formula) VALUES (16, 'Label1', 'No', 'Label|1=Product_Name|');
INSERT INTO Report_Concat_Details_tb (RepID, Align_FieldObjNm, ApplyFormat, Align_Formula) VALUES (16, 'Label3', 'No', 'Label|3=Qty|');
INSERT INTO Report_Concat_Details_tb (RepID, Align_FieldObjNm, ApplyFormat, Align_Formula) VALUES (17, 'Label1', 'No', 'Label|1=Product_Name|');
INSERT INTO Report_Concat_Details_tb (RepID, Align_FieldObjNm, ApplyFormat, Align_Formula) VALUES (17, 'Label3', 'No', 'Label|3=Qty|');
INSERT INTO Report_Concat_Details_tb (RepID, Align_FieldObjNm, ApplyFormat, Align_Formula) VALUES (18, 'Label1', 'No', 'Label|1=Product_Name|');
INSERT INTO Report_Concat_Details_tb (RepID, Align_FieldObjNm, ApplyFormat, Align_Formula) VALUES (18, 'Label3', 'No', 'Label|3=Qty|');
INSERT INTO Report_Concat_Details_tb (RepID, Align_FieldObjNm, ApplyFormat, Align_Formula) VALUES (19, 'Label1', 'No', 'Label|1=Product_Name|');
INSERT INTO Report_Concat_Details_tb (RepID, Align_FieldObjNm, ApplyFormat, Align_Formula) VALUES (19, 'Label3', 'No', 'Label|3=Qty|');
INSERT INTO Report_Concat_Details_tb (RepID, Align_FieldObjNm, ApplyFormat, Align_Formula) VALUES (20, 'Label1', 'No', 'Label|1=Product_Name|');
INSERT INTO Report_Concat_Details_tb (RepID, Align_FieldObjNm, ApplyFormat, Align_Formula) VALUES (20, 'Label3', 'No', 'Label|3=Qty|');
INSERT INTO Report_Concat_Details_tb (RepID, Align_FieldObjNm, ApplyFormat, Align_Formula) VALUES (21, 'Label1', 'No', 'Label|1=Product_Name|');
INSERT INTO Report_Concat_Details_tb (RepID, Align_FieldObjNm, ApplyFormat, Align_Formula) VALUES (21, 'Label3', 'No', 'Label|3=Qty|');
-- notes: layout rows of the credit and debit note entry screens (fields, captions, widths, formulas) for the default report ids (credit 5, debit 6), with the layout columns those screens read
-- notes: the credit and debit note headers keep their report id, the lines the columns the entry screens save and reload
ALTER TABLE Crd_AlignCumFormulaSetting_tb ADD COLUMN Crd_Set_Id INTEGER;
ALTER TABLE Crd_AlignCumFormulaSetting_tb ADD COLUMN Crd_TextNm TEXT;
ALTER TABLE Crd_AlignCumFormulaSetting_tb ADD COLUMN Crd_TextWidth INTEGER;
ALTER TABLE Crd_AlignCumFormulaSetting_tb ADD COLUMN Crd_lblWidth INTEGER;
ALTER TABLE Crd_AlignCumFormulaSetting_tb ADD COLUMN Crd_CharWidth INTEGER;
ALTER TABLE Crd_AlignCumFormulaSetting_tb ADD COLUMN Crd_HiddenFormula TEXT;
ALTER TABLE Crd_AlignCumFormulaSetting_tb ADD COLUMN Crd_Visible TEXT;
ALTER TABLE Crd_AlignCumFormulaSetting_tb ADD COLUMN Crd_lblVisible TEXT;
ALTER TABLE Crd_AlignCumFormulaSetting_tb ADD COLUMN Crd_DataType TEXT;
ALTER TABLE Crd_AlignCumFormulaSetting_tb ADD COLUMN Crd_Compulsary TEXT;
ALTER TABLE CrdGrd_AlignCumFormulaSetting_tb ADD COLUMN CrdGrd_Set_Id INTEGER;
ALTER TABLE CrdGrd_AlignCumFormulaSetting_tb ADD COLUMN CrdGrd_TextNm TEXT;
ALTER TABLE CrdGrd_AlignCumFormulaSetting_tb ADD COLUMN CrdGrd_TextWidth INTEGER;
ALTER TABLE CrdGrd_AlignCumFormulaSetting_tb ADD COLUMN CrdGrd_lblWidth INTEGER;
ALTER TABLE CrdGrd_AlignCumFormulaSetting_tb ADD COLUMN CrdGrd_CharWidth INTEGER;
ALTER TABLE CrdGrd_AlignCumFormulaSetting_tb ADD COLUMN CrdGrd_HiddenFormula TEXT;
ALTER TABLE CrdGrd_AlignCumFormulaSetting_tb ADD COLUMN CrdGrd_Visible TEXT;
ALTER TABLE CrdGrd_AlignCumFormulaSetting_tb ADD COLUMN CrdGrd_lblVisible TEXT;
ALTER TABLE CrdGrd_AlignCumFormulaSetting_tb ADD COLUMN CrdGrd_DataType TEXT;
ALTER TABLE CrdGrd_AlignCumFormulaSetting_tb ADD COLUMN CrdGrd_Compulsary TEXT;
ALTER TABLE CrdGrd_AlignCumFormulaSetting_tb ADD COLUMN CrdGrd_ColNm TEXT;
ALTER TABLE Dbt_AlignCumFormulaSetting_tb ADD COLUMN Dbt_Set_Id INTEGER;
ALTER TABLE Dbt_AlignCumFormulaSetting_tb ADD COLUMN Dbt_TextNm TEXT;
ALTER TABLE Dbt_AlignCumFormulaSetting_tb ADD COLUMN Dbt_TextWidth INTEGER;
ALTER TABLE Dbt_AlignCumFormulaSetting_tb ADD COLUMN Dbt_lblWidth INTEGER;
ALTER TABLE Dbt_AlignCumFormulaSetting_tb ADD COLUMN Dbt_CharWidth INTEGER;
ALTER TABLE Dbt_AlignCumFormulaSetting_tb ADD COLUMN Dbt_HiddenFormula TEXT;
ALTER TABLE Dbt_AlignCumFormulaSetting_tb ADD COLUMN Dbt_Visible TEXT;
ALTER TABLE Dbt_AlignCumFormulaSetting_tb ADD COLUMN Dbt_lblVisible TEXT;
ALTER TABLE Dbt_AlignCumFormulaSetting_tb ADD COLUMN Dbt_DataType TEXT;
ALTER TABLE Dbt_AlignCumFormulaSetting_tb ADD COLUMN Dbt_Compulsary TEXT;
ALTER TABLE DbtGrd_AlignCumFormulaSetting_tb ADD COLUMN DbtGrd_Set_Id INTEGER;
ALTER TABLE DbtGrd_AlignCumFormulaSetting_tb ADD COLUMN DbtGrd_TextNm TEXT;
ALTER TABLE DbtGrd_AlignCumFormulaSetting_tb ADD COLUMN DbtGrd_TextWidth INTEGER;
ALTER TABLE DbtGrd_AlignCumFormulaSetting_tb ADD COLUMN DbtGrd_lblWidth INTEGER;
ALTER TABLE DbtGrd_AlignCumFormulaSetting_tb ADD COLUMN DbtGrd_CharWidth INTEGER;
ALTER TABLE DbtGrd_AlignCumFormulaSetting_tb ADD COLUMN DbtGrd_HiddenFormula TEXT;
ALTER TABLE DbtGrd_AlignCumFormulaSetting_tb ADD COLUMN DbtGrd_Visible TEXT;
ALTER TABLE DbtGrd_AlignCumFormulaSetting_tb ADD COLUMN DbtGrd_lblVisible TEXT;
ALTER TABLE DbtGrd_AlignCumFormulaSetting_tb ADD COLUMN DbtGrd_DataType TEXT;
ALTER TABLE DbtGrd_AlignCumFormulaSetting_tb ADD COLUMN DbtGrd_Compulsary TEXT;
ALTER TABLE DbtGrd_AlignCumFormulaSetting_tb ADD COLUMN DbtGrd_ColNm TEXT;
ALTER TABLE CreditNote_Details_tb ADD COLUMN RepId INTEGER;
ALTER TABLE CreditNote_Oth_Details ADD COLUMN Per REAL;
ALTER TABLE CreditNote_Oth_Details ADD COLUMN Rate REAL;
ALTER TABLE CreditNote_Oth_Details ADD COLUMN Dis_Per REAL;
ALTER TABLE CreditNote_Oth_Details ADD COLUMN Other_ChrNm TEXT COLLATE NOCASE;
ALTER TABLE CreditNote_Oth_Details ADD COLUMN Other_Amt REAL;
ALTER TABLE CreditNote_Oth_Details ADD COLUMN Item_Code TEXT COLLATE NOCASE;
ALTER TABLE DebitNote_Details_tb ADD COLUMN RepId INTEGER;
ALTER TABLE DebitNote_Details_tb ADD COLUMN Dbt_Note TEXT COLLATE NOCASE;
ALTER TABLE DebitNote_Oth_Details ADD COLUMN Per REAL;
ALTER TABLE DebitNote_Oth_Details ADD COLUMN Rate REAL;
ALTER TABLE DebitNote_Oth_Details ADD COLUMN Dis_Per REAL;
ALTER TABLE DebitNote_Oth_Details ADD COLUMN Ass_Value REAL;
ALTER TABLE DebitNote_Oth_Details ADD COLUMN Tax_Name1 TEXT COLLATE NOCASE;
ALTER TABLE DebitNote_Oth_Details ADD COLUMN Tax_Amt1 REAL;
ALTER TABLE DebitNote_Oth_Details ADD COLUMN Tax_Name2 TEXT COLLATE NOCASE;
ALTER TABLE DebitNote_Oth_Details ADD COLUMN Tax_Amt2 REAL;
ALTER TABLE DebitNote_Oth_Details ADD COLUMN Tax_Name3 TEXT COLLATE NOCASE;
ALTER TABLE DebitNote_Oth_Details ADD COLUMN Tax_Amt3 REAL;
ALTER TABLE DebitNote_Oth_Details ADD COLUMN Other_ChrNm TEXT COLLATE NOCASE;
ALTER TABLE DebitNote_Oth_Details ADD COLUMN Other_Amt REAL;
ALTER TABLE DebitNote_Oth_Details ADD COLUMN Dbt_Amt REAL;
ALTER TABLE DebitNote_Oth_Details ADD COLUMN Item_Code TEXT COLLATE NOCASE;
INSERT INTO CrdGrd_AlignCumFormulaSetting_tb (CrdGrd_Set_Id,RepId,CrdGrd_TextNm,CrdGrd_ColumnNm,CrdGrd_CustomizedText,CrdGrd_TextWidth,CrdGrd_lblWidth,CrdGrd_CharWidth,CrdGrd_HiddenFormula,CrdGrd_Visible,CrdGrd_lblVisible,CrdGrd_DataType,CrdGrd_Compulsary,CrdGrd_ColNm) VALUES (1,5,'txtParti','Product','',150,0,100,'No Formula','True','False','','Yes','1');
INSERT INTO CrdGrd_AlignCumFormulaSetting_tb (CrdGrd_Set_Id,RepId,CrdGrd_TextNm,CrdGrd_ColumnNm,CrdGrd_CustomizedText,CrdGrd_TextWidth,CrdGrd_lblWidth,CrdGrd_CharWidth,CrdGrd_HiddenFormula,CrdGrd_Visible,CrdGrd_lblVisible,CrdGrd_DataType,CrdGrd_Compulsary,CrdGrd_ColNm) VALUES (2,5,'cmbSize','Size','',70,0,50,'No Formula','True','False','','No','37');
INSERT INTO CrdGrd_AlignCumFormulaSetting_tb (CrdGrd_Set_Id,RepId,CrdGrd_TextNm,CrdGrd_ColumnNm,CrdGrd_CustomizedText,CrdGrd_TextWidth,CrdGrd_lblWidth,CrdGrd_CharWidth,CrdGrd_HiddenFormula,CrdGrd_Visible,CrdGrd_lblVisible,CrdGrd_DataType,CrdGrd_Compulsary,CrdGrd_ColNm) VALUES (3,5,'txtSubHead','Description','',180,0,255,'No Formula','True','False','','No','2');
INSERT INTO CrdGrd_AlignCumFormulaSetting_tb (CrdGrd_Set_Id,RepId,CrdGrd_TextNm,CrdGrd_ColumnNm,CrdGrd_CustomizedText,CrdGrd_TextWidth,CrdGrd_lblWidth,CrdGrd_CharWidth,CrdGrd_HiddenFormula,CrdGrd_Visible,CrdGrd_lblVisible,CrdGrd_DataType,CrdGrd_Compulsary,CrdGrd_ColNm) VALUES (4,5,'txtQty','Qty','',55,0,10,'No Formula','True','False','Numeric','Yes','3');
INSERT INTO CrdGrd_AlignCumFormulaSetting_tb (CrdGrd_Set_Id,RepId,CrdGrd_TextNm,CrdGrd_ColumnNm,CrdGrd_CustomizedText,CrdGrd_TextWidth,CrdGrd_lblWidth,CrdGrd_CharWidth,CrdGrd_HiddenFormula,CrdGrd_Visible,CrdGrd_lblVisible,CrdGrd_DataType,CrdGrd_Compulsary,CrdGrd_ColNm) VALUES (5,5,'cmbUnit','Unit','',65,0,20,'No Formula','True','False','','No','4');
INSERT INTO CrdGrd_AlignCumFormulaSetting_tb (CrdGrd_Set_Id,RepId,CrdGrd_TextNm,CrdGrd_ColumnNm,CrdGrd_CustomizedText,CrdGrd_TextWidth,CrdGrd_lblWidth,CrdGrd_CharWidth,CrdGrd_HiddenFormula,CrdGrd_Visible,CrdGrd_lblVisible,CrdGrd_DataType,CrdGrd_Compulsary,CrdGrd_ColNm) VALUES (6,5,'txtPer','Per','',40,0,10,'No Formula','True','False','Numeric','No','5');
INSERT INTO CrdGrd_AlignCumFormulaSetting_tb (CrdGrd_Set_Id,RepId,CrdGrd_TextNm,CrdGrd_ColumnNm,CrdGrd_CustomizedText,CrdGrd_TextWidth,CrdGrd_lblWidth,CrdGrd_CharWidth,CrdGrd_HiddenFormula,CrdGrd_Visible,CrdGrd_lblVisible,CrdGrd_DataType,CrdGrd_Compulsary,CrdGrd_ColNm) VALUES (7,5,'txtRate','Rate','',75,0,15,'No Formula','True','False','Numeric','No','6');
INSERT INTO CrdGrd_AlignCumFormulaSetting_tb (CrdGrd_Set_Id,RepId,CrdGrd_TextNm,CrdGrd_ColumnNm,CrdGrd_CustomizedText,CrdGrd_TextWidth,CrdGrd_lblWidth,CrdGrd_CharWidth,CrdGrd_HiddenFormula,CrdGrd_Visible,CrdGrd_lblVisible,CrdGrd_DataType,CrdGrd_Compulsary,CrdGrd_ColNm) VALUES (8,5,'txtDisPer','Dis. %','',45,0,6,'No Formula','True','False','Numeric','No','7');
INSERT INTO CrdGrd_AlignCumFormulaSetting_tb (CrdGrd_Set_Id,RepId,CrdGrd_TextNm,CrdGrd_ColumnNm,CrdGrd_CustomizedText,CrdGrd_TextWidth,CrdGrd_lblWidth,CrdGrd_CharWidth,CrdGrd_HiddenFormula,CrdGrd_Visible,CrdGrd_lblVisible,CrdGrd_DataType,CrdGrd_Compulsary,CrdGrd_ColNm) VALUES (9,5,'txtDisAmt','Dis. Amt','',65,0,15,'txtDisAmt=|txtQty|*|txtRate|*|txtDisPer|/|~100|','True','False','Numeric','No','8');
INSERT INTO CrdGrd_AlignCumFormulaSetting_tb (CrdGrd_Set_Id,RepId,CrdGrd_TextNm,CrdGrd_ColumnNm,CrdGrd_CustomizedText,CrdGrd_TextWidth,CrdGrd_lblWidth,CrdGrd_CharWidth,CrdGrd_HiddenFormula,CrdGrd_Visible,CrdGrd_lblVisible,CrdGrd_DataType,CrdGrd_Compulsary,CrdGrd_ColNm) VALUES (10,5,'txtPkg','P & F','',55,0,15,'No Formula','True','False','Numeric','No','9');
INSERT INTO CrdGrd_AlignCumFormulaSetting_tb (CrdGrd_Set_Id,RepId,CrdGrd_TextNm,CrdGrd_ColumnNm,CrdGrd_CustomizedText,CrdGrd_TextWidth,CrdGrd_lblWidth,CrdGrd_CharWidth,CrdGrd_HiddenFormula,CrdGrd_Visible,CrdGrd_lblVisible,CrdGrd_DataType,CrdGrd_Compulsary,CrdGrd_ColNm) VALUES (11,5,'txtAssVal','Taxable','',85,0,15,'txtAssVal=|txtQty|*|txtRate|-|txtDisAmt|+|txtPkg|','True','False','Numeric','No','10');
INSERT INTO CrdGrd_AlignCumFormulaSetting_tb (CrdGrd_Set_Id,RepId,CrdGrd_TextNm,CrdGrd_ColumnNm,CrdGrd_CustomizedText,CrdGrd_TextWidth,CrdGrd_lblWidth,CrdGrd_CharWidth,CrdGrd_HiddenFormula,CrdGrd_Visible,CrdGrd_lblVisible,CrdGrd_DataType,CrdGrd_Compulsary,CrdGrd_ColNm) VALUES (12,5,'txtTaxNM1','Tax 1','',55,0,20,'No Formula','True','False','','No','11');
INSERT INTO CrdGrd_AlignCumFormulaSetting_tb (CrdGrd_Set_Id,RepId,CrdGrd_TextNm,CrdGrd_ColumnNm,CrdGrd_CustomizedText,CrdGrd_TextWidth,CrdGrd_lblWidth,CrdGrd_CharWidth,CrdGrd_HiddenFormula,CrdGrd_Visible,CrdGrd_lblVisible,CrdGrd_DataType,CrdGrd_Compulsary,CrdGrd_ColNm) VALUES (13,5,'txtTaxPer1','%','',45,0,6,'No Formula','True','False','Numeric','No','12');
INSERT INTO CrdGrd_AlignCumFormulaSetting_tb (CrdGrd_Set_Id,RepId,CrdGrd_TextNm,CrdGrd_ColumnNm,CrdGrd_CustomizedText,CrdGrd_TextWidth,CrdGrd_lblWidth,CrdGrd_CharWidth,CrdGrd_HiddenFormula,CrdGrd_Visible,CrdGrd_lblVisible,CrdGrd_DataType,CrdGrd_Compulsary,CrdGrd_ColNm) VALUES (14,5,'txtTaxAmt1','Tax 1 Amt','',70,0,15,'txtTaxAmt1=|txtAssVal|*|txtTaxPer1|/|~100|','True','False','Numeric','No','13');
INSERT INTO CrdGrd_AlignCumFormulaSetting_tb (CrdGrd_Set_Id,RepId,CrdGrd_TextNm,CrdGrd_ColumnNm,CrdGrd_CustomizedText,CrdGrd_TextWidth,CrdGrd_lblWidth,CrdGrd_CharWidth,CrdGrd_HiddenFormula,CrdGrd_Visible,CrdGrd_lblVisible,CrdGrd_DataType,CrdGrd_Compulsary,CrdGrd_ColNm) VALUES (15,5,'txtTaxNM2','Tax 2','',55,0,20,'No Formula','True','False','','No','17');
INSERT INTO CrdGrd_AlignCumFormulaSetting_tb (CrdGrd_Set_Id,RepId,CrdGrd_TextNm,CrdGrd_ColumnNm,CrdGrd_CustomizedText,CrdGrd_TextWidth,CrdGrd_lblWidth,CrdGrd_CharWidth,CrdGrd_HiddenFormula,CrdGrd_Visible,CrdGrd_lblVisible,CrdGrd_DataType,CrdGrd_Compulsary,CrdGrd_ColNm) VALUES (16,5,'txtTaxPer2','%','',45,0,6,'No Formula','True','False','Numeric','No','18');
INSERT INTO CrdGrd_AlignCumFormulaSetting_tb (CrdGrd_Set_Id,RepId,CrdGrd_TextNm,CrdGrd_ColumnNm,CrdGrd_CustomizedText,CrdGrd_TextWidth,CrdGrd_lblWidth,CrdGrd_CharWidth,CrdGrd_HiddenFormula,CrdGrd_Visible,CrdGrd_lblVisible,CrdGrd_DataType,CrdGrd_Compulsary,CrdGrd_ColNm) VALUES (17,5,'txtTaxAmt2','Tax 2 Amt','',70,0,15,'txtTaxAmt2=|txtAssVal|*|txtTaxPer2|/|~100|','True','False','Numeric','No','19');
INSERT INTO CrdGrd_AlignCumFormulaSetting_tb (CrdGrd_Set_Id,RepId,CrdGrd_TextNm,CrdGrd_ColumnNm,CrdGrd_CustomizedText,CrdGrd_TextWidth,CrdGrd_lblWidth,CrdGrd_CharWidth,CrdGrd_HiddenFormula,CrdGrd_Visible,CrdGrd_lblVisible,CrdGrd_DataType,CrdGrd_Compulsary,CrdGrd_ColNm) VALUES (18,5,'txtTaxNM3','Tax 3','',55,0,20,'No Formula','True','False','','No','14');
INSERT INTO CrdGrd_AlignCumFormulaSetting_tb (CrdGrd_Set_Id,RepId,CrdGrd_TextNm,CrdGrd_ColumnNm,CrdGrd_CustomizedText,CrdGrd_TextWidth,CrdGrd_lblWidth,CrdGrd_CharWidth,CrdGrd_HiddenFormula,CrdGrd_Visible,CrdGrd_lblVisible,CrdGrd_DataType,CrdGrd_Compulsary,CrdGrd_ColNm) VALUES (19,5,'txtTaxPer3','%','',45,0,6,'No Formula','True','False','Numeric','No','15');
INSERT INTO CrdGrd_AlignCumFormulaSetting_tb (CrdGrd_Set_Id,RepId,CrdGrd_TextNm,CrdGrd_ColumnNm,CrdGrd_CustomizedText,CrdGrd_TextWidth,CrdGrd_lblWidth,CrdGrd_CharWidth,CrdGrd_HiddenFormula,CrdGrd_Visible,CrdGrd_lblVisible,CrdGrd_DataType,CrdGrd_Compulsary,CrdGrd_ColNm) VALUES (20,5,'txtTaxAmt3','Tax 3 Amt','',70,0,15,'txtTaxAmt3=|txtAssVal|*|txtTaxPer3|/|~100|','True','False','Numeric','No','16');
INSERT INTO CrdGrd_AlignCumFormulaSetting_tb (CrdGrd_Set_Id,RepId,CrdGrd_TextNm,CrdGrd_ColumnNm,CrdGrd_CustomizedText,CrdGrd_TextWidth,CrdGrd_lblWidth,CrdGrd_CharWidth,CrdGrd_HiddenFormula,CrdGrd_Visible,CrdGrd_lblVisible,CrdGrd_DataType,CrdGrd_Compulsary,CrdGrd_ColNm) VALUES (21,5,'txtOth','Other','',70,0,50,'No Formula','False','False','','No','20');
INSERT INTO CrdGrd_AlignCumFormulaSetting_tb (CrdGrd_Set_Id,RepId,CrdGrd_TextNm,CrdGrd_ColumnNm,CrdGrd_CustomizedText,CrdGrd_TextWidth,CrdGrd_lblWidth,CrdGrd_CharWidth,CrdGrd_HiddenFormula,CrdGrd_Visible,CrdGrd_lblVisible,CrdGrd_DataType,CrdGrd_Compulsary,CrdGrd_ColNm) VALUES (22,5,'txtOthAmt','Other Amt','',65,0,15,'No Formula','True','False','Numeric','No','21');
INSERT INTO CrdGrd_AlignCumFormulaSetting_tb (CrdGrd_Set_Id,RepId,CrdGrd_TextNm,CrdGrd_ColumnNm,CrdGrd_CustomizedText,CrdGrd_TextWidth,CrdGrd_lblWidth,CrdGrd_CharWidth,CrdGrd_HiddenFormula,CrdGrd_Visible,CrdGrd_lblVisible,CrdGrd_DataType,CrdGrd_Compulsary,CrdGrd_ColNm) VALUES (23,5,'txtGrdTot','Amount','',90,0,15,'txtGrdTot=|txtAssVal|+|txtTaxAmt1|+|txtTaxAmt2|+|txtTaxAmt3|+|txtOthAmt|','True','False','Numeric','No','22');
INSERT INTO Crd_AlignCumFormulaSetting_tb (Crd_Set_Id,RepId,Crd_TextNm,Crd_ColumnNm,Crd_CustomizedText,Crd_TextWidth,Crd_lblWidth,Crd_CharWidth,Crd_HiddenFormula,Crd_Visible,Crd_lblVisible,Crd_DataType,Crd_Compulsary) VALUES (1,5,'txtInvTotAmt','Total :','',100,95,15,'No Formula','True','True','Numeric','No');
INSERT INTO Crd_AlignCumFormulaSetting_tb (Crd_Set_Id,RepId,Crd_TextNm,Crd_ColumnNm,Crd_CustomizedText,Crd_TextWidth,Crd_lblWidth,Crd_CharWidth,Crd_HiddenFormula,Crd_Visible,Crd_lblVisible,Crd_DataType,Crd_Compulsary) VALUES (2,5,'txtInvDisPer','Discount % :','',100,95,15,'No Formula','True','True','Numeric','No');
INSERT INTO Crd_AlignCumFormulaSetting_tb (Crd_Set_Id,RepId,Crd_TextNm,Crd_ColumnNm,Crd_CustomizedText,Crd_TextWidth,Crd_lblWidth,Crd_CharWidth,Crd_HiddenFormula,Crd_Visible,Crd_lblVisible,Crd_DataType,Crd_Compulsary) VALUES (3,5,'txtIInvDisAmt','Discount :','',100,95,15,'txtIInvDisAmt=|txtInvTotAmt|*|txtInvDisPer|/|~100|','True','True','Numeric','No');
INSERT INTO Crd_AlignCumFormulaSetting_tb (Crd_Set_Id,RepId,Crd_TextNm,Crd_ColumnNm,Crd_CustomizedText,Crd_TextWidth,Crd_lblWidth,Crd_CharWidth,Crd_HiddenFormula,Crd_Visible,Crd_lblVisible,Crd_DataType,Crd_Compulsary) VALUES (4,5,'txtInvPkg','P & F :','',100,95,15,'No Formula','True','True','Numeric','No');
INSERT INTO Crd_AlignCumFormulaSetting_tb (Crd_Set_Id,RepId,Crd_TextNm,Crd_ColumnNm,Crd_CustomizedText,Crd_TextWidth,Crd_lblWidth,Crd_CharWidth,Crd_HiddenFormula,Crd_Visible,Crd_lblVisible,Crd_DataType,Crd_Compulsary) VALUES (5,5,'txtSub','Sub Total :','',100,95,15,'txtSub=|txtInvTotAmt|-|txtIInvDisAmt|+|txtInvPkg|','True','True','Numeric','No');
INSERT INTO Crd_AlignCumFormulaSetting_tb (Crd_Set_Id,RepId,Crd_TextNm,Crd_ColumnNm,Crd_CustomizedText,Crd_TextWidth,Crd_lblWidth,Crd_CharWidth,Crd_HiddenFormula,Crd_Visible,Crd_lblVisible,Crd_DataType,Crd_Compulsary) VALUES (6,5,'txtInvTaxNm1','Tax 1 :','',100,95,15,'No Formula','True','True','','No');
INSERT INTO Crd_AlignCumFormulaSetting_tb (Crd_Set_Id,RepId,Crd_TextNm,Crd_ColumnNm,Crd_CustomizedText,Crd_TextWidth,Crd_lblWidth,Crd_CharWidth,Crd_HiddenFormula,Crd_Visible,Crd_lblVisible,Crd_DataType,Crd_Compulsary) VALUES (7,5,'txtInvTaxPer1','Tax 1 % :','',100,95,15,'No Formula','True','True','Numeric','No');
INSERT INTO Crd_AlignCumFormulaSetting_tb (Crd_Set_Id,RepId,Crd_TextNm,Crd_ColumnNm,Crd_CustomizedText,Crd_TextWidth,Crd_lblWidth,Crd_CharWidth,Crd_HiddenFormula,Crd_Visible,Crd_lblVisible,Crd_DataType,Crd_Compulsary) VALUES (8,5,'txtInvTaxAmt1','Tax 1 Amt :','',100,95,15,'txtInvTaxAmt1=|txtSub|*|txtInvTaxPer1|/|~100|','True','True','Numeric','No');
INSERT INTO Crd_AlignCumFormulaSetting_tb (Crd_Set_Id,RepId,Crd_TextNm,Crd_ColumnNm,Crd_CustomizedText,Crd_TextWidth,Crd_lblWidth,Crd_CharWidth,Crd_HiddenFormula,Crd_Visible,Crd_lblVisible,Crd_DataType,Crd_Compulsary) VALUES (9,5,'txtInvTaxNM2','Tax 2 :','',100,95,15,'No Formula','True','True','','No');
INSERT INTO Crd_AlignCumFormulaSetting_tb (Crd_Set_Id,RepId,Crd_TextNm,Crd_ColumnNm,Crd_CustomizedText,Crd_TextWidth,Crd_lblWidth,Crd_CharWidth,Crd_HiddenFormula,Crd_Visible,Crd_lblVisible,Crd_DataType,Crd_Compulsary) VALUES (10,5,'txtInvTaxPer2','Tax 2 % :','',100,95,15,'No Formula','True','True','Numeric','No');
INSERT INTO Crd_AlignCumFormulaSetting_tb (Crd_Set_Id,RepId,Crd_TextNm,Crd_ColumnNm,Crd_CustomizedText,Crd_TextWidth,Crd_lblWidth,Crd_CharWidth,Crd_HiddenFormula,Crd_Visible,Crd_lblVisible,Crd_DataType,Crd_Compulsary) VALUES (11,5,'txtInvTaxAmt2','Tax 2 Amt :','',100,95,15,'txtInvTaxAmt2=|txtSub|*|txtInvTaxPer2|/|~100|','True','True','Numeric','No');
INSERT INTO Crd_AlignCumFormulaSetting_tb (Crd_Set_Id,RepId,Crd_TextNm,Crd_ColumnNm,Crd_CustomizedText,Crd_TextWidth,Crd_lblWidth,Crd_CharWidth,Crd_HiddenFormula,Crd_Visible,Crd_lblVisible,Crd_DataType,Crd_Compulsary) VALUES (12,5,'txtInvTaxNM3','Tax 3 :','',100,95,15,'No Formula','True','True','','No');
INSERT INTO Crd_AlignCumFormulaSetting_tb (Crd_Set_Id,RepId,Crd_TextNm,Crd_ColumnNm,Crd_CustomizedText,Crd_TextWidth,Crd_lblWidth,Crd_CharWidth,Crd_HiddenFormula,Crd_Visible,Crd_lblVisible,Crd_DataType,Crd_Compulsary) VALUES (13,5,'txtInvTaxPer3','Tax 3 % :','',100,95,15,'No Formula','True','True','Numeric','No');
INSERT INTO Crd_AlignCumFormulaSetting_tb (Crd_Set_Id,RepId,Crd_TextNm,Crd_ColumnNm,Crd_CustomizedText,Crd_TextWidth,Crd_lblWidth,Crd_CharWidth,Crd_HiddenFormula,Crd_Visible,Crd_lblVisible,Crd_DataType,Crd_Compulsary) VALUES (14,5,'txtInvTaxAmt3','Tax 3 Amt :','',100,95,15,'txtInvTaxAmt3=|txtSub|*|txtInvTaxPer3|/|~100|','True','True','Numeric','No');
INSERT INTO Crd_AlignCumFormulaSetting_tb (Crd_Set_Id,RepId,Crd_TextNm,Crd_ColumnNm,Crd_CustomizedText,Crd_TextWidth,Crd_lblWidth,Crd_CharWidth,Crd_HiddenFormula,Crd_Visible,Crd_lblVisible,Crd_DataType,Crd_Compulsary) VALUES (15,5,'txtInvOth','Other :','',100,95,15,'No Formula','True','True','','No');
INSERT INTO Crd_AlignCumFormulaSetting_tb (Crd_Set_Id,RepId,Crd_TextNm,Crd_ColumnNm,Crd_CustomizedText,Crd_TextWidth,Crd_lblWidth,Crd_CharWidth,Crd_HiddenFormula,Crd_Visible,Crd_lblVisible,Crd_DataType,Crd_Compulsary) VALUES (16,5,'txtInvOthAmt','Other Amt :','',100,95,15,'No Formula','True','True','Numeric','No');
INSERT INTO Crd_AlignCumFormulaSetting_tb (Crd_Set_Id,RepId,Crd_TextNm,Crd_ColumnNm,Crd_CustomizedText,Crd_TextWidth,Crd_lblWidth,Crd_CharWidth,Crd_HiddenFormula,Crd_Visible,Crd_lblVisible,Crd_DataType,Crd_Compulsary) VALUES (17,5,'txtInvGrdTot','Grand Total :','',100,95,15,'txtInvGrdTot=|txtSub|+|txtInvTaxAmt1|+|txtInvTaxAmt2|+|txtInvTaxAmt3|+|txtInvOthAmt|','True','True','Numeric','No');
INSERT INTO Crd_AlignCumFormulaSetting_tb (Crd_Set_Id,RepId,Crd_TextNm,Crd_ColumnNm,Crd_CustomizedText,Crd_TextWidth,Crd_lblWidth,Crd_CharWidth,Crd_HiddenFormula,Crd_Visible,Crd_lblVisible,Crd_DataType,Crd_Compulsary) VALUES (18,5,'txtRndof','Round Off :','',100,95,15,'No Formula','True','True','Numeric','No');
INSERT INTO Crd_AlignCumFormulaSetting_tb (Crd_Set_Id,RepId,Crd_TextNm,Crd_ColumnNm,Crd_CustomizedText,Crd_TextWidth,Crd_lblWidth,Crd_CharWidth,Crd_HiddenFormula,Crd_Visible,Crd_lblVisible,Crd_DataType,Crd_Compulsary) VALUES (19,5,'txtCrd','Credit Note No. :','',140,100,50,'No Formula','True','True','','Yes');
INSERT INTO Crd_AlignCumFormulaSetting_tb (Crd_Set_Id,RepId,Crd_TextNm,Crd_ColumnNm,Crd_CustomizedText,Crd_TextWidth,Crd_lblWidth,Crd_CharWidth,Crd_HiddenFormula,Crd_Visible,Crd_lblVisible,Crd_DataType,Crd_Compulsary) VALUES (20,5,'dtpDateDt','Dt. :','',85,35,50,'No Formula','True','True','','No');
INSERT INTO Crd_AlignCumFormulaSetting_tb (Crd_Set_Id,RepId,Crd_TextNm,Crd_ColumnNm,Crd_CustomizedText,Crd_TextWidth,Crd_lblWidth,Crd_CharWidth,Crd_HiddenFormula,Crd_Visible,Crd_lblVisible,Crd_DataType,Crd_Compulsary) VALUES (21,5,'cmbInvNo','Invoice No. :','',140,100,50,'No Formula','True','True','','Yes');
INSERT INTO Crd_AlignCumFormulaSetting_tb (Crd_Set_Id,RepId,Crd_TextNm,Crd_ColumnNm,Crd_CustomizedText,Crd_TextWidth,Crd_lblWidth,Crd_CharWidth,Crd_HiddenFormula,Crd_Visible,Crd_lblVisible,Crd_DataType,Crd_Compulsary) VALUES (22,5,'dtpInvDt','Dt. :','',85,35,50,'No Formula','True','True','','No');
INSERT INTO Crd_AlignCumFormulaSetting_tb (Crd_Set_Id,RepId,Crd_TextNm,Crd_ColumnNm,Crd_CustomizedText,Crd_TextWidth,Crd_lblWidth,Crd_CharWidth,Crd_HiddenFormula,Crd_Visible,Crd_lblVisible,Crd_DataType,Crd_Compulsary) VALUES (23,5,'txtOrdr','Order No. :','',140,100,50,'No Formula','True','True','','No');
INSERT INTO Crd_AlignCumFormulaSetting_tb (Crd_Set_Id,RepId,Crd_TextNm,Crd_ColumnNm,Crd_CustomizedText,Crd_TextWidth,Crd_lblWidth,Crd_CharWidth,Crd_HiddenFormula,Crd_Visible,Crd_lblVisible,Crd_DataType,Crd_Compulsary) VALUES (24,5,'dtpOrdrDt','Dt. :','',85,35,50,'No Formula','True','True','','No');
INSERT INTO Crd_AlignCumFormulaSetting_tb (Crd_Set_Id,RepId,Crd_TextNm,Crd_ColumnNm,Crd_CustomizedText,Crd_TextWidth,Crd_lblWidth,Crd_CharWidth,Crd_HiddenFormula,Crd_Visible,Crd_lblVisible,Crd_DataType,Crd_Compulsary) VALUES (25,5,'cmbDelType','Dispatch Thr. :','',140,100,50,'No Formula','True','True','','No');
INSERT INTO Crd_AlignCumFormulaSetting_tb (Crd_Set_Id,RepId,Crd_TextNm,Crd_ColumnNm,Crd_CustomizedText,Crd_TextWidth,Crd_lblWidth,Crd_CharWidth,Crd_HiddenFormula,Crd_Visible,Crd_lblVisible,Crd_DataType,Crd_Compulsary) VALUES (26,5,'txtLRNo','L.R. No. :','',140,100,50,'No Formula','True','True','','No');
INSERT INTO Crd_AlignCumFormulaSetting_tb (Crd_Set_Id,RepId,Crd_TextNm,Crd_ColumnNm,Crd_CustomizedText,Crd_TextWidth,Crd_lblWidth,Crd_CharWidth,Crd_HiddenFormula,Crd_Visible,Crd_lblVisible,Crd_DataType,Crd_Compulsary) VALUES (27,5,'dtpLRDt','Dt. :','',85,35,50,'No Formula','True','True','','No');
INSERT INTO Crd_AlignCumFormulaSetting_tb (Crd_Set_Id,RepId,Crd_TextNm,Crd_ColumnNm,Crd_CustomizedText,Crd_TextWidth,Crd_lblWidth,Crd_CharWidth,Crd_HiddenFormula,Crd_Visible,Crd_lblVisible,Crd_DataType,Crd_Compulsary) VALUES (28,5,'txtCustm','Custom 1 :','',140,100,50,'No Formula','False','False','','No');
INSERT INTO Crd_AlignCumFormulaSetting_tb (Crd_Set_Id,RepId,Crd_TextNm,Crd_ColumnNm,Crd_CustomizedText,Crd_TextWidth,Crd_lblWidth,Crd_CharWidth,Crd_HiddenFormula,Crd_Visible,Crd_lblVisible,Crd_DataType,Crd_Compulsary) VALUES (29,5,'txtCustm2','Custom 2 :','',140,100,50,'No Formula','False','False','','No');
INSERT INTO Crd_AlignCumFormulaSetting_tb (Crd_Set_Id,RepId,Crd_TextNm,Crd_ColumnNm,Crd_CustomizedText,Crd_TextWidth,Crd_lblWidth,Crd_CharWidth,Crd_HiddenFormula,Crd_Visible,Crd_lblVisible,Crd_DataType,Crd_Compulsary) VALUES (30,5,'txtCustm3','Custom 3 :','',140,100,50,'No Formula','False','False','','No');
INSERT INTO Crd_AlignCumFormulaSetting_tb (Crd_Set_Id,RepId,Crd_TextNm,Crd_ColumnNm,Crd_CustomizedText,Crd_TextWidth,Crd_lblWidth,Crd_CharWidth,Crd_HiddenFormula,Crd_Visible,Crd_lblVisible,Crd_DataType,Crd_Compulsary) VALUES (31,5,'txtCustm4','Custom 4 :','',140,100,50,'No Formula','False','False','','No');
INSERT INTO DbtGrd_AlignCumFormulaSetting_tb (DbtGrd_Set_Id,RepId,DbtGrd_TextNm,DbtGrd_ColumnNm,DbtGrd_CustomizedText,DbtGrd_TextWidth,DbtGrd_lblWidth,DbtGrd_CharWidth,DbtGrd_HiddenFormula,DbtGrd_Visible,DbtGrd_lblVisible,DbtGrd_DataType,DbtGrd_Compulsary,DbtGrd_ColNm) VALUES (1,6,'txtParti','Product','',150,0,100,'No Formula','True','False','','Yes','1');
INSERT INTO DbtGrd_AlignCumFormulaSetting_tb (DbtGrd_Set_Id,RepId,DbtGrd_TextNm,DbtGrd_ColumnNm,DbtGrd_CustomizedText,DbtGrd_TextWidth,DbtGrd_lblWidth,DbtGrd_CharWidth,DbtGrd_HiddenFormula,DbtGrd_Visible,DbtGrd_lblVisible,DbtGrd_DataType,DbtGrd_Compulsary,DbtGrd_ColNm) VALUES (2,6,'cmbSize','Size','',70,0,50,'No Formula','True','False','','No','37');
INSERT INTO DbtGrd_AlignCumFormulaSetting_tb (DbtGrd_Set_Id,RepId,DbtGrd_TextNm,DbtGrd_ColumnNm,DbtGrd_CustomizedText,DbtGrd_TextWidth,DbtGrd_lblWidth,DbtGrd_CharWidth,DbtGrd_HiddenFormula,DbtGrd_Visible,DbtGrd_lblVisible,DbtGrd_DataType,DbtGrd_Compulsary,DbtGrd_ColNm) VALUES (3,6,'txtSubHead','Description','',180,0,255,'No Formula','True','False','','No','2');
INSERT INTO DbtGrd_AlignCumFormulaSetting_tb (DbtGrd_Set_Id,RepId,DbtGrd_TextNm,DbtGrd_ColumnNm,DbtGrd_CustomizedText,DbtGrd_TextWidth,DbtGrd_lblWidth,DbtGrd_CharWidth,DbtGrd_HiddenFormula,DbtGrd_Visible,DbtGrd_lblVisible,DbtGrd_DataType,DbtGrd_Compulsary,DbtGrd_ColNm) VALUES (4,6,'txtQty','Qty','',55,0,10,'No Formula','True','False','Numeric','Yes','3');
INSERT INTO DbtGrd_AlignCumFormulaSetting_tb (DbtGrd_Set_Id,RepId,DbtGrd_TextNm,DbtGrd_ColumnNm,DbtGrd_CustomizedText,DbtGrd_TextWidth,DbtGrd_lblWidth,DbtGrd_CharWidth,DbtGrd_HiddenFormula,DbtGrd_Visible,DbtGrd_lblVisible,DbtGrd_DataType,DbtGrd_Compulsary,DbtGrd_ColNm) VALUES (5,6,'cmbUnit','Unit','',65,0,20,'No Formula','True','False','','No','4');
INSERT INTO DbtGrd_AlignCumFormulaSetting_tb (DbtGrd_Set_Id,RepId,DbtGrd_TextNm,DbtGrd_ColumnNm,DbtGrd_CustomizedText,DbtGrd_TextWidth,DbtGrd_lblWidth,DbtGrd_CharWidth,DbtGrd_HiddenFormula,DbtGrd_Visible,DbtGrd_lblVisible,DbtGrd_DataType,DbtGrd_Compulsary,DbtGrd_ColNm) VALUES (6,6,'txtPer','Per','',40,0,10,'No Formula','True','False','Numeric','No','5');
INSERT INTO DbtGrd_AlignCumFormulaSetting_tb (DbtGrd_Set_Id,RepId,DbtGrd_TextNm,DbtGrd_ColumnNm,DbtGrd_CustomizedText,DbtGrd_TextWidth,DbtGrd_lblWidth,DbtGrd_CharWidth,DbtGrd_HiddenFormula,DbtGrd_Visible,DbtGrd_lblVisible,DbtGrd_DataType,DbtGrd_Compulsary,DbtGrd_ColNm) VALUES (7,6,'txtRate','Rate','',75,0,15,'No Formula','True','False','Numeric','No','6');
INSERT INTO DbtGrd_AlignCumFormulaSetting_tb (DbtGrd_Set_Id,RepId,DbtGrd_TextNm,DbtGrd_ColumnNm,DbtGrd_CustomizedText,DbtGrd_TextWidth,DbtGrd_lblWidth,DbtGrd_CharWidth,DbtGrd_HiddenFormula,DbtGrd_Visible,DbtGrd_lblVisible,DbtGrd_DataType,DbtGrd_Compulsary,DbtGrd_ColNm) VALUES (8,6,'txtDisPer','Dis. %','',45,0,6,'No Formula','True','False','Numeric','No','7');
INSERT INTO DbtGrd_AlignCumFormulaSetting_tb (DbtGrd_Set_Id,RepId,DbtGrd_TextNm,DbtGrd_ColumnNm,DbtGrd_CustomizedText,DbtGrd_TextWidth,DbtGrd_lblWidth,DbtGrd_CharWidth,DbtGrd_HiddenFormula,DbtGrd_Visible,DbtGrd_lblVisible,DbtGrd_DataType,DbtGrd_Compulsary,DbtGrd_ColNm) VALUES (9,6,'txtDisAmt','Dis. Amt','',65,0,15,'txtDisAmt=|txtQty|*|txtRate|*|txtDisPer|/|~100|','True','False','Numeric','No','8');
INSERT INTO DbtGrd_AlignCumFormulaSetting_tb (DbtGrd_Set_Id,RepId,DbtGrd_TextNm,DbtGrd_ColumnNm,DbtGrd_CustomizedText,DbtGrd_TextWidth,DbtGrd_lblWidth,DbtGrd_CharWidth,DbtGrd_HiddenFormula,DbtGrd_Visible,DbtGrd_lblVisible,DbtGrd_DataType,DbtGrd_Compulsary,DbtGrd_ColNm) VALUES (10,6,'txtPkg','P & F','',55,0,15,'No Formula','True','False','Numeric','No','9');
INSERT INTO DbtGrd_AlignCumFormulaSetting_tb (DbtGrd_Set_Id,RepId,DbtGrd_TextNm,DbtGrd_ColumnNm,DbtGrd_CustomizedText,DbtGrd_TextWidth,DbtGrd_lblWidth,DbtGrd_CharWidth,DbtGrd_HiddenFormula,DbtGrd_Visible,DbtGrd_lblVisible,DbtGrd_DataType,DbtGrd_Compulsary,DbtGrd_ColNm) VALUES (11,6,'txtAssVal','Taxable','',85,0,15,'txtAssVal=|txtQty|*|txtRate|-|txtDisAmt|+|txtPkg|','True','False','Numeric','No','10');
INSERT INTO DbtGrd_AlignCumFormulaSetting_tb (DbtGrd_Set_Id,RepId,DbtGrd_TextNm,DbtGrd_ColumnNm,DbtGrd_CustomizedText,DbtGrd_TextWidth,DbtGrd_lblWidth,DbtGrd_CharWidth,DbtGrd_HiddenFormula,DbtGrd_Visible,DbtGrd_lblVisible,DbtGrd_DataType,DbtGrd_Compulsary,DbtGrd_ColNm) VALUES (12,6,'txtTaxNM1','Tax 1','',55,0,20,'No Formula','True','False','','No','11');
INSERT INTO DbtGrd_AlignCumFormulaSetting_tb (DbtGrd_Set_Id,RepId,DbtGrd_TextNm,DbtGrd_ColumnNm,DbtGrd_CustomizedText,DbtGrd_TextWidth,DbtGrd_lblWidth,DbtGrd_CharWidth,DbtGrd_HiddenFormula,DbtGrd_Visible,DbtGrd_lblVisible,DbtGrd_DataType,DbtGrd_Compulsary,DbtGrd_ColNm) VALUES (13,6,'txtTaxPer1','%','',45,0,6,'No Formula','True','False','Numeric','No','12');
INSERT INTO DbtGrd_AlignCumFormulaSetting_tb (DbtGrd_Set_Id,RepId,DbtGrd_TextNm,DbtGrd_ColumnNm,DbtGrd_CustomizedText,DbtGrd_TextWidth,DbtGrd_lblWidth,DbtGrd_CharWidth,DbtGrd_HiddenFormula,DbtGrd_Visible,DbtGrd_lblVisible,DbtGrd_DataType,DbtGrd_Compulsary,DbtGrd_ColNm) VALUES (14,6,'txtTaxAmt1','Tax 1 Amt','',70,0,15,'txtTaxAmt1=|txtAssVal|*|txtTaxPer1|/|~100|','True','False','Numeric','No','13');
INSERT INTO DbtGrd_AlignCumFormulaSetting_tb (DbtGrd_Set_Id,RepId,DbtGrd_TextNm,DbtGrd_ColumnNm,DbtGrd_CustomizedText,DbtGrd_TextWidth,DbtGrd_lblWidth,DbtGrd_CharWidth,DbtGrd_HiddenFormula,DbtGrd_Visible,DbtGrd_lblVisible,DbtGrd_DataType,DbtGrd_Compulsary,DbtGrd_ColNm) VALUES (15,6,'txtTaxNM2','Tax 2','',55,0,20,'No Formula','True','False','','No','17');
INSERT INTO DbtGrd_AlignCumFormulaSetting_tb (DbtGrd_Set_Id,RepId,DbtGrd_TextNm,DbtGrd_ColumnNm,DbtGrd_CustomizedText,DbtGrd_TextWidth,DbtGrd_lblWidth,DbtGrd_CharWidth,DbtGrd_HiddenFormula,DbtGrd_Visible,DbtGrd_lblVisible,DbtGrd_DataType,DbtGrd_Compulsary,DbtGrd_ColNm) VALUES (16,6,'txtTaxPer2','%','',45,0,6,'No Formula','True','False','Numeric','No','18');
INSERT INTO DbtGrd_AlignCumFormulaSetting_tb (DbtGrd_Set_Id,RepId,DbtGrd_TextNm,DbtGrd_ColumnNm,DbtGrd_CustomizedText,DbtGrd_TextWidth,DbtGrd_lblWidth,DbtGrd_CharWidth,DbtGrd_HiddenFormula,DbtGrd_Visible,DbtGrd_lblVisible,DbtGrd_DataType,DbtGrd_Compulsary,DbtGrd_ColNm) VALUES (17,6,'txtTaxAmt2','Tax 2 Amt','',70,0,15,'txtTaxAmt2=|txtAssVal|*|txtTaxPer2|/|~100|','True','False','Numeric','No','19');
INSERT INTO DbtGrd_AlignCumFormulaSetting_tb (DbtGrd_Set_Id,RepId,DbtGrd_TextNm,DbtGrd_ColumnNm,DbtGrd_CustomizedText,DbtGrd_TextWidth,DbtGrd_lblWidth,DbtGrd_CharWidth,DbtGrd_HiddenFormula,DbtGrd_Visible,DbtGrd_lblVisible,DbtGrd_DataType,DbtGrd_Compulsary,DbtGrd_ColNm) VALUES (18,6,'txtTaxNM3','Tax 3','',55,0,20,'No Formula','True','False','','No','14');
INSERT INTO DbtGrd_AlignCumFormulaSetting_tb (DbtGrd_Set_Id,RepId,DbtGrd_TextNm,DbtGrd_ColumnNm,DbtGrd_CustomizedText,DbtGrd_TextWidth,DbtGrd_lblWidth,DbtGrd_CharWidth,DbtGrd_HiddenFormula,DbtGrd_Visible,DbtGrd_lblVisible,DbtGrd_DataType,DbtGrd_Compulsary,DbtGrd_ColNm) VALUES (19,6,'txtTaxPer3','%','',45,0,6,'No Formula','True','False','Numeric','No','15');
INSERT INTO DbtGrd_AlignCumFormulaSetting_tb (DbtGrd_Set_Id,RepId,DbtGrd_TextNm,DbtGrd_ColumnNm,DbtGrd_CustomizedText,DbtGrd_TextWidth,DbtGrd_lblWidth,DbtGrd_CharWidth,DbtGrd_HiddenFormula,DbtGrd_Visible,DbtGrd_lblVisible,DbtGrd_DataType,DbtGrd_Compulsary,DbtGrd_ColNm) VALUES (20,6,'txtTaxAmt3','Tax 3 Amt','',70,0,15,'txtTaxAmt3=|txtAssVal|*|txtTaxPer3|/|~100|','True','False','Numeric','No','16');
INSERT INTO DbtGrd_AlignCumFormulaSetting_tb (DbtGrd_Set_Id,RepId,DbtGrd_TextNm,DbtGrd_ColumnNm,DbtGrd_CustomizedText,DbtGrd_TextWidth,DbtGrd_lblWidth,DbtGrd_CharWidth,DbtGrd_HiddenFormula,DbtGrd_Visible,DbtGrd_lblVisible,DbtGrd_DataType,DbtGrd_Compulsary,DbtGrd_ColNm) VALUES (21,6,'txtOth','Other','',70,0,50,'No Formula','False','False','','No','20');
INSERT INTO DbtGrd_AlignCumFormulaSetting_tb (DbtGrd_Set_Id,RepId,DbtGrd_TextNm,DbtGrd_ColumnNm,DbtGrd_CustomizedText,DbtGrd_TextWidth,DbtGrd_lblWidth,DbtGrd_CharWidth,DbtGrd_HiddenFormula,DbtGrd_Visible,DbtGrd_lblVisible,DbtGrd_DataType,DbtGrd_Compulsary,DbtGrd_ColNm) VALUES (22,6,'txtOthAmt','Other Amt','',65,0,15,'No Formula','True','False','Numeric','No','21');
INSERT INTO DbtGrd_AlignCumFormulaSetting_tb (DbtGrd_Set_Id,RepId,DbtGrd_TextNm,DbtGrd_ColumnNm,DbtGrd_CustomizedText,DbtGrd_TextWidth,DbtGrd_lblWidth,DbtGrd_CharWidth,DbtGrd_HiddenFormula,DbtGrd_Visible,DbtGrd_lblVisible,DbtGrd_DataType,DbtGrd_Compulsary,DbtGrd_ColNm) VALUES (23,6,'txtGrdTot','Amount','',90,0,15,'txtGrdTot=|txtAssVal|+|txtTaxAmt1|+|txtTaxAmt2|+|txtTaxAmt3|+|txtOthAmt|','True','False','Numeric','No','22');
INSERT INTO Dbt_AlignCumFormulaSetting_tb (Dbt_Set_Id,RepId,Dbt_TextNm,Dbt_ColumnNm,Dbt_CustomizedText,Dbt_TextWidth,Dbt_lblWidth,Dbt_CharWidth,Dbt_HiddenFormula,Dbt_Visible,Dbt_lblVisible,Dbt_DataType,Dbt_Compulsary) VALUES (1,6,'txtInvTotAmt','Total :','',100,95,15,'No Formula','True','True','Numeric','No');
INSERT INTO Dbt_AlignCumFormulaSetting_tb (Dbt_Set_Id,RepId,Dbt_TextNm,Dbt_ColumnNm,Dbt_CustomizedText,Dbt_TextWidth,Dbt_lblWidth,Dbt_CharWidth,Dbt_HiddenFormula,Dbt_Visible,Dbt_lblVisible,Dbt_DataType,Dbt_Compulsary) VALUES (2,6,'txtInvDisPer','Discount % :','',100,95,15,'No Formula','True','True','Numeric','No');
INSERT INTO Dbt_AlignCumFormulaSetting_tb (Dbt_Set_Id,RepId,Dbt_TextNm,Dbt_ColumnNm,Dbt_CustomizedText,Dbt_TextWidth,Dbt_lblWidth,Dbt_CharWidth,Dbt_HiddenFormula,Dbt_Visible,Dbt_lblVisible,Dbt_DataType,Dbt_Compulsary) VALUES (3,6,'txtIInvDisAmt','Discount :','',100,95,15,'txtIInvDisAmt=|txtInvTotAmt|*|txtInvDisPer|/|~100|','True','True','Numeric','No');
INSERT INTO Dbt_AlignCumFormulaSetting_tb (Dbt_Set_Id,RepId,Dbt_TextNm,Dbt_ColumnNm,Dbt_CustomizedText,Dbt_TextWidth,Dbt_lblWidth,Dbt_CharWidth,Dbt_HiddenFormula,Dbt_Visible,Dbt_lblVisible,Dbt_DataType,Dbt_Compulsary) VALUES (4,6,'txtInvPkg','P & F :','',100,95,15,'No Formula','True','True','Numeric','No');
INSERT INTO Dbt_AlignCumFormulaSetting_tb (Dbt_Set_Id,RepId,Dbt_TextNm,Dbt_ColumnNm,Dbt_CustomizedText,Dbt_TextWidth,Dbt_lblWidth,Dbt_CharWidth,Dbt_HiddenFormula,Dbt_Visible,Dbt_lblVisible,Dbt_DataType,Dbt_Compulsary) VALUES (5,6,'txtSub','Sub Total :','',100,95,15,'txtSub=|txtInvTotAmt|-|txtIInvDisAmt|+|txtInvPkg|','True','True','Numeric','No');
INSERT INTO Dbt_AlignCumFormulaSetting_tb (Dbt_Set_Id,RepId,Dbt_TextNm,Dbt_ColumnNm,Dbt_CustomizedText,Dbt_TextWidth,Dbt_lblWidth,Dbt_CharWidth,Dbt_HiddenFormula,Dbt_Visible,Dbt_lblVisible,Dbt_DataType,Dbt_Compulsary) VALUES (6,6,'txtInvTaxNm1','Tax 1 :','',100,95,15,'No Formula','True','True','','No');
INSERT INTO Dbt_AlignCumFormulaSetting_tb (Dbt_Set_Id,RepId,Dbt_TextNm,Dbt_ColumnNm,Dbt_CustomizedText,Dbt_TextWidth,Dbt_lblWidth,Dbt_CharWidth,Dbt_HiddenFormula,Dbt_Visible,Dbt_lblVisible,Dbt_DataType,Dbt_Compulsary) VALUES (7,6,'txtInvTaxPer1','Tax 1 % :','',100,95,15,'No Formula','True','True','Numeric','No');
INSERT INTO Dbt_AlignCumFormulaSetting_tb (Dbt_Set_Id,RepId,Dbt_TextNm,Dbt_ColumnNm,Dbt_CustomizedText,Dbt_TextWidth,Dbt_lblWidth,Dbt_CharWidth,Dbt_HiddenFormula,Dbt_Visible,Dbt_lblVisible,Dbt_DataType,Dbt_Compulsary) VALUES (8,6,'txtInvTaxAmt1','Tax 1 Amt :','',100,95,15,'txtInvTaxAmt1=|txtSub|*|txtInvTaxPer1|/|~100|','True','True','Numeric','No');
INSERT INTO Dbt_AlignCumFormulaSetting_tb (Dbt_Set_Id,RepId,Dbt_TextNm,Dbt_ColumnNm,Dbt_CustomizedText,Dbt_TextWidth,Dbt_lblWidth,Dbt_CharWidth,Dbt_HiddenFormula,Dbt_Visible,Dbt_lblVisible,Dbt_DataType,Dbt_Compulsary) VALUES (9,6,'txtInvTaxNM2','Tax 2 :','',100,95,15,'No Formula','True','True','','No');
INSERT INTO Dbt_AlignCumFormulaSetting_tb (Dbt_Set_Id,RepId,Dbt_TextNm,Dbt_ColumnNm,Dbt_CustomizedText,Dbt_TextWidth,Dbt_lblWidth,Dbt_CharWidth,Dbt_HiddenFormula,Dbt_Visible,Dbt_lblVisible,Dbt_DataType,Dbt_Compulsary) VALUES (10,6,'txtInvTaxPer2','Tax 2 % :','',100,95,15,'No Formula','True','True','Numeric','No');
INSERT INTO Dbt_AlignCumFormulaSetting_tb (Dbt_Set_Id,RepId,Dbt_TextNm,Dbt_ColumnNm,Dbt_CustomizedText,Dbt_TextWidth,Dbt_lblWidth,Dbt_CharWidth,Dbt_HiddenFormula,Dbt_Visible,Dbt_lblVisible,Dbt_DataType,Dbt_Compulsary) VALUES (11,6,'txtInvTaxAmt2','Tax 2 Amt :','',100,95,15,'txtInvTaxAmt2=|txtSub|*|txtInvTaxPer2|/|~100|','True','True','Numeric','No');
INSERT INTO Dbt_AlignCumFormulaSetting_tb (Dbt_Set_Id,RepId,Dbt_TextNm,Dbt_ColumnNm,Dbt_CustomizedText,Dbt_TextWidth,Dbt_lblWidth,Dbt_CharWidth,Dbt_HiddenFormula,Dbt_Visible,Dbt_lblVisible,Dbt_DataType,Dbt_Compulsary) VALUES (12,6,'txtInvTaxNM3','Tax 3 :','',100,95,15,'No Formula','True','True','','No');
INSERT INTO Dbt_AlignCumFormulaSetting_tb (Dbt_Set_Id,RepId,Dbt_TextNm,Dbt_ColumnNm,Dbt_CustomizedText,Dbt_TextWidth,Dbt_lblWidth,Dbt_CharWidth,Dbt_HiddenFormula,Dbt_Visible,Dbt_lblVisible,Dbt_DataType,Dbt_Compulsary) VALUES (13,6,'txtInvTaxPer3','Tax 3 % :','',100,95,15,'No Formula','True','True','Numeric','No');
INSERT INTO Dbt_AlignCumFormulaSetting_tb (Dbt_Set_Id,RepId,Dbt_TextNm,Dbt_ColumnNm,Dbt_CustomizedText,Dbt_TextWidth,Dbt_lblWidth,Dbt_CharWidth,Dbt_HiddenFormula,Dbt_Visible,Dbt_lblVisible,Dbt_DataType,Dbt_Compulsary) VALUES (14,6,'txtInvTaxAmt3','Tax 3 Amt :','',100,95,15,'txtInvTaxAmt3=|txtSub|*|txtInvTaxPer3|/|~100|','True','True','Numeric','No');
INSERT INTO Dbt_AlignCumFormulaSetting_tb (Dbt_Set_Id,RepId,Dbt_TextNm,Dbt_ColumnNm,Dbt_CustomizedText,Dbt_TextWidth,Dbt_lblWidth,Dbt_CharWidth,Dbt_HiddenFormula,Dbt_Visible,Dbt_lblVisible,Dbt_DataType,Dbt_Compulsary) VALUES (15,6,'txtInvOth','Other :','',100,95,15,'No Formula','True','True','','No');
INSERT INTO Dbt_AlignCumFormulaSetting_tb (Dbt_Set_Id,RepId,Dbt_TextNm,Dbt_ColumnNm,Dbt_CustomizedText,Dbt_TextWidth,Dbt_lblWidth,Dbt_CharWidth,Dbt_HiddenFormula,Dbt_Visible,Dbt_lblVisible,Dbt_DataType,Dbt_Compulsary) VALUES (16,6,'txtInvOthAmt','Other Amt :','',100,95,15,'No Formula','True','True','Numeric','No');
INSERT INTO Dbt_AlignCumFormulaSetting_tb (Dbt_Set_Id,RepId,Dbt_TextNm,Dbt_ColumnNm,Dbt_CustomizedText,Dbt_TextWidth,Dbt_lblWidth,Dbt_CharWidth,Dbt_HiddenFormula,Dbt_Visible,Dbt_lblVisible,Dbt_DataType,Dbt_Compulsary) VALUES (17,6,'txtInvGrdTot','Grand Total :','',100,95,15,'txtInvGrdTot=|txtSub|+|txtInvTaxAmt1|+|txtInvTaxAmt2|+|txtInvTaxAmt3|+|txtInvOthAmt|','True','True','Numeric','No');
INSERT INTO Dbt_AlignCumFormulaSetting_tb (Dbt_Set_Id,RepId,Dbt_TextNm,Dbt_ColumnNm,Dbt_CustomizedText,Dbt_TextWidth,Dbt_lblWidth,Dbt_CharWidth,Dbt_HiddenFormula,Dbt_Visible,Dbt_lblVisible,Dbt_DataType,Dbt_Compulsary) VALUES (18,6,'txtRndof','Round Off :','',100,95,15,'No Formula','True','True','Numeric','No');
INSERT INTO Dbt_AlignCumFormulaSetting_tb (Dbt_Set_Id,RepId,Dbt_TextNm,Dbt_ColumnNm,Dbt_CustomizedText,Dbt_TextWidth,Dbt_lblWidth,Dbt_CharWidth,Dbt_HiddenFormula,Dbt_Visible,Dbt_lblVisible,Dbt_DataType,Dbt_Compulsary) VALUES (19,6,'txtDbt','Debit Note No. :','',140,100,50,'No Formula','True','True','','Yes');
INSERT INTO Dbt_AlignCumFormulaSetting_tb (Dbt_Set_Id,RepId,Dbt_TextNm,Dbt_ColumnNm,Dbt_CustomizedText,Dbt_TextWidth,Dbt_lblWidth,Dbt_CharWidth,Dbt_HiddenFormula,Dbt_Visible,Dbt_lblVisible,Dbt_DataType,Dbt_Compulsary) VALUES (20,6,'dtpDateDt','Dt. :','',85,35,50,'No Formula','True','True','','No');
INSERT INTO Dbt_AlignCumFormulaSetting_tb (Dbt_Set_Id,RepId,Dbt_TextNm,Dbt_ColumnNm,Dbt_CustomizedText,Dbt_TextWidth,Dbt_lblWidth,Dbt_CharWidth,Dbt_HiddenFormula,Dbt_Visible,Dbt_lblVisible,Dbt_DataType,Dbt_Compulsary) VALUES (21,6,'cmbBillNo','Bill No. :','',140,100,50,'No Formula','True','True','','Yes');
INSERT INTO Dbt_AlignCumFormulaSetting_tb (Dbt_Set_Id,RepId,Dbt_TextNm,Dbt_ColumnNm,Dbt_CustomizedText,Dbt_TextWidth,Dbt_lblWidth,Dbt_CharWidth,Dbt_HiddenFormula,Dbt_Visible,Dbt_lblVisible,Dbt_DataType,Dbt_Compulsary) VALUES (22,6,'dtpBillDt','Dt. :','',85,35,50,'No Formula','True','True','','No');
INSERT INTO Dbt_AlignCumFormulaSetting_tb (Dbt_Set_Id,RepId,Dbt_TextNm,Dbt_ColumnNm,Dbt_CustomizedText,Dbt_TextWidth,Dbt_lblWidth,Dbt_CharWidth,Dbt_HiddenFormula,Dbt_Visible,Dbt_lblVisible,Dbt_DataType,Dbt_Compulsary) VALUES (23,6,'cmbDelType','Dispatch Thr. :','',140,100,50,'No Formula','True','True','','No');
INSERT INTO Dbt_AlignCumFormulaSetting_tb (Dbt_Set_Id,RepId,Dbt_TextNm,Dbt_ColumnNm,Dbt_CustomizedText,Dbt_TextWidth,Dbt_lblWidth,Dbt_CharWidth,Dbt_HiddenFormula,Dbt_Visible,Dbt_lblVisible,Dbt_DataType,Dbt_Compulsary) VALUES (24,6,'txtCustm','Custom 1 :','',140,100,50,'No Formula','False','False','','No');
INSERT INTO Dbt_AlignCumFormulaSetting_tb (Dbt_Set_Id,RepId,Dbt_TextNm,Dbt_ColumnNm,Dbt_CustomizedText,Dbt_TextWidth,Dbt_lblWidth,Dbt_CharWidth,Dbt_HiddenFormula,Dbt_Visible,Dbt_lblVisible,Dbt_DataType,Dbt_Compulsary) VALUES (25,6,'txtCustm2','Custom 2 :','',140,100,50,'No Formula','False','False','','No');
INSERT INTO Dbt_AlignCumFormulaSetting_tb (Dbt_Set_Id,RepId,Dbt_TextNm,Dbt_ColumnNm,Dbt_CustomizedText,Dbt_TextWidth,Dbt_lblWidth,Dbt_CharWidth,Dbt_HiddenFormula,Dbt_Visible,Dbt_lblVisible,Dbt_DataType,Dbt_Compulsary) VALUES (26,6,'txtCustm3','Custom 3 :','',140,100,50,'No Formula','False','False','','No');
INSERT INTO Dbt_AlignCumFormulaSetting_tb (Dbt_Set_Id,RepId,Dbt_TextNm,Dbt_ColumnNm,Dbt_CustomizedText,Dbt_TextWidth,Dbt_lblWidth,Dbt_CharWidth,Dbt_HiddenFormula,Dbt_Visible,Dbt_lblVisible,Dbt_DataType,Dbt_Compulsary) VALUES (27,6,'txtCustm4','Custom 4 :','',140,100,50,'No Formula','False','False','','No');

-- purchase: the PO and GRN entry screens read the same layout columns as the challan screen, under the Pur_/PurGrd_ prefixes (the GRN's line layout is the order's)
ALTER TABLE PO_AlignCumFormulaSetting_tb ADD COLUMN Pur_TextWidth INTEGER;
ALTER TABLE PO_AlignCumFormulaSetting_tb ADD COLUMN Pur_lblWidth INTEGER;
ALTER TABLE PO_AlignCumFormulaSetting_tb ADD COLUMN Pur_CharWidth INTEGER;
ALTER TABLE PO_AlignCumFormulaSetting_tb ADD COLUMN Pur_HiddenFormula TEXT;
ALTER TABLE PO_AlignCumFormulaSetting_tb ADD COLUMN Pur_Visible TEXT;
ALTER TABLE PO_AlignCumFormulaSetting_tb ADD COLUMN Pur_lblVisible TEXT;
ALTER TABLE PO_AlignCumFormulaSetting_tb ADD COLUMN Pur_DataType TEXT;
ALTER TABLE POGrd_AlignCumFormulaSetting_tb ADD COLUMN PurGrd_TextWidth INTEGER;
ALTER TABLE POGrd_AlignCumFormulaSetting_tb ADD COLUMN PurGrd_CharWidth INTEGER;
ALTER TABLE POGrd_AlignCumFormulaSetting_tb ADD COLUMN PurGrd_HiddenFormula TEXT;
ALTER TABLE POGrd_AlignCumFormulaSetting_tb ADD COLUMN PurGrd_Visible TEXT;
ALTER TABLE POGrd_AlignCumFormulaSetting_tb ADD COLUMN PurGrd_DataType TEXT;
ALTER TABLE POGrd_AlignCumFormulaSetting_tb ADD COLUMN PurGrd_ColNm TEXT;
-- purchase: layout rows of the PO (report id 1) and GRN (report id 3) entry screens: line fields, totals, header fields
INSERT INTO POGrd_AlignCumFormulaSetting_tb (PurGrd_Set_Id,RepId,PurGrd_TextNm,PurGrd_ColumnNm,PurGrd_CustomizedText,PurGrd_TextWidth,PurGrd_CharWidth,PurGrd_HiddenFormula,PurGrd_Visible,PurGrd_DataType,PurGrd_Compulsary,PurGrd_ColNm,Rpt_Obj) VALUES (1, 1, 'txtParti', 'Product', '', 160, 100, 'No Formula', 'True', '', 'Yes', '1', '');
INSERT INTO POGrd_AlignCumFormulaSetting_tb (PurGrd_Set_Id,RepId,PurGrd_TextNm,PurGrd_ColumnNm,PurGrd_CustomizedText,PurGrd_TextWidth,PurGrd_CharWidth,PurGrd_HiddenFormula,PurGrd_Visible,PurGrd_DataType,PurGrd_Compulsary,PurGrd_ColNm,Rpt_Obj) VALUES (2, 1, 'cmbSize', 'Size', '', 80, 50, 'No Formula', 'True', '', 'No', '37', '');
INSERT INTO POGrd_AlignCumFormulaSetting_tb (PurGrd_Set_Id,RepId,PurGrd_TextNm,PurGrd_ColumnNm,PurGrd_CustomizedText,PurGrd_TextWidth,PurGrd_CharWidth,PurGrd_HiddenFormula,PurGrd_Visible,PurGrd_DataType,PurGrd_Compulsary,PurGrd_ColNm,Rpt_Obj) VALUES (3, 1, 'txtSubHead', 'Description', '', 200, 255, 'No Formula', 'True', '', 'No', '2', '');
INSERT INTO POGrd_AlignCumFormulaSetting_tb (PurGrd_Set_Id,RepId,PurGrd_TextNm,PurGrd_ColumnNm,PurGrd_CustomizedText,PurGrd_TextWidth,PurGrd_CharWidth,PurGrd_HiddenFormula,PurGrd_Visible,PurGrd_DataType,PurGrd_Compulsary,PurGrd_ColNm,Rpt_Obj) VALUES (4, 1, 'txtQty', 'Qty', '', 60, 10, 'No Formula', 'True', 'Numeric', 'Yes', '3', '');
INSERT INTO POGrd_AlignCumFormulaSetting_tb (PurGrd_Set_Id,RepId,PurGrd_TextNm,PurGrd_ColumnNm,PurGrd_CustomizedText,PurGrd_TextWidth,PurGrd_CharWidth,PurGrd_HiddenFormula,PurGrd_Visible,PurGrd_DataType,PurGrd_Compulsary,PurGrd_ColNm,Rpt_Obj) VALUES (5, 1, 'cmbUnit', 'Unit', '', 70, 20, 'No Formula', 'True', '', 'No', '4', '');
INSERT INTO POGrd_AlignCumFormulaSetting_tb (PurGrd_Set_Id,RepId,PurGrd_TextNm,PurGrd_ColumnNm,PurGrd_CustomizedText,PurGrd_TextWidth,PurGrd_CharWidth,PurGrd_HiddenFormula,PurGrd_Visible,PurGrd_DataType,PurGrd_Compulsary,PurGrd_ColNm,Rpt_Obj) VALUES (6, 1, 'txtPer', 'Per', '', 40, 10, 'No Formula', 'False', 'Numeric', 'No', '5', '');
INSERT INTO POGrd_AlignCumFormulaSetting_tb (PurGrd_Set_Id,RepId,PurGrd_TextNm,PurGrd_ColumnNm,PurGrd_CustomizedText,PurGrd_TextWidth,PurGrd_CharWidth,PurGrd_HiddenFormula,PurGrd_Visible,PurGrd_DataType,PurGrd_Compulsary,PurGrd_ColNm,Rpt_Obj) VALUES (7, 1, 'txtRate', 'Rate', '', 80, 15, 'No Formula', 'True', 'Numeric', 'No', '6', '');
INSERT INTO POGrd_AlignCumFormulaSetting_tb (PurGrd_Set_Id,RepId,PurGrd_TextNm,PurGrd_ColumnNm,PurGrd_CustomizedText,PurGrd_TextWidth,PurGrd_CharWidth,PurGrd_HiddenFormula,PurGrd_Visible,PurGrd_DataType,PurGrd_Compulsary,PurGrd_ColNm,Rpt_Obj) VALUES (8, 1, 'txtDisPer', 'Disc %', '', 50, 6, 'No Formula', 'False', 'Numeric', 'No', '7', '');
INSERT INTO POGrd_AlignCumFormulaSetting_tb (PurGrd_Set_Id,RepId,PurGrd_TextNm,PurGrd_ColumnNm,PurGrd_CustomizedText,PurGrd_TextWidth,PurGrd_CharWidth,PurGrd_HiddenFormula,PurGrd_Visible,PurGrd_DataType,PurGrd_Compulsary,PurGrd_ColNm,Rpt_Obj) VALUES (9, 1, 'txtDisAmt', 'Disc Amt', '', 60, 15, 'txtDisAmt=|txtQty|*|txtRate|*|txtDisPer|/|~100|', 'False', 'Numeric', 'No', '8', '');
INSERT INTO POGrd_AlignCumFormulaSetting_tb (PurGrd_Set_Id,RepId,PurGrd_TextNm,PurGrd_ColumnNm,PurGrd_CustomizedText,PurGrd_TextWidth,PurGrd_CharWidth,PurGrd_HiddenFormula,PurGrd_Visible,PurGrd_DataType,PurGrd_Compulsary,PurGrd_ColNm,Rpt_Obj) VALUES (10, 1, 'txtPkg', 'P & F', '', 50, 15, 'No Formula', 'False', 'Numeric', 'No', '9', '');
INSERT INTO POGrd_AlignCumFormulaSetting_tb (PurGrd_Set_Id,RepId,PurGrd_TextNm,PurGrd_ColumnNm,PurGrd_CustomizedText,PurGrd_TextWidth,PurGrd_CharWidth,PurGrd_HiddenFormula,PurGrd_Visible,PurGrd_DataType,PurGrd_Compulsary,PurGrd_ColNm,Rpt_Obj) VALUES (11, 1, 'txtAssVal', 'Amount', '', 90, 15, 'txtAssVal=|txtQty|*|txtRate|-|txtDisAmt|+|txtPkg|', 'True', 'Numeric', 'No', '10', '');
INSERT INTO POGrd_AlignCumFormulaSetting_tb (PurGrd_Set_Id,RepId,PurGrd_TextNm,PurGrd_ColumnNm,PurGrd_CustomizedText,PurGrd_TextWidth,PurGrd_CharWidth,PurGrd_HiddenFormula,PurGrd_Visible,PurGrd_DataType,PurGrd_Compulsary,PurGrd_ColNm,Rpt_Obj) VALUES (12, 1, 'txtTaxNM1', 'Tax 1', '', 55, 20, 'No Formula', 'True', '', 'No', '11', '');
INSERT INTO POGrd_AlignCumFormulaSetting_tb (PurGrd_Set_Id,RepId,PurGrd_TextNm,PurGrd_ColumnNm,PurGrd_CustomizedText,PurGrd_TextWidth,PurGrd_CharWidth,PurGrd_HiddenFormula,PurGrd_Visible,PurGrd_DataType,PurGrd_Compulsary,PurGrd_ColNm,Rpt_Obj) VALUES (13, 1, 'txtTaxPer1', '%', '', 45, 6, 'No Formula', 'True', 'Numeric', 'No', '12', '');
INSERT INTO POGrd_AlignCumFormulaSetting_tb (PurGrd_Set_Id,RepId,PurGrd_TextNm,PurGrd_ColumnNm,PurGrd_CustomizedText,PurGrd_TextWidth,PurGrd_CharWidth,PurGrd_HiddenFormula,PurGrd_Visible,PurGrd_DataType,PurGrd_Compulsary,PurGrd_ColNm,Rpt_Obj) VALUES (14, 1, 'txtTaxAmt1', 'Tax 1 Amt', '', 70, 15, 'txtTaxAmt1=|txtAssVal|*|txtTaxPer1|/|~100|', 'True', 'Numeric', 'No', '13', '');
INSERT INTO POGrd_AlignCumFormulaSetting_tb (PurGrd_Set_Id,RepId,PurGrd_TextNm,PurGrd_ColumnNm,PurGrd_CustomizedText,PurGrd_TextWidth,PurGrd_CharWidth,PurGrd_HiddenFormula,PurGrd_Visible,PurGrd_DataType,PurGrd_Compulsary,PurGrd_ColNm,Rpt_Obj) VALUES (15, 1, 'txtTaxNM2', 'Tax 2', '', 55, 20, 'No Formula', 'True', '', 'No', '14', '');
INSERT INTO POGrd_AlignCumFormulaSetting_tb (PurGrd_Set_Id,RepId,PurGrd_TextNm,PurGrd_ColumnNm,PurGrd_CustomizedText,PurGrd_TextWidth,PurGrd_CharWidth,PurGrd_HiddenFormula,PurGrd_Visible,PurGrd_DataType,PurGrd_Compulsary,PurGrd_ColNm,Rpt_Obj) VALUES (16, 1, 'txtTaxPer2', '%', '', 45, 6, 'No Formula', 'True', 'Numeric', 'No', '15', '');
INSERT INTO POGrd_AlignCumFormulaSetting_tb (PurGrd_Set_Id,RepId,PurGrd_TextNm,PurGrd_ColumnNm,PurGrd_CustomizedText,PurGrd_TextWidth,PurGrd_CharWidth,PurGrd_HiddenFormula,PurGrd_Visible,PurGrd_DataType,PurGrd_Compulsary,PurGrd_ColNm,Rpt_Obj) VALUES (17, 1, 'txtTaxAmt2', 'Tax 2 Amt', '', 70, 15, 'txtTaxAmt2=|txtAssVal|*|txtTaxPer2|/|~100|', 'True', 'Numeric', 'No', '16', '');
INSERT INTO POGrd_AlignCumFormulaSetting_tb (PurGrd_Set_Id,RepId,PurGrd_TextNm,PurGrd_ColumnNm,PurGrd_CustomizedText,PurGrd_TextWidth,PurGrd_CharWidth,PurGrd_HiddenFormula,PurGrd_Visible,PurGrd_DataType,PurGrd_Compulsary,PurGrd_ColNm,Rpt_Obj) VALUES (18, 1, 'txtTaxNM3', 'Tax 3', '', 55, 20, 'No Formula', 'True', '', 'No', '17', '');
INSERT INTO POGrd_AlignCumFormulaSetting_tb (PurGrd_Set_Id,RepId,PurGrd_TextNm,PurGrd_ColumnNm,PurGrd_CustomizedText,PurGrd_TextWidth,PurGrd_CharWidth,PurGrd_HiddenFormula,PurGrd_Visible,PurGrd_DataType,PurGrd_Compulsary,PurGrd_ColNm,Rpt_Obj) VALUES (19, 1, 'txtTaxPer3', '%', '', 45, 6, 'No Formula', 'True', 'Numeric', 'No', '18', '');
INSERT INTO POGrd_AlignCumFormulaSetting_tb (PurGrd_Set_Id,RepId,PurGrd_TextNm,PurGrd_ColumnNm,PurGrd_CustomizedText,PurGrd_TextWidth,PurGrd_CharWidth,PurGrd_HiddenFormula,PurGrd_Visible,PurGrd_DataType,PurGrd_Compulsary,PurGrd_ColNm,Rpt_Obj) VALUES (20, 1, 'txtTaxAmt3', 'Tax 3 Amt', '', 70, 15, 'txtTaxAmt3=|txtAssVal|*|txtTaxPer3|/|~100|', 'True', 'Numeric', 'No', '19', '');
INSERT INTO POGrd_AlignCumFormulaSetting_tb (PurGrd_Set_Id,RepId,PurGrd_TextNm,PurGrd_ColumnNm,PurGrd_CustomizedText,PurGrd_TextWidth,PurGrd_CharWidth,PurGrd_HiddenFormula,PurGrd_Visible,PurGrd_DataType,PurGrd_Compulsary,PurGrd_ColNm,Rpt_Obj) VALUES (21, 1, 'txtOth', 'Other', '', 70, 50, 'No Formula', 'False', '', 'No', '20', '');
INSERT INTO POGrd_AlignCumFormulaSetting_tb (PurGrd_Set_Id,RepId,PurGrd_TextNm,PurGrd_ColumnNm,PurGrd_CustomizedText,PurGrd_TextWidth,PurGrd_CharWidth,PurGrd_HiddenFormula,PurGrd_Visible,PurGrd_DataType,PurGrd_Compulsary,PurGrd_ColNm,Rpt_Obj) VALUES (22, 1, 'txtOthAmt', 'Other Amt', '', 65, 15, 'No Formula', 'False', 'Numeric', 'No', '21', '');
INSERT INTO POGrd_AlignCumFormulaSetting_tb (PurGrd_Set_Id,RepId,PurGrd_TextNm,PurGrd_ColumnNm,PurGrd_CustomizedText,PurGrd_TextWidth,PurGrd_CharWidth,PurGrd_HiddenFormula,PurGrd_Visible,PurGrd_DataType,PurGrd_Compulsary,PurGrd_ColNm,Rpt_Obj) VALUES (23, 1, 'txtGrdTot', 'Total', '', 90, 15, 'txtGrdTot=|txtAssVal|+|txtTaxAmt1|+|txtTaxAmt2|+|txtTaxAmt3|+|txtOthAmt|', 'True', 'Numeric', 'No', '22', '');
INSERT INTO POGrd_AlignCumFormulaSetting_tb (PurGrd_Set_Id,RepId,PurGrd_TextNm,PurGrd_ColumnNm,PurGrd_CustomizedText,PurGrd_TextWidth,PurGrd_CharWidth,PurGrd_HiddenFormula,PurGrd_Visible,PurGrd_DataType,PurGrd_Compulsary,PurGrd_ColNm,Rpt_Obj) VALUES (24, 1, 'txtWdth', 'Width', '', 50, 10, 'No Formula', 'False', '', 'No', '23', '');
INSERT INTO POGrd_AlignCumFormulaSetting_tb (PurGrd_Set_Id,RepId,PurGrd_TextNm,PurGrd_ColumnNm,PurGrd_CustomizedText,PurGrd_TextWidth,PurGrd_CharWidth,PurGrd_HiddenFormula,PurGrd_Visible,PurGrd_DataType,PurGrd_Compulsary,PurGrd_ColNm,Rpt_Obj) VALUES (25, 1, 'txtHgt', 'Height', '', 50, 10, 'No Formula', 'False', '', 'No', '24', '');
INSERT INTO POGrd_AlignCumFormulaSetting_tb (PurGrd_Set_Id,RepId,PurGrd_TextNm,PurGrd_ColumnNm,PurGrd_CustomizedText,PurGrd_TextWidth,PurGrd_CharWidth,PurGrd_HiddenFormula,PurGrd_Visible,PurGrd_DataType,PurGrd_Compulsary,PurGrd_ColNm,Rpt_Obj) VALUES (26, 1, 'txtDpth', 'Depth', '', 50, 10, 'No Formula', 'False', '', 'No', '25', '');
INSERT INTO POGrd_AlignCumFormulaSetting_tb (PurGrd_Set_Id,RepId,PurGrd_TextNm,PurGrd_ColumnNm,PurGrd_CustomizedText,PurGrd_TextWidth,PurGrd_CharWidth,PurGrd_HiddenFormula,PurGrd_Visible,PurGrd_DataType,PurGrd_Compulsary,PurGrd_ColNm,Rpt_Obj) VALUES (27, 1, 'txtLen', 'Length', '', 50, 10, 'No Formula', 'False', '', 'No', '26', '');
INSERT INTO POGrd_AlignCumFormulaSetting_tb (PurGrd_Set_Id,RepId,PurGrd_TextNm,PurGrd_ColumnNm,PurGrd_CustomizedText,PurGrd_TextWidth,PurGrd_CharWidth,PurGrd_HiddenFormula,PurGrd_Visible,PurGrd_DataType,PurGrd_Compulsary,PurGrd_ColNm,Rpt_Obj) VALUES (28, 1, 'txtCol1', 'Custom 1', '', 60, 50, 'No Formula', 'False', '', 'No', '27', '');
INSERT INTO POGrd_AlignCumFormulaSetting_tb (PurGrd_Set_Id,RepId,PurGrd_TextNm,PurGrd_ColumnNm,PurGrd_CustomizedText,PurGrd_TextWidth,PurGrd_CharWidth,PurGrd_HiddenFormula,PurGrd_Visible,PurGrd_DataType,PurGrd_Compulsary,PurGrd_ColNm,Rpt_Obj) VALUES (29, 1, 'txtCol2', 'Custom 2', '', 60, 50, 'No Formula', 'False', '', 'No', '28', '');
INSERT INTO POGrd_AlignCumFormulaSetting_tb (PurGrd_Set_Id,RepId,PurGrd_TextNm,PurGrd_ColumnNm,PurGrd_CustomizedText,PurGrd_TextWidth,PurGrd_CharWidth,PurGrd_HiddenFormula,PurGrd_Visible,PurGrd_DataType,PurGrd_Compulsary,PurGrd_ColNm,Rpt_Obj) VALUES (30, 1, 'txtCol3', 'Custom 3', '', 60, 50, 'No Formula', 'False', '', 'No', '29', '');
INSERT INTO POGrd_AlignCumFormulaSetting_tb (PurGrd_Set_Id,RepId,PurGrd_TextNm,PurGrd_ColumnNm,PurGrd_CustomizedText,PurGrd_TextWidth,PurGrd_CharWidth,PurGrd_HiddenFormula,PurGrd_Visible,PurGrd_DataType,PurGrd_Compulsary,PurGrd_ColNm,Rpt_Obj) VALUES (31, 1, 'txtCol4', 'Custom 4', '', 60, 50, 'No Formula', 'False', '', 'No', '30', '');
INSERT INTO POGrd_AlignCumFormulaSetting_tb (PurGrd_Set_Id,RepId,PurGrd_TextNm,PurGrd_ColumnNm,PurGrd_CustomizedText,PurGrd_TextWidth,PurGrd_CharWidth,PurGrd_HiddenFormula,PurGrd_Visible,PurGrd_DataType,PurGrd_Compulsary,PurGrd_ColNm,Rpt_Obj) VALUES (32, 1, 'txtCol5', 'Custom 5', '', 60, 50, 'No Formula', 'False', '', 'No', '31', '');
INSERT INTO PO_AlignCumFormulaSetting_tb (Pur_Set_Id,RepId,Pur_TextNm,Pur_ColumnNm,Pur_CustomizedText,Pur_TextWidth,Pur_lblWidth,Pur_CharWidth,Pur_HiddenFormula,Pur_Visible,Pur_lblVisible,Pur_DataType,Pur_Compulsary,Rpt_Obj) VALUES (1, 1, 'txtPurTotAmt', 'Total :', '', 100, 95, 15, 'No Formula', 'True', 'True', 'Numeric', 'No', '');
INSERT INTO PO_AlignCumFormulaSetting_tb (Pur_Set_Id,RepId,Pur_TextNm,Pur_ColumnNm,Pur_CustomizedText,Pur_TextWidth,Pur_lblWidth,Pur_CharWidth,Pur_HiddenFormula,Pur_Visible,Pur_lblVisible,Pur_DataType,Pur_Compulsary,Rpt_Obj) VALUES (2, 1, 'txtPurDisPer', 'Discount % :', '', 100, 95, 15, 'No Formula', 'True', 'True', 'Numeric', 'No', '');
INSERT INTO PO_AlignCumFormulaSetting_tb (Pur_Set_Id,RepId,Pur_TextNm,Pur_ColumnNm,Pur_CustomizedText,Pur_TextWidth,Pur_lblWidth,Pur_CharWidth,Pur_HiddenFormula,Pur_Visible,Pur_lblVisible,Pur_DataType,Pur_Compulsary,Rpt_Obj) VALUES (3, 1, 'txtIPurDisAmt', 'Discount :', '', 100, 95, 15, 'txtIPurDisAmt=|txtPurTotAmt|*|txtPurDisPer|/|~100|', 'True', 'True', 'Numeric', 'No', '');
INSERT INTO PO_AlignCumFormulaSetting_tb (Pur_Set_Id,RepId,Pur_TextNm,Pur_ColumnNm,Pur_CustomizedText,Pur_TextWidth,Pur_lblWidth,Pur_CharWidth,Pur_HiddenFormula,Pur_Visible,Pur_lblVisible,Pur_DataType,Pur_Compulsary,Rpt_Obj) VALUES (4, 1, 'txtPurPkg', 'P & F :', '', 100, 95, 15, 'No Formula', 'True', 'True', 'Numeric', 'No', '');
INSERT INTO PO_AlignCumFormulaSetting_tb (Pur_Set_Id,RepId,Pur_TextNm,Pur_ColumnNm,Pur_CustomizedText,Pur_TextWidth,Pur_lblWidth,Pur_CharWidth,Pur_HiddenFormula,Pur_Visible,Pur_lblVisible,Pur_DataType,Pur_Compulsary,Rpt_Obj) VALUES (5, 1, 'txtSub', 'Sub Total :', '', 100, 95, 15, 'txtSub=|txtPurTotAmt|-|txtIPurDisAmt|+|txtPurPkg|', 'True', 'True', 'Numeric', 'No', '');
INSERT INTO PO_AlignCumFormulaSetting_tb (Pur_Set_Id,RepId,Pur_TextNm,Pur_ColumnNm,Pur_CustomizedText,Pur_TextWidth,Pur_lblWidth,Pur_CharWidth,Pur_HiddenFormula,Pur_Visible,Pur_lblVisible,Pur_DataType,Pur_Compulsary,Rpt_Obj) VALUES (6, 1, 'txtPurTaxNm1', 'Tax 1 :', '', 100, 95, 15, 'No Formula', 'True', 'True', '', 'No', '');
INSERT INTO PO_AlignCumFormulaSetting_tb (Pur_Set_Id,RepId,Pur_TextNm,Pur_ColumnNm,Pur_CustomizedText,Pur_TextWidth,Pur_lblWidth,Pur_CharWidth,Pur_HiddenFormula,Pur_Visible,Pur_lblVisible,Pur_DataType,Pur_Compulsary,Rpt_Obj) VALUES (7, 1, 'txtPurTaxPer1', 'Tax 1 % :', '', 100, 95, 15, 'No Formula', 'True', 'True', 'Numeric', 'No', '');
INSERT INTO PO_AlignCumFormulaSetting_tb (Pur_Set_Id,RepId,Pur_TextNm,Pur_ColumnNm,Pur_CustomizedText,Pur_TextWidth,Pur_lblWidth,Pur_CharWidth,Pur_HiddenFormula,Pur_Visible,Pur_lblVisible,Pur_DataType,Pur_Compulsary,Rpt_Obj) VALUES (8, 1, 'txtPurTaxAmt1', 'Tax 1 Amt :', '', 100, 95, 15, 'txtPurTaxAmt1=|txtSub|*|txtPurTaxPer1|/|~100|', 'True', 'True', 'Numeric', 'No', '');
INSERT INTO PO_AlignCumFormulaSetting_tb (Pur_Set_Id,RepId,Pur_TextNm,Pur_ColumnNm,Pur_CustomizedText,Pur_TextWidth,Pur_lblWidth,Pur_CharWidth,Pur_HiddenFormula,Pur_Visible,Pur_lblVisible,Pur_DataType,Pur_Compulsary,Rpt_Obj) VALUES (9, 1, 'txtPurTaxNM2', 'Tax 2 :', '', 100, 95, 15, 'No Formula', 'True', 'True', '', 'No', '');
INSERT INTO PO_AlignCumFormulaSetting_tb (Pur_Set_Id,RepId,Pur_TextNm,Pur_ColumnNm,Pur_CustomizedText,Pur_TextWidth,Pur_lblWidth,Pur_CharWidth,Pur_HiddenFormula,Pur_Visible,Pur_lblVisible,Pur_DataType,Pur_Compulsary,Rpt_Obj) VALUES (10, 1, 'txtPurTaxPer2', 'Tax 2 % :', '', 100, 95, 15, 'No Formula', 'True', 'True', 'Numeric', 'No', '');
INSERT INTO PO_AlignCumFormulaSetting_tb (Pur_Set_Id,RepId,Pur_TextNm,Pur_ColumnNm,Pur_CustomizedText,Pur_TextWidth,Pur_lblWidth,Pur_CharWidth,Pur_HiddenFormula,Pur_Visible,Pur_lblVisible,Pur_DataType,Pur_Compulsary,Rpt_Obj) VALUES (11, 1, 'txtPurTaxAmt2', 'Tax 2 Amt :', '', 100, 95, 15, 'txtPurTaxAmt2=|txtSub|*|txtPurTaxPer2|/|~100|', 'True', 'True', 'Numeric', 'No', '');
INSERT INTO PO_AlignCumFormulaSetting_tb (Pur_Set_Id,RepId,Pur_TextNm,Pur_ColumnNm,Pur_CustomizedText,Pur_TextWidth,Pur_lblWidth,Pur_CharWidth,Pur_HiddenFormula,Pur_Visible,Pur_lblVisible,Pur_DataType,Pur_Compulsary,Rpt_Obj) VALUES (12, 1, 'txtPurTaxNM3', 'Tax 3 :', '', 100, 95, 15, 'No Formula', 'True', 'True', '', 'No', '');
INSERT INTO PO_AlignCumFormulaSetting_tb (Pur_Set_Id,RepId,Pur_TextNm,Pur_ColumnNm,Pur_CustomizedText,Pur_TextWidth,Pur_lblWidth,Pur_CharWidth,Pur_HiddenFormula,Pur_Visible,Pur_lblVisible,Pur_DataType,Pur_Compulsary,Rpt_Obj) VALUES (13, 1, 'txtPurTaxPer3', 'Tax 3 % :', '', 100, 95, 15, 'No Formula', 'True', 'True', 'Numeric', 'No', '');
INSERT INTO PO_AlignCumFormulaSetting_tb (Pur_Set_Id,RepId,Pur_TextNm,Pur_ColumnNm,Pur_CustomizedText,Pur_TextWidth,Pur_lblWidth,Pur_CharWidth,Pur_HiddenFormula,Pur_Visible,Pur_lblVisible,Pur_DataType,Pur_Compulsary,Rpt_Obj) VALUES (14, 1, 'txtPurTaxAmt3', 'Tax 3 Amt :', '', 100, 95, 15, 'txtPurTaxAmt3=|txtSub|*|txtPurTaxPer3|/|~100|', 'True', 'True', 'Numeric', 'No', '');
INSERT INTO PO_AlignCumFormulaSetting_tb (Pur_Set_Id,RepId,Pur_TextNm,Pur_ColumnNm,Pur_CustomizedText,Pur_TextWidth,Pur_lblWidth,Pur_CharWidth,Pur_HiddenFormula,Pur_Visible,Pur_lblVisible,Pur_DataType,Pur_Compulsary,Rpt_Obj) VALUES (15, 1, 'txtPurOth', 'Other :', '', 100, 95, 15, 'No Formula', 'True', 'True', '', 'No', '');
INSERT INTO PO_AlignCumFormulaSetting_tb (Pur_Set_Id,RepId,Pur_TextNm,Pur_ColumnNm,Pur_CustomizedText,Pur_TextWidth,Pur_lblWidth,Pur_CharWidth,Pur_HiddenFormula,Pur_Visible,Pur_lblVisible,Pur_DataType,Pur_Compulsary,Rpt_Obj) VALUES (16, 1, 'txtPurOthAmt', 'Other Amt :', '', 100, 95, 15, 'No Formula', 'True', 'True', 'Numeric', 'No', '');
INSERT INTO PO_AlignCumFormulaSetting_tb (Pur_Set_Id,RepId,Pur_TextNm,Pur_ColumnNm,Pur_CustomizedText,Pur_TextWidth,Pur_lblWidth,Pur_CharWidth,Pur_HiddenFormula,Pur_Visible,Pur_lblVisible,Pur_DataType,Pur_Compulsary,Rpt_Obj) VALUES (17, 1, 'txtPurGrdTot', 'Grand Total :', '', 100, 95, 15, 'txtPurGrdTot=|txtSub|+|txtPurTaxAmt1|+|txtPurTaxAmt2|+|txtPurTaxAmt3|+|txtPurOthAmt|', 'True', 'True', 'Numeric', 'No', '');
INSERT INTO PO_AlignCumFormulaSetting_tb (Pur_Set_Id,RepId,Pur_TextNm,Pur_ColumnNm,Pur_CustomizedText,Pur_TextWidth,Pur_lblWidth,Pur_CharWidth,Pur_HiddenFormula,Pur_Visible,Pur_lblVisible,Pur_DataType,Pur_Compulsary,Rpt_Obj) VALUES (18, 1, 'txtRndof', 'Round Off :', '', 100, 95, 15, 'No Formula', 'True', 'True', 'Numeric', 'No', '');
INSERT INTO PO_AlignCumFormulaSetting_tb (Pur_Set_Id,RepId,Pur_TextNm,Pur_ColumnNm,Pur_CustomizedText,Pur_TextWidth,Pur_lblWidth,Pur_CharWidth,Pur_HiddenFormula,Pur_Visible,Pur_lblVisible,Pur_DataType,Pur_Compulsary,Rpt_Obj) VALUES (19, 1, 'txtPO', 'PO No. :', '', 140, 100, 50, 'No Formula', 'True', 'True', '', 'Yes', '');
INSERT INTO PO_AlignCumFormulaSetting_tb (Pur_Set_Id,RepId,Pur_TextNm,Pur_ColumnNm,Pur_CustomizedText,Pur_TextWidth,Pur_lblWidth,Pur_CharWidth,Pur_HiddenFormula,Pur_Visible,Pur_lblVisible,Pur_DataType,Pur_Compulsary,Rpt_Obj) VALUES (20, 1, 'dtpDateDt', 'Dt. :', '', 85, 35, 50, 'No Formula', 'True', 'True', '', 'No', '');
INSERT INTO PO_AlignCumFormulaSetting_tb (Pur_Set_Id,RepId,Pur_TextNm,Pur_ColumnNm,Pur_CustomizedText,Pur_TextWidth,Pur_lblWidth,Pur_CharWidth,Pur_HiddenFormula,Pur_Visible,Pur_lblVisible,Pur_DataType,Pur_Compulsary,Rpt_Obj) VALUES (21, 1, 'txtOrdr', 'Order No. :', '', 140, 100, 50, 'No Formula', 'True', 'True', '', 'No', '');
INSERT INTO PO_AlignCumFormulaSetting_tb (Pur_Set_Id,RepId,Pur_TextNm,Pur_ColumnNm,Pur_CustomizedText,Pur_TextWidth,Pur_lblWidth,Pur_CharWidth,Pur_HiddenFormula,Pur_Visible,Pur_lblVisible,Pur_DataType,Pur_Compulsary,Rpt_Obj) VALUES (22, 1, 'dtpOrdrDt', 'Dt. :', '', 85, 35, 50, 'No Formula', 'True', 'True', '', 'No', '');
INSERT INTO PO_AlignCumFormulaSetting_tb (Pur_Set_Id,RepId,Pur_TextNm,Pur_ColumnNm,Pur_CustomizedText,Pur_TextWidth,Pur_lblWidth,Pur_CharWidth,Pur_HiddenFormula,Pur_Visible,Pur_lblVisible,Pur_DataType,Pur_Compulsary,Rpt_Obj) VALUES (23, 1, 'cmbDelType', 'Dispatch Thr. :', '', 140, 100, 50, 'No Formula', 'True', 'True', '', 'No', '');
INSERT INTO PO_AlignCumFormulaSetting_tb (Pur_Set_Id,RepId,Pur_TextNm,Pur_ColumnNm,Pur_CustomizedText,Pur_TextWidth,Pur_lblWidth,Pur_CharWidth,Pur_HiddenFormula,Pur_Visible,Pur_lblVisible,Pur_DataType,Pur_Compulsary,Rpt_Obj) VALUES (24, 1, 'txtRevPO', 'Revised PO :', '', 140, 100, 50, 'No Formula', 'True', 'True', '', 'No', '');
INSERT INTO PO_AlignCumFormulaSetting_tb (Pur_Set_Id,RepId,Pur_TextNm,Pur_ColumnNm,Pur_CustomizedText,Pur_TextWidth,Pur_lblWidth,Pur_CharWidth,Pur_HiddenFormula,Pur_Visible,Pur_lblVisible,Pur_DataType,Pur_Compulsary,Rpt_Obj) VALUES (25, 1, 'txtCustm', 'Custom 1 :', '', 140, 100, 50, 'No Formula', 'False', 'False', '', 'No', '');
INSERT INTO PO_AlignCumFormulaSetting_tb (Pur_Set_Id,RepId,Pur_TextNm,Pur_ColumnNm,Pur_CustomizedText,Pur_TextWidth,Pur_lblWidth,Pur_CharWidth,Pur_HiddenFormula,Pur_Visible,Pur_lblVisible,Pur_DataType,Pur_Compulsary,Rpt_Obj) VALUES (26, 1, 'txtCustm2', 'Custom 2 :', '', 140, 100, 50, 'No Formula', 'False', 'False', '', 'No', '');
INSERT INTO PO_AlignCumFormulaSetting_tb (Pur_Set_Id,RepId,Pur_TextNm,Pur_ColumnNm,Pur_CustomizedText,Pur_TextWidth,Pur_lblWidth,Pur_CharWidth,Pur_HiddenFormula,Pur_Visible,Pur_lblVisible,Pur_DataType,Pur_Compulsary,Rpt_Obj) VALUES (27, 1, 'txtCustm3', 'Custom 3 :', '', 140, 100, 50, 'No Formula', 'False', 'False', '', 'No', '');
INSERT INTO PO_AlignCumFormulaSetting_tb (Pur_Set_Id,RepId,Pur_TextNm,Pur_ColumnNm,Pur_CustomizedText,Pur_TextWidth,Pur_lblWidth,Pur_CharWidth,Pur_HiddenFormula,Pur_Visible,Pur_lblVisible,Pur_DataType,Pur_Compulsary,Rpt_Obj) VALUES (28, 1, 'txtCustm4', 'Custom 4 :', '', 140, 100, 50, 'No Formula', 'False', 'False', '', 'No', '');
INSERT INTO GRN_AlignCumFormulaSetting_tb (GRN_Set_Id,RepId,GRN_TextNm,GRN_ColumnNm,GRN_CustomizedText,GRN_TextWidth,GRN_lblWidth,GRN_CharWidth,GRN_HiddenFormula,GRN_Visible,GRN_lblVisible,GRN_DataType) VALUES (1, 3, 'txtPurTotAmt', 'Total :', '', 100, 95, 15, 'No Formula', 'True', 'True', 'Numeric');
INSERT INTO GRN_AlignCumFormulaSetting_tb (GRN_Set_Id,RepId,GRN_TextNm,GRN_ColumnNm,GRN_CustomizedText,GRN_TextWidth,GRN_lblWidth,GRN_CharWidth,GRN_HiddenFormula,GRN_Visible,GRN_lblVisible,GRN_DataType) VALUES (2, 3, 'txtPurDisPer', 'Discount % :', '', 100, 95, 15, 'No Formula', 'True', 'True', 'Numeric');
INSERT INTO GRN_AlignCumFormulaSetting_tb (GRN_Set_Id,RepId,GRN_TextNm,GRN_ColumnNm,GRN_CustomizedText,GRN_TextWidth,GRN_lblWidth,GRN_CharWidth,GRN_HiddenFormula,GRN_Visible,GRN_lblVisible,GRN_DataType) VALUES (3, 3, 'txtIPurDisAmt', 'Discount :', '', 100, 95, 15, 'txtIPurDisAmt=|txtPurTotAmt|*|txtPurDisPer|/|~100|', 'True', 'True', 'Numeric');
INSERT INTO GRN_AlignCumFormulaSetting_tb (GRN_Set_Id,RepId,GRN_TextNm,GRN_ColumnNm,GRN_CustomizedText,GRN_TextWidth,GRN_lblWidth,GRN_CharWidth,GRN_HiddenFormula,GRN_Visible,GRN_lblVisible,GRN_DataType) VALUES (4, 3, 'txtPurPkg', 'P & F :', '', 100, 95, 15, 'No Formula', 'True', 'True', 'Numeric');
INSERT INTO GRN_AlignCumFormulaSetting_tb (GRN_Set_Id,RepId,GRN_TextNm,GRN_ColumnNm,GRN_CustomizedText,GRN_TextWidth,GRN_lblWidth,GRN_CharWidth,GRN_HiddenFormula,GRN_Visible,GRN_lblVisible,GRN_DataType) VALUES (5, 3, 'txtSub', 'Sub Total :', '', 100, 95, 15, 'txtSub=|txtPurTotAmt|-|txtIPurDisAmt|+|txtPurPkg|', 'True', 'True', 'Numeric');
INSERT INTO GRN_AlignCumFormulaSetting_tb (GRN_Set_Id,RepId,GRN_TextNm,GRN_ColumnNm,GRN_CustomizedText,GRN_TextWidth,GRN_lblWidth,GRN_CharWidth,GRN_HiddenFormula,GRN_Visible,GRN_lblVisible,GRN_DataType) VALUES (6, 3, 'txtPurTaxNm1', 'Tax 1 :', '', 100, 95, 15, 'No Formula', 'True', 'True', '');
INSERT INTO GRN_AlignCumFormulaSetting_tb (GRN_Set_Id,RepId,GRN_TextNm,GRN_ColumnNm,GRN_CustomizedText,GRN_TextWidth,GRN_lblWidth,GRN_CharWidth,GRN_HiddenFormula,GRN_Visible,GRN_lblVisible,GRN_DataType) VALUES (7, 3, 'txtPurTaxPer1', 'Tax 1 % :', '', 100, 95, 15, 'No Formula', 'True', 'True', 'Numeric');
INSERT INTO GRN_AlignCumFormulaSetting_tb (GRN_Set_Id,RepId,GRN_TextNm,GRN_ColumnNm,GRN_CustomizedText,GRN_TextWidth,GRN_lblWidth,GRN_CharWidth,GRN_HiddenFormula,GRN_Visible,GRN_lblVisible,GRN_DataType) VALUES (8, 3, 'txtPurTaxAmt1', 'Tax 1 Amt :', '', 100, 95, 15, 'txtPurTaxAmt1=|txtSub|*|txtPurTaxPer1|/|~100|', 'True', 'True', 'Numeric');
INSERT INTO GRN_AlignCumFormulaSetting_tb (GRN_Set_Id,RepId,GRN_TextNm,GRN_ColumnNm,GRN_CustomizedText,GRN_TextWidth,GRN_lblWidth,GRN_CharWidth,GRN_HiddenFormula,GRN_Visible,GRN_lblVisible,GRN_DataType) VALUES (9, 3, 'txtPurTaxNM2', 'Tax 2 :', '', 100, 95, 15, 'No Formula', 'True', 'True', '');
INSERT INTO GRN_AlignCumFormulaSetting_tb (GRN_Set_Id,RepId,GRN_TextNm,GRN_ColumnNm,GRN_CustomizedText,GRN_TextWidth,GRN_lblWidth,GRN_CharWidth,GRN_HiddenFormula,GRN_Visible,GRN_lblVisible,GRN_DataType) VALUES (10, 3, 'txtPurTaxPer2', 'Tax 2 % :', '', 100, 95, 15, 'No Formula', 'True', 'True', 'Numeric');
INSERT INTO GRN_AlignCumFormulaSetting_tb (GRN_Set_Id,RepId,GRN_TextNm,GRN_ColumnNm,GRN_CustomizedText,GRN_TextWidth,GRN_lblWidth,GRN_CharWidth,GRN_HiddenFormula,GRN_Visible,GRN_lblVisible,GRN_DataType) VALUES (11, 3, 'txtPurTaxAmt2', 'Tax 2 Amt :', '', 100, 95, 15, 'txtPurTaxAmt2=|txtSub|*|txtPurTaxPer2|/|~100|', 'True', 'True', 'Numeric');
INSERT INTO GRN_AlignCumFormulaSetting_tb (GRN_Set_Id,RepId,GRN_TextNm,GRN_ColumnNm,GRN_CustomizedText,GRN_TextWidth,GRN_lblWidth,GRN_CharWidth,GRN_HiddenFormula,GRN_Visible,GRN_lblVisible,GRN_DataType) VALUES (12, 3, 'txtPurTaxNM3', 'Tax 3 :', '', 100, 95, 15, 'No Formula', 'True', 'True', '');
INSERT INTO GRN_AlignCumFormulaSetting_tb (GRN_Set_Id,RepId,GRN_TextNm,GRN_ColumnNm,GRN_CustomizedText,GRN_TextWidth,GRN_lblWidth,GRN_CharWidth,GRN_HiddenFormula,GRN_Visible,GRN_lblVisible,GRN_DataType) VALUES (13, 3, 'txtPurTaxPer3', 'Tax 3 % :', '', 100, 95, 15, 'No Formula', 'True', 'True', 'Numeric');
INSERT INTO GRN_AlignCumFormulaSetting_tb (GRN_Set_Id,RepId,GRN_TextNm,GRN_ColumnNm,GRN_CustomizedText,GRN_TextWidth,GRN_lblWidth,GRN_CharWidth,GRN_HiddenFormula,GRN_Visible,GRN_lblVisible,GRN_DataType) VALUES (14, 3, 'txtPurTaxAmt3', 'Tax 3 Amt :', '', 100, 95, 15, 'txtPurTaxAmt3=|txtSub|*|txtPurTaxPer3|/|~100|', 'True', 'True', 'Numeric');
INSERT INTO GRN_AlignCumFormulaSetting_tb (GRN_Set_Id,RepId,GRN_TextNm,GRN_ColumnNm,GRN_CustomizedText,GRN_TextWidth,GRN_lblWidth,GRN_CharWidth,GRN_HiddenFormula,GRN_Visible,GRN_lblVisible,GRN_DataType) VALUES (15, 3, 'txtPurOth', 'Other :', '', 100, 95, 15, 'No Formula', 'True', 'True', '');
INSERT INTO GRN_AlignCumFormulaSetting_tb (GRN_Set_Id,RepId,GRN_TextNm,GRN_ColumnNm,GRN_CustomizedText,GRN_TextWidth,GRN_lblWidth,GRN_CharWidth,GRN_HiddenFormula,GRN_Visible,GRN_lblVisible,GRN_DataType) VALUES (16, 3, 'txtPurOthAmt', 'Other Amt :', '', 100, 95, 15, 'No Formula', 'True', 'True', 'Numeric');
INSERT INTO GRN_AlignCumFormulaSetting_tb (GRN_Set_Id,RepId,GRN_TextNm,GRN_ColumnNm,GRN_CustomizedText,GRN_TextWidth,GRN_lblWidth,GRN_CharWidth,GRN_HiddenFormula,GRN_Visible,GRN_lblVisible,GRN_DataType) VALUES (17, 3, 'txtPurGrdTot', 'Grand Total :', '', 100, 95, 15, 'txtPurGrdTot=|txtSub|+|txtPurTaxAmt1|+|txtPurTaxAmt2|+|txtPurTaxAmt3|+|txtPurOthAmt|', 'True', 'True', 'Numeric');
INSERT INTO GRN_AlignCumFormulaSetting_tb (GRN_Set_Id,RepId,GRN_TextNm,GRN_ColumnNm,GRN_CustomizedText,GRN_TextWidth,GRN_lblWidth,GRN_CharWidth,GRN_HiddenFormula,GRN_Visible,GRN_lblVisible,GRN_DataType) VALUES (18, 3, 'txtRndof', 'Round Off :', '', 100, 95, 15, 'No Formula', 'True', 'True', 'Numeric');
INSERT INTO GRN_AlignCumFormulaSetting_tb (GRN_Set_Id,RepId,GRN_TextNm,GRN_ColumnNm,GRN_CustomizedText,GRN_TextWidth,GRN_lblWidth,GRN_CharWidth,GRN_HiddenFormula,GRN_Visible,GRN_lblVisible,GRN_DataType) VALUES (19, 3, 'txtGRN', 'GRN No. :', '', 140, 100, 50, 'No Formula', 'True', 'True', '');
INSERT INTO GRN_AlignCumFormulaSetting_tb (GRN_Set_Id,RepId,GRN_TextNm,GRN_ColumnNm,GRN_CustomizedText,GRN_TextWidth,GRN_lblWidth,GRN_CharWidth,GRN_HiddenFormula,GRN_Visible,GRN_lblVisible,GRN_DataType) VALUES (20, 3, 'dtpDateDt', 'Dt. :', '', 85, 35, 50, 'No Formula', 'True', 'True', '');
INSERT INTO GRN_AlignCumFormulaSetting_tb (GRN_Set_Id,RepId,GRN_TextNm,GRN_ColumnNm,GRN_CustomizedText,GRN_TextWidth,GRN_lblWidth,GRN_CharWidth,GRN_HiddenFormula,GRN_Visible,GRN_lblVisible,GRN_DataType) VALUES (21, 3, 'txtPO', 'PO No. :', '', 140, 100, 50, 'No Formula', 'True', 'True', '');
INSERT INTO GRN_AlignCumFormulaSetting_tb (GRN_Set_Id,RepId,GRN_TextNm,GRN_ColumnNm,GRN_CustomizedText,GRN_TextWidth,GRN_lblWidth,GRN_CharWidth,GRN_HiddenFormula,GRN_Visible,GRN_lblVisible,GRN_DataType) VALUES (22, 3, 'txtOrdr', 'Bill No. :', '', 140, 100, 50, 'No Formula', 'True', 'True', '');
INSERT INTO GRN_AlignCumFormulaSetting_tb (GRN_Set_Id,RepId,GRN_TextNm,GRN_ColumnNm,GRN_CustomizedText,GRN_TextWidth,GRN_lblWidth,GRN_CharWidth,GRN_HiddenFormula,GRN_Visible,GRN_lblVisible,GRN_DataType) VALUES (23, 3, 'dtpOrdrDt', 'Dt. :', '', 85, 35, 50, 'No Formula', 'True', 'True', '');
INSERT INTO GRN_AlignCumFormulaSetting_tb (GRN_Set_Id,RepId,GRN_TextNm,GRN_ColumnNm,GRN_CustomizedText,GRN_TextWidth,GRN_lblWidth,GRN_CharWidth,GRN_HiddenFormula,GRN_Visible,GRN_lblVisible,GRN_DataType) VALUES (24, 3, 'cmbDelType', 'Dispatch Thr. :', '', 140, 100, 50, 'No Formula', 'True', 'True', '');
INSERT INTO GRN_AlignCumFormulaSetting_tb (GRN_Set_Id,RepId,GRN_TextNm,GRN_ColumnNm,GRN_CustomizedText,GRN_TextWidth,GRN_lblWidth,GRN_CharWidth,GRN_HiddenFormula,GRN_Visible,GRN_lblVisible,GRN_DataType) VALUES (25, 3, 'txtCustm', 'Custom 1 :', '', 140, 100, 50, 'No Formula', 'False', 'False', '');
INSERT INTO GRN_AlignCumFormulaSetting_tb (GRN_Set_Id,RepId,GRN_TextNm,GRN_ColumnNm,GRN_CustomizedText,GRN_TextWidth,GRN_lblWidth,GRN_CharWidth,GRN_HiddenFormula,GRN_Visible,GRN_lblVisible,GRN_DataType) VALUES (26, 3, 'txtCustm2', 'Custom 2 :', '', 140, 100, 50, 'No Formula', 'False', 'False', '');
INSERT INTO GRN_AlignCumFormulaSetting_tb (GRN_Set_Id,RepId,GRN_TextNm,GRN_ColumnNm,GRN_CustomizedText,GRN_TextWidth,GRN_lblWidth,GRN_CharWidth,GRN_HiddenFormula,GRN_Visible,GRN_lblVisible,GRN_DataType) VALUES (27, 3, 'txtCustm3', 'Custom 3 :', '', 140, 100, 50, 'No Formula', 'False', 'False', '');
INSERT INTO GRN_AlignCumFormulaSetting_tb (GRN_Set_Id,RepId,GRN_TextNm,GRN_ColumnNm,GRN_CustomizedText,GRN_TextWidth,GRN_lblWidth,GRN_CharWidth,GRN_HiddenFormula,GRN_Visible,GRN_lblVisible,GRN_DataType) VALUES (28, 3, 'txtCustm4', 'Custom 4 :', '', 140, 100, 50, 'No Formula', 'False', 'False', '');
-- products: the product table under the name the GRN, PO, credit and debit note edit paths and the report wizard read
CREATE VIEW Raw_Product_dtls AS SELECT * FROM Product_Details_tb;
