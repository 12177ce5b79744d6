''' <summary>
''' The loading window that start-up shows while it checks the licence: the company's name and
''' picture, closed by itself after a moment.
''' </summary>
Public Class LoadingWindow
    Inherits Form

    Friend WithEvents LblNameStatus As New Label
    Friend WithEvents PictureBox1 As New PictureBox
    Private WithEvents CloseTimer As New Timer

    Sub New()
        Me.FormBorderStyle = FormBorderStyle.None
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ShowInTaskbar = False
        Me.Size = New Size(400, 220)
        Me.PictureBox1.Dock = DockStyle.Fill
        Me.PictureBox1.BackgroundImageLayout = ImageLayout.Stretch
        Me.LblNameStatus.Dock = DockStyle.Bottom
        Me.LblNameStatus.Text = "        Loading..."
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.LblNameStatus)
        Me.CloseTimer.Interval = 1500
    End Sub

    Private Sub StartTimer(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        CloseTimer.Start()
    End Sub

    Private Sub CloseWindow(ByVal sender As Object, ByVal e As EventArgs) Handles CloseTimer.Tick
        CloseTimer.Stop()
        Me.Close()
    End Sub

End Class
