' Declares the wizard form's controls and the private state it keeps alongside them, and supplies
' its constructor and disposal. The state covers an OleDb connection and command, several strings
' and flags, a background thread slot, a data table, a counter and a column name. Construction
' runs the field initializers first and then builds the controls. Disposal releases the designer's
' component container before the base form cleans up.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmReportWizard
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods bind to these controls' events through Handles clauses, and
    ''' Friend makes the controls reachable from other code in the same assembly.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents picClose As System.Windows.Forms.PictureBox
    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
    Friend WithEvents btnClos As System.Windows.Forms.Button
    Friend WithEvents picPrint As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VisibilityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dgvData As System.Windows.Forms.DataGridView
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents cmbRptNm As System.Windows.Forms.ComboBox
    Friend WithEvents picLoading As System.Windows.Forms.PictureBox
    Friend WithEvents cmbPeriod As System.Windows.Forms.ComboBox
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents chkPrd As System.Windows.Forms.CheckBox
    Friend WithEvents chkListProd As System.Windows.Forms.CheckedListBox
    Friend WithEvents lblCriteria1 As System.Windows.Forms.Label
    Friend WithEvents cmbCrit1 As System.Windows.Forms.ComboBox
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents pnlCustGrp As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents lblGrping As System.Windows.Forms.Label
    Friend WithEvents chkGroup As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog

    ''' <summary>
    ''' This initializer runs during construction, before InitializeComponent, so constr must
    ''' already hold a usable value by then; the connection is only created here, not opened.
    ''' </summary>
    Dim con As New OleDbConnection(constr)
    Dim strFirstTime As Boolean = False
    Dim sqlSelct As New OleDbCommand
    Dim strSelectedId As String = ""
    Dim strWhrClause As String = ""
    ''' <summary>
    ''' Holds Nothing until a thread is assigned, so code that touches it must check for Nothing
    ''' first.
    ''' </summary>
    Dim tBackGround As Threading.Thread
    Dim strReportNm As String = ""
    ''' <summary>
    ''' Starts as Nothing rather than an empty table.
    ''' </summary>
    Dim dtTbl As DataTable
    Dim strSearch As String = ""
    Dim strCustName As String = ""
    Dim bChkGrp As Boolean = False
    Dim strCustId As String = ""
    Dim i As Integer = 0
    Dim strColumn As String = ""

    ''' <summary>
    ''' InitializeComponent creates and lays out every control declared above; any use of the
    ''' controls before this call would find Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only when disposing is True and it exists; a finalizer call
        ' passes False and skips managed cleanup.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Always runs, whichever branch was taken above.
        MyBase.Dispose(disposing)
    End Sub

End Class
