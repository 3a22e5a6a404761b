Partial Class frm_main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_main))
        Me.GroupBox1.Controls.Add(Me.lblmaturity_DAP)
        Me.GroupBox1.Controls.Add(Me.lblfullcover_DAP)
        Me.GroupBox1.Controls.Add(Me.lbl20cover_DAP)
        Me.GroupBox1.Controls.Add(Me.lblemergencedate_DAP)
        Me.GroupBox1.Controls.Add(Me.LBLrootdate)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.HSBrootdate)
        Me.GroupBox1.Controls.Add(Me.LBLHarvest)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.HSBharvest)
        Me.GroupBox1.Controls.Add(Me.LBLmaturity)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.HSBmaturity)
        Me.GroupBox1.Controls.Add(Me.lblfullcover)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.HSBfullcover)
        Me.GroupBox1.Controls.Add(Me.lbl20cover)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.HSB20Cover)
        Me.GroupBox1.Controls.Add(Me.LBLEmergencedate)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.HSBemergencedate)
        Me.GroupBox1.Controls.Add(Me.lblplantdate)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.HSBplantdate)
        Me.GroupBox1.Location = New System.Drawing.Point(165, 106)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(420, 211)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Crop Cover Development"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(112, 184)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(24, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "day"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(112, 162)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(24, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "day"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(112, 138)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(24, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "day"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(112, 115)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(24, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "day"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(112, 93)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "day"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(112, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "day"
        '
        'LBLrootdate_DAP
        '
        Me.LBLrootdate_DAP.AutoSize = True
        Me.LBLrootdate_DAP.Location = New System.Drawing.Point(142, 184)
        Me.LBLrootdate_DAP.Name = "LBLrootdate_DAP"
        Me.LBLrootdate_DAP.Size = New System.Drawing.Size(10, 13)
        Me.LBLrootdate_DAP.TabIndex = 0
        Me.LBLrootdate_DAP.Text = "-"
        '
        'LBLharvest_DAP
        '
        Me.LBLharvest_DAP.AutoSize = True
        Me.LBLharvest_DAP.Location = New System.Drawing.Point(142, 162)
        Me.LBLharvest_DAP.Name = "LBLharvest_DAP"
        Me.LBLharvest_DAP.Size = New System.Drawing.Size(10, 13)
        Me.LBLharvest_DAP.TabIndex = 0
        Me.LBLharvest_DAP.Text = "-"
        '
        'lblmaturity_DAP
        '
        Me.lblmaturity_DAP.AutoSize = True
        Me.lblmaturity_DAP.Location = New System.Drawing.Point(142, 138)
        Me.lblmaturity_DAP.Name = "lblmaturity_DAP"
        Me.lblmaturity_DAP.Size = New System.Drawing.Size(10, 13)
        Me.lblmaturity_DAP.TabIndex = 0
        Me.lblmaturity_DAP.Text = "-"
        '
        'lblfullcover_DAP
        '
        Me.lblfullcover_DAP.AutoSize = True
        Me.lblfullcover_DAP.Location = New System.Drawing.Point(142, 115)
        Me.lblfullcover_DAP.Name = "lblfullcover_DAP"
        Me.lblfullcover_DAP.Size = New System.Drawing.Size(10, 13)
        Me.lblfullcover_DAP.TabIndex = 0
        Me.lblfullcover_DAP.Text = "-"
        '
        'lbl20cover_DAP
        '
        Me.lbl20cover_DAP.AutoSize = True
        Me.lbl20cover_DAP.Location = New System.Drawing.Point(142, 93)
        Me.lbl20cover_DAP.Name = "lbl20cover_DAP"
        Me.lbl20cover_DAP.Size = New System.Drawing.Size(10, 13)
        Me.lbl20cover_DAP.TabIndex = 0
        Me.lbl20cover_DAP.Text = "-"
        '
        'lblemergencedate_DAP
        '
        Me.lblemergencedate_DAP.AutoSize = True
        Me.lblemergencedate_DAP.Location = New System.Drawing.Point(142, 70)
        Me.lblemergencedate_DAP.Name = "lblemergencedate_DAP"
        Me.lblemergencedate_DAP.Size = New System.Drawing.Size(10, 13)
        Me.lblemergencedate_DAP.TabIndex = 0
        Me.lblemergencedate_DAP.Text = "-"
        '
        'LBLrootdate
        '
        Me.LBLrootdate.AutoSize = True
        Me.LBLrootdate.Location = New System.Drawing.Point(189, 184)
        Me.LBLrootdate.Name = "LBLrootdate"
        Me.LBLrootdate.Size = New System.Drawing.Size(10, 13)
        Me.LBLrootdate.TabIndex = 0
        Me.LBLrootdate.Text = "-"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(9, 184)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(79, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Max Root Date"
        '
        'HSBrootdate
        '
        Me.HSBrootdate.LargeChange = 1
        Me.HSBrootdate.Location = New System.Drawing.Point(232, 184)
        Me.HSBrootdate.Maximum = 365
        Me.HSBrootdate.Minimum = 1
        Me.HSBrootdate.Name = "HSBrootdate"
        Me.HSBrootdate.Size = New System.Drawing.Size(172, 13)
        Me.HSBrootdate.TabIndex = 0
        Me.HSBrootdate.Value = 1
        '
        'LBLHarvest
        '
        Me.LBLHarvest.AutoSize = True
        Me.LBLHarvest.Location = New System.Drawing.Point(189, 162)
        Me.LBLHarvest.Name = "LBLHarvest"
        Me.LBLHarvest.Size = New System.Drawing.Size(10, 13)
        Me.LBLHarvest.TabIndex = 0
        Me.LBLHarvest.Text = "-"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(9, 162)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(44, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Harvest"
        '
        'HSBharvest
        '
        Me.HSBharvest.LargeChange = 1
        Me.HSBharvest.Location = New System.Drawing.Point(232, 162)
        Me.HSBharvest.Maximum = 365
        Me.HSBharvest.Minimum = 1
        Me.HSBharvest.Name = "HSBharvest"
        Me.HSBharvest.Size = New System.Drawing.Size(172, 13)
        Me.HSBharvest.TabIndex = 0
        Me.HSBharvest.Value = 1
        '
        'LBLmaturity
        '
        Me.LBLmaturity.AutoSize = True
        Me.LBLmaturity.Location = New System.Drawing.Point(189, 138)
        Me.LBLmaturity.Name = "LBLmaturity"
        Me.LBLmaturity.Size = New System.Drawing.Size(10, 13)
        Me.LBLmaturity.TabIndex = 0
        Me.LBLmaturity.Text = "-"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(9, 138)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(44, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Maturity"
        '
        'HSBmaturity
        '
        Me.HSBmaturity.LargeChange = 1
        Me.HSBmaturity.Location = New System.Drawing.Point(232, 138)
        Me.HSBmaturity.Maximum = 365
        Me.HSBmaturity.Minimum = 1
        Me.HSBmaturity.Name = "HSBmaturity"
        Me.HSBmaturity.Size = New System.Drawing.Size(172, 13)
        Me.HSBmaturity.TabIndex = 0
        Me.HSBmaturity.Value = 1
        '
        'lblfullcover
        '
        Me.lblfullcover.AutoSize = True
        Me.lblfullcover.Location = New System.Drawing.Point(189, 115)
        Me.lblfullcover.Name = "lblfullcover"
        Me.lblfullcover.Size = New System.Drawing.Size(10, 13)
        Me.lblfullcover.TabIndex = 0
        Me.lblfullcover.Text = "-"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(9, 115)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Full cover"
        '
        'HSBfullcover
        '
        Me.HSBfullcover.LargeChange = 1
        Me.HSBfullcover.Location = New System.Drawing.Point(232, 115)
        Me.HSBfullcover.Maximum = 365
        Me.HSBfullcover.Minimum = 1
        Me.HSBfullcover.Name = "HSBfullcover"
        Me.HSBfullcover.Size = New System.Drawing.Size(172, 13)
        Me.HSBfullcover.TabIndex = 0
        Me.HSBfullcover.Value = 1
        '
        'lbl20cover
        '
        Me.lbl20cover.AutoSize = True
        Me.lbl20cover.Location = New System.Drawing.Point(189, 93)
        Me.lbl20cover.Name = "lbl20cover"
        Me.lbl20cover.Size = New System.Drawing.Size(10, 13)
        Me.lbl20cover.TabIndex = 0
        Me.lbl20cover.Text = "-"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 93)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(58, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "20% Cover"
        '
        'HSB20Cover
        '
        Me.HSB20Cover.LargeChange = 1
        Me.HSB20Cover.Location = New System.Drawing.Point(232, 93)
        Me.HSB20Cover.Maximum = 365
        Me.HSB20Cover.Minimum = 1
        Me.HSB20Cover.Name = "HSB20Cover"
        Me.HSB20Cover.Size = New System.Drawing.Size(172, 13)
        Me.HSB20Cover.TabIndex = 0
        Me.HSB20Cover.Value = 1
        '
        'LBLEmergencedate
        '
        Me.LBLEmergencedate.AutoSize = True
        Me.LBLEmergencedate.Location = New System.Drawing.Point(189, 70)
        Me.LBLEmergencedate.Name = "LBLEmergencedate"
        Me.LBLEmergencedate.Size = New System.Drawing.Size(10, 13)
        Me.LBLEmergencedate.TabIndex = 0
        Me.LBLEmergencedate.Text = "-"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 70)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Emergence Date"
        '
        'HSBemergencedate
        '
        Me.HSBemergencedate.LargeChange = 1
        Me.HSBemergencedate.Location = New System.Drawing.Point(232, 70)
        Me.HSBemergencedate.Maximum = 365
        Me.HSBemergencedate.Minimum = 1
        Me.HSBemergencedate.Name = "HSBemergencedate"
        Me.HSBemergencedate.Size = New System.Drawing.Size(172, 13)
        Me.HSBemergencedate.TabIndex = 0
        Me.HSBemergencedate.Value = 1
        '
        'lblplantdate
        '
        Me.lblplantdate.AutoSize = True
        Me.lblplantdate.Location = New System.Drawing.Point(82, 32)
        Me.lblplantdate.Name = "lblplantdate"
        Me.lblplantdate.Size = New System.Drawing.Size(61, 13)
        Me.lblplantdate.TabIndex = 0
        Me.lblplantdate.Text = "01/January"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Planting Date"
        '
        'HSBplantdate
        '
        Me.HSBplantdate.LargeChange = 1
        Me.HSBplantdate.Location = New System.Drawing.Point(159, 32)
        Me.HSBplantdate.Maximum = 365
        Me.HSBplantdate.Minimum = 1
        Me.HSBplantdate.Name = "HSBplantdate"
        Me.HSBplantdate.Size = New System.Drawing.Size(172, 13)
        Me.HSBplantdate.TabIndex = 0
        Me.HSBplantdate.Value = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.lblmaxcover)
        Me.GroupBox2.Controls.Add(Me.HSBmaxcover)
        Me.GroupBox2.Controls.Add(Me.lblkc)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.HSBKc)
        Me.GroupBox2.Location = New System.Drawing.Point(165, 336)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(420, 66)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Cover"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(14, 17)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(75, 13)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Max Cover (%)"
        '
        'lblmaxcover
        '
        Me.lblmaxcover.AutoSize = True
        Me.lblmaxcover.Location = New System.Drawing.Point(156, 17)
        Me.lblmaxcover.Name = "lblmaxcover"
        Me.lblmaxcover.Size = New System.Drawing.Size(10, 13)
        Me.lblmaxcover.TabIndex = 0
        Me.lblmaxcover.Text = "-"
        '
        'HSBmaxcover
        '
        Me.HSBmaxcover.LargeChange = 1
        Me.HSBmaxcover.Location = New System.Drawing.Point(232, 16)
        Me.HSBmaxcover.Name = "HSBmaxcover"
        Me.HSBmaxcover.Size = New System.Drawing.Size(172, 13)
        Me.HSBmaxcover.TabIndex = 0
        Me.HSBmaxcover.Value = 1
        '
        'lblkc
        '
        Me.lblkc.AutoSize = True
        Me.lblkc.Location = New System.Drawing.Point(156, 41)
        Me.lblkc.Name = "lblkc"
        Me.lblkc.Size = New System.Drawing.Size(10, 13)
        Me.lblkc.TabIndex = 0
        Me.lblkc.Text = "-"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(15, 41)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(118, 13)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Crop Coeff at full cover "
        '
        'HSBKc
        '
        Me.HSBKc.LargeChange = 1
        Me.HSBKc.Location = New System.Drawing.Point(232, 41)
        Me.HSBKc.Maximum = 150
        Me.HSBKc.Name = "HSBKc"
        Me.HSBKc.Size = New System.Drawing.Size(172, 13)
        Me.HSBKc.TabIndex = 0
        Me.HSBKc.Value = 1
        '
        'Delete_btn
        '
        Me.Delete_btn.Location = New System.Drawing.Point(459, 22)
        Me.Delete_btn.Name = "Delete_btn"
        Me.Delete_btn.Size = New System.Drawing.Size(60, 23)
        Me.Delete_btn.TabIndex = 0
        Me.Delete_btn.Text = "Delete"
        Me.Delete_btn.UseVisualStyleBackColor = True
        '
        'Edit_btn
        '
        Me.Edit_btn.Location = New System.Drawing.Point(525, 22)
        Me.Edit_btn.Name = "Edit_btn"
        Me.Edit_btn.Size = New System.Drawing.Size(60, 23)
        Me.Edit_btn.TabIndex = 0
        Me.Edit_btn.Text = "Edit"
        Me.Edit_btn.UseVisualStyleBackColor = True
        '
        'New_btn
        '
        Me.New_btn.Location = New System.Drawing.Point(393, 22)
        Me.New_btn.Name = "New_btn"
        Me.New_btn.Size = New System.Drawing.Size(60, 23)
        Me.New_btn.TabIndex = 0
        Me.New_btn.Text = "New"
        Me.New_btn.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(182, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Crop Type"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.LblPFraction)
        Me.GroupBox3.Controls.Add(Me.HSBPfraction)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.HSBplntdepth)
        Me.GroupBox3.Controls.Add(Me.lblplantdepth)
        Me.GroupBox3.Controls.Add(Me.lblmaxroot)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.HSBmaxroot)
        Me.GroupBox3.Location = New System.Drawing.Point(165, 408)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(420, 104)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Roots"
        '
        'LblPFraction
        '
        Me.LblPFraction.AutoSize = True
        Me.LblPFraction.Location = New System.Drawing.Point(156, 70)
        Me.LblPFraction.Name = "LblPFraction"
        Me.LblPFraction.Size = New System.Drawing.Size(10, 13)
        Me.LblPFraction.TabIndex = 0
        Me.LblPFraction.Text = "-"
        '
        'HSBPfraction
        '
        Me.HSBPfraction.LargeChange = 5
        Me.HSBPfraction.Location = New System.Drawing.Point(232, 70)
        Me.HSBPfraction.Name = "HSBPfraction"
        Me.HSBPfraction.Size = New System.Drawing.Size(172, 13)
        Me.HSBPfraction.TabIndex = 0
        Me.HSBPfraction.Value = 1
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(15, 70)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(55, 13)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "P-Fraction"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(15, 18)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(92, 13)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Planting depth (m)"
        '
        'HSBplntdepth
        '
        Me.HSBplntdepth.LargeChange = 1
        Me.HSBplntdepth.Location = New System.Drawing.Point(232, 18)
        Me.HSBplntdepth.Name = "HSBplntdepth"
        Me.HSBplntdepth.Size = New System.Drawing.Size(172, 13)
        Me.HSBplntdepth.TabIndex = 0
        Me.HSBplntdepth.Value = 1
        '
        'lblplantdepth
        '
        Me.lblplantdepth.AutoSize = True
        Me.lblplantdepth.Location = New System.Drawing.Point(156, 18)
        Me.lblplantdepth.Name = "lblplantdepth"
        Me.lblplantdepth.Size = New System.Drawing.Size(10, 13)
        Me.lblplantdepth.TabIndex = 0
        Me.lblplantdepth.Text = "-"
        '
        'lblmaxroot
        '
        Me.lblmaxroot.AutoSize = True
        Me.lblmaxroot.Location = New System.Drawing.Point(156, 42)
        Me.lblmaxroot.Name = "lblmaxroot"
        Me.lblmaxroot.Size = New System.Drawing.Size(10, 13)
        Me.lblmaxroot.TabIndex = 0
        Me.lblmaxroot.Text = "-"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(15, 42)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(100, 13)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Max Root depth (m)"
        '
        'HSBmaxroot
        '
        Me.HSBmaxroot.LargeChange = 1
        Me.HSBmaxroot.Location = New System.Drawing.Point(232, 42)
        Me.HSBmaxroot.Maximum = 50
        Me.HSBmaxroot.Name = "HSBmaxroot"
        Me.HSBmaxroot.Size = New System.Drawing.Size(172, 13)
        Me.HSBmaxroot.TabIndex = 0
        Me.HSBmaxroot.Value = 1
        '
        'CBCrop
        '
        Me.CBCrop.DataSource = Me.CropsBindingSource
        Me.CBCrop.DisplayMember = "Name"
        Me.CBCrop.FormattingEnabled = True
        Me.CBCrop.Location = New System.Drawing.Point(243, 24)
        Me.CBCrop.Name = "CBCrop"
        Me.CBCrop.Size = New System.Drawing.Size(121, 21)
        Me.CBCrop.TabIndex = 0
        '
        'CropsBindingSource
        '
        Me.CropsBindingSource.DataMember = "Crops"
        Me.CropsBindingSource.DataSource = Me.WasimDataSet
        '
        'WasimDataSet
        '
        Me.WasimDataSet.DataSetName = "wasimDataSet"
        Me.WasimDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label61)
        Me.TabPage3.Controls.Add(Me.HSBdensity)
        Me.TabPage3.Controls.Add(Me.lbldensity)
        Me.TabPage3.Controls.Add(Me.Btnedit)
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Controls.Add(Me.Btnaddnew)
        Me.TabPage3.Controls.Add(Me.GroupBox4)
        Me.TabPage3.Controls.Add(Me.BtnDelete)
        Me.TabPage3.Controls.Add(Me.CBSoil)
        Me.TabPage3.Controls.Add(Me.Label21)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(786, 549)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "Soil"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(142, 405)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(64, 13)
        Me.Label61.TabIndex = 0
        Me.Label61.Text = "Bulk density"
        '
        'HSBdensity
        '
        Me.HSBdensity.LargeChange = 1
        Me.HSBdensity.Location = New System.Drawing.Point(320, 405)
        Me.HSBdensity.Maximum = 300
        Me.HSBdensity.Minimum = 1
        Me.HSBdensity.Name = "HSBdensity"
        Me.HSBdensity.Size = New System.Drawing.Size(190, 18)
        Me.HSBdensity.TabIndex = 0
        Me.HSBdensity.Value = 1
        '
        'lbldensity
        '
        Me.lbldensity.AutoSize = True
        Me.lbldensity.Location = New System.Drawing.Point(288, 405)
        Me.lbldensity.Name = "lbldensity"
        Me.lbldensity.Size = New System.Drawing.Size(13, 13)
        Me.lbldensity.TabIndex = 0
        Me.lbldensity.Text = "1"
        '
        'Btnedit
        '
        Me.Btnedit.Location = New System.Drawing.Point(464, 56)
        Me.Btnedit.Name = "Btnedit"
        Me.Btnedit.Size = New System.Drawing.Size(60, 23)
        Me.Btnedit.TabIndex = 0
        Me.Btnedit.Text = "Edit"
        Me.Btnedit.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label22)
        Me.GroupBox5.Controls.Add(Me.lblFC)
        Me.GroupBox5.Controls.Add(Me.HsbFC)
        Me.GroupBox5.Controls.Add(Me.Label23)
        Me.GroupBox5.Controls.Add(Me.lblPWP)
        Me.GroupBox5.Controls.Add(Me.HSBPWP)
        Me.GroupBox5.Controls.Add(Me.Label24)
        Me.GroupBox5.Controls.Add(Me.lblDrainage)
        Me.GroupBox5.Controls.Add(Me.HSBDrainage)
        Me.GroupBox5.Controls.Add(Me.Label25)
        Me.GroupBox5.Controls.Add(Me.LblSaturation)
        Me.GroupBox5.Controls.Add(Me.HsbSaturation)
        Me.GroupBox5.Location = New System.Drawing.Point(123, 134)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(400, 157)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Water Retention"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(16, 55)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(90, 13)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "Field Capacity (%)"
        '
        'lblFC
        '
        Me.lblFC.AutoSize = True
        Me.lblFC.Location = New System.Drawing.Point(159, 55)
        Me.lblFC.Name = "lblFC"
        Me.lblFC.Size = New System.Drawing.Size(13, 13)
        Me.lblFC.TabIndex = 0
        Me.lblFC.Text = "0"
        '
        'HsbFC
        '
        Me.HsbFC.LargeChange = 1
        Me.HsbFC.Location = New System.Drawing.Point(194, 55)
        Me.HsbFC.Maximum = 1000
        Me.HsbFC.Name = "HsbFC"
        Me.HsbFC.Size = New System.Drawing.Size(190, 18)
        Me.HsbFC.TabIndex = 0
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(16, 89)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(137, 13)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "Permanent Wilting Point (%)"
        '
        'lblPWP
        '
        Me.lblPWP.AutoSize = True
        Me.lblPWP.Location = New System.Drawing.Point(159, 84)
        Me.lblPWP.Name = "lblPWP"
        Me.lblPWP.Size = New System.Drawing.Size(13, 13)
        Me.lblPWP.TabIndex = 0
        Me.lblPWP.Text = "0"
        '
        'HSBPWP
        '
        Me.HSBPWP.LargeChange = 1
        Me.HSBPWP.Location = New System.Drawing.Point(194, 84)
        Me.HSBPWP.Maximum = 1000
        Me.HSBPWP.Name = "HSBPWP"
        Me.HSBPWP.Size = New System.Drawing.Size(190, 18)
        Me.HSBPWP.TabIndex = 0
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(16, 115)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(145, 13)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Drainage Coefficient, Tau (%)"
        '
        'lblDrainage
        '
        Me.lblDrainage.AutoSize = True
        Me.lblDrainage.Location = New System.Drawing.Point(159, 115)
        Me.lblDrainage.Name = "lblDrainage"
        Me.lblDrainage.Size = New System.Drawing.Size(13, 13)
        Me.lblDrainage.TabIndex = 0
        Me.lblDrainage.Text = "0"
        '
        'HSBDrainage
        '
        Me.HSBDrainage.LargeChange = 1
        Me.HSBDrainage.Location = New System.Drawing.Point(194, 115)
        Me.HSBDrainage.Name = "HSBDrainage"
        Me.HSBDrainage.Size = New System.Drawing.Size(190, 18)
        Me.HSBDrainage.TabIndex = 0
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(16, 24)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(72, 13)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "Saturation (%)"
        '
        'LblSaturation
        '
        Me.LblSaturation.AutoSize = True
        Me.LblSaturation.Location = New System.Drawing.Point(159, 24)
        Me.LblSaturation.Name = "LblSaturation"
        Me.LblSaturation.Size = New System.Drawing.Size(13, 13)
        Me.LblSaturation.TabIndex = 0
        Me.LblSaturation.Text = "0"
        '
        'HsbSaturation
        '
        Me.HsbSaturation.LargeChange = 1
        Me.HsbSaturation.Location = New System.Drawing.Point(194, 24)
        Me.HsbSaturation.Maximum = 1000
        Me.HsbSaturation.Name = "HsbSaturation"
        Me.HsbSaturation.Size = New System.Drawing.Size(190, 18)
        Me.HsbSaturation.TabIndex = 0
        '
        'Btnaddnew
        '
        Me.Btnaddnew.Location = New System.Drawing.Point(322, 56)
        Me.Btnaddnew.Name = "Btnaddnew"
        Me.Btnaddnew.Size = New System.Drawing.Size(60, 23)
        Me.Btnaddnew.TabIndex = 0
        Me.Btnaddnew.Text = "New"
        Me.Btnaddnew.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.HSBCN)
        Me.GroupBox4.Controls.Add(Me.LBLCN)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.HSBConductivity)
        Me.GroupBox4.Controls.Add(Me.LBLConductivity)
        Me.GroupBox4.Location = New System.Drawing.Point(123, 297)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(400, 94)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Infiltration and Runoff"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(20, 58)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(75, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Curve Number"
        '
        'HSBCN
        '
        Me.HSBCN.LargeChange = 1
        Me.HSBCN.Location = New System.Drawing.Point(196, 58)
        Me.HSBCN.Maximum = 99
        Me.HSBCN.Minimum = 1
        Me.HSBCN.Name = "HSBCN"
        Me.HSBCN.Size = New System.Drawing.Size(190, 18)
        Me.HSBCN.TabIndex = 0
        Me.HSBCN.Value = 1
        '
        'LBLCN
        '
        Me.LBLCN.AutoSize = True
        Me.LBLCN.Location = New System.Drawing.Point(165, 58)
        Me.LBLCN.Name = "LBLCN"
        Me.LBLCN.Size = New System.Drawing.Size(13, 13)
        Me.LBLCN.TabIndex = 0
        Me.LBLCN.Text = "1"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(22, 28)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(140, 13)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Hydraulic Conductivity (m/d)"
        '
        'HSBConductivity
        '
        Me.HSBConductivity.LargeChange = 1
        Me.HSBConductivity.Location = New System.Drawing.Point(200, 28)
        Me.HSBConductivity.Maximum = 500
        Me.HSBConductivity.Name = "HSBConductivity"
        Me.HSBConductivity.Size = New System.Drawing.Size(190, 18)
        Me.HSBConductivity.TabIndex = 0
        '
        'LBLConductivity
        '
        Me.LBLConductivity.AutoSize = True
        Me.LBLConductivity.Location = New System.Drawing.Point(165, 28)
        Me.LBLConductivity.Name = "LBLConductivity"
        Me.LBLConductivity.Size = New System.Drawing.Size(13, 13)
        Me.LBLConductivity.TabIndex = 0
        Me.LBLConductivity.Text = "1"
        '
        'BtnDelete
        '
        Me.BtnDelete.Location = New System.Drawing.Point(394, 56)
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(60, 23)
        Me.BtnDelete.TabIndex = 0
        Me.BtnDelete.Text = "Delete"
        Me.BtnDelete.UseVisualStyleBackColor = True
        '
        'CBSoil
        '
        Me.CBSoil.DataSource = Me.SoilsBindingSource
        Me.CBSoil.DisplayMember = "Name"
        Me.CBSoil.Location = New System.Drawing.Point(189, 56)
        Me.CBSoil.Name = "CBSoil"
        Me.CBSoil.Size = New System.Drawing.Size(121, 21)
        Me.CBSoil.TabIndex = 0
        '
        'SoilsBindingSource
        '
        Me.SoilsBindingSource.DataMember = "Soils"
        Me.SoilsBindingSource.DataSource = Me.WasimDataSet
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(132, 59)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(51, 13)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Soil Type"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.TabControl8)
        Me.TabPage4.Controls.Add(Me.PictureBox1)
        Me.TabPage4.Controls.Add(Me.Label46)
        Me.TabPage4.Controls.Add(Me.Button11)
        Me.TabPage4.Controls.Add(Me.Button10)
        Me.TabPage4.Controls.Add(Me.CBirrigation)
        Me.TabPage4.Controls.Add(Me.Button12)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(786, 549)
        Me.TabPage4.TabIndex = 0
        Me.TabPage4.Text = "Irrigation Management"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TabControl8
        '
        Me.TabControl8.Controls.Add(Me.TabPage17)
        Me.TabControl8.Controls.Add(Me.TabPage18)
        Me.TabControl8.Controls.Add(Me.TabPage19)
        Me.TabControl8.Controls.Add(Me.TabPage20)
        Me.TabControl8.Location = New System.Drawing.Point(110, 342)
        Me.TabControl8.Name = "TabControl8"
        Me.TabControl8.SelectedIndex = 0
        Me.TabControl8.Size = New System.Drawing.Size(429, 119)
        Me.TabControl8.TabIndex = 0
        '
        'TabPage17
        '
        Me.TabPage17.Controls.Add(Me.lblamount1)
        Me.TabPage17.Controls.Add(Me.lbltiming1)
        Me.TabPage17.Controls.Add(Me.HSBamount1)
        Me.TabPage17.Controls.Add(Me.HSBtiming1)
        Me.TabPage17.Controls.Add(Me.Label28)
        Me.TabPage17.Controls.Add(Me.CBtiming1)
        Me.TabPage17.Controls.Add(Me.CBamount1)
        Me.TabPage17.Controls.Add(Me.Label29)
        Me.TabPage17.Location = New System.Drawing.Point(4, 22)
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage17.Size = New System.Drawing.Size(421, 93)
        Me.TabPage17.TabIndex = 0
        Me.TabPage17.Text = "Initial Stage"
        Me.TabPage17.UseVisualStyleBackColor = True
        '
        'lblamount1
        '
        Me.lblamount1.AutoSize = True
        Me.lblamount1.Location = New System.Drawing.Point(236, 60)
        Me.lblamount1.Name = "lblamount1"
        Me.lblamount1.Size = New System.Drawing.Size(13, 13)
        Me.lblamount1.TabIndex = 0
        Me.lblamount1.Text = "0"
        '
        'lbltiming1
        '
        Me.lbltiming1.AutoSize = True
        Me.lbltiming1.Location = New System.Drawing.Point(232, 23)
        Me.lbltiming1.Name = "lbltiming1"
        Me.lbltiming1.Size = New System.Drawing.Size(13, 13)
        Me.lbltiming1.TabIndex = 0
        Me.lbltiming1.Text = "0"
        '
        'HSBamount1
        '
        Me.HSBamount1.LargeChange = 1
        Me.HSBamount1.Location = New System.Drawing.Point(280, 58)
        Me.HSBamount1.Maximum = 500
        Me.HSBamount1.Name = "HSBamount1"
        Me.HSBamount1.Size = New System.Drawing.Size(130, 20)
        Me.HSBamount1.TabIndex = 0
        '
        'HSBtiming1
        '
        Me.HSBtiming1.LargeChange = 1
        Me.HSBtiming1.Location = New System.Drawing.Point(280, 16)
        Me.HSBtiming1.Maximum = 500
        Me.HSBtiming1.Name = "HSBtiming1"
        Me.HSBtiming1.Size = New System.Drawing.Size(130, 20)
        Me.HSBtiming1.TabIndex = 0
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(10, 23)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(38, 13)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "Timing"
        '
        'CBtiming1
        '
        Me.CBtiming1.FormattingEnabled = True
        Me.CBtiming1.Items.AddRange(New Object() {"Fixed interval", "Fixed deficit (mm)", "Fixed depletion (% AWC)", "No irrigation"})
        Me.CBtiming1.Location = New System.Drawing.Point(56, 15)
        Me.CBtiming1.Name = "CBtiming1"
        Me.CBtiming1.Size = New System.Drawing.Size(170, 21)
        Me.CBtiming1.TabIndex = 0
        '
        'CBamount1
        '
        Me.CBamount1.FormattingEnabled = True
        Me.CBamount1.Items.AddRange(New Object() {"Fixed amount (mm)", "Return to fixed deficit (mm)", "Return to fixed depletion (%)"})
        Me.CBamount1.Location = New System.Drawing.Point(56, 57)
        Me.CBamount1.Name = "CBamount1"
        Me.CBamount1.Size = New System.Drawing.Size(170, 21)
        Me.CBamount1.TabIndex = 0
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(10, 65)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(43, 13)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "Amount"
        '
        'TabPage18
        '
        Me.TabPage18.Controls.Add(Me.lblamount2)
        Me.TabPage18.Controls.Add(Me.lbltiming2)
        Me.TabPage18.Controls.Add(Me.HSBamount2)
        Me.TabPage18.Controls.Add(Me.HSBtiming2)
        Me.TabPage18.Controls.Add(Me.Label32)
        Me.TabPage18.Controls.Add(Me.CBtiming2)
        Me.TabPage18.Controls.Add(Me.CBamount2)
        Me.TabPage18.Controls.Add(Me.Label33)
        Me.TabPage18.Location = New System.Drawing.Point(4, 22)
        Me.TabPage18.Name = "TabPage18"
        Me.TabPage18.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage18.Size = New System.Drawing.Size(421, 93)
        Me.TabPage18.TabIndex = 0
        Me.TabPage18.Text = "Crop development"
        Me.TabPage18.UseVisualStyleBackColor = True
        '
        'lblamount2
        '
        Me.lblamount2.AutoSize = True
        Me.lblamount2.Location = New System.Drawing.Point(236, 60)
        Me.lblamount2.Name = "lblamount2"
        Me.lblamount2.Size = New System.Drawing.Size(13, 13)
        Me.lblamount2.TabIndex = 0
        Me.lblamount2.Text = "0"
        '
        'lbltiming2
        '
        Me.lbltiming2.AutoSize = True
        Me.lbltiming2.Location = New System.Drawing.Point(232, 23)
        Me.lbltiming2.Name = "lbltiming2"
        Me.lbltiming2.Size = New System.Drawing.Size(13, 13)
        Me.lbltiming2.TabIndex = 0
        Me.lbltiming2.Text = "0"
        '
        'HSBamount2
        '
        Me.HSBamount2.LargeChange = 1
        Me.HSBamount2.Location = New System.Drawing.Point(280, 58)
        Me.HSBamount2.Maximum = 500
        Me.HSBamount2.Name = "HSBamount2"
        Me.HSBamount2.Size = New System.Drawing.Size(130, 20)
        Me.HSBamount2.TabIndex = 0
        '
        'HSBtiming2
        '
        Me.HSBtiming2.LargeChange = 1
        Me.HSBtiming2.Location = New System.Drawing.Point(280, 16)
        Me.HSBtiming2.Maximum = 500
        Me.HSBtiming2.Name = "HSBtiming2"
        Me.HSBtiming2.Size = New System.Drawing.Size(130, 20)
        Me.HSBtiming2.TabIndex = 0
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(10, 23)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(38, 13)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "Timing"
        '
        'CBtiming2
        '
        Me.CBtiming2.FormattingEnabled = True
        Me.CBtiming2.Items.AddRange(New Object() {"Fixed interval", "Fixed deficit (mm)", "Fixed depletion (% AWC)", "No irrigation"})
        Me.CBtiming2.Location = New System.Drawing.Point(56, 15)
        Me.CBtiming2.Name = "CBtiming2"
        Me.CBtiming2.Size = New System.Drawing.Size(170, 21)
        Me.CBtiming2.TabIndex = 0
        '
        'CBamount2
        '
        Me.CBamount2.FormattingEnabled = True
        Me.CBamount2.Items.AddRange(New Object() {"Fixed amount (mm)", "Return to fixed deficit (mm)", "Return to fixed depletion (%)"})
        Me.CBamount2.Location = New System.Drawing.Point(56, 57)
        Me.CBamount2.Name = "CBamount2"
        Me.CBamount2.Size = New System.Drawing.Size(170, 21)
        Me.CBamount2.TabIndex = 0
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(10, 60)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(43, 13)
        Me.Label33.TabIndex = 0
        Me.Label33.Text = "Amount"
        '
        'TabPage19
        '
        Me.TabPage19.Controls.Add(Me.lblamount3)
        Me.TabPage19.Controls.Add(Me.lbltiming3)
        Me.TabPage19.Controls.Add(Me.HSBamount3)
        Me.TabPage19.Controls.Add(Me.HSBtiming3)
        Me.TabPage19.Controls.Add(Me.Label36)
        Me.TabPage19.Controls.Add(Me.CBtiming3)
        Me.TabPage19.Controls.Add(Me.CBamount3)
        Me.TabPage19.Controls.Add(Me.Label37)
        Me.TabPage19.Location = New System.Drawing.Point(4, 22)
        Me.TabPage19.Name = "TabPage19"
        Me.TabPage19.Size = New System.Drawing.Size(421, 93)
        Me.TabPage19.TabIndex = 0
        Me.TabPage19.Text = "Mid-season"
        Me.TabPage19.UseVisualStyleBackColor = True
        '
        'lblamount3
        '
        Me.lblamount3.AutoSize = True
        Me.lblamount3.Location = New System.Drawing.Point(236, 60)
        Me.lblamount3.Name = "lblamount3"
        Me.lblamount3.Size = New System.Drawing.Size(13, 13)
        Me.lblamount3.TabIndex = 0
        Me.lblamount3.Text = "0"
        '
        'lbltiming3
        '
        Me.lbltiming3.AutoSize = True
        Me.lbltiming3.Location = New System.Drawing.Point(232, 23)
        Me.lbltiming3.Name = "lbltiming3"
        Me.lbltiming3.Size = New System.Drawing.Size(13, 13)
        Me.lbltiming3.TabIndex = 0
        Me.lbltiming3.Text = "0"
        '
        'HSBamount3
        '
        Me.HSBamount3.LargeChange = 1
        Me.HSBamount3.Location = New System.Drawing.Point(280, 58)
        Me.HSBamount3.Maximum = 500
        Me.HSBamount3.Name = "HSBamount3"
        Me.HSBamount3.Size = New System.Drawing.Size(130, 20)
        Me.HSBamount3.TabIndex = 0
        '
        'HSBtiming3
        '
        Me.HSBtiming3.LargeChange = 1
        Me.HSBtiming3.Location = New System.Drawing.Point(280, 16)
        Me.HSBtiming3.Maximum = 500
        Me.HSBtiming3.Name = "HSBtiming3"
        Me.HSBtiming3.Size = New System.Drawing.Size(130, 20)
        Me.HSBtiming3.TabIndex = 0
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(10, 23)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(38, 13)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "Timing"
        '
        'CBtiming3
        '
        Me.CBtiming3.FormattingEnabled = True
        Me.CBtiming3.Items.AddRange(New Object() {"Fixed interval", "Fixed deficit (mm)", "Fixed depletion (% AWC)", "No irrigation"})
        Me.CBtiming3.Location = New System.Drawing.Point(56, 15)
        Me.CBtiming3.Name = "CBtiming3"
        Me.CBtiming3.Size = New System.Drawing.Size(170, 21)
        Me.CBtiming3.TabIndex = 0
        '
        'CBamount3
        '
        Me.CBamount3.FormattingEnabled = True
        Me.CBamount3.Items.AddRange(New Object() {"Fixed amount (mm)", "Return to fixed deficit (mm)", "Return to fixed depletion (%)"})
        Me.CBamount3.Location = New System.Drawing.Point(56, 57)
        Me.CBamount3.Name = "CBamount3"
        Me.CBamount3.Size = New System.Drawing.Size(170, 21)
        Me.CBamount3.TabIndex = 0
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(10, 65)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(43, 13)
        Me.Label37.TabIndex = 0
        Me.Label37.Text = "Amount"
        '
        'TabPage20
        '
        Me.TabPage20.Controls.Add(Me.lblamount4)
        Me.TabPage20.Controls.Add(Me.lbltiming4)
        Me.TabPage20.Controls.Add(Me.HSBamount4)
        Me.TabPage20.Controls.Add(Me.HSBtiming4)
        Me.TabPage20.Controls.Add(Me.Label40)
        Me.TabPage20.Controls.Add(Me.CBtiming4)
        Me.TabPage20.Controls.Add(Me.CBamount4)
        Me.TabPage20.Controls.Add(Me.Label41)
        Me.TabPage20.Location = New System.Drawing.Point(4, 22)
        Me.TabPage20.Name = "TabPage20"
        Me.TabPage20.Size = New System.Drawing.Size(421, 93)
        Me.TabPage20.TabIndex = 0
        Me.TabPage20.Text = "Late season"
        Me.TabPage20.UseVisualStyleBackColor = True
        '
        'lblamount4
        '
        Me.lblamount4.AutoSize = True
        Me.lblamount4.Location = New System.Drawing.Point(236, 60)
        Me.lblamount4.Name = "lblamount4"
        Me.lblamount4.Size = New System.Drawing.Size(13, 13)
        Me.lblamount4.TabIndex = 0
        Me.lblamount4.Text = "0"
        '
        'lbltiming4
        '
        Me.lbltiming4.AutoSize = True
        Me.lbltiming4.Location = New System.Drawing.Point(232, 23)
        Me.lbltiming4.Name = "lbltiming4"
        Me.lbltiming4.Size = New System.Drawing.Size(13, 13)
        Me.lbltiming4.TabIndex = 0
        Me.lbltiming4.Text = "0"
        '
        'HSBamount4
        '
        Me.HSBamount4.LargeChange = 1
        Me.HSBamount4.Location = New System.Drawing.Point(280, 58)
        Me.HSBamount4.Maximum = 500
        Me.HSBamount4.Name = "HSBamount4"
        Me.HSBamount4.Size = New System.Drawing.Size(130, 20)
        Me.HSBamount4.TabIndex = 0
        '
        'HSBtiming4
        '
        Me.HSBtiming4.LargeChange = 1
        Me.HSBtiming4.Location = New System.Drawing.Point(280, 16)
        Me.HSBtiming4.Maximum = 500
        Me.HSBtiming4.Name = "HSBtiming4"
        Me.HSBtiming4.Size = New System.Drawing.Size(130, 20)
        Me.HSBtiming4.TabIndex = 0
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(10, 23)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(38, 13)
        Me.Label40.TabIndex = 0
        Me.Label40.Text = "Timing"
        '
        'CBtiming4
        '
        Me.CBtiming4.FormattingEnabled = True
        Me.CBtiming4.Items.AddRange(New Object() {"Fixed interval", "Fixed deficit (mm)", "Fixed depletion (% AWC)", "No irrigation"})
        Me.CBtiming4.Location = New System.Drawing.Point(56, 15)
        Me.CBtiming4.Name = "CBtiming4"
        Me.CBtiming4.Size = New System.Drawing.Size(170, 21)
        Me.CBtiming4.TabIndex = 0
        '
        'CBamount4
        '
        Me.CBamount4.FormattingEnabled = True
        Me.CBamount4.Items.AddRange(New Object() {"Fixed amount (mm)", "Return to fixed deficit (mm)", "Return to fixed depletion (%)"})
        Me.CBamount4.Location = New System.Drawing.Point(56, 57)
        Me.CBamount4.Name = "CBamount4"
        Me.CBamount4.Size = New System.Drawing.Size(170, 21)
        Me.CBamount4.TabIndex = 0
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(10, 65)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(43, 13)
        Me.Label41.TabIndex = 0
        Me.Label41.Text = "Amount"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(110, 72)
        Me.PictureBox1.Name = "PictureBox1"
    End Sub

End Class
