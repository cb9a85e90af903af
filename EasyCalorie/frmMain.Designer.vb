Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents valAA1H As System.Windows.Forms.NumericUpDown
    Friend WithEvents valAA2H As System.Windows.Forms.NumericUpDown
    Friend WithEvents valAA3H As System.Windows.Forms.NumericUpDown
    Friend WithEvents valAA4H As System.Windows.Forms.NumericUpDown
    Friend WithEvents valAA1M As System.Windows.Forms.NumericUpDown
    Friend WithEvents valAA2M As System.Windows.Forms.NumericUpDown
    Friend WithEvents valAA3M As System.Windows.Forms.NumericUpDown
    Friend WithEvents valAA4M As System.Windows.Forms.NumericUpDown
    Friend WithEvents valSleepingH As System.Windows.Forms.NumericUpDown
    Friend WithEvents valSleepingM As System.Windows.Forms.NumericUpDown
    Friend WithEvents valEatingM As System.Windows.Forms.NumericUpDown
    Friend WithEvents valEatingH As System.Windows.Forms.NumericUpDown
    Friend WithEvents valInactiveH As System.Windows.Forms.NumericUpDown
    Friend WithEvents valInactiveM As System.Windows.Forms.NumericUpDown
    Friend WithEvents valWorkingH As System.Windows.Forms.NumericUpDown
    Friend WithEvents valWorkingM As System.Windows.Forms.NumericUpDown
    Friend WithEvents valTransportM As System.Windows.Forms.NumericUpDown
    Friend WithEvents valTransportH As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblR1 As System.Windows.Forms.Label
    Friend WithEvents lblR2 As System.Windows.Forms.Label
    Friend WithEvents lblR3 As System.Windows.Forms.Label
    Friend WithEvents lblR4 As System.Windows.Forms.Label
    Friend WithEvents lblAAH As System.Windows.Forms.Label
    Friend WithEvents lblAAM As System.Windows.Forms.Label
    Friend WithEvents lblM As System.Windows.Forms.Label
    Friend WithEvents lblH As System.Windows.Forms.Label
    Friend WithEvents valTransport As System.Windows.Forms.ComboBox
    Friend WithEvents valWorking As System.Windows.Forms.ComboBox
    Friend WithEvents navRep As System.Windows.Forms.Label
    Friend WithEvents valHeight1 As System.Windows.Forms.TextBox
    Friend WithEvents valHeight2 As System.Windows.Forms.TextBox
    Friend WithEvents lblRepTxt1 As System.Windows.Forms.Label
    Friend WithEvents lblBMI As System.Windows.Forms.Label
    Friend WithEvents lblDEN As System.Windows.Forms.Label
    Friend WithEvents txtBMI As System.Windows.Forms.RichTextBox
    Friend WithEvents txtDEN As System.Windows.Forms.RichTextBox
    Friend WithEvents lblMNTitle As System.Windows.Forms.Label
    Friend WithEvents lblCarb As System.Windows.Forms.Label
    Friend WithEvents lblFat As System.Windows.Forms.Label
    Friend WithEvents lblProtein As System.Windows.Forms.Label
    Friend WithEvents lblVegetables As System.Windows.Forms.Label
    Friend WithEvents lblOil As System.Windows.Forms.Label
    Friend WithEvents lblFoodGroups As System.Windows.Forms.Label
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents lblGrains As System.Windows.Forms.Label
    Friend WithEvents lblFruits As System.Windows.Forms.Label
    Friend WithEvents lblMilk As System.Windows.Forms.Label
    Friend WithEvents lblMeatAndBeans As System.Windows.Forms.Label
    Friend WithEvents btGrains As System.Windows.Forms.Label
    Friend WithEvents btVegetables As System.Windows.Forms.Label
    Friend WithEvents btFruits As System.Windows.Forms.Label
    Friend WithEvents btMilk As System.Windows.Forms.Label
    Friend WithEvents btMeatAndBeans As System.Windows.Forms.Label
    Friend WithEvents btOil As System.Windows.Forms.Label
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents lblDarkgreenVeg As System.Windows.Forms.Label
    Friend WithEvents txtVary As System.Windows.Forms.Label
    Friend WithEvents lblOtherVeg As System.Windows.Forms.Label
    Friend WithEvents lblOrangeVeg As System.Windows.Forms.Label
    Friend WithEvents lblStarchyVeg As System.Windows.Forms.Label
    Friend WithEvents lblLegumes As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents btnDarkGreenVeg As System.Windows.Forms.Label
    Friend WithEvents btnOrangeVeg As System.Windows.Forms.Label
    Friend WithEvents btnLegumes As System.Windows.Forms.Label
    Friend WithEvents btnStarchyVeg As System.Windows.Forms.Label
    Friend WithEvents btnOtherVeg As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents pbTime As System.Windows.Forms.ProgressBar
    Friend WithEvents lblTotalHour As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlLeft = New System.Windows.Forms.Panel
        Me.navWelc = New System.Windows.Forms.Label
        Me.navProf = New System.Windows.Forms.Label
        Me.navDay = New System.Windows.Forms.Label
        Me.navRep = New System.Windows.Forms.Label
        Me.pnlTop = New System.Windows.Forms.Panel
        Me.lblTitle = New System.Windows.Forms.Label
        Me.pnlSub = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnPrint = New System.Windows.Forms.Button
        Me.btnPrior = New System.Windows.Forms.Button
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.pnlCenter = New System.Windows.Forms.Panel
        Me.TabCntrl = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.txtPage1 = New System.Windows.Forms.RichTextBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.txtPage2 = New System.Windows.Forms.RichTextBox
        Me.lblFullName = New System.Windows.Forms.Label
        Me.valFullName = New System.Windows.Forms.TextBox
        Me.lblDateofBirth = New System.Windows.Forms.Label
        Me.valDateofBirth = New System.Windows.Forms.DateTimePicker
        Me.lblSex = New System.Windows.Forms.Label
        Me.valMale = New System.Windows.Forms.RadioButton
        Me.valFemale = New System.Windows.Forms.RadioButton
        Me.lblHeight = New System.Windows.Forms.Label
        Me.valHeight1 = New System.Windows.Forms.TextBox
        Me.valHeight2 = New System.Windows.Forms.TextBox
        Me.valHeightType = New System.Windows.Forms.ComboBox
        Me.lblWeight = New System.Windows.Forms.Label
        Me.valWeight = New System.Windows.Forms.TextBox
        Me.valWeightType = New System.Windows.Forms.ComboBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.txtPage3 = New System.Windows.Forms.RichTextBox
        Me.lblH = New System.Windows.Forms.Label
        Me.lblM = New System.Windows.Forms.Label
        Me.lblSleeping = New System.Windows.Forms.Label
        Me.valSleepingH = New System.Windows.Forms.NumericUpDown
        Me.valSleepingM = New System.Windows.Forms.NumericUpDown
        Me.lblEating = New System.Windows.Forms.Label
        Me.lblEatingDesc = New System.Windows.Forms.Label
        Me.valEatingH = New System.Windows.Forms.NumericUpDown
        Me.valEatingM = New System.Windows.Forms.NumericUpDown
        Me.lblInactive = New System.Windows.Forms.Label
        Me.lblInactiveDesc = New System.Windows.Forms.Label
        Me.valInactiveH = New System.Windows.Forms.NumericUpDown
        Me.valInactiveM = New System.Windows.Forms.NumericUpDown
        Me.lblWorking = New System.Windows.Forms.Label
        Me.valWorking = New System.Windows.Forms.ComboBox
        Me.valWorkingH = New System.Windows.Forms.NumericUpDown
        Me.valWorkingM = New System.Windows.Forms.NumericUpDown
        Me.lblTransport = New System.Windows.Forms.Label
        Me.valTransport = New System.Windows.Forms.ComboBox
        Me.valTransportH = New System.Windows.Forms.NumericUpDown
        Me.valTransportM = New System.Windows.Forms.NumericUpDown
        Me.lblAdditionalAct = New System.Windows.Forms.Label
        Me.lblAAH = New System.Windows.Forms.Label
        Me.lblAAM = New System.Windows.Forms.Label
        Me.lblR1 = New System.Windows.Forms.Label
        Me.valAA1 = New System.Windows.Forms.ComboBox
        Me.valAA1H = New System.Windows.Forms.NumericUpDown
        Me.valAA1M = New System.Windows.Forms.NumericUpDown
        Me.lblR2 = New System.Windows.Forms.Label
        Me.valAA2 = New System.Windows.Forms.ComboBox
        Me.valAA2H = New System.Windows.Forms.NumericUpDown
        Me.valAA2M = New System.Windows.Forms.NumericUpDown
        Me.lblR3 = New System.Windows.Forms.Label
        Me.valAA3 = New System.Windows.Forms.ComboBox
        Me.valAA3H = New System.Windows.Forms.NumericUpDown
        Me.valAA3M = New System.Windows.Forms.NumericUpDown
        Me.lblR4 = New System.Windows.Forms.Label
        Me.valAA4 = New System.Windows.Forms.ComboBox
        Me.valAA4H = New System.Windows.Forms.NumericUpDown
        Me.valAA4M = New System.Windows.Forms.NumericUpDown
        Me.pbTime = New System.Windows.Forms.ProgressBar
        Me.lblTotalHour = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.lblRepTxt1 = New System.Windows.Forms.Label
        Me.lblBMI = New System.Windows.Forms.Label
        Me.txtBMI = New System.Windows.Forms.RichTextBox
        Me.lblDEN = New System.Windows.Forms.Label
        Me.txtDEN = New System.Windows.Forms.RichTextBox
        Me.lblMNTitle = New System.Windows.Forms.Label
        Me.lblCarb = New System.Windows.Forms.Label
        Me.lblFat = New System.Windows.Forms.Label
        Me.lblProtein = New System.Windows.Forms.Label
        Me.lblFoodGroups = New System.Windows.Forms.Label
        Me.btGrains = New System.Windows.Forms.Label
        Me.lblGrains = New System.Windows.Forms.Label
        Me.btVegetables = New System.Windows.Forms.Label
        Me.lblVegetables = New System.Windows.Forms.Label
        Me.btFruits = New System.Windows.Forms.Label
        Me.lblFruits = New System.Windows.Forms.Label
        Me.btMilk = New System.Windows.Forms.Label
        Me.lblMilk = New System.Windows.Forms.Label
        Me.btMeatAndBeans = New System.Windows.Forms.Label
        Me.lblMeatAndBeans = New System.Windows.Forms.Label
        Me.btOil = New System.Windows.Forms.Label
        Me.lblOil = New System.Windows.Forms.Label
        Me.txtVary = New System.Windows.Forms.Label
        Me.btnDarkGreenVeg = New System.Windows.Forms.Label
        Me.lblDarkgreenVeg = New System.Windows.Forms.Label
        Me.btnOrangeVeg = New System.Windows.Forms.Label
        Me.lblOrangeVeg = New System.Windows.Forms.Label
        Me.btnLegumes = New System.Windows.Forms.Label
        Me.lblLegumes = New System.Windows.Forms.Label
        Me.btnStarchyVeg = New System.Windows.Forms.Label
        Me.lblStarchyVeg = New System.Windows.Forms.Label
        Me.btnOtherVeg = New System.Windows.Forms.Label
        Me.lblOtherVeg = New System.Windows.Forms.Label
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.pnlLeft.SuspendLayout()
        Me.pnlTop.SuspendLayout()
        Me.pnlSub.SuspendLayout()
        Me.pnlCenter.SuspendLayout()
        Me.TabCntrl.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.valSleepingH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valSleepingM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valEatingH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valEatingM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valInactiveH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valInactiveM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valWorkingH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valWorkingM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valTransportH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valTransportM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valAA1H, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valAA1M, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valAA2H, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valAA2M, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valAA3H, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valAA3M, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valAA4H, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valAA4M, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlLeft
        '
        Me.pnlLeft.BackColor = System.Drawing.Color.SteelBlue
        Me.pnlLeft.Controls.Add(Me.navWelc)
        Me.pnlLeft.Controls.Add(Me.navProf)
        Me.pnlLeft.Controls.Add(Me.navDay)
        Me.pnlLeft.Controls.Add(Me.navRep)
        Me.pnlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlLeft.Location = New System.Drawing.Point(0, 0)
        Me.pnlLeft.Name = "pnlLeft"
        Me.pnlLeft.Size = New System.Drawing.Size(160, 560)
        Me.pnlLeft.TabIndex = 3
        '
        'navWelc
        '
        Me.navWelc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.navWelc.ForeColor = System.Drawing.Color.White
        Me.navWelc.Location = New System.Drawing.Point(16, 72)
        Me.navWelc.Name = "navWelc"
        Me.navWelc.Size = New System.Drawing.Size(136, 20)
        Me.navWelc.TabIndex = 0
        Me.navWelc.Text = "Welcome"
        '
        'navProf
        '
        Me.navProf.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.navProf.ForeColor = System.Drawing.Color.White
        Me.navProf.Location = New System.Drawing.Point(16, 104)
        Me.navProf.Name = "navProf"
        Me.navProf.Size = New System.Drawing.Size(136, 20)
        Me.navProf.TabIndex = 1
        Me.navProf.Text = "Personal Details"
        '
        'navDay
        '
        Me.navDay.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.navDay.ForeColor = System.Drawing.Color.White
        Me.navDay.Location = New System.Drawing.Point(16, 136)
        Me.navDay.Name = "navDay"
        Me.navDay.Size = New System.Drawing.Size(136, 20)
        Me.navDay.TabIndex = 2
        Me.navDay.Text = "Daily Activities"
        '
        'navRep
        '
        Me.navRep.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.navRep.ForeColor = System.Drawing.Color.White
        Me.navRep.Location = New System.Drawing.Point(16, 168)
        Me.navRep.Name = "navRep"
        Me.navRep.Size = New System.Drawing.Size(136, 20)
        Me.navRep.TabIndex = 3
        Me.navRep.Text = "Report"
        '
        'pnlTop
        '
        Me.pnlTop.BackColor = System.Drawing.Color.White
        Me.pnlTop.Controls.Add(Me.lblTitle)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(160, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(640, 48)
        Me.pnlTop.TabIndex = 1
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(16, 12)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(400, 26)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "Welcome"
        '
        'pnlSub
        '
        Me.pnlSub.Controls.Add(Me.Panel2)
        Me.pnlSub.Controls.Add(Me.btnPrint)
        Me.pnlSub.Controls.Add(Me.btnPrior)
        Me.pnlSub.Controls.Add(Me.btnNext)
        Me.pnlSub.Controls.Add(Me.btnExit)
        Me.pnlSub.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlSub.Location = New System.Drawing.Point(160, 512)
        Me.pnlSub.Name = "pnlSub"
        Me.pnlSub.Size = New System.Drawing.Size(640, 48)
        Me.pnlSub.TabIndex = 2
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(640, 2)
        Me.Panel2.TabIndex = 0
        '
        'btnPrint
        '
        Me.btnPrint.Enabled = False
        Me.btnPrint.Location = New System.Drawing.Point(16, 12)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(88, 26)
        Me.btnPrint.TabIndex = 1
        Me.btnPrint.Text = "&Print"
        '
        'btnPrior
        '
        Me.btnPrior.Enabled = False
        Me.btnPrior.Location = New System.Drawing.Point(344, 12)
        Me.btnPrior.Name = "btnPrior"
        Me.btnPrior.Size = New System.Drawing.Size(88, 26)
        Me.btnPrior.TabIndex = 2
        Me.btnPrior.Text = "< &Prior"
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(440, 12)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(88, 26)
        Me.btnNext.TabIndex = 3
        Me.btnNext.Text = "&Next >"
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(536, 12)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(88, 26)
        Me.btnExit.TabIndex = 4
        Me.btnExit.Text = "E&xit"
        '
        'pnlCenter
        '
        Me.pnlCenter.Controls.Add(Me.TabCntrl)
        Me.pnlCenter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlCenter.Location = New System.Drawing.Point(160, 48)
        Me.pnlCenter.Name = "pnlCenter"
        Me.pnlCenter.Size = New System.Drawing.Size(640, 464)
        Me.pnlCenter.TabIndex = 0
        '
        'TabCntrl
        '
        Me.TabCntrl.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabCntrl.Controls.Add(Me.TabPage1)
        Me.TabCntrl.Controls.Add(Me.TabPage2)
        Me.TabCntrl.Controls.Add(Me.TabPage3)
        Me.TabCntrl.Controls.Add(Me.TabPage4)
        Me.TabCntrl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabCntrl.ItemSize = New System.Drawing.Size(0, 1)
        Me.TabCntrl.Location = New System.Drawing.Point(0, 0)
        Me.TabCntrl.Name = "TabCntrl"
        Me.TabCntrl.SelectedIndex = 0
        Me.TabCntrl.Size = New System.Drawing.Size(640, 464)
        Me.TabCntrl.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabCntrl.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.txtPage1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 5)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(632, 455)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Welcome"
        '
        'txtPage1
        '
        Me.txtPage1.BackColor = System.Drawing.Color.White
        Me.txtPage1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPage1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPage1.Location = New System.Drawing.Point(0, 0)
        Me.txtPage1.Name = "txtPage1"
        Me.txtPage1.ReadOnly = True
        Me.txtPage1.Size = New System.Drawing.Size(632, 446)
        Me.txtPage1.TabIndex = 0
        Me.txtPage1.TabStop = False
        Me.txtPage1.Text = "Welcome to Easy Calorie." & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "Easy Calorie works out your body mass index (BMI), the energy you need each day, how much of that energy should come from carbohydrate, fat and protein, and how much of each food group to eat." & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "Press Next to enter your personal details and then the activities of a typical day. The last page shows your results; Print opens them as a report."
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.txtPage2)
        Me.TabPage2.Controls.Add(Me.lblFullName)
        Me.TabPage2.Controls.Add(Me.valFullName)
        Me.TabPage2.Controls.Add(Me.lblDateofBirth)
        Me.TabPage2.Controls.Add(Me.valDateofBirth)
        Me.TabPage2.Controls.Add(Me.lblSex)
        Me.TabPage2.Controls.Add(Me.valMale)
        Me.TabPage2.Controls.Add(Me.valFemale)
        Me.TabPage2.Controls.Add(Me.lblHeight)
        Me.TabPage2.Controls.Add(Me.valHeight1)
        Me.TabPage2.Controls.Add(Me.valHeight2)
        Me.TabPage2.Controls.Add(Me.valHeightType)
        Me.TabPage2.Controls.Add(Me.lblWeight)
        Me.TabPage2.Controls.Add(Me.valWeight)
        Me.TabPage2.Controls.Add(Me.valWeightType)
        Me.TabPage2.Location = New System.Drawing.Point(4, 5)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(632, 455)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Personal Details"
        '
        'txtPage2
        '
        Me.txtPage2.BackColor = System.Drawing.Color.White
        Me.txtPage2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPage2.Location = New System.Drawing.Point(8, 8)
        Me.txtPage2.Name = "txtPage2"
        Me.txtPage2.ReadOnly = True
        Me.txtPage2.Size = New System.Drawing.Size(616, 48)
        Me.txtPage2.TabIndex = 0
        Me.txtPage2.TabStop = False
        Me.txtPage2.Text = "Enter your full name, date of birth, sex, height and weight. Choose the units first: changing a unit clears its boxes."
        '
        'lblFullName
        '
        Me.lblFullName.Location = New System.Drawing.Point(24, 83)
        Me.lblFullName.Name = "lblFullName"
        Me.lblFullName.Size = New System.Drawing.Size(104, 16)
        Me.lblFullName.TabIndex = 1
        Me.lblFullName.Text = "Full name:"
        '
        'valFullName
        '
        Me.valFullName.Location = New System.Drawing.Point(136, 80)
        Me.valFullName.Name = "valFullName"
        Me.valFullName.Size = New System.Drawing.Size(240, 20)
        Me.valFullName.TabIndex = 2
        Me.valFullName.Text = ""
        '
        'lblDateofBirth
        '
        Me.lblDateofBirth.Location = New System.Drawing.Point(24, 115)
        Me.lblDateofBirth.Name = "lblDateofBirth"
        Me.lblDateofBirth.Size = New System.Drawing.Size(104, 16)
        Me.lblDateofBirth.TabIndex = 3
        Me.lblDateofBirth.Text = "Date of birth:"
        '
        'valDateofBirth
        '
        Me.valDateofBirth.Location = New System.Drawing.Point(136, 112)
        Me.valDateofBirth.Name = "valDateofBirth"
        Me.valDateofBirth.Size = New System.Drawing.Size(240, 20)
        Me.valDateofBirth.TabIndex = 4
        '
        'lblSex
        '
        Me.lblSex.Location = New System.Drawing.Point(24, 147)
        Me.lblSex.Name = "lblSex"
        Me.lblSex.Size = New System.Drawing.Size(104, 16)
        Me.lblSex.TabIndex = 5
        Me.lblSex.Text = "Sex:"
        '
        'valMale
        '
        Me.valMale.Checked = True
        Me.valMale.Location = New System.Drawing.Point(136, 144)
        Me.valMale.Name = "valMale"
        Me.valMale.Size = New System.Drawing.Size(72, 20)
        Me.valMale.TabIndex = 6
        Me.valMale.TabStop = True
        Me.valMale.Text = "Male"
        '
        'valFemale
        '
        Me.valFemale.Location = New System.Drawing.Point(216, 144)
        Me.valFemale.Name = "valFemale"
        Me.valFemale.Size = New System.Drawing.Size(72, 20)
        Me.valFemale.TabIndex = 7
        Me.valFemale.Text = "Female"
        '
        'lblHeight
        '
        Me.lblHeight.Location = New System.Drawing.Point(24, 179)
        Me.lblHeight.Name = "lblHeight"
        Me.lblHeight.Size = New System.Drawing.Size(104, 16)
        Me.lblHeight.TabIndex = 8
        Me.lblHeight.Text = "Height:"
        '
        'valHeight1
        '
        Me.valHeight1.Location = New System.Drawing.Point(136, 176)
        Me.valHeight1.Name = "valHeight1"
        Me.valHeight1.Size = New System.Drawing.Size(56, 20)
        Me.valHeight1.TabIndex = 9
        Me.valHeight1.Text = ""
        '
        'valHeight2
        '
        Me.valHeight2.Location = New System.Drawing.Point(200, 176)
        Me.valHeight2.Name = "valHeight2"
        Me.valHeight2.Size = New System.Drawing.Size(56, 20)
        Me.valHeight2.TabIndex = 10
        Me.valHeight2.Text = ""
        '
        'valHeightType
        '
        Me.valHeightType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.valHeightType.Items.AddRange(New Object() {"feet / inches", "centimetres"})
        Me.valHeightType.Location = New System.Drawing.Point(264, 176)
        Me.valHeightType.Name = "valHeightType"
        Me.valHeightType.Size = New System.Drawing.Size(112, 21)
        Me.valHeightType.TabIndex = 11
        '
        'lblWeight
        '
        Me.lblWeight.Location = New System.Drawing.Point(24, 211)
        Me.lblWeight.Name = "lblWeight"
        Me.lblWeight.Size = New System.Drawing.Size(104, 16)
        Me.lblWeight.TabIndex = 12
        Me.lblWeight.Text = "Weight:"
        '
        'valWeight
        '
        Me.valWeight.Location = New System.Drawing.Point(136, 208)
        Me.valWeight.Name = "valWeight"
        Me.valWeight.Size = New System.Drawing.Size(56, 20)
        Me.valWeight.TabIndex = 13
        Me.valWeight.Text = ""
        '
        'valWeightType
        '
        Me.valWeightType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.valWeightType.Items.AddRange(New Object() {"pounds", "kilograms"})
        Me.valWeightType.Location = New System.Drawing.Point(264, 208)
        Me.valWeightType.Name = "valWeightType"
        Me.valWeightType.Size = New System.Drawing.Size(112, 21)
        Me.valWeightType.TabIndex = 14
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.txtPage3)
        Me.TabPage3.Controls.Add(Me.lblH)
        Me.TabPage3.Controls.Add(Me.lblM)
        Me.TabPage3.Controls.Add(Me.lblSleeping)
        Me.TabPage3.Controls.Add(Me.valSleepingH)
        Me.TabPage3.Controls.Add(Me.valSleepingM)
        Me.TabPage3.Controls.Add(Me.lblEating)
        Me.TabPage3.Controls.Add(Me.lblEatingDesc)
        Me.TabPage3.Controls.Add(Me.valEatingH)
        Me.TabPage3.Controls.Add(Me.valEatingM)
        Me.TabPage3.Controls.Add(Me.lblInactive)
        Me.TabPage3.Controls.Add(Me.lblInactiveDesc)
        Me.TabPage3.Controls.Add(Me.valInactiveH)
        Me.TabPage3.Controls.Add(Me.valInactiveM)
        Me.TabPage3.Controls.Add(Me.lblWorking)
        Me.TabPage3.Controls.Add(Me.valWorking)
        Me.TabPage3.Controls.Add(Me.valWorkingH)
        Me.TabPage3.Controls.Add(Me.valWorkingM)
        Me.TabPage3.Controls.Add(Me.lblTransport)
        Me.TabPage3.Controls.Add(Me.valTransport)
        Me.TabPage3.Controls.Add(Me.valTransportH)
        Me.TabPage3.Controls.Add(Me.valTransportM)
        Me.TabPage3.Controls.Add(Me.lblAdditionalAct)
        Me.TabPage3.Controls.Add(Me.lblAAH)
        Me.TabPage3.Controls.Add(Me.lblAAM)
        Me.TabPage3.Controls.Add(Me.lblR1)
        Me.TabPage3.Controls.Add(Me.valAA1)
        Me.TabPage3.Controls.Add(Me.valAA1H)
        Me.TabPage3.Controls.Add(Me.valAA1M)
        Me.TabPage3.Controls.Add(Me.lblR2)
        Me.TabPage3.Controls.Add(Me.valAA2)
        Me.TabPage3.Controls.Add(Me.valAA2H)
        Me.TabPage3.Controls.Add(Me.valAA2M)
        Me.TabPage3.Controls.Add(Me.lblR3)
        Me.TabPage3.Controls.Add(Me.valAA3)
        Me.TabPage3.Controls.Add(Me.valAA3H)
        Me.TabPage3.Controls.Add(Me.valAA3M)
        Me.TabPage3.Controls.Add(Me.lblR4)
        Me.TabPage3.Controls.Add(Me.valAA4)
        Me.TabPage3.Controls.Add(Me.valAA4H)
        Me.TabPage3.Controls.Add(Me.valAA4M)
        Me.TabPage3.Controls.Add(Me.pbTime)
        Me.TabPage3.Controls.Add(Me.lblTotalHour)
        Me.TabPage3.Location = New System.Drawing.Point(4, 5)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(632, 455)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Daily Activities"
        '
        'txtPage3
        '
        Me.txtPage3.BackColor = System.Drawing.Color.White
        Me.txtPage3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPage3.Location = New System.Drawing.Point(8, 8)
        Me.txtPage3.Name = "txtPage3"
        Me.txtPage3.ReadOnly = True
        Me.txtPage3.Size = New System.Drawing.Size(616, 40)
        Me.txtPage3.TabIndex = 0
        Me.txtPage3.TabStop = False
        Me.txtPage3.Text = "Enter the time you spend on each activity on a typical day: together they must make exactly 24 hours. Choose your work, your transport and any additional activities from their lists."
        '
        'lblH
        '
        Me.lblH.Location = New System.Drawing.Point(464, 54)
        Me.lblH.Name = "lblH"
        Me.lblH.Size = New System.Drawing.Size(56, 16)
        Me.lblH.TabIndex = 1
        Me.lblH.Text = "Hours"
        '
        'lblM
        '
        Me.lblM.Location = New System.Drawing.Point(528, 54)
        Me.lblM.Name = "lblM"
        Me.lblM.Size = New System.Drawing.Size(56, 16)
        Me.lblM.TabIndex = 2
        Me.lblM.Text = "Minutes"
        '
        'lblSleeping
        '
        Me.lblSleeping.Location = New System.Drawing.Point(16, 74)
        Me.lblSleeping.Name = "lblSleeping"
        Me.lblSleeping.Size = New System.Drawing.Size(96, 16)
        Me.lblSleeping.TabIndex = 3
        Me.lblSleeping.Text = "Sleeping"
        '
        'valSleepingH
        '
        Me.valSleepingH.Location = New System.Drawing.Point(464, 72)
        Me.valSleepingH.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.valSleepingH.Name = "valSleepingH"
        Me.valSleepingH.Size = New System.Drawing.Size(56, 20)
        Me.valSleepingH.TabIndex = 4
        '
        'valSleepingM
        '
        Me.valSleepingM.Location = New System.Drawing.Point(528, 72)
        Me.valSleepingM.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.valSleepingM.Name = "valSleepingM"
        Me.valSleepingM.Size = New System.Drawing.Size(56, 20)
        Me.valSleepingM.TabIndex = 5
        '
        'lblEating
        '
        Me.lblEating.Location = New System.Drawing.Point(16, 100)
        Me.lblEating.Name = "lblEating"
        Me.lblEating.Size = New System.Drawing.Size(96, 16)
        Me.lblEating.TabIndex = 6
        Me.lblEating.Text = "Eating"
        '
        'lblEatingDesc
        '
        Me.lblEatingDesc.Location = New System.Drawing.Point(120, 100)
        Me.lblEatingDesc.Name = "lblEatingDesc"
        Me.lblEatingDesc.Size = New System.Drawing.Size(330, 16)
        Me.lblEatingDesc.TabIndex = 7
        Me.lblEatingDesc.Text = "meals and snacks"
        '
        'valEatingH
        '
        Me.valEatingH.Location = New System.Drawing.Point(464, 98)
        Me.valEatingH.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.valEatingH.Name = "valEatingH"
        Me.valEatingH.Size = New System.Drawing.Size(56, 20)
        Me.valEatingH.TabIndex = 8
        '
        'valEatingM
        '
        Me.valEatingM.Location = New System.Drawing.Point(528, 98)
        Me.valEatingM.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.valEatingM.Name = "valEatingM"
        Me.valEatingM.Size = New System.Drawing.Size(56, 20)
        Me.valEatingM.TabIndex = 9
        '
        'lblInactive
        '
        Me.lblInactive.Location = New System.Drawing.Point(16, 126)
        Me.lblInactive.Name = "lblInactive"
        Me.lblInactive.Size = New System.Drawing.Size(96, 16)
        Me.lblInactive.TabIndex = 10
        Me.lblInactive.Text = "Inactive"
        '
        'lblInactiveDesc
        '
        Me.lblInactiveDesc.Location = New System.Drawing.Point(120, 126)
        Me.lblInactiveDesc.Name = "lblInactiveDesc"
        Me.lblInactiveDesc.Size = New System.Drawing.Size(330, 16)
        Me.lblInactiveDesc.TabIndex = 11
        Me.lblInactiveDesc.Text = "sitting quietly, reading, watching television"
        '
        'valInactiveH
        '
        Me.valInactiveH.Location = New System.Drawing.Point(464, 124)
        Me.valInactiveH.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.valInactiveH.Name = "valInactiveH"
        Me.valInactiveH.Size = New System.Drawing.Size(56, 20)
        Me.valInactiveH.TabIndex = 12
        '
        'valInactiveM
        '
        Me.valInactiveM.Location = New System.Drawing.Point(528, 124)
        Me.valInactiveM.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.valInactiveM.Name = "valInactiveM"
        Me.valInactiveM.Size = New System.Drawing.Size(56, 20)
        Me.valInactiveM.TabIndex = 13
        '
        'lblWorking
        '
        Me.lblWorking.Location = New System.Drawing.Point(16, 152)
        Me.lblWorking.Name = "lblWorking"
        Me.lblWorking.Size = New System.Drawing.Size(96, 16)
        Me.lblWorking.TabIndex = 14
        Me.lblWorking.Text = "Working"
        '
        'valWorking
        '
        Me.valWorking.DropDownWidth = 600
        Me.valWorking.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.valWorking.Location = New System.Drawing.Point(120, 150)
        Me.valWorking.Name = "valWorking"
        Me.valWorking.Size = New System.Drawing.Size(330, 21)
        Me.valWorking.TabIndex = 15
        '
        'valWorkingH
        '
        Me.valWorkingH.Location = New System.Drawing.Point(464, 150)
        Me.valWorkingH.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.valWorkingH.Name = "valWorkingH"
        Me.valWorkingH.Size = New System.Drawing.Size(56, 20)
        Me.valWorkingH.TabIndex = 16
        '
        'valWorkingM
        '
        Me.valWorkingM.Location = New System.Drawing.Point(528, 150)
        Me.valWorkingM.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.valWorkingM.Name = "valWorkingM"
        Me.valWorkingM.Size = New System.Drawing.Size(56, 20)
        Me.valWorkingM.TabIndex = 17
        '
        'lblTransport
        '
        Me.lblTransport.Location = New System.Drawing.Point(16, 178)
        Me.lblTransport.Name = "lblTransport"
        Me.lblTransport.Size = New System.Drawing.Size(96, 16)
        Me.lblTransport.TabIndex = 18
        Me.lblTransport.Text = "Transport"
        '
        'valTransport
        '
        Me.valTransport.DropDownWidth = 330
        Me.valTransport.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.valTransport.Location = New System.Drawing.Point(120, 176)
        Me.valTransport.Name = "valTransport"
        Me.valTransport.Size = New System.Drawing.Size(330, 21)
        Me.valTransport.TabIndex = 19
        '
        'valTransportH
        '
        Me.valTransportH.Location = New System.Drawing.Point(464, 176)
        Me.valTransportH.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.valTransportH.Name = "valTransportH"
        Me.valTransportH.Size = New System.Drawing.Size(56, 20)
        Me.valTransportH.TabIndex = 20
        '
        'valTransportM
        '
        Me.valTransportM.Location = New System.Drawing.Point(528, 176)
        Me.valTransportM.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.valTransportM.Name = "valTransportM"
        Me.valTransportM.Size = New System.Drawing.Size(56, 20)
        Me.valTransportM.TabIndex = 21
        '
        'lblAdditionalAct
        '
        Me.lblAdditionalAct.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdditionalAct.Location = New System.Drawing.Point(16, 212)
        Me.lblAdditionalAct.Name = "lblAdditionalAct"
        Me.lblAdditionalAct.Size = New System.Drawing.Size(200, 16)
        Me.lblAdditionalAct.TabIndex = 22
        Me.lblAdditionalAct.Text = "Additional activities"
        '
        'lblAAH
        '
        Me.lblAAH.Location = New System.Drawing.Point(464, 212)
        Me.lblAAH.Name = "lblAAH"
        Me.lblAAH.Size = New System.Drawing.Size(56, 16)
        Me.lblAAH.TabIndex = 23
        Me.lblAAH.Text = "Hours"
        '
        'lblAAM
        '
        Me.lblAAM.Location = New System.Drawing.Point(528, 212)
        Me.lblAAM.Name = "lblAAM"
        Me.lblAAM.Size = New System.Drawing.Size(56, 16)
        Me.lblAAM.TabIndex = 24
        Me.lblAAM.Text = "Minutes"
        '
        'lblR1
        '
        Me.lblR1.Location = New System.Drawing.Point(96, 234)
        Me.lblR1.Name = "lblR1"
        Me.lblR1.Size = New System.Drawing.Size(20, 16)
        Me.lblR1.TabIndex = 25
        Me.lblR1.Text = "1."
        '
        'valAA1
        '
        Me.valAA1.DropDownWidth = 600
        Me.valAA1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.valAA1.Location = New System.Drawing.Point(120, 232)
        Me.valAA1.Name = "valAA1"
        Me.valAA1.Size = New System.Drawing.Size(330, 21)
        Me.valAA1.TabIndex = 26
        '
        'valAA1H
        '
        Me.valAA1H.Location = New System.Drawing.Point(464, 232)
        Me.valAA1H.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.valAA1H.Name = "valAA1H"
        Me.valAA1H.Size = New System.Drawing.Size(56, 20)
        Me.valAA1H.TabIndex = 27
        '
        'valAA1M
        '
        Me.valAA1M.Location = New System.Drawing.Point(528, 232)
        Me.valAA1M.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.valAA1M.Name = "valAA1M"
        Me.valAA1M.Size = New System.Drawing.Size(56, 20)
        Me.valAA1M.TabIndex = 28
        '
        'lblR2
        '
        Me.lblR2.Location = New System.Drawing.Point(96, 260)
        Me.lblR2.Name = "lblR2"
        Me.lblR2.Size = New System.Drawing.Size(20, 16)
        Me.lblR2.TabIndex = 29
        Me.lblR2.Text = "2."
        '
        'valAA2
        '
        Me.valAA2.DropDownWidth = 600
        Me.valAA2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.valAA2.Location = New System.Drawing.Point(120, 258)
        Me.valAA2.Name = "valAA2"
        Me.valAA2.Size = New System.Drawing.Size(330, 21)
        Me.valAA2.TabIndex = 30
        '
        'valAA2H
        '
        Me.valAA2H.Location = New System.Drawing.Point(464, 258)
        Me.valAA2H.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.valAA2H.Name = "valAA2H"
        Me.valAA2H.Size = New System.Drawing.Size(56, 20)
        Me.valAA2H.TabIndex = 31
        '
        'valAA2M
        '
        Me.valAA2M.Location = New System.Drawing.Point(528, 258)
        Me.valAA2M.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.valAA2M.Name = "valAA2M"
        Me.valAA2M.Size = New System.Drawing.Size(56, 20)
        Me.valAA2M.TabIndex = 32
        '
        'lblR3
        '
        Me.lblR3.Location = New System.Drawing.Point(96, 286)
        Me.lblR3.Name = "lblR3"
        Me.lblR3.Size = New System.Drawing.Size(20, 16)
        Me.lblR3.TabIndex = 33
        Me.lblR3.Text = "3."
        '
        'valAA3
        '
        Me.valAA3.DropDownWidth = 600
        Me.valAA3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.valAA3.Location = New System.Drawing.Point(120, 284)
        Me.valAA3.Name = "valAA3"
        Me.valAA3.Size = New System.Drawing.Size(330, 21)
        Me.valAA3.TabIndex = 34
        '
        'valAA3H
        '
        Me.valAA3H.Location = New System.Drawing.Point(464, 284)
        Me.valAA3H.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.valAA3H.Name = "valAA3H"
        Me.valAA3H.Size = New System.Drawing.Size(56, 20)
        Me.valAA3H.TabIndex = 35
        '
        'valAA3M
        '
        Me.valAA3M.Location = New System.Drawing.Point(528, 284)
        Me.valAA3M.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.valAA3M.Name = "valAA3M"
        Me.valAA3M.Size = New System.Drawing.Size(56, 20)
        Me.valAA3M.TabIndex = 36
        '
        'lblR4
        '
        Me.lblR4.Location = New System.Drawing.Point(96, 312)
        Me.lblR4.Name = "lblR4"
        Me.lblR4.Size = New System.Drawing.Size(20, 16)
        Me.lblR4.TabIndex = 37
        Me.lblR4.Text = "4."
        '
        'valAA4
        '
        Me.valAA4.DropDownWidth = 600
        Me.valAA4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.valAA4.Location = New System.Drawing.Point(120, 310)
        Me.valAA4.Name = "valAA4"
        Me.valAA4.Size = New System.Drawing.Size(330, 21)
        Me.valAA4.TabIndex = 38
        '
        'valAA4H
        '
        Me.valAA4H.Location = New System.Drawing.Point(464, 310)
        Me.valAA4H.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.valAA4H.Name = "valAA4H"
        Me.valAA4H.Size = New System.Drawing.Size(56, 20)
        Me.valAA4H.TabIndex = 39
        '
        'valAA4M
        '
        Me.valAA4M.Location = New System.Drawing.Point(528, 310)
        Me.valAA4M.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.valAA4M.Name = "valAA4M"
        Me.valAA4M.Size = New System.Drawing.Size(56, 20)
        Me.valAA4M.TabIndex = 40
        '
        'pbTime
        '
        Me.pbTime.Location = New System.Drawing.Point(16, 348)
        Me.pbTime.Maximum = 2400
        Me.pbTime.Name = "pbTime"
        Me.pbTime.Size = New System.Drawing.Size(495, 16)
        Me.pbTime.TabIndex = 41
        '
        'lblTotalHour
        '
        Me.lblTotalHour.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTotalHour.Location = New System.Drawing.Point(16, 368)
        Me.lblTotalHour.Name = "lblTotalHour"
        Me.lblTotalHour.Size = New System.Drawing.Size(15, 16)
        Me.lblTotalHour.TabIndex = 42
        Me.lblTotalHour.Text = ""
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.White
        Me.TabPage4.Controls.Add(Me.lblRepTxt1)
        Me.TabPage4.Controls.Add(Me.lblBMI)
        Me.TabPage4.Controls.Add(Me.txtBMI)
        Me.TabPage4.Controls.Add(Me.lblDEN)
        Me.TabPage4.Controls.Add(Me.txtDEN)
        Me.TabPage4.Controls.Add(Me.lblMNTitle)
        Me.TabPage4.Controls.Add(Me.lblCarb)
        Me.TabPage4.Controls.Add(Me.lblFat)
        Me.TabPage4.Controls.Add(Me.lblProtein)
        Me.TabPage4.Controls.Add(Me.lblFoodGroups)
        Me.TabPage4.Controls.Add(Me.btGrains)
        Me.TabPage4.Controls.Add(Me.lblGrains)
        Me.TabPage4.Controls.Add(Me.btVegetables)
        Me.TabPage4.Controls.Add(Me.lblVegetables)
        Me.TabPage4.Controls.Add(Me.btFruits)
        Me.TabPage4.Controls.Add(Me.lblFruits)
        Me.TabPage4.Controls.Add(Me.btMilk)
        Me.TabPage4.Controls.Add(Me.lblMilk)
        Me.TabPage4.Controls.Add(Me.btMeatAndBeans)
        Me.TabPage4.Controls.Add(Me.lblMeatAndBeans)
        Me.TabPage4.Controls.Add(Me.btOil)
        Me.TabPage4.Controls.Add(Me.lblOil)
        Me.TabPage4.Controls.Add(Me.txtVary)
        Me.TabPage4.Controls.Add(Me.btnDarkGreenVeg)
        Me.TabPage4.Controls.Add(Me.lblDarkgreenVeg)
        Me.TabPage4.Controls.Add(Me.btnOrangeVeg)
        Me.TabPage4.Controls.Add(Me.lblOrangeVeg)
        Me.TabPage4.Controls.Add(Me.btnLegumes)
        Me.TabPage4.Controls.Add(Me.lblLegumes)
        Me.TabPage4.Controls.Add(Me.btnStarchyVeg)
        Me.TabPage4.Controls.Add(Me.lblStarchyVeg)
        Me.TabPage4.Controls.Add(Me.btnOtherVeg)
        Me.TabPage4.Controls.Add(Me.lblOtherVeg)
        Me.TabPage4.Controls.Add(Me.RichTextBox1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 5)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(632, 455)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Report"
        '
        'lblRepTxt1
        '
        Me.lblRepTxt1.Location = New System.Drawing.Point(8, 8)
        Me.lblRepTxt1.Name = "lblRepTxt1"
        Me.lblRepTxt1.Size = New System.Drawing.Size(616, 32)
        Me.lblRepTxt1.TabIndex = 0
        Me.lblRepTxt1.Text = ""
        '
        'lblBMI
        '
        Me.lblBMI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBMI.Location = New System.Drawing.Point(8, 44)
        Me.lblBMI.Name = "lblBMI"
        Me.lblBMI.Size = New System.Drawing.Size(616, 16)
        Me.lblBMI.TabIndex = 1
        Me.lblBMI.Text = ""
        '
        'txtBMI
        '
        Me.txtBMI.BackColor = System.Drawing.Color.White
        Me.txtBMI.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBMI.Location = New System.Drawing.Point(8, 62)
        Me.txtBMI.Name = "txtBMI"
        Me.txtBMI.ReadOnly = True
        Me.txtBMI.Size = New System.Drawing.Size(616, 32)
        Me.txtBMI.TabIndex = 2
        Me.txtBMI.TabStop = False
        Me.txtBMI.Text = "BMI is your weight in kilograms divided by the square of your height in metres. A BMI from 20 to 25 for men, and from 19 to 25 for women, is acceptable."
        '
        'lblDEN
        '
        Me.lblDEN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDEN.Location = New System.Drawing.Point(8, 98)
        Me.lblDEN.Name = "lblDEN"
        Me.lblDEN.Size = New System.Drawing.Size(616, 16)
        Me.lblDEN.TabIndex = 3
        Me.lblDEN.Text = ""
        '
        'txtDEN
        '
        Me.txtDEN.BackColor = System.Drawing.Color.White
        Me.txtDEN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDEN.Location = New System.Drawing.Point(8, 116)
        Me.txtDEN.Name = "txtDEN"
        Me.txtDEN.ReadOnly = True
        Me.txtDEN.Size = New System.Drawing.Size(616, 32)
        Me.txtDEN.TabIndex = 4
        Me.txtDEN.TabStop = False
        Me.txtDEN.Text = "Your energy requirement is your basal metabolic rate (BMR), the energy your body uses at rest, raised by the activities of your day."
        '
        'lblMNTitle
        '
        Me.lblMNTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMNTitle.Location = New System.Drawing.Point(8, 154)
        Me.lblMNTitle.Name = "lblMNTitle"
        Me.lblMNTitle.Size = New System.Drawing.Size(400, 16)
        Me.lblMNTitle.TabIndex = 5
        Me.lblMNTitle.Text = "Your energy should come from:"
        '
        'lblCarb
        '
        Me.lblCarb.Location = New System.Drawing.Point(24, 174)
        Me.lblCarb.Name = "lblCarb"
        Me.lblCarb.Size = New System.Drawing.Size(400, 16)
        Me.lblCarb.TabIndex = 6
        Me.lblCarb.Text = ""
        '
        'lblFat
        '
        Me.lblFat.Location = New System.Drawing.Point(24, 192)
        Me.lblFat.Name = "lblFat"
        Me.lblFat.Size = New System.Drawing.Size(400, 16)
        Me.lblFat.TabIndex = 7
        Me.lblFat.Text = ""
        '
        'lblProtein
        '
        Me.lblProtein.Location = New System.Drawing.Point(24, 210)
        Me.lblProtein.Name = "lblProtein"
        Me.lblProtein.Size = New System.Drawing.Size(400, 16)
        Me.lblProtein.TabIndex = 8
        Me.lblProtein.Text = ""
        '
        'lblFoodGroups
        '
        Me.lblFoodGroups.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFoodGroups.Location = New System.Drawing.Point(8, 236)
        Me.lblFoodGroups.Name = "lblFoodGroups"
        Me.lblFoodGroups.Size = New System.Drawing.Size(400, 16)
        Me.lblFoodGroups.TabIndex = 9
        Me.lblFoodGroups.Text = "Each day eat (click a food group for more information):"
        '
        'btGrains
        '
        Me.btGrains.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btGrains.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btGrains.ForeColor = System.Drawing.Color.Blue
        Me.btGrains.Location = New System.Drawing.Point(24, 258)
        Me.btGrains.Name = "btGrains"
        Me.btGrains.Size = New System.Drawing.Size(104, 16)
        Me.btGrains.TabIndex = 10
        Me.btGrains.Text = "Grains"
        '
        'lblGrains
        '
        Me.lblGrains.Location = New System.Drawing.Point(136, 258)
        Me.lblGrains.Name = "lblGrains"
        Me.lblGrains.Size = New System.Drawing.Size(160, 16)
        Me.lblGrains.TabIndex = 11
        Me.lblGrains.Text = ""
        '
        'btVegetables
        '
        Me.btVegetables.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btVegetables.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btVegetables.ForeColor = System.Drawing.Color.Blue
        Me.btVegetables.Location = New System.Drawing.Point(24, 278)
        Me.btVegetables.Name = "btVegetables"
        Me.btVegetables.Size = New System.Drawing.Size(104, 16)
        Me.btVegetables.TabIndex = 12
        Me.btVegetables.Text = "Vegetables"
        '
        'lblVegetables
        '
        Me.lblVegetables.Location = New System.Drawing.Point(136, 278)
        Me.lblVegetables.Name = "lblVegetables"
        Me.lblVegetables.Size = New System.Drawing.Size(160, 16)
        Me.lblVegetables.TabIndex = 13
        Me.lblVegetables.Text = ""
        '
        'btFruits
        '
        Me.btFruits.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btFruits.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btFruits.ForeColor = System.Drawing.Color.Blue
        Me.btFruits.Location = New System.Drawing.Point(24, 298)
        Me.btFruits.Name = "btFruits"
        Me.btFruits.Size = New System.Drawing.Size(104, 16)
        Me.btFruits.TabIndex = 14
        Me.btFruits.Text = "Fruits"
        '
        'lblFruits
        '
        Me.lblFruits.Location = New System.Drawing.Point(136, 298)
        Me.lblFruits.Name = "lblFruits"
        Me.lblFruits.Size = New System.Drawing.Size(160, 16)
        Me.lblFruits.TabIndex = 15
        Me.lblFruits.Text = ""
        '
        'btMilk
        '
        Me.btMilk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btMilk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btMilk.ForeColor = System.Drawing.Color.Blue
        Me.btMilk.Location = New System.Drawing.Point(24, 318)
        Me.btMilk.Name = "btMilk"
        Me.btMilk.Size = New System.Drawing.Size(104, 16)
        Me.btMilk.TabIndex = 16
        Me.btMilk.Text = "Milk"
        '
        'lblMilk
        '
        Me.lblMilk.Location = New System.Drawing.Point(136, 318)
        Me.lblMilk.Name = "lblMilk"
        Me.lblMilk.Size = New System.Drawing.Size(160, 16)
        Me.lblMilk.TabIndex = 17
        Me.lblMilk.Text = ""
        '
        'btMeatAndBeans
        '
        Me.btMeatAndBeans.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btMeatAndBeans.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btMeatAndBeans.ForeColor = System.Drawing.Color.Blue
        Me.btMeatAndBeans.Location = New System.Drawing.Point(24, 338)
        Me.btMeatAndBeans.Name = "btMeatAndBeans"
        Me.btMeatAndBeans.Size = New System.Drawing.Size(104, 16)
        Me.btMeatAndBeans.TabIndex = 18
        Me.btMeatAndBeans.Text = "Meat and Beans"
        '
        'lblMeatAndBeans
        '
        Me.lblMeatAndBeans.Location = New System.Drawing.Point(136, 338)
        Me.lblMeatAndBeans.Name = "lblMeatAndBeans"
        Me.lblMeatAndBeans.Size = New System.Drawing.Size(160, 16)
        Me.lblMeatAndBeans.TabIndex = 19
        Me.lblMeatAndBeans.Text = ""
        '
        'btOil
        '
        Me.btOil.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btOil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btOil.ForeColor = System.Drawing.Color.Blue
        Me.btOil.Location = New System.Drawing.Point(24, 358)
        Me.btOil.Name = "btOil"
        Me.btOil.Size = New System.Drawing.Size(104, 16)
        Me.btOil.TabIndex = 20
        Me.btOil.Text = "Oil"
        '
        'lblOil
        '
        Me.lblOil.Location = New System.Drawing.Point(136, 358)
        Me.lblOil.Name = "lblOil"
        Me.lblOil.Size = New System.Drawing.Size(160, 16)
        Me.lblOil.TabIndex = 21
        Me.lblOil.Text = ""
        '
        'txtVary
        '
        Me.txtVary.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVary.Location = New System.Drawing.Point(320, 258)
        Me.txtVary.Name = "txtVary"
        Me.txtVary.Size = New System.Drawing.Size(304, 16)
        Me.txtVary.TabIndex = 22
        Me.txtVary.Text = "Vary your vegetables, each week:"
        '
        'btnDarkGreenVeg
        '
        Me.btnDarkGreenVeg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDarkGreenVeg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDarkGreenVeg.ForeColor = System.Drawing.Color.Blue
        Me.btnDarkGreenVeg.Location = New System.Drawing.Point(336, 278)
        Me.btnDarkGreenVeg.Name = "btnDarkGreenVeg"
        Me.btnDarkGreenVeg.Size = New System.Drawing.Size(128, 16)
        Me.btnDarkGreenVeg.TabIndex = 23
        Me.btnDarkGreenVeg.Text = "Dark green"
        '
        'lblDarkgreenVeg
        '
        Me.lblDarkgreenVeg.Location = New System.Drawing.Point(472, 278)
        Me.lblDarkgreenVeg.Name = "lblDarkgreenVeg"
        Me.lblDarkgreenVeg.Size = New System.Drawing.Size(152, 16)
        Me.lblDarkgreenVeg.TabIndex = 24
        Me.lblDarkgreenVeg.Text = ""
        '
        'btnOrangeVeg
        '
        Me.btnOrangeVeg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOrangeVeg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOrangeVeg.ForeColor = System.Drawing.Color.Blue
        Me.btnOrangeVeg.Location = New System.Drawing.Point(336, 298)
        Me.btnOrangeVeg.Name = "btnOrangeVeg"
        Me.btnOrangeVeg.Size = New System.Drawing.Size(128, 16)
        Me.btnOrangeVeg.TabIndex = 25
        Me.btnOrangeVeg.Text = "Orange"
        '
        'lblOrangeVeg
        '
        Me.lblOrangeVeg.Location = New System.Drawing.Point(472, 298)
        Me.lblOrangeVeg.Name = "lblOrangeVeg"
        Me.lblOrangeVeg.Size = New System.Drawing.Size(152, 16)
        Me.lblOrangeVeg.TabIndex = 26
        Me.lblOrangeVeg.Text = ""
        '
        'btnLegumes
        '
        Me.btnLegumes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLegumes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLegumes.ForeColor = System.Drawing.Color.Blue
        Me.btnLegumes.Location = New System.Drawing.Point(336, 318)
        Me.btnLegumes.Name = "btnLegumes"
        Me.btnLegumes.Size = New System.Drawing.Size(128, 16)
        Me.btnLegumes.TabIndex = 27
        Me.btnLegumes.Text = "Dry beans and peas"
        '
        'lblLegumes
        '
        Me.lblLegumes.Location = New System.Drawing.Point(472, 318)
        Me.lblLegumes.Name = "lblLegumes"
        Me.lblLegumes.Size = New System.Drawing.Size(152, 16)
        Me.lblLegumes.TabIndex = 28
        Me.lblLegumes.Text = ""
        '
        'btnStarchyVeg
        '
        Me.btnStarchyVeg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStarchyVeg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStarchyVeg.ForeColor = System.Drawing.Color.Blue
        Me.btnStarchyVeg.Location = New System.Drawing.Point(336, 338)
        Me.btnStarchyVeg.Name = "btnStarchyVeg"
        Me.btnStarchyVeg.Size = New System.Drawing.Size(128, 16)
        Me.btnStarchyVeg.TabIndex = 29
        Me.btnStarchyVeg.Text = "Starchy"
        '
        'lblStarchyVeg
        '
        Me.lblStarchyVeg.Location = New System.Drawing.Point(472, 338)
        Me.lblStarchyVeg.Name = "lblStarchyVeg"
        Me.lblStarchyVeg.Size = New System.Drawing.Size(152, 16)
        Me.lblStarchyVeg.TabIndex = 30
        Me.lblStarchyVeg.Text = ""
        '
        'btnOtherVeg
        '
        Me.btnOtherVeg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOtherVeg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOtherVeg.ForeColor = System.Drawing.Color.Blue
        Me.btnOtherVeg.Location = New System.Drawing.Point(336, 358)
        Me.btnOtherVeg.Name = "btnOtherVeg"
        Me.btnOtherVeg.Size = New System.Drawing.Size(128, 16)
        Me.btnOtherVeg.TabIndex = 31
        Me.btnOtherVeg.Text = "Other"
        '
        'lblOtherVeg
        '
        Me.lblOtherVeg.Location = New System.Drawing.Point(472, 358)
        Me.lblOtherVeg.Name = "lblOtherVeg"
        Me.lblOtherVeg.Size = New System.Drawing.Size(152, 16)
        Me.lblOtherVeg.TabIndex = 32
        Me.lblOtherVeg.Text = ""
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.Color.White
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Location = New System.Drawing.Point(8, 384)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.Size = New System.Drawing.Size(616, 40)
        Me.RichTextBox1.TabIndex = 33
        Me.RichTextBox1.TabStop = False
        Me.RichTextBox1.Text = "The amounts follow the food guide for your energy requirement. Press Print to open the results as a report."
        '
        'frmMain
        '
        Me.ClientSize = New System.Drawing.Size(800, 560)
        Me.Controls.Add(Me.pnlCenter)
        Me.Controls.Add(Me.pnlTop)
        Me.Controls.Add(Me.pnlSub)
        Me.Controls.Add(Me.pnlLeft)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Easy Calorie V.1.0"
        CType(Me.valSleepingH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valSleepingM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valEatingH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valEatingM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valInactiveH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valInactiveM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valWorkingH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valWorkingM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valTransportH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valTransportM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valAA1H, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valAA1M, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valAA2H, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valAA2M, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valAA3H, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valAA3M, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valAA4H, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valAA4M, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLeft.ResumeLayout(False)
        Me.pnlTop.ResumeLayout(False)
        Me.pnlSub.ResumeLayout(False)
        Me.pnlCenter.ResumeLayout(False)
        Me.TabCntrl.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
