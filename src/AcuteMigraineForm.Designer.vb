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
        Me.StartColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SeverityColumn = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.LocationColumn = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.AuraColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.MedicationColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.BreakfastColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.LunchColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DinnerColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.LikelyCauseColumn = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DurationColumn = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.NotesColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.MigraineListDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.StartColumn, Me.SeverityColumn, Me.LocationColumn, Me.AuraColumn, Me.MedicationColumn, Me.BreakfastColumn, Me.LunchColumn, Me.DinnerColumn, Me.LikelyCauseColumn, Me.DurationColumn, Me.NotesColumn})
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
        'StartColumn
        '
        Me.StartColumn.HeaderText = "Start"
        Me.StartColumn.Name = "StartColumn"
        Me.StartColumn.Width = 54
        '
        'SeverityColumn
        '
        Me.SeverityColumn.HeaderText = "Severity"
        Me.SeverityColumn.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.SeverityColumn.Name = "SeverityColumn"
        Me.SeverityColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SeverityColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.SeverityColumn.Width = 70
        '
        'LocationColumn
        '
        Me.LocationColumn.HeaderText = "Location"
        Me.LocationColumn.Items.AddRange(New Object() {"Left", "Front", "Right", "Back"})
        Me.LocationColumn.Name = "LocationColumn"
        Me.LocationColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.LocationColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.LocationColumn.Width = 73
        '
        'AuraColumn
        '
        Me.AuraColumn.HeaderText = "Aura"
        Me.AuraColumn.Name = "AuraColumn"
        Me.AuraColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AuraColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.AuraColumn.Width = 54
        '
        'MedicationColumn
        '
        Me.MedicationColumn.HeaderText = "Medication"
        Me.MedicationColumn.Name = "MedicationColumn"
        Me.MedicationColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.MedicationColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.MedicationColumn.Width = 84
        '
        'BreakfastColumn
        '
        Me.BreakfastColumn.HeaderText = "Breakfast"
        Me.BreakfastColumn.Name = "BreakfastColumn"
        Me.BreakfastColumn.Width = 58
        '
        'LunchColumn
        '
        Me.LunchColumn.HeaderText = "Lunch"
        Me.LunchColumn.Name = "LunchColumn"
        Me.LunchColumn.Width = 43
        '
        'DinnerColumn
        '
        Me.DinnerColumn.HeaderText = "Dinner"
        Me.DinnerColumn.Name = "DinnerColumn"
        Me.DinnerColumn.Width = 44
        '
        'LikelyCauseColumn
        '
        Me.LikelyCauseColumn.HeaderText = "Likely Cause"
        Me.LikelyCauseColumn.Items.AddRange(New Object() {"Food Type", "Skipping Meals", "Digestive", "Drink Type", "Hydration", "Sleep Quality", "Sleep Length", "Stress", "Sensory Stimuli", "Physical Exercise", "Weather"})
        Me.LikelyCauseColumn.Name = "LikelyCauseColumn"
        Me.LikelyCauseColumn.Width = 66
        '
        'DurationColumn
        '
        Me.DurationColumn.HeaderText = "Duration"
        Me.DurationColumn.Items.AddRange(New Object() {"1-2 hours", "2-4 hours", "4-6 hours", "6-8 hours", "8-10 hours", "10+ hours"})
        Me.DurationColumn.Name = "DurationColumn"
        Me.DurationColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DurationColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DurationColumn.Width = 72
        '
        'NotesColumn
        '
        Me.NotesColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.NotesColumn.HeaderText = "Notes"
        Me.NotesColumn.Name = "NotesColumn"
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
    Friend WithEvents StartColumn As DataGridViewTextBoxColumn
    Friend WithEvents SeverityColumn As DataGridViewComboBoxColumn
    Friend WithEvents LocationColumn As DataGridViewComboBoxColumn
    Friend WithEvents AuraColumn As DataGridViewCheckBoxColumn
    Friend WithEvents MedicationColumn As DataGridViewCheckBoxColumn
    Friend WithEvents BreakfastColumn As DataGridViewCheckBoxColumn
    Friend WithEvents LunchColumn As DataGridViewCheckBoxColumn
    Friend WithEvents DinnerColumn As DataGridViewCheckBoxColumn
    Friend WithEvents LikelyCauseColumn As DataGridViewComboBoxColumn
    Friend WithEvents DurationColumn As DataGridViewComboBoxColumn
    Friend WithEvents NotesColumn As DataGridViewTextBoxColumn
End Class
