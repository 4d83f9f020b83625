<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKeyBoard
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKeyBoard))
        Me.txtReturn = New System.Windows.Forms.TextBox()
        Me.bCancel = New DevComponents.DotNetBar.ButtonX()
        Me.cmdOK = New DevComponents.DotNetBar.ButtonX()
        Me.AlphaKbdCtrll11 = New AlphaKeyboard.AlphaKbdCtrll1()
        Me.SuspendLayout()
        '
        'txtReturn
        '
        Me.txtReturn.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReturn.Location = New System.Drawing.Point(12, 56)
        Me.txtReturn.Name = "txtReturn"
        Me.txtReturn.Size = New System.Drawing.Size(599, 26)
        Me.txtReturn.TabIndex = 3
        '
        'bCancel
        '
        Me.bCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.bCancel.BackColor = System.Drawing.Color.Transparent
        Me.bCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.bCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bCancel.Location = New System.Drawing.Point(495, 419)
        Me.bCancel.Name = "bCancel"
        Me.bCancel.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.bCancel.Size = New System.Drawing.Size(116, 44)
        Me.bCancel.TabIndex = 80
        Me.bCancel.Text = "Cancel"
        '
        'cmdOK
        '
        Me.cmdOK.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdOK.BackColor = System.Drawing.Color.Transparent
        Me.cmdOK.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.Location = New System.Drawing.Point(345, 419)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.cmdOK.Size = New System.Drawing.Size(116, 44)
        Me.cmdOK.TabIndex = 79
        Me.cmdOK.Text = "OK"
        '
        'AlphaKbdCtrll11
        '
        Me.AlphaKbdCtrll11.BackColor = System.Drawing.Color.LightBlue
        Me.AlphaKbdCtrll11.Location = New System.Drawing.Point(12, 88)
        Me.AlphaKbdCtrll11.Name = "AlphaKbdCtrll11"
        Me.AlphaKbdCtrll11.Size = New System.Drawing.Size(698, 328)
        Me.AlphaKbdCtrll11.TabIndex = 83
        '
        'frmKeyBoard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.CadetBlue
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(722, 474)
        Me.Controls.Add(Me.AlphaKbdCtrll11)
        Me.Controls.Add(Me.bCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.txtReturn)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmKeyBoard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Keyboard"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtReturn As System.Windows.Forms.TextBox
    Friend WithEvents bCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdOK As DevComponents.DotNetBar.ButtonX
    Friend WithEvents AlphaKbdCtrll11 As AlphaKeyboard.AlphaKbdCtrll1
End Class
