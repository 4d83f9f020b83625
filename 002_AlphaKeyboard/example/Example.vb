''' <summary>
''' Example: the AlphaKbdCtrll1 keyboard on a form of its own; every event it raises is printed.
''' </summary>
Module Example
    Sub Main()
        Dim keyboard As New AlphaKeyboard.AlphaKbdCtrll1 With {.Dock = DockStyle.Fill}
        AddHandler keyboard.AlphaKeyPressed, Sub(text) Console.WriteLine("AlphaKeyPressed " & text)
        AddHandler keyboard.BackspacePress, Sub() Console.WriteLine("BackspacePress")
        AddHandler keyboard.LeftPress, Sub() Console.WriteLine("LeftPress")
        AddHandler keyboard.RightPress, Sub() Console.WriteLine("RightPress")
        Dim form As New Form With {.Text = "AlphaKeyboard example", .ClientSize = New Size(700, 330)}
        form.Controls.Add(keyboard)
        Application.Run(form)
    End Sub
End Module
