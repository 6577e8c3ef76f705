''' <summary>
''' Lists lower-shelf price records whose sell start is on or after a chosen date, joined to Stock
''' and SubDepartmentRecord. Load fills the date list with distinct start dates, newest first.
''' BtnLoad shows all matching items, and BtnView switches between all items and InObnevel items
''' only. After each fill, ObnevelCrossCheck colours rows green and writes 1 into column 10, and
''' header clicks repaint from that column. A double-click passes the row's order code to FrmPlu
''' through the shared LastOrderCode.
''' </summary>
Public Class FrmLowershelf
  ''' <summary>
  ''' Holds the query last built by PopulateGrid and is used only there.
  ''' </summary>
  Dim GridSql As String
 
    Private Sub FrmLowershelf_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Grid.Left = 0
        ' The grid fills the form below its top edge. The minimum size is enforced after the grid
        ' is sized, so shrinking below 650 by 400 snaps back and raises another Resize.
        Grid.Height = Me.Height - (Grid.Top + 7)
        Grid.Width = Me.Width - (Grid.Left + 5)
        If Me.Height < 400 Then Me.Height = 400
        If Me.Width < 650 Then Me.Width = 650
    End Sub

    Private Sub BtnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLoad.Click
        PopulateGrid(False)
    End Sub

    ''' <summary>
    ''' When ObnevelOnly is True, the query adds stock.InObnevel = 1 to the WHERE clause. Otherwise
    ''' the two queries are identical except for the column 3 alias, which reads [No Speccial] in
    ''' the all-items version.
    ''' </summary>
    Private Sub PopulateGrid(ByVal ObnevelOnly As Boolean)

        'Returns Lowershelves on sale as of a certain date
        If IsDate(DateSelected.Text) = False Then Exit Sub
        ' DoEvents lets the wait label paint before the query blocks the UI thread.
        lblwait.Visible = True
        Application.DoEvents()

        If ObnevelOnly = True Then

            GridSql = "SELECT LowerShelfRecord.SellstartDate AS [Start], LowerShelfRecord.SellEndDate AS"
            GridSql &= " [End], Stock.OrderCode as [Order Code], Stock.NoSpecial as [No Special], [Stock].[Description] & ' '"
            GridSql &= " & [stock].[packsize] AS [Long Desc], Stock.CartonQty AS [Ctn Qty]"
            GridSql &= " , Stock.Cartoncost AS [Std Ctn Cost],"
            GridSql &= " LowerShelfRecord.LowerShelfPriceSell AS [Price Sell], Stock.RRP AS [Std RRP],"
            GridSql &= " Stock.PLU AS Barcode, Stock.InObnevel as [In Obnevel] FROM (Stock INNER JOIN"
            GridSql &= " LowerShelfRecord ON Stock.OrderCode = LowerShelfRecord.OrderCode) INNER JOIN SubDepartmentRecord ON Stock.[Sub-Dept] = SubDepartmentRecord.SubDepartmentcode"
            GridSql &= " WHERE (LowershelfRecord.SellstartDate >= #" & YankFormat(DateSelected.Text) & "# AND stock.InObnevel = 1) ORDER BY"
            GridSql &= " LowerShelfRecord.SellstartDate, SubDepartmentRecord.SubDepartmentName, stock.Description"
        Else
            GridSql = "SELECT LowerShelfRecord.SellstartDate AS [Start], LowerShelfRecord.SellEndDate AS"
            GridSql &= " [End], Stock.OrderCode as [Order Code], Stock.NoSpecial AS [No Speccial], [Stock].[Description] & ' '"
            GridSql &= " & [stock].[packsize] AS [Long Desc], Stock.CartonQty AS [Ctn Qty]"
            GridSql &= " , Stock.Cartoncost AS [Std Ctn Cost],"
            GridSql &= " LowerShelfRecord.LowerShelfPriceSell AS [Price Sell], Stock.RRP AS [Std RRP],"
            GridSql &= " Stock.PLU AS Barcode, Stock.InObnevel as [In Obnevel] FROM (Stock INNER JOIN"
            GridSql &= " LowerShelfRecord ON Stock.OrderCode = LowerShelfRecord.OrderCode) INNER JOIN SubDepartmentRecord ON Stock.[Sub-Dept] = SubDepartmentRecord.SubDepartmentcode"
            GridSql &= " WHERE (LowershelfRecord.SellstartDate >= #" & YankFormat(DateSelected.Text) & "#) ORDER BY"
            GridSql &= " LowerShelfRecord.SellstartDate, SubDepartmentRecord.SubDepartmentName, stock.Description"
        End If
        ' Column indexes: 0 Start, 1 End, 2 Order Code, 3 No Special, 4 Long Desc, 5 Ctn Qty, 6
        ' Std Ctn Cost, 7 Price Sell, 8 Std RRP, 9 Barcode, 10 In Obnevel.
        Grid.DataSource = GetData(GridSql)
        ' Widths and formats are set by index, so they depend on the SELECT column order above.
        ' Reordering the query shifts every one of them.
        Grid.Columns(0).Width = 75
        Grid.Columns(1).Width = 75
        Grid.Columns(2).Width = 45
        Grid.Columns(3).Width = 120
        Grid.Columns(4).Width = 160
        Grid.Columns(5).Width = 30
        Grid.Columns(6).Width = 50
        Grid.Columns(7).Width = 50
        Grid.Columns(8).Width = 50
        Grid.Columns(9).Width = 90
        Grid.Columns(10).Width = 50
        'do formatting
        Grid.Columns(0).DefaultCellStyle.Format = "d"
        Grid.Columns(1).DefaultCellStyle.Format = "d"
        Grid.Columns(6).DefaultCellStyle.Format = "C2"
        ' Rows with no cost show 0 instead of a blank cell.
        Grid.Columns(6).DefaultCellStyle.NullValue = 0
        Grid.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.Columns(7).DefaultCellStyle.Format = "C2"
        Grid.Columns(7).DefaultCellStyle.NullValue = 0
        Grid.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.Columns(8).DefaultCellStyle.Format = "C2"
        Grid.Columns(8).DefaultCellStyle.NullValue = 0
        Grid.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' The cross-check runs after binding because it reads and writes grid cells rather than
        ' the query.
        ObnevelCrossCheck()
        If Grid.Rows.Count > 0 Then BtnView.Visible = True Else BtnView.Visible = False
        lblwait.Visible = False
    End Sub

    ''' <summary>
    ''' Opens a fresh connection on each call and returns the table that is bound directly to the
    ''' grid.
    ''' </summary>
    Private Shared Function GetData(ByVal selectCommand As String) As DataTable
        Dim db As JetDbExt
        db = New JetDbExt(DATABASE, "Admin", "", "Mode=Share Deny None", True, True)

        Return db.GetDataTable(selectCommand)

    End Function
    ''' <summary>
    ''' Opens a second database read-only and walks every grid row. A row whose barcode comes out as
    ''' 0 is looked up by its order code in the SupplierCode field of Plu, and a non-empty result
    ''' marks the row. For example, order code 123 with no barcode becomes SupplierCode = '123'.
    ''' </summary>
    Private Sub ObnevelCrossCheck()
        Dim db As JetDbExt
        Dim ConnOk As Boolean
        ' If ConnOk is False after the constructor, the grid is left uncoloured.
        db = New JetDbExt(SAMPOSDATALOCATION, "Admin", "YOUR_DB_PASSWORD", "Mode=Read", ConnOk, True)
        If ConnOk = False Then Exit Sub
        Dim max As Long = 0
        Dim OrderCode As String
        Dim Barcode As Double
        Dim I As Long = 0
        OrderCode = ""
        Barcode = 0
        ' An empty grid gives max = -1, so the loop does not run.
        max = Grid.RowCount - 1
        Application.DoEvents()
        For I = 0 To max
            ' Column 9 is Barcode. Rows where Numberate gives 0 are looked up by order code; other
            ' rows keep whatever In Obnevel already holds.
            Barcode = Numberate(Grid.Rows(I).Cells(9).Value)
            If Barcode = 0 Then
                OrderCode = Grid.Rows(I).Cells(2).Value
                ' Single quotes are doubled so an order code containing an apostrophe stays inside
                ' the SQL string literal.
                If db.Dlookup("SupplierCode", "Plu", True, False, "SupplierCode = '" & Replace(OrderCode, "'", "''") & "'") <> "" Then
                    Grid.Rows(I).DefaultCellStyle.BackColor = Color.SpringGreen
                    ' The 1 is stored in the In Obnevel column so the colouring can be reapplied
                    ' after a header click.
                    Grid.Rows(I).Cells(10).Value = 1
                End If
            Else
                If Numberate(Nz(Grid.Rows(I).Cells(10).Value)) = 1 Then Grid.Rows(I).DefaultCellStyle.BackColor = Color.SpringGreen
            End If
        Next

    End Sub

    Private Sub BtnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnView.Click
        ToggleShowObnevelOnly()
    End Sub

    Private Sub ToggleShowObnevelOnly()
        ' FlatStyle doubles as the toggle state. Standard means all items are currently shown, so
        ' this click filters to InObnevel items and flips the style to Flat.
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
        ' Nothing happens without a selected row. The current row's order code, in column 2, is
        ' what FrmPlu receives.
        If Grid.SelectedRows.Count = 0 Then Exit Sub
        LastOrderCode = Grid.CurrentRow.Cells(2).Value
        ' Closing and then showing the default instance gives a fresh FrmPlu, so it opens anew for
        ' the new LastOrderCode.
        FrmPlu.Close()
        FrmPlu.Show()
    End Sub

    ''' <summary>
    ''' Repaints from column 10 alone, with no database lookup. Rows marked only by the barcode-zero
    ''' lookup stay green after sorting because of the 1 written into that column.
    ''' </summary>
    Private Sub Grid_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Grid.ColumnHeaderMouseClick
        Dim rowcount As Long
        Dim I As Long = 0
        rowcount = Grid.Rows.Count
        If rowcount = 0 Then Exit Sub
        For I = 0 To rowcount - 1
            If Numberate(Nz(Grid.Rows(I).Cells(10).Value)) = 1 Then Grid.Rows(I).DefaultCellStyle.BackColor = Color.SpringGreen
        Next
    End Sub

    Private Sub FrmLowershelf_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timerload.Enabled = False
        Dim db As JetDbExt
        db = New JetDbExt(DATABASE, "Admin", "", "Mode=read", True, True)
        Dim ds As DataSet
        Dim r As DataRow = Nothing
        ' GROUP BY gives each start date once, and DESC puts the latest date first in the list.
        ds = db.GetDataset("SELECT LowerShelfRecord.SellstartDate FROM(LowerShelfRecord) GROUP BY LowerShelfRecord.SellstartDate ORDER BY LowerShelfRecord.SellstartDate DESC;")
        ' The list is filled only when the count on LowershelfDates is above zero. If that count
        ' is 0, the list stays empty even when the grouped query returned rows.
        Dim DateCount As Long = db.Dcount("LowershelfDates", "")
        If DateCount > 0 Then
            For Each r In ds.Tables(0).Rows
                DateSelected.Items.Add(r(0))
            Next
        End If
        db = Nothing

        ds = Nothing
        r = Nothing
    End Sub

    Private Sub Grid_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellContentClick

    End Sub
End Class
