' An on-screen keyboard control that turns button clicks into events for a host to act on; it does
' not edit any text itself. Character and space buttons report their face text through
' AlphaKeyPressed, with characters that SendKeys treats as special wrapped in braces. Backspace
' and the arrow buttons raise their own events with no text. Shift is one-shot: blnUpper and the
' ShiftKeys swap change together, so the click handler knows when to swap the faces back after one
' character.
Option Explicit On
Public Class AlphaKbdCtrll1
    ''' <summary>
    ''' True while ButtonX1 to ButtonX47 show their alternate faces. It starts False, so each
    ''' button's initial Text is the unshifted face and its Tag holds the other face.
    ''' </summary>
    Dim blnUpper As Boolean
    Public Event AlphaKeyPressed(ByVal OutString As String)
    Public Event BackspacePress()
    Public Event LeftPress()
    Public Event RightPress()
    Public Event DotComPress()

    ' Whenever the Shift button is clicked, run the ShiftKeys routine
    Private Sub ButtonShift1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonShift1.Click, ButtonShift2.Click
        ' Both Shift buttons flip the same flag, so pressing Shift twice before a character
        ' restores the original faces. Each call to ShiftKeys is paired with a change to this
        ' flag, which keeps the flag matching what is shown.
        blnUpper = (Not blnUpper)
        ShiftKeys()
    End Sub
    ' A subroutine that switches the upper and lower characters for every
    '   button on the keyboard
    Private Sub ShiftKeys()
        ' Swaps Text and Tag on each of the 47 character buttons, so running it twice restores
        ' every face. For example, a button showing "a" with Tag "A" shows "A" after one call.
        ' btnSpace is not in the list, so its face never changes.
        Dim varTag As String
        varTag = ButtonX1.Tag
        ButtonX1.Tag = ButtonX1.Text
        ButtonX1.Text = varTag
        varTag = ButtonX2.Tag
        ButtonX2.Tag = ButtonX2.Text
        ButtonX2.Text = varTag

        varTag = ButtonX3.Tag
        ButtonX3.Tag = ButtonX3.Text
        ButtonX3.Text = varTag

        varTag = ButtonX4.Tag
        ButtonX4.Tag = ButtonX4.Text
        ButtonX4.Text = varTag

        varTag = ButtonX5.Tag
        ButtonX5.Tag = ButtonX5.Text
        ButtonX5.Text = varTag

        varTag = ButtonX6.Tag
        ButtonX6.Tag = ButtonX6.Text
        ButtonX6.Text = varTag

        varTag = ButtonX7.Tag
        ButtonX7.Tag = ButtonX7.Text
        ButtonX7.Text = varTag

        varTag = ButtonX8.Tag
        ButtonX8.Tag = ButtonX8.Text
        ButtonX8.Text = varTag

        varTag = ButtonX9.Tag
        ButtonX9.Tag = ButtonX9.Text
        ButtonX9.Text = varTag

        varTag = ButtonX10.Tag
        ButtonX10.Tag = ButtonX10.Text
        ButtonX10.Text = varTag

        varTag = ButtonX11.Tag
        ButtonX11.Tag = ButtonX11.Text
        ButtonX11.Text = varTag

        varTag = ButtonX12.Tag
        ButtonX12.Tag = ButtonX12.Text
        ButtonX12.Text = varTag

        varTag = ButtonX13.Tag
        ButtonX13.Tag = ButtonX13.Text
        ButtonX13.Text = varTag

        varTag = ButtonX14.Tag
        ButtonX14.Tag = ButtonX14.Text
        ButtonX14.Text = varTag

        varTag = ButtonX15.Tag
        ButtonX15.Tag = ButtonX15.Text
        ButtonX15.Text = varTag

        varTag = ButtonX16.Tag
        ButtonX16.Tag = ButtonX16.Text
        ButtonX16.Text = varTag

        varTag = ButtonX17.Tag
        ButtonX17.Tag = ButtonX17.Text
        ButtonX17.Text = varTag

        varTag = ButtonX18.Tag
        ButtonX18.Tag = ButtonX18.Text
        ButtonX18.Text = varTag

        varTag = ButtonX19.Tag
        ButtonX19.Tag = ButtonX19.Text
        ButtonX19.Text = varTag

        varTag = ButtonX20.Tag
        ButtonX20.Tag = ButtonX20.Text
        ButtonX20.Text = varTag

        varTag = ButtonX21.Tag
        ButtonX21.Tag = ButtonX21.Text
        ButtonX21.Text = varTag

        varTag = ButtonX22.Tag
        ButtonX22.Tag = ButtonX22.Text
        ButtonX22.Text = varTag

        varTag = ButtonX23.Tag
        ButtonX23.Tag = ButtonX23.Text
        ButtonX23.Text = varTag

        varTag = ButtonX24.Tag
        ButtonX24.Tag = ButtonX24.Text
        ButtonX24.Text = varTag

        varTag = ButtonX25.Tag
        ButtonX25.Tag = ButtonX25.Text
        ButtonX25.Text = varTag

        varTag = ButtonX26.Tag
        ButtonX26.Tag = ButtonX26.Text
        ButtonX26.Text = varTag

        varTag = ButtonX27.Tag
        ButtonX27.Tag = ButtonX27.Text
        ButtonX27.Text = varTag

        varTag = ButtonX28.Tag
        ButtonX28.Tag = ButtonX28.Text
        ButtonX28.Text = varTag

        varTag = ButtonX29.Tag
        ButtonX29.Tag = ButtonX29.Text
        ButtonX29.Text = varTag

        varTag = ButtonX30.Tag
        ButtonX30.Tag = ButtonX30.Text
        ButtonX30.Text = varTag

        varTag = ButtonX31.Tag
        ButtonX31.Tag = ButtonX31.Text
        ButtonX31.Text = varTag

        varTag = ButtonX32.Tag
        ButtonX32.Tag = ButtonX32.Text
        ButtonX32.Text = varTag

        varTag = ButtonX33.Tag
        ButtonX33.Tag = ButtonX33.Text
        ButtonX33.Text = varTag

        varTag = ButtonX34.Tag
        ButtonX34.Tag = ButtonX34.Text
        ButtonX34.Text = varTag

        varTag = ButtonX35.Tag
        ButtonX35.Tag = ButtonX35.Text
        ButtonX35.Text = varTag

        varTag = ButtonX36.Tag
        ButtonX36.Tag = ButtonX36.Text
        ButtonX36.Text = varTag

        varTag = ButtonX37.Tag
        ButtonX37.Tag = ButtonX37.Text
        ButtonX37.Text = varTag

        varTag = ButtonX38.Tag
        ButtonX38.Tag = ButtonX38.Text
        ButtonX38.Text = varTag

        varTag = ButtonX39.Tag
        ButtonX39.Tag = ButtonX39.Text
        ButtonX39.Text = varTag

        varTag = ButtonX40.Tag
        ButtonX40.Tag = ButtonX40.Text
        ButtonX40.Text = varTag

        varTag = ButtonX41.Tag
        ButtonX41.Tag = ButtonX41.Text
        ButtonX41.Text = varTag

        varTag = ButtonX42.Tag
        ButtonX42.Tag = ButtonX42.Text
        ButtonX42.Text = varTag

        varTag = ButtonX43.Tag
        ButtonX43.Tag = ButtonX43.Text
        ButtonX43.Text = varTag

        varTag = ButtonX44.Tag
        ButtonX44.Tag = ButtonX44.Text
        ButtonX44.Text = varTag

        varTag = ButtonX45.Tag
        ButtonX45.Tag = ButtonX45.Text
        ButtonX45.Text = varTag

        varTag = ButtonX46.Tag
        ButtonX46.Tag = ButtonX46.Text
        ButtonX46.Text = varTag

        varTag = ButtonX47.Tag
        ButtonX47.Tag = ButtonX47.Text
        ButtonX47.Text = varTag
    End Sub
    ' Handles all character keys and the space bar
    Private Sub ButtonX1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX1.Click, ButtonX2.Click _
      , ButtonX3.Click, ButtonX4.Click, ButtonX5.Click, ButtonX6.Click, ButtonX7.Click, ButtonX8.Click, ButtonX9.Click, ButtonX10.Click, ButtonX11.Click, ButtonX12.Click, ButtonX13.Click, ButtonX14.Click, ButtonX15.Click, ButtonX16.Click, ButtonX17.Click, ButtonX18.Click, ButtonX19.Click, ButtonX20.Click, ButtonX21.Click, ButtonX22.Click, ButtonX23.Click, ButtonX24.Click, ButtonX25.Click, ButtonX26.Click, ButtonX27.Click, ButtonX28.Click, ButtonX29.Click, ButtonX30.Click, ButtonX31.Click, ButtonX32.Click, ButtonX33.Click, ButtonX34.Click, ButtonX35.Click, ButtonX36.Click, ButtonX37.Click, ButtonX38.Click, ButtonX39.Click, ButtonX40.Click, ButtonX41.Click, ButtonX42.Click, ButtonX43.Click, ButtonX44.Click, ButtonX45.Click, ButtonX46.Click, ButtonX47.Click, btnSpace.Click
        ' sender is typed Object, so .text is resolved at run time. A button face of "&&" displays
        ' a single ampersand, because a lone & in WinForms button text marks a mnemonic. That key
        ' therefore reports a plain "&".
        If sender.text = "&&" Then
            RaiseEvent AlphaKeyPressed("&")
        ElseIf sender.text = "(" Then
            ' These branches wrap each of ( ) ^ % + { } ~ [ ] in braces, the escaping Windows
            ' Forms SendKeys uses for its special characters. For example, the "(" key reports
            ' "{(}" and "+" reports "{+}".
            RaiseEvent AlphaKeyPressed("{(}")
        ElseIf sender.text = ")" Then
            RaiseEvent AlphaKeyPressed("{)}")
        ElseIf sender.text = "^" Then
            RaiseEvent AlphaKeyPressed("{^}")
        ElseIf sender.text = "%" Then
            RaiseEvent AlphaKeyPressed("{%}")
        ElseIf sender.text = "+" Then
            RaiseEvent AlphaKeyPressed("{+}")
        ElseIf sender.text = "{" Then
            RaiseEvent AlphaKeyPressed("{{}")
        ElseIf sender.text = "}" Then
            RaiseEvent AlphaKeyPressed("{}}")
        ElseIf sender.text = "~" Then
            RaiseEvent AlphaKeyPressed("{~}")
        ElseIf sender.text = "[" Then
            RaiseEvent AlphaKeyPressed("{[}")
        ElseIf sender.text = "]" Then
            RaiseEvent AlphaKeyPressed("{]}")
        Else
            ' Any other face, including the space bar and letters in either case, passes through
            ' unchanged, so a shifted "A" reports "A".
            RaiseEvent AlphaKeyPressed(sender.text)
        End If
        ' Shift lasts for one character: once the event has been raised with the shifted face, the
        ' flag is cleared and the faces are swapped back. Swapping before raising the event would
        ' report the unshifted face instead.
        If blnUpper Then
            blnUpper = False
            ShiftKeys()
        End If
    End Sub
    Private Sub btnBackSpace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackSpace.Click
        ' Backspace and the arrow keys carry no text and do not clear a pending Shift.
        RaiseEvent BackspacePress()
    End Sub
    ' handles the @ button
    Private Sub btnAt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAt.Click
        ' @ is outside the ShiftKeys list, so it reports "@" whatever the Shift state and leaves
        ' that state untouched.
        RaiseEvent AlphaKeyPressed("@")
    End Sub
    ' handles the .com button
    Private Sub btnDotCom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                    Handles btnDotCom.Click

        ' The whole string ".com" goes out as one AlphaKeyPressed value, so a handler must accept
        ' multi-character strings. Like @, this key leaves Shift untouched.
        RaiseEvent AlphaKeyPressed(".com")
    End Sub
    ' handles left button
    Private Sub btnLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLeft.Click
        ' Carries no text, and any pending Shift stays set.
        RaiseEvent LeftPress()
    End Sub
    ' handles right button
    Private Sub btnRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRight.Click
        ' Mirrors the left key: no text, and Shift is kept.
        RaiseEvent RightPress()
    End Sub
End Class
