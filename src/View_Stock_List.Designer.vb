<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class View_Stock_List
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(View_Stock_List))
        Me.CRV_Stock_List = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.Cmb_Branch = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.LL_Last_Page = New System.Windows.Forms.LinkLabel
        Me.LL_Next_Page = New System.Windows.Forms.LinkLabel
        Me.LL_Previous_Page = New System.Windows.Forms.LinkLabel
        Me.LL_First_Page = New System.Windows.Forms.LinkLabel
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ReportLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CRV_Stock_List
        '
        Me.CRV_Stock_List.ActiveViewIndex = -1
        Me.CRV_Stock_List.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CRV_Stock_List.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CRV_Stock_List.Location = New System.Drawing.Point(0, 0)
        Me.CRV_Stock_List.Name = "CRV_Stock_List"
        Me.CRV_Stock_List.SelectionFormula = ""
        Me.CRV_Stock_List.Size = New System.Drawing.Size(600, 369)
        Me.CRV_Stock_List.TabIndex = 0
        Me.CRV_Stock_List.ViewTimeSelectionFormula = ""
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.CRV_Stock_List)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.AutoScroll = True
        Me.SplitContainer1.Panel2.Controls.Add(Me.Cmb_Branch)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TextBox1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LL_Last_Page)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LL_Next_Page)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LL_Previous_Page)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LL_First_Page)
        Me.SplitContainer1.Size = New System.Drawing.Size(600, 401)
        Me.SplitContainer1.SplitterDistance = 369
        Me.SplitContainer1.TabIndex = 1
        '
        'Cmb_Branch
        '
        Me.Cmb_Branch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Branch.FormattingEnabled = True
        Me.Cmb_Branch.Location = New System.Drawing.Point(457, 0)
        Me.Cmb_Branch.Name = "Cmb_Branch"
        Me.Cmb_Branch.Size = New System.Drawing.Size(121, 21)
        Me.Cmb_Branch.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(376, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Branch"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(262, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Go To Record"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(339, 1)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(31, 20)
        Me.TextBox1.TabIndex = 2
        '
        'LL_Last_Page
        '
        Me.LL_Last_Page.AutoSize = True
        Me.LL_Last_Page.Location = New System.Drawing.Point(198, 8)
        Me.LL_Last_Page.Name = "LL_Last_Page"
        Me.LL_Last_Page.Size = New System.Drawing.Size(58, 13)
        Me.LL_Last_Page.TabIndex = 0
        Me.LL_Last_Page.TabStop = True
        Me.LL_Last_Page.Text = "Last Page"
        '
        'LL_Next_Page
        '
        Me.LL_Next_Page.AutoSize = True
        Me.LL_Next_Page.Location = New System.Drawing.Point(139, 8)
        Me.LL_Next_Page.Name = "LL_Next_Page"
        Me.LL_Next_Page.Size = New System.Drawing.Size(60, 13)
        Me.LL_Next_Page.TabIndex = 0
        Me.LL_Next_Page.TabStop = True
        Me.LL_Next_Page.Text = "Next Page"
        '
        'LL_Previous_Page
        '
        Me.LL_Previous_Page.AutoSize = True
        Me.LL_Previous_Page.Location = New System.Drawing.Point(61, 8)
        Me.LL_Previous_Page.Name = "LL_Previous_Page"
        Me.LL_Previous_Page.Size = New System.Drawing.Size(79, 13)
        Me.LL_Previous_Page.TabIndex = 0
        Me.LL_Previous_Page.TabStop = True
        Me.LL_Previous_Page.Text = "Back One Page"
        '
        'LL_First_Page
        '
        Me.LL_First_Page.AutoSize = True
        Me.LL_First_Page.Location = New System.Drawing.Point(5, 8)
        Me.LL_First_Page.Name = "LL_First_Page"
        Me.LL_First_Page.Size = New System.Drawing.Size(57, 13)
        Me.LL_First_Page.TabIndex = 0
        Me.LL_First_Page.TabStop = True
        Me.LL_First_Page.Text = "First Page"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer2.IsSplitterFixed = True
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.SplitContainer1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.StatusStrip1)
        Me.SplitContainer2.Size = New System.Drawing.Size(600, 430)
        Me.SplitContainer2.SplitterDistance = 401
        Me.SplitContainer2.TabIndex = 2
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReportLabel})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 3)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(600, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ReportLabel
        '
        Me.ReportLabel.Name = "ReportLabel"
        Me.ReportLabel.Size = New System.Drawing.Size(39, 17)
        Me.ReportLabel.Text = "Ready"
        '
        'View_Stock_List
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 430)
        Me.Controls.Add(Me.SplitContainer2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "View_Stock_List"
        Me.Text = "View_Stock_List"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel2.PerformLayout()
        Me.SplitContainer2.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CRV_Stock_List As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents LL_Last_Page As System.Windows.Forms.LinkLabel
    Friend WithEvents LL_Next_Page As System.Windows.Forms.LinkLabel
    Friend WithEvents LL_Previous_Page As System.Windows.Forms.LinkLabel
    Friend WithEvents LL_First_Page As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb_Branch As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ReportLabel As System.Windows.Forms.ToolStripStatusLabel
End Class
