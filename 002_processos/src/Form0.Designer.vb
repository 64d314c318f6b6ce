Partial Public Class Form0
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form0))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabSheet1 = New System.Windows.Forms.TabPage()
        Me.DataGrid3 = New System.Windows.Forms.DataGrid()
        Me.Button70 = New System.Windows.Forms.Button()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.rbVibAna = New System.Windows.Forms.RadioButton()
        Me.rbStabAna = New System.Windows.Forms.RadioButton()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.cbMat = New System.Windows.Forms.CheckBox()
        Me.cbOrders = New System.Windows.Forms.CheckBox()
        Me.cbNumbers = New System.Windows.Forms.CheckBox()
        Me.cbAxis = New System.Windows.Forms.CheckBox()
        Me.cbInodes = New System.Windows.Forms.CheckBox()
        Me.cbNodes = New System.Windows.Forms.CheckBox()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.DataGrid2 = New System.Windows.Forms.DataGrid()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DataGrid1 = New System.Windows.Forms.DataGrid()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TabSheet4 = New System.Windows.Forms.TabPage()
        Me.lbString1 = New System.Windows.Forms.Label()
        Me.lbString2 = New System.Windows.Forms.Label()
        Me.lbOth = New System.Windows.Forms.Label()
        Me.lbP3 = New System.Windows.Forms.Label()
        Me.lbP2 = New System.Windows.Forms.Label()
        Me.Button69 = New System.Windows.Forms.Button()
        Me.Button68 = New System.Windows.Forms.Button()
        Me.lbP1 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.lbGTitulo = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.LBLenSel = New System.Windows.Forms.Label()
        Me.LBMode = New System.Windows.Forms.Label()
        Me.Button52 = New System.Windows.Forms.Button()
        Me.Button51 = New System.Windows.Forms.Button()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Button49 = New System.Windows.Forms.Button()
        Me.Button50 = New System.Windows.Forms.Button()
        Me.Button43 = New System.Windows.Forms.Button()
        Me.Button48 = New System.Windows.Forms.Button()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.tbScale = New System.Windows.Forms.TextBox()
        Me.LBXL = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Button53 = New System.Windows.Forms.Button()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Button54 = New System.Windows.Forms.Button()
        Me.Button55 = New System.Windows.Forms.Button()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.Button58 = New System.Windows.Forms.Button()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.rb2DWarp = New System.Windows.Forms.RadioButton()
        Me.rb2DInPlan = New System.Windows.Forms.RadioButton()
        Me.Button57 = New System.Windows.Forms.Button()
        Me.Button56 = New System.Windows.Forms.Button()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.CBChangeLimits = New System.Windows.Forms.CheckBox()
        Me.GBLimits = New System.Windows.Forms.GroupBox()
        Me.tbPBMax = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.tbLmax = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.tbPBMin = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.tbLmin = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Button62 = New System.Windows.Forms.Button()
        Me.cbMarks = New System.Windows.Forms.CheckBox()
        Me.CBMPlots = New System.Windows.Forms.CheckBox()
        Me.rbRecScale = New System.Windows.Forms.RadioButton()
        Me.rbLogLog = New System.Windows.Forms.RadioButton()
        Me.rbLog = New System.Windows.Forms.RadioButton()
        Me.Button59 = New System.Windows.Forms.Button()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.TabSheet2 = New System.Windows.Forms.TabPage()
        Me.Button71 = New System.Windows.Forms.Button()
        Me.Button65 = New System.Windows.Forms.Button()
        Me.Button64 = New System.Windows.Forms.Button()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Button63 = New System.Windows.Forms.Button()
        Me.tbModVals = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.LBb2 = New System.Windows.Forms.Label()
        Me.LBxsc = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LBysc = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.LBycg = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.LBJ = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.LBI2 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.LBb1 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.LBxcg = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.LBG = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.LBI1 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.LBA = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TabSheet3 = New System.Windows.Forms.TabPage()
        Me.Button72 = New System.Windows.Forms.Button()
        Me.Button67 = New System.Windows.Forms.Button()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Button60 = New System.Windows.Forms.Button()
        Me.rdXZ = New System.Windows.Forms.RadioButton()
        Me.rdXY = New System.Windows.Forms.RadioButton()
        Me.Button44 = New System.Windows.Forms.Button()
        Me.Button42 = New System.Windows.Forms.Button()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.tbLength = New System.Windows.Forms.TextBox()
        Me.Button41 = New System.Windows.Forms.Button()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.tbNsm = New System.Windows.Forms.TextBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.cbAnalytical = New System.Windows.Forms.CheckBox()
        Me.Button47 = New System.Windows.Forms.Button()
        Me.Button45 = New System.Windows.Forms.Button()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.tbNumInt = New System.Windows.Forms.TextBox()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.tbHWays = New System.Windows.Forms.TextBox()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.tbB = New System.Windows.Forms.TextBox()
        Me.tbMz = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.tbMy = New System.Windows.Forms.TextBox()
        Me.tbN = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Button61 = New System.Windows.Forms.Button()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.rbStodola = New System.Windows.Forms.RadioButton()
        Me.rbCholesky = New System.Windows.Forms.RadioButton()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.cbNumerical = New System.Windows.Forms.CheckBox()
        Me.Button46 = New System.Windows.Forms.Button()
        Me.Button40 = New System.Windows.Forms.Button()
        Me.Button37 = New System.Windows.Forms.Button()
        Me.Button38 = New System.Windows.Forms.Button()
        Me.Button39 = New System.Windows.Forms.Button()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Button35 = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.rbLPMCC = New System.Windows.Forms.RadioButton()
        Me.rbLPMCS = New System.Windows.Forms.RadioButton()
        Me.rbLPMCF = New System.Windows.Forms.RadioButton()
        Me.rbLPMSS = New System.Windows.Forms.RadioButton()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.rbMD4CC = New System.Windows.Forms.RadioButton()
        Me.rbMD4CS = New System.Windows.Forms.RadioButton()
        Me.rbMD4CF = New System.Windows.Forms.RadioButton()
        Me.rbMD4SS = New System.Windows.Forms.RadioButton()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rbMD3CC = New System.Windows.Forms.RadioButton()
        Me.rbMD3CS = New System.Windows.Forms.RadioButton()
        Me.rbMD3CF = New System.Windows.Forms.RadioButton()
        Me.rbMD3SS = New System.Windows.Forms.RadioButton()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rbMD2CC = New System.Windows.Forms.RadioButton()
        Me.rbMD2CS = New System.Windows.Forms.RadioButton()
        Me.rbMD2CF = New System.Windows.Forms.RadioButton()
        Me.rbMD2SS = New System.Windows.Forms.RadioButton()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.tbNumericN = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.tbAbout = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabSheet1.SuspendLayout()
        CType(Me.DataGrid3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabSheet4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GBLimits.SuspendLayout()
        Me.TabSheet2.SuspendLayout()
        Me.TabSheet3.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabSheet1)
        Me.TabControl1.Controls.Add(Me.TabSheet2)
        Me.TabControl1.Controls.Add(Me.TabSheet3)
        Me.TabControl1.Controls.Add(Me.TabSheet4)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(960, 644)
        Me.TabControl1.TabIndex = 0
        '
        'TabSheet1
        '
        Me.TabSheet1.Controls.Add(Me.DataGrid3)
        Me.TabSheet1.Controls.Add(Me.Button70)
        Me.TabSheet1.Controls.Add(Me.GroupBox12)
        Me.TabSheet1.Controls.Add(Me.Button16)
        Me.TabSheet1.Controls.Add(Me.cbMat)
        Me.TabSheet1.Controls.Add(Me.cbOrders)
        Me.TabSheet1.Controls.Add(Me.cbNumbers)
        Me.TabSheet1.Controls.Add(Me.cbAxis)
        Me.TabSheet1.Controls.Add(Me.cbInodes)
        Me.TabSheet1.Controls.Add(Me.cbNodes)
        Me.TabSheet1.Controls.Add(Me.Button11)
        Me.TabSheet1.Controls.Add(Me.PictureBox1)
        Me.TabSheet1.Controls.Add(Me.Button1)
        Me.TabSheet1.Controls.Add(Me.GroupBox1)
        Me.TabSheet1.Controls.Add(Me.DataGrid2)
        Me.TabSheet1.Controls.Add(Me.Button6)
        Me.TabSheet1.Controls.Add(Me.Button8)
        Me.TabSheet1.Controls.Add(Me.Label2)
        Me.TabSheet1.Controls.Add(Me.DataGrid1)
        Me.TabSheet1.Controls.Add(Me.Button5)
        Me.TabSheet1.Controls.Add(Me.Button7)
        Me.TabSheet1.Controls.Add(Me.Label1)
        Me.TabSheet1.Controls.Add(Me.Button12)
        Me.TabSheet1.Controls.Add(Me.Button10)
        Me.TabSheet1.Controls.Add(Me.Button9)
        Me.TabSheet1.Controls.Add(Me.Label3)
        Me.TabSheet1.Location = New System.Drawing.Point(4, 22)
        Me.TabSheet1.Name = "TabSheet1"
        Me.TabSheet1.Size = New System.Drawing.Size(952, 618)
        Me.TabSheet1.TabIndex = 0
        Me.TabSheet1.Text = "Cross-Section Analysis"
        '
        'DataGrid3
        '
        Me.DataGrid3.AccessibleName = "DataGrid"
        Me.DataGrid3.AccessibleRole = System.Windows.Forms.AccessibleRole.Table
        Me.DataGrid3.CaptionVisible = False
        Me.DataGrid3.DataMember = ""
        Me.DataGrid3.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid3.Location = New System.Drawing.Point(96, 40)
        Me.DataGrid3.Name = "DataGrid3"
        Me.DataGrid3.Size = New System.Drawing.Size(384, 112)
        Me.DataGrid3.TabIndex = 58
        '
        'Button70
        '
        Me.Button70.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
        Me.Button70.Location = New System.Drawing.Point(624, 472)
        Me.Button70.Name = "Button70"
        Me.Button70.Size = New System.Drawing.Size(20, 20)
        Me.Button70.TabIndex = 57
        Me.Button70.Text = "?"
        '
        'GroupBox12
        '
        Me.GroupBox12.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.GroupBox12.Controls.Add(Me.rbVibAna)
        Me.GroupBox12.Controls.Add(Me.rbStabAna)
        Me.GroupBox12.Location = New System.Drawing.Point(576, 512)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(184, 80)
        Me.GroupBox12.TabIndex = 56
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Analysis Type"
        '
        'rbVibAna
        '
        Me.rbVibAna.Location = New System.Drawing.Point(16, 48)
        Me.rbVibAna.Name = "rbVibAna"
        Me.rbVibAna.Size = New System.Drawing.Size(144, 24)
        Me.rbVibAna.TabIndex = 1
        Me.rbVibAna.Text = "Vibration Analysis"
        '
        'rbStabAna
        '
        Me.rbStabAna.CausesValidation = False
        Me.rbStabAna.Checked = True
        Me.rbStabAna.Cursor = System.Windows.Forms.Cursors.PanNorth
        Me.rbStabAna.Location = New System.Drawing.Point(16, 16)
        Me.rbStabAna.Name = "rbStabAna"
        Me.rbStabAna.Size = New System.Drawing.Size(144, 24)
        Me.rbStabAna.TabIndex = 0
        Me.rbStabAna.TabStop = True
        Me.rbStabAna.Text = "Stability Analysis"
        '
        'Button16
        '
        Me.Button16.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
        Me.Button16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.Location = New System.Drawing.Point(816, 544)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(112, 56)
        Me.Button16.TabIndex = 55
        Me.Button16.Text = "NEXT >"
        '
        'cbMat
        '
        Me.cbMat.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.cbMat.Location = New System.Drawing.Point(800, 472)
        Me.cbMat.Name = "cbMat"
        Me.cbMat.Size = New System.Drawing.Size(152, 24)
        Me.cbMat.TabIndex = 54
        Me.cbMat.Text = "Material"
        '
        'cbOrders
        '
        Me.cbOrders.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.cbOrders.Location = New System.Drawing.Point(800, 448)
        Me.cbOrders.Name = "cbOrders"
        Me.cbOrders.Size = New System.Drawing.Size(152, 24)
        Me.cbOrders.TabIndex = 53
        Me.cbOrders.Text = "Wall Orders"
        '
        'cbNumbers
        '
        Me.cbNumbers.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.cbNumbers.Location = New System.Drawing.Point(800, 428)
        Me.cbNumbers.Name = "cbNumbers"
        Me.cbNumbers.Size = New System.Drawing.Size(152, 24)
        Me.cbNumbers.TabIndex = 52
        Me.cbNumbers.Text = "Wall Numbers"
        '
        'cbAxis
        '
        Me.cbAxis.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.cbAxis.Location = New System.Drawing.Point(664, 472)
        Me.cbAxis.Name = "cbAxis"
        Me.cbAxis.Size = New System.Drawing.Size(152, 24)
        Me.cbAxis.TabIndex = 51
        Me.cbAxis.Text = "Coordinate System x-y"
        '
        'cbInodes
        '
        Me.cbInodes.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.cbInodes.Location = New System.Drawing.Point(664, 448)
        Me.cbInodes.Name = "cbInodes"
        Me.cbInodes.Size = New System.Drawing.Size(160, 24)
        Me.cbInodes.TabIndex = 50
        Me.cbInodes.Text = "Intermediate Nodes"
        '
        'cbNodes
        '
        Me.cbNodes.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.cbNodes.Checked = True
        Me.cbNodes.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbNodes.Location = New System.Drawing.Point(664, 428)
        Me.cbNodes.Name = "cbNodes"
        Me.cbNodes.TabIndex = 49
        Me.cbNodes.Text = "Natural Nodes"
        '
        'Button11
        '
        Me.Button11.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.Button11.Location = New System.Drawing.Point(576, 432)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(75, 24)
        Me.Button11.TabIndex = 46
        Me.Button11.Tag = "Copy 2D model to clipboard"
        Me.Button11.Text = "Copy"
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Location = New System.Drawing.Point(488, 40)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(424, 388)
        Me.PictureBox1.TabIndex = 45
        Me.PictureBox1.TabStop = False
        '
        'Button1
        '
        Me.Button1.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.Button1.Location = New System.Drawing.Point(488, 432)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 24)
        Me.Button1.TabIndex = 44
        Me.Button1.Tag = "Generate a 2D model of the seccion"
        Me.Button1.Text = "Plot section"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Button15)
        Me.GroupBox1.Controls.Add(Me.Button14)
        Me.GroupBox1.Controls.Add(Me.Button13)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 488)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(544, 104)
        Me.GroupBox1.TabIndex = 43
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Templates"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(453, 80)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(66, 16)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "Rectangular "
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(380, 80)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 16)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Angle"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(298, 80)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 16)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "I/T"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(220, 80)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(16, 16)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Z  "
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(126, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 16)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Rack"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(40, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 16)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "C/U"
        '
        'Button15
        '
        Me.Button15.Image = CType(resources.GetObject("Button15.Image"), System.Drawing.Image)
        Me.Button15.Location = New System.Drawing.Point(454, 16)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(64, 56)
        Me.Button15.TabIndex = 5
        '
        'Button14
        '
        Me.Button14.Image = CType(resources.GetObject("Button14.Image"), System.Drawing.Image)
        Me.Button14.Location = New System.Drawing.Point(368, 16)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(64, 56)
        Me.Button14.TabIndex = 4
        '
        'Button13
        '
        Me.Button13.Image = CType(resources.GetObject("Button13.Image"), System.Drawing.Image)
        Me.Button13.Location = New System.Drawing.Point(282, 16)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(64, 56)
        Me.Button13.TabIndex = 3
        '
        'Button4
        '
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(196, 16)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(64, 56)
        Me.Button4.TabIndex = 2
        '
        'Button3
        '
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(110, 16)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(64, 56)
        Me.Button3.TabIndex = 1
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(24, 16)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(64, 56)
        Me.Button2.TabIndex = 0
        '
        'DataGrid2
        '
        Me.DataGrid2.AccessibleName = "DataGrid"
        Me.DataGrid2.AccessibleRole = System.Windows.Forms.AccessibleRole.Table
        Me.DataGrid2.CaptionVisible = False
        Me.DataGrid2.DataMember = ""
        Me.DataGrid2.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid2.Location = New System.Drawing.Point(96, 328)
        Me.DataGrid2.Name = "DataGrid2"
        Me.DataGrid2.Size = New System.Drawing.Size(338, 112)
        Me.DataGrid2.TabIndex = 42
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(16, 336)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(72, 24)
        Me.Button6.TabIndex = 41
        Me.Button6.Text = "Clear Table"
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(104, 304)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(20, 20)
        Me.Button8.TabIndex = 40
        Me.Button8.Text = "?"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 304)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 16)
        Me.Label2.TabIndex = 39
        Me.Label2.Text = "Section Walls"
        '
        'DataGrid1
        '
        Me.DataGrid1.AccessibleName = "DataGrid"
        Me.DataGrid1.AccessibleRole = System.Windows.Forms.AccessibleRole.Table
        Me.DataGrid1.CaptionVisible = False
        Me.DataGrid1.DataMember = ""
        Me.DataGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid1.Location = New System.Drawing.Point(96, 184)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.Size = New System.Drawing.Size(234, 112)
        Me.DataGrid1.TabIndex = 38
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(16, 184)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(72, 24)
        Me.Button5.TabIndex = 37
        Me.Button5.Text = "Clear Table"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(104, 160)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(20, 20)
        Me.Button7.TabIndex = 36
        Me.Button7.Text = "?"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 160)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 16)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "Natural Nodes"
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(16, 72)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(72, 24)
        Me.Button12.TabIndex = 33
        Me.Button12.Text = "Clear Table"
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(16, 40)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(72, 24)
        Me.Button10.TabIndex = 30
        Me.Button10.Text = "Isotropic "
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(104, 16)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(20, 20)
        Me.Button9.TabIndex = 29
        Me.Button9.Text = "?"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 16)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "Material Model"
        '
        'TabSheet4
        '
        Me.TabSheet4.Controls.Add(Me.lbString1)
        Me.TabSheet4.Controls.Add(Me.lbString2)
        Me.TabSheet4.Controls.Add(Me.lbOth)
        Me.TabSheet4.Controls.Add(Me.lbP3)
        Me.TabSheet4.Controls.Add(Me.lbP2)
        Me.TabSheet4.Controls.Add(Me.Button69)
        Me.TabSheet4.Controls.Add(Me.Button68)
        Me.TabSheet4.Controls.Add(Me.lbP1)
        Me.TabSheet4.Controls.Add(Me.PictureBox5)
        Me.TabSheet4.Controls.Add(Me.lbGTitulo)
        Me.TabSheet4.Controls.Add(Me.GroupBox6)
        Me.TabSheet4.Controls.Add(Me.PictureBox4)
        Me.TabSheet4.Controls.Add(Me.GroupBox7)
        Me.TabSheet4.Controls.Add(Me.GroupBox10)
        Me.TabSheet4.Location = New System.Drawing.Point(4, 22)
        Me.TabSheet4.Name = "TabSheet4"
        Me.TabSheet4.Size = New System.Drawing.Size(952, 618)
        Me.TabSheet4.TabIndex = 3
        Me.TabSheet4.Text = "Results"
        '
        'lbString1
        '
        Me.lbString1.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.lbString1.Location = New System.Drawing.Point(448, 264)
        Me.lbString1.Name = "lbString1"
        Me.lbString1.Size = New System.Drawing.Size(376, 16)
        Me.lbString1.TabIndex = 153
        Me.lbString1.Text = "Pb - L"
        '
        'lbString2
        '
        Me.lbString2.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.lbString2.Location = New System.Drawing.Point(448, 285)
        Me.lbString2.Name = "lbString2"
        Me.lbString2.Size = New System.Drawing.Size(376, 16)
        Me.lbString2.TabIndex = 152
        Me.lbString2.Text = "Pb - L"
        '
        'lbOth
        '
        Me.lbOth.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.lbOth.Location = New System.Drawing.Point(712, 328)
        Me.lbOth.Name = "lbOth"
        Me.lbOth.Size = New System.Drawing.Size(88, 16)
        Me.lbOth.TabIndex = 151
        Me.lbOth.Text = "Pb - L"
        '
        'lbP3
        '
        Me.lbP3.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.lbP3.Location = New System.Drawing.Point(624, 328)
        Me.lbP3.Name = "lbP3"
        Me.lbP3.Size = New System.Drawing.Size(88, 16)
        Me.lbP3.TabIndex = 150
        Me.lbP3.Text = "Pb - L"
        '
        'lbP2
        '
        Me.lbP2.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.lbP2.Location = New System.Drawing.Point(536, 328)
        Me.lbP2.Name = "lbP2"
        Me.lbP2.Size = New System.Drawing.Size(88, 16)
        Me.lbP2.TabIndex = 149
        Me.lbP2.Text = "Pb - L"
        '
        'Button69
        '
        Me.Button69.Location = New System.Drawing.Point(392, 8)
        Me.Button69.Name = "Button69"
        Me.Button69.Size = New System.Drawing.Size(48, 24)
        Me.Button69.TabIndex = 148
        Me.Button69.Tag = "Copy 2D model to clipboard"
        Me.Button69.Text = "Copy"
        '
        'Button68
        '
        Me.Button68.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.Button68.Location = New System.Drawing.Point(392, 344)
        Me.Button68.Name = "Button68"
        Me.Button68.Size = New System.Drawing.Size(51, 24)
        Me.Button68.TabIndex = 147
        Me.Button68.Tag = "Copy 2D model to clipboard"
        Me.Button68.Text = "Copy"
        '
        'lbP1
        '
        Me.lbP1.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.lbP1.Location = New System.Drawing.Point(448, 327)
        Me.lbP1.Name = "lbP1"
        Me.lbP1.Size = New System.Drawing.Size(88, 16)
        Me.lbP1.TabIndex = 145
        Me.lbP1.Text = "Pb - L"
        '
        'PictureBox5
        '
        Me.PictureBox5.Anchor = ((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)
        Me.PictureBox5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox5.Location = New System.Drawing.Point(448, 344)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(472, 256)
        Me.PictureBox5.TabIndex = 144
        Me.PictureBox5.TabStop = False
        '
        'lbGTitulo
        '
        Me.lbGTitulo.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.lbGTitulo.Location = New System.Drawing.Point(448, 306)
        Me.lbGTitulo.Name = "lbGTitulo"
        Me.lbGTitulo.Size = New System.Drawing.Size(360, 16)
        Me.lbGTitulo.TabIndex = 142
        Me.lbGTitulo.Text = "Modal participations (%) of the most important GBT modes:"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.LBLenSel)
        Me.GroupBox6.Controls.Add(Me.LBMode)
        Me.GroupBox6.Controls.Add(Me.Button52)
        Me.GroupBox6.Controls.Add(Me.Button51)
        Me.GroupBox6.Controls.Add(Me.Label45)
        Me.GroupBox6.Controls.Add(Me.Label29)
        Me.GroupBox6.Controls.Add(Me.Button49)
        Me.GroupBox6.Controls.Add(Me.Button50)
        Me.GroupBox6.Controls.Add(Me.Button43)
        Me.GroupBox6.Controls.Add(Me.Button48)
        Me.GroupBox6.Location = New System.Drawing.Point(32, 16)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(344, 128)
        Me.GroupBox6.TabIndex = 114
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Case Selection"
        '
        'LBLenSel
        '
        Me.LBLenSel.Location = New System.Drawing.Point(168, 32)
        Me.LBLenSel.Name = "LBLenSel"
        Me.LBLenSel.Size = New System.Drawing.Size(40, 16)
        Me.LBLenSel.TabIndex = 128
        Me.LBLenSel.Text = "0"
        Me.LBLenSel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LBMode
        '
        Me.LBMode.Location = New System.Drawing.Point(168, 80)
        Me.LBMode.Name = "LBMode"
        Me.LBMode.Size = New System.Drawing.Size(40, 16)
        Me.LBMode.TabIndex = 127
        Me.LBMode.Text = "1"
        Me.LBMode.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Button52
        '
        Me.Button52.Location = New System.Drawing.Point(288, 80)
        Me.Button52.Name = "Button52"
        Me.Button52.Size = New System.Drawing.Size(20, 20)
        Me.Button52.TabIndex = 126
        Me.Button52.Text = "?"
        '
        'Button51
        '
        Me.Button51.Location = New System.Drawing.Point(280, 32)
        Me.Button51.Name = "Button51"
        Me.Button51.Size = New System.Drawing.Size(20, 20)
        Me.Button51.TabIndex = 125
        Me.Button51.Text = "?"
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(24, 80)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(40, 16)
        Me.Label45.TabIndex = 124
        Me.Label45.Text = "Mode:"
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(24, 32)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(40, 16)
        Me.Label29.TabIndex = 123
        Me.Label29.Text = "Length:"
        '
        'Button49
        '
        Me.Button49.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.Button49.Location = New System.Drawing.Point(112, 72)
        Me.Button49.Name = "Button49"
        Me.Button49.Size = New System.Drawing.Size(32, 32)
        Me.Button49.TabIndex = 122
        Me.Button49.Tag = "Generate a 2D model of the seccion"
        Me.Button49.Text = "<"
        '
        'Button50
        '
        Me.Button50.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.Button50.Location = New System.Drawing.Point(232, 72)
        Me.Button50.Name = "Button50"
        Me.Button50.Size = New System.Drawing.Size(32, 32)
        Me.Button50.TabIndex = 121
        Me.Button50.Tag = "Generate a 2D model of the seccion"
        Me.Button50.Text = ">"
        '
        'Button43
        '
        Me.Button43.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.Button43.Location = New System.Drawing.Point(112, 24)
        Me.Button43.Name = "Button43"
        Me.Button43.Size = New System.Drawing.Size(32, 32)
        Me.Button43.TabIndex = 120
        Me.Button43.Tag = "Generate a 2D model of the seccion"
        Me.Button43.Text = "<"
        '
        'Button48
        '
        Me.Button48.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.Button48.Location = New System.Drawing.Point(232, 24)
        Me.Button48.Name = "Button48"
        Me.Button48.Size = New System.Drawing.Size(32, 32)
        Me.Button48.TabIndex = 119
        Me.Button48.Tag = "Generate a 2D model of the seccion"
        Me.Button48.Text = ">"
        '
        'PictureBox4
        '
        Me.PictureBox4.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox4.Location = New System.Drawing.Point(448, 8)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(472, 256)
        Me.PictureBox4.TabIndex = 112
        Me.PictureBox4.TabStop = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label54)
        Me.GroupBox7.Controls.Add(Me.tbScale)
        Me.GroupBox7.Controls.Add(Me.LBXL)
        Me.GroupBox7.Controls.Add(Me.Label52)
        Me.GroupBox7.Controls.Add(Me.Button53)
        Me.GroupBox7.Controls.Add(Me.Label46)
        Me.GroupBox7.Controls.Add(Me.Button54)
        Me.GroupBox7.Controls.Add(Me.Button55)
        Me.GroupBox7.Controls.Add(Me.GroupBox9)
        Me.GroupBox7.Controls.Add(Me.Button58)
        Me.GroupBox7.Controls.Add(Me.GroupBox8)
        Me.GroupBox7.Controls.Add(Me.Button57)
        Me.GroupBox7.Controls.Add(Me.Button56)
        Me.GroupBox7.Location = New System.Drawing.Point(32, 152)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(344, 208)
        Me.GroupBox7.TabIndex = 127
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Deformed Configuration"
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(144, 64)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(37, 16)
        Me.Label54.TabIndex = 144
        Me.Label54.Text = "Scale:"
        '
        'tbScale
        '
        Me.tbScale.Location = New System.Drawing.Point(195, 64)
        Me.tbScale.Name = "tbScale"
        Me.tbScale.Size = New System.Drawing.Size(45, 20)
        Me.tbScale.TabIndex = 143
        Me.tbScale.Text = "1.0"
        Me.tbScale.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LBXL
        '
        Me.LBXL.Location = New System.Drawing.Point(160, 32)
        Me.LBXL.Name = "LBXL"
        Me.LBXL.Size = New System.Drawing.Size(48, 16)
        Me.LBXL.TabIndex = 142
        Me.LBXL.Text = "x/L="
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(120, 32)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(40, 16)
        Me.Label52.TabIndex = 141
        Me.Label52.Text = "x/L ="
        '
        'Button53
        '
        Me.Button53.Location = New System.Drawing.Point(282, 32)
        Me.Button53.Name = "Button53"
        Me.Button53.Size = New System.Drawing.Size(20, 20)
        Me.Button53.TabIndex = 140
        Me.Button53.Text = "?"
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(16, 24)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(48, 32)
        Me.Label46.TabIndex = 139
        Me.Label46.Text = "Cross Section"
        '
        'Button54
        '
        Me.Button54.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.Button54.Location = New System.Drawing.Point(80, 24)
        Me.Button54.Name = "Button54"
        Me.Button54.Size = New System.Drawing.Size(32, 32)
        Me.Button54.TabIndex = 138
        Me.Button54.Tag = "Generate a 2D model of the seccion"
        Me.Button54.Text = "<"
        '
        'Button55
        '
        Me.Button55.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.Button55.Location = New System.Drawing.Point(208, 24)
        Me.Button55.Name = "Button55"
        Me.Button55.Size = New System.Drawing.Size(32, 32)
        Me.Button55.TabIndex = 137
        Me.Button55.Tag = "Generate a 2D model of the seccion"
        Me.Button55.Text = ">"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.RadioButton4)
        Me.GroupBox9.Controls.Add(Me.RadioButton5)
        Me.GroupBox9.Location = New System.Drawing.Point(176, 128)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(111, 64)
        Me.GroupBox9.TabIndex = 136
        Me.GroupBox9.TabStop = False
        '
        'RadioButton4
        '
        Me.RadioButton4.Location = New System.Drawing.Point(17, 32)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(79, 24)
        Me.RadioButton4.TabIndex = 99
        Me.RadioButton4.Text = "Net"
        '
        'RadioButton5
        '
        Me.RadioButton5.Checked = True
        Me.RadioButton5.Location = New System.Drawing.Point(17, 12)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(71, 24)
        Me.RadioButton5.TabIndex = 96
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "Surface"
        '
        'Button58
        '
        Me.Button58.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button58.Location = New System.Drawing.Point(192, 104)
        Me.Button58.Name = "Button58"
        Me.Button58.TabIndex = 135
        Me.Button58.Text = "3D Plot"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.rb2DWarp)
        Me.GroupBox8.Controls.Add(Me.rb2DInPlan)
        Me.GroupBox8.Location = New System.Drawing.Point(40, 128)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(111, 64)
        Me.GroupBox8.TabIndex = 134
        Me.GroupBox8.TabStop = False
        '
        'rb2DWarp
        '
        Me.rb2DWarp.Location = New System.Drawing.Point(17, 32)
        Me.rb2DWarp.Name = "rb2DWarp"
        Me.rb2DWarp.Size = New System.Drawing.Size(79, 24)
        Me.rb2DWarp.TabIndex = 99
        Me.rb2DWarp.Text = "Warping"
        '
        'rb2DInPlan
        '
        Me.rb2DInPlan.Checked = True
        Me.rb2DInPlan.Location = New System.Drawing.Point(17, 12)
        Me.rb2DInPlan.Name = "rb2DInPlan"
        Me.rb2DInPlan.Size = New System.Drawing.Size(71, 24)
        Me.rb2DInPlan.TabIndex = 96
        Me.rb2DInPlan.TabStop = True
        Me.rb2DInPlan.Text = "In-plane"
        '
        'Button57
        '
        Me.Button57.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button57.Location = New System.Drawing.Point(56, 104)
        Me.Button57.Name = "Button57"
        Me.Button57.TabIndex = 132
        Me.Button57.Text = "2D Plot"
        '
        'Button56
        '
        Me.Button56.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button56.Location = New System.Drawing.Point(16, 64)
        Me.Button56.Name = "Button56"
        Me.Button56.TabIndex = 131
        Me.Button56.Text = "GBT Modes"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.CBChangeLimits)
        Me.GroupBox10.Controls.Add(Me.GBLimits)
        Me.GroupBox10.Controls.Add(Me.Button62)
        Me.GroupBox10.Controls.Add(Me.cbMarks)
        Me.GroupBox10.Controls.Add(Me.CBMPlots)
        Me.GroupBox10.Controls.Add(Me.rbRecScale)
        Me.GroupBox10.Controls.Add(Me.rbLogLog)
        Me.GroupBox10.Controls.Add(Me.rbLog)
        Me.GroupBox10.Controls.Add(Me.Button59)
        Me.GroupBox10.Controls.Add(Me.Label47)
        Me.GroupBox10.Location = New System.Drawing.Point(32, 368)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(352, 208)
        Me.GroupBox10.TabIndex = 141
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Plot options"
        '
        'CBChangeLimits
        '
        Me.CBChangeLimits.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.CBChangeLimits.Location = New System.Drawing.Point(16, 48)
        Me.CBChangeLimits.Name = "CBChangeLimits"
        Me.CBChangeLimits.Size = New System.Drawing.Size(152, 24)
        Me.CBChangeLimits.TabIndex = 163
        Me.CBChangeLimits.Text = "Change Limits"
        '
        'GBLimits
        '
        Me.GBLimits.Controls.Add(Me.tbPBMax)
        Me.GBLimits.Controls.Add(Me.Label50)
        Me.GBLimits.Controls.Add(Me.tbLmax)
        Me.GBLimits.Controls.Add(Me.Label51)
        Me.GBLimits.Controls.Add(Me.tbPBMin)
        Me.GBLimits.Controls.Add(Me.Label48)
        Me.GBLimits.Controls.Add(Me.tbLmin)
        Me.GBLimits.Controls.Add(Me.Label49)
        Me.GBLimits.Enabled = False
        Me.GBLimits.Location = New System.Drawing.Point(16, 72)
        Me.GBLimits.Name = "GBLimits"
        Me.GBLimits.Size = New System.Drawing.Size(320, 72)
        Me.GBLimits.TabIndex = 162
        Me.GBLimits.TabStop = False
        Me.GBLimits.Text = "Limits:"
        '
        'tbPBMax
        '
        Me.tbPBMax.Location = New System.Drawing.Point(232, 40)
        Me.tbPBMax.Name = "tbPBMax"
        Me.tbPBMax.Size = New System.Drawing.Size(64, 20)
        Me.tbPBMax.TabIndex = 166
        Me.tbPBMax.Text = "0.0"
        Me.tbPBMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(166, 40)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(56, 16)
        Me.Label50.TabIndex = 165
        Me.Label50.Text = "Pb.max = "
        '
        'tbLmax
        '
        Me.tbLmax.Location = New System.Drawing.Point(232, 16)
        Me.tbLmax.Name = "tbLmax"
        Me.tbLmax.Size = New System.Drawing.Size(64, 20)
        Me.tbLmax.TabIndex = 164
        Me.tbLmax.Text = "0.0"
        Me.tbLmax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(166, 16)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(56, 16)
        Me.Label51.TabIndex = 163
        Me.Label51.Text = "Lmax ="
        '
        'tbPBMin
        '
        Me.tbPBMin.Location = New System.Drawing.Point(78, 40)
        Me.tbPBMin.Name = "tbPBMin"
        Me.tbPBMin.Size = New System.Drawing.Size(64, 20)
        Me.tbPBMin.TabIndex = 162
        Me.tbPBMin.Text = "0.0"
        Me.tbPBMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(22, 40)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(56, 16)
        Me.Label48.TabIndex = 161
        Me.Label48.Text = "Pb.min = "
        '
        'tbLmin
        '
        Me.tbLmin.Location = New System.Drawing.Point(78, 16)
        Me.tbLmin.Name = "tbLmin"
        Me.tbLmin.Size = New System.Drawing.Size(64, 20)
        Me.tbLmin.TabIndex = 160
        Me.tbLmin.Text = "0.0"
        Me.tbLmin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(22, 16)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(56, 16)
        Me.Label49.TabIndex = 159
        Me.Label49.Text = "Lmin = "
        '
        'Button62
        '
        Me.Button62.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button62.Location = New System.Drawing.Point(240, 168)
        Me.Button62.Name = "Button62"
        Me.Button62.TabIndex = 161
        Me.Button62.Text = "Update"
        '
        'cbMarks
        '
        Me.cbMarks.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.cbMarks.Location = New System.Drawing.Point(24, 176)
        Me.cbMarks.Name = "cbMarks"
        Me.cbMarks.Size = New System.Drawing.Size(152, 24)
        Me.cbMarks.TabIndex = 160
        Me.cbMarks.Text = "Show markers"
        '
        'CBMPlots
        '
        Me.CBMPlots.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.CBMPlots.Checked = True
        Me.CBMPlots.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBMPlots.Location = New System.Drawing.Point(24, 152)
        Me.CBMPlots.Name = "CBMPlots"
        Me.CBMPlots.Size = New System.Drawing.Size(160, 24)
        Me.CBMPlots.TabIndex = 159
        Me.CBMPlots.Text = "Multiple plots "
        '
        'rbRecScale
        '
        Me.rbRecScale.Location = New System.Drawing.Point(208, 16)
        Me.rbRecScale.Name = "rbRecScale"
        Me.rbRecScale.Size = New System.Drawing.Size(87, 24)
        Me.rbRecScale.TabIndex = 143
        Me.rbRecScale.Text = "Rectangular"
        '
        'rbLogLog
        '
        Me.rbLogLog.Location = New System.Drawing.Point(120, 16)
        Me.rbLogLog.Name = "rbLogLog"
        Me.rbLogLog.Size = New System.Drawing.Size(71, 24)
        Me.rbLogLog.TabIndex = 142
        Me.rbLogLog.Text = "Log-log"
        '
        'rbLog
        '
        Me.rbLog.Checked = True
        Me.rbLog.Location = New System.Drawing.Point(64, 16)
        Me.rbLog.Name = "rbLog"
        Me.rbLog.Size = New System.Drawing.Size(71, 24)
        Me.rbLog.TabIndex = 141
        Me.rbLog.TabStop = True
        Me.rbLog.Text = "Log"
        '
        'Button59
        '
        Me.Button59.Location = New System.Drawing.Point(296, 16)
        Me.Button59.Name = "Button59"
        Me.Button59.Size = New System.Drawing.Size(20, 20)
        Me.Button59.TabIndex = 140
        Me.Button59.Text = "?"
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(16, 24)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(48, 16)
        Me.Label47.TabIndex = 139
        Me.Label47.Text = "Scale:"
        '
        'TabSheet2
        '
        Me.TabSheet2.Controls.Add(Me.Button71)
        Me.TabSheet2.Controls.Add(Me.Button65)
        Me.TabSheet2.Controls.Add(Me.Button64)
        Me.TabSheet2.Controls.Add(Me.Label57)
        Me.TabSheet2.Controls.Add(Me.Button63)
        Me.TabSheet2.Controls.Add(Me.tbModVals)
        Me.TabSheet2.Controls.Add(Me.Label56)
        Me.TabSheet2.Controls.Add(Me.Button31)
        Me.TabSheet2.Controls.Add(Me.ComboBox1)
        Me.TabSheet2.Controls.Add(Me.RadioButton2)
        Me.TabSheet2.Controls.Add(Me.RadioButton1)
        Me.TabSheet2.Controls.Add(Me.Button17)
        Me.TabSheet2.Controls.Add(Me.Button18)
        Me.TabSheet2.Controls.Add(Me.Button19)
        Me.TabSheet2.Controls.Add(Me.Button20)
        Me.TabSheet2.Controls.Add(Me.PictureBox2)
        Me.TabSheet2.Controls.Add(Me.Button21)
        Me.TabSheet2.Controls.Add(Me.Button22)
        Me.TabSheet2.Controls.Add(Me.Button23)
        Me.TabSheet2.Controls.Add(Me.Button24)
        Me.TabSheet2.Controls.Add(Me.Button25)
        Me.TabSheet2.Controls.Add(Me.Button26)
        Me.TabSheet2.Controls.Add(Me.Button27)
        Me.TabSheet2.Controls.Add(Me.Button28)
        Me.TabSheet2.Controls.Add(Me.Label10)
        Me.TabSheet2.Controls.Add(Me.LBb2)
        Me.TabSheet2.Controls.Add(Me.LBxsc)
        Me.TabSheet2.Controls.Add(Me.Label11)
        Me.TabSheet2.Controls.Add(Me.LBysc)
        Me.TabSheet2.Controls.Add(Me.Label12)
        Me.TabSheet2.Controls.Add(Me.LBycg)
        Me.TabSheet2.Controls.Add(Me.Label13)
        Me.TabSheet2.Controls.Add(Me.LBJ)
        Me.TabSheet2.Controls.Add(Me.Label15)
        Me.TabSheet2.Controls.Add(Me.LBI2)
        Me.TabSheet2.Controls.Add(Me.Label17)
        Me.TabSheet2.Controls.Add(Me.LBb1)
        Me.TabSheet2.Controls.Add(Me.Label14)
        Me.TabSheet2.Controls.Add(Me.Label16)
        Me.TabSheet2.Controls.Add(Me.LBxcg)
        Me.TabSheet2.Controls.Add(Me.Label18)
        Me.TabSheet2.Controls.Add(Me.LBG)
        Me.TabSheet2.Controls.Add(Me.Label19)
        Me.TabSheet2.Controls.Add(Me.LBI1)
        Me.TabSheet2.Controls.Add(Me.Label20)
        Me.TabSheet2.Controls.Add(Me.LBA)
        Me.TabSheet2.Controls.Add(Me.Label21)
        Me.TabSheet2.Controls.Add(Me.Button29)
        Me.TabSheet2.Controls.Add(Me.Button30)
        Me.TabSheet2.Controls.Add(Me.Label22)
        Me.TabSheet2.Location = New System.Drawing.Point(4, 22)
        Me.TabSheet2.Name = "TabSheet2"
        Me.TabSheet2.Size = New System.Drawing.Size(952, 618)
        Me.TabSheet2.TabIndex = 1
        Me.TabSheet2.Text = "GBT Mode Selection"
        '
        'Button71
        '
        Me.Button71.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
        Me.Button71.Location = New System.Drawing.Point(840, 432)
        Me.Button71.Name = "Button71"
        Me.Button71.Size = New System.Drawing.Size(20, 20)
        Me.Button71.TabIndex = 125
        Me.Button71.Text = "?"
        '
        'Button65
        '
        Me.Button65.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
        Me.Button65.Location = New System.Drawing.Point(872, 384)
        Me.Button65.Name = "Button65"
        Me.Button65.Size = New System.Drawing.Size(56, 24)
        Me.Button65.TabIndex = 124
        Me.Button65.Tag = "Generate a 2D model of the seccion"
        Me.Button65.Text = "Copy"
        '
        'Button64
        '
        Me.Button64.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.Button64.Location = New System.Drawing.Point(752, 480)
        Me.Button64.Name = "Button64"
        Me.Button64.Size = New System.Drawing.Size(64, 24)
        Me.Button64.TabIndex = 123
        Me.Button64.Tag = "Generate a 2D model of the seccion"
        Me.Button64.Text = "Pick All"
        '
        'Label57
        '
        Me.Label57.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.Label57.CausesValidation = False
        Me.Label57.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label57.Location = New System.Drawing.Point(688, 384)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(88, 16)
        Me.Label57.TabIndex = 122
        Me.Label57.Text = "Mode Selection"
        '
        'Button63
        '
        Me.Button63.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.Button63.Location = New System.Drawing.Point(656, 480)
        Me.Button63.Name = "Button63"
        Me.Button63.Size = New System.Drawing.Size(88, 24)
        Me.Button63.TabIndex = 121
        Me.Button63.Tag = "Generate a 2D model of the seccion"
        Me.Button63.Text = "Pick Mode"
        '
        'tbModVals
        '
        Me.tbModVals.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.tbModVals.Location = New System.Drawing.Point(656, 408)
        Me.tbModVals.Multiline = True
        Me.tbModVals.Name = "tbModVals"
        Me.tbModVals.Size = New System.Drawing.Size(160, 64)
        Me.tbModVals.TabIndex = 120
        Me.tbModVals.Text = ""
        '
        'Label56
        '
        Me.Label56.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.Label56.CausesValidation = False
        Me.Label56.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label56.Location = New System.Drawing.Point(504, 384)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(64, 16)
        Me.Label56.TabIndex = 119
        Me.Label56.Text = "GBT Mode"
        '
        'Button31
        '
        Me.Button31.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
        Me.Button31.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button31.Location = New System.Drawing.Point(816, 544)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(112, 56)
        Me.Button31.TabIndex = 118
        Me.Button31.Text = "NEXT >"
        '
        'ComboBox1
        '
        Me.ComboBox1.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.ComboBox1.Location = New System.Drawing.Point(512, 408)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(48, 21)
        Me.ComboBox1.TabIndex = 117
        Me.ComboBox1.Text = "1"
        '
        'RadioButton2
        '
        Me.RadioButton2.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.RadioButton2.Location = New System.Drawing.Point(480, 488)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(160, 24)
        Me.RadioButton2.TabIndex = 116
        Me.RadioButton2.Text = "Warping displacements"
        '
        'RadioButton1
        '
        Me.RadioButton1.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(480, 456)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(160, 24)
        Me.RadioButton1.TabIndex = 115
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "In-plane displacements"
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(160, 384)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(48, 24)
        Me.Button17.TabIndex = 114
        Me.Button17.Tag = "Generate a 2D model of the seccion"
        Me.Button17.Text = "Xs2"
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(104, 384)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(48, 24)
        Me.Button18.TabIndex = 113
        Me.Button18.Tag = "Generate a 2D model of the seccion"
        Me.Button18.Text = "Xs1"
        '
        'Button19
        '
        Me.Button19.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.Button19.Location = New System.Drawing.Point(472, 408)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(32, 24)
        Me.Button19.TabIndex = 112
        Me.Button19.Tag = "Generate a 2D model of the seccion"
        Me.Button19.Text = "<"
        '
        'Button20
        '
        Me.Button20.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.Button20.Location = New System.Drawing.Point(568, 408)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(32, 24)
        Me.Button20.TabIndex = 111
        Me.Button20.Tag = "Generate a 2D model of the seccion"
        Me.Button20.Text = ">"
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox2.Location = New System.Drawing.Point(472, 24)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(464, 356)
        Me.PictureBox2.TabIndex = 110
        Me.PictureBox2.TabStop = False
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(48, 384)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(48, 24)
        Me.Button21.TabIndex = 109
        Me.Button21.Tag = "Generate a 2D model of the seccion"
        Me.Button21.Text = "X4"
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(160, 352)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(48, 24)
        Me.Button22.TabIndex = 108
        Me.Button22.Tag = "Generate a 2D model of the seccion"
        Me.Button22.Text = "X3"
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(104, 352)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(48, 24)
        Me.Button23.TabIndex = 107
        Me.Button23.Tag = "Generate a 2D model of the seccion"
        Me.Button23.Text = "X2"
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(48, 352)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(48, 24)
        Me.Button24.TabIndex = 106
        Me.Button24.Tag = "Generate a 2D model of the seccion"
        Me.Button24.Text = "X1"
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(160, 320)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(48, 24)
        Me.Button25.TabIndex = 105
        Me.Button25.Tag = "Generate a 2D model of the seccion"
        Me.Button25.Text = "D"
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(104, 320)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(48, 24)
        Me.Button26.TabIndex = 104
        Me.Button26.Tag = "Generate a 2D model of the seccion"
        Me.Button26.Text = "B"
        '
        'Button27
        '
        Me.Button27.Location = New System.Drawing.Point(48, 320)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(48, 24)
        Me.Button27.TabIndex = 103
        Me.Button27.Tag = "Generate a 2D model of the seccion"
        Me.Button27.Text = "C"
        '
        'Button28
        '
        Me.Button28.Location = New System.Drawing.Point(120, 288)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(20, 20)
        Me.Button28.TabIndex = 102
        Me.Button28.Text = "?"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(40, 296)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 16)
        Me.Label10.TabIndex = 101
        Me.Label10.Text = "GBT Matrices "
        '
        'LBb2
        '
        Me.LBb2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBb2.Location = New System.Drawing.Point(320, 248)
        Me.LBb2.Name = "LBb2"
        Me.LBb2.Size = New System.Drawing.Size(120, 16)
        Me.LBb2.TabIndex = 100
        Me.LBb2.Text = "A = "
        '
        'LBxsc
        '
        Me.LBxsc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBxsc.Location = New System.Drawing.Point(96, 224)
        Me.LBxsc.Name = "LBxsc"
        Me.LBxsc.Size = New System.Drawing.Size(96, 16)
        Me.LBxsc.TabIndex = 99
        Me.LBxsc.Text = "A = "
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(248, 248)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 16)
        Me.Label11.TabIndex = 98
        Me.Label11.Text = "b2 = "
        '
        'LBysc
        '
        Me.LBysc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBysc.Location = New System.Drawing.Point(320, 224)
        Me.LBysc.Name = "LBysc"
        Me.LBysc.Size = New System.Drawing.Size(120, 16)
        Me.LBysc.TabIndex = 97
        Me.LBysc.Text = "A = "
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(248, 224)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 16)
        Me.Label12.TabIndex = 96
        Me.Label12.Text = "y.sc = "
        '
        'LBycg
        '
        Me.LBycg.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBycg.Location = New System.Drawing.Point(320, 200)
        Me.LBycg.Name = "LBycg"
        Me.LBycg.Size = New System.Drawing.Size(120, 16)
        Me.LBycg.TabIndex = 95
        Me.LBycg.Text = "A = "
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(248, 200)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 16)
        Me.Label13.TabIndex = 94
        Me.Label13.Text = "y.cg = "
        '
        'LBJ
        '
        Me.LBJ.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBJ.Location = New System.Drawing.Point(320, 176)
        Me.LBJ.Name = "LBJ"
        Me.LBJ.Size = New System.Drawing.Size(120, 16)
        Me.LBJ.TabIndex = 93
        Me.LBJ.Text = "A = "
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(248, 176)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(40, 16)
        Me.Label15.TabIndex = 92
        Me.Label15.Text = "J = "
        '
        'LBI2
        '
        Me.LBI2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBI2.Location = New System.Drawing.Point(320, 152)
        Me.LBI2.Name = "LBI2"
        Me.LBI2.Size = New System.Drawing.Size(120, 16)
        Me.LBI2.TabIndex = 91
        Me.LBI2.Text = "A = "
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(248, 152)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(40, 16)
        Me.Label17.TabIndex = 90
        Me.Label17.Text = "I2 = "
        '
        'LBb1
        '
        Me.LBb1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBb1.Location = New System.Drawing.Point(96, 248)
        Me.LBb1.Name = "LBb1"
        Me.LBb1.Size = New System.Drawing.Size(96, 16)
        Me.LBb1.TabIndex = 89
        Me.LBb1.Text = "A = "
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(40, 248)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 16)
        Me.Label14.TabIndex = 88
        Me.Label14.Text = "b1 = "
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(40, 224)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(40, 16)
        Me.Label16.TabIndex = 87
        Me.Label16.Text = "x.sc = "
        '
        'LBxcg
        '
        Me.LBxcg.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBxcg.Location = New System.Drawing.Point(96, 200)
        Me.LBxcg.Name = "LBxcg"
        Me.LBxcg.Size = New System.Drawing.Size(88, 16)
        Me.LBxcg.TabIndex = 86
        Me.LBxcg.Text = "A = "
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(40, 200)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(40, 16)
        Me.Label18.TabIndex = 85
        Me.Label18.Text = "x.cg = "
        '
        'LBG
        '
        Me.LBG.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBG.Location = New System.Drawing.Point(96, 176)
        Me.LBG.Name = "LBG"
        Me.LBG.Size = New System.Drawing.Size(80, 16)
        Me.LBG.TabIndex = 84
        Me.LBG.Text = "A = "
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(40, 176)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(40, 16)
        Me.Label19.TabIndex = 83
        Me.Label19.Text = "G = "
        '
        'LBI1
        '
        Me.LBI1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBI1.Location = New System.Drawing.Point(96, 152)
        Me.LBI1.Name = "LBI1"
        Me.LBI1.Size = New System.Drawing.Size(88, 16)
        Me.LBI1.TabIndex = 82
        Me.LBI1.Text = "A = "
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(40, 152)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(40, 16)
        Me.Label20.TabIndex = 81
        Me.Label20.Text = "I1 = "
        '
        'LBA
        '
        Me.LBA.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBA.Location = New System.Drawing.Point(96, 128)
        Me.LBA.Name = "LBA"
        Me.LBA.Size = New System.Drawing.Size(96, 16)
        Me.LBA.TabIndex = 80
        Me.LBA.Text = "A = "
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(40, 128)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(40, 16)
        Me.Label21.TabIndex = 79
        Me.Label21.Text = "A = "
        '
        'Button29
        '
        Me.Button29.Location = New System.Drawing.Point(40, 32)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(112, 24)
        Me.Button29.TabIndex = 78
        Me.Button29.Tag = "Generate a 2D model of the seccion"
        Me.Button29.Text = "Mode Selection"
        Me.Button29.Visible = False
        '
        'Button30
        '
        Me.Button30.Location = New System.Drawing.Point(240, 80)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(20, 20)
        Me.Button30.TabIndex = 77
        Me.Button30.Text = "?"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(40, 88)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(192, 16)
        Me.Label22.TabIndex = 76
        Me.Label22.Text = "Cross-section Geometrical Properties"
        '
        'TabSheet3
        '
        Me.TabSheet3.Controls.Add(Me.Button72)
        Me.TabSheet3.Controls.Add(Me.Button67)
        Me.TabSheet3.Controls.Add(Me.Label58)
        Me.TabSheet3.Controls.Add(Me.Button60)
        Me.TabSheet3.Controls.Add(Me.rdXZ)
        Me.TabSheet3.Controls.Add(Me.rdXY)
        Me.TabSheet3.Controls.Add(Me.Button44)
        Me.TabSheet3.Controls.Add(Me.Button42)
        Me.TabSheet3.Controls.Add(Me.Label43)
        Me.TabSheet3.Controls.Add(Me.tbLength)
        Me.TabSheet3.Controls.Add(Me.Button41)
        Me.TabSheet3.Controls.Add(Me.Label42)
        Me.TabSheet3.Controls.Add(Me.tbNsm)
        Me.TabSheet3.Controls.Add(Me.PictureBox3)
        Me.TabSheet3.Controls.Add(Me.TabControl2)
        Me.TabSheet3.Location = New System.Drawing.Point(4, 22)
        Me.TabSheet3.Name = "TabSheet3"
        Me.TabSheet3.Size = New System.Drawing.Size(952, 618)
        Me.TabSheet3.TabIndex = 2
        Me.TabSheet3.Text = "Member Analysis"
        '
        'Button72
        '
        Me.Button72.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.Button72.Location = New System.Drawing.Point(15, 6)
        Me.Button72.Name = "Button72"
        Me.Button72.Size = New System.Drawing.Size(20, 20)
        Me.Button72.TabIndex = 127
        Me.Button72.Text = "?"
        '
        'Button67
        '
        Me.Button67.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.Button67.Location = New System.Drawing.Point(837, 389)
        Me.Button67.Name = "Button67"
        Me.Button67.Size = New System.Drawing.Size(75, 24)
        Me.Button67.TabIndex = 126
        Me.Button67.Tag = "Copy 2D model to clipboard"
        Me.Button67.Text = "Copy"
        '
        'Label58
        '
        Me.Label58.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.Label58.Location = New System.Drawing.Point(444, 388)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(79, 16)
        Me.Label58.TabIndex = 124
        Me.Label58.Text = "View Plan"
        '
        'Button60
        '
        Me.Button60.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
        Me.Button60.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button60.Location = New System.Drawing.Point(820, 533)
        Me.Button60.Name = "Button60"
        Me.Button60.Size = New System.Drawing.Size(112, 56)
        Me.Button60.TabIndex = 123
        Me.Button60.Text = "NEXT >"
        '
        'rdXZ
        '
        Me.rdXZ.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.rdXZ.Location = New System.Drawing.Point(496, 414)
        Me.rdXZ.Name = "rdXZ"
        Me.rdXZ.Size = New System.Drawing.Size(46, 24)
        Me.rdXZ.TabIndex = 122
        Me.rdXZ.Text = "x-z"
        '
        'rdXY
        '
        Me.rdXY.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.rdXY.Checked = True
        Me.rdXY.Location = New System.Drawing.Point(446, 413)
        Me.rdXY.Name = "rdXY"
        Me.rdXY.Size = New System.Drawing.Size(48, 24)
        Me.rdXY.TabIndex = 121
        Me.rdXY.TabStop = True
        Me.rdXY.Text = "x-y"
        '
        'Button44
        '
        Me.Button44.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.Button44.Location = New System.Drawing.Point(615, 463)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(80, 24)
        Me.Button44.TabIndex = 118
        Me.Button44.Tag = "Generate a 2D model of the seccion"
        Me.Button44.Text = "Log – uniform"
        '
        'Button42
        '
        Me.Button42.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.Button42.Location = New System.Drawing.Point(306, 469)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(20, 20)
        Me.Button42.TabIndex = 117
        Me.Button42.Text = "?"
        '
        'Label43
        '
        Me.Label43.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.Label43.Location = New System.Drawing.Point(240, 473)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(49, 16)
        Me.Label43.TabIndex = 116
        Me.Label43.Text = "Lengths"
        '
        'tbLength
        '
        Me.tbLength.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.tbLength.Location = New System.Drawing.Point(240, 492)
        Me.tbLength.Multiline = True
        Me.tbLength.Name = "tbLength"
        Me.tbLength.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbLength.Size = New System.Drawing.Size(466, 106)
        Me.tbLength.TabIndex = 115
        Me.tbLength.Text = "1.  2.  3.  4.  5.  6.  7.  8.  9.  10.  12.  14.  16.  18.  20. 22. 24. 25.  30" & _
            ".  35.  40.  45.  50.  55. 60. 65. 70. 75. 80. 85.  90. 95.  100. 110. 120. 130. " & _
            "140. 150. 160. 170. 180. 190. 200.  210.  220.  230.  240.  250.  300.  350. 400." & _
            "  450.  500. 550. 600. 650. 700. 750. 800. 850. 900. 950. 1000."
        '
        'Button41
        '
        Me.Button41.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.Button41.Location = New System.Drawing.Point(123, 471)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(20, 20)
        Me.Button41.TabIndex = 114
        Me.Button41.Text = "?"
        '
        'Label42
        '
        Me.Label42.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.Label42.Location = New System.Drawing.Point(28, 473)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(91, 31)
        Me.Label42.TabIndex = 113
        Me.Label42.Text = "Number of Eigemodes:"
        '
        'tbNsm
        '
        Me.tbNsm.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.tbNsm.Location = New System.Drawing.Point(37, 504)
        Me.tbNsm.Name = "tbNsm"
        Me.tbNsm.Size = New System.Drawing.Size(34, 20)
        Me.tbNsm.TabIndex = 112
        Me.tbNsm.Text = "3"
        Me.tbNsm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox3.Location = New System.Drawing.Point(445, 24)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(472, 356)
        Me.PictureBox3.TabIndex = 111
        Me.PictureBox3.TabStop = False
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage1)
        Me.TabControl2.Controls.Add(Me.TabPage2)
        Me.TabControl2.Location = New System.Drawing.Point(12, 36)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(317, 419)
        Me.TabControl2.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.cbAnalytical)
        Me.TabPage1.Controls.Add(Me.Button47)
        Me.TabPage1.Controls.Add(Me.Button45)
        Me.TabPage1.Controls.Add(Me.Label44)
        Me.TabPage1.Controls.Add(Me.tbNumInt)
        Me.TabPage1.Controls.Add(Me.Button33)
        Me.TabPage1.Controls.Add(Me.Label28)
        Me.TabPage1.Controls.Add(Me.Label30)
        Me.TabPage1.Controls.Add(Me.tbHWays)
        Me.TabPage1.Controls.Add(Me.Button32)
        Me.TabPage1.Controls.Add(Me.Label26)
        Me.TabPage1.Controls.Add(Me.Label27)
        Me.TabPage1.Controls.Add(Me.tbB)
        Me.TabPage1.Controls.Add(Me.tbMz)
        Me.TabPage1.Controls.Add(Me.Label23)
        Me.TabPage1.Controls.Add(Me.Label24)
        Me.TabPage1.Controls.Add(Me.Label25)
        Me.TabPage1.Controls.Add(Me.tbMy)
        Me.TabPage1.Controls.Add(Me.tbN)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(309, 393)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Analytical solution"
        '
        'cbAnalytical
        '
        Me.cbAnalytical.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.cbAnalytical.Checked = True
        Me.cbAnalytical.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbAnalytical.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAnalytical.Location = New System.Drawing.Point(19, 353)
        Me.cbAnalytical.Name = "cbAnalytical"
        Me.cbAnalytical.Size = New System.Drawing.Size(152, 24)
        Me.cbAnalytical.TabIndex = 162
        Me.cbAnalytical.Text = "Use Analytical Solution"
        '
        'Button47
        '
        Me.Button47.AllowDrop = True
        Me.Button47.Location = New System.Drawing.Point(193, 353)
        Me.Button47.Name = "Button47"
        Me.Button47.Size = New System.Drawing.Size(98, 24)
        Me.Button47.TabIndex = 89
        Me.Button47.Text = "Plot Member"
        '
        'Button45
        '
        Me.Button45.Location = New System.Drawing.Point(277, 168)
        Me.Button45.Name = "Button45"
        Me.Button45.Size = New System.Drawing.Size(20, 20)
        Me.Button45.TabIndex = 88
        Me.Button45.Text = "?"
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(18, 166)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(69, 40)
        Me.Label44.TabIndex = 87
        Me.Label44.Text = "Number of intervals:"
        '
        'tbNumInt
        '
        Me.tbNumInt.Location = New System.Drawing.Point(97, 168)
        Me.tbNumInt.Name = "tbNumInt"
        Me.tbNumInt.Size = New System.Drawing.Size(34, 20)
        Me.tbNumInt.TabIndex = 85
        Me.tbNumInt.Text = "10"
        Me.tbNumInt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button33
        '
        Me.Button33.Location = New System.Drawing.Point(274, 110)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(20, 20)
        Me.Button33.TabIndex = 84
        Me.Button33.Text = "?"
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(15, 108)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(69, 40)
        Me.Label28.TabIndex = 83
        Me.Label28.Text = "Number of halfwaves:"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(93, 91)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(57, 16)
        Me.Label30.TabIndex = 81
        Me.Label30.Text = "From 1 to:"
        '
        'tbHWays
        '
        Me.tbHWays.Location = New System.Drawing.Point(94, 110)
        Me.tbHWays.Name = "tbHWays"
        Me.tbHWays.Size = New System.Drawing.Size(34, 20)
        Me.tbHWays.TabIndex = 79
        Me.tbHWays.Text = "10"
        Me.tbHWays.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button32
        '
        Me.Button32.Location = New System.Drawing.Point(274, 48)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(20, 20)
        Me.Button32.TabIndex = 78
        Me.Button32.Text = "?"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(222, 32)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(26, 16)
        Me.Label26.TabIndex = 34
        Me.Label26.Text = "B:"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(179, 32)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(27, 16)
        Me.Label27.TabIndex = 33
        Me.Label27.Text = "Mz:"
        '
        'tbB
        '
        Me.tbB.Location = New System.Drawing.Point(220, 48)
        Me.tbB.Name = "tbB"
        Me.tbB.Size = New System.Drawing.Size(34, 20)
        Me.tbB.TabIndex = 32
        Me.tbB.Text = "0.0"
        Me.tbB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbMz
        '
        Me.tbMz.Location = New System.Drawing.Point(178, 48)
        Me.tbMz.Name = "tbMz"
        Me.tbMz.Size = New System.Drawing.Size(34, 20)
        Me.tbMz.TabIndex = 31
        Me.tbMz.Text = "0.0"
        Me.tbMz.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(14, 52)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(80, 16)
        Me.Label23.TabIndex = 30
        Me.Label23.Text = "Loading:"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(137, 32)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(26, 16)
        Me.Label24.TabIndex = 29
        Me.Label24.Text = "My:"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(94, 32)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(27, 16)
        Me.Label25.TabIndex = 28
        Me.Label25.Text = "N:"
        '
        'tbMy
        '
        Me.tbMy.Location = New System.Drawing.Point(136, 48)
        Me.tbMy.Name = "tbMy"
        Me.tbMy.Size = New System.Drawing.Size(34, 20)
        Me.tbMy.TabIndex = 27
        Me.tbMy.Text = "0.0"
        Me.tbMy.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbN
        '
        Me.tbN.Location = New System.Drawing.Point(94, 48)
        Me.tbN.Name = "tbN"
        Me.tbN.Size = New System.Drawing.Size(34, 20)
        Me.tbN.TabIndex = 26
        Me.tbN.Text = "1.0"
        Me.tbN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Button61)
        Me.TabPage2.Controls.Add(Me.GroupBox11)
        Me.TabPage2.Controls.Add(Me.Label53)
        Me.TabPage2.Controls.Add(Me.cbNumerical)
        Me.TabPage2.Controls.Add(Me.Button46)
        Me.TabPage2.Controls.Add(Me.Button40)
        Me.TabPage2.Controls.Add(Me.Button37)
        Me.TabPage2.Controls.Add(Me.Button38)
        Me.TabPage2.Controls.Add(Me.Button39)
        Me.TabPage2.Controls.Add(Me.Label41)
        Me.TabPage2.Controls.Add(Me.Button35)
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.Label39)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.Label38)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.Label37)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.Label32)
        Me.TabPage2.Controls.Add(Me.Label33)
        Me.TabPage2.Controls.Add(Me.Label34)
        Me.TabPage2.Controls.Add(Me.Label35)
        Me.TabPage2.Controls.Add(Me.Label36)
        Me.TabPage2.Controls.Add(Me.Button34)
        Me.TabPage2.Controls.Add(Me.Label31)
        Me.TabPage2.Controls.Add(Me.tbNumericN)
        Me.TabPage2.Controls.Add(Me.Label40)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(309, 393)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Numerical solution"
        '
        'Button61
        '
        Me.Button61.Location = New System.Drawing.Point(270, 48)
        Me.Button61.Name = "Button61"
        Me.Button61.Size = New System.Drawing.Size(20, 20)
        Me.Button61.TabIndex = 164
        Me.Button61.Text = "?"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.rbStodola)
        Me.GroupBox11.Controls.Add(Me.rbCholesky)
        Me.GroupBox11.Location = New System.Drawing.Point(78, 38)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(165, 38)
        Me.GroupBox11.TabIndex = 163
        Me.GroupBox11.TabStop = False
        '
        'rbStodola
        '
        Me.rbStodola.Location = New System.Drawing.Point(88, 12)
        Me.rbStodola.Name = "rbStodola"
        Me.rbStodola.Size = New System.Drawing.Size(72, 24)
        Me.rbStodola.TabIndex = 97
        Me.rbStodola.Text = "Stodola"
        '
        'rbCholesky
        '
        Me.rbCholesky.Checked = True
        Me.rbCholesky.Location = New System.Drawing.Point(17, 12)
        Me.rbCholesky.Name = "rbCholesky"
        Me.rbCholesky.Size = New System.Drawing.Size(71, 24)
        Me.rbCholesky.TabIndex = 96
        Me.rbCholesky.TabStop = True
        Me.rbCholesky.Text = "Cholesky "
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(11, 46)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(70, 28)
        Me.Label53.TabIndex = 162
        Me.Label53.Text = "Eigensystem solver:"
        '
        'cbNumerical
        '
        Me.cbNumerical.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.cbNumerical.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbNumerical.Location = New System.Drawing.Point(14, 362)
        Me.cbNumerical.Name = "cbNumerical"
        Me.cbNumerical.Size = New System.Drawing.Size(152, 24)
        Me.cbNumerical.TabIndex = 161
        Me.cbNumerical.Text = "Use Numerical Solution"
        '
        'Button46
        '
        Me.Button46.AllowDrop = True
        Me.Button46.Location = New System.Drawing.Point(189, 362)
        Me.Button46.Name = "Button46"
        Me.Button46.Size = New System.Drawing.Size(98, 24)
        Me.Button46.TabIndex = 111
        Me.Button46.Text = "Plot Member"
        '
        'Button40
        '
        Me.Button40.Location = New System.Drawing.Point(171, 323)
        Me.Button40.Name = "Button40"
        Me.Button40.Size = New System.Drawing.Size(48, 24)
        Me.Button40.TabIndex = 110
        Me.Button40.Tag = "Generate a 2D model of the seccion"
        Me.Button40.Text = "B"
        '
        'Button37
        '
        Me.Button37.Location = New System.Drawing.Point(118, 323)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(48, 24)
        Me.Button37.TabIndex = 109
        Me.Button37.Tag = "Generate a 2D model of the seccion"
        Me.Button37.Text = "Mz(x)"
        '
        'Button38
        '
        Me.Button38.Location = New System.Drawing.Point(65, 323)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(48, 24)
        Me.Button38.TabIndex = 108
        Me.Button38.Tag = "Generate a 2D model of the seccion"
        Me.Button38.Text = "My(x)"
        '
        'Button39
        '
        Me.Button39.Location = New System.Drawing.Point(12, 323)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(48, 24)
        Me.Button39.TabIndex = 107
        Me.Button39.Tag = "Generate a 2D model of the seccion"
        Me.Button39.Text = "N(x)"
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(9, 302)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(103, 16)
        Me.Label41.TabIndex = 105
        Me.Label41.Text = "Loading"
        '
        'Button35
        '
        Me.Button35.Location = New System.Drawing.Point(270, 80)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(20, 20)
        Me.Button35.TabIndex = 104
        Me.Button35.Text = "?"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.rbLPMCC)
        Me.GroupBox5.Controls.Add(Me.rbLPMCS)
        Me.GroupBox5.Controls.Add(Me.rbLPMCF)
        Me.GroupBox5.Controls.Add(Me.rbLPMSS)
        Me.GroupBox5.Location = New System.Drawing.Point(74, 256)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(172, 38)
        Me.GroupBox5.TabIndex = 102
        Me.GroupBox5.TabStop = False
        '
        'rbLPMCC
        '
        Me.rbLPMCC.Location = New System.Drawing.Point(102, 12)
        Me.rbLPMCC.Name = "rbLPMCC"
        Me.rbLPMCC.Size = New System.Drawing.Size(11, 24)
        Me.rbLPMCC.TabIndex = 99
        '
        'rbLPMCS
        '
        Me.rbLPMCS.Location = New System.Drawing.Point(145, 12)
        Me.rbLPMCS.Name = "rbLPMCS"
        Me.rbLPMCS.Size = New System.Drawing.Size(11, 24)
        Me.rbLPMCS.TabIndex = 98
        '
        'rbLPMCF
        '
        Me.rbLPMCF.Location = New System.Drawing.Point(60, 12)
        Me.rbLPMCF.Name = "rbLPMCF"
        Me.rbLPMCF.Size = New System.Drawing.Size(11, 24)
        Me.rbLPMCF.TabIndex = 97
        '
        'rbLPMSS
        '
        Me.rbLPMSS.Checked = True
        Me.rbLPMSS.Location = New System.Drawing.Point(17, 12)
        Me.rbLPMSS.Name = "rbLPMSS"
        Me.rbLPMSS.Size = New System.Drawing.Size(11, 24)
        Me.rbLPMSS.TabIndex = 96
        Me.rbLPMSS.TabStop = True
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(13, 271)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(64, 16)
        Me.Label39.TabIndex = 101
        Me.Label39.Text = "L-P Mode:"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.rbMD4CC)
        Me.GroupBox4.Controls.Add(Me.rbMD4CS)
        Me.GroupBox4.Controls.Add(Me.rbMD4CF)
        Me.GroupBox4.Controls.Add(Me.rbMD4SS)
        Me.GroupBox4.Location = New System.Drawing.Point(76, 212)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(172, 38)
        Me.GroupBox4.TabIndex = 100
        Me.GroupBox4.TabStop = False
        '
        'rbMD4CC
        '
        Me.rbMD4CC.Location = New System.Drawing.Point(102, 12)
        Me.rbMD4CC.Name = "rbMD4CC"
        Me.rbMD4CC.Size = New System.Drawing.Size(11, 24)
        Me.rbMD4CC.TabIndex = 99
        '
        'rbMD4CS
        '
        Me.rbMD4CS.Location = New System.Drawing.Point(145, 12)
        Me.rbMD4CS.Name = "rbMD4CS"
        Me.rbMD4CS.Size = New System.Drawing.Size(11, 24)
        Me.rbMD4CS.TabIndex = 98
        '
        'rbMD4CF
        '
        Me.rbMD4CF.Location = New System.Drawing.Point(60, 12)
        Me.rbMD4CF.Name = "rbMD4CF"
        Me.rbMD4CF.Size = New System.Drawing.Size(11, 24)
        Me.rbMD4CF.TabIndex = 97
        '
        'rbMD4SS
        '
        Me.rbMD4SS.Checked = True
        Me.rbMD4SS.Location = New System.Drawing.Point(17, 12)
        Me.rbMD4SS.Name = "rbMD4SS"
        Me.rbMD4SS.Size = New System.Drawing.Size(11, 24)
        Me.rbMD4SS.TabIndex = 96
        Me.rbMD4SS.TabStop = True
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(13, 227)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(64, 16)
        Me.Label38.TabIndex = 99
        Me.Label38.Text = "Mode 4-D:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rbMD3CC)
        Me.GroupBox3.Controls.Add(Me.rbMD3CS)
        Me.GroupBox3.Controls.Add(Me.rbMD3CF)
        Me.GroupBox3.Controls.Add(Me.rbMD3SS)
        Me.GroupBox3.Location = New System.Drawing.Point(78, 167)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(172, 38)
        Me.GroupBox3.TabIndex = 98
        Me.GroupBox3.TabStop = False
        '
        'rbMD3CC
        '
        Me.rbMD3CC.Location = New System.Drawing.Point(102, 12)
        Me.rbMD3CC.Name = "rbMD3CC"
        Me.rbMD3CC.Size = New System.Drawing.Size(11, 24)
        Me.rbMD3CC.TabIndex = 99
        '
        'rbMD3CS
        '
        Me.rbMD3CS.Location = New System.Drawing.Point(145, 12)
        Me.rbMD3CS.Name = "rbMD3CS"
        Me.rbMD3CS.Size = New System.Drawing.Size(11, 24)
        Me.rbMD3CS.TabIndex = 98
        '
        'rbMD3CF
        '
        Me.rbMD3CF.Location = New System.Drawing.Point(60, 12)
        Me.rbMD3CF.Name = "rbMD3CF"
        Me.rbMD3CF.Size = New System.Drawing.Size(11, 24)
        Me.rbMD3CF.TabIndex = 97
        '
        'rbMD3SS
        '
        Me.rbMD3SS.Checked = True
        Me.rbMD3SS.Location = New System.Drawing.Point(17, 12)
        Me.rbMD3SS.Name = "rbMD3SS"
        Me.rbMD3SS.Size = New System.Drawing.Size(11, 24)
        Me.rbMD3SS.TabIndex = 96
        Me.rbMD3SS.TabStop = True
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(13, 182)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(64, 16)
        Me.Label37.TabIndex = 97
        Me.Label37.Text = "Mode 3:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbMD2CC)
        Me.GroupBox2.Controls.Add(Me.rbMD2CS)
        Me.GroupBox2.Controls.Add(Me.rbMD2CF)
        Me.GroupBox2.Controls.Add(Me.rbMD2SS)
        Me.GroupBox2.Location = New System.Drawing.Point(78, 127)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(172, 38)
        Me.GroupBox2.TabIndex = 96
        Me.GroupBox2.TabStop = False
        '
        'rbMD2CC
        '
        Me.rbMD2CC.Location = New System.Drawing.Point(102, 12)
        Me.rbMD2CC.Name = "rbMD2CC"
        Me.rbMD2CC.Size = New System.Drawing.Size(11, 24)
        Me.rbMD2CC.TabIndex = 99
        '
        'rbMD2CS
        '
        Me.rbMD2CS.Location = New System.Drawing.Point(145, 12)
        Me.rbMD2CS.Name = "rbMD2CS"
        Me.rbMD2CS.Size = New System.Drawing.Size(11, 24)
        Me.rbMD2CS.TabIndex = 98
        '
        'rbMD2CF
        '
        Me.rbMD2CF.Location = New System.Drawing.Point(60, 12)
        Me.rbMD2CF.Name = "rbMD2CF"
        Me.rbMD2CF.Size = New System.Drawing.Size(11, 24)
        Me.rbMD2CF.TabIndex = 97
        '
        'rbMD2SS
        '
        Me.rbMD2SS.Checked = True
        Me.rbMD2SS.Location = New System.Drawing.Point(17, 12)
        Me.rbMD2SS.Name = "rbMD2SS"
        Me.rbMD2SS.Size = New System.Drawing.Size(11, 24)
        Me.rbMD2SS.TabIndex = 96
        Me.rbMD2SS.TabStop = True
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(218, 111)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(26, 16)
        Me.Label32.TabIndex = 91
        Me.Label32.Text = "C-S"
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(175, 111)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(27, 16)
        Me.Label33.TabIndex = 90
        Me.Label33.Text = "C-C"
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(13, 142)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(64, 16)
        Me.Label34.TabIndex = 89
        Me.Label34.Text = "Mode 2:"
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(133, 111)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(26, 16)
        Me.Label35.TabIndex = 88
        Me.Label35.Text = "C-F"
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(90, 111)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(27, 16)
        Me.Label36.TabIndex = 87
        Me.Label36.Text = "S-S"
        '
        'Button34
        '
        Me.Button34.Location = New System.Drawing.Point(270, 12)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(20, 20)
        Me.Button34.TabIndex = 86
        Me.Button34.Text = "?"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(11, 7)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(91, 40)
        Me.Label31.TabIndex = 85
        Me.Label31.Text = "Number of Finite Elements:"
        '
        'tbNumericN
        '
        Me.tbNumericN.Location = New System.Drawing.Point(111, 12)
        Me.tbNumericN.Name = "tbNumericN"
        Me.tbNumericN.Size = New System.Drawing.Size(48, 20)
        Me.tbNumericN.TabIndex = 84
        Me.tbNumericN.Text = "10"
        Me.tbNumericN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(13, 84)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(203, 16)
        Me.Label40.TabIndex = 103
        Me.Label40.Text = "Modal boundary conditions"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label66)
        Me.TabPage3.Controls.Add(Me.Label65)
        Me.TabPage3.Controls.Add(Me.Label64)
        Me.TabPage3.Controls.Add(Me.Label63)
        Me.TabPage3.Controls.Add(Me.Label62)
        Me.TabPage3.Controls.Add(Me.Label61)
        Me.TabPage3.Controls.Add(Me.Label60)
        Me.TabPage3.Controls.Add(Me.Label59)
        Me.TabPage3.Controls.Add(Me.Label55)
        Me.TabPage3.Controls.Add(Me.tbAbout)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(952, 618)
        Me.TabPage3.TabIndex = 4
        Me.TabPage3.Text = "About"
        '
        'Label66
        '
        Me.Label66.Anchor = (((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)
        Me.Label66.Location = New System.Drawing.Point(160, 408)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(648, 32)
        Me.Label66.TabIndex = 10
        Me.Label66.Text = "The first two authors gratefully acknowledge the financial support provided by FC" & _
            "T - Fundacao para a Ciencia e Tecnologia (Portugal) - through Doctoral Scholarshi" & _
            "p n. SFRH/BD/00000/0000 and Project n. 0000 Research Scholarhsip."
        '
        'Label65
        '
        Me.Label65.Anchor = (((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)
        Me.Label65.Location = New System.Drawing.Point(160, 384)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(648, 16)
        Me.Label65.TabIndex = 9
        Me.Label65.Text = "Acknowledgments:"
        '
        'Label64
        '
        Me.Label64.Anchor = (((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)
        Me.Label64.Location = New System.Drawing.Point(160, 336)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(648, 16)
        Me.Label64.TabIndex = 8
        Me.Label64.Text = "Website:  http://www.university.example/gbt"
        '
        'Label63
        '
        Me.Label63.Anchor = (((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)
        Me.Label63.Location = New System.Drawing.Point(160, 320)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(648, 16)
        Me.Label63.TabIndex = 7
        Me.Label63.Text = "Contacts: {author1, author2, author3}@university.example"
        '
        'Label62
        '
        Me.Label62.Anchor = (((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)
        Me.Label62.Location = New System.Drawing.Point(160, 264)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(648, 32)
        Me.Label62.TabIndex = 6
        Me.Label62.Text = "at the Department of Civil Engineering of the Example Institute of Technology."
        '
        'Label61
        '
        Me.Label61.Anchor = (((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)
        Me.Label61.Location = New System.Drawing.Point(176, 240)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(648, 16)
        Me.Label61.TabIndex = 5
        Me.Label61.Text = "Author One, Author Two, Author Three and Author Four"
        '
        'Label60
        '
        Me.Label60.Anchor = (((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)
        Me.Label60.Location = New System.Drawing.Point(160, 216)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(648, 16)
        Me.Label60.TabIndex = 4
        Me.Label60.Text = "This program was developed by"
        '
        'Label59
        '
        Me.Label59.Anchor = (((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)
        Me.Label59.Location = New System.Drawing.Point(160, 168)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(88, 16)
        Me.Label59.TabIndex = 3
        Me.Label59.Text = "June 2008"
        '
        'Label55
        '
        Me.Label55.Anchor = (((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)
        Me.Label55.Location = New System.Drawing.Point(160, 152)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(88, 16)
        Me.Label55.TabIndex = 2
        Me.Label55.Text = "Version 1.0b"
        '
        'tbAbout
        '
        Me.tbAbout.Anchor = (((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)
        Me.tbAbout.Location = New System.Drawing.Point(160, 133)
        Me.tbAbout.Name = "tbAbout"
        Me.tbAbout.Size = New System.Drawing.Size(648, 19)
        Me.tbAbout.TabIndex = 1
        Me.tbAbout.Text = "GBTUL, Buckling and Vibration Analysis of Thin-Walled Members"
        '
        'Form0
        '
        Me.AutoScale = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(952, 635)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "Form0"
        Me.Text = "GBTUL 1.0b"
        Me.TabControl1.ResumeLayout(False)
        Me.TabSheet1.ResumeLayout(False)
        CType(Me.DataGrid3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.DataGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabSheet4.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GBLimits.ResumeLayout(False)
        Me.TabSheet2.ResumeLayout(False)
        Me.TabSheet3.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
