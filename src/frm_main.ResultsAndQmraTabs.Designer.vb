Partial Class frm_main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'TP_Nutrients
        '
        Me.TP_Nutrients.Name = "TP_Nutrients"
        Me.TP_Nutrients.SelectedIndex = 0
        Me.TP_Nutrients.Size = New System.Drawing.Size(779, 492)
        Me.TP_Nutrients.TabIndex = 0
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.zg1)
        Me.TabPage11.Controls.Add(Me.DG_summary)
        Me.TabPage11.Location = New System.Drawing.Point(23, 4)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage11.Size = New System.Drawing.Size(752, 484)
        Me.TabPage11.TabIndex = 0
        Me.TabPage11.Text = "Summary"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'zg1
        '
        Me.zg1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.zg1.AutoSize = True
        Me.zg1.EditButtons = System.Windows.Forms.MouseButtons.Left
        Me.zg1.IsScrollY2 = True
        Me.zg1.IsZoomOnMouseCenter = True
        Me.zg1.Location = New System.Drawing.Point(8, 90)
        Me.zg1.Margin = New System.Windows.Forms.Padding(4)
        Me.zg1.Name = "zg1"
        Me.zg1.ScrollMaxX = 0.0R
        Me.zg1.ScrollMaxY = 0.0R
        Me.zg1.ScrollMaxY2 = 0.0R
        Me.zg1.ScrollMinX = 0.0R
        Me.zg1.ScrollMinY = 0.0R
        Me.zg1.ScrollMinY2 = 0.0R
        Me.zg1.Size = New System.Drawing.Size(739, 387)
        Me.zg1.TabIndex = 0
        '
        'DG_summary
        '
        Me.DG_summary.AllowUserToAddRows = False
        Me.DG_summary.AllowUserToDeleteRows = False
        Me.DG_summary.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DG_summary.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DG_summary.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_summary.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Transpiration, Me.Evaporation, Me.Drainage, Me.RO, Me.Raini, Me.TrTRmax, Me.Theo_irr, Me.Column15, Me.Column29, Me.Column35})
        Me.DG_summary.Location = New System.Drawing.Point(8, 6)
        Me.DG_summary.Name = "DG_summary"
        Me.DG_summary.ReadOnly = True
        Me.DG_summary.RowHeadersVisible = False
        Me.DG_summary.Size = New System.Drawing.Size(739, 73)
        Me.DG_summary.TabIndex = 0
        '
        'Transpiration
        '
        Me.Transpiration.HeaderText = "Transpiration (mm)"
        Me.Transpiration.Name = "Transpiration"
        Me.Transpiration.ReadOnly = True
        Me.Transpiration.Width = 108
        '
        'Evaporation
        '
        Me.Evaporation.HeaderText = "Evaporation (mm)"
        Me.Evaporation.Name = "Evaporation"
        Me.Evaporation.ReadOnly = True
        Me.Evaporation.Width = 105
        '
        'Drainage
        '
        Me.Drainage.HeaderText = "Drainage (mm)"
        Me.Drainage.Name = "Drainage"
        Me.Drainage.ReadOnly = True
        Me.Drainage.Width = 92
        '
        'RO
        '
        Me.RO.HeaderText = "Runoff (mm)"
        Me.RO.Name = "RO"
        Me.RO.ReadOnly = True
        Me.RO.Width = 82
        '
        'Raini
        '
        Me.Raini.HeaderText = "Rain (mm)"
        Me.Raini.Name = "Raini"
        Me.Raini.ReadOnly = True
        Me.Raini.Width = 73
        '
        'TrTRmax
        '
        Me.TrTRmax.HeaderText = "Tr/Tr max"
        Me.TrTRmax.Name = "TrTRmax"
        Me.TrTRmax.ReadOnly = True
        Me.TrTRmax.Width = 73
        '
        'Theo_irr
        '
        Me.Theo_irr.HeaderText = "Irrigation need (mm)"
        Me.Theo_irr.Name = "Theo_irr"
        Me.Theo_irr.ReadOnly = True
        Me.Theo_irr.Width = 94
        '
        'Column15
        '
        Me.Column15.HeaderText = "Salt leaching (mm)"
        Me.Column15.Name = "Column15"
        Me.Column15.ReadOnly = True
        Me.Column15.Width = 108
        '
        'Column29
        '
        Me.Column29.HeaderText = "Fresh_water (mm)"
        Me.Column29.Name = "Column29"
        Me.Column29.ReadOnly = True
        Me.Column29.Width = 105
        '
        'Column35
        '
        Me.Column35.HeaderText = "CALTEVO (%)"
        Me.Column35.Name = "Column35"
        Me.Column35.ReadOnly = True
        Me.Column35.Width = 72
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.DGplant)
        Me.TabPage8.Location = New System.Drawing.Point(23, 4)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(752, 484)
        Me.TabPage8.TabIndex = 0
        Me.TabPage8.Text = "Plant"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'DGplant
        '
        Me.DGplant.AllowUserToAddRows = False
        Me.DGplant.AllowUserToDeleteRows = False
        Me.DGplant.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGplant.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn14, Me.Column19, Me.Column16, Me.Column5, Me.Column17, Me.Column18, Me.Column36, Me.Column55, Me.Column56, Me.Column57})
        Me.DGplant.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGplant.Location = New System.Drawing.Point(3, 3)
        Me.DGplant.Name = "DGplant"
        Me.DGplant.ReadOnly = True
        Me.DGplant.Size = New System.Drawing.Size(746, 478)
        Me.DGplant.TabIndex = 0
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Date"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        '
        'Column19
        '
        Me.Column19.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column19.HeaderText = "DAP"
        Me.Column19.Name = "Column19"
        Me.Column19.ReadOnly = True
        '
        'Column16
        '
        Me.Column16.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column16.HeaderText = "Growth stage"
        Me.Column16.Name = "Column16"
        Me.Column16.ReadOnly = True
        '
        'Column5
        '
        Me.Column5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column5.HeaderText = "Canopy (%)"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'Column17
        '
        Me.Column17.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column17.HeaderText = "Root depth (m)"
        Me.Column17.Name = "Column17"
        Me.Column17.ReadOnly = True
        '
        'Column18
        '
        Me.Column18.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column18.HeaderText = "Tr (mm)"
        Me.Column18.Name = "Column18"
        Me.Column18.ReadOnly = True
        '
        'Column36
        '
        Me.Column36.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column36.HeaderText = "Es (mm)"
        Me.Column36.Name = "Column36"
        Me.Column36.ReadOnly = True
        '
        'Column55
        '
        Me.Column55.HeaderText = "Soil Temp (oC)"
        Me.Column55.Name = "Column55"
        Me.Column55.ReadOnly = True
        '
        'Column56
        '
        Me.Column56.HeaderText = "Air Temp (oC)"
        Me.Column56.Name = "Column56"
        Me.Column56.ReadOnly = True
        '
        'Column57
        '
        Me.Column57.HeaderText = "Rainfall (mm)"
        Me.Column57.Name = "Column57"
        Me.Column57.ReadOnly = True
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.DGsoil)
        Me.TabPage9.Location = New System.Drawing.Point(23, 4)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(752, 484)
        Me.TabPage9.TabIndex = 0
        Me.TabPage9.Text = "Soil water content"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'DGsoil
        '
        Me.DGsoil.AllowUserToAddRows = False
        Me.DGsoil.AllowUserToDeleteRows = False
        Me.DGsoil.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGsoil.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn20})
        Me.DGsoil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGsoil.Location = New System.Drawing.Point(3, 3)
        Me.DGsoil.Name = "DGsoil"
        Me.DGsoil.ReadOnly = True
        Me.DGsoil.Size = New System.Drawing.Size(746, 478)
        Me.DGsoil.TabIndex = 0
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "Date"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn16.HeaderText = "first 15 cm (mm)"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn17.HeaderText = "Root zone (mm)"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn18.HeaderText = "Below root zone (mm)"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn20.HeaderText = "Maximum root depth (mm)"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.DGwater)
        Me.TabPage6.Location = New System.Drawing.Point(23, 4)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(752, 484)
        Me.TabPage6.TabIndex = 0
        Me.TabPage6.Text = "Water balance"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'DGwater
        '
        Me.DGwater.AllowUserToAddRows = False
        Me.DGwater.AllowUserToDeleteRows = False
        Me.DGwater.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGwater.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.Column7})
        Me.DGwater.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGwater.Location = New System.Drawing.Point(3, 3)
        Me.DGwater.Name = "DGwater"
        Me.DGwater.ReadOnly = True
        Me.DGwater.Size = New System.Drawing.Size(746, 478)
        Me.DGwater.TabIndex = 0
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Date"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Rain (mm)"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Irr. (mm)"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Drain. (mm)"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "RO (mm)"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        '
        'Column7
        '
        Me.Column7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column7.HeaderText = "ET (mm)"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.TabControl3)
        Me.TabPage12.Location = New System.Drawing.Point(23, 4)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage12.Size = New System.Drawing.Size(752, 484)
        Me.TabPage12.TabIndex = 0
        Me.TabPage12.Text = "Microbial Quality"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'TabControl3
        '
        Me.TabControl3.Controls.Add(Me.TabPage28)
        Me.TabControl3.Controls.Add(Me.TabPage29)
        Me.TabControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl3.Location = New System.Drawing.Point(3, 3)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(746, 478)
        Me.TabControl3.TabIndex = 0
        '
        'TabPage28
        '
        Me.TabPage28.Controls.Add(Me.DGquality)
        Me.TabPage28.Location = New System.Drawing.Point(4, 22)
        Me.TabPage28.Name = "TabPage28"
        Me.TabPage28.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage28.Size = New System.Drawing.Size(738, 452)
        Me.TabPage28.TabIndex = 0
        Me.TabPage28.Text = "Table"
        Me.TabPage28.UseVisualStyleBackColor = True
        '
        'DGquality
        '
        Me.DGquality.AllowUserToAddRows = False
        Me.DGquality.AllowUserToDeleteRows = False
        Me.DGquality.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGquality.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn5, Me.Column4, Me.Column3, Me.Column2, Me.Column6, Me.Eleached, Me.Column34})
        Me.DGquality.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGquality.Location = New System.Drawing.Point(3, 3)
        Me.DGquality.Name = "DGquality"
        Me.DGquality.ReadOnly = True
        Me.DGquality.Size = New System.Drawing.Size(732, 446)
        Me.DGquality.TabIndex = 0
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Date"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column4
        '
        Me.Column4.HeaderText = "Irrigation  (mm)"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column3
        '
        Me.Column3.HeaderText = "ECe (dS/m)"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column2
        '
        Me.Column2.HeaderText = "Leaching volume (mm)"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column6
        '
        Me.Column6.HeaderText = "CFU/Root Zone"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'Eleached
        '
        Me.Eleached.HeaderText = "Ecoli Leached"
        Me.Eleached.Name = "Eleached"
        Me.Eleached.ReadOnly = True
        '
        'Column34
        '
        Me.Column34.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column34.HeaderText = "CFU/ g soil"
        Me.Column34.Name = "Column34"
        Me.Column34.ReadOnly = True
        '
        'TabPage29
        '
        Me.TabPage29.Controls.Add(Me.zg2)
        Me.TabPage29.Location = New System.Drawing.Point(4, 22)
        Me.TabPage29.Name = "TabPage29"
        Me.TabPage29.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage29.Size = New System.Drawing.Size(738, 452)
        Me.TabPage29.TabIndex = 0
        Me.TabPage29.Text = "Trend"
        Me.TabPage29.UseVisualStyleBackColor = True
        '
        'zg2
        '
        Me.zg2.AutoSize = True
        Me.zg2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.zg2.EditButtons = System.Windows.Forms.MouseButtons.Left
        Me.zg2.IsScrollY2 = True
        Me.zg2.IsZoomOnMouseCenter = True
        Me.zg2.Location = New System.Drawing.Point(3, 3)
        Me.zg2.Margin = New System.Windows.Forms.Padding(4)
        Me.zg2.Name = "zg2"
        Me.zg2.ScrollMaxX = 0.0R
        Me.zg2.ScrollMaxY = 0.0R
        Me.zg2.ScrollMaxY2 = 0.0R
        Me.zg2.ScrollMinX = 0.0R
        Me.zg2.ScrollMinY = 0.0R
        Me.zg2.ScrollMinY2 = 0.0R
        Me.zg2.Size = New System.Drawing.Size(732, 446)
        Me.zg2.TabIndex = 0
        '
        'TabPage27
        '
        Me.TabPage27.Controls.Add(Me.TabControl6)
        Me.TabPage27.Controls.Add(Me.Ptot_txt)
        Me.TabPage27.Controls.Add(Me.Label71)
        Me.TabPage27.Controls.Add(Me.Ntot_txt)
        Me.TabPage27.Controls.Add(Me.Label72)
        Me.TabPage27.Location = New System.Drawing.Point(23, 4)
        Me.TabPage27.Name = "TabPage27"
        Me.TabPage27.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage27.Size = New System.Drawing.Size(752, 484)
        Me.TabPage27.TabIndex = 0
        Me.TabPage27.Text = "Nutrients"
        Me.TabPage27.UseVisualStyleBackColor = True
        '
        'TabControl6
        '
        Me.TabControl6.Controls.Add(Me.TabPage13)
        Me.TabControl6.Controls.Add(Me.TabPage30)
        Me.TabControl6.Controls.Add(Me.TabPage32)
        Me.TabControl6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TabControl6.Location = New System.Drawing.Point(3, 28)
        Me.TabControl6.Name = "TabControl6"
        Me.TabControl6.SelectedIndex = 0
        Me.TabControl6.Size = New System.Drawing.Size(746, 453)
        Me.TabControl6.TabIndex = 0
        '
        'TabPage13
        '
        Me.TabPage13.Controls.Add(Me.DG_N)
        Me.TabPage13.Location = New System.Drawing.Point(4, 22)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage13.Size = New System.Drawing.Size(738, 427)
        Me.TabPage13.TabIndex = 0
        Me.TabPage13.Text = "N balance"
        Me.TabPage13.UseVisualStyleBackColor = True
        '
        'DG_N
        '
        Me.DG_N.AllowUserToAddRows = False
        Me.DG_N.AllowUserToDeleteRows = False
        Me.DG_N.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_N.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn23, Me.DataGridViewTextBoxColumn24, Me.DataGridViewTextBoxColumn25, Me.DataGridViewTextBoxColumn26, Me.DataGridViewTextBoxColumn28, Me.Column42, Me.Column44, Me.Column45, Me.Column43, Me.Column52, Me.Column53})
        Me.DG_N.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DG_N.Location = New System.Drawing.Point(3, 3)
        Me.DG_N.Name = "DG_N"
        Me.DG_N.ReadOnly = True
        Me.DG_N.Size = New System.Drawing.Size(732, 421)
        Me.DG_N.TabIndex = 0
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.HeaderText = "Date"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn24.HeaderText = "OrgN_Fresh (kg/ha)"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Width = 80
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn25.HeaderText = "OrgN_Stable (kg/ha)"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Width = 80
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn26.HeaderText = "OrgN_Active (kg/ha)"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Width = 80
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn28.HeaderText = "NO3 (kg/ha)"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.Width = 80
        '
        'Column42
        '
        Me.Column42.HeaderText = "NH4 (kg/ha)"
        Me.Column42.Name = "Column42"
        Me.Column42.ReadOnly = True
        Me.Column42.Width = 80
        '
        'Column44
        '
        Me.Column44.HeaderText = "Nitrification (kg/ha)"
        Me.Column44.Name = "Column44"
        Me.Column44.ReadOnly = True
        '
        'Column45
        '
        Me.Column45.HeaderText = "Denitrification (kg/ha)"
        Me.Column45.Name = "Column45"
        Me.Column45.ReadOnly = True
        '
        'Column43
        '
        Me.Column43.HeaderText = "Volatilization (kg/ha)"
        Me.Column43.Name = "Column43"
        Me.Column43.ReadOnly = True
        '
        'Column52
        '
        Me.Column52.HeaderText = "NO3 leached (kg/ha)"
        Me.Column52.Name = "Column52"
        Me.Column52.ReadOnly = True
        '
        'Column53
        '
        Me.Column53.HeaderText = "N_uptake (kg/ha)"
        Me.Column53.Name = "Column53"
        Me.Column53.ReadOnly = True
        Me.Column53.Width = 80
        '
        'TabPage30
        '
        Me.TabPage30.Controls.Add(Me.DG_P)
        Me.TabPage30.Location = New System.Drawing.Point(4, 22)
        Me.TabPage30.Name = "TabPage30"
        Me.TabPage30.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage30.Size = New System.Drawing.Size(738, 427)
        Me.TabPage30.TabIndex = 0
        Me.TabPage30.Text = "P balance"
        Me.TabPage30.UseVisualStyleBackColor = True
        '
        'DG_P
        '
        Me.DG_P.AllowUserToAddRows = False
        Me.DG_P.AllowUserToDeleteRows = False
        Me.DG_P.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_P.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn29, Me.DataGridViewTextBoxColumn39, Me.DataGridViewTextBoxColumn40, Me.DataGridViewTextBoxColumn41, Me.DataGridViewTextBoxColumn42, Me.DataGridViewTextBoxColumn43, Me.DataGridViewTextBoxColumn44, Me.DataGridViewTextBoxColumn46})
        Me.DG_P.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DG_P.Location = New System.Drawing.Point(3, 3)
        Me.DG_P.Name = "DG_P"
        Me.DG_P.ReadOnly = True
        Me.DG_P.Size = New System.Drawing.Size(732, 421)
        Me.DG_P.TabIndex = 0
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.HeaderText = "Date"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.HeaderText = "OrgP_fresh (kg/ha)"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.ReadOnly = True
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.HeaderText = "OrgP_stable (kg/ha)"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.HeaderText = "OrgP_active (Kg/ha)"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.ReadOnly = True
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.HeaderText = "P_solution (kg/ha)"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.ReadOnly = True
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.HeaderText = "Mineral P_stable (kg/ha)"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.ReadOnly = True
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.HeaderText = "Mineral P_active (kg/ha)"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.ReadOnly = True
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.HeaderText = "P_uptake (kg/ha)"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.ReadOnly = True
        '
        'TabPage32
        '
        Me.TabPage32.Controls.Add(Me.ZG_Nuptake)
        Me.TabPage32.Location = New System.Drawing.Point(4, 22)
        Me.TabPage32.Name = "TabPage32"
        Me.TabPage32.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage32.Size = New System.Drawing.Size(738, 427)
        Me.TabPage32.TabIndex = 0
        Me.TabPage32.Text = "Nutrient Uptake"
        Me.TabPage32.UseVisualStyleBackColor = True
        '
        'ZG_Nuptake
        '
        Me.ZG_Nuptake.AutoSize = True
        Me.ZG_Nuptake.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ZG_Nuptake.EditButtons = System.Windows.Forms.MouseButtons.Left
        Me.ZG_Nuptake.IsScrollY2 = True
        Me.ZG_Nuptake.IsZoomOnMouseCenter = True
        Me.ZG_Nuptake.Location = New System.Drawing.Point(3, 3)
        Me.ZG_Nuptake.Margin = New System.Windows.Forms.Padding(4)
        Me.ZG_Nuptake.Name = "ZG_Nuptake"
        Me.ZG_Nuptake.ScrollMaxX = 0.0R
        Me.ZG_Nuptake.ScrollMaxY = 0.0R
        Me.ZG_Nuptake.ScrollMaxY2 = 0.0R
        Me.ZG_Nuptake.ScrollMinX = 0.0R
        Me.ZG_Nuptake.ScrollMinY = 0.0R
        Me.ZG_Nuptake.ScrollMinY2 = 0.0R
        Me.ZG_Nuptake.Size = New System.Drawing.Size(732, 421)
        Me.ZG_Nuptake.TabIndex = 0
        '
        'Ptot_txt
        '
        Me.Ptot_txt.Location = New System.Drawing.Point(439, 6)
        Me.Ptot_txt.Name = "Ptot_txt"
        Me.Ptot_txt.ReadOnly = True
        Me.Ptot_txt.Size = New System.Drawing.Size(58, 20)
        Me.Ptot_txt.TabIndex = 0
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(340, 9)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(91, 13)
        Me.Label71.TabIndex = 0
        Me.Label71.Text = "P_uptake (kg/ha)"
        '
        'Ntot_txt
        '
        Me.Ntot_txt.Location = New System.Drawing.Point(202, 6)
        Me.Ntot_txt.Name = "Ntot_txt"
        Me.Ntot_txt.ReadOnly = True
        Me.Ntot_txt.Size = New System.Drawing.Size(58, 20)
        Me.Ntot_txt.TabIndex = 0
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(59, 9)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(92, 13)
        Me.Label72.TabIndex = 0
        Me.Label72.Text = "N_uptake (kg/ha)"
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.Label62)
        Me.TabPage10.Controls.Add(Me.btn_default)
        Me.TabPage10.Controls.Add(Me.TabControl2)
        Me.TabPage10.Controls.Add(Me.Button2)
        Me.TabPage10.Controls.Add(Me.Label27)
        Me.TabPage10.Controls.Add(Me.txtVC)
        Me.TabPage10.Controls.Add(Me.TabControl4)
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage10.Size = New System.Drawing.Size(786, 549)
        Me.TabPage10.TabIndex = 0
        Me.TabPage10.Text = "QMRA"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(274, 10)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(113, 13)
        Me.Label62.TabIndex = 0
        Me.Label62.Text = "Restore default values"
        '
        'btn_default
        '
        Me.btn_default.Location = New System.Drawing.Point(242, 6)
        Me.btn_default.Name = "btn_default"
        Me.btn_default.Size = New System.Drawing.Size(26, 21)
        Me.btn_default.TabIndex = 0
        Me.btn_default.Text = "D"
        Me.btn_default.UseVisualStyleBackColor = True
        '
        'TabControl2
        '
        Me.TabControl2.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.TabControl2.Controls.Add(Me.TabPage14)
        Me.TabControl2.Controls.Add(Me.TabPage15)
        Me.TabControl2.Controls.Add(Me.TabPage16)
        Me.TabControl2.Location = New System.Drawing.Point(6, 216)
        Me.TabControl2.Multiline = True
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(777, 326)
        Me.TabControl2.TabIndex = 0
        '
        'TabPage14
        '
        Me.TabPage14.Controls.Add(Me.Chk_Ecolii)
        Me.TabPage14.Controls.Add(Me.chk_rotavirus)
        Me.TabPage14.Controls.Add(Me.chk_Camp)
        Me.TabPage14.Controls.Add(Me.chk_salm)
        Me.TabPage14.Controls.Add(Me.Chk_Shigella)
        Me.TabPage14.Controls.Add(Me.Chk_crypt)
        Me.TabPage14.Controls.Add(Me.Chk_Giardia)
        Me.TabPage14.Controls.Add(Me.Zg_path)
        Me.TabPage14.Location = New System.Drawing.Point(23, 4)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage14.Size = New System.Drawing.Size(750, 318)
        Me.TabPage14.TabIndex = 0
        Me.TabPage14.Text = "Trend"
        Me.TabPage14.UseVisualStyleBackColor = True
        '
        'Chk_Ecolii
        '
        Me.Chk_Ecolii.AutoSize = True
        Me.Chk_Ecolii.Location = New System.Drawing.Point(509, 7)
        Me.Chk_Ecolii.Name = "Chk_Ecolii"
        Me.Chk_Ecolii.Size = New System.Drawing.Size(95, 17)
        Me.Chk_Ecolii.TabIndex = 0
        Me.Chk_Ecolii.Text = "Ecoli O157:H7"
        Me.Chk_Ecolii.UseVisualStyleBackColor = True
        '
        'chk_rotavirus
        '
        Me.chk_rotavirus.AutoSize = True
        Me.chk_rotavirus.Location = New System.Drawing.Point(432, 7)
        Me.chk_rotavirus.Name = "chk_rotavirus"
        Me.chk_rotavirus.Size = New System.Drawing.Size(71, 17)
        Me.chk_rotavirus.TabIndex = 0
        Me.chk_rotavirus.Text = "Rotavirus"
        Me.chk_rotavirus.UseVisualStyleBackColor = True
        '
        'chk_Camp
        '
        Me.chk_Camp.AutoSize = True
        Me.chk_Camp.Location = New System.Drawing.Point(330, 7)
        Me.chk_Camp.Name = "chk_Camp"
        Me.chk_Camp.Size = New System.Drawing.Size(96, 17)
        Me.chk_Camp.TabIndex = 0
        Me.chk_Camp.Text = "Campylobacter"
        Me.chk_Camp.UseVisualStyleBackColor = True
        '
        'chk_salm
        '
        Me.chk_salm.AutoSize = True
        Me.chk_salm.Location = New System.Drawing.Point(178, 7)
        Me.chk_salm.Name = "chk_salm"
        Me.chk_salm.Size = New System.Drawing.Size(77, 17)
        Me.chk_salm.TabIndex = 0
        Me.chk_salm.Text = "Salmonella"
        Me.chk_salm.UseVisualStyleBackColor = True
        '
        'Chk_Shigella
        '
        Me.Chk_Shigella.AutoSize = True
        Me.Chk_Shigella.Location = New System.Drawing.Point(261, 7)
        Me.Chk_Shigella.Name = "Chk_Shigella"
        Me.Chk_Shigella.Size = New System.Drawing.Size(63, 17)
        Me.Chk_Shigella.TabIndex = 0
        Me.Chk_Shigella.Text = "Shigella"
        Me.Chk_Shigella.UseVisualStyleBackColor = True
        '
        'Chk_crypt
        '
        Me.Chk_crypt.AutoSize = True
        Me.Chk_crypt.Location = New System.Drawing.Point(72, 7)
        Me.Chk_crypt.Name = "Chk_crypt"
        Me.Chk_crypt.Size = New System.Drawing.Size(100, 17)
        Me.Chk_crypt.TabIndex = 0
        Me.Chk_crypt.Text = "Cryptosporidium"
        Me.Chk_crypt.UseVisualStyleBackColor = True
        '
        'Chk_Giardia
        '
        Me.Chk_Giardia.AutoSize = True
        Me.Chk_Giardia.Location = New System.Drawing.Point(8, 7)
        Me.Chk_Giardia.Name = "Chk_Giardia"
        Me.Chk_Giardia.Size = New System.Drawing.Size(59, 17)
        Me.Chk_Giardia.TabIndex = 0
        Me.Chk_Giardia.Text = "Giardia"
        Me.Chk_Giardia.UseVisualStyleBackColor = True
        '
        'Zg_path
        '
        Me.Zg_path.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Zg_path.AutoSize = True
        Me.Zg_path.EditButtons = System.Windows.Forms.MouseButtons.Left
        Me.Zg_path.IsScrollY2 = True
        Me.Zg_path.IsZoomOnMouseCenter = True
        Me.Zg_path.Location = New System.Drawing.Point(8, 28)
        Me.Zg_path.Margin = New System.Windows.Forms.Padding(4)
        Me.Zg_path.Name = "Zg_path"
        Me.Zg_path.ScrollMaxX = 0.0R
        Me.Zg_path.ScrollMaxY = 0.0R
        Me.Zg_path.ScrollMaxY2 = 0.0R
        Me.Zg_path.ScrollMinX = 0.0R
        Me.Zg_path.ScrollMinY = 0.0R
        Me.Zg_path.ScrollMinY2 = 0.0R
        Me.Zg_path.Size = New System.Drawing.Size(735, 283)
        Me.Zg_path.TabIndex = 0
        '
        'TabPage15
        '
        Me.TabPage15.Controls.Add(Me.DG_risk)
        Me.TabPage15.Location = New System.Drawing.Point(23, 4)
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage15.Size = New System.Drawing.Size(750, 318)
        Me.TabPage15.TabIndex = 0
        Me.TabPage15.Text = "Infection risks (pppd)"
        Me.TabPage15.UseVisualStyleBackColor = True
        '
        'DG_risk
        '
        Me.DG_risk.AllowUserToAddRows = False
        Me.DG_risk.AllowUserToDeleteRows = False
        Me.DG_risk.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DG_risk.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_risk.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn8, Me.Column38, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn9, Me.Column23, Me.Column24, Me.Column26, Me.Column27, Me.Column25, Me.Column39, Me.Column40, Me.Column41})
        Me.DG_risk.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DG_risk.Location = New System.Drawing.Point(3, 3)
        Me.DG_risk.Name = "DG_risk"
        Me.DG_risk.ReadOnly = True
        Me.DG_risk.Size = New System.Drawing.Size(744, 312)
        Me.DG_risk.TabIndex = 0
        '
        'DataGridViewTextBoxColumn8
        '
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.Silver
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn8.HeaderText = "Date"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'Column38
        '
        Me.Column38.HeaderText = "Sal. serotype newport"
        Me.Column38.Name = "Column38"
        Me.Column38.ReadOnly = True
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Cryptosporidium"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Giardia"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'Column23
        '
        Me.Column23.HeaderText = "Salmonella"
        Me.Column23.Name = "Column23"
        Me.Column23.ReadOnly = True
        '
        'Column24
        '
        Me.Column24.HeaderText = "Shigella"
        Me.Column24.Name = "Column24"
        Me.Column24.ReadOnly = True
        '
        'Column26
        '
        Me.Column26.HeaderText = "Campylobacter"
        Me.Column26.Name = "Column26"
        Me.Column26.ReadOnly = True
        '
        'Column27
        '
        Me.Column27.HeaderText = "Rotavirus"
        Me.Column27.Name = "Column27"
        Me.Column27.ReadOnly = True
        '
        'Column25
        '
        Me.Column25.HeaderText = "Ecoli O157:H7"
        Me.Column25.Name = "Column25"
        Me.Column25.ReadOnly = True
        '
        'Column39
        '
        Me.Column39.HeaderText = "Salmonella Typhi"
        Me.Column39.Name = "Column39"
        Me.Column39.ReadOnly = True
        '
        'Column40
        '
        Me.Column40.HeaderText = "Salmonella anatum"
        Me.Column40.Name = "Column40"
        Me.Column40.ReadOnly = True
        '
        'Column41
        '
        Me.Column41.HeaderText = "Salmonella meleagridis"
        Me.Column41.Name = "Column41"
        Me.Column41.ReadOnly = True
        '
        'TabPage16
        '
        Me.TabPage16.Controls.Add(Me.Label63)
        Me.TabPage16.Controls.Add(Me.Button3)
        Me.TabPage16.Controls.Add(Me.DG_summaryPath)
        Me.TabPage16.Location = New System.Drawing.Point(23, 4)
        Me.TabPage16.Name = "TabPage16"
        Me.TabPage16.Size = New System.Drawing.Size(750, 318)
        Me.TabPage16.TabIndex = 0
        Me.TabPage16.Text = "Summary"
        Me.TabPage16.UseVisualStyleBackColor = True
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(44, 9)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(130, 13)
        Me.Label63.TabIndex = 0
        Me.Label63.Text = "Restore default thresholds"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(12, 5)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(26, 21)
        Me.Button3.TabIndex = 0
        Me.Button3.Text = "D"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'DG_summaryPath
        '
        Me.DG_summaryPath.AllowUserToAddRows = False
        Me.DG_summaryPath.AllowUserToDeleteRows = False
    End Sub

End Class
