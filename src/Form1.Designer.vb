<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GrandTotal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TotalSelected = New System.Windows.Forms.ToolStripStatusLabel()
        Me.SelectedTotal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnAddNewRecord = New System.Windows.Forms.ToolStripButton()
        Me.btnEditSelectedRecord = New System.Windows.Forms.ToolStripButton()
        Me.btnDeleteSelectedRecords = New System.Windows.Forms.ToolStripButton()
        Me.btnQueryByRank = New System.Windows.Forms.ToolStripButton()
        Me.DGV1 = New System.Windows.Forms.DataGridView()
        Me.ShipName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ShipType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EnginePower = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Rank = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StartDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EndDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ServicePeriod = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.DGV1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.GrandTotal, Me.TotalSelected, Me.SelectedTotal})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 559)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(984, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "-------"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Segoe UI", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.Silver
        Me.ToolStripStatusLabel1.Margin = New System.Windows.Forms.Padding(10, 3, 0, 2)
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(47, 17)
        Me.ToolStripStatusLabel1.Text = "TOTAL:"
        '
        'GrandTotal
        '
        Me.GrandTotal.Font = New System.Drawing.Font("Segoe UI", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.GrandTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GrandTotal.Name = "GrandTotal"
        Me.GrandTotal.Size = New System.Drawing.Size(42, 17)
        Me.GrandTotal.Text = "-------"
        '
        'TotalSelected
        '
        Me.TotalSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.TotalSelected.ForeColor = System.Drawing.Color.Cyan
        Me.TotalSelected.Name = "TotalSelected"
        Me.TotalSelected.Size = New System.Drawing.Size(823, 17)
        Me.TotalSelected.Spring = True
        Me.TotalSelected.Tag = ""
        Me.TotalSelected.Text = "TOTAL of Selected :"
        Me.TotalSelected.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SelectedTotal
        '
        Me.SelectedTotal.Font = New System.Drawing.Font("Segoe UI", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.SelectedTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SelectedTotal.Margin = New System.Windows.Forms.Padding(0, 3, 5, 2)
        Me.SelectedTotal.Name = "SelectedTotal"
        Me.SelectedTotal.Size = New System.Drawing.Size(42, 17)
        Me.SelectedTotal.Text = "-------"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ToolStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnAddNewRecord, Me.btnEditSelectedRecord, Me.btnDeleteSelectedRecords, Me.btnQueryByRank})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(10, 0, 1, 0)
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.ShowItemToolTips = False
        Me.ToolStrip1.Size = New System.Drawing.Size(984, 36)
        Me.ToolStrip1.TabIndex = 6
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnAddNewRecord
        '
        Me.btnAddNewRecord.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnAddNewRecord.Image = CType(resources.GetObject("btnAddNewRecord.Image"), System.Drawing.Image)
        Me.btnAddNewRecord.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAddNewRecord.Name = "btnAddNewRecord"
        Me.btnAddNewRecord.Size = New System.Drawing.Size(116, 33)
        Me.btnAddNewRecord.Text = "Add new record"
        '
        'btnEditSelectedRecord
        '
        Me.btnEditSelectedRecord.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnEditSelectedRecord.Image = CType(resources.GetObject("btnEditSelectedRecord.Image"), System.Drawing.Image)
        Me.btnEditSelectedRecord.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEditSelectedRecord.Name = "btnEditSelectedRecord"
        Me.btnEditSelectedRecord.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnEditSelectedRecord.Size = New System.Drawing.Size(58, 33)
        Me.btnEditSelectedRecord.Text = "Edit"
        '
        'btnDeleteSelectedRecords
        '
        Me.btnDeleteSelectedRecords.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnDeleteSelectedRecords.Image = CType(resources.GetObject("btnDeleteSelectedRecords.Image"), System.Drawing.Image)
        Me.btnDeleteSelectedRecords.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDeleteSelectedRecords.Name = "btnDeleteSelectedRecords"
        Me.btnDeleteSelectedRecords.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnDeleteSelectedRecords.Size = New System.Drawing.Size(75, 33)
        Me.btnDeleteSelectedRecords.Text = "Delete"
        '
        'btnQueryByRank
        '
        Me.btnQueryByRank.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnQueryByRank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnQueryByRank.Image = CType(resources.GetObject("btnQueryByRank.Image"), System.Drawing.Image)
        Me.btnQueryByRank.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnQueryByRank.Margin = New System.Windows.Forms.Padding(0, 1, 10, 2)
        Me.btnQueryByRank.Name = "btnQueryByRank"
        Me.btnQueryByRank.Size = New System.Drawing.Size(108, 33)
        Me.btnQueryByRank.Text = "Query by Rank"
        Me.btnQueryByRank.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'DGV1
        '
        Me.DGV1.AllowUserToAddRows = False
        Me.DGV1.AllowUserToDeleteRows = False
        Me.DGV1.AllowUserToResizeColumns = False
        Me.DGV1.AllowUserToResizeRows = False
        Me.DGV1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DGV1.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.DGV1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DGV1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DGV1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ShipName, Me.ShipType, Me.GT, Me.EnginePower, Me.Rank, Me.StartDate, Me.EndDate, Me.ServicePeriod})
        Me.DGV1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DGV1.Location = New System.Drawing.Point(0, 36)
        Me.DGV1.Name = "DGV1"
        Me.DGV1.ReadOnly = True
        Me.DGV1.RowHeadersVisible = False
        Me.DGV1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToDisplayedHeaders
        Me.DGV1.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.DGV1.RowTemplate.Height = 50
        Me.DGV1.RowTemplate.ReadOnly = True
        Me.DGV1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV1.ShowCellErrors = False
        Me.DGV1.ShowEditingIcon = False
        Me.DGV1.ShowRowErrors = False
        Me.DGV1.Size = New System.Drawing.Size(984, 523)
        Me.DGV1.StandardTab = True
        Me.DGV1.TabIndex = 7
        Me.DGV1.TabStop = False
        '
        'ShipName
        '
        Me.ShipName.HeaderText = "Ship Name"
        Me.ShipName.Name = "ShipName"
        Me.ShipName.ReadOnly = True
        Me.ShipName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.ShipName.Width = 99
        '
        'ShipType
        '
        Me.ShipType.HeaderText = "Ship Type"
        Me.ShipType.Name = "ShipType"
        Me.ShipType.ReadOnly = True
        Me.ShipType.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.ShipType.Width = 95
        '
        'GT
        '
        Me.GT.HeaderText = "GT"
        Me.GT.Name = "GT"
        Me.GT.ReadOnly = True
        Me.GT.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.GT.Width = 53
        '
        'EnginePower
        '
        Me.EnginePower.HeaderText = "Engine Power"
        Me.EnginePower.Name = "EnginePower"
        Me.EnginePower.ReadOnly = True
        Me.EnginePower.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.EnginePower.Width = 116
        '
        'Rank
        '
        Me.Rank.HeaderText = "Rank"
        Me.Rank.Name = "Rank"
        Me.Rank.ReadOnly = True
        Me.Rank.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.Rank.Width = 68
        '
        'StartDate
        '
        Me.StartDate.HeaderText = "Start Date"
        Me.StartDate.Name = "StartDate"
        Me.StartDate.ReadOnly = True
        Me.StartDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.StartDate.Width = 93
        '
        'EndDate
        '
        Me.EndDate.HeaderText = "End Date"
        Me.EndDate.Name = "EndDate"
        Me.EndDate.ReadOnly = True
        Me.EndDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.EndDate.Width = 88
        '
        'ServicePeriod
        '
        Me.ServicePeriod.HeaderText = "Service Period"
        Me.ServicePeriod.Name = "ServicePeriod"
        Me.ServicePeriod.ReadOnly = True
        Me.ServicePeriod.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ServicePeriod.Width = 105
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(984, 581)
        Me.Controls.Add(Me.DGV1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1000, 620)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.DGV1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents GrandTotal As ToolStripStatusLabel
    Friend WithEvents TotalSelected As ToolStripStatusLabel
    Friend WithEvents SelectedTotal As ToolStripStatusLabel
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents btnAddNewRecord As ToolStripButton
    Friend WithEvents btnEditSelectedRecord As ToolStripButton
    Friend WithEvents btnDeleteSelectedRecords As ToolStripButton
    Friend WithEvents btnQueryByRank As ToolStripButton
    Friend WithEvents DGV1 As DataGridView
    Friend WithEvents ShipName As DataGridViewTextBoxColumn
    Friend WithEvents ShipType As DataGridViewTextBoxColumn
    Friend WithEvents GT As DataGridViewTextBoxColumn
    Friend WithEvents EnginePower As DataGridViewTextBoxColumn
    Friend WithEvents Rank As DataGridViewTextBoxColumn
    Friend WithEvents StartDate As DataGridViewTextBoxColumn
    Friend WithEvents EndDate As DataGridViewTextBoxColumn
    Friend WithEvents ServicePeriod As DataGridViewTextBoxColumn
End Class
