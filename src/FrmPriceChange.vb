' Shows the price changes recorded for one edit date, joined to stock details, and colours each
' row against the ObneVel point-of-sale data: green when the item is already there, gold on cost
' or price cells that already agree. TimerLoad fills the date list and the group combo once,
' BtnLoad and BtnView rebuild the grid through PopulateGrid, and PopulateGrid always finishes by
' running ObnevelCrossCheck. The view mode lives only in BtnView.FlatStyle and is read back by
' ObnevelState. Menu actions push costs or prices to both databases, and a right-click adds a
' single item. Every handler reads grid cells by fixed position, in SELECT order: 0 Type, 2 Order
' Code, 3 Ctn Cost, 4 RRP, 7 and 8 the two checkbox flags, 11 Ctn Qty, 14 In obneVel and 15
' Barcode, so reordering the query changes what every handler reads.
Partial Public Class FrmPriceChange
    ''' <summary>
    ''' Holds the SELECT text last built by PopulateGrid, which is also the only place that reads
    ''' it.
    ''' </summary>
    Private GridSql As String
    ''' <summary>
    ''' Row 0 holds DeptId and row 1 holds the Dept name, with each department in its own column.
    ''' TimerLoad fills it from index 1, so slot 0 stays empty and indices 1 to 500 are usable.
    ''' </summary>
    Private GroupList(1, 500) As String
    ''' <summary>
    ''' Passed to the JetDbExt constructor in TimerLoad and tested right after it, so the group list
    ''' is loaded only when the ObneVel connection opened.
    ''' </summary>
    Private ObneVelConnOK As Boolean
    ''' <summary>
    ''' Count of department rows read by TimerLoad, and zero if the Dept table was empty.
    ''' </summary>
    Private GroupCount As Long
    ''' <summary>
    ''' Holds the FamilyID from a lookup in TimerLoad that uses no criteria.
    ''' </summary>
    Private Family As Long


    ''' <summary>
    ''' The grid fills the form less fixed margins, and the group combo sits one pixel below it. For
    ''' a 600-high form with the grid at top 30, the grid height is 600 - (30 + 55) = 515. Enforcing
    ''' the 650 x 400 minimum after the layout raises Resize again, so the layout is worked out
    ''' again at the clamped size.
    ''' </summary>
    Private Sub FrmPriceChange_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Grid.Left = 0
        Grid.Height = Me.Height - (Grid.Top + 55)
        Grid.Width = Me.Width - (Grid.Left + 14)

        ComboBox.Top = Grid.Top + Grid.Height + 1
        ComboBox.Left = 0

        If Me.Height < 400 Then Me.Height = 400
        If Me.Width < 650 Then Me.Width = 650

    End Sub

    ''' <summary>
    ''' Reloads in the current view mode taken from ObnevelState, so pressing Load never flips the
    ''' toggle.
    ''' </summary>
    Private Sub BtnLoad_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnLoad.Click
        PopulateGrid(ObnevelState)

    End Sub

    ''' <summary>
    ''' Rebuilds the grid for the date in DateSelected. If that text is not a date, the grid is left
    ''' as it was and the cursor is put back. LastColm is the index of Barcode, the last selected
    ''' column.
    ''' </summary>
    Private Sub PopulateGrid(ByVal ObnevelOnly As Boolean)
        Me.Cursor = Cursors.WaitCursor
        If IsDate(DateSelected.Text) = False Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Dim LastColm As Integer = 15

        ' DoEvents lets the wait label paint before the blocking query runs.
        lblwait.Visible = True
        Application.DoEvents()

        ' The two queries differ only in the extra InObnevel = 1 filter.
        If ObnevelOnly = True Then

            GridSql = "SELECT PriceChange.ChangeType AS Type, [Stock].[Description] & ' ' & [Stock].[packsize] AS [Desc], PriceChange.OrderCode AS [Order Code] "
            GridSql = GridSql & ", PriceChange.CtnCost AS [Ctn Cost], PriceChange.RRP, PriceChange.OldCtnCost AS [Old Ctn Cost], PriceChange.OldRRP AS [Old RRP],"
            GridSql = GridSql & " [Stock].[NoSpecial] As [No Special], [Stock].[NoPriceDecrease] AS [No Price Decrease],"
            GridSql = GridSql & " PriceChange.FreightFee AS [Freight Fee], PriceChange.OldFreightFee AS [Old Freight Fee], PriceChange.CtnQty AS [Ctn Qty], PriceChange.OldCtnQty AS [Old Ctn Qty], PriceChange.RRPMultiple As [RRP Mult], Stock.InObnevel AS [In obneVel], [Stock].[plu] AS [Barcode] "
            GridSql = GridSql & "FROM PriceChange INNER JOIN Stock ON PriceChange.OrderCode = Stock.OrderCode"
            ' The date is passed through YankFormat and wrapped in Jet's #...# date literal, so
            ' only rows edited on that date are returned.
            GridSql = GridSql & " WHERE ((PriceChange.DateEdited = #" & YankFormat(DateSelected.Text) & "#) AND (stock.InObnevel = 1)) "
            GridSql = GridSql & "ORDER BY [Stock].[Description] & ' ' & [Stock].[packsize];"

        Else

            GridSql = "SELECT PriceChange.ChangeType AS Type, [Stock].[Description] & ' ' & [Stock].[packsize] AS [Desc], PriceChange.OrderCode AS [Order Code] "
            GridSql = GridSql & ", PriceChange.CtnCost AS [Ctn Cost], PriceChange.RRP, PriceChange.OldCtnCost AS [Old Ctn Cost], PriceChange.OldRRP AS [Old RRP],"
            GridSql = GridSql & " [Stock].[NoSpecial] As [No Special], [Stock].[NoPriceDecrease] AS [No Price Decrease],"
            GridSql = GridSql & " PriceChange.FreightFee AS [Freight Fee], PriceChange.OldFreightFee AS [Old Freight Fee], PriceChange.CtnQty AS [Ctn Qty], PriceChange.OldCtnQty AS [Old Ctn Qty], PriceChange.RRPMultiple As [RRP Mult], Stock.InObnevel AS [In obneVel], [stock].[plu] AS [Barcode] "
            GridSql = GridSql & "FROM PriceChange INNER JOIN Stock ON PriceChange.OrderCode = Stock.OrderCode"
            GridSql = GridSql & " WHERE (PriceChange.DateEdited = #" & YankFormat(DateSelected.Text) & "#) "
            GridSql = GridSql & "ORDER BY [Stock].[Description] & ' ' & [Stock].[packsize];"
        End If
        ' GetData opens a new connection on each call, and the returned table replaces the grid's
        ' data source.
        Grid.DataSource = GetData(GridSql)

        ' The widths follow column position. Here 11 to 13 are the two carton quantities and the
        ' RRP multiple, kept narrow.
        Grid.Columns(0).Width = 50
        Grid.Columns(1).Width = 160
        Grid.Columns(2).Width = 45
        Grid.Columns(3).Width = 50
        Grid.Columns(4).Width = 50
        Grid.Columns(5).Width = 50
        Grid.Columns(6).Width = 50
        Grid.Columns(7).Width = 50
        Grid.Columns(8).Width = 60
        Grid.Columns(9).Width = 50
        Grid.Columns(10).Width = 50
        Grid.Columns(11).Width = 30
        Grid.Columns(12).Width = 30
        Grid.Columns(13).Width = 30
        Grid.Columns(14).Width = 50
        Grid.Columns(15).Width = 90

        ' The four cost and price columns, and the two freight columns below, show as currency,
        ' with empty values shown as 0.
        Grid.Columns(3).DefaultCellStyle.Format = "C2"
        Grid.Columns(3).DefaultCellStyle.NullValue = 0
        Grid.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Grid.Columns(4).DefaultCellStyle.Format = "C2"
        Grid.Columns(4).DefaultCellStyle.NullValue = 0
        Grid.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Grid.Columns(5).DefaultCellStyle.Format = "C2"
        Grid.Columns(5).DefaultCellStyle.NullValue = 0
        Grid.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Grid.Columns(6).DefaultCellStyle.Format = "C2"
        Grid.Columns(6).DefaultCellStyle.NullValue = 0
        Grid.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Grid.Columns(9).DefaultCellStyle.Format = "C2"
        Grid.Columns(9).DefaultCellStyle.NullValue = 0
        Grid.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Grid.Columns(10).DefaultCellStyle.Format = "C2"
        Grid.Columns(10).DefaultCellStyle.NullValue = 0
        Grid.Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' Columns 11 to 13 hold counts and the multiple, so they use whole-number format.
        Grid.Columns(11).DefaultCellStyle.Format = "N0"
        Grid.Columns(11).DefaultCellStyle.NullValue = 0
        Grid.Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Grid.Columns(12).DefaultCellStyle.Format = "N0"
        Grid.Columns(12).DefaultCellStyle.NullValue = 0
        Grid.Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Grid.Columns(13).DefaultCellStyle.Format = "N0"
        Grid.Columns(13).DefaultCellStyle.NullValue = 0
        Grid.Columns(13).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight


        ' Sorting by a checkbox column drops the row colours, which is why
        ' Grid_ColumnHeaderMouseClick repaints the green rows.
        Grid.Columns(7).SortMode = DataGridViewColumnSortMode.Automatic
        Grid.Columns(8).SortMode = DataGridViewColumnSortMode.Automatic

        Dim I As Integer
        ' Everything is locked first, then only the No Special and No Price Decrease checkboxes
        ' are reopened. Their changes are saved by Grid_CellContentClick.
        For I = 0 To LastColm
            Grid.Columns(I).ReadOnly = True
        Next I

        'USER CAN CHECK / UNCHECK
        Grid.Columns(7).ReadOnly = False
        Grid.Columns(8).ReadOnly = False

        ' Colouring has to come after the data source is set, because it writes row and cell
        ' styles on the new rows.
        ObnevelCrossCheck()

        lblwait.Visible = False
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Each call builds its own JetDbExt against DATABASE in shared mode and returns the whole
    ''' result as a DataTable.
    ''' </summary>
    Private Shared Function GetData(ByVal selectCommand As String) As DataTable
        Dim JetCon As New JetDbExt(DATABASE, "Admin", "", "Mode=Share Deny None", True, True)
        Return JetCon.GetDataTable(selectCommand)
    End Function


    Private Sub ObnevelCrossCheck()
        '===================================================================================
        'CROSS CHECK OBNEVEL (ARE ITEMS PRICES FROM ORDER FILE ALREADY IN OBNEVEL W/ SAME PRICE)
        '===================================================================================
        Dim XpsConnOk As Boolean
        ' Opens the ObneVel database read-only. If it cannot connect, the method returns at once
        ' and the grid stays uncoloured.
        Dim XpsCon As New JetDbExt(SAMPOSDATALOCATION, "Admin", "OBNEVEL_DB_PASSWORD", "Mode=Read", XpsConnOk, True)
        If XpsConnOk = False Then Exit Sub

        Dim GridRows As Long
        Dim GridRow As Long
        Dim OrderCode As String
        Dim BarCodeToFind As Double
        Dim ObneVelCost As Double
        Dim OrderFileCost As Double
        Dim InObnevel As Boolean
        Dim Barcode As Double
        Dim ObneVelPrice As Double
        ' A second connection to the local database, where the samposplu table supplies the
        ' ObneVel cost and price used for comparison.
        Dim USXpsCon As New JetDbExt(DATABASE, "Admin", "", "Mode=Read", True, True)


        GridRows = 0
        GridRow = 0
        OrderCode = ""
        BarCodeToFind = 0
        ObneVelCost = 0
        ObneVelPrice = 0
        InObnevel = False
        Barcode = 0
        OrderFileCost = 0

        Pbar.Value = 0
        Pbar.Visible = True
        ' The progress bar rises 10 each time the counter passes a tenth of the rows. With 50
        ' rows, GridRows is 49 and EveryTenth rounds 4.9 to 5, so the bar steps every 6 rows and
        ' ends at 80. With no rows, GridRows is -1 and the loop is skipped.
        GridRows = Grid.RowCount - 1
        Dim EveryTenth As Long = GridRows / 10
        Dim EveryTenthCount As Long = 0
        Application.DoEvents()
        '============================================================================================
        For GridRow = 0 To GridRows
            'cross-check Number Rule ( Is an item that is in order file already in obnevel w/ same price?)
            EveryTenthCount += 1
            If EveryTenthCount > EveryTenth Then
                Pbar.Value += 10
                EveryTenthCount = 0
            End If
            InObnevel = False
            ' Nz and Numberate turn an empty barcode cell into 0. The comparison further down
            ' depends on that 0.
            Barcode = Numberate(Nz(Grid.Rows(GridRow).Cells(15).Value))

            ' Rows that the stock table already flags as in ObneVel are painted green straight
            ' away.
            If Numberate(Nz(Grid.Rows(GridRow).Cells(14).Value)) = 1 Then
                Grid.Rows(GridRow).DefaultCellStyle.BackColor = Color.SpringGreen
                InObnevel = True
            Else
                'FIND OBNEVEL PLU VIA A BARCODE FROM ITEM
                BarCodeToFind = Numberate(Grid.Rows(GridRow).Cells(15).Value)
                ' Only rows with no usable barcode fall back to matching the order code against
                ' ObneVel supplier codes. A match sets the grid cell to 1 but does not write it to
                ' the database. Rows that have a barcode but no flag stay unmarked.
                If BarCodeToFind = 0 Then
                    OrderCode = Grid.Rows(GridRow).Cells(2).Value
                    If XpsCon.Dlookup("SupplierCode", "Plu", True, False, "SupplierCode = '" & Replace(OrderCode, "'", "''") & "'") <> "" Then
                        Grid.Rows(GridRow).DefaultCellStyle.BackColor = Color.SpringGreen
                        Grid.Rows(GridRow).Cells(14).Value = 1
                        InObnevel = True
                    End If

                End If
            End If

            If InObnevel = True Then

                ' Cost and price are looked up only for rows that have a barcode, because
                ' samposplu is searched by barcode.
                If Barcode <> "0" Then
                    'FIND THE OBNEVEL VALUES
                    ObneVelCost = USXpsCon.Dlookup("Cost", "samposplu", False, False, "Barcode =  " & Barcode)
                    ObneVelPrice = USXpsCon.Dlookup("Price", "samposplu", False, False, "Barcode = " & Barcode)

                    '===================================================================================================================================
                    'THESE ARE CROSS CHECKS NOT CHANGES!! DON'T UPDATE OBNEVEL!!
                    '===================================================================================================================================
                    OrderFileCost = Int(((Grid.Rows(GridRow).Cells(3).Value / Grid.Rows(GridRow).Cells(11).Value) * 100)) / 100
                    ' Gold means the costs lie strictly within two cents of each other. Against
                    ' 2.08, an ObneVel cost of 2.09 differs by -0.01 and turns gold, but 2.10
                    ' differs by -0.02 and does not.
                    If OrderFileCost - ObneVelCost > -0.02 And OrderFileCost - ObneVelCost < 0.02 Then Grid.Rows(GridRow).Cells(3).Style.BackColor = Color.Gold
                    ' The retail price must match exactly to get the gold mark.
                    If ObneVelPrice = Grid.Rows(GridRow).Cells(4).Value Then Grid.Rows(GridRow).Cells(4).Style.BackColor = Color.Gold

                End If
            End If
        Next GridRow
        Pbar.Visible = False
        USXpsCon = Nothing
        XpsCon = Nothing
    End Sub

    Private Sub BtnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnView.Click
        ' The button text always names the view that the next click will show.
        ToggleShowObnevelOnly()
    End Sub

    Private Sub ToggleShowObnevelOnly()
        ' FlatStyle is the only record of the view state. Flat means point-of-sale items only, and
        ' ObnevelState reads the same flag.
        If BtnView.FlatStyle = FlatStyle.Standard Then
            ' The grid is rebuilt before the button style changes. PopulateGrid takes the mode as
            ' an argument, so ObnevelState is not read during the reload.
            PopulateGrid(True)
            BtnView.Text = "Show ALL items"
            BtnView.FlatStyle = FlatStyle.Flat
        Else
            PopulateGrid(False)
            BtnView.Text = "Show ObneVel items only"
            BtnView.FlatStyle = FlatStyle.Standard
        End If
    End Sub

    Private Sub Grid_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellContentDoubleClick
        ' Requires a selected row, then records the row's order code in LastOrderCode. FrmPlu is
        ' closed before Show so that it opens afresh for that code.
        If Grid.SelectedRows.Count = 0 Then Exit Sub

        LastOrderCode = Grid.CurrentRow.Cells(2).Value
        My.Forms.FrmPlu.Close()
        My.Forms.FrmPlu.Show()
    End Sub

    Private Sub Grid_CellContextMenuStripNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellContextMenuStripNeededEventArgs) Handles Grid.CellContextMenuStripNeeded
    End Sub

    Private Sub Grid_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Grid.ColumnHeaderMouseClick
        '====================================================
        'AFTER CLICK COLUMN HEADER FOR SORT THEN COLOR CHECKED BOXES GREEN
        '====================================================
        Dim RowCount As Long = Grid.Rows.Count
        Dim Rownum As Long = 0
        ' An empty grid leaves nothing to repaint.
        If RowCount = 0 Then Exit Sub
        For Rownum = 0 To RowCount - 1
            ' Nz and Numberate make an empty In obneVel cell count as not in the point-of-sale
            ' system. Gold cell marks are not repainted here.
            If Numberate(Nz(Grid.Rows(Rownum).Cells(14).Value)) = 1 Then Grid.Rows(Rownum).DefaultCellStyle.BackColor = Color.SpringGreen
        Next Rownum
    End Sub

    ''' <summary>
    ''' Runs once, because it disables its own timer first. It fills the dates newest first and then
    ''' loads the ObneVel departments. It also restores the wait cursor that FrmPriceChange_Load
    ''' set.
    ''' </summary>
    Private Sub TimerLoad_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerLoad.Tick
        Dim DsDates As DataSet
        Dim Dates As DataRow
        Dim GroupDS As DataSet
        Dim GroupRow As DataRow
        Dim DateCount As Long
        Dim JetCon As JetDbExt
        Dim SpCon As JetDbExt
        Dim GroupIndex As Integer

        TimerLoad.Enabled = False

        JetCon = New JetDbExt(DATABASE, "Admin", "", "Mode=read", True, True)
        DsDates = JetCon.GetDataset("SELECT PriceChange.DateEdited FROM(PriceChange) GROUP BY PriceChange.DateEdited ORDER BY PriceChange.DateEdited DESC;")

        DateCount = DsDates.Tables(0).Rows.Count
        If DateCount > 0 Then
            For Each Dates In DsDates.Tables(0).Rows
                DateSelected.Items.Add(Dates.Item(0))
            Next
        End If

        '===================================================
        'GRAB THE OBNEVEL GROUPS
        '===================================================
        SpCon = New JetDbExt(SAMPOSDATALOCATION, "Admin", "OBNEVEL_DB_PASSWORD", "Mode=Share Deny None", ObneVelConnOK, True)
        ' Without an ObneVel connection the group combo stays empty, and AddItem will then ask the
        ' user to choose a target group.
        If ObneVelConnOK = False Then
            Me.Cursor = Cursors.Default
            lblwait.Visible = False


            Exit Sub
        End If

        GroupDS = SpCon.GetDataset("Select DeptId,Dept from [Dept] Order By Dept")

        GroupCount = GroupDS.Tables(0).Rows.Count
        GroupIndex = 0
        ' With no departments there is nothing to list, so only the cursor is restored.
        If GroupCount = 0 Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Family = SpCon.Dlookup("FamilyID", "Family", False, False, "")
        ' Each department is stored in GroupList from index 1 up, and its name is added to the
        ' combo in the same order.
        For Each GroupRow In GroupDS.Tables(0).Rows
            GroupIndex += 1
            GroupList(0, GroupIndex) = GroupRow.Item(0).ToString
            GroupList(1, GroupIndex) = GroupRow.Item(1).ToString
            ComboBox.Items.Add(GroupRow.Item(1).ToString)
        Next
        JetCon = Nothing
        DsDates = Nothing
        Dates = Nothing
        Me.Cursor = Cursors.Default
    End Sub

    Private Function ObnevelState() As Boolean
        ' A Flat button means the grid shows only ObneVel items.
        If BtnView.FlatStyle = FlatStyle.Standard Then Return False
        Return True
    End Function


    Private Sub MnFileExport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnFileExport.Click
        '=========================================================
        'EXPORT THE FILES TO Csv FILE
        '=========================================================

        'Export only if grid has rows
        If Grid.Rows.Count = 0 Then Exit Sub
        Dim FileName As String = ""

        SaveFileDialog1.Filter = "Csv files (*.CSV)|*.csv|All files (*.*)|*.*"
        SaveFileDialog1.FileName = MYDOCS & "\PriceChange.Csv"
        ' If the dialog is cancelled, nothing is written.
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

        FileName = SaveFileDialog1.FileName
        Dim DefaultSaveFolder As String = SaveFileDialog1.InitialDirectory

        ' The path handed to GridExport is the dialog's InitialDirectory joined directly to the
        ' FileName it returned.
        GridExport(Grid, DefaultSaveFolder & FileName)


    End Sub

    Private Sub Grid_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellDoubleClick
        ' Opens the same FrmPlu view as Grid_CellContentDoubleClick, but requires only a selected
        ' cell rather than a whole selected row.
        If Grid.SelectedCells.Count = 0 Then Exit Sub


        LastOrderCode = Grid.CurrentRow.Cells(2).Value
        My.Forms.FrmPlu.Close()
        My.Forms.FrmPlu.Show()

    End Sub

    Private Sub FrmPriceChange_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The wait cursor stays on until TimerLoad_Tick finishes its first load.
        Me.Cursor = Cursors.WaitCursor
    End Sub

    Private Sub MnSpecials_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnSpecials.Click
        ' Writes the order-file unit cost into ObneVel and the local samposplu table for every row
        ' flagged In obneVel, and sets Costmatch on the stock item. Retail prices are not changed
        ' here.
        If Grid.Rows.Count = 0 Then Exit Sub
        Dim OrderCode As String
        Dim Barcode As String
        Dim Cost As Double
        Dim RRP As Double
        Dim CtnQty As Long
        Dim CtnCost As Double
        Dim SpCon As JetDbExt
        Dim UsCon As JetDbExt
        Dim GridRows As Long
        Dim SpPluId As Long
        Dim GridRow As Long
        Dim SpItems As Long
        Dim Rowdex As Long
        Dim SpConnOk As Boolean

        SpCon = New JetDbExt(SAMPOSDATALOCATION, "Admin", "OBNEVEL_DB_PASSWORD", "Mode=Share Deny None", SpConnOk, True)
        UsCon = New JetDbExt(DATABASE, "Admin", "", "Mode=Share Deny None", True, True)

        ' Both connections are opened before the check, but the method stops before any update if
        ' ObneVel is unreachable.
        If SpConnOk = False Then Exit Sub

        SpItems = 0
        SpPluId = 0
        GridRows = Grid.Rows.Count - 1

        ' A first pass counts the flagged rows, so an action with nothing to do opens no update
        ' loop.
        For Rowdex = 0 To GridRows
            If Numberate(Nz(Grid.Rows(Rowdex).Cells(14).Value)) = 1 Then SpItems += 1
        Next Rowdex
        If SpItems = 0 Then
            Exit Sub
        End If

        For GridRow = 0 To GridRows
            If Numberate(Nz(Grid.Rows(GridRow).Cells(14).Value)) = 1 Then
                OrderCode = Grid.Rows(GridRow).Cells(2).Value
                Barcode = Grid.Rows(GridRow).Cells(15).Value
                RRP = Grid.Rows(GridRow).Cells(4).Value
                CtnCost = Grid.Rows(GridRow).Cells(3).Value
                CtnQty = Grid.Rows(GridRow).Cells(11).Value

                ' Cost is truncated to whole cents the same way the cross-check does it, so a row
                ' updated here is the one that cross-check turns gold.
                Cost = CtnCost / CtnQty
                Cost = Int(Cost * 100)
                Cost = Cost / 100

                ' The PLU is found by barcode first, and by supplier code only when that lookup
                ' gives 0.
                SpPluId = SpCon.Dlookup("Pluid", "Plu Barcode", False, False, "Barcode = '" & Replace(Barcode, "'", "''") & "'")
                If SpPluId = 0 Then SpPluId = SpCon.Dlookup("PluID", "Plu", False, False, "SupplierCode = '" & Replace(OrderCode, "'", "''") & "'")
                ' The cost goes into the price list row for that PLU, and WhenModified is stamped
                ' so the change is recorded on the PLU as well.
                SpCon.RunSql("Update [Price List Areas] set Cost = " & Cost & " Where PLUID = " & SpPluId)
                Grid.Rows(GridRow).Cells(3).Style.BackColor = Color.Gold
                SpCon.RunSql("update [PLU] set WhenModified = now() where PLUID = " & SpPluId)
                ' The local samposplu barcode is compared as a number, while the ObneVel Plu
                ' Barcode lookup above quotes it as text.
                UsCon.RunSql("Update samposplu set cost = " & Cost & " WHERE barcode = " & Barcode)
                UsCon.RunSql("Update Stock set Costmatch = 1 Where OrderCode = '" & Replace(OrderCode, "'", "''") & "'")
            End If
        Next GridRow
        SpCon = Nothing
        UsCon = Nothing
    End Sub

    Private Sub AlignAllPricesInObneVelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlignAllPricesInObneVelToolStripMenuItem.Click
        ' Copies the order-file RRP into ObneVel Price1 and local samposplu Price for each flagged
        ' row, and sets Pricematch on the stock item.
        If Grid.Rows.Count = 0 Then Exit Sub
        Dim OrderCode As String
        Dim Barcode As String
        Dim Cost As Double
        Dim RRP As Double
        Dim CtnQty As Long
        Dim CtnCost As Double
        Dim SpCon As JetDbExt
        Dim UsCon As JetDbExt
        Dim GridRows As Long
        Dim SpPluId As Long
        Dim GridRow As Long
        Dim SpItems As Long
        Dim Rowdex As Long
        Dim SpConnOk As Boolean

        SpCon = New JetDbExt(SAMPOSDATALOCATION, "Admin", "OBNEVEL_DB_PASSWORD", "Mode=Share Deny None", SpConnOk, True)
        UsCon = New JetDbExt(DATABASE, "Admin", "", "Mode=Share Deny None", True, True)

        If SpConnOk = False Then Exit Sub
        SpItems = 0
        SpPluId = 0
        GridRows = Grid.Rows.Count - 1
        For Rowdex = 0 To GridRows
            If Numberate(Nz(Grid.Rows(Rowdex).Cells(14).Value)) = 1 Then SpItems += 1
        Next Rowdex
        If SpItems = 0 Then Exit Sub
        For GridRow = 0 To GridRows
            If Numberate(Nz(Grid.Rows(GridRow).Cells(14).Value)) = 1 Then

                OrderCode = Grid.Rows(GridRow).Cells(2).Value
                Barcode = Grid.Rows(GridRow).Cells(15).Value
                RRP = Grid.Rows(GridRow).Cells(4).Value
                CtnCost = Grid.Rows(GridRow).Cells(3).Value
                CtnQty = Grid.Rows(GridRow).Cells(11).Value

                Cost = CtnCost / CtnQty
                Cost = Int(Cost * 100)
                Cost = Cost / 100

                'UPDATE THE PRICE (unless it is a decrease on an item marked No Price Decrease)
                If Not (Grid.Rows(GridRow).Cells(8).Value = True And Grid.Rows(GridRow).Cells(0).Value = "DEC") Then

                    SpPluId = SpCon.Dlookup("Pluid", "Plu Barcode", False, False, "Barcode = '" & Replace(Barcode, "'", "''") & "'")
                    If SpPluId = 0 Then SpPluId = SpCon.Dlookup("PluID", "Plu", False, False, "SupplierCode = '" & Replace(OrderCode, "'", "''") & "'")

                    ' As in the cost update, the price list row changes and the PLU gets a new
                    ' WhenModified stamp.
                    SpCon.RunSql("Update [Price List Areas] set Price1 = " & RRP & " Where PLUID = " & SpPluId)
                    SpCon.RunSql("update [PLU] set WhenModified = now() where PLUID = " & SpPluId)
                    Grid.Rows(GridRow).Cells(4).Style.BackColor = Color.Gold

                    UsCon.RunSql("Update samposplu set Price = " & RRP & " WHERE barcode = " & Barcode)
                    UsCon.RunSql("Update Stock set Pricematch = 1 Where OrderCode = '" & Replace(OrderCode, "'", "''") & "'")
                End If
            End If
        Next GridRow
        SpCon = Nothing
        UsCon = Nothing
    End Sub

    Private Sub Grid_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellContentClick
        'IF WE ARE ON A CHECKBOX COLUM.. CLICKED!
        If e.RowIndex >= 0 And (e.ColumnIndex = 7 Or e.ColumnIndex = 8) Then
            Me.Cursor = Cursors.WaitCursor
            Dim USCon As New JetDbExt(DATABASE, "Admin", "", "Mode=Share Deny None", True, False)


            Dim ColumnIndex As Integer = Grid.CurrentCell.ColumnIndex
            Dim FldName As String
            Dim GridRow As Long = Grid.CurrentCell.RowIndex
            Dim FindOrderCode As String = Grid.Rows(GridRow).Cells(2).Value
            ' The new value is the inverse of the current cell value. It is written to the cell
            ' and then saved to the stock item, so the grid and the database stay in step.
            Dim Checked As Boolean = Not Grid.CurrentCell.Value
            Grid.CurrentCell.Value = Checked
            'Update the bool value
            If ColumnIndex = 7 Then
                FldName = "NoSpecial"
            Else
                FldName = "NoPricedecrease"
            End If

            ' The Boolean is joined into the SQL as True or False, which Jet accepts for a yes/no
            ' field.
            USCon.RunSql("Update Stock Set [" & FldName & "] = " & Checked & " Where [OrderCode] = '" & Replace(FindOrderCode, "'", "''") & "';")
            USCon = Nothing
            Me.Cursor = Cursors.Default
        End If

    End Sub

    Private Sub Grid_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Grid.CellMouseClick
        ' A right-click on any cell adds that row's item to ObneVel.
        If e.Button = Windows.Forms.MouseButtons.Right Then AddItem(e.RowIndex)
    End Sub

    Private Sub AddItem(ByVal Rowindex As Long)
        Dim OrderCode As String
        ' Header clicks (row -1) and rows already flagged In obneVel do nothing, so an item cannot
        ' be added twice.
        If Rowindex <> -1 Then

            'NOT ALREADY LOADED OR LOADED INTO OBNEVEL ALREADY
            If Numberate(Nz(Grid.Rows(Rowindex).Cells(14).Value)) = 1 Then Exit Sub

            Me.Cursor = Cursors.WaitCursor
            OrderCode = Grid.Rows(Rowindex).Cells(2).Value

            ' With GROUPSALIGNED, the target group comes from the item's own group. Otherwise the
            ' user's current combo choice is used.
            If GROUPSALIGNED Then ComboBox.Text = ItemGroup(OrderCode)

            ' With no group, the combo flashes red while the message box is open and then turns
            ' light green to show where to choose.
            If ComboBox.Text.Length = 0 Then
                ComboBox.BackColor = Color.Red
                Me.Cursor = Cursors.Default
                MsgBox("Please select target Group at bottom of screen")
                ComboBox.BackColor = Color.LightGreen
                Exit Sub
            End If

            'SHOW IN GREEN IF THE ITEM IS IN OBNEVEL
            Grid.Rows(Rowindex).DefaultCellStyle.BackColor = Color.SpringGreen
            'MARK THIS ROW AS ADDED AND SO NOT TO BE DONE AGAIN!!!!!!
            Grid.Rows(Rowindex).Cells(14).Value = 1

            Grid.Rows(Rowindex).Cells(3).Style.BackColor = Color.Gold
            Grid.Rows(Rowindex).Cells(4).Style.BackColor = Color.Gold


            If AddPluViaOrderCode(OrderCode, ComboBox.Text, "0") = False Then
                Grid.Rows(Rowindex).DefaultCellStyle.BackColor = Color.Empty
                Grid.Rows(Rowindex).Cells(14).Value = 0
                Grid.Rows(Rowindex).Cells(3).Style.BackColor = Color.Empty
                Grid.Rows(Rowindex).Cells(4).Style.BackColor = Color.Empty
            End If
        End If
        Me.Cursor = Cursors.Default
    End Sub

End Class
