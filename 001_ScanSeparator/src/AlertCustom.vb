''' <summary>
''' The hover-help balloon that ShowLoadAlert shows: BalloonTitle in bold over BalloonText.
''' </summary>
Public Class AlertCustom
    Inherits DevComponents.DotNetBar.Balloon

    Public Sub New()
        Size = New Size(320, 110)
        BackColor = Color.LightYellow
        Controls.Add(New Label With {.Text = BalloonText, .Dock = DockStyle.Fill, .Padding = New Padding(6)})
        Controls.Add(New Label With {.Text = BalloonTitle, .Dock = DockStyle.Top, .Height = 26, .Padding = New Padding(6, 6, 6, 0), .Font = New Font(Font, FontStyle.Bold)})
    End Sub
End Class
