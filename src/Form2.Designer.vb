<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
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

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.dtStartDate = New System.Windows.Forms.DateTimePicker()
        Me.dtEndDate = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.cbShipName = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbRank = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tbGT = New System.Windows.Forms.TextBox()
        Me.tbEnginePower = New System.Windows.Forms.TextBox()
        Me.cbShipType = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'dtStartDate
        '
        Me.dtStartDate.CustomFormat = "dd.MM.yyyy"
        Me.dtStartDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtStartDate.Location = New System.Drawing.Point(107, 193)
        Me.dtStartDate.Margin = New System.Windows.Forms.Padding(4)
        Me.dtStartDate.Name = "dtStartDate"
        Me.dtStartDate.Size = New System.Drawing.Size(109, 23)
        Me.dtStartDate.TabIndex = 5
        '
        'dtEndDate
        '
        Me.dtEndDate.CustomFormat = "dd.MM.yyyy"
        Me.dtEndDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtEndDate.Location = New System.Drawing.Point(231, 193)
        Me.dtEndDate.Margin = New System.Windows.Forms.Padding(4)
        Me.dtEndDate.Name = "dtEndDate"
        Me.dtEndDate.Size = New System.Drawing.Size(109, 23)
        Me.dtEndDate.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(16, 37)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 17)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Ship Name:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(24, 197)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 17)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "From \ To:"
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnSave.Enabled = False
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSave.ForeColor = System.Drawing.Color.White
        Me.btnSave.Location = New System.Drawing.Point(19, 254)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(325, 34)
        Me.btnSave.TabIndex = 7
        Me.btnSave.TabStop = False
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'cbShipName
        '
        Me.cbShipName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbShipName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbShipName.BackColor = System.Drawing.Color.White
        Me.cbShipName.ForeColor = System.Drawing.Color.Black
        Me.cbShipName.FormattingEnabled = True
        Me.cbShipName.Location = New System.Drawing.Point(107, 33)
        Me.cbShipName.Margin = New System.Windows.Forms.Padding(4)
        Me.cbShipName.Name = "cbShipName"
        Me.cbShipName.Size = New System.Drawing.Size(233, 24)
        Me.cbShipName.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(51, 161)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 17)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Rank:"
        '
        'cbRank
        '
        Me.cbRank.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbRank.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbRank.BackColor = System.Drawing.Color.White
        Me.cbRank.ForeColor = System.Drawing.Color.Black
        Me.cbRank.FormattingEnabled = True
        Me.cbRank.Location = New System.Drawing.Point(107, 158)
        Me.cbRank.Margin = New System.Windows.Forms.Padding(4)
        Me.cbRank.Name = "cbRank"
        Me.cbRank.Size = New System.Drawing.Size(233, 24)
        Me.cbRank.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(21, 68)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 17)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Ship Type:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(64, 99)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(32, 17)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "GT:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(13, 130)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(84, 17)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Engine kWt:"
        '
        'tbGT
        '
        Me.tbGT.Location = New System.Drawing.Point(107, 96)
        Me.tbGT.Margin = New System.Windows.Forms.Padding(4)
        Me.tbGT.Name = "tbGT"
        Me.tbGT.Size = New System.Drawing.Size(233, 23)
        Me.tbGT.TabIndex = 2
        '
        'tbEnginePower
        '
        Me.tbEnginePower.Location = New System.Drawing.Point(107, 127)
        Me.tbEnginePower.Margin = New System.Windows.Forms.Padding(4)
        Me.tbEnginePower.Name = "tbEnginePower"
        Me.tbEnginePower.Size = New System.Drawing.Size(233, 23)
        Me.tbEnginePower.TabIndex = 3
        '
        'cbShipType
        '
        Me.cbShipType.FormattingEnabled = True
        Me.cbShipType.Location = New System.Drawing.Point(107, 65)
        Me.cbShipType.Name = "cbShipType"
        Me.cbShipType.Size = New System.Drawing.Size(233, 24)
        Me.cbShipType.TabIndex = 1
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(361, 301)
        Me.Controls.Add(Me.cbShipType)
        Me.Controls.Add(Me.tbEnginePower)
        Me.Controls.Add(Me.tbGT)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cbRank)
        Me.Controls.Add(Me.cbShipName)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dtEndDate)
        Me.Controls.Add(Me.dtStartDate)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form2"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dtStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents cbShipName As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbRank As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As Label
    Friend WithEvents tbGT As TextBox
    Friend WithEvents tbEnginePower As TextBox
    Friend WithEvents cbShipType As ComboBox
End Class
