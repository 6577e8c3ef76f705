''' <summary>
''' Lists the Discrepancies records whose values in columns 3 and 4 differ, and opens the item form
''' for a double-clicked row. Load only shows the wait label and cursor, and the first TimerLoad
''' tick runs PopulateGrid. PopulateGrid fetches the table, drops matching rows, sets up the
''' columns, and closes the form if no rows remain. ObnevelCrossCheck shades rows by column 5 and
''' runs again after each header click, so the shading follows the rows after a sort.
''' </summary>
Public Class FrmErrors

    Dim GridSql As String

    Private Sub FrmErrors_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Grid.Left = 0
        Grid.Height = Me.Height - (Grid.Top + 35)
        Grid.Width = Me.Width - (Grid.Left + 9)
        ' Setting Height or Width here raises Resize again, which lays out the grid for the
        ' clamped size.
        If Me.Height < 400 Then
            Me.Height = 400
        End If
        If Me.Width < 650 Then
            Me.Width = 650
        End If
    End Sub

    Private Sub PopulateGrid(ByVal ObnevelOnly As Boolean)
        Dim Discrepancies As DataTable
        Dim PluCount As Long
        Me.Cursor = Cursors.WaitCursor
        Dim MaxCol As Integer = 4
        lblwait.Visible = True
        ' Lets the wait label paint before the query blocks the UI thread.
        Application.DoEvents()

        GridSql = "SELECT * From Discrepancies"
        Discrepancies = GetData(GridSql)

        ' A row is marked deleted when its column 3 and 4 texts match after Nz, so the bound grid
        ' hides it. For example, Bakery against Bakery is dropped, while Bakery against Deli
        ' stays.
        For Each dr As DataRow In Discrepancies.Rows
            If Nz(dr(3).ToString) = Nz(dr(4).ToString) Then dr.Delete()
        Next dr

        Grid.DataSource = Discrepancies
        Grid.Columns(0).Width = 50
        Grid.Columns(1).Width = 180
        Grid.Columns(2).Width = 180
        Grid.Columns(3).Width = 110
        Grid.Columns(4).Width = 110
        Grid.Columns(5).Width = 50

        Grid.Columns(2).HeaderText = "Item SubDept"
        Grid.Columns(3).HeaderText = "SubDept's Dept"
        Grid.Columns(4).HeaderText = "Item Dept"
        Grid.Columns(5).HeaderText = "In Obnevel"

        ' Columns 0 to 4 are made read-only, and column 5 stays editable.
        For i As Integer = 0 To MaxCol
            Grid.Columns(i).ReadOnly = True
        Next

        ' The count is taken after the deletions, so zero means every record matched.
        PluCount = Grid.Rows.Count
        If PluCount = 0 Then
            Me.Cursor = Cursors.Default
            lblwait.Visible = False
            MsgBox("No Errors Found, all records appear OK", vbInformation)
            Me.Close()
            Exit Sub
        End If

        ObnevelCrossCheck()

        lblwait.Visible = False
        Me.Cursor = Cursors.Default
    End Sub

    Private Shared Function GetData(ByVal selectCommand As String) As DataTable

        ' Each call builds a new JetDbExt on Start.DATABASE and returns what its GetDataTable
        ' gives for the query.
        Dim db As New JetDbExt(Start.DATABASE, "Admin", "", "Mode=Share Deny None", True, True)

        GetData = db.GetDataTable(selectCommand)
    End Function

    Private Sub ObnevelCrossCheck()
        Me.Cursor = Cursors.WaitCursor
        For i As Long = 0 To Grid.Rows.Count - 1
            ' Rows whose column 5 value equals 1 are painted green. Other rows keep their current
            ' colour.
            If Grid.Rows(i).Cells(5).Value = 1 Then
                Grid.Rows(i).DefaultCellStyle.BackColor = Color.SpringGreen
            End If
        Next i
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Grid_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellContentDoubleClick
        If Grid.SelectedRows.Count = 0 Then
            Exit Sub
        Else
            ' Column 0 is stored in LastOrderCode, and FrmPlu is closed and shown again so that it
            ' opens for the new code.
            LastOrderCode = CStr(Grid.CurrentRow.Cells(0).Value)
            FrmPlu.Close()
            FrmPlu.Show()
        End If
    End Sub

    Private Sub TimerLoad_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerLoad.Tick
        ' The timer is disabled first so that the grid loads only once.
        TimerLoad.Enabled = False
        Me.Cursor = Cursors.Default
        PopulateGrid(False)
    End Sub

    Private Sub MnFileExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnFileExport.Click

        If Grid.Rows.Count = 0 Then
            Exit Sub
        End If

        Dim file As String = ""
        SaveFileDialog1.Filter = "Csv files (*.CSV)|*.csv|All files (*.*)|*.*"
        SaveFileDialog1.FileName = MYDOCS & "\Errors.Csv"
        If Me.SaveFileDialog1.ShowDialog() <> DialogResult.OK Then
            Exit Sub
        End If
        file = SaveFileDialog1.FileName
        Dim Path As String = Me.SaveFileDialog1.InitialDirectory
        ' The grid is written as CSV to the path built from the dialog's directory and file name.
        Ext.GridExport(Grid, Path & file)

    End Sub


    Private Sub Grid_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellDoubleClick
        If Grid.SelectedCells.Count = 0 Then
            Exit Sub
        Else
            LastOrderCode = CStr(Grid.CurrentRow.Cells(0).Value)
            FrmPlu.Close()
            FrmPlu.Show()
        End If

    End Sub

    Private Sub Grid_ColumnHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Grid.ColumnHeaderMouseClick
        ObnevelCrossCheck()
    End Sub

    Private Sub FrmErrors_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        lblwait.Visible = True
        Me.Cursor = Cursors.WaitCursor
    End Sub
End Class
