''' <summary>
''' The login dialog of start-up: user name (CompRegMonth) and password (CompRegYear); OK returns
''' DialogResult.OK.
''' </summary>
Public Class RegTool
    Inherits Form

    Friend WithEvents CompRegMonth As New TextBox
    Friend WithEvents CompRegYear As New TextBox
    Friend WithEvents OKButton As New Button
    Friend WithEvents CancelLoginButton As New Button

    Sub New()
        Dim userLabel As New Label, passwordLabel As New Label
        Me.Text = "Log in"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.MaximizeBox = False : Me.MinimizeBox = False : Me.ShowInTaskbar = False
        Me.ClientSize = New Size(300, 120)
        userLabel.Text = "User name" : userLabel.SetBounds(12, 15, 90, 20)
        passwordLabel.Text = "Password" : passwordLabel.SetBounds(12, 45, 90, 20)
        CompRegMonth.SetBounds(110, 12, 175, 20)
        CompRegYear.SetBounds(110, 42, 175, 20) : CompRegYear.UseSystemPasswordChar = True
        OKButton.Text = "OK" : OKButton.SetBounds(129, 80, 75, 25) : OKButton.DialogResult = DialogResult.OK
        CancelLoginButton.Text = "Cancel" : CancelLoginButton.SetBounds(210, 80, 75, 25) : CancelLoginButton.DialogResult = DialogResult.Cancel
        Me.AcceptButton = OKButton : Me.CancelButton = CancelLoginButton
        Me.Controls.AddRange(New Control() {userLabel, passwordLabel, CompRegMonth, CompRegYear, OKButton, CancelLoginButton})
    End Sub

End Class
