<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Sales_Report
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Sales_Report))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.CvSales = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.CmbBranch = New System.Windows.Forms.ComboBox
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ReportLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.DtTo = New System.Windows.Forms.DateTimePicker
        Me.DtFrom = New System.Windows.Forms.DateTimePicker
        Me.TxtBatch = New System.Windows.Forms.TextBox
        Me.LlLast = New System.Windows.Forms.LinkLabel
        Me.LlNext = New System.Windows.Forms.LinkLabel
        Me.LlPrevious = New System.Windows.Forms.LinkLabel
        Me.LlFirst = New System.Windows.Forms.LinkLabel
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.CvSales)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DataGridView1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.AutoScroll = True
        Me.SplitContainer1.Panel2.Controls.Add(Me.CmbBranch)
        Me.SplitContainer1.Panel2.Controls.Add(Me.StatusStrip1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.DtTo)
        Me.SplitContainer1.Panel2.Controls.Add(Me.DtFrom)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TxtBatch)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LlLast)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LlNext)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LlPrevious)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LlFirst)
        Me.SplitContainer1.Size = New System.Drawing.Size(829, 436)
        Me.SplitContainer1.SplitterDistance = 380
        Me.SplitContainer1.TabIndex = 0
        '
        'CvSales
        '
        Me.CvSales.ActiveViewIndex = -1
        Me.CvSales.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CvSales.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CvSales.Location = New System.Drawing.Point(0, 0)
        Me.CvSales.Name = "CV_Sales"
        Me.CvSales.SelectionFormula = ""
        Me.CvSales.Size = New System.Drawing.Size(829, 380)
        Me.CvSales.TabIndex = 1
        Me.CvSales.ViewTimeSelectionFormula = ""
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(829, 380)
        Me.DataGridView1.TabIndex = 0
        '
        'CmbBranch
        '
        Me.CmbBranch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbBranch.FormattingEnabled = True
        Me.CmbBranch.Location = New System.Drawing.Point(680, 4)
        Me.CmbBranch.Name = "Cmb_Branch"
        Me.CmbBranch.Size = New System.Drawing.Size(137, 21)
        Me.CmbBranch.TabIndex = 5
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReportLabel})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 30)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(829, 22)
        Me.StatusStrip1.TabIndex = 4
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ReportLabel
        '
        Me.ReportLabel.Name = "Report_Label"
        Me.ReportLabel.Size = New System.Drawing.Size(121, 17)
        Me.ReportLabel.Text = "ToolStripStatusLabel1"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(633, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Branch"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(487, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(20, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "To"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(342, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Rows"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(246, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "From"
        '
        'DtTo
        '
        Me.DtTo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtTo.Location = New System.Drawing.Point(523, 6)
        Me.DtTo.Name = "DT_To"
        Me.DtTo.Size = New System.Drawing.Size(104, 20)
        Me.DtTo.TabIndex = 2
        '
        'DtFrom
        '
        Me.DtFrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtFrom.Location = New System.Drawing.Point(378, 7)
        Me.DtFrom.Name = "DT_From"
        Me.DtFrom.Size = New System.Drawing.Size(104, 20)
        Me.DtFrom.TabIndex = 2
        '
        'TxtBatch
        '
        Me.TxtBatch.Location = New System.Drawing.Point(287, 6)
        Me.TxtBatch.Name = "Txt_Batch"
        Me.TxtBatch.Size = New System.Drawing.Size(50, 20)
        Me.TxtBatch.TabIndex = 1
        '
        'LlLast
        '
        Me.LlLast.AutoSize = True
        Me.LlLast.Location = New System.Drawing.Point(191, 13)
        Me.LlLast.Name = StringResources.GetString(1040314821)
        Me.LlLast.Size = New System.Drawing.Size(55, 13)
        Me.LlLast.TabIndex = 0
        Me.LlLast.TabStop = True
        Me.LlLast.Text = "Last 500"
        '
        'LlNext
        '
        Me.LlNext.AutoSize = True
        Me.LlNext.Location = New System.Drawing.Point(134, 13)
        Me.LlNext.Name = StringResources.GetString(1040314855)
        Me.LlNext.Size = New System.Drawing.Size(57, 13)
        Me.LlNext.TabIndex = 0
        Me.LlNext.TabStop = True
        Me.LlNext.Text = "Next 500"
        '
        'LlPrevious
        '
        Me.LlPrevious.AutoSize = True
        Me.LlPrevious.Location = New System.Drawing.Point(58, 13)
        Me.LlPrevious.Name = StringResources.GetString(1040314633)
        Me.LlPrevious.Size = New System.Drawing.Size(76, 13)
        Me.LlPrevious.TabIndex = 0
        Me.LlPrevious.TabStop = True
        Me.LlPrevious.Text = "Previous 500"
        '
        'LlFirst
        '
        Me.LlFirst.AutoSize = True
        Me.LlFirst.Location = New System.Drawing.Point(4, 13)
        Me.LlFirst.Name = StringResources.GetString(1040314659)
        Me.LlFirst.Size = New System.Drawing.Size(54, 13)
        Me.LlFirst.TabIndex = 0
        Me.LlFirst.TabStop = True
        Me.LlFirst.Text = "First 500"
        '
        'Sales_Report
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(829, 436)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(845, 474)
        Me.Name = "Sales_Report"
        Me.Text = "Sales Report"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DtFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents TxtBatch As System.Windows.Forms.TextBox
    Friend WithEvents LlLast As System.Windows.Forms.LinkLabel
    Friend WithEvents LlNext As System.Windows.Forms.LinkLabel
    Friend WithEvents LlPrevious As System.Windows.Forms.LinkLabel
    Friend WithEvents LlFirst As System.Windows.Forms.LinkLabel
    Friend WithEvents CvSales As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ReportLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents CmbBranch As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DtTo As System.Windows.Forms.DateTimePicker
End Class
