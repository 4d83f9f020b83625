''' <summary>
''' Edits the shared strKeyboardTemp text in a dialog: loading copies it into txtReturn, ButtonX1
''' writes the edited text back and reports OK, and bCancel closes without writing it back.
''' </summary>
Public Class frmKeyBoardEmail

    Private Sub frmKeyBoardEmail_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Refocuses on every activation so typing goes to txtReturn.
        Me.txtReturn.Focus()
    End Sub


    Private Sub frmKeyBoardEmail_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.txtReturn.Text = strKeyboardTemp
        Me.txtReturn.Focus()
    End Sub

    Private Sub bCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bCancel.Click
        Me.Close()
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click

        strKeyboardTemp = Me.txtReturn.Text
        ' In a modal dialog, setting this result closes the form and returns OK to the caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
