Partial Class frm_main
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_main))
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DG_summaryPath.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DG_summaryPath.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DG_summaryPath.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn27, Me.Column33, Me.Column28, Me.Column30, Me.Column31, Me.Column32})
        DG_summaryPath.Dock = System.Windows.Forms.DockStyle.Bottom
        DG_summaryPath.Location = New System.Drawing.Point(0, 32)
        DG_summaryPath.Name = "DG_summaryPath"
        DG_summaryPath.Size = New System.Drawing.Size(750, 286)
        DG_summaryPath.TabIndex = 0
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.Black
        DataGridViewTextBoxColumn27.DefaultCellStyle = DataGridViewCellStyle18
        DataGridViewTextBoxColumn27.HeaderText = "Pathogen"
        DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        DataGridViewTextBoxColumn27.ReadOnly = True
        Column33.HeaderText = "Risk Threshold"
        Column33.Name = "Column33"
        Column28.HeaderText = "Average Risk"
        Column28.Name = "Column28"
        Column28.ReadOnly = True
        Column30.HeaderText = "Max.Risk"
        Column30.Name = "Column30"
        Column30.ReadOnly = True
        Column31.HeaderText = "Exposure (nb of days)"
        Column31.Name = "Column31"
        Column31.ReadOnly = True
        Column32.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Column32.HeaderText = "Exposure (% Gr.Season)"
        Column32.Name = "Column32"
        Column32.ReadOnly = True
        '
        'Button2
        '
        Button2.Location = New System.Drawing.Point(127, 167)
        Button2.Name = "Button2"
        Button2.Size = New System.Drawing.Size(50, 39)
        Button2.TabIndex = 0
        Button2.Text = "QMRA"
        Button2.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Label27.AutoSize = True
        Label27.Location = New System.Drawing.Point(6, 34)
        Label27.Name = "Label27"
        Label27.Size = New System.Drawing.Size(172, 13)
        Label27.TabIndex = 0
        Label27.Text = "Quantity of soil ingested per day (g)"
        '
        'txtVC
        '
        txtVC.Location = New System.Drawing.Point(9, 59)
        txtVC.Name = "txtVC"
        txtVC.Size = New System.Drawing.Size(46, 20)
        txtVC.TabIndex = 0
        txtVC.Text = "0.01"
        '
        'TabControl4
        '
        TabControl4.Alignment = System.Windows.Forms.TabAlignment.Left
        TabControl4.Controls.Add(Me.TabPage21)
        TabControl4.Controls.Add(Me.TabPage22)
        TabControl4.Location = New System.Drawing.Point(242, 30)
        TabControl4.Multiline = True
        TabControl4.Name = "TabControl4"
        TabControl4.SelectedIndex = 0
        TabControl4.Size = New System.Drawing.Size(548, 180)
        TabControl4.TabIndex = 0
        '
        'TabPage21
        '
        TabPage21.Controls.Add(Me.DGPathogen_BP)
        TabPage21.Location = New System.Drawing.Point(23, 4)
        TabPage21.Name = "TabPage21"
        TabPage21.Padding = New System.Windows.Forms.Padding(3)
        TabPage21.Size = New System.Drawing.Size(521, 172)
        TabPage21.TabIndex = 0
        TabPage21.Text = "Beta Poisson"
        TabPage21.UseVisualStyleBackColor = True
        '
        'DGPathogen_BP
        '
        DGPathogen_BP.AllowUserToAddRows = False
        DGPathogen_BP.AllowUserToDeleteRows = False
        DGPathogen_BP.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DGPathogen_BP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DGPathogen_BP.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column20, Me.Column37, Me.Column21, Me.Column22})
        DGPathogen_BP.Location = New System.Drawing.Point(14, 8)
        DGPathogen_BP.Name = "DGPathogen_BP"
        DGPathogen_BP.Size = New System.Drawing.Size(493, 158)
        DGPathogen_BP.TabIndex = 0
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.Silver
        Column20.DefaultCellStyle = DataGridViewCellStyle19
        Column20.HeaderText = "Pathogen"
        Column20.Name = "Column20"
        Column20.ReadOnly = True
        Column20.Width = 150
        Column37.HeaderText = "Number ratio"
        Column37.Name = "Column37"
        Column21.HeaderText = "N50"
        Column21.Name = "Column21"
        Column22.HeaderText = "Alpha"
        Column22.Name = "Column22"
        '
        'TabPage22
        '
        TabPage22.Controls.Add(Me.DGpathogen_Exp)
        TabPage22.Location = New System.Drawing.Point(23, 4)
        TabPage22.Name = "TabPage22"
        TabPage22.Padding = New System.Windows.Forms.Padding(3)
        TabPage22.Size = New System.Drawing.Size(521, 172)
        TabPage22.TabIndex = 0
        TabPage22.Text = "Exponential"
        TabPage22.UseVisualStyleBackColor = True
        '
        'DGpathogen_Exp
        '
        DGpathogen_Exp.AllowUserToAddRows = False
        DGpathogen_Exp.AllowUserToDeleteRows = False
        DGpathogen_Exp.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DGpathogen_Exp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DGpathogen_Exp.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn19, Me.DataGridViewTextBoxColumn21, Me.DataGridViewTextBoxColumn22})
        DGpathogen_Exp.Location = New System.Drawing.Point(9, 6)
        DGpathogen_Exp.Name = "DGpathogen_Exp"
        DGpathogen_Exp.Size = New System.Drawing.Size(457, 158)
        DGpathogen_Exp.TabIndex = 0
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.Silver
        DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle20
        DataGridViewTextBoxColumn19.HeaderText = "Pathogen"
        DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        DataGridViewTextBoxColumn19.ReadOnly = True
        DataGridViewTextBoxColumn19.Width = 180
        DataGridViewTextBoxColumn21.HeaderText = "Number ratio"
        DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        DataGridViewTextBoxColumn22.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewTextBoxColumn22.HeaderText = "Infectivity (r)"
        DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        '
        'CBirri
        '
        CBirri.FormattingEnabled = True
        CBirri.Location = New System.Drawing.Point(153, 16)
        CBirri.Name = "CBirri"
        CBirri.Size = New System.Drawing.Size(121, 21)
        CBirri.TabIndex = 0
        '
        'CropsTableAdapter
        '
        Me.CropsTableAdapter.ClearBeforeFill = True
        '
        'SoilsTableAdapter
        '
        Me.SoilsTableAdapter.ClearBeforeFill = True
        '
        'IrrigationTableAdapter
        '
        Me.IrrigationTableAdapter.ClearBeforeFill = True
        '
        'frm_main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(794, 576)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_main"
        Me.Text = "Safe Irrigation Management (SIM)"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.DGClima, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.CropsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WasimDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.SoilsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabControl8.ResumeLayout(False)
        Me.TabPage17.ResumeLayout(False)
        Me.TabPage17.PerformLayout()
        Me.TabPage18.ResumeLayout(False)
        Me.TabPage18.PerformLayout()
        Me.TabPage19.ResumeLayout(False)
        Me.TabPage19.PerformLayout()
        Me.TabPage20.ResumeLayout(False)
        Me.TabPage20.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IrrigationBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabControl5.ResumeLayout(False)
        Me.TabPage31.ResumeLayout(False)
        Me.TabPage31.PerformLayout()
        Me.GB_salinity_i.ResumeLayout(False)
        Me.GB_salinity_i.PerformLayout()
        Me.GB_nutrients_1.ResumeLayout(False)
        Me.GB_nutrients_1.PerformLayout()
        Me.GB_ecoli_i.ResumeLayout(False)
        Me.GB_ecoli_i.PerformLayout()
        Me.TabPage24.ResumeLayout(False)
        Me.TabPage24.PerformLayout()
        Me.GB_Ecoli.ResumeLayout(False)
        Me.GB_Ecoli.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.TabPage26.ResumeLayout(False)
        Me.TabPage26.PerformLayout()
        Me.GB_WaterNutr.ResumeLayout(False)
        Me.GB_WaterNutr.PerformLayout()
        Me.GB_nutrients.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.TabPage25.ResumeLayout(False)
        Me.GB_salinity.ResumeLayout(False)
        Me.GB_salinity.PerformLayout()
        Me.TabPage23.ResumeLayout(False)
        Me.GB_irrigation.ResumeLayout(False)
        Me.GB_irrigation.PerformLayout()
        CType(Me.DG_irr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TP_Nutrients.ResumeLayout(False)
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        CType(Me.DG_summary, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage8.ResumeLayout(False)
        CType(Me.DGplant, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage9.ResumeLayout(False)
        CType(Me.DGsoil, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        CType(Me.DGwater, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage12.ResumeLayout(False)
        Me.TabControl3.ResumeLayout(False)
        Me.TabPage28.ResumeLayout(False)
        CType(Me.DGquality, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage29.ResumeLayout(False)
        Me.TabPage29.PerformLayout()
        Me.TabPage27.ResumeLayout(False)
        Me.TabPage27.PerformLayout()
        Me.TabControl6.ResumeLayout(False)
        Me.TabPage13.ResumeLayout(False)
        CType(Me.DG_N, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage30.ResumeLayout(False)
        CType(Me.DG_P, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage32.ResumeLayout(False)
        Me.TabPage32.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage14.ResumeLayout(False)
        Me.TabPage14.PerformLayout()
        Me.TabPage15.ResumeLayout(False)
        CType(Me.DG_risk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage16.ResumeLayout(False)
        Me.TabPage16.PerformLayout()
        CType(Me.DG_summaryPath, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl4.ResumeLayout(False)
        Me.TabPage21.ResumeLayout(False)
        CType(Me.DGPathogen_BP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage22.ResumeLayout(False)
        CType(Me.DGpathogen_Exp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
