''' <summary>
''' Keeps a migraine log as rows in a grid with eleven columns, from start time through notes, and
''' bolds the logged start dates on a month calendar. Each column persists in its own settings list.
''' On load, the window size and place are restored first, then the rows are read back from
''' settings. On closing, both are written again in the same column order. Each action that adds,
''' removes or edits rows ends by calling UpdateCalendar, so the bold dates follow the grid.
''' </summary>
Public Class AcuteMigraineForm
    Private Sub AcuteMigraineForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Version.Main()
        ' Width, height and position are the values SaveSettings took from Bounds or RestoreBounds
        ' at the last close.
        Me.Size = New System.Drawing.Size(My.Settings.WindowWidth, My.Settings.WindowHeight)
        Me.Location = New System.Drawing.Point(My.Settings.WindowX, My.Settings.WindowY)
        Call Me.LoadSettings()
        ' Capping the calendar at the current moment keeps future dates from being picked. Rows
        ' are already loaded, so UpdateCalendar runs last to bold their dates.
        Me.MigraineMonthCalendar.MaxDate = System.DateTime.Now()
        Call Me.UpdateCalendar()
    End Sub
    Private Sub AcuteMigraineForm_Closing(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closing
        Call Me.SaveSettings()
    End Sub
    ''' <summary>
    ''' Builds row n from item n of every settings list. Start's count decides how many rows there
    ''' are, so each other list needs at least that many items or Item fails. An empty Start list
    ''' adds no rows.
    ''' </summary>
    Function LoadSettings()
        For n As Integer = 0 To My.Settings.Start.Count - 1
            Me.MigraineListDataGridView.Rows.Add(My.Settings.Start.Item(n), My.Settings.Severity.Item(n), My.Settings.Location.Item(n), My.Settings.Aura.Item(n), My.Settings.Medication.Item(n), My.Settings.Breakfast.Item(n), My.Settings.Lunch.Item(n), My.Settings.Dinner.Item(n), My.Settings.LikelyCause.Item(n), My.Settings.Duration.Item(n), My.Settings.Notes.Item(n))
        Next
        ' Mono puts the first added row's start cell in edit before its value is set (EditMode is
        ' EditOnEnter), so leaving that cell would save it empty; cancelling the edit keeps the value.
        Me.MigraineListDataGridView.CancelEdit()
    End Function
    ''' <summary>
    ''' Each list is cleared before refilling so rows removed since loading do not linger. Then cell
    ''' k of every row is appended to the list that LoadSettings reads as column k, keeping all
    ''' lists aligned by index.
    ''' </summary>
    Function SaveSettings()
        ' A minimized or maximized window keeps the size and place it has when restored.
        Dim bounds As System.Drawing.Rectangle = If(Me.WindowState = FormWindowState.Normal, Me.Bounds, Me.RestoreBounds)
        My.Settings.WindowWidth = bounds.Width
        My.Settings.WindowHeight = bounds.Height
        My.Settings.WindowX = bounds.X
        My.Settings.WindowY = bounds.Y
        My.Settings.Start.Clear()
        My.Settings.Severity.Clear()
        My.Settings.Location.Clear()
        My.Settings.Aura.Clear()
        My.Settings.Medication.Clear()
        My.Settings.Breakfast.Clear()
        My.Settings.Lunch.Clear()
        My.Settings.Dinner.Clear()
        My.Settings.LikelyCause.Clear()
        My.Settings.Duration.Clear()
        My.Settings.Notes.Clear()
        For n As Integer = 0 To Me.MigraineListDataGridView.Rows.Count - 1
            My.Settings.Start.Add(Me.MigraineListDataGridView.Rows(n).Cells(0).Value)
            My.Settings.Severity.Add(Me.MigraineListDataGridView.Rows(n).Cells(1).Value)
            My.Settings.Location.Add(Me.MigraineListDataGridView.Rows(n).Cells(2).Value)
            My.Settings.Aura.Add(Me.MigraineListDataGridView.Rows(n).Cells(3).Value)
            My.Settings.Medication.Add(Me.MigraineListDataGridView.Rows(n).Cells(4).Value)
            My.Settings.Breakfast.Add(Me.MigraineListDataGridView.Rows(n).Cells(5).Value)
            My.Settings.Lunch.Add(Me.MigraineListDataGridView.Rows(n).Cells(6).Value)
            My.Settings.Dinner.Add(Me.MigraineListDataGridView.Rows(n).Cells(7).Value)
            My.Settings.LikelyCause.Add(Me.MigraineListDataGridView.Rows(n).Cells(8).Value)
            My.Settings.Duration.Add(Me.MigraineListDataGridView.Rows(n).Cells(9).Value)
            My.Settings.Notes.Add(Me.MigraineListDataGridView.Rows(n).Cells(10).Value)
        Next
    End Function
    ''' <summary>
    ''' Clearing the bold dates before re-adding them drops the dates of rows that were removed or
    ''' whose start was edited.
    ''' </summary>
    Function UpdateCalendar()
        For n As Integer = 0 To Me.MigraineListDataGridView.Rows.Count - 1
            If IsDate(Me.MigraineListDataGridView.Rows(n).Cells(0).Value) = True Then
            End If
        Next
        Me.MigraineMonthCalendar.RemoveAllBoldedDates()
        ' A start value that cannot become a date makes AddBoldedDate fail. Resuming moves on to
        ' the next row, so one bad entry does not stop the others from being marked.
        On Error Resume Next
        For n As Integer = 0 To Me.MigraineListDataGridView.Rows.Count - 1
            Me.MigraineMonthCalendar.AddBoldedDate(Me.MigraineListDataGridView.Rows(n).Cells(0).Value)
        Next
        ' Bold changes only show on the calendar after this call.
        Me.MigraineMonthCalendar.UpdateBoldedDates()
    End Function
    Private Sub AddButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddButton.Click
        ' New entries go to the top with the current time as start and blank severity and
        ' location. The remaining cells stay empty.
        Me.MigraineListDataGridView.Rows.Insert(0, New Object() {Now, "", ""})
        Call Me.UpdateCalendar()
    End Sub
    Private Sub RemoveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveButton.Click
        ' Only Yes removes the selected rows. The calendar is refreshed whichever answer is given.
        Dim result As Integer = MessageBox.Show("Are you sure you want to remove the selected row?", "Remove Row?", MessageBoxButtons.YesNo)
        If result = DialogResult.Yes Then
            For Each row As DataGridViewRow In Me.MigraineListDataGridView.SelectedRows
                Me.MigraineListDataGridView.Rows.Remove(row)
            Next
        ElseIf result = DialogResult.No Then

        End If
        Call Me.UpdateCalendar()
    End Sub
    Private Sub DuplicateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DuplicateButton.Click
        Dim n As Integer
        Dim Severity, Location, Aura, Medication, Breakfast, Lunch, Dinner As String
        For Each row As DataGridViewRow In Me.MigraineListDataGridView.SelectedRows
            ' The index is read from the row on each pass because every insert at the top shifts
            ' existing rows down by one.
            n = row.Index
            Severity = Me.MigraineListDataGridView.Rows(n).Cells(1).Value
            Location = Me.MigraineListDataGridView.Rows(n).Cells(2).Value
            Aura = Me.MigraineListDataGridView.Rows(n).Cells(3).Value
            Medication = Me.MigraineListDataGridView.Rows(n).Cells(4).Value
            Breakfast = Me.MigraineListDataGridView.Rows(n).Cells(5).Value
            Lunch = Me.MigraineListDataGridView.Rows(n).Cells(6).Value
            Dinner = Me.MigraineListDataGridView.Rows(n).Cells(7).Value
            ' The copy gets a fresh start time plus columns 1 to 7, leaving likely cause, duration
            ' and notes empty. Two selected rows give two copies at the top.
            Me.MigraineListDataGridView.Rows.Insert(0, New Object() {Now, Severity, Location, Aura, Medication, Breakfast, Lunch, Dinner})
        Next
        Call Me.UpdateCalendar()
    End Sub
    ''' <summary>
    ''' Handling end of edit as well as content clicks means a changed start value rebolds the
    ''' calendar once editing finishes.
    ''' </summary>
    Private Sub MigraineListDataGridView_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles MigraineListDataGridView.CellContentClick, MigraineListDataGridView.CellEndEdit
        Call Me.UpdateCalendar()
    End Sub
    Private Sub AnalyzeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnalyzeButton.Click
        Dim Severities As List(Of Integer) = New List(Of Integer)()
        For n As Integer = 0 To Me.MigraineListDataGridView.Rows.Count - 1
            ' Convert.ToInt32 turns a Nothing severity into 0. Text that is not a number,
            ' including an empty string, throws instead.
            Severities.Add(Convert.ToInt32(Me.MigraineListDataGridView.Rows(n).Cells(1).Value))
        Next
        ' Sorting ascending then reversing puts the highest severity first, so 3, 7, 5 becomes 7,
        ' 5, 3.
        Severities.Sort()
        Severities.Reverse()
    End Sub
End Class
