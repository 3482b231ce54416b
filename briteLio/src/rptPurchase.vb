Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports CrystalDecisions
Imports CrystalDecisions.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptPurchase
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Panel1 fills the borderless form and holds every visible control. pnlTop docks at the top
    ''' (55 high) and pnlBottom docks at the bottom (25 high). The button row and page panel sit at
    ''' y 59, 48 high, and overlap the viewer's top edge; they were added to Panel1 before the
    ''' viewer, so they stay in front of it.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CrystalReportViewer1 As CrystalDecisions.Windows.Forms.CrystalReportViewer
    ''' <summary>
    ''' pnlTop shows the move cursor and is the surface the drag fields below work against.
    ''' </summary>
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    ''' <summary>
    ''' picClose is anchored top right at x 880, so it stays in the corner of the top panel if the
    ''' form widens.
    ''' </summary>
    Friend WithEvents picClose As System.Windows.Forms.PictureBox
    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
    ''' <summary>
    ''' lblRpt is right-to-left and anchored top right, so its text keeps to the right edge of the
    ''' top panel.
    ''' </summary>
    Friend WithEvents lblRpt As System.Windows.Forms.Label
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents btnLst As System.Windows.Forms.Button
    Friend WithEvents btnNxt As System.Windows.Forms.Button
    Friend WithEvents btnFirst As System.Windows.Forms.Button
    Friend WithEvents btnPrivious As System.Windows.Forms.Button
    ''' <summary>
    ''' flwCnt lays out its buttons left to right in the order they are added: Print, Export, First,
    ''' Previous, Next, Last, Email. Each 40-pixel button plus 3-pixel margins moves x on by 46,
    ''' from 3 up to 233. Email starts at 279 and is 60 wide.
    ''' </summary>
    Friend WithEvents flwCnt As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    ''' <summary>
    ''' lblPageNo sits inside Panel3, which is anchored top right beside the button row. The label
    ''' is right-aligned, so page text keeps to the panel's right edge.
    ''' </summary>
    Friend WithEvents lblPageNo As System.Windows.Forms.Label
    ''' <summary>
    ''' UseEXDialog is True, so this dialog uses the newer Windows print dialog style.
    ''' </summary>
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    ''' <summary>
    ''' This is the form's CancelButton. It sits at y 70 inside a bottom panel only 25 pixels high,
    ''' so it is never seen. Pressing Esc still clicks it, and its Cancel result closes the form
    ''' when the form is shown as a dialog.
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Button
    ''' <summary>
    ''' This is the viewer that is actually placed on the form, inside Panel1 below the button row.
    ''' </summary>
    Friend WithEvents CrystalReportViewer2 As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents btnEmail As System.Windows.Forms.Button

    ''' <summary>
    ''' The connection is created, not opened, each time the form is constructed. It takes the value
    ''' of constr at that moment.
    ''' </summary>
    Dim con As New OleDbConnection(constr)
    ''' <summary>
    ''' Callers can set the Friend fields after construction and before the form is shown. The
    ''' Private fields can only change inside this class.
    ''' </summary>
    Friend strOrdNo As String = ""
    Private strPrintCopy As String = ""
    Friend strPrintFrom As String = ""
    Friend strExport As String = ""
    Friend strNameOfRpt As String = ""
    Friend strPrintDefault As Boolean = False
    Private strRptId As String = ""
    Private strAdv1 As String = ""
    Private strAdv2 As String = ""
    Private strAdv3 As String = ""
    Private strAdv4 As String = ""
    Private strStripImag As String = ""
    Private strTopMarg As String = ""
    Private strBtmMarg As String = ""
    Friend strReptID As String = ""
    Private strType As String = ""
    Private strRhtMarg As String = ""
    Private strLftMarg As String = ""
    Private strPrintButtonInvLst As String = ""
    Private strRptType As String = ""
    Private strOthJobNo As String = ""
    Private strCopy1 As String = ""
    Private strCopy2 As String = ""
    Private strCopy3 As String = ""
    Private strOrderPreYN As String = ""
    Private strOrdPreFix As String = ""
    Private strOrdPrint As String = ""
    Private strOrdStripImgYN As String = ""
    Private strOrdCopDef As String = ""
    Private strFontNm As String = ""
    Private strFontSize As String = "200"
    Private strFontStyle As String = "20"
    Private strFormat As String = ""
    Friend strPrintType As String = ""
    ''' <summary>
    ''' TotalPage stays zero until it is set.
    ''' </summary>
    Private TotalPage As Integer = 0
    ''' <summary>
    ''' The form has no border, so these fields hold the drag state used to move it by its top
    ''' panel.
    ''' </summary>
    Private MouseDownX As Integer
    Private MouseDownY As Integer
    Private IsFormBeingDragged As Boolean = False

    ''' <summary>
    ''' VB runs field initializers such as the one for con before this body, so the connection
    ''' object exists before InitializeComponent builds the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' InitializeComponent never assigns components, so it stays Nothing. This check keeps
        ' Dispose from throwing while the base form still disposes its controls.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call disposes the form and the controls it holds, including the viewer.
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptPurchase))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lblPageNo = New System.Windows.Forms.Label()
        Me.flwCnt = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnExport = New System.Windows.Forms.Button()
        Me.btnFirst = New System.Windows.Forms.Button()
        Me.btnPrivious = New System.Windows.Forms.Button()
        Me.btnNxt = New System.Windows.Forms.Button()
        Me.btnLst = New System.Windows.Forms.Button()
        Me.pnlBottom = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.pnlTop = New System.Windows.Forms.Panel()
        Me.lblRpt = New System.Windows.Forms.Label()
        Me.picClose = New System.Windows.Forms.PictureBox()
        Me.CrystalReportViewer2 = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.btnEmail = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.flwCnt.SuspendLayout()
        Me.pnlBottom.SuspendLayout()
        Me.pnlTop.SuspendLayout()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.flwCnt)
        Me.Panel1.Controls.Add(Me.pnlBottom)
        Me.Panel1.Controls.Add(Me.pnlTop)
        Me.Panel1.Controls.Add(Me.CrystalReportViewer2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(908, 660)
        Me.Panel1.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.lblPageNo)
        Me.Panel3.Location = New System.Drawing.Point(553, 59)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(353, 48)
        Me.Panel3.TabIndex = 1272
        '
        'lblPageNo
        '
        Me.lblPageNo.BackColor = System.Drawing.Color.White
        Me.lblPageNo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPageNo.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPageNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblPageNo.Location = New System.Drawing.Point(213, 10)
        Me.lblPageNo.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblPageNo.Name = "lblPageNo"
        Me.lblPageNo.Size = New System.Drawing.Size(133, 27)
        Me.lblPageNo.TabIndex = 1272
        Me.lblPageNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'flwCnt
        '
        Me.flwCnt.Controls.Add(Me.btnPrint)
        Me.flwCnt.Controls.Add(Me.btnExport)
        Me.flwCnt.Controls.Add(Me.btnFirst)
        Me.flwCnt.Controls.Add(Me.btnPrivious)
        Me.flwCnt.Controls.Add(Me.btnNxt)
        Me.flwCnt.Controls.Add(Me.btnLst)
        Me.flwCnt.Controls.Add(Me.btnEmail)
        Me.flwCnt.Location = New System.Drawing.Point(0, 59)
        Me.flwCnt.Name = "flwCnt"
        Me.flwCnt.Size = New System.Drawing.Size(554, 48)
        Me.flwCnt.TabIndex = 1228
        '
        'btnPrint
        '
        Me.btnPrint.BackgroundImage = My.Resources.Resources.P_Print_N
        Me.btnPrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrint.ForeColor = System.Drawing.Color.White
        Me.btnPrint.Location = New System.Drawing.Point(3, 3)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(40, 40)
        Me.btnPrint.TabIndex = 1271
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'btnExport
        '
        Me.btnExport.BackgroundImage = My.Resources.Resources.P_Export_N
        Me.btnExport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExport.ForeColor = System.Drawing.Color.White
        Me.btnExport.Location = New System.Drawing.Point(49, 3)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(40, 40)
        Me.btnExport.TabIndex = 1271
        Me.btnExport.UseVisualStyleBackColor = False
        '
        'btnFirst
        '
        Me.btnFirst.BackgroundImage = My.Resources.Resources.P_First_N
        Me.btnFirst.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFirst.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFirst.ForeColor = System.Drawing.Color.White
        Me.btnFirst.Location = New System.Drawing.Point(95, 3)
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.Size = New System.Drawing.Size(40, 40)
        Me.btnFirst.TabIndex = 1271
        Me.btnFirst.UseVisualStyleBackColor = False
        '
        'btnPrivious
        '
        Me.btnPrivious.BackgroundImage = My.Resources.Resources.P_Previous_N
        Me.btnPrivious.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrivious.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrivious.ForeColor = System.Drawing.Color.White
        Me.btnPrivious.Location = New System.Drawing.Point(141, 3)
        Me.btnPrivious.Name = "btnPrivious"
        Me.btnPrivious.Size = New System.Drawing.Size(40, 40)
        Me.btnPrivious.TabIndex = 1271
        Me.btnPrivious.UseVisualStyleBackColor = False
        '
        'btnNxt
        '
        Me.btnNxt.BackgroundImage = My.Resources.Resources.P_Next_N
        Me.btnNxt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNxt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNxt.ForeColor = System.Drawing.Color.White
        Me.btnNxt.Location = New System.Drawing.Point(187, 3)
        Me.btnNxt.Name = "btnNxt"
        Me.btnNxt.Size = New System.Drawing.Size(40, 40)
        Me.btnNxt.TabIndex = 1271
        Me.btnNxt.UseVisualStyleBackColor = False
        '
        'btnLst
        '
        Me.btnLst.BackgroundImage = My.Resources.Resources.P_Last_N
        Me.btnLst.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLst.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLst.ForeColor = System.Drawing.Color.White
        Me.btnLst.Location = New System.Drawing.Point(233, 3)
        Me.btnLst.Name = "btnLst"
        Me.btnLst.Size = New System.Drawing.Size(40, 40)
        Me.btnLst.TabIndex = 1271
        Me.btnLst.UseVisualStyleBackColor = False
        '
        'pnlBottom
        '
        Me.pnlBottom.BackgroundImage = My.Resources.Resources.Bottom905
        Me.pnlBottom.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlBottom.Controls.Add(Me.Button1)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 633)
        Me.pnlBottom.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(906, 25)
        Me.pnlBottom.TabIndex = 1227
        '
        'Button1
        '
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.Location = New System.Drawing.Point(199, 70)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(82, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'pnlTop
        '
        Me.pnlTop.BackgroundImage = My.Resources.Resources.Top905
        Me.pnlTop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlTop.Controls.Add(Me.lblRpt)
        Me.pnlTop.Controls.Add(Me.picClose)
        Me.pnlTop.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(906, 55)
        Me.pnlTop.TabIndex = 1172
        '
        'lblRpt
        '
        Me.lblRpt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRpt.BackColor = System.Drawing.Color.Transparent
        Me.lblRpt.ForeColor = System.Drawing.Color.White
        Me.lblRpt.Location = New System.Drawing.Point(572, 33)
        Me.lblRpt.Name = "lblRpt"
        Me.lblRpt.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblRpt.Size = New System.Drawing.Size(327, 17)
        Me.lblRpt.TabIndex = 1267
        Me.lblRpt.Text = "Label4"
        '
        'picClose
        '
        Me.picClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picClose.BackColor = System.Drawing.Color.Transparent
        Me.picClose.BackgroundImage = CType(resources.GetObject("picClose.BackgroundImage"), System.Drawing.Image)
        Me.picClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picClose.Location = New System.Drawing.Point(880, 1)
        Me.picClose.Name = "picClose"
        Me.picClose.Size = New System.Drawing.Size(23, 22)
        Me.picClose.TabIndex = 0
        Me.picClose.TabStop = False
        '
        'CrystalReportViewer2
        '
        Me.CrystalReportViewer2.ActiveViewIndex = -1
        Me.CrystalReportViewer2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CrystalReportViewer2.Cursor = System.Windows.Forms.Cursors.Default
        Me.CrystalReportViewer2.DisplayBackgroundEdge = False
        Me.CrystalReportViewer2.DisplayStatusBar = False
        Me.CrystalReportViewer2.Location = New System.Drawing.Point(0, 78)
        Me.CrystalReportViewer2.Name = "CrystalReportViewer2"
        Me.CrystalReportViewer2.ShowCloseButton = False
        Me.CrystalReportViewer2.ShowExportButton = False
        Me.CrystalReportViewer2.ShowLogo = False
        Me.CrystalReportViewer2.ShowTextSearchButton = False
        Me.CrystalReportViewer2.ShowZoomButton = False
        Me.CrystalReportViewer2.Size = New System.Drawing.Size(906, 552)
        Me.CrystalReportViewer2.TabIndex = 1273
        Me.CrystalReportViewer2.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'btnEmail
        '
        Me.btnEmail.BackColor = System.Drawing.Color.White
        Me.btnEmail.BackgroundImage = My.Resources.Resources.email
        Me.btnEmail.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEmail.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEmail.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEmail.ForeColor = System.Drawing.Color.White
        Me.btnEmail.Location = New System.Drawing.Point(279, 3)
        Me.btnEmail.Name = "btnEmail"
        Me.btnEmail.Size = New System.Drawing.Size(60, 40)
        Me.btnEmail.TabIndex = 1275
        Me.btnEmail.UseVisualStyleBackColor = False
        '
        'rptPurchase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.Button1
        Me.ClientSize = New System.Drawing.Size(908, 660)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "rptPurchase"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Report Details"
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.flwCnt.ResumeLayout(False)
        Me.pnlBottom.ResumeLayout(False)
        Me.pnlTop.ResumeLayout(False)
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
