''' <summary>
''' The review screens, opened from the main window on an imported update, with
''' item A10001 already sold by the back office and A10002 not.
''' </summary>
Public Class ScreenTests
    ''' <summary>
    ''' Captured once per instance, so the dates written into the update file and the dates the
    ''' asserts expect come from the same day, even if a test runs past midnight.
    ''' </summary>
    Private ReadOnly Today As Date = Date.Today

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts from this same fixture: one
    ''' item already in the back office, then an imported update listing two items.
    ''' </summary>
    Public Sub New()
        ' Reset runs before any seeding, so the inserts and the import below land in whatever
        ' state it leaves.
        Harness.Reset()
        ' Only A10001 is seeded, as PLUID 1 in department 1 with price 3.5 and cost 1.0 in area 1.
        ' A10002 stays absent, and that difference is what every green/not-green and
        ' Show-ObneVel-only assert below checks.
        Harness.RunSql(EvleVia.Start.SAMPOSDATALOCATION,
            "INSERT INTO Dept (DeptID, Dept, Icon, SendToTill) VALUES (1, 'GROCERY', 'DefaultDept', 1);" &
            "INSERT INTO PLU (PLU, LongDescription, SupplierCode, DeptID, FamilyID) VALUES (10001, 'CHOC BISCUIT', 'A10001', 1, 1);" &
            "INSERT INTO [PLU Barcode] (Barcode, PLUID) VALUES ('9300000000011', 1);" &
            "INSERT INTO [Samsung PLU] (PLUID, RegisterDesc, taxablebytable1) VALUES (1, 'CHOC BISC', 1);" &
            "INSERT INTO [Price List Areas] (AreaID, PriceIndex, PluId, Active, Price1, Cost) VALUES (1, '1 1', 1, 1, 3.5, 1.0);")
        ' The "P" promotions (tomorrow to +14 days) feed the promotions screen and the "Q" ones
        ' (today to +7) feed specials, as the 1.99 and 2.19 specials rows asserted later show.
        ' Each price change gives a unit cost of carton cost over carton quantity: A10001 gives
        ' 14.4 / 12 = 1.2 and A10002 gives 9.6 / 6 = 1.6.
        Dim file As String = Gmc.Write(Gmc.Header(Today, "WEEK50"),
                                       Gmc.Department("010", "GROCERY"),
                                       Gmc.Department("020", "DAIRY"),
                                       Gmc.SubDepartment("010", "011", "BISCUITS"),
                                       Gmc.SubDepartment("010", "012", "CRACKERS"),
                                       Gmc.SubDepartment("020", "021", "MILK"),
                                       Gmc.Item("A10001", "9300000000011", "010", "011", "CHOC BISCUIT", 12, 12.0, 2.5),
                                       Gmc.Item("A10002", "9300000000028", "010", "011", "OAT BISCUIT", 6, 9.0, 3.0),
                                       Gmc.PriceChange("F", "A10001", 12, 14.4, 2.8),
                                       Gmc.PriceChange("F", "A10002", 6, 9.6, 3.2),
                                       Gmc.Promotion("P", "A10001", "9300000000011", 10.0, 1.99, Today.AddDays(1), Today.AddDays(14)),
                                       Gmc.Promotion("P", "A10002", "9300000000028", 7.0, 2.49, Today.AddDays(1), Today.AddDays(14)),
                                       Gmc.Promotion("Q", "A10001", "9300000000011", 11.0, 2.19, Today, Today.AddDays(7)),
                                       Gmc.Promotion("Q", "A10002", "9300000000028", 8.0, 2.69, Today, Today.AddDays(7)),
                                       Gmc.Deal("A10001", "9300000000011", 9.0, Today, Today.AddDays(7)),
                                       Gmc.Deal("A10002", "9300000000028", 8.0, Today, Today.AddDays(7)),
                                       Gmc.LowerShelf("A10001", "9300000000011", 2.2, Today, Today.AddDays(7)),
                                       Gmc.LowerShelf("A10002", "9300000000028", 2.5, Today, Today.AddDays(7)),
                                       Gmc.Trailer(20))
        ' FILETOPROCESS is set before ProcessFile runs, because the path reaches ProcessFile
        ' through that shared field and not through an argument. Both private methods are called
        ' by name.
        Harness.OnUi(Sub()
                         EvleVia.Start.FILETOPROCESS = file
                         Harness.CallPrivate(Harness.MainForm, "ProcessFile")
                         ' As REFRESH STATS: the back-office areas, tills and matches.
                         Harness.CallPrivate(Harness.MainForm, "TimerLoad_Tick", Nothing, EventArgs.Empty)
                     End Sub)
    End Sub

    ''' <summary>
    ''' Find with searchAllChildren True searches nested containers too, and the first match is
    ''' taken. An unknown name throws IndexOutOfRangeException, and a control of another type throws
    ''' InvalidCastException.
    ''' </summary>
    Private Shared Function Ctl(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>
    ''' Every screen tested here names its grid "Grid", so one lookup serves them all.
    ''' </summary>
    Private Shared Function Grid(ByVal f As Form) As DataGridView
        Return Ctl(Of DataGridView)(f, "Grid")
    End Function

    ''' <summary>Opens a screen from the main window, lets its timer fill the date list, picks the newest date and loads.</summary>
    Private Shared Function Open(Of T As Form)(ByVal start As Action) As T
        ' start performs the click that opens the screen. The form is then looked up by its class
        ' name, which works only if the form's Name equals that name; otherwise f is Nothing and
        ' the Ctl calls below fail.
        start()
        Dim f As T = CType(Application.OpenForms(GetType(T).Name), T)
        ' The pump must come before SelectedIndex = 0, because the date list is filled by the
        ' screen's timer and setting index 0 on an empty list throws ArgumentOutOfRangeException.
        Harness.Pump(500)
        Ctl(Of ComboBox)(f, "DateSelected").SelectedIndex = 0
        Ctl(Of Button)(f, "BtnLoad").PerformClick()
        Return f
    End Function

    ''' <summary>Both views of a screen: every row, then Show ObneVel items only.</summary>
    Private Shared Sub AssertBothViews(ByVal f As Form)
        ' Column 2 holds the order code on these screens. The first assert needs the screen still
        ' in its all-rows view. After one BtnView click only A10001, the seeded item, remains, and
        ' the screen is left in that filtered view.
        Assert.Equal("A10001;A10002", Column(f, 2))
        Ctl(Of Button)(f, "BtnView").PerformClick()
        Assert.Equal("A10001", Column(f, 2))
    End Sub

    Private Shared Function Column(ByVal f As Form, ByVal col As Integer) As String
        ' Rows are joined with ";" in grid order, and a Nothing cell becomes an empty string
        ' through CStr.
        Return String.Join(";", Grid(f).Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(col).Value)))
    End Function

    Private Shared Function Colours(ByVal f As Form) As String
        ' Each row gives "green" for a SpringGreen row or "-" otherwise, plus "+gold" when its
        ' first cell is Gold. For example, "green+gold;-" means row 0 is in the back office and
        ' has a queued special, and row 1 is neither.
        Return String.Join(";", Grid(f).Rows.Cast(Of DataGridViewRow).Select(Function(r) If(r.DefaultCellStyle.BackColor = Drawing.Color.SpringGreen, "green", "-") & If(r.Cells(0).Style.BackColor = Drawing.Color.Gold, "+gold", "")))
    End Function

    ''' <summary>Raises a grid event as the mouse on that cell does, through the grid's own On... method.</summary>
    Private Shared Sub Raise(ByVal f As Form, ByVal gridEvent As String, ByVal row As Integer, ByVal col As Integer, Optional ByVal button As MouseButtons = MouseButtons.Left)
        ' Row -1 stands for a header, which has no cell to select. For any other row the current
        ' cell is moved first, as a real click would do.
        If row >= 0 Then Grid(f).CurrentCell = Grid(f).Rows(row).Cells(col)
        ' The double-click and content-click handlers take DataGridViewCellEventArgs, while the
        ' mouse events need DataGridViewCellMouseEventArgs carrying the button; that is how
        ' right-clicks are sent.
        If gridEvent = "OnCellDoubleClick" OrElse gridEvent = "OnCellContentClick" Then
            Harness.CallPrivate(Grid(f), gridEvent, New DataGridViewCellEventArgs(col, row))
        Else
            Harness.CallPrivate(Grid(f), gridEvent, New DataGridViewCellMouseEventArgs(col, row, 1, 1, New MouseEventArgs(button, 1, 1, 1, 0)))
        End If
    End Sub

    ''' <summary>Double-clicks a row and returns the item window it opens.</summary>
    Private Shared Function OpenItem(ByVal f As Form, ByVal row As Integer) As EvleVia.FrmPlu
        ' Column 1 is used for the double-click. The pump lets the item window open, and the
        ' lookup by the name "FrmPlu" returns Nothing if none did.
        Raise(f, "OnCellDoubleClick", row, 1)
        Harness.Pump(200)
        Return CType(Application.OpenForms("FrmPlu"), EvleVia.FrmPlu)
    End Function

    ''' <summary>
    ''' Export To Text File, answering the save dialog with a file in the documents folder. Only
    ''' screens that suggest a file there are exported here: Mono's dialog hangs when the folder it
    ''' showed last (an earlier test's) has since been deleted.
    ''' </summary>
    Private Shared Function Export(ByVal menu As ToolStripMenuItem) As String()
        ' The answer is queued before the click, because the click brings up the save dialog that
        ' takes it. The file is read straight after PerformClick returns, so the export must have
        ' finished by then.
        Dim file As String = IO.Path.Combine(Harness.Folder, "docs", "export.csv")
        Harness.Answers.Enqueue(file)
        menu.PerformClick()
        Return IO.File.ReadAllLines(file)
    End Function

    Private Shared Function Rows(ByVal table As DataTable) As String
        ' Fields are joined with "|" and rows with " / ". CStr turns booleans into True/False and
        ' dates into the current culture's format, so expected dates are built with CStr(Today)
        ' too. A DBNull field would make CStr throw.
        Return String.Join(" / ", table.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray.Select(Function(x) CStr(x)))))
    End Function

    Private Sub Stock(ByVal sql As String)
        ' Writes straight into the imported stock database, letting a test change the update's
        ' data before it opens a screen.
        Harness.RunSql(IO.Path.Combine(Harness.Folder, "Stock.mde"), sql)
    End Sub

    Private Function Csv(ByVal name As String) As String()
        ' Returns the file one line per entry, so Assert.Contains must match a whole line exactly.
        Return IO.File.ReadAllLines(IO.Path.Combine(Harness.Folder, name))
    End Function

    ''' <summary>
    ''' Column 0 holds order codes here. Only A10001 is green, and row 1 opens A10002's item window.
    ''' </summary>
    <Fact>
    Public Sub BrowseStockListsEveryItemAndOpensOne()
        Harness.OnUi(Sub()
                         Harness.Click(Harness.MainForm, "Button1_Click")
                         Dim f As Form = Application.OpenForms("FrmBrowseItems")
                         Assert.Equal("A10001;A10002", Column(f, 0))
                         Assert.Equal("green;-", Colours(f))
                         Assert.Equal("A10002", OpenItem(f, 1).TlOrderCode.Text)
                     End Sub)
    End Sub

    ''' <summary>
    ''' The added deal copies its dates from an existing row and has PLU 0, so it carries no
    ''' barcode. It shows as the third row, and its green can only come from the order code.
    ''' </summary>
    <Fact>
    Public Sub DealsGreenTheItemsInObneVelByBarcodeOrOrderCode()
        ' A deal without a barcode is matched on its order code.
        Stock("INSERT INTO Deals (OrderCode, PLU, DealCartonCost, DealStartDate, DealEndDate) SELECT 'A10001', 0, 9.5, DealStartDate, DealEndDate FROM Deals LIMIT 1")
        Harness.OnUi(Sub()
                         Dim f As Form = Open(Of EvleVia.FrmDeals)(Sub() Harness.Click(Harness.MainForm, "BtnDeals_Click"))
                         Assert.Equal("A10001;A10002;A10001", Column(f, 2))
                         Assert.Equal("green;-;green", Colours(f))
                         Assert.Equal("A10002", OpenItem(f, 1).TlOrderCode.Text)
                     End Sub)
    End Sub

    <Fact>
    Public Sub PromotionsToggleTheViewWriteNoSpecialAndExport()
        Harness.OnUi(Sub()
                         ' Colours is checked before AssertBothViews, which leaves the grid
                         ' filtered. The second BtnView click restores all rows, so row 1 is
                         ' A10002 again for the content click on column 3.
                         Dim f As EvleVia.FrmPromotions = Open(Of EvleVia.FrmPromotions)(Sub() Harness.Click(Harness.MainForm, "BtnPromotions_Click"))
                         Assert.Equal("green;-", Colours(f))
                         AssertBothViews(f)
                         Assert.Equal("Show ALL items", f.BtnView.Text)
                         f.BtnView.PerformClick()
                         Raise(f, "OnCellContentClick", 1, 3)
                         ' A click on the column's header, to sort, leaves the row's flag alone. The .NET
                         ' grid raises it as content row -1 (Mono's never does), so the handler gets it here.
                         Harness.CallPrivate(f, "Grid_CellContentClick", Grid(f), New DataGridViewCellEventArgs(3, -1))
                         ' Ordered by order code: A10001 keeps both flags False, and A10002 has
                         ' only NoSpecial set, by the row click and not by the header click.
                         Assert.Equal("False|False / True|False", Rows(Harness.StockDb("SELECT NoSpecial, NoPriceDecrease FROM Stock ORDER BY OrderCode")))
                         Dim lines() As String = Export(f.MnFileExport)
                         Assert.StartsWith("Promo Start,Promo End,Order Code,No Special,", lines(0))
                         Assert.StartsWith(Today.AddDays(1).ToString("dd/MM/yyyy") & " ," & Today.AddDays(14).ToString("dd/MM/yyyy") & " ,A10002 ,True ,OAT BISCUIT 500G ,", lines(2))
                         Assert.Equal("A10001", OpenItem(f, 0).TlOrderCode.Text)
                     End Sub)
    End Sub

    ''' <summary>
    ''' The first content click ticks No Special on A10001, so queueing adds nothing and no gold
    ''' appears. The second click unticks it, and queueing then marks the row gold.
    ''' </summary>
    <Fact>
    Public Sub QueueInObnevelSpecialsQueuesEveryPromotionInObneVelNotTickedNoSpecial()
        ' The label files are comma separated; the back office's description holds a comma.
        Harness.RunSql(EvleVia.Start.SAMPOSDATALOCATION, "UPDATE PLU SET LongDescription = 'CHOC BISCUIT, MILK'")
        Harness.OnUi(Sub()
                         Dim f As EvleVia.FrmPromotions = Open(Of EvleVia.FrmPromotions)(Sub() Harness.Click(Harness.MainForm, "BtnPromotions_Click"))
                         Raise(f, "OnCellContentClick", 0, 3)
                         f.MnSpecials.PerformClick()
                         Assert.Equal("green;-", Colours(f))
                         Raise(f, "OnCellContentClick", 0, 3)
                         f.MnSpecials.PerformClick()
                         Assert.Equal("green+gold;-", Colours(f))
                     End Sub)
        ' Exactly one special is written: PLUID 1 in area 1, with the "P" promotion's dates and
        ' price 1.99, active.
        Assert.Equal("1|1|" & CStr(Today.AddDays(1)) & "|" & CStr(Today.AddDays(14)) & "|1.99|True", Rows(Harness.PosDb("SELECT PLUID, AreaID, Datestart, DateFinish, SpecialPrice, active FROM Specials")))
        ' The description's comma comes out as a space, so "CHOC BISCUIT, MILK" appears as "CHOC
        ' BISCUIT  MILK" with two spaces, keeping the comma-separated fields aligned.
        Assert.Contains("A10001,CHOC BISCUIT  MILK,9300000000011,$1.99," & Today.AddDays(1).ToString("dd/MM/yyyy") & ",User Spec", Csv("docs/PrintJob.CSV"))
        Assert.Contains("Shop,9300000000011,A10001,CHOC BISCUIT  MILK,.,GROCERY,.,10,1.99,0.00,0.00,0.00,0.00, ,A10001", Csv("labels.txt"))
    End Sub

    <Fact>
    Public Sub ASpecialQueuedForAnItemWithNoBarcodeShowsGoldOnReload()
        ' PLU 0 in both record tables leaves the promotion and special rows without a barcode, so
        ' the gold shown on reload cannot come from a barcode match.
        Stock("UPDATE PromotionRecord SET PLU = 0; UPDATE Special2Record SET PLU = 0")
        Harness.OnUi(Sub()
                         Dim f As EvleVia.FrmPromotions = Open(Of EvleVia.FrmPromotions)(Sub() Harness.Click(Harness.MainForm, "BtnPromotions_Click"))
                         ' A right-click on row 0 queues A10001's special. BtnLoad then rebuilds
                         ' the grid, and the gold must survive that rebuild and also appear on the
                         ' specials screen.
                         Raise(f, "OnCellMouseClick", 0, 2, MouseButtons.Right)
                         f.BtnLoad.PerformClick()
                         Assert.Equal("green+gold;-", Colours(f))
                         Assert.Equal("green+gold;-", Colours(Open(Of EvleVia.FrmSpecials)(Sub() Harness.Click(Harness.MainForm, "BtnSpecials_Click"))))
                     End Sub)
    End Sub

    <Fact>
    Public Sub AnItemWithNoCartonQuantityGoesToTheBackOfficeAtItsCartonCost()
        ' With carton quantity 0 the cost is not divided: the expected cost is the whole carton
        ' cost, 9.6, where a quantity of 6 gives 1.6 in the next test.
        Stock("UPDATE Stock SET CartonQty = 0 WHERE OrderCode = 'A10002'")
        Harness.OnUi(Sub()
                         Dim f As EvleVia.FrmPromotions = Open(Of EvleVia.FrmPromotions)(Sub() Harness.Click(Harness.MainForm, "BtnPromotions_Click"))
                         ' The group is set first, because without one the right-click only shows
                         ' a message, as the next test shows.
                         f.ComboBox.Text = "GROCERY"
                         Raise(f, "OnCellMouseClick", 1, 2, MouseButtons.Right)
                     End Sub)
        Assert.Equal(9.6, Harness.Scalar(Harness.PosDb("SELECT Cost FROM [Price List Areas] WHERE PluId = 2")))
    End Sub

    <Fact>
    Public Sub RightClickAddsAnItemToTheBackOfficeUnderTheGroupChosen()
        Harness.OnUi(Sub()
                         Dim f As EvleVia.FrmPromotions = Open(Of EvleVia.FrmPromotions)(Sub() Harness.Click(Harness.MainForm, "BtnPromotions_Click"))
                         ' The first right-click, made with no group chosen, adds nothing and only
                         ' shows the message. The second, made after GROCERY is chosen, turns row
                         ' 1 green.
                         Raise(f, "OnCellMouseClick", 1, 2, MouseButtons.Right)
                         Assert.Equal({"Please select target Group at bottom of screen"}, Harness.Messages)
                         f.ComboBox.Text = "GROCERY"
                         Raise(f, "OnCellMouseClick", 1, 2, MouseButtons.Right)
                         Assert.Equal("green;green", Colours(f))
                     End Sub)
        ' The new item takes PLUID 2, the next after the seeded 1, in department 1, which the seed
        ' calls GROCERY.
        Assert.Equal("2|10002|OAT BISCUIT|500G|1|A10002", Rows(Harness.PosDb("SELECT PLUID, PLU, LongDescription, Unit, DeptID, SupplierCode FROM PLU WHERE PLUID = 2")))
        Assert.Equal("9300000000028", Harness.Scalar(Harness.PosDb("SELECT Barcode FROM [PLU Barcode] WHERE PLUID = 2")))
        Assert.Equal("OAT BISCUIT|True", Rows(Harness.PosDb("SELECT RegisterDesc, taxablebytable1 FROM [Samsung PLU] WHERE PLUID = 2")))
        ' The price index follows the seed's "1 1" pattern with the new PLUID. Price 3.2 is the
        ' price change's RRP, and cost 1.6 is 9.6 / 6.
        Assert.Equal("1|1 2|10002|True|3.2|1.6", Rows(Harness.PosDb("SELECT AreaID, PriceIndex, TillPLU, Active, Price1, Cost FROM [Price List Areas] WHERE PluId = 2")))
        Assert.Equal("1|True|100002", Rows(Harness.PosDb("SELECT TillId, SendToTill, [Index] FROM [Plu to Tills] WHERE PluId = 2")))
        ' The Short literal gives the expected value the same type as the stored flag.
        Assert.Equal(1S, Harness.Scalar(Harness.StockDb("SELECT InObnevel FROM Stock WHERE OrderCode = 'A10002'")))
        ' This print job is dated today and typed "By User", unlike the queued promotion special,
        ' which takes the promotion's start date and "User Spec".
        Assert.Contains("A10002,OAT BISCUIT,9300000000028,$3.20," & Today.ToString("dd/MM/yyyy") & ",By User", Csv("docs/PrintJob.CSV"))
        Assert.Contains("Shop,9300000000028,A10002,OAT BISCUIT,.,GROCERY,.,10,3.20,0.00,0.00,0.00,0.00, ,A10002", Csv("labels.txt"))
    End Sub

    <Fact>
    Public Sub SpecialsToggleTheViewAndARightClickQueuesAnItemInObneVel()
        Harness.OnUi(Sub()
                         Dim f As EvleVia.FrmSpecials = Open(Of EvleVia.FrmSpecials)(Sub() Harness.Click(Harness.MainForm, "BtnSpecials_Click"))
                         ' AssertBothViews leaves only A10001 on screen, so the right-click on row
                         ' 0 queues its "Q" special and the grid shows a single gold row.
                         AssertBothViews(f)
                         Raise(f, "OnCellMouseClick", 0, 2, MouseButtons.Right)
                         Assert.Equal("green+gold", Colours(f))
                         Assert.Equal("A10001", OpenItem(f, 0).TlOrderCode.Text)
                     End Sub)
        ' The special takes the "Q" promotion's dates, today to +7 days, and its price 2.19.
        Assert.Equal("1|1|" & CStr(Today) & "|" & CStr(Today.AddDays(7)) & "|2.19", Rows(Harness.PosDb("SELECT PLUID, AreaID, Datestart, DateFinish, SpecialPrice FROM Specials")))
    End Sub

    <Fact>
    Public Sub SpecialsPrintOneRowAPageWhenAPageHoldsOneRow()
        Harness.OnUi(Sub()
                         Dim f As EvleVia.FrmSpecials = Open(Of EvleVia.FrmSpecials)(Sub() Harness.Click(Harness.MainForm, "BtnSpecials_Click"))
                         ' The bitmap's 100-pixel height must hold the 3.5 lines of the margins;
                         ' the 5000-wide margins reach past the 400 pixels scanned.
                         Using page As New Drawing.Bitmap(400, 100), g As Drawing.Graphics = Drawing.Graphics.FromImage(page)
                             Dim line As Single = g.MeasureString("X", f.Grid.Font).Height
                             ' Room for the title, the column headers and one row, each a line.
                             Dim margins As New Drawing.Rectangle(0, 0, 5000, CInt(line * 3.5))
                             ' A second print starts again from the first row.
                             For Each print As Integer In {1, 2}
                                 ' Pages are printed until HasMorePages is False. With room for
                                 ' one row a page, the two rows must give exactly two pages, each
                                 ' with a row drawn.
                                 Dim pages As Integer = 0, e As Drawing.Printing.PrintPageEventArgs
                                 Do
                                     g.Clear(Drawing.Color.White)
                                     e = New Drawing.Printing.PrintPageEventArgs(g, margins, margins, Nothing)
                                     Harness.CallPrivate(f, "Pdoc1_PrintPage", f.Pdoc1, e)
                                     pages += 1
                                     ' The row's text is on the third line.
                                     Assert.True(Enumerable.Range(0, 400).Any(Function(x) page.GetPixel(x, CInt(line * 2.5)).R < 128), "no row drawn")
                                 Loop While e.HasMorePages
                                 Assert.Equal(2, pages)
                             Next
                         End Using
                     End Sub)
    End Sub

    <Fact>
    Public Sub PriceChangesAlignCostsAndPricesAndWriteNoPriceDecrease()
        Harness.OnUi(Sub()
                         Dim f As EvleVia.FrmPriceChange = Open(Of EvleVia.FrmPriceChange)(Sub() Harness.Click(Harness.MainForm, "BtnPriceChange_Click"))
                         AssertBothViews(f)
                         ' Queueing specials comes before aligning prices. The content click on
                         ' column 8 of row 0 sets No Price Decrease on A10001.
                         f.MnSpecials.PerformClick()
                         f.AlignAllPricesInObneVelToolStripMenuItem.PerformClick()
                         Raise(f, "OnCellContentClick", 0, 8)
                         Assert.Equal("A10001", OpenItem(f, 0).TlOrderCode.Text)
                     End Sub)
        ' Aligning moved the back office from 3.5 / 1.0 to the update's 2.8 / 1.2, that is 14.4 /
        ' 12 for the cost. The stock copy holds the same values.
        Assert.Equal("2.8|1.2", Rows(Harness.PosDb("SELECT Price1, Cost FROM [Price List Areas]")))
        Assert.Equal("2.8|1.2", Rows(Harness.StockDb("SELECT Price, Cost FROM samposplu")))
        Assert.Equal("True|1|1", Rows(Harness.StockDb("SELECT NoPriceDecrease, CostMatch, PriceMatch FROM Stock WHERE OrderCode = 'A10001'")))
    End Sub

    <Fact>
    Public Sub AlignAllPricesKeepsThePriceOfANoPriceDecreaseItemThatDecreases()
        ' Every item gets No Price Decrease, and the change is marked a decrease to 3.0, below the
        ' back office's 3.5.
        Stock("UPDATE Stock SET NoPriceDecrease = 1; UPDATE PriceChange SET ChangeType = 'DEC', RRP = 3.0")
        Harness.OnUi(Sub()
                         Dim f As EvleVia.FrmPriceChange = Open(Of EvleVia.FrmPriceChange)(Sub() Harness.Click(Harness.MainForm, "BtnPriceChange_Click"))
                         f.AlignAllPricesInObneVelToolStripMenuItem.PerformClick()
                     End Sub)
        ' The price stays 3.5, and PriceMatch is 0 because price and RRP now differ.
        Assert.Equal(3.5, Harness.Scalar(Harness.PosDb("SELECT Price1 FROM [Price List Areas]")))
        Assert.Equal(0S, Harness.Scalar(Harness.StockDb("SELECT PriceMatch FROM Stock WHERE OrderCode = 'A10001'")))
    End Sub

    <Fact>
    Public Sub ItemShowsSupplierAndBackOfficeDataAndWritesADepartmentChange()
        Harness.OnUi(Sub()
                         Harness.Click(Harness.MainForm, "Button1_Click")
                         Dim p As EvleVia.FrmPlu = OpenItem(Application.OpenForms("FrmBrowseItems"), 0)
                         ' The supplier side shows the price change's figures: carton cost $14.40,
                         ' unit cost $1.20 = 14.40 / 12, and RRP $2.80. Only BISCUITS and CRACKERS
                         ' are offered, the sub-departments of 010.
                         Assert.Equal({"CHOC BISCUIT 500G", "9300000000011", "$14.40", "$1.20", "$2.80", "G", "GROCERY", "BISCUITS", "BISCUITS;CRACKERS"},
                                      {p.tlDesc.Text, p.TlBarcode.Text, p.TlCtnCost.Text, p.TlCost.Text, p.TlRRP.Text, p.TlGst.Text, p.TlDepartment.Text, p.TlSubDepartment.Text, String.Join(";", p.TlSubDepartment.Items.Cast(Of String))})
                         ' The margin 71 agrees with (3.50 − 1.00) / 3.50, about 71%, taken from
                         ' the seeded back-office price and cost.
                         Assert.Equal({"10001", "CHOC BISCUIT", "GROCERY", "$1.00", "CHOC BISC", "Yes", "Shop", "$3.50", "71", "9300000000011"},
                                      {p.Tplu.Text, p.TDesc.Text, p.Tgroup.Text, p.Tcost.Text, p.tEcrDesc.Text, p.tGst.Text, CStr(p.ListAreas.Items(0)), CStr(p.ListPrices.Items(0)), CStr(p.ListMargins.Items(0)), CStr(p.ListBarcode.Items(0))})
                         ' Changing the department narrows the sub-department list to DAIRY's only
                         ' sub-department, MILK, and writes 020/021 to the stock row.
                         p.TlDepartment.Text = "DAIRY"
                         Assert.Equal("MILK", String.Join(";", p.TlSubDepartment.Items.Cast(Of String)))
                     End Sub)
        Assert.Equal("020|021", Rows(Harness.StockDb("SELECT Department, [Sub-Dept] FROM Stock WHERE OrderCode = 'A10001'")))
    End Sub

    <Fact>
    Public Sub LowerShelfItemsOpenFromTheFileMenu()
        Harness.OnUi(Sub()
                         ' A10001 is the only green row, and it is row 0 in both views, so row 0
                         ' opens it after the view is filtered.
                         Dim f As EvleVia.FrmLowershelf = Open(Of EvleVia.FrmLowershelf)(Sub() Harness.MainForm.LowerShelfToolStripMenuItem.PerformClick())
                         Assert.Equal("green;-", Colours(f))
                         AssertBothViews(f)
                         Assert.Equal("A10001", OpenItem(f, 0).TlOrderCode.Text)
                     End Sub)
    End Sub

    <Fact>
    Public Sub PrintJobsOpenFromTheFileMenuForTheUpdateDate()
        Harness.OnUi(Sub()
                         ' BtnGo must run first, because the INSERT below copies RecordDate from
                         ' an existing print job and adds nothing if none exists.
                         Dim go As EvleVia.FrmGo = EvleVia.My.MyProject.Forms.FrmGo
                         go.Show()
                         go.BtnGo.PerformClick()
                         go.BtnClose.PerformClick()
                         ' And one for an item no longer in ObneVel.
                         Stock("INSERT INTO PrintJobs (OrderCode, Barcode, RecordDate, Description, Price, Type) SELECT 'A10002', '9300000000028', RecordDate, 'OAT BISCUIT', 2.69, 'User Spec' FROM PrintJobs LIMIT 1")
                         Dim f As EvleVia.FrmPrintJob = Open(Of EvleVia.FrmPrintJob)(Sub() Harness.MainForm.PrintJobsToolStripMenuItem.PerformClick())
                         Assert.Equal(CObj(Today), f.DateSelected.SelectedItem)
                         ' The inserted "User Spec" job is for A10002, which is not in the back
                         ' office, so it is the row the filtered view drops.
                         Assert.Equal("Price chg;Promotion;Special;User Spec", Column(f, 0))
                         f.BtnView.PerformClick()
                         Assert.Equal("Price chg;Promotion;Special|Show ALL items", Column(f, 0) & "|" & f.BtnView.Text)
                         f.BtnView.PerformClick()
                         Assert.Equal("Price chg;Promotion;Special;User Spec|Show ObneVel items only", Column(f, 0) & "|" & f.BtnView.Text)
                         ' Row -1 makes this a header click on column 2, sorting the grid. The
                         ' later asserts still find A10001 in row 0.
                         Raise(f, "OnColumnHeaderMouseClick", -1, 2)
                         ' A click in the fourth column sets the row's item's No Special flag.
                         Raise(f, "OnCellContentClick", 0, 3)
                         Assert.Equal("True / False", Rows(Harness.StockDb("SELECT NoSpecial FROM Stock ORDER BY OrderCode")))
                         Assert.Equal("A10001", OpenItem(f, 0).TlOrderCode.Text)
                     End Sub)
    End Sub

    <Fact>
    Public Sub DeptErrorsSayNoneWereFound()
        Harness.OnUi(Sub()
                         Harness.MainForm.ToolStripMenuItem1.PerformClick()
                         Harness.Pump(300)
                         Assert.Null(Application.OpenForms("FrmErrors"))
                     End Sub)
        Assert.Equal({"No Errors Found, all records appear OK"}, Harness.Messages)
    End Sub

    ''' <summary>
    ''' Both items are filed under 010/011. Adding 011 under 020 as YOGHURT makes both appear, each
    ''' showing the other department's name and code.
    ''' </summary>
    <Fact>
    Public Sub DeptErrorsListOnlyItemsWhoseSubDeptBelongsToAnotherDept()
        ' Sub-department code 011 is used by DAIRY too.
        Stock("INSERT INTO SubDepartmentRecord (DepartmentCode, SubDepartmentCode, SubDepartmentName) VALUES ('020', '011', 'YOGHURT')")
        Harness.OnUi(Sub()
                         Harness.MainForm.ToolStripMenuItem1.PerformClick()
                         Harness.Pump(300)
                         Dim f As EvleVia.FrmErrors = CType(Application.OpenForms("FrmErrors"), EvleVia.FrmErrors)
                         Assert.Equal("A10001;A10002", Column(f, 0))
                         Assert.Equal("YOGHURT;YOGHURT", Column(f, 2))
                         Assert.Equal("020;020", Column(f, 3))
                         Assert.Equal("green;-", Colours(f))
                         Assert.Equal("A10002", OpenItem(f, 1).TlOrderCode.Text)
                         ' Three lines: a header and one per listed item.
                         Assert.Equal(3, Export(f.MnFileExport).Length)
                         ' Exported again to the same file, which is replaced.
                         Assert.Equal(3, Export(f.MnFileExport).Length)
                     End Sub)
    End Sub
End Class
