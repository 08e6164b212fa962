<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AcuteMigraineForm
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AcuteMigraineForm))
        Me.AddButton = New System.Windows.Forms.Button()
        Me.MigraineListDataGridView = New System.Windows.Forms.DataGridView()
        Me.DuplicateButton = New System.Windows.Forms.Button()
        Me.MigraineMonthCalendar = New System.Windows.Forms.MonthCalendar()
        Me.RemoveButton = New System.Windows.Forms.Button()
        Me.AnalyzeButton = New System.Windows.Forms.Button()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.MigraineListDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AddButton
        '
        Me.AddButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AddButton.FlatAppearance.BorderColor = System.Drawing.SystemColors.ButtonFace
        Me.AddButton.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlDark
        Me.AddButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AddButton.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.AddButton.Location = New System.Drawing.Point(12, 12)
        Me.AddButton.Name = "AddButton"
        Me.AddButton.Size = New System.Drawing.Size(106, 30)
        Me.AddButton.TabIndex = 1
        Me.AddButton.Text = "Add"
        Me.AddButton.UseVisualStyleBackColor = True
        '
        'MigraineListDataGridView
        '
        Me.MigraineListDataGridView.AllowUserToAddRows = False
        Me.MigraineListDataGridView.AllowUserToDeleteRows = False
        Me.MigraineListDataGridView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MigraineListDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.MigraineListDataGridView.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.MigraineListDataGridView.BackgroundColor = System.Drawing.SystemColors.ScrollBar
        Me.MigraineListDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.AppWorkspace
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.MigraineListDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.MigraineListDataGridView.ColumnHeadersHeight = 40
        Me.MigraineListDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.MigraineListDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column3, Me.Column1, Me.Column2, Me.Column4, Me.Column5, Me.Column9, Me.Column10, Me.Column11, Me.Column7, Me.Column6, Me.Column8})
        Me.MigraineListDataGridView.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.MigraineListDataGridView.EnableHeadersVisualStyles = False
        Me.MigraineListDataGridView.Location = New System.Drawing.Point(256, 12)
        Me.MigraineListDataGridView.MultiSelect = False
        Me.MigraineListDataGridView.Name = "MigraineListDataGridView"
        Me.MigraineListDataGridView.RowHeadersVisible = False
        Me.MigraineListDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.MigraineListDataGridView.Size = New System.Drawing.Size(736, 535)
        Me.MigraineListDataGridView.TabIndex = 0
        '
        'DuplicateButton
        '
        Me.DuplicateButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DuplicateButton.FlatAppearance.BorderColor = System.Drawing.SystemColors.ButtonFace
        Me.DuplicateButton.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlDark
        Me.DuplicateButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DuplicateButton.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.DuplicateButton.Location = New System.Drawing.Point(133, 12)
        Me.DuplicateButton.Name = "DuplicateButton"
        Me.DuplicateButton.Size = New System.Drawing.Size(106, 30)
        Me.DuplicateButton.TabIndex = 1
        Me.DuplicateButton.Text = "Duplicate"
        Me.DuplicateButton.UseVisualStyleBackColor = True
        '
        'MigraineMonthCalendar
        '
        Me.MigraineMonthCalendar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MigraineMonthCalendar.BackColor = System.Drawing.Color.WhiteSmoke
        Me.MigraineMonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 3)
        Me.MigraineMonthCalendar.Location = New System.Drawing.Point(12, 87)
        Me.MigraineMonthCalendar.Name = "MigraineMonthCalendar"
        Me.MigraineMonthCalendar.TabIndex = 0
        '
        'RemoveButton
        '
        Me.RemoveButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RemoveButton.FlatAppearance.BorderColor = System.Drawing.SystemColors.ButtonFace
        Me.RemoveButton.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlDark
        Me.RemoveButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RemoveButton.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.RemoveButton.Location = New System.Drawing.Point(12, 48)
        Me.RemoveButton.Name = "RemoveButton"
        Me.RemoveButton.Size = New System.Drawing.Size(106, 30)
        Me.RemoveButton.TabIndex = 1
        Me.RemoveButton.Text = "Remove"
        Me.RemoveButton.UseVisualStyleBackColor = True
        '
        'AnalyzeButton
        '
        Me.AnalyzeButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AnalyzeButton.Enabled = False
        Me.AnalyzeButton.FlatAppearance.BorderColor = System.Drawing.SystemColors.ButtonFace
        Me.AnalyzeButton.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlDark
        Me.AnalyzeButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AnalyzeButton.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.AnalyzeButton.Location = New System.Drawing.Point(133, 48)
        Me.AnalyzeButton.Name = "AnalyzeButton"
        Me.AnalyzeButton.Size = New System.Drawing.Size(106, 30)
        Me.AnalyzeButton.TabIndex = 1
        Me.AnalyzeButton.Text = "Analyze"
        Me.AnalyzeButton.UseVisualStyleBackColor = True
        Me.AnalyzeButton.Visible = False
        '
        'Column3
        '
        Me.Column3.HeaderText = "Start"
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 54
        '
        'Column1
        '
        Me.Column1.HeaderText = "Severity"
        Me.Column1.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.Column1.Name = "Column1"
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column1.Width = 70
        '
        'Column2
        '
        Me.Column2.HeaderText = "Location"
        Me.Column2.Items.AddRange(New Object() {"Left", "Front", "Right", "Back"})
        Me.Column2.Name = "Column2"
        Me.Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column2.Width = 73
        '
        'Column4
        '
        Me.Column4.HeaderText = "Aura"
        Me.Column4.Name = "Column4"
        Me.Column4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column4.Width = 54
        '
        'Column5
        '
        Me.Column5.HeaderText = "Medication"
        Me.Column5.Name = "Column5"
        Me.Column5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column5.Width = 84
        '
        'Column9
        '
        Me.Column9.HeaderText = "Breakfast"
        Me.Column9.Name = "Column9"
        Me.Column9.Width = 58
        '
        'Column10
        '
        Me.Column10.HeaderText = "Lunch"
        Me.Column10.Name = "Column10"
        Me.Column10.Width = 43
        '
        'Column11
        '
        Me.Column11.HeaderText = "Dinner"
        Me.Column11.Name = "Column11"
        Me.Column11.Width = 44
        '
        'Column7
        '
        Me.Column7.HeaderText = "Likely Cause"
        Me.Column7.Items.AddRange(New Object() {"Food Type", "Skipping Meals", "Digestive", "Drink Type", "Hydration", "Sleep Quality", "Sleep Length", "Stress", "Sensory Stimuli", "Physical Exercise", "Weather"})
        Me.Column7.Name = "Column7"
        Me.Column7.Width = 66
        '
        'Column6
        '
        Me.Column6.HeaderText = "Duration"
        Me.Column6.Items.AddRange(New Object() {"1-2 hours", "2-4 hours", "4-6 hours", "6-8 hours", "8-10 hours", "10+ hours"})
        Me.Column6.Name = "Column6"
        Me.Column6.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column6.Width = 72
        '
        'Column8
        '
        Me.Column8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column8.HeaderText = "Notes"
        Me.Column8.Name = "Column8"
        '
        'AcuteMigraineForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.ClientSize = New System.Drawing.Size(1004, 559)
        Me.Controls.Add(Me.MigraineMonthCalendar)
        Me.Controls.Add(Me.AnalyzeButton)
        Me.Controls.Add(Me.DuplicateButton)
        Me.Controls.Add(Me.MigraineListDataGridView)
        Me.Controls.Add(Me.RemoveButton)
        Me.Controls.Add(Me.AddButton)
        Me.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1020, 598)
        Me.Name = "AcuteMigraineForm"
        Me.Text = "AcuteMigraine"
        CType(Me.MigraineListDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AddButton As System.Windows.Forms.Button
    Friend WithEvents MigraineListDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents DuplicateButton As System.Windows.Forms.Button
    Friend WithEvents MigraineMonthCalendar As System.Windows.Forms.MonthCalendar
    Friend WithEvents RemoveButton As System.Windows.Forms.Button
    Friend WithEvents AnalyzeButton As System.Windows.Forms.Button
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column1 As DataGridViewComboBoxColumn
    Friend WithEvents Column2 As DataGridViewComboBoxColumn
    Friend WithEvents Column4 As DataGridViewCheckBoxColumn
    Friend WithEvents Column5 As DataGridViewCheckBoxColumn
    Friend WithEvents Column9 As DataGridViewCheckBoxColumn
    Friend WithEvents Column10 As DataGridViewCheckBoxColumn
    Friend WithEvents Column11 As DataGridViewCheckBoxColumn
    Friend WithEvents Column7 As DataGridViewComboBoxColumn
    Friend WithEvents Column6 As DataGridViewComboBoxColumn
    Friend WithEvents Column8 As DataGridViewTextBoxColumn
End Class
