''' <summary>
''' Edits the shared strKeyboardTemp value through an on-screen keyboard. Load copies the value into
''' txtReturn, and keyboard-control events refocus the box and send keystrokes into it. OK writes
''' the text back and returns DialogResult.OK. Cancel only closes the form, so strKeyboardTemp keeps
''' its earlier value.
''' </summary>
Public Class frmKeyBoard
    Private Sub frmKeyBoard_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Refocusing on every activation lets keystrokes sent from the keyboard control land in
        ' txtReturn.
        txtReturn.Focus()
    End Sub

    Private Sub frmKeyBoard_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtReturn.Text = strKeyboardTemp
        txtReturn.Focus()
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        strKeyboardTemp = txtReturn.Text
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub bCancel_Click(sender As Object, e As EventArgs) Handles bCancel.Click
        Me.Close()
    End Sub

    Private Sub ButtonX1_Click(sender As Object, e As EventArgs)
        txtReturn.Text = txtReturn.Text + "@"
        txtReturn.Focus()
        txtReturn.DeselectAll()
        ' The caret goes after the appended text, so "ab" becomes "ab@" with SelectionStart 3, and
        ' later input continues at the end.
        txtReturn.SelectionStart = Len(txtReturn.Text)
    End Sub

    Private Sub btndotcom_Click(sender As Object, e As EventArgs)
        txtReturn.Text = txtReturn.Text + ".com"
        txtReturn.Focus()
        txtReturn.DeselectAll()
        txtReturn.SelectionStart = Len(txtReturn.Text)
    End Sub

    Private Sub AlphaKbdCtrll11_BackspacePress() Handles AlphaKbdCtrll11.BackspacePress
        txtReturn.Focus()
        ' SendKeys types into whichever control has focus, so the Focus call must come first.
        SendKeys.Send("{BACKSPACE}")
    End Sub

    Private Sub AlphaKbdCtrll11_AlphaKeyPressed(ByVal outkey As String) Handles AlphaKbdCtrll11.AlphaKeyPressed
        txtReturn.Focus()
        SendKeys.Send(outkey)
    End Sub

    Private Sub AlphaKbdCtrll11_LeftPress() Handles AlphaKbdCtrll11.LeftPress
        txtReturn.Focus()
        SendKeys.Send("{LEFT}")
    End Sub

    Private Sub AlphaKbdCtrll11_RightPress() Handles AlphaKbdCtrll11.RightPress
        txtReturn.Focus()
        SendKeys.Send("{RIGHT}")
    End Sub
End Class
