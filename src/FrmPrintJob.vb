''' <summary>
''' A form that lists the PrintJobs records for one date picked from a drop-down, optionally limited
''' to order codes flagged InObnevel in Stock. A one-shot timer fills the date list, and loading or
''' toggling rebuilds a Jet SQL query and binds its table to the grid. BtnView's FlatStyle is the
''' only store of the filter state: Flat means filtered, read back by ObnevelState. Double-clicking
''' a row hands its order code to FrmPlu, the menu exports the grid to CSV, and clicking column 3
''' writes a flag back to Stock.
''' </summary>
Public Class FrmPrintJob

    Dim GridSql As String

    Private Sub FrmPrintJob_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        With Grid
            .Left = 0
            ' The grid fills the form from its fixed top edge down, with small right and bottom
            ' margins; the size clamps below then keep the form at least 650 by 400, which raises
            ' Resize again.
            .Height = Me.Height - (Grid.Top + 7)
            .Width = Me.Width - (.Left + 5)
        End With
        If Me.Height < 400 Then Me.Height = 400
        If Me.Width < 650 Then Me.Width = 650
    End Sub

    Private Sub BtnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLoad.Click
        ' Reloading keeps whichever filter the toggle button currently shows.
        PopulateGrid(ObnevelState())


    End Sub
    Private Sub PopulateGrid(ByVal ObnevelOnly As Boolean)
        ' With no date picked, the grid is left as it is.
        If IsDate(DateSelected.Text) = False Then Exit Sub

        lblwait.Visible = True
        Application.DoEvents()
        Cursor = Cursors.WaitCursor
        GridSql = "SELECT PrintJobs.Type, PrintJobs.OrderCode, PrintJobs.Description, PrintJobs.Barcode,"
        GridSql &= " PrintJobs.Price, PrintJobs.Exported FROM(PrintJobs)"
        ' The picked date is formatted by YankFormat and wrapped in Jet's # date delimiters, so
        ' only rows recorded on that exact date match.
        GridSql &= " WHERE PrintJobs.RecordDate = #" & YankFormat(CDate(DateSelected.Text)) & "# "
        ' The subquery keeps only order codes whose Stock row has InObnevel set to 1.
        If ObnevelOnly = True Then GridSql &= " AND PrintJobs.OrderCode IN (SELECT Stock.OrderCode FROM Stock WHERE Stock.InObnevel = 1)"
        GridSql &= " ORDER BY PrintJobs.RecordDate DESC , PrintJobs.Type, PrintJobs.Description "
        Grid.DataSource = GetData(GridSql)
        ' Widths are set by position, so they depend on the SELECT order: 0 Type, 1 OrderCode, 2
        ' Description, 3 Barcode, 4 Price, shown as currency with nulls displayed as 0.
        Grid.Columns(0).Width = 55
        Grid.Columns(1).Width = 45
        Grid.Columns(2).Width = 160
        Grid.Columns(3).Width = 90
        Grid.Columns(4).Width = 50
        Grid.Columns(4).DefaultCellStyle.Format = "C2"
        Grid.Columns(4).DefaultCellStyle.NullValue = 0
        Grid.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For n As Int32 = 0 To Grid.Columns.Count - 1
            Grid.Columns(n).ReadOnly = True
        Next

        lblwait.Visible = False
        Cursor = Cursors.Default

    End Sub

    Private Shared Function GetData(ByVal selectCommand As String) As DataTable
        Dim db As New JetDbExt(DATABASE, "Admin", "", "Mode=Share Deny None", True, True)
        Return db.GetDataTable(selectCommand)
    End Function

    Private Sub BtnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnView.Click
        ToggleShowObnevelOnly()

    End Sub
    Private Sub ToggleShowObnevelOnly()
        ' Standard style means unfiltered, so a click loads the filtered list and goes Flat; the
        ' caption names what the next click will do.
        If BtnView.FlatStyle = FlatStyle.Standard Then
            PopulateGrid(True)
            BtnView.Text = "Show ALL items"
            BtnView.FlatStyle = FlatStyle.Flat
        Else
            PopulateGrid(False)
            BtnView.Text = "Show ObneVel items only"
            BtnView.FlatStyle = FlatStyle.Standard
        End If
    End Sub

    Private Sub Grid_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellDoubleClick
        If Grid.SelectedCells.Count = 0 Then Exit Sub
        ' Column 1 is OrderCode; closing FrmPlu before showing it makes the form load again after
        ' LastOrderCode is set.
        LastOrderCode = CStr(Grid.CurrentRow.Cells(1).Value)
        FrmPlu.Close()
        FrmPlu.Show()

    End Sub

    Private Sub TimerLoad_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerLoad.Tick
        ' Disabled first so the date list is filled only once.
        TimerLoad.Enabled = False
        Cursor = Cursors.WaitCursor
        Dim Db As New JetDbExt(DATABASE, "Admin", "", "Mode=read", True, True)
        Dim ds As DataSet 'set the dataset for the table
        Dim dr As DataRow 'set a datarow for the table
        Dim Count As Long

        ds = Db.GetDataset("SELECT PrintJobs.RecordDate FROM PrintJobs GROUP BY PrintJobs.RecordDate ORDER BY PrintJobs.RecordDate DESC") 'gather the data from table
        ' Empty criteria counts every PrintJobs row; with none, the date list stays empty.
        Count = Db.Dcount("PrintJobs", "")

        If Count > 0 Then 'if the data was returned then

            For Each dr In ds.Tables(0).Rows
                DateSelected.Items.Add(dr(0))

            Next

        End If
        Db = Nothing 'clear the database
        ds = Nothing 'clear the dataset
        dr = Nothing 'clear the datarow
        Cursor = Cursors.Default

    End Sub

    Private Function ObnevelState() As Boolean
        If BtnView.FlatStyle = FlatStyle.Standard Then Return False
        Return True
    End Function

    Private Sub MnFileExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnFileExport.Click
        If Grid.Rows.Count = 0 Then Exit Sub
        Dim Fname As String = ""

        'Displays a SaveFileDialog so the user can save the list
        SaveFileDialog1.Filter = _
         "Csv files (*.CSV)|*.csv|All files (*.*)|*.*"
        ' The default name is proposed, and the export path joins the dialog's InitialDirectory
        ' with the chosen FileName.
        SaveFileDialog1.FileName = "Promotions.Csv"
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        Fname = SaveFileDialog1.FileName
        Dim folderPath As String = SaveFileDialog1.InitialDirectory

        Ext.GridExport(Grid, folderPath & Fname)
    End Sub

    Private Sub Grid_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellContentClick
        'add-28-04-2005 allow change of setting
        If e.RowIndex < 0 Or e.ColumnIndex <> 3 Then Exit Sub
        Cursor = Cursors.WaitCursor
        Dim Db As New JetDbExt(DATABASE, "Admin", "", "Mode=Share Deny None", True, False)
        ' The order code comes from column 1 of the clicked row, and the negation of the clicked
        ' cell's value becomes the new NoSpecial value.
        Dim Row As Long = Grid.CurrentCell.RowIndex
        Dim OrderCode As String = Grid.Rows(Row).Cells(1).Value
        Dim value As Boolean = CBool(Not Grid.CurrentCell.Value)
        Dim FieldName As String = "NoSpecial"
        ' Single quotes in the order code are doubled so it stays one SQL string literal.
        Db.RunSql("Update Stock Set [" & FieldName & "] = " & value & " Where [OrderCode] = '" & Replace(OrderCode, "'", "''") & "';")
        Db = Nothing
        Cursor = Cursors.Default

    End Sub

End Class
