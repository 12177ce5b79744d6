<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Settings
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SsPanel1 = New TordeVio.SSPanel()
        Me.LL_Reset = New System.Windows.Forms.LinkLabel()
        Me.LL_End = New System.Windows.Forms.LinkLabel()
        Me.LL_Start = New System.Windows.Forms.LinkLabel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lbl_Logging = New System.Windows.Forms.Label()
        Me.Lbl_Alert = New System.Windows.Forms.Label()
        Me.Lbl_Security = New System.Windows.Forms.Label()
        Me.Btn_Cancel = New System.Windows.Forms.Button()
        Me.Btn_Save = New System.Windows.Forms.Button()
        Me.Cmb_Optimise = New System.Windows.Forms.ComboBox()
        Me.Cmb_Dump = New System.Windows.Forms.ComboBox()
        Me.Cmb_Logging = New System.Windows.Forms.ComboBox()
        Me.Cmb_Alert = New System.Windows.Forms.ComboBox()
        Me.Cmb_Security = New System.Windows.Forms.ComboBox()
        Me.SsPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SsPanel1
        '
        Me.SsPanel1.Controls.Add(Me.LL_Reset)
        Me.SsPanel1.Controls.Add(Me.LL_End)
        Me.SsPanel1.Controls.Add(Me.LL_Start)
        Me.SsPanel1.Controls.Add(Me.Label2)
        Me.SsPanel1.Controls.Add(Me.Label1)
        Me.SsPanel1.Controls.Add(Me.Lbl_Logging)
        Me.SsPanel1.Controls.Add(Me.Lbl_Alert)
        Me.SsPanel1.Controls.Add(Me.Lbl_Security)
        Me.SsPanel1.Controls.Add(Me.Btn_Cancel)
        Me.SsPanel1.Controls.Add(Me.Btn_Save)
        Me.SsPanel1.Controls.Add(Me.Cmb_Optimise)
        Me.SsPanel1.Controls.Add(Me.Cmb_Dump)
        Me.SsPanel1.Controls.Add(Me.Cmb_Logging)
        Me.SsPanel1.Controls.Add(Me.Cmb_Alert)
        Me.SsPanel1.Controls.Add(Me.Cmb_Security)
        Me.SsPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SsPanel1.EndColor = System.Drawing.Color.WhiteSmoke
        Me.SsPanel1.LGradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.SsPanel1.Location = New System.Drawing.Point(0, 0)
        Me.SsPanel1.Name = "SsPanel1"
        Me.SsPanel1.Size = New System.Drawing.Size(447, 212)
        Me.SsPanel1.StartColor = System.Drawing.Color.Silver
        Me.SsPanel1.TabIndex = 0
        '
        'LL_Reset
        '
        Me.LL_Reset.AutoSize = True
        Me.LL_Reset.BackColor = System.Drawing.Color.Transparent
        Me.LL_Reset.Location = New System.Drawing.Point(175, 194)
        Me.LL_Reset.Name = "LL_Reset"
        Me.LL_Reset.Size = New System.Drawing.Size(95, 13)
        Me.LL_Reset.TabIndex = 3
        Me.LL_Reset.TabStop = True
        Me.LL_Reset.Text = "Reset Panel Colours"
        '
        'LL_End
        '
        Me.LL_End.AutoSize = True
        Me.LL_End.BackColor = System.Drawing.Color.Transparent
        Me.LL_End.Location = New System.Drawing.Point(175, 175)
        Me.LL_End.Name = "LL_End"
        Me.LL_End.Size = New System.Drawing.Size(126, 13)
        Me.LL_End.TabIndex = 3
        Me.LL_End.TabStop = True
        Me.LL_End.Text = "Choose Panel End Colour"
        '
        'LL_Start
        '
        Me.LL_Start.AutoSize = True
        Me.LL_Start.BackColor = System.Drawing.Color.Transparent
        Me.LL_Start.Location = New System.Drawing.Point(175, 153)
        Me.LL_Start.Name = "LL_Start"
        Me.LL_Start.Size = New System.Drawing.Size(128, 13)
        Me.LL_Start.TabIndex = 3
        Me.LL_Start.TabStop = True
        Me.LL_Start.Text = "Choose Panel Start Colour"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(13, 137)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(129, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Enable Transaction Logging"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(13, 112)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Database Optimise"
        '
        'Lbl_Logging
        '
        Me.Lbl_Logging.AutoSize = True
        Me.Lbl_Logging.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Logging.Location = New System.Drawing.Point(13, 85)
        Me.Lbl_Logging.Name = "Lbl_Logging"
        Me.Lbl_Logging.Size = New System.Drawing.Size(81, 13)
        Me.Lbl_Logging.TabIndex = 2
        Me.Lbl_Logging.Text = "Database Dump"
        '
        'Lbl_Alert
        '
        Me.Lbl_Alert.AutoSize = True
        Me.Lbl_Alert.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Alert.Location = New System.Drawing.Point(13, 58)
        Me.Lbl_Alert.Name = "Lbl_Alert"
        Me.Lbl_Alert.Size = New System.Drawing.Size(111, 13)
        Me.Lbl_Alert.TabIndex = 2
        Me.Lbl_Alert.Text = "Weekly SQL Cleanup"
        '
        'Lbl_Security
        '
        Me.Lbl_Security.AutoSize = True
        Me.Lbl_Security.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Security.Location = New System.Drawing.Point(13, 30)
        Me.Lbl_Security.Name = "Lbl_Security"
        Me.Lbl_Security.Size = New System.Drawing.Size(81, 13)
        Me.Lbl_Security.TabIndex = 2
        Me.Lbl_Security.Text = "Enable Security"
        '
        'Btn_Cancel
        '
        Me.Btn_Cancel.Location = New System.Drawing.Point(359, 48)
        Me.Btn_Cancel.Name = "Btn_Cancel"
        Me.Btn_Cancel.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Cancel.TabIndex = 1
        Me.Btn_Cancel.Text = "Cancel"
        Me.Btn_Cancel.UseVisualStyleBackColor = True
        '
        'Btn_Save
        '
        Me.Btn_Save.Location = New System.Drawing.Point(360, 21)
        Me.Btn_Save.Name = "Btn_Save"
        Me.Btn_Save.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Save.TabIndex = 1
        Me.Btn_Save.Text = "Save"
        Me.Btn_Save.UseVisualStyleBackColor = True
        '
        'Cmb_Optimise
        '
        Me.Cmb_Optimise.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Optimise.FormattingEnabled = True
        Me.Cmb_Optimise.Location = New System.Drawing.Point(178, 129)
        Me.Cmb_Optimise.Name = "Cmb_Optimise"
        Me.Cmb_Optimise.Size = New System.Drawing.Size(175, 21)
        Me.Cmb_Optimise.TabIndex = 0
        '
        'Cmb_Dump
        '
        Me.Cmb_Dump.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Dump.FormattingEnabled = True
        Me.Cmb_Dump.Location = New System.Drawing.Point(178, 104)
        Me.Cmb_Dump.Name = "Cmb_Dump"
        Me.Cmb_Dump.Size = New System.Drawing.Size(175, 21)
        Me.Cmb_Dump.TabIndex = 0
        '
        'Cmb_Logging
        '
        Me.Cmb_Logging.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Logging.FormattingEnabled = True
        Me.Cmb_Logging.Location = New System.Drawing.Point(178, 77)
        Me.Cmb_Logging.Name = "Cmb_Logging"
        Me.Cmb_Logging.Size = New System.Drawing.Size(175, 21)
        Me.Cmb_Logging.TabIndex = 0
        '
        'Cmb_Alert
        '
        Me.Cmb_Alert.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Alert.FormattingEnabled = True
        Me.Cmb_Alert.Location = New System.Drawing.Point(178, 50)
        Me.Cmb_Alert.Name = "Cmb_Alert"
        Me.Cmb_Alert.Size = New System.Drawing.Size(175, 21)
        Me.Cmb_Alert.TabIndex = 0
        '
        'Cmb_Security
        '
        Me.Cmb_Security.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Security.FormattingEnabled = True
        Me.Cmb_Security.Location = New System.Drawing.Point(178, 23)
        Me.Cmb_Security.Name = "Cmb_Security"
        Me.Cmb_Security.Size = New System.Drawing.Size(175, 21)
        Me.Cmb_Security.TabIndex = 0
        '
        'Settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(447, 212)
        Me.ControlBox = False
        Me.Controls.Add(Me.SsPanel1)
        Me.MaximumSize = New System.Drawing.Size(463, 250)
        Me.MinimumSize = New System.Drawing.Size(463, 250)
        Me.Name = "Settings"
        Me.Text = "Settings"
        Me.SsPanel1.ResumeLayout(False)
        Me.SsPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SsPanel1 As TordeVio.SSPanel
    Friend WithEvents Cmb_Security As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_Logging As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_Alert As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_Logging As System.Windows.Forms.Label
    Friend WithEvents Lbl_Alert As System.Windows.Forms.Label
    Friend WithEvents Lbl_Security As System.Windows.Forms.Label
    Friend WithEvents Btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents Btn_Save As System.Windows.Forms.Button
    Friend WithEvents LL_End As System.Windows.Forms.LinkLabel
    Friend WithEvents LL_Start As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Cmb_Dump As System.Windows.Forms.ComboBox
    Friend WithEvents LL_Reset As System.Windows.Forms.LinkLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Cmb_Optimise As System.Windows.Forms.ComboBox
End Class
