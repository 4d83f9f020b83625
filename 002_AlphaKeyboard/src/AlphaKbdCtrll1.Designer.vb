Imports DevComponents.DotNetBar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AlphaKbdCtrll1
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AlphaKbdCtrll1))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnRight = New DevComponents.DotNetBar.ButtonX
        Me.btnLeft = New DevComponents.DotNetBar.ButtonX
        Me.btnAt = New DevComponents.DotNetBar.ButtonX
        Me.btnDotCom = New DevComponents.DotNetBar.ButtonX
        Me.btnBackSpace = New DevComponents.DotNetBar.ButtonX
        Me.btnSpace = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX14 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX26 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX37 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX38 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX39 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX40 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX41 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX42 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX43 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX44 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX45 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX46 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX47 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonShift2 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX27 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX28 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX29 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX30 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX31 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX32 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX33 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX34 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX35 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX36 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX15 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX16 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX17 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX18 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX19 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX20 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX21 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX22 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX23 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX24 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX25 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonShift1 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX13 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX7 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX8 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX9 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX10 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX11 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX12 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX6 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX5 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.SkyBlue
        Me.GroupBox1.Controls.Add(Me.btnRight)
        Me.GroupBox1.Controls.Add(Me.btnLeft)
        Me.GroupBox1.Controls.Add(Me.btnAt)
        Me.GroupBox1.Controls.Add(Me.btnDotCom)
        Me.GroupBox1.Controls.Add(Me.btnBackSpace)
        Me.GroupBox1.Controls.Add(Me.btnSpace)
        Me.GroupBox1.Controls.Add(Me.ButtonX14)
        Me.GroupBox1.Controls.Add(Me.ButtonX26)
        Me.GroupBox1.Controls.Add(Me.ButtonX37)
        Me.GroupBox1.Controls.Add(Me.ButtonX38)
        Me.GroupBox1.Controls.Add(Me.ButtonX39)
        Me.GroupBox1.Controls.Add(Me.ButtonX40)
        Me.GroupBox1.Controls.Add(Me.ButtonX41)
        Me.GroupBox1.Controls.Add(Me.ButtonX42)
        Me.GroupBox1.Controls.Add(Me.ButtonX43)
        Me.GroupBox1.Controls.Add(Me.ButtonX44)
        Me.GroupBox1.Controls.Add(Me.ButtonX45)
        Me.GroupBox1.Controls.Add(Me.ButtonX46)
        Me.GroupBox1.Controls.Add(Me.ButtonX47)
        Me.GroupBox1.Controls.Add(Me.ButtonShift2)
        Me.GroupBox1.Controls.Add(Me.ButtonX27)
        Me.GroupBox1.Controls.Add(Me.ButtonX28)
        Me.GroupBox1.Controls.Add(Me.ButtonX29)
        Me.GroupBox1.Controls.Add(Me.ButtonX30)
        Me.GroupBox1.Controls.Add(Me.ButtonX31)
        Me.GroupBox1.Controls.Add(Me.ButtonX32)
        Me.GroupBox1.Controls.Add(Me.ButtonX33)
        Me.GroupBox1.Controls.Add(Me.ButtonX34)
        Me.GroupBox1.Controls.Add(Me.ButtonX35)
        Me.GroupBox1.Controls.Add(Me.ButtonX36)
        Me.GroupBox1.Controls.Add(Me.ButtonX15)
        Me.GroupBox1.Controls.Add(Me.ButtonX16)
        Me.GroupBox1.Controls.Add(Me.ButtonX17)
        Me.GroupBox1.Controls.Add(Me.ButtonX18)
        Me.GroupBox1.Controls.Add(Me.ButtonX19)
        Me.GroupBox1.Controls.Add(Me.ButtonX20)
        Me.GroupBox1.Controls.Add(Me.ButtonX21)
        Me.GroupBox1.Controls.Add(Me.ButtonX22)
        Me.GroupBox1.Controls.Add(Me.ButtonX23)
        Me.GroupBox1.Controls.Add(Me.ButtonX24)
        Me.GroupBox1.Controls.Add(Me.ButtonX25)
        Me.GroupBox1.Controls.Add(Me.ButtonShift1)
        Me.GroupBox1.Controls.Add(Me.ButtonX13)
        Me.GroupBox1.Controls.Add(Me.ButtonX7)
        Me.GroupBox1.Controls.Add(Me.ButtonX8)
        Me.GroupBox1.Controls.Add(Me.ButtonX9)
        Me.GroupBox1.Controls.Add(Me.ButtonX10)
        Me.GroupBox1.Controls.Add(Me.ButtonX11)
        Me.GroupBox1.Controls.Add(Me.ButtonX12)
        Me.GroupBox1.Controls.Add(Me.ButtonX6)
        Me.GroupBox1.Controls.Add(Me.ButtonX5)
        Me.GroupBox1.Controls.Add(Me.ButtonX4)
        Me.GroupBox1.Controls.Add(Me.ButtonX3)
        Me.GroupBox1.Controls.Add(Me.ButtonX2)
        Me.GroupBox1.Controls.Add(Me.ButtonX1)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(599, 237)
        Me.GroupBox1.TabIndex = 25
        Me.GroupBox1.TabStop = False
        '
        'btnRight
        '
        Me.btnRight.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnRight.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRight.Image = CType(resources.GetObject("btnRight.Image"), System.Drawing.Image)
        Me.btnRight.Location = New System.Drawing.Point(461, 191)
        Me.btnRight.Name = "btnRight"
        Me.btnRight.Size = New System.Drawing.Size(40, 40)
        Me.btnRight.TabIndex = 79
        '
        'btnLeft
        '
        Me.btnLeft.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnLeft.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLeft.Image = CType(resources.GetObject("btnLeft.Image"), System.Drawing.Image)
        Me.btnLeft.Location = New System.Drawing.Point(409, 191)
        Me.btnLeft.Name = "btnLeft"
        Me.btnLeft.Size = New System.Drawing.Size(40, 40)
        Me.btnLeft.TabIndex = 78
        '
        'btnAt
        '
        Me.btnAt.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnAt.BackColor = System.Drawing.Color.SkyBlue
        Me.btnAt.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnAt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAt.Location = New System.Drawing.Point(51, 191)
        Me.btnAt.Name = "btnAt"
        Me.btnAt.Size = New System.Drawing.Size(40, 40)
        Me.btnAt.TabIndex = 77
        Me.btnAt.Tag = ""
        Me.btnAt.Text = "@"
        '
        'btnDotCom
        '
        Me.btnDotCom.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDotCom.BackColor = System.Drawing.Color.SkyBlue
        Me.btnDotCom.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnDotCom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDotCom.Location = New System.Drawing.Point(94, 191)
        Me.btnDotCom.Name = "btnDotCom"
        Me.btnDotCom.Size = New System.Drawing.Size(65, 40)
        Me.btnDotCom.TabIndex = 76
        Me.btnDotCom.Tag = ""
        Me.btnDotCom.Text = ".com"
        '
        'btnBackSpace
        '
        Me.btnBackSpace.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnBackSpace.BackColor = System.Drawing.Color.SkyBlue
        Me.btnBackSpace.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnBackSpace.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBackSpace.Location = New System.Drawing.Point(505, 191)
        Me.btnBackSpace.Name = "btnBackSpace"
        Me.btnBackSpace.Size = New System.Drawing.Size(88, 40)
        Me.btnBackSpace.TabIndex = 75
        Me.btnBackSpace.Tag = ""
        Me.btnBackSpace.Text = "BackSpace"
        '
        'btnSpace
        '
        Me.btnSpace.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSpace.BackColor = System.Drawing.Color.SkyBlue
        Me.btnSpace.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnSpace.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpace.Location = New System.Drawing.Point(163, 191)
        Me.btnSpace.Name = "btnSpace"
        Me.btnSpace.Size = New System.Drawing.Size(242, 40)
        Me.btnSpace.TabIndex = 74
        Me.btnSpace.Tag = " "
        Me.btnSpace.Text = " "
        '
        'ButtonX14
        '
        Me.ButtonX14.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX14.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX14.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX14.Location = New System.Drawing.Point(532, 19)
        Me.ButtonX14.Name = "ButtonX14"
        Me.ButtonX14.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX14.TabIndex = 73
        Me.ButtonX14.Tag = "+"
        Me.ButtonX14.Text = "="
        '
        'ButtonX26
        '
        Me.ButtonX26.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX26.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX26.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX26.Location = New System.Drawing.Point(489, 19)
        Me.ButtonX26.Name = "ButtonX26"
        Me.ButtonX26.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX26.TabIndex = 72
        Me.ButtonX26.Tag = "_"
        Me.ButtonX26.Text = "-"
        '
        'ButtonX37
        '
        Me.ButtonX37.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX37.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX37.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX37.Location = New System.Drawing.Point(445, 19)
        Me.ButtonX37.Name = "ButtonX37"
        Me.ButtonX37.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX37.TabIndex = 71
        Me.ButtonX37.Tag = ")"
        Me.ButtonX37.Text = "0"
        '
        'ButtonX38
        '
        Me.ButtonX38.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX38.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX38.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX38.Location = New System.Drawing.Point(401, 19)
        Me.ButtonX38.Name = "ButtonX38"
        Me.ButtonX38.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX38.TabIndex = 70
        Me.ButtonX38.Tag = "("
        Me.ButtonX38.Text = "9"
        '
        'ButtonX39
        '
        Me.ButtonX39.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX39.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX39.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX39.Location = New System.Drawing.Point(358, 19)
        Me.ButtonX39.Name = "ButtonX39"
        Me.ButtonX39.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX39.TabIndex = 69
        Me.ButtonX39.Tag = "*"
        Me.ButtonX39.Text = "8"
        '
        'ButtonX40
        '
        Me.ButtonX40.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX40.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX40.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX40.Location = New System.Drawing.Point(314, 19)
        Me.ButtonX40.Name = "ButtonX40"
        Me.ButtonX40.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX40.TabIndex = 68
        Me.ButtonX40.Tag = "&&"
        Me.ButtonX40.Text = "7"
        '
        'ButtonX41
        '
        Me.ButtonX41.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX41.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX41.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX41.Location = New System.Drawing.Point(270, 19)
        Me.ButtonX41.Name = "ButtonX41"
        Me.ButtonX41.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX41.TabIndex = 67
        Me.ButtonX41.Tag = "^"
        Me.ButtonX41.Text = "6"
        '
        'ButtonX42
        '
        Me.ButtonX42.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX42.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX42.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX42.Location = New System.Drawing.Point(225, 19)
        Me.ButtonX42.Name = "ButtonX42"
        Me.ButtonX42.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX42.TabIndex = 66
        Me.ButtonX42.Tag = "%"
        Me.ButtonX42.Text = "5"
        '
        'ButtonX43
        '
        Me.ButtonX43.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX43.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX43.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX43.Location = New System.Drawing.Point(181, 19)
        Me.ButtonX43.Name = "ButtonX43"
        Me.ButtonX43.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX43.TabIndex = 65
        Me.ButtonX43.Tag = "$"
        Me.ButtonX43.Text = "4"
        '
        'ButtonX44
        '
        Me.ButtonX44.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX44.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX44.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX44.Location = New System.Drawing.Point(137, 19)
        Me.ButtonX44.Name = "ButtonX44"
        Me.ButtonX44.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX44.TabIndex = 64
        Me.ButtonX44.Tag = "#"
        Me.ButtonX44.Text = "3"
        '
        'ButtonX45
        '
        Me.ButtonX45.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX45.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX45.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX45.Location = New System.Drawing.Point(93, 19)
        Me.ButtonX45.Name = "ButtonX45"
        Me.ButtonX45.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX45.TabIndex = 63
        Me.ButtonX45.Tag = "@"
        Me.ButtonX45.Text = "2"
        '
        'ButtonX46
        '
        Me.ButtonX46.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX46.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX46.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX46.Location = New System.Drawing.Point(49, 19)
        Me.ButtonX46.Name = "ButtonX46"
        Me.ButtonX46.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX46.TabIndex = 62
        Me.ButtonX46.Tag = "!"
        Me.ButtonX46.Text = "1"
        '
        'ButtonX47
        '
        Me.ButtonX47.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX47.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX47.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX47.Location = New System.Drawing.Point(6, 19)
        Me.ButtonX47.Name = "ButtonX47"
        Me.ButtonX47.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX47.TabIndex = 61
        Me.ButtonX47.Tag = "~"
        Me.ButtonX47.Text = "`"
        Me.ButtonX47.Visible = False
        '
        'ButtonShift2
        '
        Me.ButtonShift2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonShift2.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonShift2.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonShift2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonShift2.Location = New System.Drawing.Point(500, 148)
        Me.ButtonShift2.Name = "ButtonShift2"
        Me.ButtonShift2.Size = New System.Drawing.Size(84, 37)
        Me.ButtonShift2.TabIndex = 60
        Me.ButtonShift2.Tag = "SHIFT"
        Me.ButtonShift2.Text = "shift"
        '
        'ButtonX27
        '
        Me.ButtonX27.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX27.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX27.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX27.Location = New System.Drawing.Point(457, 148)
        Me.ButtonX27.Name = "ButtonX27"
        Me.ButtonX27.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX27.TabIndex = 59
        Me.ButtonX27.Tag = "?"
        Me.ButtonX27.Text = "/"
        '
        'ButtonX28
        '
        Me.ButtonX28.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX28.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX28.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX28.Location = New System.Drawing.Point(414, 148)
        Me.ButtonX28.Name = "ButtonX28"
        Me.ButtonX28.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX28.TabIndex = 58
        Me.ButtonX28.Tag = ">"
        Me.ButtonX28.Text = "."
        '
        'ButtonX29
        '
        Me.ButtonX29.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX29.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX29.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX29.Location = New System.Drawing.Point(370, 148)
        Me.ButtonX29.Name = "ButtonX29"
        Me.ButtonX29.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX29.TabIndex = 57
        Me.ButtonX29.Tag = "<"
        Me.ButtonX29.Text = ","
        '
        'ButtonX30
        '
        Me.ButtonX30.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX30.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX30.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX30.Location = New System.Drawing.Point(326, 148)
        Me.ButtonX30.Name = "ButtonX30"
        Me.ButtonX30.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX30.TabIndex = 56
        Me.ButtonX30.Tag = "M"
        Me.ButtonX30.Text = "m"
        '
        'ButtonX31
        '
        Me.ButtonX31.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX31.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX31.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX31.Location = New System.Drawing.Point(282, 148)
        Me.ButtonX31.Name = "ButtonX31"
        Me.ButtonX31.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX31.TabIndex = 55
        Me.ButtonX31.Tag = "N"
        Me.ButtonX31.Text = "n"
        '
        'ButtonX32
        '
        Me.ButtonX32.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX32.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX32.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX32.Location = New System.Drawing.Point(238, 148)
        Me.ButtonX32.Name = "ButtonX32"
        Me.ButtonX32.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX32.TabIndex = 54
        Me.ButtonX32.Tag = "B"
        Me.ButtonX32.Text = "b"
        '
        'ButtonX33
        '
        Me.ButtonX33.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX33.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX33.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX33.Location = New System.Drawing.Point(194, 148)
        Me.ButtonX33.Name = "ButtonX33"
        Me.ButtonX33.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX33.TabIndex = 53
        Me.ButtonX33.Tag = "V"
        Me.ButtonX33.Text = "v"
        '
        'ButtonX34
        '
        Me.ButtonX34.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX34.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX34.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX34.Location = New System.Drawing.Point(150, 148)
        Me.ButtonX34.Name = "ButtonX34"
        Me.ButtonX34.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX34.TabIndex = 52
        Me.ButtonX34.Tag = "C"
        Me.ButtonX34.Text = "c"
        '
        'ButtonX35
        '
        Me.ButtonX35.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX35.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX35.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX35.Location = New System.Drawing.Point(106, 148)
        Me.ButtonX35.Name = "ButtonX35"
        Me.ButtonX35.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX35.TabIndex = 51
        Me.ButtonX35.Tag = "X"
        Me.ButtonX35.Text = "x"
        '
        'ButtonX36
        '
        Me.ButtonX36.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX36.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX36.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX36.Location = New System.Drawing.Point(63, 148)
        Me.ButtonX36.Name = "ButtonX36"
        Me.ButtonX36.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX36.TabIndex = 50
        Me.ButtonX36.Tag = "Z"
        Me.ButtonX36.Text = "z"
        '
        'ButtonX15
        '
        Me.ButtonX15.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX15.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX15.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX15.Location = New System.Drawing.Point(487, 105)
        Me.ButtonX15.Name = "ButtonX15"
        Me.ButtonX15.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX15.TabIndex = 49
        Me.ButtonX15.Tag = """"
        Me.ButtonX15.Text = "'"
        '
        'ButtonX16
        '
        Me.ButtonX16.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX16.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX16.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX16.Location = New System.Drawing.Point(443, 105)
        Me.ButtonX16.Name = "ButtonX16"
        Me.ButtonX16.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX16.TabIndex = 48
        Me.ButtonX16.Tag = ":"
        Me.ButtonX16.Text = ";"
        '
        'ButtonX17
        '
        Me.ButtonX17.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX17.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX17.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX17.Location = New System.Drawing.Point(399, 105)
        Me.ButtonX17.Name = "ButtonX17"
        Me.ButtonX17.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX17.TabIndex = 47
        Me.ButtonX17.Tag = "L"
        Me.ButtonX17.Text = "l"
        '
        'ButtonX18
        '
        Me.ButtonX18.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX18.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX18.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX18.Location = New System.Drawing.Point(356, 105)
        Me.ButtonX18.Name = "ButtonX18"
        Me.ButtonX18.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX18.TabIndex = 46
        Me.ButtonX18.Tag = "K"
        Me.ButtonX18.Text = "k"
        '
        'ButtonX19
        '
        Me.ButtonX19.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX19.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX19.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX19.Location = New System.Drawing.Point(313, 105)
        Me.ButtonX19.Name = "ButtonX19"
        Me.ButtonX19.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX19.TabIndex = 45
        Me.ButtonX19.Tag = "J"
        Me.ButtonX19.Text = "j"
        '
        'ButtonX20
        '
        Me.ButtonX20.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX20.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX20.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX20.Location = New System.Drawing.Point(269, 105)
        Me.ButtonX20.Name = "ButtonX20"
        Me.ButtonX20.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX20.TabIndex = 44
        Me.ButtonX20.Tag = "H"
        Me.ButtonX20.Text = "h"
        '
        'ButtonX21
        '
        Me.ButtonX21.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX21.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX21.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX21.Location = New System.Drawing.Point(225, 105)
        Me.ButtonX21.Name = "ButtonX21"
        Me.ButtonX21.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX21.TabIndex = 43
        Me.ButtonX21.Tag = "G"
        Me.ButtonX21.Text = "g"
        '
        'ButtonX22
        '
        Me.ButtonX22.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX22.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX22.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX22.Location = New System.Drawing.Point(181, 105)
        Me.ButtonX22.Name = "ButtonX22"
        Me.ButtonX22.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX22.TabIndex = 42
        Me.ButtonX22.Tag = "F"
        Me.ButtonX22.Text = "f"
        '
        'ButtonX23
        '
        Me.ButtonX23.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX23.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX23.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX23.Location = New System.Drawing.Point(137, 105)
        Me.ButtonX23.Name = "ButtonX23"
        Me.ButtonX23.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX23.TabIndex = 41
        Me.ButtonX23.Tag = "D"
        Me.ButtonX23.Text = "d"
        '
        'ButtonX24
        '
        Me.ButtonX24.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX24.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX24.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX24.Location = New System.Drawing.Point(93, 105)
        Me.ButtonX24.Name = "ButtonX24"
        Me.ButtonX24.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX24.TabIndex = 40
        Me.ButtonX24.Tag = "S"
        Me.ButtonX24.Text = "s"
        '
        'ButtonX25
        '
        Me.ButtonX25.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX25.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX25.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX25.Location = New System.Drawing.Point(49, 105)
        Me.ButtonX25.Name = "ButtonX25"
        Me.ButtonX25.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX25.TabIndex = 39
        Me.ButtonX25.Tag = "A"
        Me.ButtonX25.Text = "a"
        '
        'ButtonShift1
        '
        Me.ButtonShift1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonShift1.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonShift1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonShift1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonShift1.Location = New System.Drawing.Point(2, 105)
        Me.ButtonShift1.Name = "ButtonShift1"
        Me.ButtonShift1.Size = New System.Drawing.Size(46, 126)
        Me.ButtonShift1.TabIndex = 38
        Me.ButtonShift1.Tag = "SHFT"
        Me.ButtonShift1.Text = "shift"
        '
        'ButtonX13
        '
        Me.ButtonX13.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX13.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX13.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX13.Location = New System.Drawing.Point(553, 61)
        Me.ButtonX13.Name = "ButtonX13"
        Me.ButtonX13.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX13.TabIndex = 37
        Me.ButtonX13.Tag = "|"
        Me.ButtonX13.Text = "\"
        '
        'ButtonX7
        '
        Me.ButtonX7.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX7.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX7.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX7.Location = New System.Drawing.Point(511, 61)
        Me.ButtonX7.Name = "ButtonX7"
        Me.ButtonX7.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX7.TabIndex = 36
        Me.ButtonX7.Tag = "}"
        Me.ButtonX7.Text = "]"
        '
        'ButtonX8
        '
        Me.ButtonX8.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX8.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX8.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX8.Location = New System.Drawing.Point(468, 61)
        Me.ButtonX8.Name = "ButtonX8"
        Me.ButtonX8.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX8.TabIndex = 35
        Me.ButtonX8.Tag = "{"
        Me.ButtonX8.Text = "["
        '
        'ButtonX9
        '
        Me.ButtonX9.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX9.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX9.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX9.Location = New System.Drawing.Point(424, 61)
        Me.ButtonX9.Name = "ButtonX9"
        Me.ButtonX9.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX9.TabIndex = 34
        Me.ButtonX9.Tag = "P"
        Me.ButtonX9.Text = "p"
        '
        'ButtonX10
        '
        Me.ButtonX10.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX10.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX10.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX10.Location = New System.Drawing.Point(380, 61)
        Me.ButtonX10.Name = "ButtonX10"
        Me.ButtonX10.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX10.TabIndex = 33
        Me.ButtonX10.Tag = "O"
        Me.ButtonX10.Text = "o"
        '
        'ButtonX11
        '
        Me.ButtonX11.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX11.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX11.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX11.Location = New System.Drawing.Point(337, 61)
        Me.ButtonX11.Name = "ButtonX11"
        Me.ButtonX11.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX11.TabIndex = 32
        Me.ButtonX11.Tag = "I"
        Me.ButtonX11.Text = "i"
        '
        'ButtonX12
        '
        Me.ButtonX12.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX12.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX12.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX12.Location = New System.Drawing.Point(294, 61)
        Me.ButtonX12.Name = "ButtonX12"
        Me.ButtonX12.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX12.TabIndex = 31
        Me.ButtonX12.Tag = "U"
        Me.ButtonX12.Text = "u"
        '
        'ButtonX6
        '
        Me.ButtonX6.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX6.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX6.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX6.Location = New System.Drawing.Point(250, 61)
        Me.ButtonX6.Name = "ButtonX6"
        Me.ButtonX6.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX6.TabIndex = 30
        Me.ButtonX6.Tag = "Y"
        Me.ButtonX6.Text = "y"
        '
        'ButtonX5
        '
        Me.ButtonX5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX5.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX5.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX5.Location = New System.Drawing.Point(207, 61)
        Me.ButtonX5.Name = "ButtonX5"
        Me.ButtonX5.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX5.TabIndex = 29
        Me.ButtonX5.Tag = "T"
        Me.ButtonX5.Text = "t"
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX4.Location = New System.Drawing.Point(163, 61)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX4.TabIndex = 28
        Me.ButtonX4.Tag = "R"
        Me.ButtonX4.Text = "r"
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX3.Location = New System.Drawing.Point(119, 61)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX3.TabIndex = 27
        Me.ButtonX3.Tag = "E"
        Me.ButtonX3.Text = "e"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX2.Location = New System.Drawing.Point(75, 62)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX2.TabIndex = 26
        Me.ButtonX2.Tag = "W"
        Me.ButtonX2.Text = "w"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX1.Location = New System.Drawing.Point(32, 61)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX1.TabIndex = 25
        Me.ButtonX1.Tag = "Q"
        Me.ButtonX1.Text = "q"
        '
        'AlphaKbdCtrll1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "AlphaKbdCtrll1"
        Me.Size = New System.Drawing.Size(605, 240)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonX15 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX16 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX17 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX18 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX19 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX20 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX21 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX22 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX23 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX24 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX25 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonShift1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX13 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX7 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX8 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX9 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX10 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX11 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX12 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX6 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX5 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonShift2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX27 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX28 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX29 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX30 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX31 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX32 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX33 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX34 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX35 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX36 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnBackSpace As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSpace As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX14 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX26 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX37 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX38 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX39 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX40 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX41 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX42 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX43 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX44 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX45 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX46 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX47 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnAt As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnDotCom As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnRight As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnLeft As DevComponents.DotNetBar.ButtonX

End Class
