Partial Class frmCreditNote
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = "Column25"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        '
        'DataGridViewTextBoxColumn28
        '
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn28.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn28.FillWeight = 1.610119!
        Me.DataGridViewTextBoxColumn28.HeaderText = "Column26"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        '
        'DataGridViewTextBoxColumn29
        '
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn29.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn29.FillWeight = 1.272686!
        Me.DataGridViewTextBoxColumn29.HeaderText = "Column27"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.HeaderText = "Column28"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        '
        'DataGridViewTextBoxColumn31
        '
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn31.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn31.FillWeight = 1.009861!
        Me.DataGridViewTextBoxColumn31.HeaderText = "Column29"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        '
        'DataGridViewTextBoxColumn32
        '
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn32.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn32.FillWeight = 0.8051483!
        Me.DataGridViewTextBoxColumn32.HeaderText = "Column30"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.HeaderText = "Column31"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.FillWeight = 0.4842742!
        Me.DataGridViewTextBoxColumn34.HeaderText = "unit_ID"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.HeaderText = "Oth_ID"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.HeaderText = "basicRate"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.HeaderText = "Column35"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.HeaderText = "Column36"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.HeaderText = "Column37"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.HeaderText = "Column38"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.FillWeight = 618.0904!
        Me.DataGridViewTextBoxColumn41.HeaderText = "Column39"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.ReadOnly = True
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.FillWeight = 490.7624!
        Me.DataGridViewTextBoxColumn42.HeaderText = "Column40"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.ReadOnly = True
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.FillWeight = 389.6679!
        Me.DataGridViewTextBoxColumn43.HeaderText = "Ord_JobNo"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.ReadOnly = True
        Me.DataGridViewTextBoxColumn43.Visible = False
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.FillWeight = 309.4019!
        Me.DataGridViewTextBoxColumn44.HeaderText = "Prod_Id"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.ReadOnly = True
        '
        'DataGridViewTextBoxColumn45
        '
        Me.DataGridViewTextBoxColumn45.FillWeight = 245.673!
        Me.DataGridViewTextBoxColumn45.HeaderText = "Column43"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.ReadOnly = True
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.FillWeight = 618.0904!
        Me.DataGridViewTextBoxColumn46.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.ReadOnly = True
        '
        'DataGridViewTextBoxColumn47
        '
        Me.DataGridViewTextBoxColumn47.FillWeight = 490.7624!
        Me.DataGridViewTextBoxColumn47.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.ReadOnly = True
        '
        'DataGridViewTextBoxColumn48
        '
        Me.DataGridViewTextBoxColumn48.FillWeight = 389.6679!
        Me.DataGridViewTextBoxColumn48.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.ReadOnly = True
        '
        'DataGridViewTextBoxColumn49
        '
        Me.DataGridViewTextBoxColumn49.FillWeight = 309.4019!
        Me.DataGridViewTextBoxColumn49.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.ReadOnly = True
        '
        'DataGridViewTextBoxColumn50
        '
        Me.DataGridViewTextBoxColumn50.FillWeight = 245.673!
        Me.DataGridViewTextBoxColumn50.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        Me.DataGridViewTextBoxColumn50.ReadOnly = True
        '
        'DataGridViewTextBoxColumn51
        '
        Me.DataGridViewTextBoxColumn51.FillWeight = 195.0743!
        Me.DataGridViewTextBoxColumn51.HeaderText = "Column6"
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        Me.DataGridViewTextBoxColumn51.ReadOnly = True
        '
        'DataGridViewTextBoxColumn52
        '
        Me.DataGridViewTextBoxColumn52.FillWeight = 154.9005!
        Me.DataGridViewTextBoxColumn52.HeaderText = "Column7"
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        Me.DataGridViewTextBoxColumn52.ReadOnly = True
        '
        'DataGridViewTextBoxColumn53
        '
        Me.DataGridViewTextBoxColumn53.FillWeight = 123.0036!
        Me.DataGridViewTextBoxColumn53.HeaderText = "Column8"
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        Me.DataGridViewTextBoxColumn53.ReadOnly = True
        '
        'DataGridViewTextBoxColumn54
        '
        Me.DataGridViewTextBoxColumn54.FillWeight = 97.67845!
        Me.DataGridViewTextBoxColumn54.HeaderText = "Column9"
        Me.DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
        Me.DataGridViewTextBoxColumn54.ReadOnly = True
        '
        'DataGridViewTextBoxColumn55
        '
        Me.DataGridViewTextBoxColumn55.FillWeight = 83.24699!
        Me.DataGridViewTextBoxColumn55.HeaderText = "Column10"
        Me.DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
        Me.DataGridViewTextBoxColumn55.ReadOnly = True
        '
        'DataGridViewTextBoxColumn56
        '
        Me.DataGridViewTextBoxColumn56.FillWeight = 64.85917!
        Me.DataGridViewTextBoxColumn56.HeaderText = "Column11"
        Me.DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
        Me.DataGridViewTextBoxColumn56.ReadOnly = True
        '
        'DataGridViewTextBoxColumn57
        '
        Me.DataGridViewTextBoxColumn57.FillWeight = 50.53703!
        Me.DataGridViewTextBoxColumn57.HeaderText = "Column12"
        Me.DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        Me.DataGridViewTextBoxColumn57.ReadOnly = True
        '
        'DataGridViewTextBoxColumn58
        '
        Me.DataGridViewTextBoxColumn58.FillWeight = 39.38158!
        Me.DataGridViewTextBoxColumn58.HeaderText = "Column13"
        Me.DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
        Me.DataGridViewTextBoxColumn58.ReadOnly = True
        '
        'DataGridViewTextBoxColumn59
        '
        Me.DataGridViewTextBoxColumn59.FillWeight = 30.69267!
        Me.DataGridViewTextBoxColumn59.HeaderText = "Column14"
        Me.DataGridViewTextBoxColumn59.Name = "DataGridViewTextBoxColumn59"
        Me.DataGridViewTextBoxColumn59.ReadOnly = True
        '
        'DataGridViewTextBoxColumn60
        '
        Me.DataGridViewTextBoxColumn60.FillWeight = 23.92492!
        Me.DataGridViewTextBoxColumn60.HeaderText = "Column15"
        Me.DataGridViewTextBoxColumn60.Name = "DataGridViewTextBoxColumn60"
        Me.DataGridViewTextBoxColumn60.ReadOnly = True
        '
        'DataGridViewTextBoxColumn61
        '
        Me.DataGridViewTextBoxColumn61.FillWeight = 18.65357!
        Me.DataGridViewTextBoxColumn61.HeaderText = "Column16"
        Me.DataGridViewTextBoxColumn61.Name = "DataGridViewTextBoxColumn61"
        Me.DataGridViewTextBoxColumn61.ReadOnly = True
        '
        'DataGridViewTextBoxColumn62
        '
        Me.DataGridViewTextBoxColumn62.FillWeight = 14.54773!
        Me.DataGridViewTextBoxColumn62.HeaderText = "Column17"
        Me.DataGridViewTextBoxColumn62.Name = "DataGridViewTextBoxColumn62"
        Me.DataGridViewTextBoxColumn62.ReadOnly = True
        '
        'DataGridViewTextBoxColumn63
        '
        Me.DataGridViewTextBoxColumn63.FillWeight = 11.34972!
        Me.DataGridViewTextBoxColumn63.HeaderText = "Column18"
        Me.DataGridViewTextBoxColumn63.Name = "DataGridViewTextBoxColumn63"
        Me.DataGridViewTextBoxColumn63.ReadOnly = True
        '
        'DataGridViewTextBoxColumn64
        '
        Me.DataGridViewTextBoxColumn64.FillWeight = 8.858808!
        Me.DataGridViewTextBoxColumn64.HeaderText = "Column19"
        Me.DataGridViewTextBoxColumn64.Name = "DataGridViewTextBoxColumn64"
        Me.DataGridViewTextBoxColumn64.ReadOnly = True
        '
        'DataGridViewTextBoxColumn65
        '
        Me.DataGridViewTextBoxColumn65.FillWeight = 6.918648!
        Me.DataGridViewTextBoxColumn65.HeaderText = "Column20"
        Me.DataGridViewTextBoxColumn65.Name = "DataGridViewTextBoxColumn65"
        Me.DataGridViewTextBoxColumn65.ReadOnly = True
        '
        'DataGridViewTextBoxColumn66
        '
        Me.DataGridViewTextBoxColumn66.FillWeight = 5.407472!
        Me.DataGridViewTextBoxColumn66.HeaderText = "Column21"
        Me.DataGridViewTextBoxColumn66.Name = "DataGridViewTextBoxColumn66"
        Me.DataGridViewTextBoxColumn66.ReadOnly = True
        '
        'DataGridViewTextBoxColumn67
        '
        Me.DataGridViewTextBoxColumn67.FillWeight = 4.230422!
        Me.DataGridViewTextBoxColumn67.HeaderText = "Column22"
        Me.DataGridViewTextBoxColumn67.Name = "DataGridViewTextBoxColumn67"
        Me.DataGridViewTextBoxColumn67.ReadOnly = True
        '
        'DataGridViewTextBoxColumn68
        '
        Me.DataGridViewTextBoxColumn68.FillWeight = 3.313626!
        Me.DataGridViewTextBoxColumn68.HeaderText = "Column23"
        Me.DataGridViewTextBoxColumn68.Name = "DataGridViewTextBoxColumn68"
        Me.DataGridViewTextBoxColumn68.ReadOnly = True
        '
        'DataGridViewTextBoxColumn69
        '
        Me.DataGridViewTextBoxColumn69.FillWeight = 2.599538!
        Me.DataGridViewTextBoxColumn69.HeaderText = "Column24"
        Me.DataGridViewTextBoxColumn69.Name = "DataGridViewTextBoxColumn69"
        Me.DataGridViewTextBoxColumn69.ReadOnly = True
        '
        'DataGridViewTextBoxColumn70
        '
        Me.DataGridViewTextBoxColumn70.FillWeight = 2.043339!
        Me.DataGridViewTextBoxColumn70.HeaderText = "Column25"
        Me.DataGridViewTextBoxColumn70.Name = "DataGridViewTextBoxColumn70"
        Me.DataGridViewTextBoxColumn70.ReadOnly = True
        '
        'DataGridViewTextBoxColumn71
        '
        Me.DataGridViewTextBoxColumn71.FillWeight = 1.610119!
        Me.DataGridViewTextBoxColumn71.HeaderText = "Column26"
        Me.DataGridViewTextBoxColumn71.Name = "DataGridViewTextBoxColumn71"
        Me.DataGridViewTextBoxColumn71.ReadOnly = True
        '
        'DataGridViewTextBoxColumn72
        '
        Me.DataGridViewTextBoxColumn72.FillWeight = 1.272686!
        Me.DataGridViewTextBoxColumn72.HeaderText = "Column27"
        Me.DataGridViewTextBoxColumn72.Name = "DataGridViewTextBoxColumn72"
        Me.DataGridViewTextBoxColumn72.ReadOnly = True
        '
        'DataGridViewTextBoxColumn73
        '
        Me.DataGridViewTextBoxColumn73.FillWeight = 1.272686!
        Me.DataGridViewTextBoxColumn73.HeaderText = "Column28"
        Me.DataGridViewTextBoxColumn73.Name = "DataGridViewTextBoxColumn73"
        Me.DataGridViewTextBoxColumn73.ReadOnly = True
        '
        'DataGridViewTextBoxColumn74
        '
        Me.DataGridViewTextBoxColumn74.FillWeight = 1.009861!
        Me.DataGridViewTextBoxColumn74.HeaderText = "Column29"
        Me.DataGridViewTextBoxColumn74.Name = "DataGridViewTextBoxColumn74"
        Me.DataGridViewTextBoxColumn74.ReadOnly = True
        '
        'DataGridViewTextBoxColumn75
        '
        Me.DataGridViewTextBoxColumn75.FillWeight = 0.8051483!
        Me.DataGridViewTextBoxColumn75.HeaderText = "Column30"
        Me.DataGridViewTextBoxColumn75.Name = "DataGridViewTextBoxColumn75"
        Me.DataGridViewTextBoxColumn75.ReadOnly = True
        '
        'DataGridViewTextBoxColumn76
        '
        Me.DataGridViewTextBoxColumn76.FillWeight = 0.8051483!
        Me.DataGridViewTextBoxColumn76.HeaderText = "Column31"
        Me.DataGridViewTextBoxColumn76.Name = "DataGridViewTextBoxColumn76"
        Me.DataGridViewTextBoxColumn76.ReadOnly = True
        '
        'DataGridViewTextBoxColumn77
        '
        Me.DataGridViewTextBoxColumn77.FillWeight = 0.4842742!
        Me.DataGridViewTextBoxColumn77.HeaderText = "Unit_id"
        Me.DataGridViewTextBoxColumn77.Name = "DataGridViewTextBoxColumn77"
        Me.DataGridViewTextBoxColumn77.ReadOnly = True
        '
        'DataGridViewTextBoxColumn78
        '
        Me.DataGridViewTextBoxColumn78.FillWeight = 0.4842742!
        Me.DataGridViewTextBoxColumn78.HeaderText = "Oth Id"
        Me.DataGridViewTextBoxColumn78.Name = "DataGridViewTextBoxColumn78"
        Me.DataGridViewTextBoxColumn78.ReadOnly = True
        '
        'DataGridViewTextBoxColumn79
        '
        Me.DataGridViewTextBoxColumn79.HeaderText = "basicRate"
        Me.DataGridViewTextBoxColumn79.Name = "DataGridViewTextBoxColumn79"
        Me.DataGridViewTextBoxColumn79.ReadOnly = True
        '
        'DataGridViewTextBoxColumn80
        '
        Me.DataGridViewTextBoxColumn80.HeaderText = "Column35"
        Me.DataGridViewTextBoxColumn80.Name = "DataGridViewTextBoxColumn80"
        Me.DataGridViewTextBoxColumn80.ReadOnly = True
        '
        'DataGridViewTextBoxColumn81
        '
        Me.DataGridViewTextBoxColumn81.HeaderText = "Column36"
        Me.DataGridViewTextBoxColumn81.Name = "DataGridViewTextBoxColumn81"
        Me.DataGridViewTextBoxColumn81.ReadOnly = True
        '
        'DataGridViewTextBoxColumn82
        '
        Me.DataGridViewTextBoxColumn82.HeaderText = "Column37"
        Me.DataGridViewTextBoxColumn82.Name = "DataGridViewTextBoxColumn82"
        Me.DataGridViewTextBoxColumn82.ReadOnly = True
        '
        'Column2
        '
        Me.Column2.HeaderText = "  Other Details"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 300
        '
        'Column3
        '
        Me.Column3.HeaderText = "OtherJobCode"
        Me.Column3.Name = "Column3"
        '
        'H1
        '
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H1.DefaultCellStyle = DataGridViewCellStyle15
        Me.H1.FillWeight = 618.0904!
        Me.H1.HeaderText = "Column1"
        Me.H1.Name = "H1"
        Me.H1.ReadOnly = True
        '
        'H2
        '
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H2.DefaultCellStyle = DataGridViewCellStyle16
        Me.H2.FillWeight = 490.7624!
        Me.H2.HeaderText = "Column2"
        Me.H2.Name = "H2"
        Me.H2.ReadOnly = True
        '
        'H3
        '
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H3.DefaultCellStyle = DataGridViewCellStyle17
        Me.H3.FillWeight = 389.6679!
        Me.H3.HeaderText = "Column3"
        Me.H3.Name = "H3"
        Me.H3.ReadOnly = True
        '
        'H4
        '
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H4.DefaultCellStyle = DataGridViewCellStyle18
        Me.H4.FillWeight = 309.4019!
        Me.H4.HeaderText = "Column4"
        Me.H4.Name = "H4"
        Me.H4.ReadOnly = True
        '
        'H5
        '
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H5.DefaultCellStyle = DataGridViewCellStyle19
        Me.H5.FillWeight = 245.673!
        Me.H5.HeaderText = "Column5"
        Me.H5.Name = "H5"
        Me.H5.ReadOnly = True
        '
        'H6
        '
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H6.DefaultCellStyle = DataGridViewCellStyle20
        Me.H6.FillWeight = 195.0743!
        Me.H6.HeaderText = "Column6"
        Me.H6.Name = "H6"
        Me.H6.ReadOnly = True
        '
        'H7
        '
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H7.DefaultCellStyle = DataGridViewCellStyle21
        Me.H7.FillWeight = 154.9005!
        Me.H7.HeaderText = "Column7"
        Me.H7.Name = "H7"
        Me.H7.ReadOnly = True
        '
        'H8
        '
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H8.DefaultCellStyle = DataGridViewCellStyle22
        Me.H8.FillWeight = 123.0036!
        Me.H8.HeaderText = "Column8"
        Me.H8.Name = "H8"
        Me.H8.ReadOnly = True
        '
        'H9
        '
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H9.DefaultCellStyle = DataGridViewCellStyle23
        Me.H9.FillWeight = 97.67845!
        Me.H9.HeaderText = "Column9"
        Me.H9.Name = "H9"
        Me.H9.ReadOnly = True
        '
        'H10
        '
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H10.DefaultCellStyle = DataGridViewCellStyle24
        Me.H10.FillWeight = 83.24699!
        Me.H10.HeaderText = "Column10"
        Me.H10.Name = "H10"
        Me.H10.ReadOnly = True
        '
        'H11
        '
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H11.DefaultCellStyle = DataGridViewCellStyle25
        Me.H11.FillWeight = 64.85917!
        Me.H11.HeaderText = "Column11"
        Me.H11.Name = "H11"
        Me.H11.ReadOnly = True
        '
        'H12
        '
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H12.DefaultCellStyle = DataGridViewCellStyle26
        Me.H12.FillWeight = 50.53703!
        Me.H12.HeaderText = "Column12"
        Me.H12.Name = "H12"
        Me.H12.ReadOnly = True
        '
        'H13
        '
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H13.DefaultCellStyle = DataGridViewCellStyle27
        Me.H13.FillWeight = 39.38158!
        Me.H13.HeaderText = "Column13"
        Me.H13.Name = "H13"
        Me.H13.ReadOnly = True
        '
        'H14
        '
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H14.DefaultCellStyle = DataGridViewCellStyle28
        Me.H14.FillWeight = 30.69267!
        Me.H14.HeaderText = "Column14"
        Me.H14.Name = "H14"
        Me.H14.ReadOnly = True
        '
        'H15
        '
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H15.DefaultCellStyle = DataGridViewCellStyle29
        Me.H15.FillWeight = 23.92492!
        Me.H15.HeaderText = "Column15"
        Me.H15.Name = "H15"
        Me.H15.ReadOnly = True
        '
        'H16
        '
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H16.DefaultCellStyle = DataGridViewCellStyle30
        Me.H16.FillWeight = 18.65357!
        Me.H16.HeaderText = "Column16"
        Me.H16.Name = "H16"
        Me.H16.ReadOnly = True
        '
        'H17
        '
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H17.DefaultCellStyle = DataGridViewCellStyle31
        Me.H17.FillWeight = 14.54773!
        Me.H17.HeaderText = "Column17"
        Me.H17.Name = "H17"
        Me.H17.ReadOnly = True
        '
        'H18
        '
        DataGridViewCellStyle32.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H18.DefaultCellStyle = DataGridViewCellStyle32
        Me.H18.FillWeight = 11.34972!
        Me.H18.HeaderText = "Column18"
        Me.H18.Name = "H18"
        Me.H18.ReadOnly = True
        '
        'H19
        '
        DataGridViewCellStyle33.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H19.DefaultCellStyle = DataGridViewCellStyle33
        Me.H19.FillWeight = 8.858808!
        Me.H19.HeaderText = "Column19"
        Me.H19.Name = "H19"
        Me.H19.ReadOnly = True
        '
        'H20
        '
        DataGridViewCellStyle34.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H20.DefaultCellStyle = DataGridViewCellStyle34
        Me.H20.FillWeight = 6.918648!
        Me.H20.HeaderText = "Column20"
        Me.H20.Name = "H20"
        Me.H20.ReadOnly = True
        '
        'H21
        '
        DataGridViewCellStyle35.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H21.DefaultCellStyle = DataGridViewCellStyle35
        Me.H21.FillWeight = 5.407472!
        Me.H21.HeaderText = "Column21"
        Me.H21.Name = "H21"
        Me.H21.ReadOnly = True
        '
        'H22
        '
        DataGridViewCellStyle36.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H22.DefaultCellStyle = DataGridViewCellStyle36
        Me.H22.FillWeight = 4.230422!
        Me.H22.HeaderText = "Column22"
        Me.H22.Name = "H22"
        Me.H22.ReadOnly = True
        '
        'H23
        '
        DataGridViewCellStyle37.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H23.DefaultCellStyle = DataGridViewCellStyle37
        Me.H23.FillWeight = 3.313626!
        Me.H23.HeaderText = "Column23"
        Me.H23.Name = "H23"
        Me.H23.ReadOnly = True
        '
        'H24
        '
        DataGridViewCellStyle38.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H24.DefaultCellStyle = DataGridViewCellStyle38
        Me.H24.FillWeight = 2.599538!
        Me.H24.HeaderText = "Column24"
        Me.H24.Name = "H24"
        Me.H24.ReadOnly = True
        '
        'H25
        '
        DataGridViewCellStyle39.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H25.DefaultCellStyle = DataGridViewCellStyle39
        Me.H25.FillWeight = 2.043339!
        Me.H25.HeaderText = "Column25"
        Me.H25.Name = "H25"
        Me.H25.ReadOnly = True
        '
        'H26
        '
        DataGridViewCellStyle40.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H26.DefaultCellStyle = DataGridViewCellStyle40
        Me.H26.FillWeight = 1.610119!
        Me.H26.HeaderText = "Column26"
        Me.H26.Name = "H26"
        Me.H26.ReadOnly = True
        '
        'H27
        '
        DataGridViewCellStyle41.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H27.DefaultCellStyle = DataGridViewCellStyle41
        Me.H27.FillWeight = 1.272686!
        Me.H27.HeaderText = "Column27"
        Me.H27.Name = "H27"
        Me.H27.ReadOnly = True
        '
        'H28
        '
        Me.H28.HeaderText = "Column28"
        Me.H28.Name = "H28"
        Me.H28.ReadOnly = True
        '
        'H29
        '
        DataGridViewCellStyle42.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H29.DefaultCellStyle = DataGridViewCellStyle42
        Me.H29.FillWeight = 1.009861!
        Me.H29.HeaderText = "Column29"
        Me.H29.Name = "H29"
        Me.H29.ReadOnly = True
        '
        'H30
        '
        DataGridViewCellStyle43.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H30.DefaultCellStyle = DataGridViewCellStyle43
        Me.H30.FillWeight = 0.8051483!
        Me.H30.HeaderText = "Column30"
        Me.H30.Name = "H30"
        Me.H30.ReadOnly = True
        '
        'H31
        '
        Me.H31.HeaderText = "Column31"
        Me.H31.Name = "H31"
        Me.H31.ReadOnly = True
        '
        'H32
        '
        Me.H32.FillWeight = 0.4842742!
        Me.H32.HeaderText = "unit_ID"
        Me.H32.Name = "H32"
        '
        'H33
        '
        Me.H33.HeaderText = "Oth_ID"
        Me.H33.Name = "H33"
        Me.H33.ReadOnly = True
        '
        'H34
        '
        Me.H34.HeaderText = "basicRate"
        Me.H34.Name = "H34"
        Me.H34.ReadOnly = True
        '
        'H35
        '
        Me.H35.HeaderText = "Column35"
        Me.H35.Name = "H35"
        '
        'H36
        '
        Me.H36.HeaderText = "Column36"
        Me.H36.Name = "H36"
        '
        'H37
        '
        Me.H37.HeaderText = "Column37"
        Me.H37.Name = "H37"
        '
        'H38
        '
        Me.H38.HeaderText = "Other No."
        Me.H38.Name = "H38"
        Me.H38.ReadOnly = True
        '
        'H39
        '
        Me.H39.HeaderText = "H39"
        Me.H39.Name = "H39"
        '
        'H40
        '
        Me.H40.HeaderText = "H40"
        Me.H40.Name = "H40"
        Me.H40.ReadOnly = True
        '
        'P1
        '
        Me.P1.FillWeight = 618.0904!
        Me.P1.HeaderText = "Column1"
        Me.P1.Name = "P1"
        Me.P1.ReadOnly = True
        '
        'P2
        '
        Me.P2.FillWeight = 490.7624!
        Me.P2.HeaderText = "Column2"
        Me.P2.Name = "P2"
        Me.P2.ReadOnly = True
        '
        'P3
        '
        Me.P3.FillWeight = 389.6679!
        Me.P3.HeaderText = "Column3"
        Me.P3.Name = "P3"
        Me.P3.ReadOnly = True
        '
        'P4
        '
        Me.P4.FillWeight = 309.4019!
        Me.P4.HeaderText = "Column4"
        Me.P4.Name = "P4"
        Me.P4.ReadOnly = True
        '
        'P5
        '
        Me.P5.FillWeight = 245.673!
        Me.P5.HeaderText = "Column5"
        Me.P5.Name = "P5"
        Me.P5.ReadOnly = True
        '
        'P6
        '
        Me.P6.FillWeight = 195.0743!
        Me.P6.HeaderText = "Column6"
        Me.P6.Name = "P6"
        Me.P6.ReadOnly = True
        '
        'P7
        '
        Me.P7.FillWeight = 154.9005!
        Me.P7.HeaderText = "Column7"
        Me.P7.Name = "P7"
        Me.P7.ReadOnly = True
        '
        'P8
        '
        Me.P8.FillWeight = 123.0036!
        Me.P8.HeaderText = "Column8"
        Me.P8.Name = "P8"
        Me.P8.ReadOnly = True
        '
        'P9
        '
        Me.P9.FillWeight = 97.67845!
        Me.P9.HeaderText = "Column9"
        Me.P9.Name = "P9"
        Me.P9.ReadOnly = True
        '
        'P10
        '
        Me.P10.FillWeight = 83.24699!
        Me.P10.HeaderText = "Column10"
        Me.P10.Name = "P10"
        Me.P10.ReadOnly = True
        '
        'P11
        '
        Me.P11.FillWeight = 64.85917!
        Me.P11.HeaderText = "Column11"
        Me.P11.Name = "P11"
        Me.P11.ReadOnly = True
        '
        'P12
        '
        Me.P12.FillWeight = 50.53703!
        Me.P12.HeaderText = "Column12"
        Me.P12.Name = "P12"
        Me.P12.ReadOnly = True
        '
        'P13
        '
        Me.P13.FillWeight = 39.38158!
        Me.P13.HeaderText = "Column13"
        Me.P13.Name = "P13"
        Me.P13.ReadOnly = True
        '
        'P14
        '
        Me.P14.FillWeight = 30.69267!
        Me.P14.HeaderText = "Column14"
        Me.P14.Name = "P14"
        Me.P14.ReadOnly = True
        '
        'P15
        '
        Me.P15.FillWeight = 23.92492!
        Me.P15.HeaderText = "Column15"
        Me.P15.Name = "P15"
        Me.P15.ReadOnly = True
        '
        'P16
        '
        Me.P16.FillWeight = 18.65357!
        Me.P16.HeaderText = "Column16"
        Me.P16.Name = "P16"
        Me.P16.ReadOnly = True
        '
        'P17
        '
        Me.P17.FillWeight = 14.54773!
        Me.P17.HeaderText = "Column17"
        Me.P17.Name = "P17"
        Me.P17.ReadOnly = True
        '
        'P18
        '
        Me.P18.FillWeight = 11.34972!
        Me.P18.HeaderText = "Column18"
        Me.P18.Name = "P18"
        Me.P18.ReadOnly = True
        '
        'P19
        '
        Me.P19.FillWeight = 8.858808!
        Me.P19.HeaderText = "Column19"
        Me.P19.Name = "P19"
        Me.P19.ReadOnly = True
        '
        'P20
        '
        Me.P20.FillWeight = 6.918648!
        Me.P20.HeaderText = "Column20"
        Me.P20.Name = "P20"
        Me.P20.ReadOnly = True
        '
        'P21
        '
        Me.P21.FillWeight = 5.407472!
        Me.P21.HeaderText = "Column21"
        Me.P21.Name = "P21"
        Me.P21.ReadOnly = True
        '
        'P22
        '
        Me.P22.FillWeight = 4.230422!
        Me.P22.HeaderText = "Column22"
        Me.P22.Name = "P22"
        Me.P22.ReadOnly = True
        '
        'P23
        '
        Me.P23.FillWeight = 3.313626!
        Me.P23.HeaderText = "Column23"
        Me.P23.Name = "P23"
        Me.P23.ReadOnly = True
        '
        'P24
        '
        Me.P24.FillWeight = 2.599538!
        Me.P24.HeaderText = "Column24"
        Me.P24.Name = "P24"
        Me.P24.ReadOnly = True
        '
        'P25
        '
        Me.P25.FillWeight = 2.043339!
        Me.P25.HeaderText = "Column25"
        Me.P25.Name = "P25"
        Me.P25.ReadOnly = True
        '
        'P26
        '
        Me.P26.FillWeight = 1.610119!
        Me.P26.HeaderText = "Column26"
        Me.P26.Name = "P26"
        Me.P26.ReadOnly = True
        '
        'P27
        '
        Me.P27.FillWeight = 1.272686!
        Me.P27.HeaderText = "Column27"
        Me.P27.Name = "P27"
        Me.P27.ReadOnly = True
        '
        'P28
        '
        Me.P28.HeaderText = "Column28"
        Me.P28.Name = "P28"
        Me.P28.ReadOnly = True
        '
        'P29
        '
        Me.P29.FillWeight = 1.009861!
        Me.P29.HeaderText = "Column29"
        Me.P29.Name = "P29"
        Me.P29.ReadOnly = True
        '
        'P30
        '
        Me.P30.FillWeight = 0.8051483!
        Me.P30.HeaderText = "Column30"
        Me.P30.Name = "P30"
        Me.P30.ReadOnly = True
        '
        'P31
        '
        Me.P31.HeaderText = "Column31"
        Me.P31.Name = "P31"
        Me.P31.ReadOnly = True
        '
        'P32
        '
        Me.P32.FillWeight = 0.4842742!
        Me.P32.HeaderText = "Unit_id"
        Me.P32.Name = "P32"
        Me.P32.ReadOnly = True
        '
        'P33
        '
        Me.P33.HeaderText = "Oth Id"
        Me.P33.Name = "P33"
        Me.P33.ReadOnly = True
        '
        'P34
        '
        Me.P34.HeaderText = "basicRate"
        Me.P34.Name = "P34"
        Me.P34.ReadOnly = True
        '
        'P35
        '
        Me.P35.HeaderText = "Column35"
        Me.P35.Name = "P35"
        Me.P35.ReadOnly = True
        '
        'P36
        '
        Me.P36.HeaderText = "Column36"
        Me.P36.Name = "P36"
        Me.P36.ReadOnly = True
        '
        'P37
        '
        Me.P37.HeaderText = "Column37"
        Me.P37.Name = "P37"
        Me.P37.ReadOnly = True
        '
        'P38
        '
        Me.P38.HeaderText = "Column38"
        Me.P38.Name = "P38"
        Me.P38.ReadOnly = True
        '
        'P39
        '
        Me.P39.HeaderText = "P39"
        Me.P39.Name = "P39"
        Me.P39.ReadOnly = True
        '
        'P40
        '
        Me.P40.HeaderText = "P40"
        Me.P40.Name = "P40"
        Me.P40.ReadOnly = True
        '
        'DataGridViewTextBoxColumn83
        '
        Me.DataGridViewTextBoxColumn83.HeaderText = "Column38"
        Me.DataGridViewTextBoxColumn83.Name = "DataGridViewTextBoxColumn83"
        Me.DataGridViewTextBoxColumn83.ReadOnly = True
        '
        'DataGridViewTextBoxColumn84
        '
        Me.DataGridViewTextBoxColumn84.HeaderText = "Column39"
        Me.DataGridViewTextBoxColumn84.Name = "DataGridViewTextBoxColumn84"
        Me.DataGridViewTextBoxColumn84.ReadOnly = True
        '
        'DataGridViewTextBoxColumn85
        '
        Me.DataGridViewTextBoxColumn85.HeaderText = "Column40"
        Me.DataGridViewTextBoxColumn85.Name = "DataGridViewTextBoxColumn85"
        Me.DataGridViewTextBoxColumn85.ReadOnly = True
        '
        'DataGridViewTextBoxColumn86
        '
        Me.DataGridViewTextBoxColumn86.HeaderText = "Ord_JobNo"
        Me.DataGridViewTextBoxColumn86.Name = "DataGridViewTextBoxColumn86"
        Me.DataGridViewTextBoxColumn86.ReadOnly = True
        Me.DataGridViewTextBoxColumn86.Visible = False
        Me.DataGridViewTextBoxColumn86.Width = 300
        '
        'DataGridViewTextBoxColumn87
        '
        Me.DataGridViewTextBoxColumn87.HeaderText = "Prod_Id"
        Me.DataGridViewTextBoxColumn87.Name = "DataGridViewTextBoxColumn87"
        Me.DataGridViewTextBoxColumn87.ReadOnly = True
        Me.DataGridViewTextBoxColumn87.Visible = False
        Me.DataGridViewTextBoxColumn87.Width = 300
        '
        'DataGridViewTextBoxColumn88
        '
        Me.DataGridViewTextBoxColumn88.HeaderText = "Column43"
        Me.DataGridViewTextBoxColumn88.Name = "DataGridViewTextBoxColumn88"
        Me.DataGridViewTextBoxColumn88.ReadOnly = True
        '
        'DataGridViewTextBoxColumn89
        '
        Me.DataGridViewTextBoxColumn89.HeaderText = "Column43"
        Me.DataGridViewTextBoxColumn89.Name = "DataGridViewTextBoxColumn89"
        '
        'DataGridViewTextBoxColumn90
        '
        Me.DataGridViewTextBoxColumn90.HeaderText = "RmvNT"
        Me.DataGridViewTextBoxColumn90.Name = "DataGridViewTextBoxColumn90"
        '
        'frmCreditNote
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnClos
        Me.ClientSize = New System.Drawing.Size(908, 622)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmCreditNote"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Order Details"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlTop.ResumeLayout(False)
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvOrdOth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.flwDefaultGridCntrl.ResumeLayout(False)
        Me.flwDefaultGridCntrl.PerformLayout()
        Me.flwDefOthrCont.ResumeLayout(False)
        Me.flwDefOthrCont.PerformLayout()
        Me.pnlCust.ResumeLayout(False)
        Me.pnlCustComp.ResumeLayout(False)
        Me.pnlCustComp.PerformLayout()
        Me.pnl2Cust.ResumeLayout(False)
        CType(Me.picCustUPDWN2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCustUPDWN1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlParti.ResumeLayout(False)
        Me.pnlPartComp.ResumeLayout(False)
        Me.pnlPartComp.PerformLayout()
        Me.pnlOthCotrol.ResumeLayout(False)
        Me.pnlOthrOver.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.flwCotrl.ResumeLayout(False)
        Me.flwCotrl.PerformLayout()
        CType(Me.dgvHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvPurOrd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPart2.ResumeLayout(False)
        CType(Me.picPartUPDWN2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPartUPDWN1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.picLoading, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
