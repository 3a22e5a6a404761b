Partial Class frm_main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_main))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.CB_ETmethod = New System.Windows.Forms.ComboBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.TStrip = New System.Windows.Forms.ToolStripProgressBar()
        Me.label = New System.Windows.Forms.ToolStripStatusLabel()
        Me.DGClima = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ET0 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TS_import = New System.Windows.Forms.ToolStripButton()
        Me.TS_save = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.Lat_txt = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.lblET0 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.HSB_ET0 = New System.Windows.Forms.HScrollBar()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Land_txt = New System.Windows.Forms.TextBox()
        Me.HSB_Day = New System.Windows.Forms.HScrollBar()
        Me.lblrain = New System.Windows.Forms.Label()
        Me.HSB_month = New System.Windows.Forms.HScrollBar()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.HSB_Year = New System.Windows.Forms.HScrollBar()
        Me.HSB_rain = New System.Windows.Forms.HScrollBar()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.lblSH = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.lblWS = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.lblrh = New System.Windows.Forms.Label()
        Me.HSB_Tmin = New System.Windows.Forms.HScrollBar()
        Me.lbltmax = New System.Windows.Forms.Label()
        Me.HSB_Tmax = New System.Windows.Forms.HScrollBar()
        Me.lbltmin = New System.Windows.Forms.Label()
        Me.HSB_RH = New System.Windows.Forms.HScrollBar()
        Me.lblyear = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.lblmonth = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.lblday = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.HSB_WS = New System.Windows.Forms.HScrollBar()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.HSB_SH = New System.Windows.Forms.HScrollBar()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.txt_ky = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LBLrootdate_DAP = New System.Windows.Forms.Label()
        Me.LBLharvest_DAP = New System.Windows.Forms.Label()
        Me.lblmaturity_DAP = New System.Windows.Forms.Label()
        Me.lblfullcover_DAP = New System.Windows.Forms.Label()
        Me.lbl20cover_DAP = New System.Windows.Forms.Label()
        Me.lblemergencedate_DAP = New System.Windows.Forms.Label()
        Me.LBLrootdate = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.HSBrootdate = New System.Windows.Forms.HScrollBar()
        Me.LBLHarvest = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.HSBharvest = New System.Windows.Forms.HScrollBar()
        Me.LBLmaturity = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.HSBmaturity = New System.Windows.Forms.HScrollBar()
        Me.lblfullcover = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.HSBfullcover = New System.Windows.Forms.HScrollBar()
        Me.lbl20cover = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.HSB20Cover = New System.Windows.Forms.HScrollBar()
        Me.LBLEmergencedate = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.HSBemergencedate = New System.Windows.Forms.HScrollBar()
        Me.lblplantdate = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.HSBplantdate = New System.Windows.Forms.HScrollBar()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblmaxcover = New System.Windows.Forms.Label()
        Me.HSBmaxcover = New System.Windows.Forms.HScrollBar()
        Me.lblkc = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.HSBKc = New System.Windows.Forms.HScrollBar()
        Me.Delete_btn = New System.Windows.Forms.Button()
        Me.Edit_btn = New System.Windows.Forms.Button()
        Me.New_btn = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.LblPFraction = New System.Windows.Forms.Label()
        Me.HSBPfraction = New System.Windows.Forms.HScrollBar()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.HSBplntdepth = New System.Windows.Forms.HScrollBar()
        Me.lblplantdepth = New System.Windows.Forms.Label()
        Me.lblmaxroot = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.HSBmaxroot = New System.Windows.Forms.HScrollBar()
        Me.CBCrop = New System.Windows.Forms.ComboBox()
        Me.CropsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.WasimDataSet = New CALTEVO.wasimDataSet()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.HSBdensity = New System.Windows.Forms.HScrollBar()
        Me.lbldensity = New System.Windows.Forms.Label()
        Me.Btnedit = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.lblFC = New System.Windows.Forms.Label()
        Me.HsbFC = New System.Windows.Forms.HScrollBar()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lblPWP = New System.Windows.Forms.Label()
        Me.HSBPWP = New System.Windows.Forms.HScrollBar()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lblDrainage = New System.Windows.Forms.Label()
        Me.HSBDrainage = New System.Windows.Forms.HScrollBar()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.LblSaturation = New System.Windows.Forms.Label()
        Me.HsbSaturation = New System.Windows.Forms.HScrollBar()
        Me.Btnaddnew = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.HSBCN = New System.Windows.Forms.HScrollBar()
        Me.LBLCN = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.HSBConductivity = New System.Windows.Forms.HScrollBar()
        Me.LBLConductivity = New System.Windows.Forms.Label()
        Me.BtnDelete = New System.Windows.Forms.Button()
        Me.CBSoil = New System.Windows.Forms.ComboBox()
        Me.SoilsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabControl8 = New System.Windows.Forms.TabControl()
        Me.TabPage17 = New System.Windows.Forms.TabPage()
        Me.lblamount1 = New System.Windows.Forms.Label()
        Me.lbltiming1 = New System.Windows.Forms.Label()
        Me.HSBamount1 = New System.Windows.Forms.HScrollBar()
        Me.HSBtiming1 = New System.Windows.Forms.HScrollBar()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.CBtiming1 = New System.Windows.Forms.ComboBox()
        Me.CBamount1 = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TabPage18 = New System.Windows.Forms.TabPage()
        Me.lblamount2 = New System.Windows.Forms.Label()
        Me.lbltiming2 = New System.Windows.Forms.Label()
        Me.HSBamount2 = New System.Windows.Forms.HScrollBar()
        Me.HSBtiming2 = New System.Windows.Forms.HScrollBar()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.CBtiming2 = New System.Windows.Forms.ComboBox()
        Me.CBamount2 = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TabPage19 = New System.Windows.Forms.TabPage()
        Me.lblamount3 = New System.Windows.Forms.Label()
        Me.lbltiming3 = New System.Windows.Forms.Label()
        Me.HSBamount3 = New System.Windows.Forms.HScrollBar()
        Me.HSBtiming3 = New System.Windows.Forms.HScrollBar()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.CBtiming3 = New System.Windows.Forms.ComboBox()
        Me.CBamount3 = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TabPage20 = New System.Windows.Forms.TabPage()
        Me.lblamount4 = New System.Windows.Forms.Label()
        Me.lbltiming4 = New System.Windows.Forms.Label()
        Me.HSBamount4 = New System.Windows.Forms.HScrollBar()
        Me.HSBtiming4 = New System.Windows.Forms.HScrollBar()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.CBtiming4 = New System.Windows.Forms.ComboBox()
        Me.CBamount4 = New System.Windows.Forms.ComboBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.CBirrigation = New System.Windows.Forms.ComboBox()
        Me.IrrigationBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Button12 = New System.Windows.Forms.Button()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.Chk_nutrients = New System.Windows.Forms.CheckBox()
        Me.TabControl5 = New System.Windows.Forms.TabControl()
        Me.TabPage31 = New System.Windows.Forms.TabPage()
        Me.GB_salinity_i = New System.Windows.Forms.GroupBox()
        Me.txt_ECsat = New System.Windows.Forms.TextBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.GB_nutrients_1 = New System.Windows.Forms.GroupBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Psolution_txt = New System.Windows.Forms.TextBox()
        Me.NH4i_txt = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.RSD_txt = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.OrgC_txt = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.NO3i_txt = New System.Windows.Forms.TextBox()
        Me.GB_ecoli_i = New System.Windows.Forms.GroupBox()
        Me.Txt_C0_10 = New System.Windows.Forms.TextBox()
        Me.Txt_C0 = New System.Windows.Forms.TextBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.CB_WCi = New System.Windows.Forms.ComboBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Tsoil_txt = New System.Windows.Forms.TextBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.TabPage24 = New System.Windows.Forms.TabPage()
        Me.GB_Ecoli = New System.Windows.Forms.GroupBox()
        Me.CB_leaching = New System.Windows.Forms.ComboBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.txt_C_10 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txt_C = New System.Windows.Forms.TextBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.txt_lamda = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.txt_threshold = New System.Windows.Forms.TextBox()
        Me.lbl_threshold2 = New System.Windows.Forms.Label()
        Me.lbl_threshold1 = New System.Windows.Forms.Label()
        Me.chk_fresh = New System.Windows.Forms.CheckBox()
        Me.TabPage26 = New System.Windows.Forms.TabPage()
        Me.GB_WaterNutr = New System.Windows.Forms.GroupBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Nitrate_txt = New System.Windows.Forms.TextBox()
        Me.Ortho_P = New System.Windows.Forms.TextBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.OrgP_txt = New System.Windows.Forms.TextBox()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.OrgN_txt = New System.Windows.Forms.TextBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Ammonia_txt = New System.Windows.Forms.TextBox()
        Me.Chk_edit = New System.Windows.Forms.CheckBox()
        Me.GB_nutrients = New System.Windows.Forms.GroupBox()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.beta_equ_txt = New System.Windows.Forms.TextBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.PAI_txt = New System.Windows.Forms.TextBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.fP_txt = New System.Windows.Forms.TextBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.beta_residue_txt = New System.Windows.Forms.TextBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.nu_CEC_txt = New System.Windows.Forms.TextBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.Beta_denitrification_txt = New System.Windows.Forms.TextBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Ywater_th_txt = New System.Windows.Forms.TextBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.NP_ratio_txt = New System.Windows.Forms.TextBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.CN_humic_txt = New System.Windows.Forms.TextBox()
        Me.beta_transfer_txt = New System.Windows.Forms.TextBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.f_txt = New System.Windows.Forms.TextBox()
        Me.beta_mineralization_txt = New System.Windows.Forms.TextBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.TabPage25 = New System.Windows.Forms.TabPage()
        Me.GB_salinity = New System.Windows.Forms.GroupBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.txt_ECmin = New System.Windows.Forms.TextBox()
        Me.txt_Ecmax = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.txt_ECW = New System.Windows.Forms.TextBox()
        Me.TabPage23 = New System.Windows.Forms.TabPage()
        Me.GB_irrigation = New System.Windows.Forms.GroupBox()
        Me.DG_irr = New System.Windows.Forms.DataGridView()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column46 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column47 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column48 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column49 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column50 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton()
        Me.chk_auto_irr = New System.Windows.Forms.CheckBox()
        Me.Chk_Ecoli = New System.Windows.Forms.CheckBox()
        Me.Chk_salinity = New System.Windows.Forms.CheckBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.txt_RY_salinity = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.txt_RY_water = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Btn_run = New System.Windows.Forms.Button()
        Me.btn_export = New System.Windows.Forms.Button()
        Me.TP_Nutrients = New System.Windows.Forms.TabControl()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.zg1 = New ZedGraph.ZedGraphControl()
        Me.DG_summary = New System.Windows.Forms.DataGridView()
        Me.Transpiration = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Evaporation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Drainage = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Raini = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TrTRmax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Theo_irr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.DGplant = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column55 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column56 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column57 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.DGsoil = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.DGwater = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.TabControl3 = New System.Windows.Forms.TabControl()
        Me.TabPage28 = New System.Windows.Forms.TabPage()
        Me.DGquality = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Eleached = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage29 = New System.Windows.Forms.TabPage()
        Me.zg2 = New ZedGraph.ZedGraphControl()
        Me.TabPage27 = New System.Windows.Forms.TabPage()
        Me.TabControl6 = New System.Windows.Forms.TabControl()
        Me.TabPage13 = New System.Windows.Forms.TabPage()
        Me.DG_N = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column43 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column52 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column53 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage30 = New System.Windows.Forms.TabPage()
        Me.DG_P = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage32 = New System.Windows.Forms.TabPage()
        Me.ZG_Nuptake = New ZedGraph.ZedGraphControl()
        Me.Ptot_txt = New System.Windows.Forms.TextBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Ntot_txt = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.btn_default = New System.Windows.Forms.Button()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage14 = New System.Windows.Forms.TabPage()
        Me.Chk_Ecolii = New System.Windows.Forms.CheckBox()
        Me.chk_rotavirus = New System.Windows.Forms.CheckBox()
        Me.chk_Camp = New System.Windows.Forms.CheckBox()
        Me.chk_salm = New System.Windows.Forms.CheckBox()
        Me.Chk_Shigella = New System.Windows.Forms.CheckBox()
        Me.Chk_crypt = New System.Windows.Forms.CheckBox()
        Me.Chk_Giardia = New System.Windows.Forms.CheckBox()
        Me.Zg_path = New ZedGraph.ZedGraphControl()
        Me.TabPage15 = New System.Windows.Forms.TabPage()
        Me.DG_risk = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage16 = New System.Windows.Forms.TabPage()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.DG_summaryPath = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtVC = New System.Windows.Forms.TextBox()
        Me.TabControl4 = New System.Windows.Forms.TabControl()
        Me.TabPage21 = New System.Windows.Forms.TabPage()
        Me.DGPathogen_BP = New System.Windows.Forms.DataGridView()
        Me.Column20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage22 = New System.Windows.Forms.TabPage()
        Me.DGpathogen_Exp = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CBirri = New System.Windows.Forms.ComboBox()
        Me.CropsTableAdapter = New CALTEVO.wasimDataSetTableAdapters.CropsTableAdapter()
        Me.SoilsTableAdapter = New CALTEVO.wasimDataSetTableAdapters.SoilsTableAdapter()
        Me.IrrigationTableAdapter = New CALTEVO.wasimDataSetTableAdapters.IrrigationTableAdapter()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.DGClima, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.CropsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WasimDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.SoilsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.TabControl8.SuspendLayout()
        Me.TabPage17.SuspendLayout()
        Me.TabPage18.SuspendLayout()
        Me.TabPage19.SuspendLayout()
        Me.TabPage20.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IrrigationBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        Me.TabControl5.SuspendLayout()
        Me.TabPage31.SuspendLayout()
        Me.GB_salinity_i.SuspendLayout()
        Me.GB_nutrients_1.SuspendLayout()
        Me.GB_ecoli_i.SuspendLayout()
        Me.TabPage24.SuspendLayout()
        Me.GB_Ecoli.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.TabPage26.SuspendLayout()
        Me.GB_WaterNutr.SuspendLayout()
        Me.GB_nutrients.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.TabPage25.SuspendLayout()
        Me.GB_salinity.SuspendLayout()
        Me.TabPage23.SuspendLayout()
        Me.GB_irrigation.SuspendLayout()
        CType(Me.DG_irr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip2.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TP_Nutrients.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        CType(Me.DG_summary, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage8.SuspendLayout()
        CType(Me.DGplant, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage9.SuspendLayout()
        CType(Me.DGsoil, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        CType(Me.DGwater, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage12.SuspendLayout()
        Me.TabControl3.SuspendLayout()
        Me.TabPage28.SuspendLayout()
        CType(Me.DGquality, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage29.SuspendLayout()
        Me.TabPage27.SuspendLayout()
        Me.TabControl6.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        CType(Me.DG_N, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage30.SuspendLayout()
        CType(Me.DG_P, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage32.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage14.SuspendLayout()
        Me.TabPage15.SuspendLayout()
        CType(Me.DG_risk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage16.SuspendLayout()
        CType(Me.DG_summaryPath, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl4.SuspendLayout()
        Me.TabPage21.SuspendLayout()
        CType(Me.DGPathogen_BP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage22.SuspendLayout()
        CType(Me.DGpathogen_Exp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage10)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(794, 575)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.CB_ETmethod)
        Me.TabPage1.Controls.Add(Me.StatusStrip1)
        Me.TabPage1.Controls.Add(Me.DGClima)
        Me.TabPage1.Controls.Add(Me.ToolStrip1)
        Me.TabPage1.Controls.Add(Me.GroupBox8)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(786, 549)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Climate"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'CB_ETmethod
        '
        Me.CB_ETmethod.DisplayMember = "1"
        Me.CB_ETmethod.FormattingEnabled = True
        Me.CB_ETmethod.Items.AddRange(New Object() {"Hargreaves-Samani", "Penman-Monteith", "Assigned"})
        Me.CB_ETmethod.Location = New System.Drawing.Point(310, 4)
        Me.CB_ETmethod.Name = "CB_ETmethod"
        Me.CB_ETmethod.Size = New System.Drawing.Size(126, 21)
        Me.CB_ETmethod.TabIndex = 0
        Me.CB_ETmethod.Tag = ""
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TStrip, Me.label})
        Me.StatusStrip1.Location = New System.Drawing.Point(3, 524)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(2, 0, 14, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(780, 22)
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'TStrip
        '
        Me.TStrip.Name = "TStrip"
        Me.TStrip.Size = New System.Drawing.Size(100, 16)
        '
        'label
        '
        Me.label.Name = "label"
        Me.label.Size = New System.Drawing.Size(0, 17)
        '
        'DGClima
        '
        Me.DGClima.AllowUserToAddRows = False
        Me.DGClima.AllowUserToDeleteRows = False
        Me.DGClima.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DGClima.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGClima.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.Column9, Me.Column10, Me.Column11, Me.DataGridViewTextBoxColumn4, Me.ET0})
        Me.DGClima.Location = New System.Drawing.Point(6, 119)
        Me.DGClima.Name = "DGClima"
        Me.DGClima.Size = New System.Drawing.Size(772, 402)
        Me.DGClima.TabIndex = 0
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Date"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.HeaderText = "Tmin"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.HeaderText = "Tmax"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'Column9
        '
        Me.Column9.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column9.HeaderText = "RH (%)"
        Me.Column9.Name = "Column9"
        '
        'Column10
        '
        Me.Column10.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column10.HeaderText = "Wind (m/s)"
        Me.Column10.Name = "Column10"
        '
        'Column11
        '
        Me.Column11.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column11.HeaderText = "Sun (h)"
        Me.Column11.Name = "Column11"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn4.HeaderText = "Rain (mm)"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'ET0
        '
        Me.ET0.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ET0.HeaderText = "ET0 (mm)"
        Me.ET0.Name = "ET0"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Enabled = False
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TS_import, Me.TS_save, Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripSeparator1, Me.ToolStripLabel1, Me.Lat_txt, Me.ToolStripButton3})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.ToolStrip1.Size = New System.Drawing.Size(780, 25)
        Me.ToolStrip1.TabIndex = 0
        '
        'TS_import
        '
        Me.TS_import.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TS_import.Image = CType(resources.GetObject("TS_import.Image"), System.Drawing.Image)
        Me.TS_import.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TS_import.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TS_import.Name = "TS_import"
        Me.TS_import.Size = New System.Drawing.Size(23, 22)
        Me.TS_import.Text = "Import "
        '
        'TS_save
        '
        Me.TS_save.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TS_save.Image = CType(resources.GetObject("TS_save.Image"), System.Drawing.Image)
        Me.TS_save.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TS_save.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TS_save.Name = "TS_save"
        Me.TS_save.Size = New System.Drawing.Size(23, 22)
        Me.TS_save.Text = "Save"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(27, 22)
        Me.ToolStripButton1.Text = "Add record"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(27, 22)
        Me.ToolStripButton2.Text = "Remove record"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(50, 22)
        Me.ToolStripLabel1.Text = "Latitude"
        '
        'Lat_txt
        '
        Me.Lat_txt.Name = "Lat_txt"
        Me.Lat_txt.Size = New System.Drawing.Size(50, 25)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "Calculate ET"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.lblET0)
        Me.GroupBox8.Controls.Add(Me.Label65)
        Me.GroupBox8.Controls.Add(Me.HSB_ET0)
        Me.GroupBox8.Controls.Add(Me.Label47)
        Me.GroupBox8.Controls.Add(Me.Land_txt)
        Me.GroupBox8.Controls.Add(Me.HSB_Day)
        Me.GroupBox8.Controls.Add(Me.lblrain)
        Me.GroupBox8.Controls.Add(Me.HSB_month)
        Me.GroupBox8.Controls.Add(Me.Label50)
        Me.GroupBox8.Controls.Add(Me.HSB_Year)
        Me.GroupBox8.Controls.Add(Me.HSB_rain)
        Me.GroupBox8.Controls.Add(Me.Label38)
        Me.GroupBox8.Controls.Add(Me.lblSH)
        Me.GroupBox8.Controls.Add(Me.Label39)
        Me.GroupBox8.Controls.Add(Me.lblWS)
        Me.GroupBox8.Controls.Add(Me.Label42)
        Me.GroupBox8.Controls.Add(Me.lblrh)
        Me.GroupBox8.Controls.Add(Me.HSB_Tmin)
        Me.GroupBox8.Controls.Add(Me.lbltmax)
        Me.GroupBox8.Controls.Add(Me.HSB_Tmax)
        Me.GroupBox8.Controls.Add(Me.lbltmin)
        Me.GroupBox8.Controls.Add(Me.HSB_RH)
        Me.GroupBox8.Controls.Add(Me.lblyear)
        Me.GroupBox8.Controls.Add(Me.Label45)
        Me.GroupBox8.Controls.Add(Me.lblmonth)
        Me.GroupBox8.Controls.Add(Me.Label44)
        Me.GroupBox8.Controls.Add(Me.lblday)
        Me.GroupBox8.Controls.Add(Me.Label43)
        Me.GroupBox8.Controls.Add(Me.HSB_WS)
        Me.GroupBox8.Controls.Add(Me.Label48)
        Me.GroupBox8.Controls.Add(Me.HSB_SH)
        Me.GroupBox8.Controls.Add(Me.Label49)
        Me.GroupBox8.Enabled = False
        Me.GroupBox8.Location = New System.Drawing.Point(6, 31)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(772, 82)
        Me.GroupBox8.TabIndex = 0
        Me.GroupBox8.TabStop = False
        '
        'lblET0
        '
        Me.lblET0.AutoSize = True
        Me.lblET0.Location = New System.Drawing.Point(595, 65)
        Me.lblET0.Name = "lblET0"
        Me.lblET0.Size = New System.Drawing.Size(10, 13)
        Me.lblET0.TabIndex = 0
        Me.lblET0.Text = "-"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(538, 64)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(52, 13)
        Me.Label65.TabIndex = 0
        Me.Label65.Text = "ET0 (mm)"
        '
        'HSB_ET0
        '
        Me.HSB_ET0.Enabled = False
        Me.HSB_ET0.LargeChange = 1
        Me.HSB_ET0.Location = New System.Drawing.Point(613, 64)
        Me.HSB_ET0.Maximum = 10
        Me.HSB_ET0.Minimum = 1
        Me.HSB_ET0.Name = "HSB_ET0"
        Me.HSB_ET0.Size = New System.Drawing.Size(60, 15)
        Me.HSB_ET0.TabIndex = 0
        Me.HSB_ET0.Value = 1
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(596, 12)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(80, 26)
        Me.Label47.TabIndex = 0
        Me.Label47.Text = "Land elevation " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  (m a.s.l.)"
        '
        'Land_txt
        '
        Me.Land_txt.Enabled = False
        Me.Land_txt.Location = New System.Drawing.Point(600, 41)
        Me.Land_txt.Name = "Land_txt"
        Me.Land_txt.Size = New System.Drawing.Size(73, 20)
        Me.Land_txt.TabIndex = 0
        '
        'HSB_Day
        '
        Me.HSB_Day.LargeChange = 1
        Me.HSB_Day.Location = New System.Drawing.Point(62, 15)
        Me.HSB_Day.Maximum = 10
        Me.HSB_Day.Minimum = 1
        Me.HSB_Day.Name = "HSB_Day"
        Me.HSB_Day.Size = New System.Drawing.Size(102, 14)
        Me.HSB_Day.TabIndex = 0
        Me.HSB_Day.Value = 1
        '
        'lblrain
        '
        Me.lblrain.AutoSize = True
        Me.lblrain.Location = New System.Drawing.Point(407, 62)
        Me.lblrain.Name = "lblrain"
        Me.lblrain.Size = New System.Drawing.Size(10, 13)
        Me.lblrain.TabIndex = 0
        Me.lblrain.Text = "-"
        '
        'HSB_month
        '
        Me.HSB_month.LargeChange = 1
        Me.HSB_month.Location = New System.Drawing.Point(62, 38)
        Me.HSB_month.Maximum = 10
        Me.HSB_month.Minimum = 1
        Me.HSB_month.Name = "HSB_month"
        Me.HSB_month.Size = New System.Drawing.Size(102, 14)
        Me.HSB_month.TabIndex = 0
        Me.HSB_month.Value = 1
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(335, 61)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(54, 13)
        Me.Label50.TabIndex = 0
        Me.Label50.Text = "Rain (mm)"
        '
        'HSB_Year
        '
        Me.HSB_Year.LargeChange = 1
        Me.HSB_Year.Location = New System.Drawing.Point(62, 60)
        Me.HSB_Year.Maximum = 10
        Me.HSB_Year.Minimum = 1
        Me.HSB_Year.Name = "HSB_Year"
        Me.HSB_Year.Size = New System.Drawing.Size(102, 14)
        Me.HSB_Year.TabIndex = 0
        Me.HSB_Year.Value = 1
        '
        'HSB_rain
        '
        Me.HSB_rain.LargeChange = 1
        Me.HSB_rain.Location = New System.Drawing.Point(425, 61)
        Me.HSB_rain.Maximum = 10
        Me.HSB_rain.Minimum = 1
        Me.HSB_rain.Name = "HSB_rain"
        Me.HSB_rain.Size = New System.Drawing.Size(102, 14)
        Me.HSB_rain.TabIndex = 0
        Me.HSB_rain.Value = 1
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(4, 15)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(26, 13)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "Day"
        '
        'lblSH
        '
        Me.lblSH.AutoSize = True
        Me.lblSH.Location = New System.Drawing.Point(407, 39)
        Me.lblSH.Name = "lblSH"
        Me.lblSH.Size = New System.Drawing.Size(10, 13)
        Me.lblSH.TabIndex = 0
        Me.lblSH.Text = "-"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(4, 38)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(37, 13)
        Me.Label39.TabIndex = 0
        Me.Label39.Text = "Month"
        '
        'lblWS
        '
        Me.lblWS.AutoSize = True
        Me.lblWS.Location = New System.Drawing.Point(407, 16)
        Me.lblWS.Name = "lblWS"
        Me.lblWS.Size = New System.Drawing.Size(10, 13)
        Me.lblWS.TabIndex = 0
        Me.lblWS.Text = "-"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(4, 61)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(29, 13)
        Me.Label42.TabIndex = 0
        Me.Label42.Text = "Year"
        '
        'lblrh
        '
        Me.lblrh.AutoSize = True
        Me.lblrh.Location = New System.Drawing.Point(215, 61)
        Me.lblrh.Name = "lblrh"
        Me.lblrh.Size = New System.Drawing.Size(10, 13)
        Me.lblrh.TabIndex = 0
        Me.lblrh.Text = "-"
        '
        'HSB_Tmin
        '
        Me.HSB_Tmin.LargeChange = 1
        Me.HSB_Tmin.Location = New System.Drawing.Point(227, 15)
        Me.HSB_Tmin.Maximum = 10
        Me.HSB_Tmin.Minimum = 1
        Me.HSB_Tmin.Name = "HSB_Tmin"
        Me.HSB_Tmin.Size = New System.Drawing.Size(102, 14)
        Me.HSB_Tmin.TabIndex = 0
        Me.HSB_Tmin.Value = 1
        '
        'lbltmax
        '
        Me.lbltmax.AutoSize = True
        Me.lbltmax.Location = New System.Drawing.Point(215, 39)
        Me.lbltmax.Name = "lbltmax"
        Me.lbltmax.Size = New System.Drawing.Size(10, 13)
        Me.lbltmax.TabIndex = 0
        Me.lbltmax.Text = "-"
        '
        'HSB_Tmax
        '
        Me.HSB_Tmax.LargeChange = 1
        Me.HSB_Tmax.Location = New System.Drawing.Point(227, 38)
        Me.HSB_Tmax.Maximum = 10
        Me.HSB_Tmax.Minimum = 1
        Me.HSB_Tmax.Name = "HSB_Tmax"
        Me.HSB_Tmax.Size = New System.Drawing.Size(102, 14)
        Me.HSB_Tmax.TabIndex = 0
        Me.HSB_Tmax.Value = 1
        '
        'lbltmin
        '
        Me.lbltmin.AutoSize = True
        Me.lbltmin.Location = New System.Drawing.Point(215, 16)
        Me.lbltmin.Name = "lbltmin"
        Me.lbltmin.Size = New System.Drawing.Size(10, 13)
        Me.lbltmin.TabIndex = 0
        Me.lbltmin.Text = "-"
        '
        'HSB_RH
        '
        Me.HSB_RH.Enabled = False
        Me.HSB_RH.LargeChange = 1
        Me.HSB_RH.Location = New System.Drawing.Point(227, 60)
        Me.HSB_RH.Maximum = 10
        Me.HSB_RH.Minimum = 1
        Me.HSB_RH.Name = "HSB_RH"
        Me.HSB_RH.Size = New System.Drawing.Size(102, 14)
        Me.HSB_RH.TabIndex = 0
        Me.HSB_RH.Value = 1
        '
        'lblyear
        '
        Me.lblyear.AutoSize = True
        Me.lblyear.Location = New System.Drawing.Point(40, 60)
        Me.lblyear.Name = "lblyear"
        Me.lblyear.Size = New System.Drawing.Size(10, 13)
        Me.lblyear.TabIndex = 0
        Me.lblyear.Text = "-"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(172, 15)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(30, 13)
        Me.Label45.TabIndex = 0
        Me.Label45.Text = "Tmin"
        '
        'lblmonth
        '
        Me.lblmonth.AutoSize = True
        Me.lblmonth.Location = New System.Drawing.Point(40, 38)
        Me.lblmonth.Name = "lblmonth"
        Me.lblmonth.Size = New System.Drawing.Size(10, 13)
        Me.lblmonth.TabIndex = 0
        Me.lblmonth.Text = "-"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(172, 38)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(33, 13)
        Me.Label44.TabIndex = 0
        Me.Label44.Text = "Tmax"
        '
        'lblday
        '
        Me.lblday.AutoSize = True
        Me.lblday.Location = New System.Drawing.Point(40, 15)
        Me.lblday.Name = "lblday"
        Me.lblday.Size = New System.Drawing.Size(10, 13)
        Me.lblday.TabIndex = 0
        Me.lblday.Text = "-"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(172, 61)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(40, 13)
        Me.Label43.TabIndex = 0
        Me.Label43.Text = "RH (%)"
        '
        'HSB_WS
        '
        Me.HSB_WS.Enabled = False
        Me.HSB_WS.LargeChange = 1
        Me.HSB_WS.Location = New System.Drawing.Point(425, 15)
        Me.HSB_WS.Maximum = 10
        Me.HSB_WS.Minimum = 1
        Me.HSB_WS.Name = "HSB_WS"
        Me.HSB_WS.Size = New System.Drawing.Size(102, 14)
        Me.HSB_WS.TabIndex = 0
        Me.HSB_WS.Value = 1
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(335, 38)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(66, 13)
        Me.Label48.TabIndex = 0
        Me.Label48.Text = "Sunshine (h)"
        '
        'HSB_SH
        '
        Me.HSB_SH.Enabled = False
        Me.HSB_SH.LargeChange = 1
        Me.HSB_SH.Location = New System.Drawing.Point(425, 38)
        Me.HSB_SH.Maximum = 10
        Me.HSB_SH.Minimum = 1
        Me.HSB_SH.Name = "HSB_SH"
        Me.HSB_SH.Size = New System.Drawing.Size(102, 14)
        Me.HSB_SH.TabIndex = 0
        Me.HSB_SH.Value = 1
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(335, 15)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(59, 13)
        Me.Label49.TabIndex = 0
        Me.Label49.Text = "Wind (m/s)"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label69)
        Me.TabPage2.Controls.Add(Me.txt_ky)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.Delete_btn)
        Me.TabPage2.Controls.Add(Me.Edit_btn)
        Me.TabPage2.Controls.Add(Me.New_btn)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.CBCrop)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(786, 549)
        Me.TabPage2.TabIndex = 0
        Me.TabPage2.Text = "Crop"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(408, 73)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(87, 13)
        Me.Label69.TabIndex = 0
        Me.Label69.Text = "Water stress (Ky)"
        '
        'txt_ky
        '
        Me.txt_ky.Location = New System.Drawing.Point(501, 66)
        Me.txt_ky.Name = "txt_ky"
        Me.txt_ky.Size = New System.Drawing.Size(84, 20)
        Me.txt_ky.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.LBLrootdate_DAP)
        Me.GroupBox1.Controls.Add(Me.LBLharvest_DAP)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub

End Class
