Partial Class frm_main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_main))
        '
        'PictureBox1
        '
        Me.PictureBox1.Size = New System.Drawing.Size(429, 254)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(106, 36)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(81, 13)
        Me.Label46.TabIndex = 0
        Me.Label46.Text = "Irrigation regime"
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(476, 31)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(60, 23)
        Me.Button11.TabIndex = 0
        Me.Button11.Text = "Edit"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(410, 31)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(60, 23)
        Me.Button10.TabIndex = 0
        Me.Button10.Text = "Delete"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'CBirrigation
        '
        Me.CBirrigation.DataSource = Me.IrrigationBindingSource
        Me.CBirrigation.DisplayMember = "Name"
        Me.CBirrigation.Location = New System.Drawing.Point(194, 36)
        Me.CBirrigation.Name = "CBirrigation"
        Me.CBirrigation.Size = New System.Drawing.Size(121, 21)
        Me.CBirrigation.TabIndex = 0
        '
        'IrrigationBindingSource
        '
        Me.IrrigationBindingSource.DataMember = "Irrigation"
        Me.IrrigationBindingSource.DataSource = Me.WasimDataSet
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(344, 31)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(60, 23)
        Me.Button12.TabIndex = 0
        Me.Button12.Text = "New"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.Chk_nutrients)
        Me.TabPage7.Controls.Add(Me.TabControl5)
        Me.TabPage7.Controls.Add(Me.chk_auto_irr)
        Me.TabPage7.Controls.Add(Me.Chk_Ecoli)
        Me.TabPage7.Controls.Add(Me.Chk_salinity)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(786, 549)
        Me.TabPage7.TabIndex = 0
        Me.TabPage7.Text = "Settings"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'Chk_nutrients
        '
        Me.Chk_nutrients.AutoSize = True
        Me.Chk_nutrients.Checked = True
        Me.Chk_nutrients.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chk_nutrients.Location = New System.Drawing.Point(128, 13)
        Me.Chk_nutrients.Name = "Chk_nutrients"
        Me.Chk_nutrients.Size = New System.Drawing.Size(68, 17)
        Me.Chk_nutrients.TabIndex = 1
        Me.Chk_nutrients.Text = "Nutrients"
        Me.Chk_nutrients.UseVisualStyleBackColor = True
        '
        'TabControl5
        '
        Me.TabControl5.Controls.Add(Me.TabPage31)
        Me.TabControl5.Controls.Add(Me.TabPage24)
        Me.TabControl5.Controls.Add(Me.TabPage26)
        Me.TabControl5.Controls.Add(Me.TabPage25)
        Me.TabControl5.Controls.Add(Me.TabPage23)
        Me.TabControl5.Location = New System.Drawing.Point(3, 53)
        Me.TabControl5.Name = "TabControl5"
        Me.TabControl5.SelectedIndex = 0
        Me.TabControl5.Size = New System.Drawing.Size(772, 496)
        Me.TabControl5.TabIndex = 0
        '
        'TabPage31
        '
        Me.TabPage31.Controls.Add(Me.GB_salinity_i)
        Me.TabPage31.Controls.Add(Me.GB_nutrients_1)
        Me.TabPage31.Controls.Add(Me.GB_ecoli_i)
        Me.TabPage31.Controls.Add(Me.CB_WCi)
        Me.TabPage31.Controls.Add(Me.Label70)
        Me.TabPage31.Controls.Add(Me.Label67)
        Me.TabPage31.Controls.Add(Me.Tsoil_txt)
        Me.TabPage31.Controls.Add(Me.GroupBox10)
        Me.TabPage31.Location = New System.Drawing.Point(4, 22)
        Me.TabPage31.Name = "TabPage31"
        Me.TabPage31.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage31.Size = New System.Drawing.Size(764, 470)
        Me.TabPage31.TabIndex = 0
        Me.TabPage31.Text = "Initial conditions"
        Me.TabPage31.UseVisualStyleBackColor = True
        '
        'GB_salinity_i
        '
        Me.GB_salinity_i.Controls.Add(Me.txt_ECsat)
        Me.GB_salinity_i.Controls.Add(Me.Label93)
        Me.GB_salinity_i.Location = New System.Drawing.Point(294, 28)
        Me.GB_salinity_i.Name = "GB_salinity_i"
        Me.GB_salinity_i.Size = New System.Drawing.Size(316, 53)
        Me.GB_salinity_i.TabIndex = 4
        Me.GB_salinity_i.TabStop = False
        Me.GB_salinity_i.Text = "Salinity"
        '
        'txt_ECsat
        '
        Me.txt_ECsat.Location = New System.Drawing.Point(189, 19)
        Me.txt_ECsat.Name = "txt_ECsat"
        Me.txt_ECsat.Size = New System.Drawing.Size(46, 20)
        Me.txt_ECsat.TabIndex = 0
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(6, 27)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(88, 13)
        Me.Label93.TabIndex = 0
        Me.Label93.Text = "ECe initial (dS/m)"
        '
        'GB_nutrients_1
        '
        Me.GB_nutrients_1.Controls.Add(Me.Label64)
        Me.GB_nutrients_1.Controls.Add(Me.Label66)
        Me.GB_nutrients_1.Controls.Add(Me.Psolution_txt)
        Me.GB_nutrients_1.Controls.Add(Me.NH4i_txt)
        Me.GB_nutrients_1.Controls.Add(Me.Label60)
        Me.GB_nutrients_1.Controls.Add(Me.RSD_txt)
        Me.GB_nutrients_1.Controls.Add(Me.Label59)
        Me.GB_nutrients_1.Controls.Add(Me.OrgC_txt)
        Me.GB_nutrients_1.Controls.Add(Me.Label58)
        Me.GB_nutrients_1.Controls.Add(Me.NO3i_txt)
        Me.GB_nutrients_1.Location = New System.Drawing.Point(6, 166)
        Me.GB_nutrients_1.Name = "GB_nutrients_1"
        Me.GB_nutrients_1.Size = New System.Drawing.Size(604, 115)
        Me.GB_nutrients_1.TabIndex = 6
        Me.GB_nutrients_1.TabStop = False
        Me.GB_nutrients_1.Text = "Soil"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(6, 81)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(126, 13)
        Me.Label64.TabIndex = 0
        Me.Label64.Text = "P solution / labile (kg/ha)"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(297, 47)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(124, 13)
        Me.Label66.TabIndex = 0
        Me.Label66.Text = "Amount of NH4+ (kg/ha)"
        '
        'Psolution_txt
        '
        Me.Psolution_txt.Location = New System.Drawing.Point(187, 78)
        Me.Psolution_txt.Name = "Psolution_txt"
        Me.Psolution_txt.Size = New System.Drawing.Size(46, 20)
        Me.Psolution_txt.TabIndex = 3
        '
        'NH4i_txt
        '
        Me.NH4i_txt.Location = New System.Drawing.Point(451, 44)
        Me.NH4i_txt.Name = "NH4i_txt"
        Me.NH4i_txt.Size = New System.Drawing.Size(46, 20)
        Me.NH4i_txt.TabIndex = 5
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(6, 46)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(171, 13)
        Me.Label60.TabIndex = 0
        Me.Label60.Text = "Residual Organic materials (Kg/ha)"
        '
        'RSD_txt
        '
        Me.RSD_txt.Location = New System.Drawing.Point(187, 43)
        Me.RSD_txt.Name = "RSD_txt"
        Me.RSD_txt.Size = New System.Drawing.Size(46, 20)
        Me.RSD_txt.TabIndex = 2
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(6, 18)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(98, 13)
        Me.Label59.TabIndex = 0
        Me.Label59.Text = "Organic Carbon (%)"
        '
        'OrgC_txt
        '
        Me.OrgC_txt.Location = New System.Drawing.Point(187, 15)
        Me.OrgC_txt.Name = "OrgC_txt"
        Me.OrgC_txt.Size = New System.Drawing.Size(46, 20)
        Me.OrgC_txt.TabIndex = 1
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(293, 19)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(127, 13)
        Me.Label58.TabIndex = 0
        Me.Label58.Text = "Initial nitrate level (Kg/ha)"
        '
        'NO3i_txt
        '
        Me.NO3i_txt.Location = New System.Drawing.Point(450, 15)
        Me.NO3i_txt.Name = "NO3i_txt"
        Me.NO3i_txt.Size = New System.Drawing.Size(46, 20)
        Me.NO3i_txt.TabIndex = 4
        '
        'GB_ecoli_i
        '
        Me.GB_ecoli_i.Controls.Add(Me.Txt_C0_10)
        Me.GB_ecoli_i.Controls.Add(Me.Txt_C0)
        Me.GB_ecoli_i.Controls.Add(Me.Label92)
        Me.GB_ecoli_i.Controls.Add(Me.Label94)
        Me.GB_ecoli_i.Location = New System.Drawing.Point(294, 87)
        Me.GB_ecoli_i.Name = "GB_ecoli_i"
        Me.GB_ecoli_i.Size = New System.Drawing.Size(316, 53)
        Me.GB_ecoli_i.TabIndex = 0
        Me.GB_ecoli_i.TabStop = False
        Me.GB_ecoli_i.Text = "E coli"
        '
        'Txt_C0_10
        '
        Me.Txt_C0_10.Location = New System.Drawing.Point(255, 15)
        Me.Txt_C0_10.Name = "Txt_C0_10"
        Me.Txt_C0_10.Size = New System.Drawing.Size(38, 20)
        Me.Txt_C0_10.TabIndex = 0
        '
        'Txt_C0
        '
        Me.Txt_C0.Location = New System.Drawing.Point(161, 17)
        Me.Txt_C0.Name = "Txt_C0"
        Me.Txt_C0.Size = New System.Drawing.Size(46, 20)
        Me.Txt_C0.TabIndex = 1
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(6, 16)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(126, 26)
        Me.Label92.TabIndex = 0
        Me.Label92.Text = "Initial soil CFU/root depth" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   "
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(216, 18)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(33, 13)
        Me.Label94.TabIndex = 0
        Me.Label94.Text = " x10^"
        '
        'CB_WCi
        '
        Me.CB_WCi.FormattingEnabled = True
        Me.CB_WCi.Items.AddRange(New Object() {"100", "90", "80", "70", "60", "50", "40", "30", "20", "10"})
        Me.CB_WCi.Location = New System.Drawing.Point(202, 102)
        Me.CB_WCi.Name = "CB_WCi"
        Me.CB_WCi.Size = New System.Drawing.Size(46, 21)
        Me.CB_WCi.TabIndex = 3
        Me.CB_WCi.Text = "100"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(20, 102)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(169, 13)
        Me.Label70.TabIndex = 0
        Me.Label70.Text = "Water content at planting (%AWC)"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(20, 55)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(157, 13)
        Me.Label67.TabIndex = 0
        Me.Label67.Text = "Soil temperature at planting (oC)"
        '
        'Tsoil_txt
        '
        Me.Tsoil_txt.Location = New System.Drawing.Point(202, 52)
        Me.Tsoil_txt.Name = "Tsoil_txt"
        Me.Tsoil_txt.Size = New System.Drawing.Size(46, 20)
        Me.Tsoil_txt.TabIndex = 2
        '
        'GroupBox10
        '
        Me.GroupBox10.Location = New System.Drawing.Point(6, 20)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(270, 120)
        Me.GroupBox10.TabIndex = 1
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Conditions at planting"
        '
        'TabPage24
        '
        Me.TabPage24.Controls.Add(Me.GB_Ecoli)
        Me.TabPage24.Controls.Add(Me.txt_threshold)
        Me.TabPage24.Controls.Add(Me.lbl_threshold2)
        Me.TabPage24.Controls.Add(Me.lbl_threshold1)
        Me.TabPage24.Controls.Add(Me.chk_fresh)
        Me.TabPage24.Location = New System.Drawing.Point(4, 22)
        Me.TabPage24.Name = "TabPage24"
        Me.TabPage24.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage24.Size = New System.Drawing.Size(764, 470)
        Me.TabPage24.TabIndex = 0
        Me.TabPage24.Text = "Microbe"
        Me.TabPage24.UseVisualStyleBackColor = True
        '
        'GB_Ecoli
        '
        Me.GB_Ecoli.Controls.Add(Me.CB_leaching)
        Me.GB_Ecoli.Controls.Add(Me.Label52)
        Me.GB_Ecoli.Controls.Add(Me.txt_C_10)
        Me.GB_Ecoli.Controls.Add(Me.Label31)
        Me.GB_Ecoli.Controls.Add(Me.Label35)
        Me.GB_Ecoli.Controls.Add(Me.txt_C)
        Me.GB_Ecoli.Controls.Add(Me.GroupBox9)
        Me.GB_Ecoli.Location = New System.Drawing.Point(6, 101)
        Me.GB_Ecoli.Name = "GB_Ecoli"
        Me.GB_Ecoli.Size = New System.Drawing.Size(310, 148)
        Me.GB_Ecoli.TabIndex = 0
        Me.GB_Ecoli.TabStop = False
        Me.GB_Ecoli.Text = "E coli"
        '
        'CB_leaching
        '
        Me.CB_leaching.FormattingEnabled = True
        Me.CB_leaching.Items.AddRange(New Object() {"Proportional to leached water volume", "No leaching", "Threshold retention capacity"})
        Me.CB_leaching.Location = New System.Drawing.Point(90, 76)
        Me.CB_leaching.Name = "CB_leaching"
        Me.CB_leaching.Size = New System.Drawing.Size(205, 21)
        Me.CB_leaching.TabIndex = 2
        Me.CB_leaching.Text = "Proportional to leached water volume"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(6, 78)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(78, 13)
        Me.Label52.TabIndex = 0
        Me.Label52.Text = "leaching model"
        '
        'txt_C_10
        '
        Me.txt_C_10.Location = New System.Drawing.Point(250, 19)
        Me.txt_C_10.Name = "txt_C_10"
        Me.txt_C_10.Size = New System.Drawing.Size(38, 20)
        Me.txt_C_10.TabIndex = 1
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(6, 28)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(142, 26)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "Irirgation water (CFU/100ml) " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "      "
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(216, 31)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(33, 13)
        Me.Label35.TabIndex = 0
        Me.Label35.Text = " x10^"
        '
        'txt_C
        '
        Me.txt_C.Location = New System.Drawing.Point(162, 29)
        Me.txt_C.Name = "txt_C"
        Me.txt_C.Size = New System.Drawing.Size(46, 20)
        Me.txt_C.TabIndex = 0
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.txt_lamda)
        Me.GroupBox9.Controls.Add(Me.Label57)
        Me.GroupBox9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox9.Location = New System.Drawing.Point(162, 99)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(134, 43)
        Me.GroupBox9.TabIndex = 0
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Visible = False
        '
        'txt_lamda
        '
        Me.txt_lamda.Location = New System.Drawing.Point(80, 16)
        Me.txt_lamda.Name = "txt_lamda"
        Me.txt_lamda.Size = New System.Drawing.Size(46, 20)
        Me.txt_lamda.TabIndex = 1
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(8, 19)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(51, 13)
        Me.Label57.TabIndex = 0
        Me.Label57.Text = " λ (log/m)"
        '
        'txt_threshold
        '
        Me.txt_threshold.Location = New System.Drawing.Point(186, 61)
        Me.txt_threshold.Name = "txt_threshold"
        Me.txt_threshold.Size = New System.Drawing.Size(20, 20)
        Me.txt_threshold.TabIndex = 0
        Me.txt_threshold.Visible = False
        '
        'lbl_threshold2
        '
        Me.lbl_threshold2.AutoSize = True
        Me.lbl_threshold2.Location = New System.Drawing.Point(157, 64)
        Me.lbl_threshold2.Name = "lbl_threshold2"
        Me.lbl_threshold2.Size = New System.Drawing.Size(28, 13)
        Me.lbl_threshold2.TabIndex = 2
        Me.lbl_threshold2.Text = " 10^"
        Me.lbl_threshold2.Visible = False
        '
        'lbl_threshold1
        '
        Me.lbl_threshold1.AutoSize = True
        Me.lbl_threshold1.Location = New System.Drawing.Point(78, 64)
        Me.lbl_threshold1.Name = "lbl_threshold1"
        Me.lbl_threshold1.Size = New System.Drawing.Size(74, 13)
        Me.lbl_threshold1.TabIndex = 0
        Me.lbl_threshold1.Text = "CFU threshold"
        Me.lbl_threshold1.Visible = False
        '
        'chk_fresh
        '
        Me.chk_fresh.AutoSize = True
        Me.chk_fresh.Location = New System.Drawing.Point(13, 41)
        Me.chk_fresh.Name = "chk_fresh"
        Me.chk_fresh.Size = New System.Drawing.Size(117, 17)
        Me.chk_fresh.TabIndex = 1
        Me.chk_fresh.Text = "Fresh water mixture"
        Me.chk_fresh.UseVisualStyleBackColor = True
        '
        'TabPage26
        '
        Me.TabPage26.Controls.Add(Me.GB_WaterNutr)
        Me.TabPage26.Controls.Add(Me.Chk_edit)
        Me.TabPage26.Controls.Add(Me.GB_nutrients)
        Me.TabPage26.Location = New System.Drawing.Point(4, 22)
        Me.TabPage26.Name = "TabPage26"
        Me.TabPage26.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage26.Size = New System.Drawing.Size(764, 470)
        Me.TabPage26.TabIndex = 0
        Me.TabPage26.Text = "Nutrients"
        Me.TabPage26.UseVisualStyleBackColor = True
        '
        'GB_WaterNutr
        '
        Me.GB_WaterNutr.Controls.Add(Me.Label85)
        Me.GB_WaterNutr.Controls.Add(Me.Label86)
        Me.GB_WaterNutr.Controls.Add(Me.Nitrate_txt)
        Me.GB_WaterNutr.Controls.Add(Me.Ortho_P)
        Me.GB_WaterNutr.Controls.Add(Me.Label87)
        Me.GB_WaterNutr.Controls.Add(Me.OrgP_txt)
        Me.GB_WaterNutr.Controls.Add(Me.Label88)
        Me.GB_WaterNutr.Controls.Add(Me.OrgN_txt)
        Me.GB_WaterNutr.Controls.Add(Me.Label89)
        Me.GB_WaterNutr.Controls.Add(Me.Ammonia_txt)
        Me.GB_WaterNutr.Location = New System.Drawing.Point(6, 11)
        Me.GB_WaterNutr.Name = "GB_WaterNutr"
        Me.GB_WaterNutr.Size = New System.Drawing.Size(752, 69)
        Me.GB_WaterNutr.TabIndex = 0
        Me.GB_WaterNutr.TabStop = False
        Me.GB_WaterNutr.Text = "Water"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(468, 21)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(72, 13)
        Me.Label85.TabIndex = 0
        Me.Label85.Text = "Nitrate (g/m3)"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(247, 47)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(83, 13)
        Me.Label86.TabIndex = 0
        Me.Label86.Text = "Ortho - P (g/m3)"
        '
        'Nitrate_txt
        '
        Me.Nitrate_txt.Location = New System.Drawing.Point(604, 16)
        Me.Nitrate_txt.Name = "Nitrate_txt"
        Me.Nitrate_txt.Size = New System.Drawing.Size(46, 20)
        Me.Nitrate_txt.TabIndex = 4
        Me.Nitrate_txt.Text = "0.5"
        '
        'Ortho_P
        '
        Me.Ortho_P.Location = New System.Drawing.Point(401, 44)
        Me.Ortho_P.Name = "Ortho_P"
        Me.Ortho_P.Size = New System.Drawing.Size(46, 20)
        Me.Ortho_P.TabIndex = 3
        Me.Ortho_P.Text = "15"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(6, 46)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(94, 13)
        Me.Label87.TabIndex = 0
        Me.Label87.Text = "Organic - P (g/m3)"
        '
        'OrgP_txt
        '
        Me.OrgP_txt.Location = New System.Drawing.Point(187, 43)
        Me.OrgP_txt.Name = "OrgP_txt"
        Me.OrgP_txt.Size = New System.Drawing.Size(46, 20)
        Me.OrgP_txt.TabIndex = 1
        Me.OrgP_txt.Text = "10"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(6, 18)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(89, 13)
        Me.Label88.TabIndex = 0
        Me.Label88.Text = "Organic N (g/m3)"
        '
        'OrgN_txt
        '
        Me.OrgN_txt.Location = New System.Drawing.Point(187, 15)
        Me.OrgN_txt.Name = "OrgN_txt"
        Me.OrgN_txt.Size = New System.Drawing.Size(46, 20)
        Me.OrgN_txt.TabIndex = 0
        Me.OrgN_txt.Text = "25"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(243, 19)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(98, 13)
        Me.Label89.TabIndex = 0
        Me.Label89.Text = "Ammonia -N (g/m3)"
        '
        'Ammonia_txt
        '
        Me.Ammonia_txt.Location = New System.Drawing.Point(400, 15)
        Me.Ammonia_txt.Name = "Ammonia_txt"
        Me.Ammonia_txt.Size = New System.Drawing.Size(46, 20)
        Me.Ammonia_txt.TabIndex = 2
        Me.Ammonia_txt.Text = "75"
        '
        'Chk_edit
        '
        Me.Chk_edit.AutoSize = True
        Me.Chk_edit.Location = New System.Drawing.Point(6, 96)
        Me.Chk_edit.Name = "Chk_edit"
        Me.Chk_edit.Size = New System.Drawing.Size(134, 17)
        Me.Chk_edit.TabIndex = 1
        Me.Chk_edit.Text = "Edit default parameters"
        Me.Chk_edit.UseVisualStyleBackColor = True
        '
        'GB_nutrients
        '
        Me.GB_nutrients.Controls.Add(Me.GroupBox15)
        Me.GB_nutrients.Controls.Add(Me.GroupBox14)
        Me.GB_nutrients.Controls.Add(Me.GroupBox13)
        Me.GB_nutrients.Controls.Add(Me.GroupBox12)
        Me.GB_nutrients.Controls.Add(Me.GroupBox11)
        Me.GB_nutrients.Enabled = False
        Me.GB_nutrients.Location = New System.Drawing.Point(15, 119)
        Me.GB_nutrients.Name = "GB_nutrients"
        Me.GB_nutrients.Size = New System.Drawing.Size(743, 345)
        Me.GB_nutrients.TabIndex = 0
        Me.GB_nutrients.TabStop = False
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.beta_equ_txt)
        Me.GroupBox15.Controls.Add(Me.Label84)
        Me.GroupBox15.Controls.Add(Me.PAI_txt)
        Me.GroupBox15.Controls.Add(Me.Label83)
        Me.GroupBox15.Location = New System.Drawing.Point(392, 253)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(289, 70)
        Me.GroupBox15.TabIndex = 0
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "P model"
        '
        'beta_equ_txt
        '
        Me.beta_equ_txt.Location = New System.Drawing.Point(224, 45)
        Me.beta_equ_txt.Name = "beta_equ_txt"
        Me.beta_equ_txt.Size = New System.Drawing.Size(46, 20)
        Me.beta_equ_txt.TabIndex = 2
        Me.beta_equ_txt.Text = "0.0006"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(17, 45)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(189, 39)
        Me.Label84.TabIndex = 0
        Me.Label84.Text = "Slow equilibration rate constant (day-1)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'PAI_txt
        '
        Me.PAI_txt.Location = New System.Drawing.Point(226, 12)
        Me.PAI_txt.Name = "PAI_txt"
        Me.PAI_txt.Size = New System.Drawing.Size(46, 20)
        Me.PAI_txt.TabIndex = 1
        Me.PAI_txt.Text = "0.4"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(17, 19)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(93, 26)
        Me.Label83.TabIndex = 0
        Me.Label83.Text = "P availability index" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.fP_txt)
        Me.GroupBox14.Controls.Add(Me.Label82)
        Me.GroupBox14.Controls.Add(Me.beta_residue_txt)
        Me.GroupBox14.Controls.Add(Me.Label79)
        Me.GroupBox14.Location = New System.Drawing.Point(392, 143)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(289, 96)
        Me.GroupBox14.TabIndex = 0
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Fresh residue mineralization"
        '
        'fP_txt
        '
        Me.fP_txt.Location = New System.Drawing.Point(226, 65)
        Me.fP_txt.Name = "fP_txt"
        Me.fP_txt.Size = New System.Drawing.Size(46, 20)
        Me.fP_txt.TabIndex = 3
        Me.fP_txt.Text = "0.03"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(17, 62)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(147, 39)
        Me.Label82.TabIndex = 0
        Me.Label82.Text = "P content in fresh Organic (%)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'beta_residue_txt
        '
        Me.beta_residue_txt.Location = New System.Drawing.Point(226, 29)
        Me.beta_residue_txt.Name = "beta_residue_txt"
        Me.beta_residue_txt.Size = New System.Drawing.Size(46, 20)
        Me.beta_residue_txt.TabIndex = 2
        Me.beta_residue_txt.Text = "0.05"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(17, 26)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(166, 52)
        Me.Label79.TabIndex = 0
        Me.Label79.Text = "Rate coefficient for mineralisation " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of fresh residue" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.nu_CEC_txt)
        Me.GroupBox13.Controls.Add(Me.Label80)
        Me.GroupBox13.Location = New System.Drawing.Point(24, 258)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(289, 60)
        Me.GroupBox13.TabIndex = 0
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Volatilization"
        '
        'nu_CEC_txt
        '
        Me.nu_CEC_txt.Location = New System.Drawing.Point(226, 19)
        Me.nu_CEC_txt.Name = "nu_CEC_txt"
        Me.nu_CEC_txt.Size = New System.Drawing.Size(46, 20)
        Me.nu_CEC_txt.TabIndex = 1
        Me.nu_CEC_txt.Text = "0.15"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(17, 26)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(180, 26)
        Me.Label80.TabIndex = 0
        Me.Label80.Text = "Volatilization cation exchange factor " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.Beta_denitrification_txt)
        Me.GroupBox12.Controls.Add(Me.Label77)
        Me.GroupBox12.Controls.Add(Me.Ywater_th_txt)
        Me.GroupBox12.Controls.Add(Me.Label78)
        Me.GroupBox12.Location = New System.Drawing.Point(392, 44)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(289, 84)
        Me.GroupBox12.TabIndex = 0
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Denitrification"
        '
        'Beta_denitrification_txt
        '
        Me.Beta_denitrification_txt.Location = New System.Drawing.Point(226, 56)
        Me.Beta_denitrification_txt.Name = "Beta_denitrification_txt"
        Me.Beta_denitrification_txt.Size = New System.Drawing.Size(46, 20)
        Me.Beta_denitrification_txt.TabIndex = 3
        Me.Beta_denitrification_txt.Text = "0.15"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(17, 63)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(134, 13)
        Me.Label77.TabIndex = 0
        Me.Label77.Text = "Rate coef for denitrification" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Ywater_th_txt
        '
        Me.Ywater_th_txt.Location = New System.Drawing.Point(226, 19)
        Me.Ywater_th_txt.Name = "Ywater_th_txt"
        Me.Ywater_th_txt.Size = New System.Drawing.Size(46, 20)
        Me.Ywater_th_txt.TabIndex = 1
        Me.Ywater_th_txt.Text = "98"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(6, 23)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(136, 26)
        Me.Label78.TabIndex = 0
        Me.Label78.Text = "Threshold value of nutrient " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "cycling water factor (%)"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.NP_ratio_txt)
        Me.GroupBox11.Controls.Add(Me.Label81)
        Me.GroupBox11.Controls.Add(Me.Label76)
        Me.GroupBox11.Controls.Add(Me.CN_humic_txt)
        Me.GroupBox11.Controls.Add(Me.beta_transfer_txt)
        Me.GroupBox11.Controls.Add(Me.Label73)
        Me.GroupBox11.Controls.Add(Me.Label75)
        Me.GroupBox11.Controls.Add(Me.f_txt)
        Me.GroupBox11.Controls.Add(Me.beta_mineralization_txt)
        Me.GroupBox11.Controls.Add(Me.Label74)
        Me.GroupBox11.Location = New System.Drawing.Point(18, 37)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(289, 186)
        Me.GroupBox11.TabIndex = 0
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Humus mineralization"
        '
        'NP_ratio_txt
        '
        Me.NP_ratio_txt.Location = New System.Drawing.Point(226, 50)
        Me.NP_ratio_txt.Name = "NP_ratio_txt"
        Me.NP_ratio_txt.Size = New System.Drawing.Size(46, 20)
        Me.NP_ratio_txt.TabIndex = 2
        Me.NP_ratio_txt.Text = "8"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(17, 57)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(135, 13)
        Me.Label81.TabIndex = 0
        Me.Label81.Text = "N:P ratio of humic materials"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(17, 151)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(146, 26)
        Me.Label76.TabIndex = 0
        Me.Label76.Text = "Rate coefficient for N transfer" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "from active to stable pool" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'CN_humic_txt
        '
        Me.CN_humic_txt.Location = New System.Drawing.Point(226, 19)
        Me.CN_humic_txt.Name = "CN_humic_txt"
        Me.CN_humic_txt.Size = New System.Drawing.Size(46, 20)
        Me.CN_humic_txt.TabIndex = 1
        Me.CN_humic_txt.Text = "14"
        '
        'beta_transfer_txt
        '
        Me.beta_transfer_txt.Location = New System.Drawing.Point(226, 158)
        Me.beta_transfer_txt.Name = "beta_transfer_txt"
        Me.beta_transfer_txt.Size = New System.Drawing.Size(46, 20)
        Me.beta_transfer_txt.TabIndex = 5
        Me.beta_transfer_txt.Text = "0.00005"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(17, 26)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(135, 13)
        Me.Label73.TabIndex = 0
        Me.Label73.Text = "C:N ratio of humic materials"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(17, 122)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(197, 13)
        Me.Label75.TabIndex = 0
        Me.Label75.Text = "Rate coefficient for humus mineralization" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'f_txt
        '
        Me.f_txt.Location = New System.Drawing.Point(226, 82)
        Me.f_txt.Name = "f_txt"
        Me.f_txt.Size = New System.Drawing.Size(46, 20)
        Me.f_txt.TabIndex = 3
        Me.f_txt.Text = "2"
        '
        'beta_mineralization_txt
        '
        Me.beta_mineralization_txt.Location = New System.Drawing.Point(226, 120)
        Me.beta_mineralization_txt.Name = "beta_mineralization_txt"
        Me.beta_mineralization_txt.Size = New System.Drawing.Size(46, 20)
        Me.beta_mineralization_txt.TabIndex = 4
        Me.beta_mineralization_txt.Text = "0.0003"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(17, 80)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(171, 26)
        Me.Label74.TabIndex = 0
        Me.Label74.Text = "Partition factor between humic" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "organic active and stable pools (%)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'TabPage25
        '
        Me.TabPage25.Controls.Add(Me.GB_salinity)
        Me.TabPage25.Location = New System.Drawing.Point(4, 22)
        Me.TabPage25.Name = "TabPage25"
        Me.TabPage25.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage25.Size = New System.Drawing.Size(764, 470)
        Me.TabPage25.TabIndex = 0
        Me.TabPage25.Text = "Salinity"
        Me.TabPage25.UseVisualStyleBackColor = True
        '
        'GB_salinity
        '
        Me.GB_salinity.Controls.Add(Me.Label54)
        Me.GB_salinity.Controls.Add(Me.Label68)
        Me.GB_salinity.Controls.Add(Me.txt_ECmin)
        Me.GB_salinity.Controls.Add(Me.txt_Ecmax)
        Me.GB_salinity.Controls.Add(Me.Label51)
        Me.GB_salinity.Controls.Add(Me.txt_ECW)
        Me.GB_salinity.Location = New System.Drawing.Point(6, 18)
        Me.GB_salinity.Name = "GB_salinity"
        Me.GB_salinity.Size = New System.Drawing.Size(316, 127)
        Me.GB_salinity.TabIndex = 0
        Me.GB_salinity.TabStop = False
        Me.GB_salinity.Text = "Salinity"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(15, 64)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(72, 13)
        Me.Label54.TabIndex = 0
        Me.Label54.Text = "ECmin (dS/m)"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(15, 103)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(75, 13)
        Me.Label68.TabIndex = 0
        Me.Label68.Text = "ECmax (dS/m)"
        '
        'txt_ECmin
        '
        Me.txt_ECmin.Location = New System.Drawing.Point(236, 60)
        Me.txt_ECmin.Name = "txt_ECmin"
        Me.txt_ECmin.Size = New System.Drawing.Size(46, 20)
        Me.txt_ECmin.TabIndex = 2
        '
        'txt_Ecmax
        '
        Me.txt_Ecmax.Location = New System.Drawing.Point(236, 100)
        Me.txt_Ecmax.Name = "txt_Ecmax"
        Me.txt_Ecmax.Size = New System.Drawing.Size(46, 20)
        Me.txt_Ecmax.TabIndex = 3
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(15, 25)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(85, 13)
        Me.Label51.TabIndex = 0
        Me.Label51.Text = "EC water (dS/m)"
        '
        'txt_ECW
        '
        Me.txt_ECW.Location = New System.Drawing.Point(236, 22)
        Me.txt_ECW.Name = "txt_ECW"
        Me.txt_ECW.Size = New System.Drawing.Size(46, 20)
        Me.txt_ECW.TabIndex = 1
        '
        'TabPage23
        '
        Me.TabPage23.Controls.Add(Me.GB_irrigation)
        Me.TabPage23.Location = New System.Drawing.Point(4, 22)
        Me.TabPage23.Name = "TabPage23"
        Me.TabPage23.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage23.Size = New System.Drawing.Size(764, 470)
        Me.TabPage23.TabIndex = 0
        Me.TabPage23.Text = "Irrigation"
        Me.TabPage23.UseVisualStyleBackColor = True
        '
        'GB_irrigation
        '
        Me.GB_irrigation.Controls.Add(Me.DG_irr)
        Me.GB_irrigation.Controls.Add(Me.ToolStrip2)
        Me.GB_irrigation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GB_irrigation.Location = New System.Drawing.Point(3, 3)
        Me.GB_irrigation.Name = "GB_irrigation"
        Me.GB_irrigation.Size = New System.Drawing.Size(758, 464)
        Me.GB_irrigation.TabIndex = 0
        Me.GB_irrigation.TabStop = False
        '
        'DG_irr
        '
        Me.DG_irr.AllowUserToAddRows = False
        Me.DG_irr.AllowUserToDeleteRows = False
        Me.DG_irr.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.DG_irr.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column8, Me.Column12, Me.Column13, Me.Column14, Me.Column1, Me.Column46, Me.Column47, Me.Column48, Me.Column49, Me.Column50})
        Me.DG_irr.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DG_irr.Location = New System.Drawing.Point(3, 47)
        Me.DG_irr.Name = "DG_irr"
        Me.DG_irr.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.DG_irr.RowHeadersWidth = 15
        Me.DG_irr.Size = New System.Drawing.Size(752, 414)
        Me.DG_irr.TabIndex = 0
        '
        'Column8
        '
        Me.Column8.FillWeight = 203.0457!
        Me.Column8.HeaderText = "Date"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.Width = 55
        '
        'Column12
        '
        Me.Column12.FillWeight = 74.23858!
        Me.Column12.HeaderText = "DAP"
        Me.Column12.Name = "Column12"
        Me.Column12.Width = 54
        '
        'Column13
        '
        Me.Column13.FillWeight = 74.23858!
        Me.Column13.HeaderText = "Volume (mm)"
        Me.Column13.Name = "Column13"
        Me.Column13.Width = 92
        '
        'Column14
        '
        Me.Column14.FillWeight = 74.23858!
        Me.Column14.HeaderText = "E.coli (CFU/100ml)"
        Me.Column14.Name = "Column14"
        Me.Column14.Width = 121
        '
        'Column1
        '
        Me.Column1.FillWeight = 74.23858!
        Me.Column1.HeaderText = "ECw (dS/m)"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 89
        '
        'Column46
        '
        Me.Column46.HeaderText = "Ammonia-N (g/m3)"
        Me.Column46.Name = "Column46"
        Me.Column46.Width = 120
        '
        'Column47
        '
        Me.Column47.HeaderText = "Nitrate (g/m3)"
        Me.Column47.Name = "Column47"
        Me.Column47.Width = 97
        '
        'Column48
        '
        Me.Column48.HeaderText = "Org. N (g/m3)"
        Me.Column48.Name = "Column48"
        Me.Column48.Width = 97
        '
        'Column49
        '
        Me.Column49.HeaderText = "OrthoP (g/m3)"
        Me.Column49.Name = "Column49"
        Me.Column49.Width = 99
        '
        'Column50
        '
        Me.Column50.HeaderText = "Org. P (g/m3)"
        Me.Column50.Name = "Column50"
        Me.Column50.Width = 96
        '
        'ToolStrip2
        '
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton7, Me.ToolStripButton6, Me.ToolStripButton4, Me.ToolStripButton5, Me.ToolStripButton8})
        Me.ToolStrip2.Location = New System.Drawing.Point(3, 16)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.ToolStrip2.Size = New System.Drawing.Size(752, 25)
        Me.ToolStrip2.TabIndex = 0
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton7.Image = CType(resources.GetObject("ToolStripButton7.Image"), System.Drawing.Image)
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton7.Text = "Open"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton6.Text = "Save "
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton4.Text = "Add row"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton5.Text = "Delete row"
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton8.Image = CType(resources.GetObject("ToolStripButton8.Image"), System.Drawing.Image)
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton8.Text = "Check dates"
        '
        'chk_auto_irr
        '
        Me.chk_auto_irr.AutoSize = True
        Me.chk_auto_irr.Checked = True
        Me.chk_auto_irr.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_auto_irr.Location = New System.Drawing.Point(267, 13)
        Me.chk_auto_irr.Name = "chk_auto_irr"
        Me.chk_auto_irr.Size = New System.Drawing.Size(115, 17)
        Me.chk_auto_irr.TabIndex = 3
        Me.chk_auto_irr.Text = "Automatic irrigation"
        Me.chk_auto_irr.UseVisualStyleBackColor = True
        '
        'Chk_Ecoli
        '
        Me.Chk_Ecoli.AutoSize = True
        Me.Chk_Ecoli.Checked = True
        Me.Chk_Ecoli.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chk_Ecoli.Location = New System.Drawing.Point(75, 13)
        Me.Chk_Ecoli.Name = "Chk_Ecoli"
        Me.Chk_Ecoli.Size = New System.Drawing.Size(49, 17)
        Me.Chk_Ecoli.TabIndex = 0
        Me.Chk_Ecoli.Text = "Ecoli"
        Me.Chk_Ecoli.UseVisualStyleBackColor = True
        '
        'Chk_salinity
        '
        Me.Chk_salinity.AutoSize = True
        Me.Chk_salinity.Checked = True
        Me.Chk_salinity.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chk_salinity.Location = New System.Drawing.Point(202, 13)
        Me.Chk_salinity.Name = "Chk_salinity"
        Me.Chk_salinity.Size = New System.Drawing.Size(59, 17)
        Me.Chk_salinity.TabIndex = 2
        Me.Chk_salinity.Text = "Salinity"
        Me.Chk_salinity.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.txt_RY_salinity)
        Me.TabPage5.Controls.Add(Me.Label55)
        Me.TabPage5.Controls.Add(Me.txt_RY_water)
        Me.TabPage5.Controls.Add(Me.Label56)
        Me.TabPage5.Controls.Add(Me.Btn_run)
        Me.TabPage5.Controls.Add(Me.btn_export)
        Me.TabPage5.Controls.Add(Me.TP_Nutrients)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(786, 549)
        Me.TabPage5.TabIndex = 0
        Me.TabPage5.Text = "Results"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'txt_RY_salinity
        '
        Me.txt_RY_salinity.Location = New System.Drawing.Point(351, 29)
        Me.txt_RY_salinity.Name = "txt_RY_salinity"
        Me.txt_RY_salinity.ReadOnly = True
        Me.txt_RY_salinity.Size = New System.Drawing.Size(58, 20)
        Me.txt_RY_salinity.TabIndex = 0
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(208, 32)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(138, 13)
        Me.Label55.TabIndex = 0
        Me.Label55.Text = "Yield losses from Salinity (%)"
        '
        'txt_RY_water
        '
        Me.txt_RY_water.Location = New System.Drawing.Point(351, 3)
        Me.txt_RY_water.Name = "txt_RY_water"
        Me.txt_RY_water.ReadOnly = True
        Me.txt_RY_water.Size = New System.Drawing.Size(58, 20)
        Me.txt_RY_water.TabIndex = 0
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(208, 6)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(79, 13)
        Me.Label56.TabIndex = 0
        Me.Label56.Text = "Yield losses (%)"
        '
        'Btn_run
        '
        Me.Btn_run.BackgroundImage = CType(resources.GetObject("Btn_run.BackgroundImage"), System.Drawing.Image)
        Me.Btn_run.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_run.Location = New System.Drawing.Point(6, 6)
        Me.Btn_run.Name = "Btn_run"
        Me.Btn_run.Size = New System.Drawing.Size(45, 37)
        Me.Btn_run.TabIndex = 0
        '
        'btn_export
        '
        Me.btn_export.BackgroundImage = CType(resources.GetObject("btn_export.BackgroundImage"), System.Drawing.Image)
        Me.btn_export.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btn_export.Location = New System.Drawing.Point(57, 6)
        Me.btn_export.Name = "btn_export"
        Me.btn_export.Size = New System.Drawing.Size(42, 38)
        Me.btn_export.TabIndex = 0
        Me.btn_export.UseVisualStyleBackColor = True
        '
        'TP_Nutrients
        '
        Me.TP_Nutrients.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.TP_Nutrients.Controls.Add(Me.TabPage11)
        Me.TP_Nutrients.Controls.Add(Me.TabPage8)
        Me.TP_Nutrients.Controls.Add(Me.TabPage9)
        Me.TP_Nutrients.Controls.Add(Me.TabPage6)
        Me.TP_Nutrients.Controls.Add(Me.TabPage12)
        Me.TP_Nutrients.Controls.Add(Me.TabPage27)
        Me.TP_Nutrients.Location = New System.Drawing.Point(4, 50)
        Me.TP_Nutrients.Multiline = True
    End Sub

End Class
