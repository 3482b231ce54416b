<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogOff
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLogOff))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.pnlSwitch = New System.Windows.Forms.Panel()
        Me.lblSwitch = New System.Windows.Forms.Label()
        Me.picSwitch = New System.Windows.Forms.PictureBox()
        Me.pnlLogOff = New System.Windows.Forms.Panel()
        Me.lblLogOff = New System.Windows.Forms.Label()
        Me.picLogOff = New System.Windows.Forms.PictureBox()
        Me.pnlExit = New System.Windows.Forms.Panel()
        Me.lblExit = New System.Windows.Forms.Label()
        Me.picExit = New System.Windows.Forms.PictureBox()
        Me.picClose = New System.Windows.Forms.PictureBox()
        Me.Panel1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.pnlSwitch.SuspendLayout()
        CType(Me.picSwitch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLogOff.SuspendLayout()
        CType(Me.picLogOff, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlExit.SuspendLayout()
        CType(Me.picExit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = Global.briteLio.My.Resources.Resources.Login_screen2
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.picClose)
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Panel1.Controls.Add(Me.FlowLayoutPanel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(569, 328)
        Me.Panel1.TabIndex = 1
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(256, 330)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(41, 30)
        Me.btnClose.TabIndex = 1186
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.FlowLayoutPanel1.Controls.Add(Me.pnlSwitch)
        Me.FlowLayoutPanel1.Controls.Add(Me.pnlLogOff)
        Me.FlowLayoutPanel1.Controls.Add(Me.pnlExit)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(162, 82)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(263, 188)
        Me.FlowLayoutPanel1.TabIndex = 1185
        '
        'pnlSwitch
        '
        Me.pnlSwitch.Controls.Add(Me.lblSwitch)
        Me.pnlSwitch.Controls.Add(Me.picSwitch)
        Me.pnlSwitch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pnlSwitch.Location = New System.Drawing.Point(3, 3)
        Me.pnlSwitch.Name = "pnlSwitch"
        Me.pnlSwitch.Size = New System.Drawing.Size(256, 50)
        Me.pnlSwitch.TabIndex = 0
        Me.pnlSwitch.Visible = False
        '
        'lblSwitch
        '
        Me.lblSwitch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblSwitch.Font = New System.Drawing.Font("Segoe UI", 17.0!)
        Me.lblSwitch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblSwitch.Location = New System.Drawing.Point(61, 0)
        Me.lblSwitch.Margin = New System.Windows.Forms.Padding(0)
        Me.lblSwitch.Name = "lblSwitch"
        Me.lblSwitch.Size = New System.Drawing.Size(194, 50)
        Me.lblSwitch.TabIndex = 1
        Me.lblSwitch.Text = "Switch Company"
        Me.lblSwitch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picSwitch
        '
        Me.picSwitch.BackColor = System.Drawing.Color.Transparent
        Me.picSwitch.BackgroundImage = Global.briteLio.My.Resources.Resources.Switch_N
        Me.picSwitch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picSwitch.Dock = System.Windows.Forms.DockStyle.Left
        Me.picSwitch.Location = New System.Drawing.Point(0, 0)
        Me.picSwitch.Name = "picSwitch"
        Me.picSwitch.Size = New System.Drawing.Size(50, 50)
        Me.picSwitch.TabIndex = 0
        Me.picSwitch.TabStop = False
        '
        'pnlLogOff
        '
        Me.pnlLogOff.Controls.Add(Me.lblLogOff)
        Me.pnlLogOff.Controls.Add(Me.picLogOff)
        Me.pnlLogOff.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pnlLogOff.Location = New System.Drawing.Point(3, 59)
        Me.pnlLogOff.Name = "pnlLogOff"
        Me.pnlLogOff.Size = New System.Drawing.Size(256, 50)
        Me.pnlLogOff.TabIndex = 1
        '
        'lblLogOff
        '
        Me.lblLogOff.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblLogOff.Font = New System.Drawing.Font("Segoe UI", 17.0!)
        Me.lblLogOff.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblLogOff.Location = New System.Drawing.Point(61, 0)
        Me.lblLogOff.Margin = New System.Windows.Forms.Padding(0)
        Me.lblLogOff.Name = "lblLogOff"
        Me.lblLogOff.Size = New System.Drawing.Size(188, 50)
        Me.lblLogOff.TabIndex = 2
        Me.lblLogOff.Text = "Log Off"
        Me.lblLogOff.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picLogOff
        '
        Me.picLogOff.BackColor = System.Drawing.Color.Transparent
        Me.picLogOff.BackgroundImage = Global.briteLio.My.Resources.Resources.LogOff_N
        Me.picLogOff.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picLogOff.Dock = System.Windows.Forms.DockStyle.Left
        Me.picLogOff.Location = New System.Drawing.Point(0, 0)
        Me.picLogOff.Name = "picLogOff"
        Me.picLogOff.Size = New System.Drawing.Size(50, 50)
        Me.picLogOff.TabIndex = 1
        Me.picLogOff.TabStop = False
        '
        'pnlExit
        '
        Me.pnlExit.Controls.Add(Me.lblExit)
        Me.pnlExit.Controls.Add(Me.picExit)
        Me.pnlExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pnlExit.Location = New System.Drawing.Point(3, 115)
        Me.pnlExit.Name = "pnlExit"
        Me.pnlExit.Size = New System.Drawing.Size(256, 50)
        Me.pnlExit.TabIndex = 2
        '
        'lblExit
        '
        Me.lblExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblExit.Font = New System.Drawing.Font("Segoe UI", 17.0!)
        Me.lblExit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblExit.Location = New System.Drawing.Point(61, 0)
        Me.lblExit.Margin = New System.Windows.Forms.Padding(0)
        Me.lblExit.Name = "lblExit"
        Me.lblExit.Size = New System.Drawing.Size(185, 50)
        Me.lblExit.TabIndex = 2
        Me.lblExit.Text = "Exit"
        Me.lblExit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picExit
        '
        Me.picExit.BackColor = System.Drawing.Color.Transparent
        Me.picExit.BackgroundImage = Global.briteLio.My.Resources.Resources.Exit_N
        Me.picExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picExit.Dock = System.Windows.Forms.DockStyle.Left
        Me.picExit.Location = New System.Drawing.Point(0, 0)
        Me.picExit.Name = "picExit"
        Me.picExit.Size = New System.Drawing.Size(50, 50)
        Me.picExit.TabIndex = 1
        Me.picExit.TabStop = False
        '
        'picClose
        '
        Me.picClose.BackColor = System.Drawing.Color.Transparent
        Me.picClose.BackgroundImage = CType(resources.GetObject("picClose.BackgroundImage"), System.Drawing.Image)
        Me.picClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picClose.Location = New System.Drawing.Point(541, 3)
        Me.picClose.Name = "picClose"
        Me.picClose.Size = New System.Drawing.Size(23, 23)
        Me.picClose.TabIndex = 1186
        Me.picClose.TabStop = False
        '
        'frmLogOff
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(569, 328)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmLogOff"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Log Off"
        Me.Panel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.pnlSwitch.ResumeLayout(False)
        CType(Me.picSwitch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLogOff.ResumeLayout(False)
        CType(Me.picLogOff, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlExit.ResumeLayout(False)
        CType(Me.picExit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents pnlSwitch As System.Windows.Forms.Panel
    Friend WithEvents pnlLogOff As System.Windows.Forms.Panel
    Friend WithEvents pnlExit As System.Windows.Forms.Panel
    Friend WithEvents lblSwitch As System.Windows.Forms.Label
    Friend WithEvents picSwitch As System.Windows.Forms.PictureBox
    Friend WithEvents lblLogOff As System.Windows.Forms.Label
    Friend WithEvents picLogOff As System.Windows.Forms.PictureBox
    Friend WithEvents lblExit As System.Windows.Forms.Label
    Friend WithEvents picExit As System.Windows.Forms.PictureBox
    Friend WithEvents picClose As System.Windows.Forms.PictureBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
