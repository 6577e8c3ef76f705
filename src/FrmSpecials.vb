''' <summary>
''' Lists the specials that start on one chosen sell-start date in a grid read from the stock
''' database, then checks each row against the ObneVel database and colours it. A row turns green
''' when its In Obnevel flag is 1, and its two date cells turn gold when its PLU already has a row
''' in the ObneVel Specials table. Right-clicking a row either adds the item as a PLU under the
''' group in the combo box, or, if it is already green, queues it as a special. Clicking the No
''' special check box writes that flag back to Stock. BtnView switches the query between all items
''' and ObneVel items only, and its FlatStyle records which mode is current so that BtnLoad reloads
''' in the same mode; TimerLoad fills the date and group lists once.
''' </summary>
Public Class FrmSpecials

    Private GridSql As String
    ''' <summary>
    ''' Number of ObneVel departments read in TimerLoad_Tick.
    ''' </summary>
    Private GroupCount As Long
    ''' <summary>
    ''' Row 0 holds department ids and row 1 their names, filled from index 1 upward, so the combo
    ''' box item at index i matches GroupList(…, i + 1).
    ''' </summary>
    Private GroupList(1, 500) As String

    ''' <summary>
    ''' Tested right after the ObneVel connection is built in TimerLoad_Tick; when False the group
    ''' list is not filled.
    ''' </summary>
    Private ObneVelConnOK As Boolean
    ''' <summary>
    ''' FamilyID returned by a lookup on the ObneVel Family table with no criteria, taken while
    ''' groups load.
    ''' </summary>
    Private Family As Long

    ''' <summary>
    ''' Double-clicking the form opens the print dialog, and on OK prints through Pdoc1, whose
    ''' PrintPage handler splits the grid into pages using PrintRow.
    ''' </summary>
    Private Sub FrmSpecials_DoubleClick(sender As Object, e As System.EventArgs) Handles Me.DoubleClick

        Pd1.AllowSomePages = True
        Pd1.ShowHelp = True
        Pd1.Document = Pdoc1
        Dim Result As DialogResult = Pd1.ShowDialog()
        ' Print raises PrintPage again for as long as the handler sets HasMorePages to True.
        If Result = DialogResult.OK Then Pdoc1.Print()

    End Sub

    ''' <summary>The next grid row to print, carried from one page to the next.</summary>
    Private PrintRow As Integer

    Private Sub Pdoc1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles Pdoc1.PrintPage
        ' Each page holds the title and loaded date, the column headers, then as many rows as fit.
        Dim y As Single = e.MarginBounds.Top
        Dim Line As String = ""
        PrintText(e, y, Me.Text & "  " & DateSelected.Text)
        For Each Column As DataGridViewColumn In Grid.Columns
            Line &= Column.HeaderText & "  "
        Next
        PrintText(e, y, Line)
        ' Rows resume at the PrintRow left by the previous page, so the title and headers repeat
        ' while the rows continue.
        Do While PrintRow < Grid.Rows.Count
            Line = ""
            For Each Cell As DataGridViewCell In Grid.Rows(PrintRow).Cells
                Line &= CStr(Cell.FormattedValue) & "  "
            Next
            ' A row that does not fit ends the page without advancing PrintRow, so that row opens
            ' the next page. For example, with 900 points between the margins and 20 per line, the
            ' title and headers use 40 and 43 rows fit (40 + 43 × 20 = 900).
            If Not PrintText(e, y, Line) Then Exit Do
            PrintRow += 1
        Loop
        e.HasMorePages = PrintRow < Grid.Rows.Count
        ' Resetting to 0 after the last page lets the next print start again from the first row
        ' instead of printing headers only.
        If Not e.HasMorePages Then PrintRow = 0
    End Sub

    ''' <summary>
    ''' Draws the text at y, wrapped between the margins, and moves y below it. Returns False,
    ''' drawing nothing, when it would pass the bottom margin.
    ''' </summary>
    Private Function PrintText(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByRef y As Single, ByVal Text As String) As Boolean
        ' Measuring within the margin width gives the height of the wrapped text, not of a single
        ' line.
        Dim Height As Single = e.Graphics.MeasureString(Text, Grid.Font, e.MarginBounds.Width).Height
        If y + Height > e.MarginBounds.Bottom Then Return False
        ' The layout rectangle uses the same width as the measurement, so DrawString wraps the
        ' text exactly as it was measured.
        e.Graphics.DrawString(Text, Grid.Font, Brushes.Black, New RectangleF(e.MarginBounds.Left, y, e.MarginBounds.Width, e.MarginBounds.Bottom - y))
        y += Height
        Return True
    End Function

    Private Sub FrmSpecials_Resize(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles Me.Resize

        ' The grid fills the form less fixed allowances for the border and the combo box, which
        ' sits one pixel below it.
        Grid.Left = 0
        Grid.Height = Me.Height - (Grid.Top + 55)
        Grid.Width = Me.Width - (Grid.Left + 15)
        ComboBox.Top = Grid.Top + Grid.Height + 1
        ComboBox.Left = 0
        ' The minimum size is applied after layout, and changing Height or Width raises Resize
        ' again, which lays the form out once more at that size.
        If Me.Height < 400 Then Me.Height = 400
        If Me.Width < 650 Then Me.Width = 650

    End Sub

    Private Sub BtnLoad_Click(sender As System.Object, e As System.EventArgs) Handles BtnLoad.Click

        ' A Flat BtnView means the ObneVel-only view is showing, so a reload keeps that mode.
        PopulateGrid(BtnView.FlatStyle = FlatStyle.Flat)

    End Sub

    ''' <summary>
    ''' Builds one of two queries for the selected date, binds the result, then formats the columns
    ''' by position, colours the rows and locks every column except No special.
    ''' </summary>
    Private Sub PopulateGrid(ObnevelOnly As Boolean)

        ' Text that is not a date leaves the grid showing what it already had.
        If Not IsDate(DateSelected.Text) Then Exit Sub

        Cursor = Cursors.WaitCursor

        lblwait.Visible = True

        ' Lets the wait label and cursor paint before the query blocks the UI thread.
        Application.DoEvents()


        '================================================

        If ObnevelOnly = True Then
            'do not show items not already in ObneVel
            GridSql = "SELECT Special2record.Special2Sellstart AS [Special Start], Special2record.Special2SellEnd AS"
            GridSql += " [Special End], Stock.OrderCode as [Order Code], Stock.Nospecial as [No special], [Stock].[Description] & ' '"
            GridSql += " & [stock].[packsize] AS [Long Desc], Stock.CartonQty AS [Ctn Qty], Special2record.Special2CartonCost AS"
            GridSql += " [Special Ctn Cost], Stock.Cartoncost AS [Std Ctn Cost],"
            ' Cost Cut % is the carton-cost saving as a share of standard cost. For example, a
            ' standard cost of 50 and a special cost of 40 give (50 − 40) × 100 / 50 = 20.
            GridSql += " (([stock].[cartoncost]-[Special2cartoncost])*100)/[stock].[cartoncost] AS [Cost Cut %],"
            GridSql += " Special2record.Special2SellPrice AS [Special RRP], Stock.RRP AS [Std RRP],"
            GridSql += " (([stock].[RRP]-[Special2sellprice])*100)/[stock].[rrp] AS [RRP Cut %],"
            ' The margin is a markup on unit cost, where unit cost is special carton cost divided
            ' by carton quantity. For example, 24 / 12 = 2, and a special price of 3 gives (3 − 2)
            ' × 100 / 2 = 50.
            GridSql += " (([Special2sellprice]-([Special2cartoncost]/[stock].[cartonqty]))*100)/"
            GridSql += "([Special2cartoncost]/[stock].[cartonqty]) AS [Promo Margin %], Special2record.CoststartDate"
            GridSql += " AS [Cost Start], Special2record.CostEndDate AS [Cost End], Special2Record.PLU AS Barcode, Stock.InObnevel as [In Obnevel] FROM (Stock INNER JOIN"
            GridSql += " Special2record ON Stock.OrderCode = Special2record.OrderCode) INNER JOIN SubDepartmentRecord ON Stock.[Sub-Dept] = SubDepartmentRecord.SubDepartmentcode"
            ' The date goes into the SQL as a #…# literal, reformatted by VsExt.YankFormat, and
            ' InObnevel = 1 keeps only items already in ObneVel.
            GridSql += " WHERE (Special2record.Special2Sellstart = #" & VsExt.YankFormat(DateSelected.Text) & "# AND stock.InObnevel = 1) ORDER BY"
            GridSql += " Special2record.Special2Sellstart, SubDepartmentRecord.SubDepartmentName, stock.Description"
        Else
            'all specials
            GridSql = "SELECT Special2record.Special2Sellstart AS [Special Start], Special2record.Special2SellEnd AS"
            GridSql += " [Special End], Stock.OrderCode as [Order Code], Stock.Nospecial as [No special], [Stock].[Description] & ' '"
            GridSql += " & [stock].[packsize] AS [Long Desc], Stock.CartonQty AS [Ctn Qty], Special2record.Special2CartonCost AS"
            GridSql += " [Special Ctn Cost], Stock.Cartoncost AS [Std Ctn Cost],"
            GridSql += " (([stock].[cartoncost]-[Special2cartoncost])*100)/[stock].[cartoncost] AS [Cost Cut %],"
            GridSql += " Special2record.Special2SellPrice AS [Special RRP], Stock.RRP AS [Std RRP],"
            GridSql += " (([stock].[RRP]-[Special2sellprice])*100)/[stock].[rrp] AS [RRP Cut %],"
            GridSql += " (([Special2sellprice]-([Special2cartoncost]/[stock].[cartonqty]))*100)/"
            GridSql += "([Special2cartoncost]/[stock].[cartonqty]) AS [Special Margin %], Special2record.CoststartDate"
            GridSql += " AS [Cost Start], Special2record.CostEndDate AS [Cost End], Special2Record.PLU AS Barcode, Stock.InObnevel as [In Obnevel] FROM (Stock INNER JOIN"
            GridSql += " Special2record ON Stock.OrderCode = Special2record.OrderCode) INNER JOIN SubDepartmentRecord ON Stock.[Sub-Dept] = SubDepartmentRecord.SubDepartmentcode"
            ' Unlike the other branch, there is no InObnevel filter here, and column 12 is headed
            ' Special Margin % rather than Promo Margin %.
            GridSql += " WHERE ( Special2record.Special2Sellstart = #" & VsExt.YankFormat(DateSelected.Text) & "#) ORDER BY"
            GridSql += " Special2record.Special2Sellstart, SubDepartmentRecord.SubDepartmentName, stock.Description"
        End If


        ' GetData opens a new connection on each load, so the grid is rebound to a fresh DataTable
        ' every time.
        Grid.DataSource = GetData(GridSql)

        ' Widths, formats and cell reads throughout the form index columns by position. Both
        ' queries must keep these 17 columns in this order: 0/1 special dates, 2 order code, 3 no
        ' special, 9 special RRP, 15 barcode, 16 in ObneVel.
        Grid.Columns(0).Width = 75
        Grid.Columns(1).Width = 75
        Grid.Columns(2).Width = 45
        Grid.Columns(3).Width = 50
        Grid.Columns(4).Width = 160
        Grid.Columns(5).Width = 30
        Grid.Columns(6).Width = 50
        Grid.Columns(7).Width = 50
        Grid.Columns(8).Width = 40
        Grid.Columns(9).Width = 50
        Grid.Columns(10).Width = 50
        Grid.Columns(11).Width = 40
        Grid.Columns(12).Width = 40
        Grid.Columns(13).Width = 75
        Grid.Columns(14).Width = 75
        Grid.Columns(15).Width = 90
        Grid.Columns(16).Width = 50

        ' "d" shows the short date pattern of the current culture for the four date columns.
        Grid.Columns(0).DefaultCellStyle.Format = "d"
        Grid.Columns(1).DefaultCellStyle.Format = "d"
        Grid.Columns(13).DefaultCellStyle.Format = "d"
        Grid.Columns(14).DefaultCellStyle.Format = "d"

        ' The cost and price columns use two-decimal currency, with DBNull cells showing the
        ' NullValue 0 instead of a blank.
        Grid.Columns(6).DefaultCellStyle.Format = "C2"
        Grid.Columns(6).DefaultCellStyle.NullValue = 0
        Grid.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Grid.Columns(7).DefaultCellStyle.Format = "C2"
        Grid.Columns(7).DefaultCellStyle.NullValue = 0
        Grid.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Grid.Columns(9).DefaultCellStyle.Format = "C2"
        Grid.Columns(9).DefaultCellStyle.NullValue = 0
        Grid.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Grid.Columns(10).DefaultCellStyle.Format = "C2"
        Grid.Columns(10).DefaultCellStyle.NullValue = 0
        Grid.Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' The three percentage columns show one decimal place.
        Grid.Columns(8).DefaultCellStyle.Format = "N1"
        Grid.Columns(8).DefaultCellStyle.NullValue = 0
        Grid.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Grid.Columns(11).DefaultCellStyle.Format = "N1"
        Grid.Columns(11).DefaultCellStyle.NullValue = 0
        Grid.Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Grid.Columns(12).DefaultCellStyle.Format = "N1"
        Grid.Columns(12).DefaultCellStyle.NullValue = 0
        Grid.Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' The colours depend on the rows just bound, so the cross-check must run after DataSource
        ' is set.
        ObnevelCrossCheck()

        ' BtnView is shown only while the current query returned rows.
        If Grid.Rows.Count > 0 Then
            BtnView.Visible = True
        Else
            BtnView.Visible = False
        End If

        For n As Integer = 0 To Grid.Columns.Count - 1
            Grid.Columns(n).ReadOnly = True
        Next

        ' Check-box columns cannot be sorted by default, so No special is given automatic sorting
        ' like the other bound columns.
        Grid.Columns(3).ReadOnly = False
        Grid.Columns(3).SortMode = DataGridViewColumnSortMode.Automatic

        lblwait.Visible = False
        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Shared because it uses no form state; it opens the stock database in shared mode and returns
    ''' the table from JetDbExt.GetDataTable.
    ''' </summary>
    Private Shared Function GetData(ByVal selectCommand As String) As DataTable
        '----------------------------------------------------------------------
        Dim adoHandler As JetDbExt

        adoHandler = New JetDbExt(Start.DATABASE, "Admin", "", _
                                  "Mode=Share Deny None", True, True)

        Return adoHandler.GetDataTable(selectCommand)
    End Function

    ''' <summary>
    ''' Marks rows in two passes: first it sets the green colour and, for rows without a barcode,
    ''' the In Obnevel flag; then it marks rows whose PLU is already in the ObneVel Specials table
    ''' in gold.
    ''' </summary>
    Private Sub ObnevelCrossCheck()
        '-------------------------
        Dim Dbadoconnexport As JetDbExt
        Dim ExportConnOK As Boolean
        ' The connection is read-only. If it fails, no rows are coloured and the In Obnevel values
        ' stay as queried.
        Dbadoconnexport = New JetDbExt(Start.SAMPOSDATALOCATION, "Admin", "<OBNEVEL_DB_PASSWORD>", "Mode=Read", ExportConnOK, True)

        If Not ExportConnOK Then Exit Sub

        Dim RowTot As Long = 0
        Dim row As Long = 0
        Dim Ord As String = ""
        Dim barcode As Double = 0
        Dim pluid As Long = 0

        ' With an empty grid RowTot is −1, so neither loop runs.
        RowTot = Grid.RowCount - 1
        Application.DoEvents()

        For row = 0 To RowTot

            ' A barcode that reads as 0 sends the row to the order-code check instead of the
            ' queried flag.
            barcode = VsExt.Numberate(Grid.Rows(row).Cells(15).Value)

            If barcode = 0 Then

                'attempt to add item via orderCode
                Ord = Grid.Rows(row).Cells(2).Value

                ' A non-empty SupplierCode result means ObneVel already has a PLU with this order
                ' code, and quotes are doubled for the SQL literal.
                If Dbadoconnexport.Dlookup("SupplierCode", "Plu", True, False, _
                                           "SupplierCode = '" & Replace(Ord, "'", "''") & "'") <> "" Then
                    'item already in obnevel
                    Grid.Rows(row).DefaultCellStyle.BackColor = Color.SpringGreen
                    ' This sets the flag in the grid only, not in Stock, so the second pass,
                    ' AddItem and header sorting treat the row as being in ObneVel.
                    Grid.Rows(row).Cells(16).Value = 1

                End If

            Else

                ' Rows with a barcode rely on stock.InObnevel as returned by the query.
                If VsExt.Numberate(VsExt.Nz(Grid.Rows(row).Cells(16).Value)) = 1 Then

                    Grid.Rows(row).DefaultCellStyle.BackColor = Color.SpringGreen
                End If

            End If


        Next

        ' This second pass reads the In Obnevel flags that the first pass may have just set, so the
        ' two loops must stay in this order.
        For row = 0 To RowTot

            barcode = VsExt.Numberate(Grid.Rows(row).Cells(15).Value)

            If VsExt.Numberate(VsExt.Nz(Grid.Rows(row).Cells(16).Value)) = 1 Then

                ' The PLU is found as AddToSpecials finds it, by barcode or else by order code.
                If barcode.ToString.Length > 6 Then
                    pluid = Dbadoconnexport.Dlookup("pluid", "PLU barcode", False, False, "Barcode = '" & barcode & "'")
                Else
                    pluid = Dbadoconnexport.Dlookup("PluID", "PLU", False, False, "SupplierCode = '" & Replace(Grid.Rows(row).Cells(2).Value, "'", "''") & "'")
                End If

                ' A non-zero PLUid from Specials means this PLU is already queued, and AddSpecial
                ' reads the gold colour to refuse a second add.
                If Dbadoconnexport.Dlookup("PLUid", "Specials", False, False, "PLUID = " & pluid) <> 0 Then
                    'marks this cell gold - in obnevel special queue
                    Grid.Rows(row).Cells(0).Style.BackColor = Color.Gold
                    Grid.Rows(row).Cells(1).Style.BackColor = Color.Gold
                End If
            End If

        Next

    End Sub

    Private Sub BtnView_Click(sender As System.Object, e As System.EventArgs) Handles BtnView.Click

        ToggleShowObnevelOnly()

    End Sub

    Private Sub ToggleShowObnevelOnly()


        Cursor = Cursors.WaitCursor

        ' Standard style means all items are showing, so the view switches to ObneVel only and the
        ' button goes Flat to record that mode.
        If BtnView.FlatStyle = FlatStyle.Standard Then

            PopulateGrid(True)
            BtnView.Text = "Show ALL items"
            BtnView.FlatStyle = FlatStyle.Flat
        Else
            PopulateGrid(False)
            BtnView.Text = "Show ObneVel items only"
            BtnView.FlatStyle = FlatStyle.Standard
        End If
        Cursor = Cursors.Default

    End Sub

    Private Sub Grid_CellDoubleClick(ByVal sender As System.Object, _
    ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
    Handles Grid.CellDoubleClick

        ' The double-clicked row is taken from CurrentRow, so nothing happens when no cell is
        ' selected.
        If Grid.SelectedCells.Count = 0 Then Exit Sub

        ' The order code is left in Start.LastOrderCode before FrmPlu opens.
        Start.LastOrderCode = Grid.CurrentRow.Cells(2).Value

        ' Closing first makes the default FrmPlu instance be created again, so it opens fresh
        ' instead of just coming to the front.
        FrmPlu.Close()
        FrmPlu.Show()

    End Sub

    ''' <summary>
    ''' Sorting a bound grid rebuilds its rows, so the green row colour is applied again from the In
    ''' Obnevel flag. Nz covers cells that hold DBNull.
    ''' </summary>
    Private Sub Grid_ColumnHeaderMouseClick(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) _
    Handles Grid.ColumnHeaderMouseClick
        'marks rows green - in obnevel

        Dim row As Long
        Dim TotalRows As Long

        TotalRows = Grid.Rows.Count

        If TotalRows = 0 Then Exit Sub

        For row = 0 To TotalRows - 1

            If VsExt.Numberate(VsExt.Nz(Grid.Rows(row).Cells(16).Value)) = 1 Then

                Grid.Rows(row).DefaultCellStyle.BackColor = Color.SpringGreen

            End If

        Next

    End Sub

    Private Sub TimerLoad_Tick(ByVal sender As System.Object, e As System.EventArgs) Handles TimerLoad.Tick

        Dim Dsdates As DataSet
        Dim aRow As DataRow

        Cursor = Cursors.WaitCursor

        ' Disabled straight away, so the date and group lists are loaded only once.
        TimerLoad.Enabled = False

        'only pos db needs to be open - from here - for READ operations
        Dim Dbadoconn = New JetDbExt(Start.DATABASE, "Admin", "", _
                                 "Mode=read", True, True)

        ' Lists each distinct special sell-start date, newest first.
        Dsdates = Dbadoconn.GetDataset("SELECT Special2Record.Special2Sellstart FROM" & _
                                       "(Special2Record) GROUP BY Special2Record.Special2Sellstart " & _
                                       "ORDER BY Special2Record.Special2Sellstart DESC;")

        ' The dates are added only when the Dcount on SpecialsDates is above zero; otherwise the
        ' date list stays empty.
        Dim DateCount As Long = Dbadoconn.Dcount("SpecialsDates", "")

        If DateCount > 0 Then

            For Each aRow In Dsdates.Tables(0).Rows

                ' Dates are added as raw values, and PopulateGrid checks the selected text with
                ' IsDate before using it.
                DateSelected.Items.Add(aRow(0))

            Next

        End If

        '================================================================
        'get stock groups into combobox

        Dim Dbadoconnexport = New JetDbExt(Start.SAMPOSDATALOCATION, "Admin", _
                                           "<OBNEVEL_DB_PASSWORD>", "Mode=Share Deny None", ObneVelConnOK, True)

        ' Without a ObneVel connection the group list stays empty, so adding items needs a group
        ' typed in or GROUPSALIGNED.
        If Not ObneVelConnOK Then
            Cursor = Cursors.Default
            lblwait.Visible = False
            Exit Sub
        End If

        Dim Dsdept As DataSet
        Dim aRowDept As DataRow


        Dsdept = Dbadoconnexport.GetDataset _
        ("Select DeptId,Dept from [Dept] Order By Dept")

        GroupCount = Dsdept.Tables(0).Rows.Count
        Dim Count As Integer = 0

        ' With no departments the combo box stays empty and GroupList is not filled.
        If GroupCount = 0 Then Cursor = Cursors.Default : Exit Sub

        Family = Dbadoconnexport.Dlookup("FamilyID", "Family", False, False, "")

        For Each aRowDept In Dsdept.Tables(0).Rows

            Count += 1
            ' Count is raised before use, so the first department goes to index 1 and index 0 is
            ' never filled.
            GroupList(0, Count) = aRowDept(0).ToString() 'groupcode
            GroupList(1, Count) = aRowDept(1).ToString() 'groupdesc

            ' Combo box items are added in the same order as GroupList, sorted by department name.
            ComboBox.Items.Add(aRowDept(1).ToString())

        Next

        '================================================================

        Dbadoconn = Nothing
        Dsdates = Nothing
        aRow = Nothing

        Cursor = Cursors.Default

    End Sub

    Private Sub MnFileExport_Click(sender As System.Object, e As System.EventArgs) Handles MnFileExport.Click

        'export as text file
        If Grid.Rows.Count = 0 Then Exit Sub

        Dim Filename As String = ""

        SaveFileDialog1.Filter = "Csv files (*.CSV)|*.csv|All files (*.*)|*.*"
        ' Suggests Specials.Csv in Start.MYDOCS as the default file.
        SaveFileDialog1.FileName = Start.MYDOCS & "\Specials.Csv"

        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

        Filename = SaveFileDialog1.FileName
        Dim SavePath As String = SaveFileDialog1.InitialDirectory

        Ext.GridExport(Grid, SavePath & Filename)

    End Sub

    Private Sub Grid_CellContentClick(sender As System.Object, _
    e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellContentClick
        '========================================================================
        ' selects/removes a special for promotion
        ' when clicked
        '========================================================================
        'nospecial
        Dim NewValue As Boolean

        ' Only clicks on a row's cell in the No special column toggle the flag.
        If Not (e.RowIndex >= 0 And e.ColumnIndex = 3) Then Exit Sub

        Cursor = Cursors.WaitCursor

        Dim Dbadoconn = New JetDbExt(Start.DATABASE, "Admin", _
                                     "", "Mode=Share Deny None", True, False)

        Dim RowIndex As Long = Grid.CurrentCell.RowIndex
        Dim OC As String = Grid.Rows(RowIndex).Cells(2).Value

        ' The cell is flipped in code and the new value is written to Stock straight away; a
        ' Boolean joined into the SQL string becomes True or False.
        NewValue = Not Grid.CurrentCell.Value
        Grid.CurrentCell.Value = NewValue

        '==========================

        Dim FieldName As String

        FieldName = "NoSpecial"
        Dbadoconn.RunSql("Update Stock Set [" & FieldName & "] = " & NewValue & _
                         " Where [OrderCode] = '" & Replace(OC, "'", "''") & "';")

        Dbadoconn = Nothing

        Cursor = Cursors.Default

    End Sub

    Private Sub AddSpecial(RowIndex As Long)

        ' Only items flagged as in ObneVel can be queued as specials.
        If VsExt.Numberate(VsExt.Nz(Grid.Rows(RowIndex).Cells(16).Value)) <> 1 Then Exit Sub

        'already queued in obneVel specials
        If Grid.Rows(RowIndex).Cells(0).Style.BackColor = Color.Gold Then Exit Sub

        Cursor = Cursors.WaitCursor

        Dim OrderCode As String = Grid.Rows(RowIndex).Cells(2).Value
        Dim Barcode As String = Grid.Rows(RowIndex).Cells(15).Value
        ' The cells are read by position, so the query's column order must stay as PopulateGrid
        ' expects.
        Dim SpecialStart As Date = Grid.Rows(RowIndex).Cells(0).Value
        Dim SpecialStop As Date = Grid.Rows(RowIndex).Cells(1).Value
        Dim SpecialPrice As Double = Grid.Rows(RowIndex).Cells(9).Value

        ' An end date is stored without a time, so a special that ends today is still added.
        If SpecialStop < Today Then
            Cursor = Cursors.Default
            MsgBox("The End Date for this special has already passed. Record will not be added", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        ' After AddToSpecials, the date cells turn gold so that another right-click on this row
        ' stops at the gold check above.
        ObneVel.AddToSpecials(OrderCode, Barcode, SpecialStart, SpecialStop, SpecialPrice, True)
        Grid.Rows(RowIndex).Cells(0).Style.BackColor = Color.Gold
        Grid.Rows(RowIndex).Cells(1).Style.BackColor = Color.Gold
        Cursor = Cursors.Default

    End Sub

    Private Sub AddItem(rowindex As Long)

        ' A right-click on the column header gives row index −1.
        If rowindex = -1 Then
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' A right-click on a row already in ObneVel queues a special instead of adding a PLU.
        If VsExt.Numberate(VsExt.Nz(Grid.Rows(rowindex).Cells(16).Value)) = 1 Then
            AddSpecial(rowindex)
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor

        Dim OrderCode As String = Grid.Rows(rowindex).Cells(2).Value
        ' This reads the same column as index 15, but by its Barcode header.
        Dim Barcode As String = Grid.Rows(rowindex).Cells("Barcode").Value

        ' When groups are aligned, Ext.ItemGroup supplies the group for this order code and
        ' replaces whatever is in the combo box.
        If Start.GROUPSALIGNED = True Then
            ComboBox.Text = Ext.ItemGroup(OrderCode)
        End If

        ' With no group, the combo box turns red while the message shows, then light green to mark
        ' where to choose one.
        If ComboBox.Text.Length() = 0 Then
            ComboBox.BackColor = Color.Red
            Cursor = Cursors.Default
            MsgBox("Please select target Group at bottom of screen")
            ComboBox.BackColor = Color.LightGreen
            Exit Sub
        End If

        ' On success the row is marked green and flagged, so the next right-click on it goes to
        ' AddSpecial.
        If ObneVel.AddPluViaOrderCode(OrderCode, ComboBox.Text, Barcode) = True Then
            Grid.Rows(rowindex).DefaultCellStyle.BackColor = Color.SpringGreen
            Grid.Rows(rowindex).Cells(16).Value = 1
        End If

        Cursor = Cursors.Default

    End Sub

    Private Sub Grid_CellMouseClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Grid.CellMouseClick

        Select Case e.Button

            ' Only the right mouse button adds an item; other buttons do nothing here.
            Case Windows.Forms.MouseButtons.Right
                AddItem(e.RowIndex)

        End Select

    End Sub

    Private Sub FrmSpecials_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

End Class
