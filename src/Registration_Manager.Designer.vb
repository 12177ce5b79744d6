<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Registration_Manager
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Registration_Manager))
        Me.CodeTextBox = New System.Windows.Forms.TextBox
        Me.ChallengeTextBox = New System.Windows.Forms.TextBox
        Me.RegisterButton = New System.Windows.Forms.Button
        Me.CloseButton = New System.Windows.Forms.Button
        Me.CodeLabel = New System.Windows.Forms.Label
        Me.ChallengeLabel = New System.Windows.Forms.Label
        Me.RegistrationTextBox = New System.Windows.Forms.TextBox
        Me.RegistrationLabel = New System.Windows.Forms.Label
        Me.IdTextBox = New System.Windows.Forms.TextBox
        Me.IdLabel = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Txt_Code
        '
        Me.CodeTextBox.Enabled = False
        Me.CodeTextBox.Location = New System.Drawing.Point(114, 17)
        Me.CodeTextBox.Name = "Txt_Code"
        Me.CodeTextBox.Size = New System.Drawing.Size(206, 20)
        Me.CodeTextBox.TabIndex = 1
        '
        'Txt_Challenge
        '
        Me.ChallengeTextBox.Enabled = False
        Me.ChallengeTextBox.Location = New System.Drawing.Point(114, 45)
        Me.ChallengeTextBox.Name = "Txt_Challenge"
        Me.ChallengeTextBox.Size = New System.Drawing.Size(206, 20)
        Me.ChallengeTextBox.TabIndex = 3
        '
        'Btn_Register
        '
        Me.RegisterButton.Enabled = False
        Me.RegisterButton.Location = New System.Drawing.Point(13, 128)
        Me.RegisterButton.Name = "Btn_Register"
        Me.RegisterButton.Size = New System.Drawing.Size(75, 23)
        Me.RegisterButton.TabIndex = 8
        Me.RegisterButton.Text = "Register"
        Me.RegisterButton.UseVisualStyleBackColor = True
        '
        'Btn_Close
        '
        Me.CloseButton.Location = New System.Drawing.Point(245, 128)
        Me.CloseButton.Name = "Btn_Close"
        Me.CloseButton.Size = New System.Drawing.Size(75, 23)
        Me.CloseButton.TabIndex = 9
        Me.CloseButton.Text = "Close"
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.CodeLabel.AutoSize = True
        Me.CodeLabel.Location = New System.Drawing.Point(13, 24)
        Me.CodeLabel.Name = "Label1"
        Me.CodeLabel.Size = New System.Drawing.Size(85, 13)
        Me.CodeLabel.TabIndex = 0
        Me.CodeLabel.Text = "Challenge Code"
        '
        'Label2
        '
        Me.ChallengeLabel.AutoSize = True
        Me.ChallengeLabel.Location = New System.Drawing.Point(13, 52)
        Me.ChallengeLabel.Name = "Label2"
        Me.ChallengeLabel.Size = New System.Drawing.Size(82, 13)
        Me.ChallengeLabel.TabIndex = 2
        Me.ChallengeLabel.Text = "Response Code"
        '
        'Txt_Reg
        '
        Me.RegistrationTextBox.Location = New System.Drawing.Point(114, 101)
        Me.RegistrationTextBox.Name = "Txt_Reg"
        Me.RegistrationTextBox.Size = New System.Drawing.Size(206, 20)
        Me.RegistrationTextBox.TabIndex = 7
        '
        'Label3
        '
        Me.RegistrationLabel.AutoSize = True
        Me.RegistrationLabel.Location = New System.Drawing.Point(12, 108)
        Me.RegistrationLabel.Name = "Label3"
        Me.RegistrationLabel.Size = New System.Drawing.Size(91, 13)
        Me.RegistrationLabel.TabIndex = 6
        Me.RegistrationLabel.Text = "Registration Code"
        '
        'Txt_ID
        '
        Me.IdTextBox.Enabled = False
        Me.IdTextBox.Location = New System.Drawing.Point(114, 73)
        Me.IdTextBox.Name = "Txt_ID"
        Me.IdTextBox.Size = New System.Drawing.Size(206, 20)
        Me.IdTextBox.TabIndex = 5
        '
        'Label4
        '
        Me.IdLabel.AutoSize = True
        Me.IdLabel.Location = New System.Drawing.Point(13, 80)
        Me.IdLabel.Name = "Label4"
        Me.IdLabel.Size = New System.Drawing.Size(18, 13)
        Me.IdLabel.TabIndex = 4
        Me.IdLabel.Text = "ID"
        '
        'Registration_Manager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(332, 163)
        Me.Controls.Add(Me.IdLabel)
        Me.Controls.Add(Me.RegistrationLabel)
        Me.Controls.Add(Me.ChallengeLabel)
        Me.Controls.Add(Me.CodeLabel)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.RegisterButton)
        Me.Controls.Add(Me.IdTextBox)
        Me.Controls.Add(Me.RegistrationTextBox)
        Me.Controls.Add(Me.ChallengeTextBox)
        Me.Controls.Add(Me.CodeTextBox)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Registration_Manager"
        Me.Text = "Register"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CodeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ChallengeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RegisterButton As System.Windows.Forms.Button
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents CodeLabel As System.Windows.Forms.Label
    Friend WithEvents ChallengeLabel As System.Windows.Forms.Label
    Friend WithEvents RegistrationTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RegistrationLabel As System.Windows.Forms.Label
    Friend WithEvents IdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents IdLabel As System.Windows.Forms.Label
End Class
