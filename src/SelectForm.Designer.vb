Partial Class SelectForm
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NumberCellType3 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType4 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType5 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType6 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType7 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType8 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType9 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType10 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType11 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SelectForm))
        Me.LBL_Re = New System.Windows.Forms.Label()
        Me.LBL_Tc = New System.Windows.Forms.Label()
        Me.LBL_Te = New System.Windows.Forms.Label()
        Me.LBL_Sc = New System.Windows.Forms.Label()
        Me.LBL_Ld = New System.Windows.Forms.Label()
        Me.LBL_Pd = New System.Windows.Forms.Label()
        Me.LBL_Ca = New System.Windows.Forms.Label()
        Me.LBL_Pm = New System.Windows.Forms.Label()
        Me.LBL_Df = New System.Windows.Forms.Label()
        Me.LBL_Et = New System.Windows.Forms.Label()
        Me.LBL_Ct = New System.Windows.Forms.Label()
        Me.Cmb_Re = New System.Windows.Forms.ComboBox()
        Me.LBL_Pc = New System.Windows.Forms.Label()
        Me.LBL_Pc_T = New System.Windows.Forms.Label()
        Me.LBL_Pc_Ut = New System.Windows.Forms.Label()
        Me.LBL_Pe = New System.Windows.Forms.Label()
        Me.LBL_Pe_T = New System.Windows.Forms.Label()
        Me.LBL_Pe_Ut = New System.Windows.Forms.Label()
        Me.LBL_Ld_T = New System.Windows.Forms.Label()
        Me.LBL_Ld_Ut = New System.Windows.Forms.Label()
        Me.LBL_Ca_Ut = New System.Windows.Forms.Label()
        Me.LBL_PD_Ut = New System.Windows.Forms.Label()
        Me.LBL_Df_T = New System.Windows.Forms.Label()
        Me.LBL_Df_Ut = New System.Windows.Forms.Label()
        Me.cmb_Et = New System.Windows.Forms.ComboBox()
        Me.cmb_Ct = New System.Windows.Forms.ComboBox()
        Me.LBL_Tc_Ut = New System.Windows.Forms.Label()
        Me.TXT_Tc_UPDOWN = New System.Windows.Forms.TextBox()
        Me.LBL_Te_Ut = New System.Windows.Forms.Label()
        Me.LBL_Sc_Ut = New System.Windows.Forms.Label()
        Me.CaOpt_0 = New System.Windows.Forms.RadioButton()
        Me.CaOpt_1 = New System.Windows.Forms.RadioButton()
        Me.TXT_Ca_UPDOWN = New System.Windows.Forms.TextBox()
        Me.TXT_Pd_UPDOWN = New System.Windows.Forms.TextBox()
        Me.SelectBTN = New System.Windows.Forms.Button()
        Me.FpSpread1 = New FarPoint.Win.Spread.FpSpread()
        Me.FpSpread1_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.FpSpread2 = New FarPoint.Win.Spread.FpSpread()
        Me.FpSpread2_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.FpSpread3 = New FarPoint.Win.Spread.FpSpread()
        Me.FpSpread3_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.LBL_FpSpread1 = New System.Windows.Forms.Label()
        Me.LBL_INFO = New System.Windows.Forms.Label()
        Me.ProductType = New System.Windows.Forms.TextBox()
        Me.cmb_Language = New System.Windows.Forms.ComboBox()
        Me.TXT_Tc = New System.Windows.Forms.NumericUpDown()
        Me.TXT_Te = New System.Windows.Forms.NumericUpDown()
        Me.TXT_Sc = New System.Windows.Forms.NumericUpDown()
        Me.TXT_Ca = New System.Windows.Forms.NumericUpDown()
        Me.TXT_Pd = New System.Windows.Forms.NumericUpDown()
        Me.Picture1 = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.mPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.mEnd = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mClear = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mUse = New System.Windows.Forms.ToolStripMenuItem()
        Me.mVersion = New System.Windows.Forms.ToolStripMenuItem()
        Me.mWeb = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SortDataList = New System.Windows.Forms.ListBox()
        Me.TXT_Te_UPDOWN = New System.Windows.Forms.TextBox()
        Me.TXT_Sc_UPDOWN = New System.Windows.Forms.TextBox()
        Me.TXT_Ld = New System.Windows.Forms.TextBox()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LBL_Corp = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Slider_Tc = New System.Windows.Forms.TrackBar()
        CType(Me.FpSpread1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FpSpread1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FpSpread2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FpSpread2_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FpSpread3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FpSpread3_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TXT_Tc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TXT_Te, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TXT_Sc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TXT_Ca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TXT_Pd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.Slider_Tc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LBL_Re
        '
        Me.LBL_Re.AutoSize = True
        Me.LBL_Re.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBL_Re.Location = New System.Drawing.Point(48, 80)
        Me.LBL_Re.Name = "LBL_Re"
        Me.LBL_Re.Size = New System.Drawing.Size(223, 24)
        Me.LBL_Re.TabIndex = 1
        Me.LBL_Re.Text = "LBL_Re                                             " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.LBL_Re.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL_Tc
        '
        Me.LBL_Tc.AutoSize = True
        Me.LBL_Tc.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBL_Tc.Location = New System.Drawing.Point(48, 112)
        Me.LBL_Tc.Name = "LBL_Tc"
        Me.LBL_Tc.Size = New System.Drawing.Size(222, 24)
        Me.LBL_Tc.TabIndex = 2
        Me.LBL_Tc.Text = "LBL_Tc                                             " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.LBL_Tc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LBL_Te
        '
        Me.LBL_Te.AutoSize = True
        Me.LBL_Te.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBL_Te.Location = New System.Drawing.Point(40, 184)
        Me.LBL_Te.Name = "LBL_Te"
        Me.LBL_Te.Size = New System.Drawing.Size(218, 24)
        Me.LBL_Te.TabIndex = 3
        Me.LBL_Te.Text = "LBL_Te                                            " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'LBL_Sc
        '
        Me.LBL_Sc.AutoSize = True
        Me.LBL_Sc.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBL_Sc.Location = New System.Drawing.Point(40, 248)
        Me.LBL_Sc.Name = "LBL_Sc"
        Me.LBL_Sc.Size = New System.Drawing.Size(218, 24)
        Me.LBL_Sc.TabIndex = 4
        Me.LBL_Sc.Text = "LBL_Sc                                            " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'LBL_Ld
        '
        Me.LBL_Ld.AutoSize = True
        Me.LBL_Ld.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBL_Ld.Location = New System.Drawing.Point(40, 272)
        Me.LBL_Ld.Name = "LBL_Ld"
        Me.LBL_Ld.Size = New System.Drawing.Size(217, 24)
        Me.LBL_Ld.TabIndex = 5
        Me.LBL_Ld.Text = "LBL_Ld                                            " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'LBL_Pd
        '
        Me.LBL_Pd.AutoSize = True
        Me.LBL_Pd.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBL_Pd.Location = New System.Drawing.Point(40, 335)
        Me.LBL_Pd.Name = "LBL_Pd"
        Me.LBL_Pd.Size = New System.Drawing.Size(218, 24)
        Me.LBL_Pd.TabIndex = 6
        Me.LBL_Pd.Text = "LBL_Pd                                            " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'LBL_Ca
        '
        Me.LBL_Ca.AutoSize = True
        Me.LBL_Ca.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBL_Ca.Location = New System.Drawing.Point(40, 303)
        Me.LBL_Ca.Name = "LBL_Ca"
        Me.LBL_Ca.Size = New System.Drawing.Size(219, 24)
        Me.LBL_Ca.TabIndex = 7
        Me.LBL_Ca.Text = "LBL_Ca                                            " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'LBL_Pm
        '
        Me.LBL_Pm.AutoEllipsis = True
        Me.LBL_Pm.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBL_Pm.Location = New System.Drawing.Point(40, 365)
        Me.LBL_Pm.Name = "LBL_Pm"
        Me.LBL_Pm.Size = New System.Drawing.Size(464, 38)
        Me.LBL_Pm.TabIndex = 8
        Me.LBL_Pm.Text = "LBL_Pm                                            " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'LBL_Df
        '
        Me.LBL_Df.AutoSize = True
        Me.LBL_Df.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBL_Df.Location = New System.Drawing.Point(40, 400)
        Me.LBL_Df.Name = "LBL_Df"
        Me.LBL_Df.Size = New System.Drawing.Size(217, 24)
        Me.LBL_Df.TabIndex = 9
        Me.LBL_Df.Text = "LBL_Df                                            " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'LBL_Et
        '
        Me.LBL_Et.AutoSize = True
        Me.LBL_Et.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBL_Et.Location = New System.Drawing.Point(40, 424)
        Me.LBL_Et.Name = "LBL_Et"
        Me.LBL_Et.Size = New System.Drawing.Size(216, 24)
        Me.LBL_Et.TabIndex = 10
        Me.LBL_Et.Text = "LBL_Et                                            " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'LBL_Ct
        '
        Me.LBL_Ct.AutoSize = True
        Me.LBL_Ct.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBL_Ct.Location = New System.Drawing.Point(40, 456)
        Me.LBL_Ct.Name = "LBL_Ct"
        Me.LBL_Ct.Size = New System.Drawing.Size(217, 24)
        Me.LBL_Ct.TabIndex = 11
        Me.LBL_Ct.Text = "LBL_Ct                                            " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Cmb_Re
        '
        Me.Cmb_Re.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_Re.FormattingEnabled = True
        Me.Cmb_Re.Location = New System.Drawing.Point(288, 76)
        Me.Cmb_Re.Name = "Cmb_Re"
        Me.Cmb_Re.Size = New System.Drawing.Size(121, 24)
        Me.Cmb_Re.TabIndex = 0
        Me.Cmb_Re.Text = "Cmb_Re"
        '
        'LBL_Pc
        '
        Me.LBL_Pc.AutoSize = True
        Me.LBL_Pc.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBL_Pc.Location = New System.Drawing.Point(280, 156)
        Me.LBL_Pc.Name = "LBL_Pc"
        Me.LBL_Pc.Size = New System.Drawing.Size(28, 16)
        Me.LBL_Pc.TabIndex = 14
        Me.LBL_Pc.Text = "Pc"
        '
        'LBL_Pc_T
        '
        Me.LBL_Pc_T.AutoSize = True
        Me.LBL_Pc_T.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBL_Pc_T.Location = New System.Drawing.Point(344, 156)
        Me.LBL_Pc_T.Name = "LBL_Pc_T"
        Me.LBL_Pc_T.Size = New System.Drawing.Size(30, 16)
        Me.LBL_Pc_T.TabIndex = 15
        Me.LBL_Pc_T.Text = "0.0"
        '
        'LBL_Pc_Ut
        '
        Me.LBL_Pc_Ut.AutoSize = True
        Me.LBL_Pc_Ut.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBL_Pc_Ut.Location = New System.Drawing.Point(416, 156)
        Me.LBL_Pc_Ut.Name = "LBL_Pc_Ut"
        Me.LBL_Pc_Ut.Size = New System.Drawing.Size(59, 16)
        Me.LBL_Pc_Ut.TabIndex = 16
        Me.LBL_Pc_Ut.Text = "MPa G"
        '
        'LBL_Pe
        '
        Me.LBL_Pe.AutoSize = True
        Me.LBL_Pe.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBL_Pe.Location = New System.Drawing.Point(288, 220)
        Me.LBL_Pe.Name = "LBL_Pe"
        Me.LBL_Pe.Size = New System.Drawing.Size(28, 16)
        Me.LBL_Pe.TabIndex = 18
        Me.LBL_Pe.Text = "Pe"
        '
        'LBL_Pe_T
        '
        Me.LBL_Pe_T.AutoSize = True
        Me.LBL_Pe_T.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBL_Pe_T.Location = New System.Drawing.Point(336, 220)
        Me.LBL_Pe_T.Name = "LBL_Pe_T"
        Me.LBL_Pe_T.Size = New System.Drawing.Size(39, 16)
        Me.LBL_Pe_T.TabIndex = 19
        Me.LBL_Pe_T.Text = "0.00"
        '
        'LBL_Pe_Ut
        '
        Me.LBL_Pe_Ut.AutoSize = True
        Me.LBL_Pe_Ut.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBL_Pe_Ut.Location = New System.Drawing.Point(416, 220)
        Me.LBL_Pe_Ut.Name = "LBL_Pe_Ut"
        Me.LBL_Pe_Ut.Size = New System.Drawing.Size(59, 16)
        Me.LBL_Pe_Ut.TabIndex = 20
        Me.LBL_Pe_Ut.Text = "MPa G"
        '
        'LBL_Ld_T
        '
        Me.LBL_Ld_T.AutoSize = True
        Me.LBL_Ld_T.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBL_Ld_T.Location = New System.Drawing.Point(352, 270)
        Me.LBL_Ld_T.Name = "LBL_Ld_T"
        Me.LBL_Ld_T.Size = New System.Drawing.Size(30, 16)
        Me.LBL_Ld_T.TabIndex = 22
        Me.LBL_Ld_T.Text = "0.0"
        '
        'LBL_Ld_Ut
        '
        Me.LBL_Ld_Ut.AutoSize = True
        Me.LBL_Ld_Ut.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBL_Ld_Ut.Location = New System.Drawing.Point(408, 270)
        Me.LBL_Ld_Ut.Name = "LBL_Ld_Ut"
        Me.LBL_Ld_Ut.Size = New System.Drawing.Size(25, 16)
        Me.LBL_Ld_Ut.TabIndex = 23
        Me.LBL_Ld_Ut.Text = "℃"
        '
        'LBL_Ca_Ut
        '
        Me.LBL_Ca_Ut.AutoSize = True
        Me.LBL_Ca_Ut.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBL_Ca_Ut.Location = New System.Drawing.Point(240, 304)
        Me.LBL_Ca_Ut.Name = "LBL_Ca_Ut"
        Me.LBL_Ca_Ut.Size = New System.Drawing.Size(29, 16)
        Me.LBL_Ca_Ut.TabIndex = 24
        Me.LBL_Ca_Ut.Text = "kW"
        '
        'LBL_PD_Ut
        '
        Me.LBL_PD_Ut.AutoSize = True
        Me.LBL_PD_Ut.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBL_PD_Ut.Location = New System.Drawing.Point(416, 331)
        Me.LBL_PD_Ut.Name = "LBL_PD_Ut"
        Me.LBL_PD_Ut.Size = New System.Drawing.Size(41, 16)
        Me.LBL_PD_Ut.TabIndex = 27
        Me.LBL_PD_Ut.Text = "MPa"
        '
        'LBL_Df_T
        '
        Me.LBL_Df_T.AutoSize = True
        Me.LBL_Df_T.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBL_Df_T.Location = New System.Drawing.Point(368, 400)
        Me.LBL_Df_T.Name = "LBL_Df_T"
        Me.LBL_Df_T.Size = New System.Drawing.Size(17, 16)
        Me.LBL_Df_T.TabIndex = 28
        Me.LBL_Df_T.Text = "0"
        '
        'LBL_Df_Ut
        '
        Me.LBL_Df_Ut.AutoSize = True
        Me.LBL_Df_Ut.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBL_Df_Ut.Location = New System.Drawing.Point(416, 400)
        Me.LBL_Df_Ut.Name = "LBL_Df_Ut"
        Me.LBL_Df_Ut.Size = New System.Drawing.Size(41, 16)
        Me.LBL_Df_Ut.TabIndex = 29
        Me.LBL_Df_Ut.Text = "MPa"
        '
        'cmb_Et
        '
        Me.cmb_Et.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb_Et.FormattingEnabled = True
        Me.cmb_Et.Location = New System.Drawing.Point(288, 420)
        Me.cmb_Et.Name = "cmb_Et"
        Me.cmb_Et.Size = New System.Drawing.Size(121, 24)
        Me.cmb_Et.TabIndex = 8
        '
        'cmb_Ct
        '
        Me.cmb_Ct.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb_Ct.FormattingEnabled = True
        Me.cmb_Ct.Location = New System.Drawing.Point(288, 452)
        Me.cmb_Ct.Name = "cmb_Ct"
        Me.cmb_Ct.Size = New System.Drawing.Size(121, 24)
        Me.cmb_Ct.TabIndex = 9
        '
        'LBL_Tc_Ut
        '
        Me.LBL_Tc_Ut.AutoSize = True
        Me.LBL_Tc_Ut.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBL_Tc_Ut.Location = New System.Drawing.Point(408, 108)
        Me.LBL_Tc_Ut.Name = "LBL_Tc_Ut"
        Me.LBL_Tc_Ut.Size = New System.Drawing.Size(17, 12)
        Me.LBL_Tc_Ut.TabIndex = 32
        Me.LBL_Tc_Ut.Text = "℃"
        '
        'TXT_Tc_UPDOWN
        '
        Me.TXT_Tc_UPDOWN.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT_Tc_UPDOWN.Location = New System.Drawing.Point(432, 108)
        Me.TXT_Tc_UPDOWN.Multiline = True
        Me.TXT_Tc_UPDOWN.Name = "TXT_Tc_UPDOWN"
        Me.TXT_Tc_UPDOWN.Size = New System.Drawing.Size(32, 24)
        Me.TXT_Tc_UPDOWN.TabIndex = 33
        Me.TXT_Tc_UPDOWN.TabStop = False
        Me.TXT_Tc_UPDOWN.Text = "380"
        Me.TXT_Tc_UPDOWN.Visible = False
        '
        'LBL_Te_Ut
        '
        Me.LBL_Te_Ut.AutoSize = True
        Me.LBL_Te_Ut.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBL_Te_Ut.Location = New System.Drawing.Point(408, 180)
        Me.LBL_Te_Ut.Name = "LBL_Te_Ut"
        Me.LBL_Te_Ut.Size = New System.Drawing.Size(25, 16)
        Me.LBL_Te_Ut.TabIndex = 34
        Me.LBL_Te_Ut.Text = "℃"
        '
        'LBL_Sc_Ut
        '
        Me.LBL_Sc_Ut.AutoSize = True
        Me.LBL_Sc_Ut.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBL_Sc_Ut.Location = New System.Drawing.Point(408, 244)
        Me.LBL_Sc_Ut.Name = "LBL_Sc_Ut"
        Me.LBL_Sc_Ut.Size = New System.Drawing.Size(19, 16)
        Me.LBL_Sc_Ut.TabIndex = 36
        Me.LBL_Sc_Ut.Text = "K"
        '
        'CaOpt_0
        '
        Me.CaOpt_0.AutoSize = True
        Me.CaOpt_0.Location = New System.Drawing.Point(8, 0)
        Me.CaOpt_0.Name = "CaOpt_0"
        Me.CaOpt_0.Size = New System.Drawing.Size(38, 16)
        Me.CaOpt_0.TabIndex = 5
        Me.CaOpt_0.TabStop = True
        Me.CaOpt_0.Text = "kW"
        Me.CaOpt_0.Checked = True
        Me.CaOpt_0.UseVisualStyleBackColor = True
        '
        'CaOpt_1
        '
        Me.CaOpt_1.AutoSize = True
        Me.CaOpt_1.Location = New System.Drawing.Point(8, 16)
        Me.CaOpt_1.Name = "CaOpt_1"
        Me.CaOpt_1.Size = New System.Drawing.Size(50, 16)
        Me.CaOpt_1.TabIndex = 6
        Me.CaOpt_1.Text = "USRt"
        Me.CaOpt_1.UseVisualStyleBackColor = True
        '
        'TXT_Ca_UPDOWN
        '
        Me.TXT_Ca_UPDOWN.Location = New System.Drawing.Point(448, 299)
        Me.TXT_Ca_UPDOWN.Name = "TXT_Ca_UPDOWN"
        Me.TXT_Ca_UPDOWN.Size = New System.Drawing.Size(52, 19)
        Me.TXT_Ca_UPDOWN.TabIndex = 42
        Me.TXT_Ca_UPDOWN.TabStop = False
        Me.TXT_Ca_UPDOWN.Visible = False
        '
        'TXT_Pd_UPDOWN
        '
        Me.TXT_Pd_UPDOWN.Location = New System.Drawing.Point(456, 331)
        Me.TXT_Pd_UPDOWN.Name = "TXT_Pd_UPDOWN"
        Me.TXT_Pd_UPDOWN.Size = New System.Drawing.Size(44, 19)
        Me.TXT_Pd_UPDOWN.TabIndex = 43
        Me.TXT_Pd_UPDOWN.TabStop = False
        Me.TXT_Pd_UPDOWN.Text = "0"
        Me.TXT_Pd_UPDOWN.Visible = False
        '
        'SelectBTN
        '
        Me.SelectBTN.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SelectBTN.Location = New System.Drawing.Point(312, 480)
        Me.SelectBTN.Name = "SelectBTN"
        Me.SelectBTN.Size = New System.Drawing.Size(105, 33)
        Me.SelectBTN.TabIndex = 10
        Me.SelectBTN.Text = "Select"
        Me.SelectBTN.UseVisualStyleBackColor = False
        '
        'FpSpread1
        '
        Me.FpSpread1.AccessibleDescription = "FpSpread1, Sheet1, Row 0, Column 0, "
        Me.FpSpread1.Location = New System.Drawing.Point(552, 320)
        Me.FpSpread1.Name = "FpSpread1"
        Me.FpSpread1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.FpSpread1_Sheet1})
        Me.FpSpread1.Size = New System.Drawing.Size(344, 104)
        Me.FpSpread1.TabIndex = 46
        Me.FpSpread1.TabStop = False
        Me.FpSpread1.Visible = False
        Me.FpSpread1.SetViewportLeftColumn(0, 0, 4)
        '
        'FpSpread1_Sheet1
        '
        Me.FpSpread1_Sheet1.Reset()
        Me.FpSpread1_Sheet1.SheetName = "Sheet1"
        Me.FpSpread1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.FpSpread1_Sheet1.ColumnCount = 10
        Me.FpSpread1_Sheet1.RowCount = 1
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "Refrigerant"
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "Temperature(Mpa)"
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "Liquid Pressure"
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "Vapor Pressure"
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "Liquid Density"
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "Vappr Density"
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "Liquid Enthalpy"
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "Vapper Enthalpy"
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "Liquid Entropy"
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "Vapor Entropy"
        Me.FpSpread1_Sheet1.Columns.Get(0).CellType = TextCellType1
        Me.FpSpread1_Sheet1.Columns.Get(0).Label = "Refrigerant"
        Me.FpSpread1_Sheet1.Columns.Get(0).Locked = True
        Me.FpSpread1_Sheet1.Columns.Get(0).Width = 78.0!
        NumberCellType3.DecimalPlaces = 2
        Me.FpSpread1_Sheet1.Columns.Get(1).CellType = NumberCellType3
        Me.FpSpread1_Sheet1.Columns.Get(1).Label = "Temperature(Mpa)"
        Me.FpSpread1_Sheet1.Columns.Get(1).Width = 108.0!
        NumberCellType4.DecimalPlaces = 6
        Me.FpSpread1_Sheet1.Columns.Get(2).CellType = NumberCellType4
        Me.FpSpread1_Sheet1.Columns.Get(2).Label = "Liquid Pressure"
        Me.FpSpread1_Sheet1.Columns.Get(2).Width = 91.0!
        NumberCellType5.DecimalPlaces = 2
        Me.FpSpread1_Sheet1.Columns.Get(3).CellType = NumberCellType5
        Me.FpSpread1_Sheet1.Columns.Get(3).Label = "Vapor Pressure"
        Me.FpSpread1_Sheet1.Columns.Get(3).Width = 104.0!
        NumberCellType6.DecimalPlaces = 2
        Me.FpSpread1_Sheet1.Columns.Get(4).CellType = NumberCellType6
        Me.FpSpread1_Sheet1.Columns.Get(4).Label = "Liquid Density"
        Me.FpSpread1_Sheet1.Columns.Get(4).Width = 83.0!
        NumberCellType7.DecimalPlaces = 4
        Me.FpSpread1_Sheet1.Columns.Get(5).CellType = NumberCellType7
        Me.FpSpread1_Sheet1.Columns.Get(5).Label = "Vappr Density"
        Me.FpSpread1_Sheet1.Columns.Get(5).Width = 81.0!
        NumberCellType8.DecimalPlaces = 2
        Me.FpSpread1_Sheet1.Columns.Get(6).CellType = NumberCellType8
        Me.FpSpread1_Sheet1.Columns.Get(6).Label = "Liquid Enthalpy"
        Me.FpSpread1_Sheet1.Columns.Get(6).Width = 86.0!
        NumberCellType9.DecimalPlaces = 2
        Me.FpSpread1_Sheet1.Columns.Get(7).CellType = NumberCellType9
        Me.FpSpread1_Sheet1.Columns.Get(7).Label = "Vapper Enthalpy"
        Me.FpSpread1_Sheet1.Columns.Get(7).Width = 99.0!
        NumberCellType10.DecimalPlaces = 5
        Me.FpSpread1_Sheet1.Columns.Get(8).CellType = NumberCellType10
        Me.FpSpread1_Sheet1.Columns.Get(8).Label = "Liquid Entropy"
        Me.FpSpread1_Sheet1.Columns.Get(8).Width = 95.0!
        NumberCellType11.DecimalPlaces = 4
        Me.FpSpread1_Sheet1.Columns.Get(9).CellType = NumberCellType11
        Me.FpSpread1_Sheet1.Columns.Get(9).Label = "Vapor Entropy"
        Me.FpSpread1_Sheet1.Columns.Get(9).Width = 89.0!
        Me.FpSpread1_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.FpSpread1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'FpSpread2
        '
        Me.FpSpread2.AccessibleDescription = "FpSpread2, Sheet1, Row 0, Column 0, "
        Me.FpSpread2.AllowEditorReservedLocations = False
        Me.FpSpread2.AllowUndo = False
        Me.FpSpread2.AllowUserToTouchZoom = False
        Me.FpSpread2.AutoClipboard = False
        Me.FpSpread2.CellNoteIndicatorVisible = False
        Me.FpSpread2.ClipboardOptions = FarPoint.Win.Spread.ClipboardOptions.NoHeaders
        Me.FpSpread2.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.FpSpread2.Location = New System.Drawing.Point(520, 56)
        Me.FpSpread2.MoveActiveOnFocus = False
        Me.FpSpread2.Name = "FpSpread2"
        Me.FpSpread2.RetainSelectionBlock = False
        Me.FpSpread2.ScrollBarMaxAlign = False
        Me.FpSpread2.ScrollBarShowMax = False
        Me.FpSpread2.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.None
        Me.FpSpread2.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.FpSpread2_Sheet1})
        Me.FpSpread2.Size = New System.Drawing.Size(391, 228)
        Me.FpSpread2.TabIndex = 47
        Me.FpSpread2.TabStop = False
        Me.FpSpread2.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        '
        'FpSpread2_Sheet1
        '
        Me.FpSpread2_Sheet1.Reset()
        Me.FpSpread2_Sheet1.SheetName = "Sheet1"
        Me.FpSpread2_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.FpSpread2_Sheet1.ColumnCount = 30
        Me.FpSpread2_Sheet1.RowCount = 11
        Me.FpSpread2_Sheet1.Cells.Get(0, 0).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.FpSpread2_Sheet1.Cells.Get(1, 0).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Cells.Get(1, 1).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Cells.Get(2, 0).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Cells.Get(2, 1).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Cells.Get(3, 0).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Cells.Get(3, 1).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Cells.Get(4, 0).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Cells.Get(4, 1).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Cells.Get(5, 0).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Cells.Get(5, 1).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Cells.Get(6, 0).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Cells.Get(6, 1).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Cells.Get(7, 0).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Cells.Get(7, 1).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Cells.Get(8, 0).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Cells.Get(8, 1).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Cells.Get(9, 0).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Cells.Get(9, 1).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Cells.Get(10, 0).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Cells.Get(10, 1).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FpSpread2_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "候補１"
        Me.FpSpread2_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "候補２"
        Me.FpSpread2_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "候補３"
        Me.FpSpread2_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.FpSpread2_Sheet1.Columns.Get(0).Label = "候補１"
        Me.FpSpread2_Sheet1.Columns.Get(0).Locked = True
        Me.FpSpread2_Sheet1.Columns.Get(0).Width = 115.0!
        Me.FpSpread2_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.FpSpread2_Sheet1.Columns.Get(1).Label = "候補２"
        Me.FpSpread2_Sheet1.Columns.Get(1).Locked = True
        Me.FpSpread2_Sheet1.Columns.Get(1).Width = 115.0!
        Me.FpSpread2_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.FpSpread2_Sheet1.Columns.Get(2).Label = "候補３"
        Me.FpSpread2_Sheet1.Columns.Get(2).Width = 100.0!
        Me.FpSpread2_Sheet1.Columns.Get(3).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Columns.Get(4).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Columns.Get(5).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Columns.Get(6).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Columns.Get(7).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Columns.Get(8).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Columns.Get(9).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Columns.Get(10).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Columns.Get(11).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Columns.Get(12).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Columns.Get(13).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Columns.Get(14).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Columns.Get(15).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Columns.Get(16).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Columns.Get(17).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Columns.Get(18).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Columns.Get(19).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Columns.Get(20).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Columns.Get(21).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Columns.Get(22).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Columns.Get(23).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Columns.Get(24).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Columns.Get(25).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Columns.Get(26).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Columns.Get(27).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Columns.Get(28).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.Columns.Get(29).Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.FpSpread2_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.[ReadOnly]
        Me.FpSpread2_Sheet1.RowHeader.Cells.Get(0, 0).Value = "型式"
        Me.FpSpread2_Sheet1.RowHeader.Cells.Get(1, 0).Value = "能力(kW)"
        Me.FpSpread2_Sheet1.RowHeader.Cells.Get(2, 0).Value = "能力比率"
        Me.FpSpread2_Sheet1.RowHeader.Cells.Get(3, 0).Value = "冷媒"
        Me.FpSpread2_Sheet1.RowHeader.Cells.Get(4, 0).Value = "均圧方式"
        Me.FpSpread2_Sheet1.RowHeader.Cells.Get(5, 0).Value = "接続方式"
        Me.FpSpread2_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.FpSpread2_Sheet1.RowHeader.Columns.Get(0).Width = 157.0!
        Me.FpSpread2_Sheet1.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.FpSpread2_Sheet1.Rows.Get(0).Label = "型式"
        Me.FpSpread2_Sheet1.Rows.Get(2).Height = 22.0!
        Me.FpSpread2_Sheet1.Rows.Get(2).Label = "能力比率"
        Me.FpSpread2_Sheet1.Rows.Get(3).Height = 22.0!
        Me.FpSpread2_Sheet1.Rows.Get(3).Label = "冷媒"
        Me.FpSpread2_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'FpSpread3
        '
        Me.FpSpread3.AccessibleDescription = ""
        Me.FpSpread3.Location = New System.Drawing.Point(552, 432)
        Me.FpSpread3.Name = "FpSpread3"
        Me.FpSpread3.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.FpSpread3_Sheet1})
        Me.FpSpread3.Size = New System.Drawing.Size(344, 96)
        Me.FpSpread3.TabIndex = 48
        Me.FpSpread3.TabStop = False
        Me.FpSpread3.Visible = False
        '
        'FpSpread3_Sheet1
        '
        Me.FpSpread3_Sheet1.Reset()
        Me.FpSpread3_Sheet1.SheetName = "Sheet1"
        Me.FpSpread3_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.FpSpread3_Sheet1.RowCount = 1
        Me.FpSpread3_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.FpSpread3_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'LBL_FpSpread1
        '
        Me.LBL_FpSpread1.AutoSize = True
        Me.LBL_FpSpread1.BackColor = System.Drawing.Color.Transparent
        Me.LBL_FpSpread1.Location = New System.Drawing.Point(624, 35)
        Me.LBL_FpSpread1.Name = "LBL_FpSpread1"
        Me.LBL_FpSpread1.Size = New System.Drawing.Size(38, 12)
        Me.LBL_FpSpread1.TabIndex = 49
        Me.LBL_FpSpread1.Text = "Label1"
        '
        'LBL_INFO
        '
        Me.LBL_INFO.AutoSize = True
        Me.LBL_INFO.Location = New System.Drawing.Point(688, 328)
        Me.LBL_INFO.Name = "LBL_INFO"
        Me.LBL_INFO.Size = New System.Drawing.Size(0, 12)
        Me.LBL_INFO.TabIndex = 50
        Me.LBL_INFO.Visible = False
        '
        'ProductType
        '
        Me.ProductType.Location = New System.Drawing.Point(576, 56)
        Me.ProductType.Name = "ProductType"
        Me.ProductType.Size = New System.Drawing.Size(80, 19)
        Me.ProductType.TabIndex = 51
        Me.ProductType.TabStop = False
        Me.ProductType.Visible = False
        '
        'cmb_Language
        '
        Me.cmb_Language.FormattingEnabled = True
        Me.cmb_Language.Location = New System.Drawing.Point(784, 32)
        Me.cmb_Language.Name = "cmb_Language"
        Me.cmb_Language.Size = New System.Drawing.Size(121, 20)
        Me.cmb_Language.TabIndex = 52
        Me.cmb_Language.TabStop = False
        Me.cmb_Language.Visible = False
        '
        'TXT_Tc
        '
        Me.TXT_Tc.DecimalPlaces = 1
        Me.TXT_Tc.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT_Tc.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.TXT_Tc.Location = New System.Drawing.Point(288, 108)
        Me.TXT_Tc.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.TXT_Tc.Minimum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.TXT_Tc.Name = "TXT_Tc"
        Me.TXT_Tc.Size = New System.Drawing.Size(120, 23)
        Me.TXT_Tc.TabIndex = 1
        Me.TXT_Tc.Value = New Decimal(New Integer() {380, 0, 0, 65536})
        '
        'TXT_Te
        '
        Me.TXT_Te.DecimalPlaces = 1
        Me.TXT_Te.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT_Te.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.TXT_Te.Location = New System.Drawing.Point(288, 180)
        Me.TXT_Te.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.TXT_Te.Minimum = New Decimal(New Integer() {60, 0, 0, -2147483648})
        Me.TXT_Te.Name = "TXT_Te"
        Me.TXT_Te.Size = New System.Drawing.Size(120, 23)
        Me.TXT_Te.TabIndex = 2
        '
        'TXT_Sc
        '
        Me.TXT_Sc.DecimalPlaces = 1
        Me.TXT_Sc.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT_Sc.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.TXT_Sc.Location = New System.Drawing.Point(288, 244)
        Me.TXT_Sc.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.TXT_Sc.Name = "TXT_Sc"
        Me.TXT_Sc.Size = New System.Drawing.Size(120, 23)
        Me.TXT_Sc.TabIndex = 3
        Me.TXT_Sc.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'TXT_Ca
        '
        Me.TXT_Ca.DecimalPlaces = 1
        Me.TXT_Ca.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT_Ca.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.TXT_Ca.Location = New System.Drawing.Point(288, 299)
        Me.TXT_Ca.Name = "TXT_Ca"
        Me.TXT_Ca.Size = New System.Drawing.Size(120, 23)
        Me.TXT_Ca.TabIndex = 4
        '
        'TXT_Pd
        '
        Me.TXT_Pd.DecimalPlaces = 2
        Me.TXT_Pd.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT_Pd.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.TXT_Pd.Location = New System.Drawing.Point(288, 331)
        Me.TXT_Pd.Maximum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.TXT_Pd.Name = "TXT_Pd"
        Me.TXT_Pd.Size = New System.Drawing.Size(120, 23)
        Me.TXT_Pd.TabIndex = 7
        '
        'Picture1
        '
        Me.Picture1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Picture1.Location = New System.Drawing.Point(520, 312)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(390, 233)
        Me.Picture1.TabIndex = 60
        Me.Picture1.TabStop = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuEdit, Me.mnuHelp})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(925, 24)
        Me.MenuStrip1.TabIndex = 61
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mOpen, Me.mSave, Me.mPrint, Me.mEnd})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(67, 20)
        Me.mnuFile.Text = "ファイル(&F)"
        '
        'mOpen
        '
        Me.mOpen.Name = "mOpen"
        Me.mOpen.Size = New System.Drawing.Size(119, 22)
        Me.mOpen.Text = "開く(&O)"
        '
        'mSave
        '
        Me.mSave.Name = "mSave"
        Me.mSave.Size = New System.Drawing.Size(119, 22)
        Me.mSave.Text = "保存(&S)"
        '
        'mPrint
        '
        Me.mPrint.Name = "mPrint"
        Me.mPrint.Size = New System.Drawing.Size(119, 22)
        Me.mPrint.Text = "印刷(&P)"
        '
        'mEnd
        '
        Me.mEnd.Name = "mEnd"
        Me.mEnd.Size = New System.Drawing.Size(119, 22)
        Me.mEnd.Text = "閉じる(&C)"
        '
        'mnuEdit
        '
        Me.mnuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mCopy, Me.mClear})
        Me.mnuEdit.Name = "mnuEdit"
        Me.mnuEdit.Size = New System.Drawing.Size(57, 20)
        Me.mnuEdit.Text = "編集(&E)"
        '
        'mCopy
        '
        Me.mCopy.Name = "mCopy"
        Me.mCopy.Size = New System.Drawing.Size(126, 22)
        Me.mCopy.Text = "コピー(&C)"
        '
        'mClear
        '
        Me.mClear.Name = "mClear"
        Me.mClear.Size = New System.Drawing.Size(126, 22)
        Me.mClear.Text = "初期化(&A)"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mUse, Me.mVersion, Me.mWeb})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(65, 20)
        Me.mnuHelp.Text = "ヘルプ(&H)"
        '
        'mUse
        '
        Me.mUse.Name = "mUse"
        Me.mUse.Size = New System.Drawing.Size(182, 22)
        Me.mUse.Text = "使い方"
        '
        'mVersion
        '
        Me.mVersion.Name = "mVersion"
        Me.mVersion.Size = New System.Drawing.Size(182, 22)
        Me.mVersion.Text = "バージョン情報(&A)"
        '
        'mWeb
        '
        Me.mWeb.Name = "mWeb"
        Me.mWeb.Size = New System.Drawing.Size(182, 22)
        Me.mWeb.Text = "VELTAZA HomePage"
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(16, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(496, 489)
        Me.Label1.TabIndex = 62
        '
        'SortDataList
        '
        Me.SortDataList.FormattingEnabled = True
        Me.SortDataList.ItemHeight = 12
        Me.SortDataList.Location = New System.Drawing.Point(592, 392)
        Me.SortDataList.Name = "SortDataList"
        Me.SortDataList.Size = New System.Drawing.Size(288, 40)
        Me.SortDataList.TabIndex = 63
        '
        'TXT_Te_UPDOWN
        '
        Me.TXT_Te_UPDOWN.Location = New System.Drawing.Point(432, 180)
        Me.TXT_Te_UPDOWN.Name = "TXT_Te_UPDOWN"
        Me.TXT_Te_UPDOWN.Size = New System.Drawing.Size(32, 19)
        Me.TXT_Te_UPDOWN.TabIndex = 35
        Me.TXT_Te_UPDOWN.TabStop = False
        Me.TXT_Te_UPDOWN.Text = "0"
        Me.TXT_Te_UPDOWN.Visible = False
        '
        'TXT_Sc_UPDOWN
        '
        Me.TXT_Sc_UPDOWN.Location = New System.Drawing.Point(432, 244)
        Me.TXT_Sc_UPDOWN.Name = "TXT_Sc_UPDOWN"
        Me.TXT_Sc_UPDOWN.Size = New System.Drawing.Size(40, 19)
        Me.TXT_Sc_UPDOWN.TabIndex = 64
        Me.TXT_Sc_UPDOWN.TabStop = False
        Me.TXT_Sc_UPDOWN.Visible = False
        '
        'TXT_Ld
        '
        Me.TXT_Ld.Location = New System.Drawing.Point(432, 272)
        Me.TXT_Ld.Name = "TXT_Ld"
        Me.TXT_Ld.Size = New System.Drawing.Size(40, 19)
        Me.TXT_Ld.TabIndex = 65
        Me.TXT_Ld.TabStop = False
        Me.TXT_Ld.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.CorpLogo
        Me.PictureBox1.Location = New System.Drawing.Point(288, 552)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(136, 24)
        Me.PictureBox1.TabIndex = 66
        Me.PictureBox1.TabStop = False
        '
        'LBL_Corp
        '
        Me.LBL_Corp.AutoSize = True
        Me.LBL_Corp.BackColor = System.Drawing.Color.Transparent
        Me.LBL_Corp.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBL_Corp.ForeColor = System.Drawing.Color.Red
        Me.LBL_Corp.Location = New System.Drawing.Point(432, 556)
        Me.LBL_Corp.Name = "LBL_Corp"
        Me.LBL_Corp.Size = New System.Drawing.Size(215, 16)
        Me.LBL_Corp.TabIndex = 67
        Me.LBL_Corp.Text = "Creative Technology Trust"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Controls.Add(Me.CaOpt_0)
        Me.Panel1.Controls.Add(Me.CaOpt_1)
        Me.Panel1.Location = New System.Drawing.Point(416, 295)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(72, 36)
        Me.Panel1.TabIndex = 68
        '
        'Slider_Tc
        '
        Me.Slider_Tc.Location = New System.Drawing.Point(288, 129)
        Me.Slider_Tc.Maximum = 50
        Me.Slider_Tc.Minimum = 20
        Me.Slider_Tc.Name = "Slider_Tc"
        Me.Slider_Tc.Size = New System.Drawing.Size(104, 45)
        Me.Slider_Tc.TabIndex = 69
        Me.Slider_Tc.TabStop = False
        Me.Slider_Tc.Value = 38
        Me.Slider_Tc.Visible = False
        '
        'SelectForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.GrayStrip31
        Me.ClientSize = New System.Drawing.Size(925, 592)
        Me.Controls.Add(Me.LBL_Pc_T)
        Me.Controls.Add(Me.LBL_Pc)
        Me.Controls.Add(Me.Slider_Tc)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.LBL_Corp)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.TXT_Ld)
        Me.Controls.Add(Me.TXT_Sc_UPDOWN)
        Me.Controls.Add(Me.TXT_Pd)
        Me.Controls.Add(Me.TXT_Ca)
        Me.Controls.Add(Me.TXT_Sc)
        Me.Controls.Add(Me.TXT_Te)
        Me.Controls.Add(Me.TXT_Tc)
        Me.Controls.Add(Me.cmb_Language)
        Me.Controls.Add(Me.ProductType)
        Me.Controls.Add(Me.LBL_INFO)
        Me.Controls.Add(Me.LBL_FpSpread1)
        Me.Controls.Add(Me.FpSpread3)
        Me.Controls.Add(Me.FpSpread2)
        Me.Controls.Add(Me.FpSpread1)
        Me.Controls.Add(Me.SelectBTN)
        Me.Controls.Add(Me.TXT_Pd_UPDOWN)
        Me.Controls.Add(Me.LBL_Sc_Ut)
        Me.Controls.Add(Me.TXT_Te_UPDOWN)
        Me.Controls.Add(Me.LBL_Te_Ut)
        Me.Controls.Add(Me.TXT_Tc_UPDOWN)
        Me.Controls.Add(Me.LBL_Tc_Ut)
        Me.Controls.Add(Me.cmb_Ct)
        Me.Controls.Add(Me.cmb_Et)
        Me.Controls.Add(Me.LBL_Df_Ut)
        Me.Controls.Add(Me.LBL_Df_T)
        Me.Controls.Add(Me.LBL_PD_Ut)
        Me.Controls.Add(Me.LBL_Ca_Ut)
        Me.Controls.Add(Me.LBL_Ld_Ut)
        Me.Controls.Add(Me.LBL_Ld_T)
        Me.Controls.Add(Me.LBL_Pe_Ut)
        Me.Controls.Add(Me.LBL_Pe_T)
        Me.Controls.Add(Me.LBL_Pe)
        Me.Controls.Add(Me.LBL_Pc_Ut)
        Me.Controls.Add(Me.Cmb_Re)
        Me.Controls.Add(Me.LBL_Ct)
        Me.Controls.Add(Me.LBL_Et)
        Me.Controls.Add(Me.LBL_Df)
        Me.Controls.Add(Me.LBL_Pm)
        Me.Controls.Add(Me.LBL_Ca)
        Me.Controls.Add(Me.LBL_Pd)
        Me.Controls.Add(Me.LBL_Ld)
        Me.Controls.Add(Me.LBL_Sc)
        Me.Controls.Add(Me.LBL_Te)
        Me.Controls.Add(Me.LBL_Tc)
        Me.Controls.Add(Me.LBL_Re)
        Me.Controls.Add(Me.TXT_Ca_UPDOWN)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.SortDataList)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "SelectForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SelectForm"
        CType(Me.FpSpread1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FpSpread1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FpSpread2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FpSpread2_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FpSpread3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FpSpread3_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TXT_Tc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TXT_Te, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TXT_Sc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TXT_Ca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TXT_Pd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.Slider_Tc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
