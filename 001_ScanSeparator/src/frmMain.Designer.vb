Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim VirtualKeyboardColorTable2 As DevComponents.DotNetBar.Keyboard.VirtualKeyboardColorTable = New DevComponents.DotNetBar.Keyboard.VirtualKeyboardColorTable()
        Dim FlatStyleRenderer1 As DevComponents.DotNetBar.Keyboard.FlatStyleRenderer = New DevComponents.DotNetBar.Keyboard.FlatStyleRenderer()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.cmdLogout = New System.Windows.Forms.Button()
        Me.lblUser = New System.Windows.Forms.Label()
        Me.GroupButtons = New System.Windows.Forms.GroupBox()
        Me.KeyboardControl1 = New DevComponents.DotNetBar.Keyboard.KeyboardControl()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lbl1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.BarcodeLabel8 = New System.Windows.Forms.Label()
        Me.BarcodeText8 = New System.Windows.Forms.TextBox()
        Me.BarcodeLabel7 = New System.Windows.Forms.Label()
        Me.BarcodeText7 = New System.Windows.Forms.TextBox()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.lblText1Length = New System.Windows.Forms.Label()
        Me.chkIncludeLogo = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.cmdCreate = New DevComponents.DotNetBar.ButtonX()
        Me.BarcodeText5 = New System.Windows.Forms.TextBox()
        Me.BarcodeLabel6 = New System.Windows.Forms.Label()
        Me.BarcodeText6 = New System.Windows.Forms.TextBox()
        Me.BarcodeLabel5 = New System.Windows.Forms.Label()
        Me.BarcodeLabel4 = New System.Windows.Forms.Label()
        Me.BarcodeText4 = New System.Windows.Forms.TextBox()
        Me.BarcodeLabel3 = New System.Windows.Forms.Label()
        Me.BarcodeText3 = New System.Windows.Forms.TextBox()
        Me.BarcodeLabel2 = New System.Windows.Forms.Label()
        Me.BarcodeText2 = New System.Windows.Forms.TextBox()
        Me.BarcodeLabel1 = New System.Windows.Forms.Label()
        Me.BarcodeText1 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtSepLabel = New System.Windows.Forms.TextBox()
        Me.BarcodeLabels = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel6 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem5 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel()
        Me.tbItem = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.lbValues = New System.Windows.Forms.ListBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmbFields = New System.Windows.Forms.ComboBox()
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.btnSaveChanges = New DevComponents.DotNetBar.ButtonX()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.chkField6 = New System.Windows.Forms.CheckBox()
        Me.chkField5 = New System.Windows.Forms.CheckBox()
        Me.chkField4 = New System.Windows.Forms.CheckBox()
        Me.chkField3 = New System.Windows.Forms.CheckBox()
        Me.chkField1 = New System.Windows.Forms.CheckBox()
        Me.chkField2 = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkShowFooter = New System.Windows.Forms.CheckBox()
        Me.BCLabel1 = New System.Windows.Forms.Label()
        Me.LabelText1 = New System.Windows.Forms.TextBox()
        Me.BCLabel6 = New System.Windows.Forms.Label()
        Me.LabelText6 = New System.Windows.Forms.TextBox()
        Me.BCLabel5 = New System.Windows.Forms.Label()
        Me.LabelText5 = New System.Windows.Forms.TextBox()
        Me.BCLabel4 = New System.Windows.Forms.Label()
        Me.LabelText4 = New System.Windows.Forms.TextBox()
        Me.BCLabel3 = New System.Windows.Forms.Label()
        Me.LabelText3 = New System.Windows.Forms.TextBox()
        Me.BCLabel2 = New System.Windows.Forms.Label()
        Me.LabelText2 = New System.Windows.Forms.TextBox()
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtSubFolder = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ComboBoxType = New System.Windows.Forms.ComboBox()
        Me.txtFolder = New System.Windows.Forms.TextBox()
        Me.btnBrowse = New DevComponents.DotNetBar.ButtonX()
        Me.txtFileName = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblWaterMark = New System.Windows.Forms.Label()
        Me.tabPath = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.txtJobID = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtemailaddress = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TabICoverSheet = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.picVNCClient = New System.Windows.Forms.Button()
        Me.bubbleBar1 = New DevComponents.DotNetBar.BubbleBar()
        Me.bubbleBarTab1 = New DevComponents.DotNetBar.BubbleBarTab(Me.components)
        Me.bubbleButton8 = New DevComponents.DotNetBar.BubbleButton()
        Me.bubbleButton1 = New DevComponents.DotNetBar.BubbleButton()
        Me.BubbleButton4 = New DevComponents.DotNetBar.BubbleButton()
        Me.BblKeyboard = New DevComponents.DotNetBar.BubbleButton()
        Me.bubbleButton3 = New DevComponents.DotNetBar.BubbleButton()
        Me.bubbleButton5 = New DevComponents.DotNetBar.BubbleButton()
        Me.bubbleButton9 = New DevComponents.DotNetBar.BubbleButton()
        Me.bubbleButton10 = New DevComponents.DotNetBar.BubbleButton()
        Me.bubbleBarTab2 = New DevComponents.DotNetBar.BubbleBarTab(Me.components)
        Me.bubbleButton11 = New DevComponents.DotNetBar.BubbleButton()
        Me.bubbleButton12 = New DevComponents.DotNetBar.BubbleButton()
        Me.bubbleButton13 = New DevComponents.DotNetBar.BubbleButton()
        Me.bubbleButton14 = New DevComponents.DotNetBar.BubbleButton()
        Me.bubbleButton15 = New DevComponents.DotNetBar.BubbleButton()
        Me.bubbleButton16 = New DevComponents.DotNetBar.BubbleButton()
        Me.bubbleButton17 = New DevComponents.DotNetBar.BubbleButton()
        Me.bubbleButton18 = New DevComponents.DotNetBar.BubbleButton()
        Me.BubbleButton2 = New DevComponents.DotNetBar.BubbleButton()
        Me.BubbleButton6 = New DevComponents.DotNetBar.BubbleButton()
        Me.BubbleButton19 = New DevComponents.DotNetBar.BubbleButton()
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.BubbleButton7 = New DevComponents.DotNetBar.BubbleButton()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog()
        Me.GroupButtons.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.TabControlPanel5.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        Me.TabControlPanel4.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        CType(Me.bubbleBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.White
        Me.lblTitle.Location = New System.Drawing.Point(306, 24)
        Me.lblTitle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(189, 22)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "ImageRamp Station"
        '
        'cmdLogout
        '
        Me.cmdLogout.BackColor = System.Drawing.Color.Transparent
        Me.cmdLogout.FlatAppearance.BorderSize = 0
        Me.cmdLogout.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLogout.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLogout.ForeColor = System.Drawing.Color.SteelBlue
        Me.cmdLogout.Image = CType(resources.GetObject("cmdLogout.Image"), System.Drawing.Image)
        Me.cmdLogout.Location = New System.Drawing.Point(672, -1)
        Me.cmdLogout.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdLogout.Name = "cmdLogout"
        Me.cmdLogout.Size = New System.Drawing.Size(129, 58)
        Me.cmdLogout.TabIndex = 3
        Me.cmdLogout.Text = "Logout"
        Me.cmdLogout.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdLogout.UseVisualStyleBackColor = False
        '
        'lblUser
        '
        Me.lblUser.BackColor = System.Drawing.Color.Transparent
        Me.lblUser.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUser.ForeColor = System.Drawing.Color.NavajoWhite
        Me.lblUser.Location = New System.Drawing.Point(321, -41)
        Me.lblUser.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUser.Name = "lblUser"
        Me.lblUser.Size = New System.Drawing.Size(549, 25)
        Me.lblUser.TabIndex = 41
        Me.lblUser.Text = "Logged-in as:"
        Me.lblUser.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupButtons
        '
        Me.GroupButtons.AutoSize = True
        Me.GroupButtons.BackColor = System.Drawing.Color.Transparent
        Me.GroupButtons.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GroupButtons.Controls.Add(Me.KeyboardControl1)
        Me.GroupButtons.Controls.Add(Me.Label9)
        Me.GroupButtons.Controls.Add(Me.PictureBox1)
        Me.GroupButtons.Controls.Add(Me.Label7)
        Me.GroupButtons.Controls.Add(Me.Label6)
        Me.GroupButtons.Controls.Add(Me.lbl1)
        Me.GroupButtons.Controls.Add(Me.Label5)
        Me.GroupButtons.Controls.Add(Me.Label3)
        Me.GroupButtons.Controls.Add(Me.LinkLabel1)
        Me.GroupButtons.Controls.Add(Me.TabControl1)
        Me.GroupButtons.Controls.Add(Me.lblVersion)
        Me.GroupButtons.Controls.Add(Me.picVNCClient)
        Me.GroupButtons.Controls.Add(Me.lblUser)
        Me.GroupButtons.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupButtons.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupButtons.ForeColor = System.Drawing.Color.Transparent
        Me.GroupButtons.Location = New System.Drawing.Point(0, 0)
        Me.GroupButtons.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupButtons.Name = "GroupButtons"
        Me.GroupButtons.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupButtons.Size = New System.Drawing.Size(869, 729)
        Me.GroupButtons.TabIndex = 17
        Me.GroupButtons.TabStop = False
        '
        'KeyboardControl1
        '
        VirtualKeyboardColorTable2.BackgroundColor = System.Drawing.Color.Black
        VirtualKeyboardColorTable2.DarkKeysColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(33, Byte), Integer))
        VirtualKeyboardColorTable2.DownKeysColor = System.Drawing.Color.White
        VirtualKeyboardColorTable2.DownTextColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        VirtualKeyboardColorTable2.KeysColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(55, Byte), Integer))
        VirtualKeyboardColorTable2.LightKeysColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(76, Byte), Integer))
        VirtualKeyboardColorTable2.PressedKeysColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(81, Byte), Integer))
        VirtualKeyboardColorTable2.TextColor = System.Drawing.Color.White
        VirtualKeyboardColorTable2.ToggleTextColor = System.Drawing.Color.Green
        VirtualKeyboardColorTable2.TopBarTextColor = System.Drawing.Color.White
        Me.KeyboardControl1.ColorTable = VirtualKeyboardColorTable2
        Me.KeyboardControl1.Location = New System.Drawing.Point(75, 524)
        Me.KeyboardControl1.Name = "KeyboardControl1"
        FlatStyleRenderer1.ColorTable = VirtualKeyboardColorTable2
        FlatStyleRenderer1.ForceAntiAlias = False
        Me.KeyboardControl1.Renderer = FlatStyleRenderer1
        Me.KeyboardControl1.Size = New System.Drawing.Size(513, 200)
        Me.KeyboardControl1.TabIndex = 103
        Me.KeyboardControl1.Text = "Keyboard"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Orange
        Me.Label9.Location = New System.Drawing.Point(626, 174)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(240, 36)
        Me.Label9.TabIndex = 102
        Me.Label9.Text = "Document Capture and Processing" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Tools that are " &
    "Simple and Intuitive."
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(617, 64)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(224, 100)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 101
        Me.PictureBox1.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Orange
        Me.Label7.Location = New System.Drawing.Point(624, 224)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(149, 25)
        Me.Label7.TabIndex = 99
        Me.Label7.Text = "Visit us Now:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(688, 370)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(178, 16)
        Me.Label6.TabIndex = 98
        Me.Label6.Text = "Our Knowledge Base Library"
        '
        'lbl1
        '
        Me.lbl1.AutoSize = True
        Me.lbl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1.Location = New System.Drawing.Point(690, 327)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(144, 32)
        Me.lbl1.TabIndex = 96
        Me.lbl1.Text = "Use Barcodes to Index" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and Name Files"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Orange
        Me.Label5.Location = New System.Drawing.Point(624, 301)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(98, 25)
        Me.Label5.TabIndex = 94
        Me.Label5.Text = "How To:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Orange
        Me.Label3.Location = New System.Drawing.Point(190, 91)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(305, 25)
        Me.Label3.TabIndex = 92
        Me.Label3.Text = "ImageRamp Scan Separator"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.LinkColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LinkLabel1.Location = New System.Drawing.Point(688, 255)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(137, 20)
        Me.LinkLabel1.TabIndex = 91
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "www.vendor.example"
        '
        'TabControl1
        '
        Me.TabControl1.BackColor = System.Drawing.Color.Transparent
        Me.TabControl1.CanReorderTabs = True
        Me.TabControl1.Controls.Add(Me.TabControlPanel6)
        Me.TabControl1.Controls.Add(Me.TabControlPanel3)
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.TabControl1.Controls.Add(Me.TabControlPanel5)
        Me.TabControl1.Controls.Add(Me.TabControlPanel2)
        Me.TabControl1.Controls.Add(Me.TabControlPanel4)
        Me.TabControl1.Location = New System.Drawing.Point(27, 128)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(593, 390)
        Me.TabControl1.TabIndex = 90
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl1.Tabs.Add(Me.BarcodeLabels)
        Me.TabControl1.Tabs.Add(Me.TabItem3)
        Me.TabControl1.Tabs.Add(Me.TabItem4)
        Me.TabControl1.Tabs.Add(Me.tabPath)
        Me.TabControl1.Tabs.Add(Me.TabItem5)
        Me.TabControl1.Tabs.Add(Me.TabICoverSheet)
        Me.TabControl1.Text = "TabControl1"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.BarcodeLabel8)
        Me.TabControlPanel1.Controls.Add(Me.BarcodeText8)
        Me.TabControlPanel1.Controls.Add(Me.BarcodeLabel7)
        Me.TabControlPanel1.Controls.Add(Me.BarcodeText7)
        Me.TabControlPanel1.Controls.Add(Me.ButtonX1)
        Me.TabControlPanel1.Controls.Add(Me.lblText1Length)
        Me.TabControlPanel1.Controls.Add(Me.chkIncludeLogo)
        Me.TabControlPanel1.Controls.Add(Me.ComboBox1)
        Me.TabControlPanel1.Controls.Add(Me.ComboBox6)
        Me.TabControlPanel1.Controls.Add(Me.ComboBox5)
        Me.TabControlPanel1.Controls.Add(Me.ComboBox4)
        Me.TabControlPanel1.Controls.Add(Me.ComboBox3)
        Me.TabControlPanel1.Controls.Add(Me.ComboBox2)
        Me.TabControlPanel1.Controls.Add(Me.cmdCreate)
        Me.TabControlPanel1.Controls.Add(Me.BarcodeText5)
        Me.TabControlPanel1.Controls.Add(Me.BarcodeLabel6)
        Me.TabControlPanel1.Controls.Add(Me.BarcodeText6)
        Me.TabControlPanel1.Controls.Add(Me.BarcodeLabel5)
        Me.TabControlPanel1.Controls.Add(Me.BarcodeLabel4)
        Me.TabControlPanel1.Controls.Add(Me.BarcodeText4)
        Me.TabControlPanel1.Controls.Add(Me.BarcodeLabel3)
        Me.TabControlPanel1.Controls.Add(Me.BarcodeText3)
        Me.TabControlPanel1.Controls.Add(Me.BarcodeLabel2)
        Me.TabControlPanel1.Controls.Add(Me.BarcodeText2)
        Me.TabControlPanel1.Controls.Add(Me.BarcodeLabel1)
        Me.TabControlPanel1.Controls.Add(Me.BarcodeText1)
        Me.TabControlPanel1.Controls.Add(Me.Label21)
        Me.TabControlPanel1.Controls.Add(Me.txtSepLabel)
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(593, 364)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.BarcodeLabels
        '
        'BarcodeLabel8
        '
        Me.BarcodeLabel8.AutoSize = True
        Me.BarcodeLabel8.BackColor = System.Drawing.Color.Transparent
        Me.BarcodeLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarcodeLabel8.ForeColor = System.Drawing.Color.SteelBlue
        Me.BarcodeLabel8.Location = New System.Drawing.Point(52, 325)
        Me.BarcodeLabel8.Name = "BarcodeLabel8"
        Me.BarcodeLabel8.Size = New System.Drawing.Size(115, 20)
        Me.BarcodeLabel8.TabIndex = 93
        Me.BarcodeLabel8.Text = "Barcode Text"
        '
        'BarcodeText8
        '
        Me.BarcodeText8.Location = New System.Drawing.Point(188, 322)
        Me.BarcodeText8.Name = "BarcodeText8"
        Me.BarcodeText8.Size = New System.Drawing.Size(352, 22)
        Me.BarcodeText8.TabIndex = 92
        '
        'BarcodeLabel7
        '
        Me.BarcodeLabel7.AutoSize = True
        Me.BarcodeLabel7.BackColor = System.Drawing.Color.Transparent
        Me.BarcodeLabel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarcodeLabel7.ForeColor = System.Drawing.Color.SteelBlue
        Me.BarcodeLabel7.Location = New System.Drawing.Point(52, 287)
        Me.BarcodeLabel7.Name = "BarcodeLabel7"
        Me.BarcodeLabel7.Size = New System.Drawing.Size(115, 20)
        Me.BarcodeLabel7.TabIndex = 91
        Me.BarcodeLabel7.Text = "Barcode Text"
        '
        'BarcodeText7
        '
        Me.BarcodeText7.Location = New System.Drawing.Point(188, 288)
        Me.BarcodeText7.Name = "BarcodeText7"
        Me.BarcodeText7.Size = New System.Drawing.Size(352, 22)
        Me.BarcodeText7.TabIndex = 90
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.ButtonX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX1.Location = New System.Drawing.Point(129, 14)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(2)
        Me.ButtonX1.Size = New System.Drawing.Size(93, 47)
        Me.ButtonX1.TabIndex = 89
        Me.ButtonX1.Text = "Create" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "QRCode"
        '
        'lblText1Length
        '
        Me.lblText1Length.AutoSize = True
        Me.lblText1Length.BackColor = System.Drawing.Color.Transparent
        Me.lblText1Length.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblText1Length.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblText1Length.Location = New System.Drawing.Point(545, 89)
        Me.lblText1Length.Name = "lblText1Length"
        Me.lblText1Length.Size = New System.Drawing.Size(32, 13)
        Me.lblText1Length.TabIndex = 88
        Me.lblText1Length.Text = "LNG"
        '
        'chkIncludeLogo
        '
        Me.chkIncludeLogo.BackColor = System.Drawing.Color.Transparent
        Me.chkIncludeLogo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkIncludeLogo.Location = New System.Drawing.Point(467, 9)
        Me.chkIncludeLogo.Name = "chkIncludeLogo"
        Me.chkIncludeLogo.Size = New System.Drawing.Size(86, 29)
        Me.chkIncludeLogo.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkIncludeLogo.TabIndex = 87
        Me.chkIncludeLogo.Text = "Include Logo"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(187, 84)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(327, 24)
        Me.ComboBox1.TabIndex = 86
        Me.ComboBox1.Visible = False
        '
        'ComboBox6
        '
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Location = New System.Drawing.Point(187, 249)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(327, 24)
        Me.ComboBox6.TabIndex = 85
        Me.ComboBox6.Visible = False
        '
        'ComboBox5
        '
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(187, 216)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(327, 24)
        Me.ComboBox5.TabIndex = 84
        Me.ComboBox5.Visible = False
        '
        'ComboBox4
        '
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(187, 183)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(327, 24)
        Me.ComboBox4.TabIndex = 83
        Me.ComboBox4.Visible = False
        '
        'ComboBox3
        '
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(187, 150)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(327, 24)
        Me.ComboBox3.TabIndex = 82
        Me.ComboBox3.Visible = False
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(187, 117)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(327, 24)
        Me.ComboBox2.TabIndex = 81
        Me.ComboBox2.Visible = False
        '
        'cmdCreate
        '
        Me.cmdCreate.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdCreate.BackColor = System.Drawing.Color.Transparent
        Me.cmdCreate.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.cmdCreate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCreate.Location = New System.Drawing.Point(17, 16)
        Me.cmdCreate.Name = "cmdCreate"
        Me.cmdCreate.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(2)
        Me.cmdCreate.Size = New System.Drawing.Size(93, 47)
        Me.cmdCreate.TabIndex = 80
        Me.cmdCreate.Text = "Create" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Code128"
        '
        'BarcodeText5
        '
        Me.BarcodeText5.Location = New System.Drawing.Point(187, 220)
        Me.BarcodeText5.Name = "BarcodeText5"
        Me.BarcodeText5.Size = New System.Drawing.Size(352, 22)
        Me.BarcodeText5.TabIndex = 50
        '
        'BarcodeLabel6
        '
        Me.BarcodeLabel6.AutoSize = True
        Me.BarcodeLabel6.BackColor = System.Drawing.Color.Transparent
        Me.BarcodeLabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarcodeLabel6.ForeColor = System.Drawing.Color.SteelBlue
        Me.BarcodeLabel6.Location = New System.Drawing.Point(51, 249)
        Me.BarcodeLabel6.Name = "BarcodeLabel6"
        Me.BarcodeLabel6.Size = New System.Drawing.Size(115, 20)
        Me.BarcodeLabel6.TabIndex = 51
        Me.BarcodeLabel6.Text = "Barcode Text"
        '
        'BarcodeText6
        '
        Me.BarcodeText6.Location = New System.Drawing.Point(187, 254)
        Me.BarcodeText6.Name = "BarcodeText6"
        Me.BarcodeText6.Size = New System.Drawing.Size(352, 22)
        Me.BarcodeText6.TabIndex = 52
        '
        'BarcodeLabel5
        '
        Me.BarcodeLabel5.AutoSize = True
        Me.BarcodeLabel5.BackColor = System.Drawing.Color.Transparent
        Me.BarcodeLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarcodeLabel5.ForeColor = System.Drawing.Color.SteelBlue
        Me.BarcodeLabel5.Location = New System.Drawing.Point(50, 216)
        Me.BarcodeLabel5.Name = "BarcodeLabel5"
        Me.BarcodeLabel5.Size = New System.Drawing.Size(115, 20)
        Me.BarcodeLabel5.TabIndex = 49
        Me.BarcodeLabel5.Text = "Barcode Text"
        '
        'BarcodeLabel4
        '
        Me.BarcodeLabel4.AutoSize = True
        Me.BarcodeLabel4.BackColor = System.Drawing.Color.Transparent
        Me.BarcodeLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarcodeLabel4.ForeColor = System.Drawing.Color.SteelBlue
        Me.BarcodeLabel4.Location = New System.Drawing.Point(51, 183)
        Me.BarcodeLabel4.Name = "BarcodeLabel4"
        Me.BarcodeLabel4.Size = New System.Drawing.Size(115, 20)
        Me.BarcodeLabel4.TabIndex = 48
        Me.BarcodeLabel4.Text = "Barcode Text"
        '
        'BarcodeText4
        '
        Me.BarcodeText4.Location = New System.Drawing.Point(187, 186)
        Me.BarcodeText4.Name = "BarcodeText4"
        Me.BarcodeText4.Size = New System.Drawing.Size(352, 22)
        Me.BarcodeText4.TabIndex = 47
        '
        'BarcodeLabel3
        '
        Me.BarcodeLabel3.AutoSize = True
        Me.BarcodeLabel3.BackColor = System.Drawing.Color.Transparent
        Me.BarcodeLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarcodeLabel3.ForeColor = System.Drawing.Color.SteelBlue
        Me.BarcodeLabel3.Location = New System.Drawing.Point(51, 150)
        Me.BarcodeLabel3.Name = "BarcodeLabel3"
        Me.BarcodeLabel3.Size = New System.Drawing.Size(115, 20)
        Me.BarcodeLabel3.TabIndex = 46
        Me.BarcodeLabel3.Text = "Barcode Text"
        '
        'BarcodeText3
        '
        Me.BarcodeText3.Location = New System.Drawing.Point(187, 152)
        Me.BarcodeText3.Name = "BarcodeText3"
        Me.BarcodeText3.Size = New System.Drawing.Size(352, 22)
        Me.BarcodeText3.TabIndex = 45
        '
        'BarcodeLabel2
        '
        Me.BarcodeLabel2.AutoSize = True
        Me.BarcodeLabel2.BackColor = System.Drawing.Color.Transparent
        Me.BarcodeLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarcodeLabel2.ForeColor = System.Drawing.Color.SteelBlue
        Me.BarcodeLabel2.Location = New System.Drawing.Point(51, 117)
        Me.BarcodeLabel2.Name = "BarcodeLabel2"
        Me.BarcodeLabel2.Size = New System.Drawing.Size(115, 20)
        Me.BarcodeLabel2.TabIndex = 44
        Me.BarcodeLabel2.Text = "Barcode Text"
        '
        'BarcodeText2
        '
        Me.BarcodeText2.Location = New System.Drawing.Point(187, 118)
        Me.BarcodeText2.Name = "BarcodeText2"
        Me.BarcodeText2.Size = New System.Drawing.Size(352, 22)
        Me.BarcodeText2.TabIndex = 43
        '
        'BarcodeLabel1
        '
        Me.BarcodeLabel1.AutoSize = True
        Me.BarcodeLabel1.BackColor = System.Drawing.Color.Transparent
        Me.BarcodeLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarcodeLabel1.ForeColor = System.Drawing.Color.SteelBlue
        Me.BarcodeLabel1.Location = New System.Drawing.Point(51, 84)
        Me.BarcodeLabel1.Name = "BarcodeLabel1"
        Me.BarcodeLabel1.Size = New System.Drawing.Size(115, 20)
        Me.BarcodeLabel1.TabIndex = 42
        Me.BarcodeLabel1.Text = "Barcode Text"
        '
        'BarcodeText1
        '
        Me.BarcodeText1.Location = New System.Drawing.Point(186, 84)
        Me.BarcodeText1.Name = "BarcodeText1"
        Me.BarcodeText1.Size = New System.Drawing.Size(353, 22)
        Me.BarcodeText1.TabIndex = 41
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label21.Location = New System.Drawing.Point(231, 16)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(216, 24)
        Me.Label21.TabIndex = 40
        Me.Label21.Text = "Separation Sheet Title"
        '
        'txtSepLabel
        '
        Me.txtSepLabel.Location = New System.Drawing.Point(234, 44)
        Me.txtSepLabel.Name = "txtSepLabel"
        Me.txtSepLabel.Size = New System.Drawing.Size(235, 22)
        Me.txtSepLabel.TabIndex = 39
        '
        'BarcodeLabels
        '
        Me.BarcodeLabels.AttachedControl = Me.TabControlPanel1
        Me.BarcodeLabels.Name = "BarcodeLabels"
        Me.BarcodeLabels.Text = "Barcode Values"
        '
        'TabControlPanel6
        '
        Me.TabControlPanel6.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel6.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel6.Name = "TabControlPanel6"
        Me.TabControlPanel6.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel6.Size = New System.Drawing.Size(593, 364)
        Me.TabControlPanel6.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel6.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel6.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel6.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel6.Style.GradientAngle = 90
        Me.TabControlPanel6.TabIndex = 17
        Me.TabControlPanel6.TabItem = Me.TabItem5
        '
        'TabItem5
        '
        Me.TabItem5.AttachedControl = Me.TabControlPanel6
        Me.TabItem5.Name = "TabItem5"
        Me.TabItem5.Text = "View"
        Me.TabItem5.Visible = False
        '
        'TabControlPanel5
        '
        Me.TabControlPanel5.Controls.Add(Me.tbItem)
        Me.TabControlPanel5.Controls.Add(Me.Button1)
        Me.TabControlPanel5.Controls.Add(Me.btnDelete)
        Me.TabControlPanel5.Controls.Add(Me.btnAdd)
        Me.TabControlPanel5.Controls.Add(Me.lbValues)
        Me.TabControlPanel5.Controls.Add(Me.Label16)
        Me.TabControlPanel5.Controls.Add(Me.cmbFields)
        Me.TabControlPanel5.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel5.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel5.Name = "TabControlPanel5"
        Me.TabControlPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel5.Size = New System.Drawing.Size(593, 364)
        Me.TabControlPanel5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel5.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel5.Style.GradientAngle = 90
        Me.TabControlPanel5.TabIndex = 5
        Me.TabControlPanel5.TabItem = Me.TabItem4
        '
        'tbItem
        '
        Me.tbItem.Location = New System.Drawing.Point(229, 264)
        Me.tbItem.Name = "tbItem"
        Me.tbItem.Size = New System.Drawing.Size(141, 22)
        Me.tbItem.TabIndex = 93
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Button1.Location = New System.Drawing.Point(405, 216)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(107, 39)
        Me.Button1.TabIndex = 92
        Me.Button1.Text = "Save"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnDelete.Location = New System.Drawing.Point(405, 146)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(107, 39)
        Me.btnDelete.TabIndex = 91
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnAdd.Location = New System.Drawing.Point(405, 85)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(107, 39)
        Me.btnAdd.TabIndex = 90
        Me.btnAdd.Text = "Add New"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'lbValues
        '
        Me.lbValues.FormattingEnabled = True
        Me.lbValues.ItemHeight = 16
        Me.lbValues.Location = New System.Drawing.Point(229, 101)
        Me.lbValues.Name = "lbValues"
        Me.lbValues.Size = New System.Drawing.Size(141, 148)
        Me.lbValues.TabIndex = 88
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label16.Location = New System.Drawing.Point(179, 28)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(228, 24)
        Me.Label16.TabIndex = 89
        Me.Label16.Text = "Field Drop Down Editor"
        '
        'cmbFields
        '
        Me.cmbFields.FormattingEnabled = True
        Me.cmbFields.Items.AddRange(New Object() {"Field1", "Field2", "Field3", "Field4", "Field5", "Field6"})
        Me.cmbFields.Location = New System.Drawing.Point(229, 71)
        Me.cmbFields.Name = "cmbFields"
        Me.cmbFields.Size = New System.Drawing.Size(141, 24)
        Me.cmbFields.TabIndex = 89
        '
        'TabItem4
        '
        Me.TabItem4.AttachedControl = Me.TabControlPanel5
        Me.TabItem4.Name = "TabItem4"
        Me.TabItem4.Text = "Drop Downs"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.btnSaveChanges)
        Me.TabControlPanel2.Controls.Add(Me.Label15)
        Me.TabControlPanel2.Controls.Add(Me.chkField6)
        Me.TabControlPanel2.Controls.Add(Me.chkField5)
        Me.TabControlPanel2.Controls.Add(Me.chkField4)
        Me.TabControlPanel2.Controls.Add(Me.chkField3)
        Me.TabControlPanel2.Controls.Add(Me.chkField1)
        Me.TabControlPanel2.Controls.Add(Me.chkField2)
        Me.TabControlPanel2.Controls.Add(Me.Label1)
        Me.TabControlPanel2.Controls.Add(Me.chkShowFooter)
        Me.TabControlPanel2.Controls.Add(Me.BCLabel1)
        Me.TabControlPanel2.Controls.Add(Me.LabelText1)
        Me.TabControlPanel2.Controls.Add(Me.BCLabel6)
        Me.TabControlPanel2.Controls.Add(Me.LabelText6)
        Me.TabControlPanel2.Controls.Add(Me.BCLabel5)
        Me.TabControlPanel2.Controls.Add(Me.LabelText5)
        Me.TabControlPanel2.Controls.Add(Me.BCLabel4)
        Me.TabControlPanel2.Controls.Add(Me.LabelText4)
        Me.TabControlPanel2.Controls.Add(Me.BCLabel3)
        Me.TabControlPanel2.Controls.Add(Me.LabelText3)
        Me.TabControlPanel2.Controls.Add(Me.BCLabel2)
        Me.TabControlPanel2.Controls.Add(Me.LabelText2)
        Me.TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(593, 364)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 2
        Me.TabControlPanel2.TabItem = Me.TabItem3
        '
        'btnSaveChanges
        '
        Me.btnSaveChanges.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSaveChanges.BackColor = System.Drawing.Color.Transparent
        Me.btnSaveChanges.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnSaveChanges.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveChanges.Location = New System.Drawing.Point(26, 16)
        Me.btnSaveChanges.Name = "btnSaveChanges"
        Me.btnSaveChanges.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.btnSaveChanges.Size = New System.Drawing.Size(137, 44)
        Me.btnSaveChanges.TabIndex = 87
        Me.btnSaveChanges.Text = "Save Changes"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label15.Location = New System.Drawing.Point(396, 47)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(116, 16)
        Me.Label15.TabIndex = 71
        Me.Label15.Text = "Use Drop Down"
        '
        'chkField6
        '
        Me.chkField6.AutoSize = True
        Me.chkField6.BackColor = System.Drawing.Color.Transparent
        Me.chkField6.ForeColor = System.Drawing.Color.RoyalBlue
        Me.chkField6.Location = New System.Drawing.Point(428, 232)
        Me.chkField6.Name = "chkField6"
        Me.chkField6.Size = New System.Drawing.Size(15, 14)
        Me.chkField6.TabIndex = 70
        Me.chkField6.UseVisualStyleBackColor = False
        '
        'chkField5
        '
        Me.chkField5.AutoSize = True
        Me.chkField5.BackColor = System.Drawing.Color.Transparent
        Me.chkField5.ForeColor = System.Drawing.Color.RoyalBlue
        Me.chkField5.Location = New System.Drawing.Point(428, 199)
        Me.chkField5.Name = "chkField5"
        Me.chkField5.Size = New System.Drawing.Size(15, 14)
        Me.chkField5.TabIndex = 69
        Me.chkField5.UseVisualStyleBackColor = False
        '
        'chkField4
        '
        Me.chkField4.AutoSize = True
        Me.chkField4.BackColor = System.Drawing.Color.Transparent
        Me.chkField4.ForeColor = System.Drawing.Color.RoyalBlue
        Me.chkField4.Location = New System.Drawing.Point(428, 163)
        Me.chkField4.Name = "chkField4"
        Me.chkField4.Size = New System.Drawing.Size(15, 14)
        Me.chkField4.TabIndex = 68
        Me.chkField4.UseVisualStyleBackColor = False
        '
        'chkField3
        '
        Me.chkField3.AutoSize = True
        Me.chkField3.BackColor = System.Drawing.Color.Transparent
        Me.chkField3.ForeColor = System.Drawing.Color.RoyalBlue
        Me.chkField3.Location = New System.Drawing.Point(428, 130)
        Me.chkField3.Name = "chkField3"
        Me.chkField3.Size = New System.Drawing.Size(15, 14)
        Me.chkField3.TabIndex = 67
        Me.chkField3.UseVisualStyleBackColor = False
        '
        'chkField1
        '
        Me.chkField1.AutoSize = True
        Me.chkField1.BackColor = System.Drawing.Color.Transparent
        Me.chkField1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.chkField1.Location = New System.Drawing.Point(428, 68)
        Me.chkField1.Name = "chkField1"
        Me.chkField1.Size = New System.Drawing.Size(15, 14)
        Me.chkField1.TabIndex = 66
        Me.chkField1.UseVisualStyleBackColor = False
        '
        'chkField2
        '
        Me.chkField2.AutoSize = True
        Me.chkField2.BackColor = System.Drawing.Color.Transparent
        Me.chkField2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.chkField2.Location = New System.Drawing.Point(428, 97)
        Me.chkField2.Name = "chkField2"
        Me.chkField2.Size = New System.Drawing.Size(15, 14)
        Me.chkField2.TabIndex = 65
        Me.chkField2.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(169, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(241, 24)
        Me.Label1.TabIndex = 64
        Me.Label1.Text = "Enter the field Labels below"
        '
        'chkShowFooter
        '
        Me.chkShowFooter.AutoSize = True
        Me.chkShowFooter.BackColor = System.Drawing.Color.Transparent
        Me.chkShowFooter.Checked = True
        Me.chkShowFooter.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowFooter.ForeColor = System.Drawing.Color.RoyalBlue
        Me.chkShowFooter.Location = New System.Drawing.Point(223, 266)
        Me.chkShowFooter.Name = "chkShowFooter"
        Me.chkShowFooter.Size = New System.Drawing.Size(102, 20)
        Me.chkShowFooter.TabIndex = 63
        Me.chkShowFooter.Text = "Show Footer"
        Me.chkShowFooter.UseVisualStyleBackColor = False
        Me.chkShowFooter.Visible = False
        '
        'BCLabel1
        '
        Me.BCLabel1.AutoSize = True
        Me.BCLabel1.BackColor = System.Drawing.Color.Transparent
        Me.BCLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BCLabel1.ForeColor = System.Drawing.Color.SteelBlue
        Me.BCLabel1.Location = New System.Drawing.Point(145, 66)
        Me.BCLabel1.Name = "BCLabel1"
        Me.BCLabel1.Size = New System.Drawing.Size(55, 16)
        Me.BCLabel1.TabIndex = 62
        Me.BCLabel1.Text = "Label1"
        '
        'LabelText1
        '
        Me.LabelText1.Location = New System.Drawing.Point(223, 66)
        Me.LabelText1.Name = "LabelText1"
        Me.LabelText1.Size = New System.Drawing.Size(170, 22)
        Me.LabelText1.TabIndex = 61
        '
        'BCLabel6
        '
        Me.BCLabel6.AutoSize = True
        Me.BCLabel6.BackColor = System.Drawing.Color.Transparent
        Me.BCLabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BCLabel6.ForeColor = System.Drawing.Color.SteelBlue
        Me.BCLabel6.Location = New System.Drawing.Point(144, 227)
        Me.BCLabel6.Name = "BCLabel6"
        Me.BCLabel6.Size = New System.Drawing.Size(55, 16)
        Me.BCLabel6.TabIndex = 60
        Me.BCLabel6.Text = "Label6"
        '
        'LabelText6
        '
        Me.LabelText6.Location = New System.Drawing.Point(223, 227)
        Me.LabelText6.Name = "LabelText6"
        Me.LabelText6.Size = New System.Drawing.Size(169, 22)
        Me.LabelText6.TabIndex = 59
        '
        'BCLabel5
        '
        Me.BCLabel5.AutoSize = True
        Me.BCLabel5.BackColor = System.Drawing.Color.Transparent
        Me.BCLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BCLabel5.ForeColor = System.Drawing.Color.SteelBlue
        Me.BCLabel5.Location = New System.Drawing.Point(145, 194)
        Me.BCLabel5.Name = "BCLabel5"
        Me.BCLabel5.Size = New System.Drawing.Size(55, 16)
        Me.BCLabel5.TabIndex = 58
        Me.BCLabel5.Text = "Label5"
        '
        'LabelText5
        '
        Me.LabelText5.Location = New System.Drawing.Point(224, 194)
        Me.LabelText5.Name = "LabelText5"
        Me.LabelText5.Size = New System.Drawing.Size(169, 22)
        Me.LabelText5.TabIndex = 57
        '
        'BCLabel4
        '
        Me.BCLabel4.AutoSize = True
        Me.BCLabel4.BackColor = System.Drawing.Color.Transparent
        Me.BCLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BCLabel4.ForeColor = System.Drawing.Color.SteelBlue
        Me.BCLabel4.Location = New System.Drawing.Point(145, 161)
        Me.BCLabel4.Name = "BCLabel4"
        Me.BCLabel4.Size = New System.Drawing.Size(55, 16)
        Me.BCLabel4.TabIndex = 56
        Me.BCLabel4.Text = "Label4"
        '
        'LabelText4
        '
        Me.LabelText4.Location = New System.Drawing.Point(224, 161)
        Me.LabelText4.Name = "LabelText4"
        Me.LabelText4.Size = New System.Drawing.Size(169, 22)
        Me.LabelText4.TabIndex = 55
        '
        'BCLabel3
        '
        Me.BCLabel3.AutoSize = True
        Me.BCLabel3.BackColor = System.Drawing.Color.Transparent
        Me.BCLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BCLabel3.ForeColor = System.Drawing.Color.SteelBlue
        Me.BCLabel3.Location = New System.Drawing.Point(145, 128)
        Me.BCLabel3.Name = "BCLabel3"
        Me.BCLabel3.Size = New System.Drawing.Size(55, 16)
        Me.BCLabel3.TabIndex = 54
        Me.BCLabel3.Text = "Label3"
        '
        'LabelText3
        '
        Me.LabelText3.Location = New System.Drawing.Point(224, 128)
        Me.LabelText3.Name = "LabelText3"
        Me.LabelText3.Size = New System.Drawing.Size(169, 22)
        Me.LabelText3.TabIndex = 53
        '
        'BCLabel2
        '
        Me.BCLabel2.AutoSize = True
        Me.BCLabel2.BackColor = System.Drawing.Color.Transparent
        Me.BCLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BCLabel2.ForeColor = System.Drawing.Color.SteelBlue
        Me.BCLabel2.Location = New System.Drawing.Point(145, 95)
        Me.BCLabel2.Name = "BCLabel2"
        Me.BCLabel2.Size = New System.Drawing.Size(55, 16)
        Me.BCLabel2.TabIndex = 52
        Me.BCLabel2.Text = "Label2"
        '
        'LabelText2
        '
        Me.LabelText2.Location = New System.Drawing.Point(223, 95)
        Me.LabelText2.Name = "LabelText2"
        Me.LabelText2.Size = New System.Drawing.Size(170, 22)
        Me.LabelText2.TabIndex = 51
        '
        'TabItem3
        '
        Me.TabItem3.AttachedControl = Me.TabControlPanel2
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "Configure Fields"
        '
        'TabControlPanel4
        '
        Me.TabControlPanel4.Controls.Add(Me.Label14)
        Me.TabControlPanel4.Controls.Add(Me.txtSubFolder)
        Me.TabControlPanel4.Controls.Add(Me.Label13)
        Me.TabControlPanel4.Controls.Add(Me.ButtonX2)
        Me.TabControlPanel4.Controls.Add(Me.Label12)
        Me.TabControlPanel4.Controls.Add(Me.Label11)
        Me.TabControlPanel4.Controls.Add(Me.ComboBoxType)
        Me.TabControlPanel4.Controls.Add(Me.txtFolder)
        Me.TabControlPanel4.Controls.Add(Me.btnBrowse)
        Me.TabControlPanel4.Controls.Add(Me.txtFileName)
        Me.TabControlPanel4.Controls.Add(Me.Label10)
        Me.TabControlPanel4.Controls.Add(Me.lblWaterMark)
        Me.TabControlPanel4.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(593, 364)
        Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel4.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel4.Style.GradientAngle = 90
        Me.TabControlPanel4.TabIndex = 4
        Me.TabControlPanel4.TabItem = Me.tabPath
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.Location = New System.Drawing.Point(44, 182)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(189, 20)
        Me.Label14.TabIndex = 101
        Me.Label14.Text = "Destination SubFolder"
        '
        'txtSubFolder
        '
        Me.txtSubFolder.Location = New System.Drawing.Point(94, 205)
        Me.txtSubFolder.Name = "txtSubFolder"
        Me.txtSubFolder.Size = New System.Drawing.Size(300, 22)
        Me.txtSubFolder.TabIndex = 100
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label13.Location = New System.Drawing.Point(180, 111)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(199, 16)
        Me.Label13.TabIndex = 99
        Me.Label13.Text = "File Naming Keywords Help"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.ButtonX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX2.Location = New System.Drawing.Point(354, 246)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX2.Size = New System.Drawing.Size(147, 52)
        Me.ButtonX2.TabIndex = 87
        Me.ButtonX2.Text = "Print Barcode"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label12.Location = New System.Drawing.Point(44, 131)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(143, 20)
        Me.Label12.TabIndex = 97
        Me.Label12.Text = "Destination Path"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label11.Location = New System.Drawing.Point(399, 61)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(47, 20)
        Me.Label11.TabIndex = 96
        Me.Label11.Text = "Type"
        '
        'ComboBoxType
        '
        Me.ComboBoxType.FormattingEnabled = True
        Me.ComboBoxType.Items.AddRange(New Object() {"PDF", "XLS", "Word", "TIFF", "JPG"})
        Me.ComboBoxType.Location = New System.Drawing.Point(420, 84)
        Me.ComboBoxType.Name = "ComboBoxType"
        Me.ComboBoxType.Size = New System.Drawing.Size(81, 24)
        Me.ComboBoxType.TabIndex = 95
        Me.ComboBoxType.Text = "PDF"
        '
        'txtFolder
        '
        Me.txtFolder.Location = New System.Drawing.Point(94, 154)
        Me.txtFolder.Name = "txtFolder"
        Me.txtFolder.Size = New System.Drawing.Size(300, 22)
        Me.txtFolder.TabIndex = 93
        '
        'btnBrowse
        '
        Me.btnBrowse.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnBrowse.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnBrowse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowse.Location = New System.Drawing.Point(420, 150)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(92, 38)
        Me.btnBrowse.TabIndex = 92
        Me.btnBrowse.Text = "Browse"
        '
        'txtFileName
        '
        Me.txtFileName.Location = New System.Drawing.Point(94, 84)
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.Size = New System.Drawing.Size(300, 22)
        Me.txtFileName.TabIndex = 91
        Me.txtFileName.Text = "%date-%time"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label10.Location = New System.Drawing.Point(184, 32)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(91, 24)
        Me.Label10.TabIndex = 89
        Me.Label10.Text = "File path"
        '
        'lblWaterMark
        '
        Me.lblWaterMark.AutoSize = True
        Me.lblWaterMark.BackColor = System.Drawing.Color.Transparent
        Me.lblWaterMark.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaterMark.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblWaterMark.Location = New System.Drawing.Point(39, 63)
        Me.lblWaterMark.Name = "lblWaterMark"
        Me.lblWaterMark.Size = New System.Drawing.Size(84, 20)
        Me.lblWaterMark.TabIndex = 90
        Me.lblWaterMark.Text = "FileName"
        '
        'tabPath
        '
        Me.tabPath.AttachedControl = Me.TabControlPanel4
        Me.tabPath.Name = "tabPath"
        Me.tabPath.Text = "File Path"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.txtJobID)
        Me.TabControlPanel3.Controls.Add(Me.Label8)
        Me.TabControlPanel3.Controls.Add(Me.txtemailaddress)
        Me.TabControlPanel3.Controls.Add(Me.Label4)
        Me.TabControlPanel3.Controls.Add(Me.Label2)
        Me.TabControlPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(593, 364)
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 3
        Me.TabControlPanel3.TabItem = Me.TabICoverSheet
        '
        'txtJobID
        '
        Me.txtJobID.Location = New System.Drawing.Point(201, 143)
        Me.txtJobID.Name = "txtJobID"
        Me.txtJobID.Size = New System.Drawing.Size(169, 22)
        Me.txtJobID.TabIndex = 90
        Me.txtJobID.Text = "13579"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label8.Location = New System.Drawing.Point(39, 145)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(160, 20)
        Me.Label8.TabIndex = 89
        Me.Label8.Text = "Job Processing ID:"
        '
        'txtemailaddress
        '
        Me.txtemailaddress.Location = New System.Drawing.Point(201, 87)
        Me.txtemailaddress.Name = "txtemailaddress"
        Me.txtemailaddress.Size = New System.Drawing.Size(300, 22)
        Me.txtemailaddress.TabIndex = 88
        Me.txtemailaddress.Text = "myemail@company.com"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label4.Location = New System.Drawing.Point(44, 89)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(124, 20)
        Me.Label4.TabIndex = 87
        Me.Label4.Text = "Email Address"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label2.Location = New System.Drawing.Point(189, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(289, 24)
        Me.Label2.TabIndex = 87
        Me.Label2.Text = "Email Separation Cover Sheet"
        '
        'TabICoverSheet
        '
        Me.TabICoverSheet.AttachedControl = Me.TabControlPanel3
        Me.TabICoverSheet.Name = "TabICoverSheet"
        Me.TabICoverSheet.Text = "Email Cover Sheet"
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.Location = New System.Drawing.Point(9, 74)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(42, 13)
        Me.lblVersion.TabIndex = 89
        Me.lblVersion.Text = "Version"
        '
        'picVNCClient
        '
        Me.picVNCClient.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.picVNCClient.BackColor = System.Drawing.Color.Transparent
        Me.picVNCClient.BackgroundImage = CType(resources.GetObject("picVNCClient.BackgroundImage"), System.Drawing.Image)
        Me.picVNCClient.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picVNCClient.FlatAppearance.BorderSize = 0
        Me.picVNCClient.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.picVNCClient.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picVNCClient.ForeColor = System.Drawing.Color.White
        Me.picVNCClient.Location = New System.Drawing.Point(0, 10)
        Me.picVNCClient.Margin = New System.Windows.Forms.Padding(4)
        Me.picVNCClient.Name = "picVNCClient"
        Me.picVNCClient.Size = New System.Drawing.Size(56, 47)
        Me.picVNCClient.TabIndex = 87
        Me.picVNCClient.UseVisualStyleBackColor = False
        Me.picVNCClient.Visible = False
        '
        'bubbleBar1
        '
        Me.bubbleBar1.Alignment = DevComponents.DotNetBar.eBubbleButtonAlignment.Near
        Me.bubbleBar1.AntiAlias = True
        Me.bubbleBar1.BackColor = System.Drawing.Color.Transparent
        Me.bubbleBar1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.bubbleBar1.ButtonBackAreaStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.bubbleBar1.ButtonBackAreaStyle.BackgroundImagePosition = DevComponents.DotNetBar.eStyleBackgroundImage.Tile
        Me.bubbleBar1.ButtonBackAreaStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.bubbleBar1.ButtonBackAreaStyle.BorderBottomWidth = 1
        Me.bubbleBar1.ButtonBackAreaStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.bubbleBar1.ButtonBackAreaStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.bubbleBar1.ButtonBackAreaStyle.BorderLeftWidth = 1
        Me.bubbleBar1.ButtonBackAreaStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.bubbleBar1.ButtonBackAreaStyle.BorderRightWidth = 1
        Me.bubbleBar1.ButtonBackAreaStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.bubbleBar1.ButtonBackAreaStyle.BorderTopWidth = 1
        Me.bubbleBar1.ButtonBackAreaStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.bubbleBar1.ButtonBackAreaStyle.PaddingBottom = 3
        Me.bubbleBar1.ButtonBackAreaStyle.PaddingLeft = 3
        Me.bubbleBar1.ButtonBackAreaStyle.PaddingRight = 3
        Me.bubbleBar1.ButtonBackAreaStyle.PaddingTop = 3
        Me.bubbleBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.bubbleBar1.ImageSizeLarge = New System.Drawing.Size(135, 180)
        Me.bubbleBar1.ImageSizeNormal = New System.Drawing.Size(45, 60)
        Me.bubbleBar1.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        Me.bubbleBar1.Location = New System.Drawing.Point(0, 0)
        Me.bubbleBar1.MouseOverTabColors.BorderColor = System.Drawing.SystemColors.Highlight
        Me.bubbleBar1.Name = "bubbleBar1"
        Me.bubbleBar1.SelectedTab = Me.bubbleBarTab1
        Me.bubbleBar1.SelectedTabColors.BorderColor = System.Drawing.Color.Black
        Me.bubbleBar1.Size = New System.Drawing.Size(869, 71)
        Me.bubbleBar1.TabIndex = 86
        Me.bubbleBar1.Tabs.Add(Me.bubbleBarTab1)
        Me.bubbleBar1.Tabs.Add(Me.bubbleBarTab2)
        Me.bubbleBar1.TabsVisible = False
        Me.bubbleBar1.Text = "bubbleBar1"
        Me.bubbleBar1.TooltipFont = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'bubbleBarTab1
        '
        Me.bubbleBarTab1.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.bubbleBarTab1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.bubbleBarTab1.Buttons.AddRange(New DevComponents.DotNetBar.BubbleButton() {Me.bubbleButton8, Me.bubbleButton1, Me.BubbleButton4, Me.BblKeyboard, Me.bubbleButton3, Me.bubbleButton5, Me.bubbleButton9, Me.bubbleButton10})
        Me.bubbleBarTab1.DarkBorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.bubbleBarTab1.LightBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.bubbleBarTab1.Name = "bubbleBarTab1"
        Me.bubbleBarTab1.PredefinedColor = DevComponents.DotNetBar.eTabItemColor.Blue
        Me.bubbleBarTab1.Text = "Main"
        Me.bubbleBarTab1.TextColor = System.Drawing.Color.Black
        '
        'bubbleButton8
        '
        Me.bubbleButton8.Image = CType(resources.GetObject("bubbleButton8.Image"), System.Drawing.Image)
        Me.bubbleButton8.ImageLarge = CType(resources.GetObject("bubbleButton8.ImageLarge"), System.Drawing.Image)
        Me.bubbleButton8.Name = "bubbleButton8"
        Me.bubbleButton8.TooltipText = "Exit Scan Separator"
        '
        'bubbleButton1
        '
        Me.bubbleButton1.Image = My.Resources.Resources.barcodeicon
        Me.bubbleButton1.ImageLarge = CType(resources.GetObject("bubbleButton1.ImageLarge"), System.Drawing.Image)
        Me.bubbleButton1.Name = "bubbleButton1"
        Me.bubbleButton1.TooltipText = "Preview 1D Separator Page"
        '
        'BubbleButton4
        '
        Me.BubbleButton4.Image = CType(resources.GetObject("BubbleButton4.Image"), System.Drawing.Image)
        Me.BubbleButton4.ImageLarge = CType(resources.GetObject("BubbleButton4.ImageLarge"), System.Drawing.Image)
        Me.BubbleButton4.Name = "BubbleButton4"
        Me.BubbleButton4.TooltipText = "Print 2D Separator Page"
        Me.BubbleButton4.Visible = False
        '
        'BblKeyboard
        '
        Me.BblKeyboard.Image = CType(resources.GetObject("BblKeyboard.Image"), System.Drawing.Image)
        Me.BblKeyboard.ImageLarge = CType(resources.GetObject("BblKeyboard.ImageLarge"), System.Drawing.Image)
        Me.BblKeyboard.Name = "BblKeyboard"
        Me.BblKeyboard.TooltipText = "Soft Keyboard"
        '
        'bubbleButton3
        '
        Me.bubbleButton3.Image = CType(resources.GetObject("bubbleButton3.Image"), System.Drawing.Image)
        Me.bubbleButton3.ImageLarge = CType(resources.GetObject("bubbleButton3.ImageLarge"), System.Drawing.Image)
        Me.bubbleButton3.Name = "bubbleButton3"
        Me.bubbleButton3.TooltipText = "Request an Enhancement"
        '
        'bubbleButton5
        '
        Me.bubbleButton5.Image = CType(resources.GetObject("bubbleButton5.Image"), System.Drawing.Image)
        Me.bubbleButton5.ImageLarge = CType(resources.GetObject("bubbleButton5.ImageLarge"), System.Drawing.Image)
        Me.bubbleButton5.Name = "bubbleButton5"
        Me.bubbleButton5.TooltipText = "Manage Buttons"
        Me.bubbleButton5.Visible = False
        '
        'bubbleButton9
        '
        Me.bubbleButton9.Image = CType(resources.GetObject("bubbleButton9.Image"), System.Drawing.Image)
        Me.bubbleButton9.ImageLarge = CType(resources.GetObject("bubbleButton9.ImageLarge"), System.Drawing.Image)
        Me.bubbleButton9.Name = "bubbleButton9"
        Me.bubbleButton9.TooltipText = "About Image Ramp"
        '
        'bubbleButton10
        '
        Me.bubbleButton10.Image = CType(resources.GetObject("bubbleButton10.Image"), System.Drawing.Image)
        Me.bubbleButton10.ImageLarge = CType(resources.GetObject("bubbleButton10.ImageLarge"), System.Drawing.Image)
        Me.bubbleButton10.Name = "bubbleButton10"
        Me.bubbleButton10.Visible = False
        '
        'bubbleBarTab2
        '
        Me.bubbleBarTab2.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.bubbleBarTab2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.bubbleBarTab2.Buttons.AddRange(New DevComponents.DotNetBar.BubbleButton() {Me.bubbleButton11, Me.bubbleButton12, Me.bubbleButton13, Me.bubbleButton14, Me.bubbleButton15, Me.bubbleButton16, Me.bubbleButton17, Me.bubbleButton18})
        Me.bubbleBarTab2.DarkBorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.bubbleBarTab2.LightBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.bubbleBarTab2.Name = "bubbleBarTab2"
        Me.bubbleBarTab2.PredefinedColor = DevComponents.DotNetBar.eTabItemColor.Red
        Me.bubbleBarTab2.Text = "Notes"
        Me.bubbleBarTab2.TextColor = System.Drawing.Color.Black
        '
        'bubbleButton11
        '
        Me.bubbleButton11.Image = CType(resources.GetObject("bubbleButton11.Image"), System.Drawing.Image)
        Me.bubbleButton11.Name = "bubbleButton11"
        '
        'bubbleButton12
        '
        Me.bubbleButton12.Image = CType(resources.GetObject("bubbleButton12.Image"), System.Drawing.Image)
        Me.bubbleButton12.Name = "bubbleButton12"
        '
        'bubbleButton13
        '
        Me.bubbleButton13.Image = CType(resources.GetObject("bubbleButton13.Image"), System.Drawing.Image)
        Me.bubbleButton13.Name = "bubbleButton13"
        '
        'bubbleButton14
        '
        Me.bubbleButton14.Image = CType(resources.GetObject("bubbleButton14.Image"), System.Drawing.Image)
        Me.bubbleButton14.Name = "bubbleButton14"
        '
        'bubbleButton15
        '
        Me.bubbleButton15.Image = CType(resources.GetObject("bubbleButton15.Image"), System.Drawing.Image)
        Me.bubbleButton15.Name = "bubbleButton15"
        '
        'bubbleButton16
        '
        Me.bubbleButton16.Image = CType(resources.GetObject("bubbleButton16.Image"), System.Drawing.Image)
        Me.bubbleButton16.Name = "bubbleButton16"
        '
        'bubbleButton17
        '
        Me.bubbleButton17.Image = CType(resources.GetObject("bubbleButton17.Image"), System.Drawing.Image)
        Me.bubbleButton17.Name = "bubbleButton17"
        '
        'bubbleButton18
        '
        Me.bubbleButton18.Image = CType(resources.GetObject("bubbleButton18.Image"), System.Drawing.Image)
        Me.bubbleButton18.Name = "bubbleButton18"
        '
        'BubbleButton2
        '
        Me.BubbleButton2.Image = CType(resources.GetObject("BubbleButton2.Image"), System.Drawing.Image)
        Me.BubbleButton2.ImageLarge = CType(resources.GetObject("BubbleButton2.ImageLarge"), System.Drawing.Image)
        Me.BubbleButton2.Name = "BubbleButton2"
        Me.BubbleButton2.TooltipText = "Request Remote Diagnostics"
        Me.BubbleButton2.Visible = False
        '
        'BubbleButton6
        '
        Me.BubbleButton6.Image = CType(resources.GetObject("BubbleButton6.Image"), System.Drawing.Image)
        Me.BubbleButton6.ImageLarge = CType(resources.GetObject("BubbleButton6.ImageLarge"), System.Drawing.Image)
        Me.BubbleButton6.Name = "BubbleButton6"
        Me.BubbleButton6.TooltipText = "About Image Ramp"
        '
        'BubbleButton19
        '
        Me.BubbleButton19.Image = CType(resources.GetObject("BubbleButton19.Image"), System.Drawing.Image)
        Me.BubbleButton19.ImageLarge = CType(resources.GetObject("BubbleButton19.ImageLarge"), System.Drawing.Image)
        Me.BubbleButton19.Name = "BubbleButton19"
        Me.BubbleButton19.TooltipText = "Request Remote Diagnostics"
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel1
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "TabItem1"
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "Barcode Labels"
        '
        'BubbleButton7
        '
        Me.BubbleButton7.Image = CType(resources.GetObject("BubbleButton7.Image"), System.Drawing.Image)
        Me.BubbleButton7.ImageLarge = CType(resources.GetObject("BubbleButton7.ImageLarge"), System.Drawing.Image)
        Me.BubbleButton7.Name = "BubbleButton7"
        Me.BubbleButton7.TooltipText = "Soft Keyboard"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(869, 729)
        Me.Controls.Add(Me.bubbleBar1)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.GroupButtons)
        Me.Controls.Add(Me.cmdLogout)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ImageRamp Scan Separator"
        Me.GroupButtons.ResumeLayout(False)
        Me.GroupButtons.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.TabControlPanel1.PerformLayout()
        Me.TabControlPanel5.ResumeLayout(False)
        Me.TabControlPanel5.PerformLayout()
        Me.TabControlPanel2.ResumeLayout(False)
        Me.TabControlPanel2.PerformLayout()
        Me.TabControlPanel4.ResumeLayout(False)
        Me.TabControlPanel4.PerformLayout()
        Me.TabControlPanel3.ResumeLayout(False)
        Me.TabControlPanel3.PerformLayout()
        CType(Me.bubbleBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
