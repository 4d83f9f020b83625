''' <summary>
''' Shows a fixed description and the running assembly's version number when the form loads. The
''' cancel button closes the form, while the close handler instead sets DialogResult to OK, which
''' ends the form when it is shown modally.
''' </summary>
Public Class frmHelpAbout

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub frmHelpAbout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.lblDesc.Text = "The ImageRamp Scan Separator is used to create separation sheets for use with ImageRamp and ChronoScan to name files, split documents and index information."
        Me.lblVersion.Text = System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.ToString
    End Sub

    Private Sub bCancel_Click(sender As Object, e As EventArgs) Handles bCancel.Click
        Me.Close()
    End Sub
End Class
