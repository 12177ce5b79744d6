<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Terms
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
        Me.Btn_Accept = New System.Windows.Forms.Button
        Me.Btn_Decline = New System.Windows.Forms.Button
        Me.RT_Terms = New System.Windows.Forms.RichTextBox
        Me.SuspendLayout()
        '
        'Btn_Accept
        '
        Me.Btn_Accept.Location = New System.Drawing.Point(17, 266)
        Me.Btn_Accept.Name = "Btn_Accept"
        Me.Btn_Accept.Size = New System.Drawing.Size(129, 29)
        Me.Btn_Accept.TabIndex = 0
        Me.Btn_Accept.Text = "&I Accept"
        Me.Btn_Accept.UseVisualStyleBackColor = True
        '
        'Btn_Decline
        '
        Me.Btn_Decline.Location = New System.Drawing.Point(383, 266)
        Me.Btn_Decline.Name = "Btn_Decline"
        Me.Btn_Decline.Size = New System.Drawing.Size(129, 29)
        Me.Btn_Decline.TabIndex = 0
        Me.Btn_Decline.Text = "&I Do Not Accept"
        Me.Btn_Decline.UseVisualStyleBackColor = True
        '
        'RT_Terms
        '
        Me.RT_Terms.Location = New System.Drawing.Point(17, 13)
        Me.RT_Terms.Name = "RT_Terms"
        Me.RT_Terms.Size = New System.Drawing.Size(495, 243)
        Me.RT_Terms.TabIndex = 1
        Me.RT_Terms.Text = ""
        '
        'Terms
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(527, 304)
        Me.ControlBox = False
        Me.Controls.Add(Me.RT_Terms)
        Me.Controls.Add(Me.Btn_Decline)
        Me.Controls.Add(Me.Btn_Accept)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "Terms"
        Me.Text = "Terms and Condition Statement"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Btn_Accept As System.Windows.Forms.Button
    Friend WithEvents Btn_Decline As System.Windows.Forms.Button
    Friend WithEvents RT_Terms As System.Windows.Forms.RichTextBox
End Class
