' Declares the fields and the constructor of the main window's partial class: the menu items,
' panels, labels, grid, calendar and timers laid out by the designer, plus the form's working
' state. Two OleDb connections are built from module-level connection strings as field
' initialisers, and these run before the constructor body calls InitializeComponent. Other fields
' hold text state, a drag flag with mouse coordinates, counters and a thread reference for use
' across the class. The class also imports Win32 SetSystemTime together with a SYSTEMTIME layout
' that matches it.
Imports System.Data.OleDb
Imports System.Threading
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports Microsoft.Office.Interop
Imports Microsoft.VisualBasic.ApplicationServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmNewMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These control fields are WithEvents, so assigning a different control to one moves its
    ''' Handles-clause handlers from the old instance to the new one. Renaming a field means
    ''' renaming it in every Handles clause that names it.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pnlPage As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbPages As System.Windows.Forms.ComboBox
    Friend WithEvents CheckForUpdateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomerPhBookToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SupplierPhBookToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpdateGRNNOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PartyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddNewCustToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomerLilstToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SupplierToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddNewSupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SupplierListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SupplierPaymentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomerPaymentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EmailSetupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StockReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurchaseReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MaterialPendingReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProductRankingReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents POReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChallanPreviewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InvoicePreviewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreditNoteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CrdNewNoteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreditNoteListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ApplyFormulaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DebitNtoteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DbtNewNoteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DebitNoteListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreditPreviewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DebitNotePreviewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LogOffToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangePasswordToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShortcutKeysToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LowLevelStockReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurchaseItemWiseReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GRNReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalesReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalesItemWiseReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomerLedgerReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SupplierLedgerReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LiabilityReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutStandingReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MegeDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tblInner As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pnlCal As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblSeleDt As System.Windows.Forms.Label
    Friend WithEvents lblPreMon As System.Windows.Forms.Label
    Friend WithEvents lblNxtMon As System.Windows.Forms.Label
    Friend WithEvents lblPreDt As System.Windows.Forms.Label
    Friend WithEvents lblNxDt As System.Windows.Forms.Label
    Friend WithEvents lblYear As System.Windows.Forms.Label
    Friend WithEvents lblDay As System.Windows.Forms.Label
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents lblMonth As System.Windows.Forms.Label
    Friend WithEvents tblDataMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents pnlStockList As System.Windows.Forms.Panel
    Friend WithEvents lblMsg As System.Windows.Forms.Label
    ''' <summary>
    ''' The grid's columns are separate fields, so code can reach a column by field as well as by
    ''' index. The order of these declarations has no effect on the order the columns appear in.
    ''' </summary>
    Friend WithEvents dgvLiveLst As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents calDt As System.Windows.Forms.MonthCalendar
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents lblfullDAte As System.Windows.Forms.Label
    Friend WithEvents pnlModeDetails As System.Windows.Forms.Panel
    Friend WithEvents pnlTagTrail As System.Windows.Forms.Panel
    Friend WithEvents lblTag As System.Windows.Forms.Label
    Friend WithEvents pnlTagLin As System.Windows.Forms.Panel
    Friend WithEvents pnlContTrial As System.Windows.Forms.Panel
    Friend WithEvents picPnlClose As System.Windows.Forms.PictureBox
    Friend WithEvents lblTrialDaysLeft As System.Windows.Forms.Label
    Friend WithEvents btnRegister As System.Windows.Forms.Button
    ''' <summary>
    ''' These are Windows Forms timers, so their Tick handlers run on the UI thread and may touch
    ''' controls directly. A slow Tick freezes the window and delays the next tick; the ticks do not
    ''' overlap.
    ''' </summary>
    Friend WithEvents TimerProgMinus As System.Windows.Forms.Timer
    Friend WithEvents TimerAutoHide As System.Windows.Forms.Timer
    Friend WithEvents TimerProgressive As System.Windows.Forms.Timer
    Friend WithEvents timRmder As System.Windows.Forms.Timer
    Friend WithEvents tlSepert1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlSepert2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlSepert3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlSepert4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlSepert5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlSepert6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlSepert7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GSTR1ReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlSepert8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents timAutoBk As System.Windows.Forms.Timer
    Friend WithEvents ImportCustomerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' These start as empty strings rather than Nothing, so comparisons and concatenation on them
    ''' work before any assignment. strSerailActive is Public, so code outside the class can change
    ''' it.
    ''' </summary>
    Friend strLicMsg As String = ""
    Public strSerailActive As String = ""

    ''' <summary>
    ''' MAX_MINUTES is a compile-time constant of 1. CurrentMinute and CurrentSecond start at 0
    ''' because Integer fields default to zero.
    ''' </summary>
    Private Const MAX_MINUTES As Integer = 1
    Private CurrentMinute As Integer
    Private CurrentSecond As Integer

    ''' <summary>
    ''' The SYSTEMTIME argument is passed ByRef, so the native side receives its address. Windows
    ''' treats the fields as UTC rather than local time and changes the clock for the whole machine.
    ''' It refuses the change unless the process holds the system-time privilege.
    ''' </summary>
    Private Declare Function SetSystemTime Lib "kernel32" (ByRef lpSystemTime As SYSTEMTIME) As Long

    ''' <summary>
    ''' Mirrors the Win32 SYSTEMTIME layout: eight 16-bit fields, 16 bytes in all, in exactly this
    ''' order. VB structures are laid out sequentially by default, so reordering or widening a field
    ''' shifts what Windows reads. For example, swapping the Month and Day declarations would turn a
    ''' request for 5 March into 3 May.
    ''' </summary>
    Private Structure SYSTEMTIME
        Public Year As Short
        Public Month As Short
        Public DayOfWeek As Short
        Public Day As Short
        Public Hour As Short
        Public Minute As Short
        Public Second As Short
        Public Millisecond As Short
    End Structure


    ''' <summary>
    ''' These are fields rather than locals so their values carry over from one mouse event to the
    ''' next. The flag starts False and both coordinates start at 0.
    ''' </summary>
    Private IsFormBeingDragged As Boolean = False
    Private MouseDownX As Integer
    Private MouseDownY As Integer


    Public strChkedWrkDates As String = ""
    Public strEnableWorkIng As String = ""

    ''' <summary>
    ''' Field initialisers run before the constructor body, so constr and constrTemp must already
    ''' hold usable connection strings when this form is created; a malformed one makes construction
    ''' throw. Creating an OleDbConnection does not open it, so each must be opened before a command
    ''' uses it.
    ''' </summary>
    Dim con As New OleDbConnection(constr)
    Dim con1 As New OleDbConnection(constrTemp)

    ''' <summary>
    ''' Any code running on this thread must not touch the form's controls directly and has to
    ''' marshal back through Invoke or BeginInvoke.
    ''' </summary>
    Friend t1 As Thread
    Public qry As String = ""
    ''' <summary>
    ''' These working values are kept as fields so they persist between method calls. The strings
    ''' start empty and iCountTotBack starts at 0.
    ''' </summary>
    Dim strAutoHideCall As String = ""
    Dim TodaysDay As String = ""
    Dim strDateBKUP As String = ""
    Dim strMonthBKUP As String = ""
    Dim strYearBKUP As String = ""
    Dim yDate As String = ""
    Dim iCountTotBack As Integer = 0
    Dim strBackPT As String = ""
    Dim strDrive As String = ""

    ''' <summary>
    ''' The connections above already exist when this body runs. Under the designer pattern,
    ''' InitializeComponent creates the controls held in the WithEvents fields, and those fields
    ''' stay Nothing until it returns, so any code added here must come after the call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
