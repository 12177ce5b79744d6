''' <summary>
''' The login dialog of start-up: user name and password; OK returns DialogResult.OK.
''' </summary>
Public Class LoginDialog
    Inherits Form

    ''' <summary>
    ''' The text boxes are fields, unlike the labels, so the caller can read the entered name and
    ''' password after ShowDialog returns.
    ''' </summary>
    Friend WithEvents UserNameTextBox As New TextBox
    Friend WithEvents PasswordTextBox As New TextBox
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
        ' Text boxes start at x 110, past the 90-wide labels that start at x 12 and end at 102.
        UserNameTextBox.SetBounds(110, 12, 175, 20)
        PasswordTextBox.SetBounds(110, 42, 175, 20) : PasswordTextBox.UseSystemPasswordChar = True
        ' With DialogResult set on the button, a click closes the modal dialog with that result,
        ' so no Click handler is needed.
        OKButton.Text = "OK" : OKButton.SetBounds(129, 80, 75, 25) : OKButton.DialogResult = DialogResult.OK
        CancelLoginButton.Text = "Cancel" : CancelLoginButton.SetBounds(210, 80, 75, 25) : CancelLoginButton.DialogResult = DialogResult.Cancel
        ' Enter then acts as OK and Escape as Cancel.
        Me.AcceptButton = OKButton : Me.CancelButton = CancelLoginButton
        Me.Controls.AddRange(New Control() {userLabel, passwordLabel, UserNameTextBox, PasswordTextBox, OKButton, CancelLoginButton})
    End Sub

End Class
