''' <summary>
''' Lists supplier promotions from the Jet database and checks each row against the ObneVel database.
''' Green rows are items already in ObneVel, gold date cells are items queued in ObneVel Specials.
''' </summary>
Public Class FrmPromotions
    Dim GridSql As String
    Dim GroupCount As Long
    ''' <summary>
    ''' Row 0 holds DeptId and row 1 holds the Dept name. It is filled from index 1, so index 0 is
    ''' never used and at most 500 departments fit.
    ''' </summary>
    Dim GroupList(1, 500) As String
    Dim Family As Long
    Private Sub BtnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLoad.Click
        ' Reuses the current state of the view toggle, so reloading keeps whichever filter is
        ' showing.
        PopulateGrid(ObnevelState)
    End Sub
    Private Sub PopulateGrid(ByVal ObnevelOnly As Boolean)
        ' Until TimerLoad_Tick has filled the date list, the text is empty and nothing loads.
        If Not IsDate(DateSelected.Text) Then GoTo exitp
        lblwait.Visible = True
        ' Lets the wait label paint before the query blocks the UI thread.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        ' The two queries differ only in the WHERE clause. ObneVel-only matches the exact start
        ' date and InObnevel = 1, the other takes every promotion starting on or after the date.
        If ObnevelOnly Then
            GridSql = "SELECT Promotionrecord.PromotionSellstart AS [Promo Start], Promotionrecord.PromotionSellEnd AS"
            GridSql = GridSql & " [Promo End], Stock.OrderCode as [Order Code], Stock.NoSpecial as [No Special], [Stock].[Description] & ' '"
            GridSql = GridSql & " & [stock].[packsize] AS [Long Desc], Stock.CartonQty AS [Ctn Qty], Promotionrecord.PromotionCartonCost AS"
            GridSql = GridSql & " [Promo Ctn Cost], Stock.Cartoncost AS [Std Ctn Cost],"
            ' Example: standard carton 20.00 and promo carton 15.00 give (5.00*100)/20.00 = 25.
            GridSql = GridSql & " (([stock].[cartoncost]-[promotioncartoncost])*100)/[stock].[cartoncost] AS [Cost Cut %],"
            GridSql = GridSql & " Promotionrecord.PromotionSellPrice AS [Promo RRP], Stock.RRP AS [Std RRP],"
            GridSql = GridSql & " (([stock].[RRP]-[promotionsellprice])*100)/[stock].[rrp] AS [RRP Cut %],"
            ' This is markup on unit cost, not margin on sell price. Example: promo carton 24.00
            ' over 12 units is 2.00 each, and a sell price of 3.00 gives (1.00*100)/2.00 = 50.
            GridSql = GridSql & " (([Promotionsellprice]-([promotioncartoncost]/[stock].[cartonqty]))*100)/"
            GridSql = GridSql & "([promotioncartoncost]/[stock].[cartonqty]) AS [Promo Margin %], Promotionrecord.CoststartDate"
            GridSql = GridSql & " AS [Cost Start], Promotionrecord.CostEndDate AS [Cost End], Promotionrecord.PLU AS Barcode, Stock.InObnevel as [In Obnevel] FROM (Stock INNER JOIN"
            GridSql = GridSql & " Promotionrecord ON Stock.OrderCode = Promotionrecord.OrderCode) INNER JOIN SubDepartmentRecord ON Stock.[Sub-Dept] = SubDepartmentRecord.SubDepartmentcode"
            ' Jet reads dates between # signs month-first, so the selected date goes through
            ' YankFormat before being inserted.
            GridSql = GridSql & " WHERE (Promotionrecord.PromotionSellstart = #" & YankFormat(CDate(DateSelected.Text)) & "# AND stock.InObnevel = 1) ORDER BY"
            GridSql = GridSql & " Promotionrecord.PromotionSellstart, SubDepartmentRecord.SubDepartmentName, stock.Description"
        Else
            GridSql = "SELECT Promotionrecord.PromotionSellstart AS [Promo Start], Promotionrecord.PromotionSellEnd AS"
            GridSql = GridSql & " [Promo End], Stock.OrderCode as [Order Code], Stock.NoSpecial AS [No Special], [Stock].[Description] & ' '"
            GridSql = GridSql & " & [stock].[packsize] AS [Long Desc], Stock.CartonQty AS [Ctn Qty], Promotionrecord.PromotionCartonCost AS"
            GridSql = GridSql & " [Promo Ctn Cost], Stock.Cartoncost AS [Std Ctn Cost],"
            GridSql = GridSql & " (([stock].[cartoncost]-[promotioncartoncost])*100)/[stock].[cartoncost] AS [Cost Cut %],"
            GridSql = GridSql & " Promotionrecord.PromotionSellPrice AS [Promo RRP], Stock.RRP AS [Std RRP],"
            GridSql = GridSql & " (([stock].[RRP]-[promotionsellprice])*100)/[stock].[rrp] AS [RRP Cut %],"
            GridSql = GridSql & " (([Promotionsellprice]-([promotioncartoncost]/[stock].[cartonqty]))*100)/"
            GridSql = GridSql & "([promotioncartoncost]/[stock].[cartonqty]) AS [Promo Margin %], Promotionrecord.CoststartDate"
            GridSql = GridSql & " AS [Cost Start], Promotionrecord.CostEndDate AS [Cost End], Promotionrecord.PLU AS Barcode, Stock.InObnevel as [In Obnevel] FROM (Stock INNER JOIN"
            GridSql = GridSql & " Promotionrecord ON Stock.OrderCode = Promotionrecord.OrderCode) INNER JOIN SubDepartmentRecord ON Stock.[Sub-Dept] = SubDepartmentRecord.SubDepartmentcode"
            GridSql = GridSql & " WHERE Promotionrecord.PromotionSellstart >= #" & YankFormat(CDate(DateSelected.Text)) & "# ORDER BY"
            GridSql = GridSql & " Promotionrecord.PromotionSellstart, SubDepartmentRecord.SubDepartmentName, stock.Description"
        End If
        ' All column indexes below and elsewhere in this form follow the SELECT order. 0 Promo
        ' Start, 1 Promo End, 2 Order Code, 3 No Special, 6/7 carton costs, 9 Promo RRP, 15
        ' Barcode, 16 In Obnevel. Reordering the query shifts every one of them.
        Grid.DataSource = GetData(GridSql)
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

        Grid.Columns(0).DefaultCellStyle.Format = "d"
        Grid.Columns(1).DefaultCellStyle.Format = "d"
        Grid.Columns(13).DefaultCellStyle.Format = "d"
        Grid.Columns(14).DefaultCellStyle.Format = "d"


        Grid.Columns(6).DefaultCellStyle.Format = "C2"
        ' Null costs and percentages display as 0 instead of blank.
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
        Grid.Columns(8).DefaultCellStyle.Format = "N1"
        Grid.Columns(8).DefaultCellStyle.NullValue = 0
        Grid.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.Columns(11).DefaultCellStyle.Format = "N1"
        Grid.Columns(11).DefaultCellStyle.NullValue = 0
        Grid.Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.Columns(12).DefaultCellStyle.Format = "N1"
        Grid.Columns(12).DefaultCellStyle.NullValue = 0
        Grid.Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Dim i As Integer
        ' Every column is locked except No Special, which Grid_CellContentClick toggles and saves.
        For i = 0 To Grid.Columns.Count - 1
            Grid.Columns(i).ReadOnly = True
        Next
        Grid.Columns(3).ReadOnly = False
        Grid.Columns(3).SortMode = DataGridViewColumnSortMode.Automatic
        ' Colouring must follow the bind, because setting DataSource rebuilds the rows and drops
        ' earlier colours.
        ObnevelCrossCheck()
        lblwait.Visible = False
        Me.Cursor = Cursors.Default
exitp:
    End Sub
    Private Shared Function GetData(ByVal selectCommand As String) As DataTable
        Dim da As JetDbExt
        da = New JetDbExt(DATABASE, "Admin", "", "Mode=Share Deny None", True, True)
        Return da.GetDataTable(selectCommand)
    End Function
    Private Sub ObnevelCrossCheck()
        'If row in Obnevel colour row
        'Check for special in obnevel and colour the date cells
        Dim ConnOk As Boolean
        ' If ObneVel cannot be opened, the grid stays uncoloured and In Obnevel keeps its Stock
        ' value.
        With New JetDbExt(SAMPOSDATALOCATION, "Admin", "YOUR_OBNEVEL_PASSWORD", "Mode=Read", ConnOk, True)
            If Not ConnOk Then Exit Sub
            Dim lastrow As Long = 0
            Dim xcode As String
            Dim xbarcode As Double
            Dim pluid As Long
            Dim i As Long
            xcode = ""
            xbarcode = 0
            lastrow = Grid.RowCount - 1
            Application.DoEvents()
            For i = 0 To lastrow
                ' Rows without a barcode are matched on order code against Plu.SupplierCode, and a
                ' match also sets In Obnevel to 1. Rows with a barcode rely on the Stock.InObnevel
                ' flag from the query.
                xbarcode = Numberate(CStr(Grid.Rows(i).Cells(15).Value))
                If xbarcode = 0 Then
                    xcode = CStr(Grid.Rows(i).Cells(2).Value)
                    ' Quotes are doubled so an order code containing ' stays inside the SQL
                    ' literal.
                    If .Dlookup("SupplierCode", "Plu", True, False, "SupplierCode = '" & Replace(xcode, "'", "''") & "'") <> "" Then
                        Grid.Rows(i).DefaultCellStyle.BackColor = Color.SpringGreen
                        Grid.Rows(i).Cells(16).Value = 1
                    End If
                Else
                    If Numberate(Nz(Grid.Rows(i).Cells(16).Value)) = 1 Then
                        Grid.Rows(i).DefaultCellStyle.BackColor = Color.SpringGreen
                    End If
                End If
                If Numberate(Nz(Grid.Rows(i).Cells(16).Value)) = 1 Then
                    ' Finds the PLU as AddToSpecials does, by barcode or else by order code, then
                    ' marks the row queued when a Specials entry exists for that PLU.
                    If xbarcode.ToString.Length > 6 Then
                        pluid = .Dlookup("pluid", "PLU barcode", False, False, "Barcode = '" & xbarcode & "'")
                    Else
                        pluid = .Dlookup("PluID", "PLU", False, False, "SupplierCode = '" & Replace(CStr(Grid.Rows(i).Cells(2).Value), "'", "''") & "'")
                    End If
                    If .Dlookup("PLUid", "Specials", False, False, "PLUID = " & pluid) <> 0 Then
                        Grid.Rows(i).Cells(0).Style.BackColor = Color.Gold
                        Grid.Rows(i).Cells(1).Style.BackColor = Color.Gold
                    End If
                End If
            Next
        End With
    End Sub

    Private Sub BtnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnView.Click
        ToggleShowObnevelOnly()
    End Sub

    Private Sub ToggleShowObnevelOnly()
        Me.Cursor = Cursors.WaitCursor
        ' The button's FlatStyle doubles as the filter state. Standard means all items, Flat means
        ' ObneVel items only, and ObnevelState reads the same flag.
        If BtnView.FlatStyle = Windows.Forms.FlatStyle.Standard Then
            PopulateGrid(True)
            BtnView.Text = "Show ALL items"
            BtnView.FlatStyle = Windows.Forms.FlatStyle.Flat
        Else
            PopulateGrid(False)
            BtnView.Text = "Show ObneVel items only"
            BtnView.FlatStyle = Windows.Forms.FlatStyle.Standard
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Grid_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellClick

    End Sub

    Private Sub Grid_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellDoubleClick
        If Me.Grid.SelectedCells.Count = 0 Then Exit Sub
        ' LastOrderCode is set before FrmPlu is shown so it is available when that form opens.
        LastOrderCode = CStr(Grid.CurrentRow.Cells(2).Value)
        My.Forms.FrmPlu.Close()
        My.Forms.FrmPlu.Show()
    End Sub

    Private Sub Grid_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Grid.ColumnHeaderMouseClick
        Dim i As Long
        Dim RowCount As Long
        RowCount = Grid.Rows.Count
        If RowCount = 0 Then Exit Sub
        For i = 0 To RowCount - 1
            ' Sorting reorders the rows, so green is re-applied from In Obnevel. Gold date cells
            ' are not re-applied here.
            If Numberate(Nz(Grid.Rows(i).Cells(16).Value)) = 1 Then
                Grid.Rows(i).DefaultCellStyle.BackColor = Color.SpringGreen
            End If
        Next

    End Sub

    Private Sub TimerLoad_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerLoad.Tick
        ' The timer is enabled at design time and runs only once, after the form is up. It is
        ' disabled first so a slow load cannot re-enter.
        TimerLoad.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        Dim dbc As New JetDbExt(DATABASE, "Admin", "", "Mode=read", True, True)
        Dim ds As DataSet
        Dim dr As DataRow
        Dim cds As DataSet
        Dim cdr As DataRow
        Dim db As JetDbExt
        Dim i As Integer
        Dim n As Long
        Dim Ok As Boolean
        db = New JetDbExt(SAMPOSDATALOCATION, "Admin", "YOUR_OBNEVEL_PASSWORD", "Mode=Share Deny None", Ok, True)
        ' With no ObneVel connection or no departments, the date list is never filled, so LOAD does
        ' nothing.
        If Not Ok Then
            Me.Cursor = Cursors.Default
            lblwait.Visible = False
            Exit Sub
        End If
        cds = db.GetDataset("Select DeptId,Dept from [Dept] Order By Dept")
        GroupCount = cds.Tables(0).Rows.Count
        i = 0
        If GroupCount = 0 Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Family = db.Dlookup("FamilyID", "Family", False, False, "")
        For Each cdr In cds.Tables(0).Rows
            i = i + 1
            GroupList(0, i) = cdr(0).ToString()
            GroupList(1, i) = cdr(1).ToString()
            ' The group ComboBox lists names in the same order as GroupList.
            ComboBox.Items.Add(cdr(1).ToString())
        Next
        ds = dbc.GetDataset("Select * from PromotionDates")
        n = dbc.Dcount("PromotionDates", "")
        If n > 0 Then
            For Each dr In ds.Tables(0).Rows
                ' Uses the first column of PromotionDates as the date shown in the list.
                DateSelected.Items.Add(dr(0))
            Next
        End If
        dbc = Nothing
        ds = Nothing
        dr = Nothing
        Me.Cursor = Cursors.Default

    End Sub
    Private Function ObnevelState() As Boolean
        If BtnView.FlatStyle = Windows.Forms.FlatStyle.Standard Then
            ObnevelState = False
        Else
            ObnevelState = True
        End If
    End Function

    Private Sub MnFileExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnFileExport.Click
        ' An empty grid or a cancelled dialog writes no file.
        If Grid.Rows.Count = 0 Then Exit Sub
        Dim path As String
        Dim dir As String
        SaveFileDialog1.Filter = "Csv files (*.CSV)|*.csv|All files (*.*)|*.*"
        SaveFileDialog1.FileName = MYDOCS & "\Promotions.Csv"
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        path = SaveFileDialog1.FileName
        dir = SaveFileDialog1.InitialDirectory
        GridExport(Grid, dir & path)

    End Sub

    ''' <summary>
    ''' Queues a special only for items already in ObneVel (In Obnevel = 1) and not already gold. The
    ''' price used is Promo RRP (column 9).
    ''' </summary>
    Private Sub AddSpecial(ByVal RowIndex As Long)
        If Numberate(Nz(Grid.Rows(RowIndex).Cells(16).Value)) <> 1 Then Exit Sub
        If Grid.Rows(RowIndex).Cells(0).Style.BackColor = Color.Gold Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Dim xcode As String
        Dim xbarcode As String
        Dim xstartdate As Date
        Dim xenddate As Date
        Dim xprice As Double
        xcode = CStr(Grid.Rows(RowIndex).Cells(2).Value)
        xbarcode = CStr(Grid.Rows(RowIndex).Cells(15).Value)
        xstartdate = CDate(Grid.Rows(RowIndex).Cells(0).Value)
        xenddate = CDate(Grid.Rows(RowIndex).Cells(1).Value)
        xprice = CDbl(Grid.Rows(RowIndex).Cells(9).Value)
        ' An end date is stored without a time, so a special that ends today is still added.
        If xenddate < Today Then
            Me.Cursor = Cursors.Default
            MsgBox("The End Date for this special has already passed. Record will not be added", MsgBoxStyle.Information)
            Exit Sub
        End If
        AddToSpecials(xcode, xbarcode, xstartdate, xenddate, xprice, True)
        ' Gold marks the row so a second right-click does not queue it again.
        Grid.Rows(RowIndex).Cells(0).Style.BackColor = Color.Gold
        Grid.Rows(RowIndex).Cells(1).Style.BackColor = Color.Gold
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Queues every row the way a right-click queues one: AddSpecial skips rows not in ObneVel or
    ''' already gold.
    ''' </summary>
    Private Sub MnSpecials_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnSpecials.Click
        For i As Long = 0 To Grid.Rows.Count - 1
            If Not Grid.Rows(i).Cells(3).Value Then AddSpecial(i)
        Next
    End Sub
    ''' <summary>
    ''' Right-click entry point. Items already in ObneVel are passed to AddSpecial, and other items
    ''' are added to ObneVel under the target group.
    ''' </summary>
    Private Sub AddItem(ByVal rowindex As Long)
        ' -1 is the column header row.
        If rowindex = -1 Then
            Me.Cursor = Cursors.Default
            GoTo exitp
        End If
        If Numberate(Nz(Grid.Rows(rowindex).Cells(16).Value)) = 1 Then
            AddSpecial(rowindex)
            GoTo exitp
        End If
        Me.Cursor = Cursors.WaitCursor
        Dim xcode As String
        Dim xbarcode As String
        xcode = CStr(Grid.Rows(rowindex).Cells(2).Value)
        xbarcode = CStr(Grid.Rows(rowindex).Cells("Barcode").Value)
        ' With GROUPSALIGNED set, the group is taken from the item and overrides the user's
        ' choice.
        If GROUPSALIGNED Then ComboBox.Text = ItemGroup(xcode)
        If ComboBox.Text.Length = 0 Then
            ' Red shows only while the message box is open; LightGreen is restored afterwards.
            ComboBox.BackColor = Color.Red
            Me.Cursor = Cursors.Default
            MsgBox("Please select target Group at bottom of screen")
            ComboBox.BackColor = Color.LightGreen
            GoTo exitp
        End If
        If AddPluViaOrderCode(xcode, ComboBox.Text, xbarcode) Then
            Grid.Rows(rowindex).DefaultCellStyle.BackColor = Color.SpringGreen
            ' Marks the row as in ObneVel so a later right-click queues a special instead of adding
            ' it again.
            Grid.Rows(rowindex).Cells(16).Value = 1
        End If
        Me.Cursor = Cursors.Default
exitp:
    End Sub

    Private Sub Grid_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellContentClick
        ' Only a row's cell in the No Special column reacts, not its header. The grid value is
        ' flipped first and then written to Stock for that order code.
        If e.RowIndex >= 0 And e.ColumnIndex = 3 Then
            Me.Cursor = Cursors.WaitCursor
            Dim dbc As New JetDbExt(DATABASE, "Admin", "", "Mode=Share Deny None", True, False)
            Dim NewValue As Boolean
            Dim FieldName As String
            Dim Row As Long
            Dim OrderCode As String
            Row = Grid.CurrentCell.RowIndex
            OrderCode = CStr(Grid.Rows(Row).Cells(2).Value)
            NewValue = Not Grid.CurrentCell.Value
            Grid.CurrentCell.Value = NewValue
            FieldName = "NoSpecial"
            ' CStr of a Boolean gives True or False, which Jet SQL accepts as literals.
            dbc.RunSql("Update Stock Set [" & FieldName & "] = " & CStr(NewValue) & " Where [OrderCode] = '" & Replace(OrderCode, "'", "''") & "';")
            dbc = Nothing
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub Grid_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Grid.CellMouseClick
        ' A header right-click arrives with RowIndex -1, which AddItem ignores.
        If e.Button = Windows.Forms.MouseButtons.Right Then AddItem(e.RowIndex)
    End Sub

    Private Sub FrmPromotions_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Grid.Left = 0
        Grid.Height = Me.Height - (Grid.Top + 55)
        Grid.Width = Me.Width - (Grid.Left + 13)
        ComboBox.Top = Grid.Top + Grid.Height + 1
        ComboBox.Left = 0
        ' The minimum size is applied after the layout, so the grid is sized from the smaller size
        ' first and then resized once the minimum takes effect.
        If Me.Height < 400 Then Me.Height = 400
        If Me.Width < 650 Then Me.Width = 650
    End Sub

    Private Sub FrmPromotions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
    End Sub
End Class
