Imports System.Drawing.Printing
Imports System.Runtime.InteropServices


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tbLL = New System.Windows.Forms.TabPage
        Me.pbLLExit = New System.Windows.Forms.Button
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.gbLLVFAC = New System.Windows.Forms.GroupBox
        Me.rbLLVFCal = New System.Windows.Forms.RadioButton
        Me.rbLLVFME = New System.Windows.Forms.RadioButton
        Me.tbLLVFac = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cbLLTU = New System.Windows.Forms.ComboBox
        Me.lbLLTemp = New System.Windows.Forms.Label
        Me.tbLLTemp = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.cbLLFluid = New System.Windows.Forms.ComboBox
        Me.pbLLHelp = New System.Windows.Forms.Button
        Me.tbLLVC = New System.Windows.Forms.TextBox
        Me.tbLLSG = New System.Windows.Forms.TextBox
        Me.lbLLOut1 = New System.Windows.Forms.Label
        Me.lbLLIn3 = New System.Windows.Forms.Label
        Me.lbLLIn2 = New System.Windows.Forms.Label
        Me.lbLLIn1 = New System.Windows.Forms.Label
        Me.lbLLOut1U = New System.Windows.Forms.Label
        Me.lbLLIn3U = New System.Windows.Forms.Label
        Me.lbLLIn2U = New System.Windows.Forms.Label
        Me.lbLLIn1U = New System.Windows.Forms.Label
        Me.tbLLOut1 = New System.Windows.Forms.TextBox
        Me.tbLLIn3 = New System.Windows.Forms.TextBox
        Me.tbLLIn2 = New System.Windows.Forms.TextBox
        Me.tbLLIn1 = New System.Windows.Forms.TextBox
        Me.pbLLCalc = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.cbLLFU = New System.Windows.Forms.ComboBox
        Me.cbLLPU = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbLLLohms = New System.Windows.Forms.RadioButton
        Me.rbLLFlow = New System.Windows.Forms.RadioButton
        Me.rbLLUpPress = New System.Windows.Forms.RadioButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.tbGL = New System.Windows.Forms.TabPage
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.tbGLTCrit = New System.Windows.Forms.TextBox
        Me.lbGLSon = New System.Windows.Forms.Label
        Me.pbGlHelp = New System.Windows.Forms.Button
        Me.tbGLK = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rbGLLohms = New System.Windows.Forms.RadioButton
        Me.rbGLFlow = New System.Windows.Forms.RadioButton
        Me.rbGLUpPres = New System.Windows.Forms.RadioButton
        Me.lbGLOut1U = New System.Windows.Forms.Label
        Me.lbGLIn3U = New System.Windows.Forms.Label
        Me.lbGLIn2U = New System.Windows.Forms.Label
        Me.lbGLIn1U = New System.Windows.Forms.Label
        Me.lbGLOut1 = New System.Windows.Forms.Label
        Me.lbGLIn3 = New System.Windows.Forms.Label
        Me.lbGLIn2 = New System.Windows.Forms.Label
        Me.lbGLIn1 = New System.Windows.Forms.Label
        Me.tbGLOut1 = New System.Windows.Forms.TextBox
        Me.tbGLIn3 = New System.Windows.Forms.TextBox
        Me.tbGLIn2 = New System.Windows.Forms.TextBox
        Me.tbGLIn1 = New System.Windows.Forms.TextBox
        Me.cbGLTUnit = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.tbGLTemp = New System.Windows.Forms.TextBox
        Me.cbGLFU = New System.Windows.Forms.ComboBox
        Me.cbGLPU = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.cbGLGasSel = New System.Windows.Forms.ComboBox
        Me.pbGLCAL = New System.Windows.Forms.Button
        Me.pbGLExit = New System.Windows.Forms.Button
        Me.tbGLPCrit = New System.Windows.Forms.TextBox
        Me.lbGLCPUnit = New System.Windows.Forms.Label
        Me.lbGLCTUnit = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.tbVisc = New System.Windows.Forms.TabPage
        Me.Label27 = New System.Windows.Forms.Label
        Me.viscCalcPB = New System.Windows.Forms.Button
        Me.viscCalcOutput = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.viscCalcTempBox = New System.Windows.Forms.ComboBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.viscCalcTempText = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.viscCalcLiqBox = New System.Windows.Forms.ComboBox
        Me.viscCalcVisc = New System.Windows.Forms.TextBox
        Me.viscCalcSG = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.tbHole = New System.Windows.Forms.TabPage
        Me.hsOutputUnits = New System.Windows.Forms.Label
        Me.hsOutputName = New System.Windows.Forms.Label
        Me.hsInputName = New System.Windows.Forms.Label
        Me.hsInputUnits = New System.Windows.Forms.Label
        Me.hsOutputBox = New System.Windows.Forms.TextBox
        Me.hsInputBox = New System.Windows.Forms.TextBox
        Me.hsUnitsCB = New System.Windows.Forms.ComboBox
        Me.hsSolveBox = New System.Windows.Forms.GroupBox
        Me.hsLohmsRB = New System.Windows.Forms.RadioButton
        Me.hsHoleSizeRB = New System.Windows.Forms.RadioButton
        Me.hsCalcPB = New System.Windows.Forms.Button
        Me.tbSales = New System.Windows.Forms.TabPage
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.MenuAbout = New System.Windows.Forms.MainMenu(Me.components)
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.miPrintPre = New System.Windows.Forms.MenuItem
        Me.miExit = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuWhyLohms = New System.Windows.Forms.MenuItem
        Me.MenuAbt = New System.Windows.Forms.MenuItem
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog = New System.Windows.Forms.PrintPreviewDialog
        Me.TabControl1.SuspendLayout()
        Me.tbLL.SuspendLayout()
        Me.gbLLVFAC.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.tbGL.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.tbVisc.SuspendLayout()
        Me.tbHole.SuspendLayout()
        Me.hsSolveBox.SuspendLayout()
        Me.tbSales.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tbLL)
        Me.TabControl1.Controls.Add(Me.tbGL)
        Me.TabControl1.Controls.Add(Me.tbVisc)
        Me.TabControl1.Controls.Add(Me.tbHole)
        Me.TabControl1.Controls.Add(Me.tbSales)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(16, 8)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(488, 520)
        Me.TabControl1.TabIndex = 29
        '
        'tbLL
        '
        Me.tbLL.Controls.Add(Me.pbLLExit)
        Me.tbLL.Controls.Add(Me.Label21)
        Me.tbLL.Controls.Add(Me.Label17)
        Me.tbLL.Controls.Add(Me.gbLLVFAC)
        Me.tbLL.Controls.Add(Me.cbLLTU)
        Me.tbLL.Controls.Add(Me.lbLLTemp)
        Me.tbLL.Controls.Add(Me.tbLLTemp)
        Me.tbLL.Controls.Add(Me.Label16)
        Me.tbLL.Controls.Add(Me.cbLLFluid)
        Me.tbLL.Controls.Add(Me.pbLLHelp)
        Me.tbLL.Controls.Add(Me.tbLLVC)
        Me.tbLL.Controls.Add(Me.tbLLSG)
        Me.tbLL.Controls.Add(Me.lbLLOut1)
        Me.tbLL.Controls.Add(Me.lbLLIn3)
        Me.tbLL.Controls.Add(Me.lbLLIn2)
        Me.tbLL.Controls.Add(Me.lbLLIn1)
        Me.tbLL.Controls.Add(Me.lbLLOut1U)
        Me.tbLL.Controls.Add(Me.lbLLIn3U)
        Me.tbLL.Controls.Add(Me.lbLLIn2U)
        Me.tbLL.Controls.Add(Me.lbLLIn1U)
        Me.tbLL.Controls.Add(Me.tbLLOut1)
        Me.tbLL.Controls.Add(Me.tbLLIn3)
        Me.tbLL.Controls.Add(Me.tbLLIn2)
        Me.tbLL.Controls.Add(Me.tbLLIn1)
        Me.tbLL.Controls.Add(Me.pbLLCalc)
        Me.tbLL.Controls.Add(Me.Label4)
        Me.tbLL.Controls.Add(Me.Label3)
        Me.tbLL.Controls.Add(Me.cbLLFU)
        Me.tbLL.Controls.Add(Me.cbLLPU)
        Me.tbLL.Controls.Add(Me.GroupBox1)
        Me.tbLL.Controls.Add(Me.Label6)
        Me.tbLL.Location = New System.Drawing.Point(4, 25)
        Me.tbLL.Name = "tbLL"
        Me.tbLL.Size = New System.Drawing.Size(480, 491)
        Me.tbLL.TabIndex = 0
        Me.tbLL.Text = "Liquid Lohms"
        Me.tbLL.UseVisualStyleBackColor = True
        '
        'pbLLExit
        '
        Me.pbLLExit.BackColor = System.Drawing.SystemColors.Control
        Me.pbLLExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pbLLExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.pbLLExit.Location = New System.Drawing.Point(328, 432)
        Me.pbLLExit.Name = "pbLLExit"
        Me.pbLLExit.Size = New System.Drawing.Size(120, 48)
        Me.pbLLExit.TabIndex = 65
        Me.pbLLExit.Text = "Exit"
        Me.pbLLExit.UseVisualStyleBackColor = False
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(320, 288)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(56, 24)
        Me.Label21.TabIndex = 64
        Me.Label21.Text = "cS"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(88, 264)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(120, 24)
        Me.Label17.TabIndex = 63
        Me.Label17.Text = "Specific Gravity"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gbLLVFAC
        '
        Me.gbLLVFAC.Controls.Add(Me.rbLLVFCal)
        Me.gbLLVFAC.Controls.Add(Me.rbLLVFME)
        Me.gbLLVFAC.Controls.Add(Me.tbLLVFac)
        Me.gbLLVFAC.Controls.Add(Me.Label5)
        Me.gbLLVFAC.Location = New System.Drawing.Point(24, 144)
        Me.gbLLVFAC.Name = "gbLLVFAC"
        Me.gbLLVFAC.Size = New System.Drawing.Size(424, 56)
        Me.gbLLVFAC.TabIndex = 62
        Me.gbLLVFAC.TabStop = False
        Me.gbLLVFAC.Text = "V-Factor"
        '
        'rbLLVFCal
        '
        Me.rbLLVFCal.Checked = True
        Me.rbLLVFCal.Location = New System.Drawing.Point(152, 16)
        Me.rbLLVFCal.Name = "rbLLVFCal"
        Me.rbLLVFCal.Size = New System.Drawing.Size(104, 16)
        Me.rbLLVFCal.TabIndex = 60
        Me.rbLLVFCal.TabStop = True
        Me.rbLLVFCal.Text = "Calculate"
        '
        'rbLLVFME
        '
        Me.rbLLVFME.Location = New System.Drawing.Point(152, 30)
        Me.rbLLVFME.Name = "rbLLVFME"
        Me.rbLLVFME.Size = New System.Drawing.Size(120, 24)
        Me.rbLLVFME.TabIndex = 61
        Me.rbLLVFME.Text = "Manually Enter"
        '
        'tbLLVFac
        '
        Me.tbLLVFac.AcceptsTab = True
        Me.tbLLVFac.Location = New System.Drawing.Point(272, 27)
        Me.tbLLVFac.MaxLength = 10
        Me.tbLLVFac.Name = "tbLLVFac"
        Me.tbLLVFac.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbLLVFac.Size = New System.Drawing.Size(56, 23)
        Me.tbLLVFac.TabIndex = 58
        Me.tbLLVFac.Text = "1"
        Me.tbLLVFac.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 32)
        Me.Label5.TabIndex = 59
        Me.Label5.Text = "Viscosity Correction Factor"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbLLTU
        '
        Me.cbLLTU.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLLTU.Items.AddRange(New Object() {"°F", "°C", "°R", "°K"})
        Me.cbLLTU.Location = New System.Drawing.Point(248, 108)
        Me.cbLLTU.Name = "cbLLTU"
        Me.cbLLTU.Size = New System.Drawing.Size(48, 24)
        Me.cbLLTU.TabIndex = 57
        '
        'lbLLTemp
        '
        Me.lbLLTemp.Location = New System.Drawing.Point(48, 112)
        Me.lbLLTemp.Name = "lbLLTemp"
        Me.lbLLTemp.Size = New System.Drawing.Size(112, 16)
        Me.lbLLTemp.TabIndex = 56
        Me.lbLLTemp.Text = "Temperature:"
        Me.lbLLTemp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbLLTemp
        '
        Me.tbLLTemp.AcceptsTab = True
        Me.tbLLTemp.Location = New System.Drawing.Point(176, 109)
        Me.tbLLTemp.MaxLength = 5
        Me.tbLLTemp.Name = "tbLLTemp"
        Me.tbLLTemp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbLLTemp.Size = New System.Drawing.Size(64, 23)
        Me.tbLLTemp.TabIndex = 55
        Me.tbLLTemp.Text = "80"
        Me.tbLLTemp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label16.Location = New System.Drawing.Point(48, 16)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(112, 16)
        Me.Label16.TabIndex = 53
        Me.Label16.Text = "Select Liquid:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbLLFluid
        '
        Me.cbLLFluid.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLLFluid.Items.AddRange(New Object() {"CTFE AO-2 (devel)", "#2 Diesel Oil", "MIL-C-7024", "MIL-H-5606", "MIL-H-83282", "MIL-L-7808", "MIL-L-23699", "MIL-T-5624 (JP-4)", "MIL-T-5624 (JP-5)", "SAE #10 Oil", "Silicone (200 cS)", "Skydrol LD-4", "Skydrol 500B-4", "Water", "Isopropyl Alcohol", "Transaqua HT", "Other"})
        Me.cbLLFluid.Location = New System.Drawing.Point(176, 12)
        Me.cbLLFluid.Name = "cbLLFluid"
        Me.cbLLFluid.Size = New System.Drawing.Size(144, 24)
        Me.cbLLFluid.TabIndex = 52
        '
        'pbLLHelp
        '
        Me.pbLLHelp.Location = New System.Drawing.Point(24, 432)
        Me.pbLLHelp.Name = "pbLLHelp"
        Me.pbLLHelp.Size = New System.Drawing.Size(120, 48)
        Me.pbLLHelp.TabIndex = 51
        Me.pbLLHelp.Text = "Help"
        '
        'tbLLVC
        '
        Me.tbLLVC.Location = New System.Drawing.Point(224, 288)
        Me.tbLLVC.MaxLength = 8
        Me.tbLLVC.Name = "tbLLVC"
        Me.tbLLVC.ReadOnly = True
        Me.tbLLVC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbLLVC.Size = New System.Drawing.Size(88, 23)
        Me.tbLLVC.TabIndex = 31
        Me.tbLLVC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbLLSG
        '
        Me.tbLLSG.Location = New System.Drawing.Point(224, 264)
        Me.tbLLSG.MaxLength = 8
        Me.tbLLSG.Name = "tbLLSG"
        Me.tbLLSG.ReadOnly = True
        Me.tbLLSG.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbLLSG.Size = New System.Drawing.Size(88, 23)
        Me.tbLLSG.TabIndex = 30
        Me.tbLLSG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbLLOut1
        '
        Me.lbLLOut1.Location = New System.Drawing.Point(32, 392)
        Me.lbLLOut1.Name = "lbLLOut1"
        Me.lbLLOut1.Size = New System.Drawing.Size(176, 24)
        Me.lbLLOut1.TabIndex = 44
        Me.lbLLOut1.Text = "Lohms"
        Me.lbLLOut1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbLLIn3
        '
        Me.lbLLIn3.Location = New System.Drawing.Point(32, 360)
        Me.lbLLIn3.Name = "lbLLIn3"
        Me.lbLLIn3.Size = New System.Drawing.Size(176, 24)
        Me.lbLLIn3.TabIndex = 43
        Me.lbLLIn3.Text = "Flow rate"
        Me.lbLLIn3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbLLIn2
        '
        Me.lbLLIn2.Location = New System.Drawing.Point(32, 336)
        Me.lbLLIn2.Name = "lbLLIn2"
        Me.lbLLIn2.Size = New System.Drawing.Size(176, 24)
        Me.lbLLIn2.TabIndex = 42
        Me.lbLLIn2.Text = "Downstream Pressure"
        Me.lbLLIn2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbLLIn1
        '
        Me.lbLLIn1.Location = New System.Drawing.Point(32, 312)
        Me.lbLLIn1.Name = "lbLLIn1"
        Me.lbLLIn1.Size = New System.Drawing.Size(176, 24)
        Me.lbLLIn1.TabIndex = 41
        Me.lbLLIn1.Text = "Upstream Pressure"
        Me.lbLLIn1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbLLOut1U
        '
        Me.lbLLOut1U.Location = New System.Drawing.Point(328, 392)
        Me.lbLLOut1U.Name = "lbLLOut1U"
        Me.lbLLOut1U.Size = New System.Drawing.Size(72, 24)
        Me.lbLLOut1U.TabIndex = 40
        Me.lbLLOut1U.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbLLIn3U
        '
        Me.lbLLIn3U.Location = New System.Drawing.Point(320, 360)
        Me.lbLLIn3U.Name = "lbLLIn3U"
        Me.lbLLIn3U.Size = New System.Drawing.Size(80, 24)
        Me.lbLLIn3U.TabIndex = 39
        Me.lbLLIn3U.Text = "GPM"
        Me.lbLLIn3U.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbLLIn2U
        '
        Me.lbLLIn2U.Location = New System.Drawing.Point(320, 336)
        Me.lbLLIn2U.Name = "lbLLIn2U"
        Me.lbLLIn2U.Size = New System.Drawing.Size(80, 24)
        Me.lbLLIn2U.TabIndex = 38
        Me.lbLLIn2U.Text = "PSI"
        Me.lbLLIn2U.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbLLIn1U
        '
        Me.lbLLIn1U.Location = New System.Drawing.Point(320, 312)
        Me.lbLLIn1U.Name = "lbLLIn1U"
        Me.lbLLIn1U.Size = New System.Drawing.Size(80, 24)
        Me.lbLLIn1U.TabIndex = 37
        Me.lbLLIn1U.Text = "PSI"
        Me.lbLLIn1U.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbLLOut1
        '
        Me.tbLLOut1.Location = New System.Drawing.Point(224, 392)
        Me.tbLLOut1.MaxLength = 9
        Me.tbLLOut1.Name = "tbLLOut1"
        Me.tbLLOut1.ReadOnly = True
        Me.tbLLOut1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbLLOut1.Size = New System.Drawing.Size(88, 23)
        Me.tbLLOut1.TabIndex = 45
        Me.tbLLOut1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbLLIn3
        '
        Me.tbLLIn3.AcceptsTab = True
        Me.tbLLIn3.Location = New System.Drawing.Point(224, 360)
        Me.tbLLIn3.MaxLength = 10
        Me.tbLLIn3.Name = "tbLLIn3"
        Me.tbLLIn3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbLLIn3.Size = New System.Drawing.Size(88, 23)
        Me.tbLLIn3.TabIndex = 42
        Me.tbLLIn3.Text = "0"
        Me.tbLLIn3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbLLIn2
        '
        Me.tbLLIn2.AcceptsTab = True
        Me.tbLLIn2.Location = New System.Drawing.Point(224, 336)
        Me.tbLLIn2.MaxLength = 10
        Me.tbLLIn2.Name = "tbLLIn2"
        Me.tbLLIn2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbLLIn2.Size = New System.Drawing.Size(88, 23)
        Me.tbLLIn2.TabIndex = 41
        Me.tbLLIn2.Text = "0"
        Me.tbLLIn2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbLLIn1
        '
        Me.tbLLIn1.AcceptsTab = True
        Me.tbLLIn1.Location = New System.Drawing.Point(224, 312)
        Me.tbLLIn1.MaxLength = 10
        Me.tbLLIn1.Name = "tbLLIn1"
        Me.tbLLIn1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbLLIn1.Size = New System.Drawing.Size(88, 23)
        Me.tbLLIn1.TabIndex = 40
        Me.tbLLIn1.Text = "0"
        Me.tbLLIn1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'pbLLCalc
        '
        Me.pbLLCalc.Location = New System.Drawing.Point(176, 432)
        Me.pbLLCalc.Name = "pbLLCalc"
        Me.pbLLCalc.Size = New System.Drawing.Size(120, 48)
        Me.pbLLCalc.TabIndex = 50
        Me.pbLLCalc.Text = "Calculate"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(48, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 16)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "Select Flow Unit:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(144, 16)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "Select Pressure Unit:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbLLFU
        '
        Me.cbLLFU.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLLFU.Items.AddRange(New Object() {"GPM", "L/min", "ml/min", "in³/min", "PPH", "gm/min"})
        Me.cbLLFU.Location = New System.Drawing.Point(176, 76)
        Me.cbLLFU.Name = "cbLLFU"
        Me.cbLLFU.Size = New System.Drawing.Size(144, 24)
        Me.cbLLFU.TabIndex = 27
        '
        'cbLLPU
        '
        Me.cbLLPU.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLLPU.Items.AddRange(New Object() {"PSI", "bar", "kPa", "kg/sq.cm", "mm Hg"})
        Me.cbLLPU.Location = New System.Drawing.Point(176, 44)
        Me.cbLLPU.Name = "cbLLPU"
        Me.cbLLPU.Size = New System.Drawing.Size(144, 24)
        Me.cbLLPU.TabIndex = 26
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbLLLohms)
        Me.GroupBox1.Controls.Add(Me.rbLLFlow)
        Me.GroupBox1.Controls.Add(Me.rbLLUpPress)
        Me.GroupBox1.Location = New System.Drawing.Point(24, 208)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(424, 48)
        Me.GroupBox1.TabIndex = 31
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Solve for..."
        '
        'rbLLLohms
        '
        Me.rbLLLohms.Checked = True
        Me.rbLLLohms.Location = New System.Drawing.Point(8, 16)
        Me.rbLLLohms.Name = "rbLLLohms"
        Me.rbLLLohms.Size = New System.Drawing.Size(104, 24)
        Me.rbLLLohms.TabIndex = 32
        Me.rbLLLohms.TabStop = True
        Me.rbLLLohms.Text = "Lohms"
        '
        'rbLLFlow
        '
        Me.rbLLFlow.Location = New System.Drawing.Point(112, 16)
        Me.rbLLFlow.Name = "rbLLFlow"
        Me.rbLLFlow.Size = New System.Drawing.Size(112, 24)
        Me.rbLLFlow.TabIndex = 33
        Me.rbLLFlow.Text = "Flow rate"
        '
        'rbLLUpPress
        '
        Me.rbLLUpPress.Location = New System.Drawing.Point(224, 16)
        Me.rbLLUpPress.Name = "rbLLUpPress"
        Me.rbLLUpPress.Size = New System.Drawing.Size(160, 24)
        Me.rbLLUpPress.TabIndex = 34
        Me.rbLLUpPress.Text = "Upstream Pressure"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(88, 288)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 24)
        Me.Label6.TabIndex = 62
        Me.Label6.Text = "Viscosity"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbGL
        '
        Me.tbGL.Controls.Add(Me.Label20)
        Me.tbGL.Controls.Add(Me.Label19)
        Me.tbGL.Controls.Add(Me.tbGLTCrit)
        Me.tbGL.Controls.Add(Me.lbGLSon)
        Me.tbGL.Controls.Add(Me.pbGlHelp)
        Me.tbGL.Controls.Add(Me.tbGLK)
        Me.tbGL.Controls.Add(Me.GroupBox2)
        Me.tbGL.Controls.Add(Me.lbGLOut1U)
        Me.tbGL.Controls.Add(Me.lbGLIn3U)
        Me.tbGL.Controls.Add(Me.lbGLIn2U)
        Me.tbGL.Controls.Add(Me.lbGLIn1U)
        Me.tbGL.Controls.Add(Me.lbGLOut1)
        Me.tbGL.Controls.Add(Me.lbGLIn3)
        Me.tbGL.Controls.Add(Me.lbGLIn2)
        Me.tbGL.Controls.Add(Me.lbGLIn1)
        Me.tbGL.Controls.Add(Me.tbGLOut1)
        Me.tbGL.Controls.Add(Me.tbGLIn3)
        Me.tbGL.Controls.Add(Me.tbGLIn2)
        Me.tbGL.Controls.Add(Me.tbGLIn1)
        Me.tbGL.Controls.Add(Me.cbGLTUnit)
        Me.tbGL.Controls.Add(Me.Label18)
        Me.tbGL.Controls.Add(Me.tbGLTemp)
        Me.tbGL.Controls.Add(Me.cbGLFU)
        Me.tbGL.Controls.Add(Me.cbGLPU)
        Me.tbGL.Controls.Add(Me.Label7)
        Me.tbGL.Controls.Add(Me.Label12)
        Me.tbGL.Controls.Add(Me.Label9)
        Me.tbGL.Controls.Add(Me.Label8)
        Me.tbGL.Controls.Add(Me.cbGLGasSel)
        Me.tbGL.Controls.Add(Me.pbGLCAL)
        Me.tbGL.Controls.Add(Me.pbGLExit)
        Me.tbGL.Controls.Add(Me.tbGLPCrit)
        Me.tbGL.Controls.Add(Me.lbGLCPUnit)
        Me.tbGL.Controls.Add(Me.lbGLCTUnit)
        Me.tbGL.Controls.Add(Me.Label22)
        Me.tbGL.Location = New System.Drawing.Point(4, 25)
        Me.tbGL.Name = "tbGL"
        Me.tbGL.Size = New System.Drawing.Size(480, 491)
        Me.tbGL.TabIndex = 1
        Me.tbGL.Text = "Gas Lohms"
        Me.tbGL.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label20.Location = New System.Drawing.Point(344, 80)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(112, 16)
        Me.Label20.TabIndex = 98
        Me.Label20.Text = "Critical Pressure"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label19.Location = New System.Drawing.Point(344, 24)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(136, 16)
        Me.Label19.TabIndex = 97
        Me.Label19.Text = "Critical Temperature"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbGLTCrit
        '
        Me.tbGLTCrit.AcceptsTab = True
        Me.tbGLTCrit.Location = New System.Drawing.Point(344, 48)
        Me.tbGLTCrit.MaxLength = 10
        Me.tbGLTCrit.Name = "tbGLTCrit"
        Me.tbGLTCrit.ReadOnly = True
        Me.tbGLTCrit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbGLTCrit.Size = New System.Drawing.Size(56, 23)
        Me.tbGLTCrit.TabIndex = 96
        Me.tbGLTCrit.TabStop = False
        Me.tbGLTCrit.Text = "0"
        Me.tbGLTCrit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbGLSon
        '
        Me.lbGLSon.Location = New System.Drawing.Point(120, 344)
        Me.lbGLSon.Name = "lbGLSon"
        Me.lbGLSon.Size = New System.Drawing.Size(272, 24)
        Me.lbGLSon.TabIndex = 95
        Me.lbGLSon.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pbGlHelp
        '
        Me.pbGlHelp.Location = New System.Drawing.Point(32, 432)
        Me.pbGlHelp.Name = "pbGlHelp"
        Me.pbGlHelp.Size = New System.Drawing.Size(120, 48)
        Me.pbGlHelp.TabIndex = 88
        Me.pbGlHelp.Text = "Help"
        '
        'tbGLK
        '
        Me.tbGLK.Location = New System.Drawing.Point(160, 152)
        Me.tbGLK.MaxLength = 10
        Me.tbGLK.Name = "tbGLK"
        Me.tbGLK.ReadOnly = True
        Me.tbGLK.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tbGLK.Size = New System.Drawing.Size(120, 23)
        Me.tbGLK.TabIndex = 93
        Me.tbGLK.TabStop = False
        Me.tbGLK.Text = "1"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbGLLohms)
        Me.GroupBox2.Controls.Add(Me.rbGLFlow)
        Me.GroupBox2.Controls.Add(Me.rbGLUpPres)
        Me.GroupBox2.Location = New System.Drawing.Point(32, 192)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(424, 48)
        Me.GroupBox2.TabIndex = 79
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Solve for..."
        '
        'rbGLLohms
        '
        Me.rbGLLohms.Checked = True
        Me.rbGLLohms.Location = New System.Drawing.Point(8, 16)
        Me.rbGLLohms.Name = "rbGLLohms"
        Me.rbGLLohms.Size = New System.Drawing.Size(104, 24)
        Me.rbGLLohms.TabIndex = 79
        Me.rbGLLohms.TabStop = True
        Me.rbGLLohms.Text = "Lohms"
        '
        'rbGLFlow
        '
        Me.rbGLFlow.Location = New System.Drawing.Point(112, 16)
        Me.rbGLFlow.Name = "rbGLFlow"
        Me.rbGLFlow.Size = New System.Drawing.Size(112, 24)
        Me.rbGLFlow.TabIndex = 33
        Me.rbGLFlow.Text = "Flowrate"
        '
        'rbGLUpPres
        '
        Me.rbGLUpPres.Location = New System.Drawing.Point(224, 16)
        Me.rbGLUpPres.Name = "rbGLUpPres"
        Me.rbGLUpPres.Size = New System.Drawing.Size(176, 24)
        Me.rbGLUpPres.TabIndex = 34
        Me.rbGLUpPres.Text = "Upstream Pressure"
        '
        'lbGLOut1U
        '
        Me.lbGLOut1U.Location = New System.Drawing.Point(312, 376)
        Me.lbGLOut1U.Name = "lbGLOut1U"
        Me.lbGLOut1U.Size = New System.Drawing.Size(80, 24)
        Me.lbGLOut1U.TabIndex = 90
        Me.lbGLOut1U.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbGLIn3U
        '
        Me.lbGLIn3U.Location = New System.Drawing.Point(312, 312)
        Me.lbGLIn3U.Name = "lbGLIn3U"
        Me.lbGLIn3U.Size = New System.Drawing.Size(80, 24)
        Me.lbGLIn3U.TabIndex = 89
        Me.lbGLIn3U.Text = "GPM"
        Me.lbGLIn3U.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbGLIn2U
        '
        Me.lbGLIn2U.Location = New System.Drawing.Point(312, 288)
        Me.lbGLIn2U.Name = "lbGLIn2U"
        Me.lbGLIn2U.Size = New System.Drawing.Size(80, 24)
        Me.lbGLIn2U.TabIndex = 88
        Me.lbGLIn2U.Text = "psia"
        Me.lbGLIn2U.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbGLIn1U
        '
        Me.lbGLIn1U.Location = New System.Drawing.Point(312, 264)
        Me.lbGLIn1U.Name = "lbGLIn1U"
        Me.lbGLIn1U.Size = New System.Drawing.Size(80, 24)
        Me.lbGLIn1U.TabIndex = 87
        Me.lbGLIn1U.Text = "psia"
        Me.lbGLIn1U.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbGLOut1
        '
        Me.lbGLOut1.Location = New System.Drawing.Point(16, 376)
        Me.lbGLOut1.Name = "lbGLOut1"
        Me.lbGLOut1.Size = New System.Drawing.Size(184, 24)
        Me.lbGLOut1.TabIndex = 86
        Me.lbGLOut1.Text = "Lohms"
        Me.lbGLOut1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbGLIn3
        '
        Me.lbGLIn3.Location = New System.Drawing.Point(16, 312)
        Me.lbGLIn3.Name = "lbGLIn3"
        Me.lbGLIn3.Size = New System.Drawing.Size(184, 24)
        Me.lbGLIn3.TabIndex = 85
        Me.lbGLIn3.Text = "Flowrate"
        Me.lbGLIn3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbGLIn2
        '
        Me.lbGLIn2.Location = New System.Drawing.Point(16, 288)
        Me.lbGLIn2.Name = "lbGLIn2"
        Me.lbGLIn2.Size = New System.Drawing.Size(184, 24)
        Me.lbGLIn2.TabIndex = 84
        Me.lbGLIn2.Text = "Downstream Pressure"
        Me.lbGLIn2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbGLIn1
        '
        Me.lbGLIn1.Location = New System.Drawing.Point(16, 264)
        Me.lbGLIn1.Name = "lbGLIn1"
        Me.lbGLIn1.Size = New System.Drawing.Size(184, 24)
        Me.lbGLIn1.TabIndex = 83
        Me.lbGLIn1.Text = "Upstream Pressure"
        Me.lbGLIn1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbGLOut1
        '
        Me.tbGLOut1.Location = New System.Drawing.Point(216, 376)
        Me.tbGLOut1.MaxLength = 10
        Me.tbGLOut1.Name = "tbGLOut1"
        Me.tbGLOut1.ReadOnly = True
        Me.tbGLOut1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbGLOut1.Size = New System.Drawing.Size(88, 23)
        Me.tbGLOut1.TabIndex = 82
        Me.tbGLOut1.TabStop = False
        Me.tbGLOut1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbGLIn3
        '
        Me.tbGLIn3.AcceptsTab = True
        Me.tbGLIn3.Location = New System.Drawing.Point(216, 312)
        Me.tbGLIn3.MaxLength = 10
        Me.tbGLIn3.Name = "tbGLIn3"
        Me.tbGLIn3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbGLIn3.Size = New System.Drawing.Size(88, 23)
        Me.tbGLIn3.TabIndex = 87
        Me.tbGLIn3.Text = "0"
        Me.tbGLIn3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbGLIn2
        '
        Me.tbGLIn2.AcceptsTab = True
        Me.tbGLIn2.Location = New System.Drawing.Point(216, 288)
        Me.tbGLIn2.MaxLength = 10
        Me.tbGLIn2.Name = "tbGLIn2"
        Me.tbGLIn2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbGLIn2.Size = New System.Drawing.Size(88, 23)
        Me.tbGLIn2.TabIndex = 86
        Me.tbGLIn2.Text = "0"
        Me.tbGLIn2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbGLIn1
        '
        Me.tbGLIn1.AcceptsTab = True
        Me.tbGLIn1.Location = New System.Drawing.Point(216, 264)
        Me.tbGLIn1.MaxLength = 10
        Me.tbGLIn1.Name = "tbGLIn1"
        Me.tbGLIn1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbGLIn1.Size = New System.Drawing.Size(88, 23)
        Me.tbGLIn1.TabIndex = 85
        Me.tbGLIn1.Text = "0"
        Me.tbGLIn1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cbGLTUnit
        '
        Me.cbGLTUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbGLTUnit.ItemHeight = 16
        Me.cbGLTUnit.Items.AddRange(New Object() {"°F", "°C"})
        Me.cbGLTUnit.Location = New System.Drawing.Point(232, 120)
        Me.cbGLTUnit.Name = "cbGLTUnit"
        Me.cbGLTUnit.Size = New System.Drawing.Size(48, 24)
        Me.cbGLTUnit.TabIndex = 78
        '
        'Label18
        '
        Me.Label18.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label18.Location = New System.Drawing.Point(40, 120)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(112, 16)
        Me.Label18.TabIndex = 77
        Me.Label18.Text = "Temperature:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbGLTemp
        '
        Me.tbGLTemp.Location = New System.Drawing.Point(160, 120)
        Me.tbGLTemp.MaxLength = 5
        Me.tbGLTemp.Name = "tbGLTemp"
        Me.tbGLTemp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbGLTemp.Size = New System.Drawing.Size(64, 23)
        Me.tbGLTemp.TabIndex = 76
        Me.tbGLTemp.Text = "70"
        Me.tbGLTemp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cbGLFU
        '
        Me.cbGLFU.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbGLFU.ItemHeight = 16
        Me.cbGLFU.Items.AddRange(New Object() {"SLPM", "SCFM", "in^3/min", "mL/min", "PPH", "lbm/s", "kg/min", "gm/min"})
        Me.cbGLFU.Location = New System.Drawing.Point(160, 88)
        Me.cbGLFU.Name = "cbGLFU"
        Me.cbGLFU.Size = New System.Drawing.Size(144, 24)
        Me.cbGLFU.TabIndex = 75
        '
        'cbGLPU
        '
        Me.cbGLPU.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbGLPU.ItemHeight = 16
        Me.cbGLPU.Items.AddRange(New Object() {"psia", "psig", "bar", "kPa", "mm Hg"})
        Me.cbGLPU.Location = New System.Drawing.Point(160, 56)
        Me.cbGLPU.Name = "cbGLPU"
        Me.cbGLPU.Size = New System.Drawing.Size(144, 24)
        Me.cbGLPU.TabIndex = 74
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(40, 88)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(112, 16)
        Me.Label7.TabIndex = 73
        Me.Label7.Text = "Select Flow Unit:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(16, 56)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(136, 16)
        Me.Label12.TabIndex = 72
        Me.Label12.Text = "Select Pressure Unit:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label9.Location = New System.Drawing.Point(32, 152)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(120, 16)
        Me.Label9.TabIndex = 66
        Me.Label9.Text = "Units Constant ""K"":"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label8.Location = New System.Drawing.Point(40, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(112, 16)
        Me.Label8.TabIndex = 63
        Me.Label8.Text = "Select Gas:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbGLGasSel
        '
        Me.cbGLGasSel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbGLGasSel.ItemHeight = 16
        Me.cbGLGasSel.Items.AddRange(New Object() {"Air", "Hydrogen", "Helium", "Neon", "Natural Gas", "Nitrogen", "Carbon Monoxide", "Ethane", "Oxygen", "Argon", "Carbon Dioxide", "Nitrous Oxide", "Sulphur Dioxide", "Freon-12"})
        Me.cbGLGasSel.Location = New System.Drawing.Point(160, 24)
        Me.cbGLGasSel.Name = "cbGLGasSel"
        Me.cbGLGasSel.Size = New System.Drawing.Size(144, 24)
        Me.cbGLGasSel.TabIndex = 51
        '
        'pbGLCAL
        '
        Me.pbGLCAL.BackColor = System.Drawing.SystemColors.Control
        Me.pbGLCAL.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pbGLCAL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.pbGLCAL.Location = New System.Drawing.Point(184, 432)
        Me.pbGLCAL.Name = "pbGLCAL"
        Me.pbGLCAL.Size = New System.Drawing.Size(120, 48)
        Me.pbGLCAL.TabIndex = 89
        Me.pbGLCAL.Text = "Calculate"
        Me.pbGLCAL.UseVisualStyleBackColor = False
        '
        'pbGLExit
        '
        Me.pbGLExit.BackColor = System.Drawing.SystemColors.Control
        Me.pbGLExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pbGLExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.pbGLExit.Location = New System.Drawing.Point(336, 432)
        Me.pbGLExit.Name = "pbGLExit"
        Me.pbGLExit.Size = New System.Drawing.Size(120, 48)
        Me.pbGLExit.TabIndex = 90
        Me.pbGLExit.Text = "Exit"
        Me.pbGLExit.UseVisualStyleBackColor = False
        '
        'tbGLPCrit
        '
        Me.tbGLPCrit.AcceptsTab = True
        Me.tbGLPCrit.Location = New System.Drawing.Point(344, 104)
        Me.tbGLPCrit.MaxLength = 10
        Me.tbGLPCrit.Name = "tbGLPCrit"
        Me.tbGLPCrit.ReadOnly = True
        Me.tbGLPCrit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbGLPCrit.Size = New System.Drawing.Size(56, 23)
        Me.tbGLPCrit.TabIndex = 96
        Me.tbGLPCrit.TabStop = False
        Me.tbGLPCrit.Text = "0"
        Me.tbGLPCrit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbGLCPUnit
        '
        Me.lbGLCPUnit.Location = New System.Drawing.Point(408, 104)
        Me.lbGLCPUnit.Name = "lbGLCPUnit"
        Me.lbGLCPUnit.Size = New System.Drawing.Size(64, 24)
        Me.lbGLCPUnit.TabIndex = 88
        Me.lbGLCPUnit.Text = "psia"
        Me.lbGLCPUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbGLCTUnit
        '
        Me.lbGLCTUnit.Location = New System.Drawing.Point(408, 48)
        Me.lbGLCTUnit.Name = "lbGLCTUnit"
        Me.lbGLCTUnit.Size = New System.Drawing.Size(64, 24)
        Me.lbGLCTUnit.TabIndex = 88
        Me.lbGLCTUnit.Text = "psia"
        Me.lbGLCTUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label22.Location = New System.Drawing.Point(344, 144)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(112, 32)
        Me.Label22.TabIndex = 98
        Me.Label22.Text = "See help for more information."
        '
        'tbVisc
        '
        Me.tbVisc.Controls.Add(Me.Label27)
        Me.tbVisc.Controls.Add(Me.viscCalcPB)
        Me.tbVisc.Controls.Add(Me.viscCalcOutput)
        Me.tbVisc.Controls.Add(Me.Label23)
        Me.tbVisc.Controls.Add(Me.viscCalcTempBox)
        Me.tbVisc.Controls.Add(Me.Label24)
        Me.tbVisc.Controls.Add(Me.viscCalcTempText)
        Me.tbVisc.Controls.Add(Me.Label25)
        Me.tbVisc.Controls.Add(Me.viscCalcLiqBox)
        Me.tbVisc.Controls.Add(Me.viscCalcVisc)
        Me.tbVisc.Controls.Add(Me.viscCalcSG)
        Me.tbVisc.Controls.Add(Me.Label26)
        Me.tbVisc.Location = New System.Drawing.Point(4, 25)
        Me.tbVisc.Name = "tbVisc"
        Me.tbVisc.Padding = New System.Windows.Forms.Padding(3)
        Me.tbVisc.Size = New System.Drawing.Size(480, 491)
        Me.tbVisc.TabIndex = 3
        Me.tbVisc.Text = "Viscosity"
        Me.tbVisc.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(328, 151)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(35, 24)
        Me.Label27.TabIndex = 94
        Me.Label27.Text = "cS"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'viscCalcPB
        '
        Me.viscCalcPB.BackColor = System.Drawing.SystemColors.Control
        Me.viscCalcPB.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.viscCalcPB.ForeColor = System.Drawing.SystemColors.ControlText
        Me.viscCalcPB.Location = New System.Drawing.Point(180, 419)
        Me.viscCalcPB.Name = "viscCalcPB"
        Me.viscCalcPB.Size = New System.Drawing.Size(120, 48)
        Me.viscCalcPB.TabIndex = 93
        Me.viscCalcPB.Text = "Calculate"
        Me.viscCalcPB.UseVisualStyleBackColor = False
        '
        'viscCalcOutput
        '
        Me.viscCalcOutput.Location = New System.Drawing.Point(77, 207)
        Me.viscCalcOutput.Multiline = True
        Me.viscCalcOutput.Name = "viscCalcOutput"
        Me.viscCalcOutput.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.viscCalcOutput.Size = New System.Drawing.Size(322, 192)
        Me.viscCalcOutput.TabIndex = 73
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(98, 122)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(120, 24)
        Me.Label23.TabIndex = 72
        Me.Label23.Text = "Specific Gravity"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'viscCalcTempBox
        '
        Me.viscCalcTempBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.viscCalcTempBox.Items.AddRange(New Object() {"°F", "°C", "°R", "°K"})
        Me.viscCalcTempBox.Location = New System.Drawing.Point(274, 65)
        Me.viscCalcTempBox.Name = "viscCalcTempBox"
        Me.viscCalcTempBox.Size = New System.Drawing.Size(48, 24)
        Me.viscCalcTempBox.TabIndex = 70
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(74, 69)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(112, 16)
        Me.Label24.TabIndex = 69
        Me.Label24.Text = "Temperature:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'viscCalcTempText
        '
        Me.viscCalcTempText.AcceptsTab = True
        Me.viscCalcTempText.Location = New System.Drawing.Point(202, 66)
        Me.viscCalcTempText.MaxLength = 5
        Me.viscCalcTempText.Name = "viscCalcTempText"
        Me.viscCalcTempText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.viscCalcTempText.Size = New System.Drawing.Size(64, 23)
        Me.viscCalcTempText.TabIndex = 68
        Me.viscCalcTempText.Text = "80"
        Me.viscCalcTempText.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label25.Location = New System.Drawing.Point(74, 27)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(112, 16)
        Me.Label25.TabIndex = 67
        Me.Label25.Text = "Select Liquid:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'viscCalcLiqBox
        '
        Me.viscCalcLiqBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.viscCalcLiqBox.Items.AddRange(New Object() {"CTFE AO-2 (devel)", "#2 Diesel Oil", "MIL-C-7024", "MIL-H-5606", "MIL-H-83282", "MIL-L-7808", "MIL-L-23699", "MIL-T-5624 (JP-4)", "MIL-T-5624 (JP-5)", "SAE #10 Oil", "Silicone (200 cS)", "Skydrol LD-4", "Skydrol 500B-4", "Water", "Isopropyl Alcohol", "Transaqua H"})
        Me.viscCalcLiqBox.Location = New System.Drawing.Point(202, 23)
        Me.viscCalcLiqBox.Name = "viscCalcLiqBox"
        Me.viscCalcLiqBox.Size = New System.Drawing.Size(144, 24)
        Me.viscCalcLiqBox.TabIndex = 66
        '
        'viscCalcVisc
        '
        Me.viscCalcVisc.Location = New System.Drawing.Point(234, 151)
        Me.viscCalcVisc.MaxLength = 8
        Me.viscCalcVisc.Name = "viscCalcVisc"
        Me.viscCalcVisc.ReadOnly = True
        Me.viscCalcVisc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.viscCalcVisc.Size = New System.Drawing.Size(88, 23)
        Me.viscCalcVisc.TabIndex = 65
        Me.viscCalcVisc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'viscCalcSG
        '
        Me.viscCalcSG.Location = New System.Drawing.Point(234, 122)
        Me.viscCalcSG.MaxLength = 8
        Me.viscCalcSG.Name = "viscCalcSG"
        Me.viscCalcSG.ReadOnly = True
        Me.viscCalcSG.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.viscCalcSG.Size = New System.Drawing.Size(88, 23)
        Me.viscCalcSG.TabIndex = 64
        Me.viscCalcSG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(98, 151)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(120, 24)
        Me.Label26.TabIndex = 71
        Me.Label26.Text = "Viscosity"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbHole
        '
        Me.tbHole.Controls.Add(Me.hsOutputUnits)
        Me.tbHole.Controls.Add(Me.hsOutputName)
        Me.tbHole.Controls.Add(Me.hsInputName)
        Me.tbHole.Controls.Add(Me.hsInputUnits)
        Me.tbHole.Controls.Add(Me.hsOutputBox)
        Me.tbHole.Controls.Add(Me.hsInputBox)
        Me.tbHole.Controls.Add(Me.hsUnitsCB)
        Me.tbHole.Controls.Add(Me.hsSolveBox)
        Me.tbHole.Controls.Add(Me.hsCalcPB)
        Me.tbHole.Location = New System.Drawing.Point(4, 25)
        Me.tbHole.Name = "tbHole"
        Me.tbHole.Padding = New System.Windows.Forms.Padding(3)
        Me.tbHole.Size = New System.Drawing.Size(480, 491)
        Me.tbHole.TabIndex = 4
        Me.tbHole.Text = "Hole Size"
        Me.tbHole.UseVisualStyleBackColor = True
        '
        'hsOutputUnits
        '
        Me.hsOutputUnits.Location = New System.Drawing.Point(304, 195)
        Me.hsOutputUnits.Name = "hsOutputUnits"
        Me.hsOutputUnits.Size = New System.Drawing.Size(80, 24)
        Me.hsOutputUnits.TabIndex = 103
        Me.hsOutputUnits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'hsOutputName
        '
        Me.hsOutputName.Location = New System.Drawing.Point(15, 195)
        Me.hsOutputName.Name = "hsOutputName"
        Me.hsOutputName.Size = New System.Drawing.Size(176, 24)
        Me.hsOutputName.TabIndex = 101
        Me.hsOutputName.Text = "Lohms"
        Me.hsOutputName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hsInputName
        '
        Me.hsInputName.Location = New System.Drawing.Point(15, 163)
        Me.hsInputName.Name = "hsInputName"
        Me.hsInputName.Size = New System.Drawing.Size(176, 24)
        Me.hsInputName.TabIndex = 100
        Me.hsInputName.Text = "Hole Size"
        Me.hsInputName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hsInputUnits
        '
        Me.hsInputUnits.Location = New System.Drawing.Point(303, 163)
        Me.hsInputUnits.Name = "hsInputUnits"
        Me.hsInputUnits.Size = New System.Drawing.Size(80, 24)
        Me.hsInputUnits.TabIndex = 98
        Me.hsInputUnits.Text = "in"
        Me.hsInputUnits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'hsOutputBox
        '
        Me.hsOutputBox.Location = New System.Drawing.Point(207, 195)
        Me.hsOutputBox.MaxLength = 9
        Me.hsOutputBox.Name = "hsOutputBox"
        Me.hsOutputBox.ReadOnly = True
        Me.hsOutputBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hsOutputBox.Size = New System.Drawing.Size(88, 23)
        Me.hsOutputBox.TabIndex = 102
        Me.hsOutputBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'hsInputBox
        '
        Me.hsInputBox.AcceptsTab = True
        Me.hsInputBox.Location = New System.Drawing.Point(207, 163)
        Me.hsInputBox.MaxLength = 10
        Me.hsInputBox.Name = "hsInputBox"
        Me.hsInputBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hsInputBox.Size = New System.Drawing.Size(88, 23)
        Me.hsInputBox.TabIndex = 99
        Me.hsInputBox.Text = "0"
        Me.hsInputBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'hsUnitsCB
        '
        Me.hsUnitsCB.AutoCompleteCustomSource.AddRange(New String() {"inches", "millimeters"})
        Me.hsUnitsCB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hsUnitsCB.ItemHeight = 16
        Me.hsUnitsCB.Items.AddRange(New Object() {"inches", "millimeters"})
        Me.hsUnitsCB.Location = New System.Drawing.Point(168, 107)
        Me.hsUnitsCB.Name = "hsUnitsCB"
        Me.hsUnitsCB.Size = New System.Drawing.Size(144, 24)
        Me.hsUnitsCB.TabIndex = 97
        '
        'hsSolveBox
        '
        Me.hsSolveBox.Controls.Add(Me.hsLohmsRB)
        Me.hsSolveBox.Controls.Add(Me.hsHoleSizeRB)
        Me.hsSolveBox.Location = New System.Drawing.Point(102, 41)
        Me.hsSolveBox.Name = "hsSolveBox"
        Me.hsSolveBox.Size = New System.Drawing.Size(277, 48)
        Me.hsSolveBox.TabIndex = 96
        Me.hsSolveBox.TabStop = False
        Me.hsSolveBox.Text = "Solve for..."
        '
        'hsLohmsRB
        '
        Me.hsLohmsRB.Checked = True
        Me.hsLohmsRB.Location = New System.Drawing.Point(23, 16)
        Me.hsLohmsRB.Name = "hsLohmsRB"
        Me.hsLohmsRB.Size = New System.Drawing.Size(104, 24)
        Me.hsLohmsRB.TabIndex = 79
        Me.hsLohmsRB.TabStop = True
        Me.hsLohmsRB.Text = "Lohms"
        '
        'hsHoleSizeRB
        '
        Me.hsHoleSizeRB.Location = New System.Drawing.Point(158, 16)
        Me.hsHoleSizeRB.Name = "hsHoleSizeRB"
        Me.hsHoleSizeRB.Size = New System.Drawing.Size(87, 24)
        Me.hsHoleSizeRB.TabIndex = 33
        Me.hsHoleSizeRB.Text = "Hole Size"
        '
        'hsCalcPB
        '
        Me.hsCalcPB.BackColor = System.Drawing.SystemColors.Control
        Me.hsCalcPB.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hsCalcPB.ForeColor = System.Drawing.SystemColors.ControlText
        Me.hsCalcPB.Location = New System.Drawing.Point(180, 267)
        Me.hsCalcPB.Name = "hsCalcPB"
        Me.hsCalcPB.Size = New System.Drawing.Size(120, 48)
        Me.hsCalcPB.TabIndex = 92
        Me.hsCalcPB.Text = "Calculate"
        Me.hsCalcPB.UseVisualStyleBackColor = False
        '
        'tbSales
        '
        Me.tbSales.Controls.Add(Me.PictureBox1)
        Me.tbSales.Controls.Add(Me.LinkLabel1)
        Me.tbSales.Controls.Add(Me.Label14)
        Me.tbSales.Controls.Add(Me.Label15)
        Me.tbSales.Controls.Add(Me.Label1)
        Me.tbSales.Controls.Add(Me.Label13)
        Me.tbSales.Controls.Add(Me.Label11)
        Me.tbSales.Controls.Add(Me.Label10)
        Me.tbSales.Controls.Add(Me.Label2)
        Me.tbSales.Location = New System.Drawing.Point(4, 25)
        Me.tbSales.Name = "tbSales"
        Me.tbSales.Size = New System.Drawing.Size(480, 491)
        Me.tbSales.TabIndex = 2
        Me.tbSales.Text = "Sales"
        Me.tbSales.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(102, 27)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(258, 123)
        Me.PictureBox1.TabIndex = 58
        Me.PictureBox1.TabStop = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(64, 432)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(168, 24)
        Me.LinkLabel1.TabIndex = 57
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "www.flowparts.example"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(96, 384)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(369, 24)
        Me.Label14.TabIndex = 56
        Me.Label14.Text = "555 010-0101 (Technical Information)"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(48, 360)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(376, 24)
        Me.Label15.TabIndex = 55
        Me.Label15.Text = "Fax:  555 010-0102 (Order Entry)"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(48, 288)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(192, 24)
        Me.Label1.TabIndex = 54
        Me.Label1.Text = "Tel: 555 010-0100"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(88, 312)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(152, 24)
        Me.Label13.TabIndex = 53
        Me.Label13.Text = "555 010-0103"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(48, 240)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(280, 24)
        Me.Label11.TabIndex = 52
        Me.Label11.Text = "Sampletown, ST 00000-0000"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(48, 216)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(328, 24)
        Me.Label10.TabIndex = 51
        Me.Label10.Text = "1 Sample Road, PO Box 100"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(48, 192)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(248, 24)
        Me.Label2.TabIndex = 49
        Me.Label2.Text = "Example Flow Company"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MenuAbout
        '
        Me.MenuAbout.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem2, Me.MenuItem1})
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 0
        Me.MenuItem2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miPrintPre, Me.miExit})
        Me.MenuItem2.Text = "File"
        '
        'miPrintPre
        '
        Me.miPrintPre.Index = 0
        Me.miPrintPre.Text = "Print"
        '
        'miExit
        '
        Me.miExit.Index = 1
        Me.miExit.Text = "Exit"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 1
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuWhyLohms, Me.MenuAbt})
        Me.MenuItem1.Text = "Info"
        '
        'MenuWhyLohms
        '
        Me.MenuWhyLohms.Index = 0
        Me.MenuWhyLohms.Text = "Why Lohms?"
        '
        'MenuAbt
        '
        Me.MenuAbt.Index = 1
        Me.MenuAbt.Text = "About"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument
        '
        'PrintPreviewDialog
        '
        Me.PrintPreviewDialog.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog.Enabled = True
        Me.PrintPreviewDialog.Icon = CType(resources.GetObject("PrintPreviewDialog.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog.Name = "PrintPreviewDialog"
        Me.PrintPreviewDialog.Visible = False
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(512, 537)
        Me.Controls.Add(Me.TabControl1)
        Me.MaximizeBox = False
        Me.Menu = Me.MenuAbout
        Me.Name = "Form1"
        Me.Text = "Example Flow Company"
        Me.TabControl1.ResumeLayout(False)
        Me.tbLL.ResumeLayout(False)
        Me.tbLL.PerformLayout()
        Me.gbLLVFAC.ResumeLayout(False)
        Me.gbLLVFAC.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.tbGL.ResumeLayout(False)
        Me.tbGL.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.tbVisc.ResumeLayout(False)
        Me.tbVisc.PerformLayout()
        Me.tbHole.ResumeLayout(False)
        Me.tbHole.PerformLayout()
        Me.hsSolveBox.ResumeLayout(False)
        Me.tbSales.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
