''' <summary>
''' Start, import a host update file, refresh the point-of-sale matches, process the
''' update.
''' </summary>
Public Class UpdateJobsTests
    ''' <summary>
    ''' Date.Today is captured once per instance, so the header date, the promotion windows and the
    ''' date assertions all use the same day.
    ''' </summary>
    Private ReadOnly Today As Date = Date.Today

    ''' <summary>
    ''' xUnit builds a new instance for each Fact, so every test starts from a reset harness and a
    ''' back office holding one PLU. Its barcode and area-1 price rows point at PLUID 1, which later
    ''' tests query as item A10001 at price 3.5 and cost 1.00.
    ''' </summary>
    Public Sub New()
        Harness.Reset()
        ' A back office that already sells item A10001 in area 1 at 3.50, cost 1.00.
        Harness.RunSql(EvleVia.Start.SAMPOSDATALOCATION,
            "INSERT INTO Dept (DeptID, Dept, Icon, SendToTill) VALUES (1, 'GROCERY', 'DefaultDept', 1);" &
            "INSERT INTO PLU (PLU, LongDescription, SupplierCode, DeptID, FamilyID) VALUES (10001, 'CHOC BISCUIT', 'A10001', 1, 1);" &
            "INSERT INTO [PLU Barcode] (Barcode, PLUID) VALUES ('9300000000011', 1);" &
            "INSERT INTO [Price List Areas] (AreaID, PriceIndex, PluId, Active, Price1, Cost) VALUES (1, '1 1', 1, 1, 3.5, 1.0);")
    End Sub

    Private Function UpdateFile() As String
        Return Gmc.Write(Gmc.Header(Today, "WEEK50"),
                         Gmc.Department("010", "GROCERY"),
                         Gmc.SubDepartment("010", "011", "BISCUITS"),
                         "S" & "SUP1  " & "BISCUIT CO",
                         Gmc.Item("A10001", "9300000000011", "010", "011", "CHOC BISCUIT", 12, 12.0, 2.5),
                         Gmc.Item("A10002", "9300000000028", "010", "011", "OAT BISCUIT", 6, 9.0, 3.0),
                         Gmc.PriceChange("F", "A10001", 12, 14.4, 2.8),
                         Gmc.Promotion("P", "A10001", "9300000000011", 10.0, 1.99, Today, Today.AddDays(14)),
                         Gmc.Promotion("Q", "A10001", "9300000000011", 11.0, 2.19, Today, Today.AddDays(7)),
                         Gmc.Deal("A10002", "9300000000028", 8.0, Today, Today.AddDays(7)),
                         Gmc.LowerShelf("A10002", "9300000000028", 2.5, Today, Today.AddDays(7)),
                         "MTWO WEEK SALE",
                         "NA10001 NEW LOOK",
                         Gmc.Barcode("A10001", "9300000000011", "9300000000042"),
                         "X NOT A RECORD TYPE",
                         Gmc.Trailer(15))
    End Function

    ''' <summary>
    ''' FILETOPROCESS must be set before the private ProcessFile runs. RefreshStats then updates the
    ''' form's labels, which the UI assertions read afterwards.
    ''' </summary>
    Private Sub Import(ByVal file As String)
        Harness.OnUi(Sub()
                         EvleVia.Start.FILETOPROCESS = file
                         Harness.CallPrivate(Harness.MainForm, "ProcessFile")
                         Harness.CallPrivate(Harness.MainForm, "RefreshStats")
                     End Sub)
    End Sub

    ''' <summary>
    ''' Calling the Tick handler directly, with no sender, runs one point-of-sale refresh without
    ''' waiting for the timer.
    ''' </summary>
    Private Sub Refresh()
        Harness.OnUi(Sub() Harness.CallPrivate(Harness.MainForm, "TimerLoad_Tick", Nothing, EventArgs.Empty))
    End Sub

    <Fact>
    Public Sub StartUpgradesStockAndLoadsThePointOfSalePrices()
        ' The stock row is seeded with department pair 010/011 and no matching department records,
        ' so the startup upgrade has to move it.
        Harness.InstallProgram()
        Harness.RunSql(IO.Path.Combine(Harness.Folder, "Stock.mde"),
            "INSERT INTO Stock (OrderCode, PLU, Department, [Sub-Dept], Cartoncost, CartonQty, RRP) VALUES ('A10001', 9300000000011, '010', '011', 240.0, 12, 3.5)")
        ' The stand-in's script points the registry at the back-office database, as README says.
        Process.Start("bash", """" & IO.Path.Combine(Harness.RepoRoot, "stubs", "obnevel-db.sh") & """ """ & EvleVia.Start.SAMPOSDATALOCATION & """").WaitForExit()
        ' The test observes only what the running program leaves in the databases and the install
        ' folder.
        Dim program As Process = Process.Start(New ProcessStartInfo("mono", "SSI.EXE") With {.WorkingDirectory = Harness.Folder, .UseShellExecute = False})
        Try
            ' Polls every half second for up to 60 seconds.
            Dim until As Date = Now.AddSeconds(60)
            ' The trial's first-run file is written once the first load is done.
            Do While Now < until AndAlso Not IO.File.Exists(IO.Path.Combine(Harness.Folder, "gis.ICO"))
                Threading.Thread.Sleep(500)
            Loop
            ' The program must still be running when gis.ICO appears, so an early crash fails here
            ' rather than passing silently.
            Assert.False(program.HasExited)
        Finally
            ' Killing in Finally stops the process from outliving a failed assertion.
            If Not program.HasExited Then program.Kill()
        End Try
        Assert.Equal("3.0", Harness.Scalar(Harness.StockDb("SELECT Value FROM System WHERE Property = 'Version'")))
        Assert.Equal("N", Harness.Scalar(Harness.StockDb("SELECT Value FROM System WHERE Property = 'AlignGroups'")))
        ' The item's department pair is unknown, so it moves to the base 999 department.
        Assert.Equal("999", Harness.Scalar(Harness.StockDb("SELECT [Sub-Dept] FROM Stock")))
        Assert.Equal(1L, Harness.Scalar(Harness.StockDb("SELECT COUNT(*) FROM DepartmentRecord WHERE DepartmentCode = '999'")))
        ' PriceMatch is 1 here, where the stock RRP 3.5 equals the area-1 Price1 3.5. The refresh
        ' test below shows 0 when the RRP is 2.8.
        Dim stock As DataRow = Harness.StockDb("SELECT InObnevel, PriceMatch, CostMatch FROM Stock").Rows(0)
        ' These columns come back as Short, so the expected values are 1S and 0S, not Integer
        ' literals.
        Assert.Equal({1S, 1S, 0S}, {stock(0), stock(1), stock(2)})
    End Sub

    <Fact>
    Public Sub CheckVersionStepsToThreeOnTheFirstStart()
        ' CheckVersion is called alone on a fresh stock database. The rows are joined in property
        ' order, giving the defaults it writes: empty LastFile, both flags False, and version 3.0.
        Harness.OnUi(Sub() Harness.CallPrivate(Harness.MainForm, "CheckVersion"))
        Dim system As DataTable = Harness.StockDb("SELECT Property, Value FROM System ORDER BY Property")
        Assert.Equal("AlignGroups=N;LastFile=;NoPriceDecrease=False;NoSpecials=False;Version=3.0",
                     String.Join(";", system.Rows.Cast(Of DataRow).Select(Function(r) r(0) & "=" & r(1))))
    End Sub

    <Fact>
    Public Sub ImportLandsEveryRecordTypeAndRefusesTheSameFileTwice()
        Dim file As String = UpdateFile()
        Import(file)
        Assert.Equal(2L, Harness.Scalar(Harness.StockDb("SELECT COUNT(*) FROM Stock")))
        Dim item As DataRow = Harness.StockDb("SELECT PLU, CartonQty, Cartoncost, RRP, Department, [Sub-Dept] FROM Stock WHERE OrderCode = 'A10001'").Rows(0)
        Assert.Equal(9300000000042L, item("PLU"))
        Assert.Equal({12L, 14.4, 2.8}, {item("CartonQty"), item("Cartoncost"), item("RRP")})
        Assert.Equal("BISCUITS", Harness.Scalar(Harness.StockDb("SELECT SubDepartmentName FROM SubDepartmentRecord WHERE SubDepartmentCode = '011'")))
        Assert.Equal("BISCUIT CO", Harness.Scalar(Harness.StockDb("SELECT SupplierName FROM SupplierRecord")))
        Dim change As DataRow = Harness.StockDb("SELECT ChangeType, OldCtnCost, CtnCost, RRP, DateEdited FROM PriceChange").Rows(0)
        Assert.Equal({"INC", 12.0, 14.4, 2.8, Today}, {change(0), change(1), change(2), change(3), change(4)})
        ' The P promotion lands in PromotionRecord, while the Q record goes to Special2Record
        ' instead, as the next assertion shows.
        Assert.Equal(1.99, Harness.Scalar(Harness.StockDb("SELECT PromotionSellPrice FROM PromotionRecord WHERE PromotionSellStart = '" & Today.ToString("yyyy-MM-dd") & " 00:00:00'")))
        Assert.Equal(2.19, Harness.Scalar(Harness.StockDb("SELECT Special2SellPrice FROM Special2Record")))
        Assert.Equal(Today, Harness.Scalar(Harness.StockDb("SELECT DealStartDate FROM Deals")))
        Assert.Equal(Today.AddDays(7), Harness.Scalar(Harness.StockDb("SELECT SellEndDate FROM LowerShelfRecord")))
        Assert.Equal("TWO WEEK SALE", Harness.Scalar(Harness.StockDb("SELECT Message FROM PromotionHeaderMessage")))
        Assert.Equal("NEW LOOK", Harness.Scalar(Harness.StockDb("SELECT Message FROM PromotionItemMessageRecords WHERE OrderCode = 'A10001'")))
        Dim header As DataRow = Harness.StockDb("SELECT HostDate, NoOfRecords, Processed FROM HeaderTrailer").Rows(0)
        ' The trailer count is kept as the text "15". Processed stays False until Go or Skip runs.
        Assert.Equal({CObj(Today), "15", False}, {header(0), header(1), header(2)})
        ' The H record's item is a back-office PLU, so its new barcode is linked there.
        Assert.Equal(1L, Harness.Scalar(Harness.PosDb("SELECT PLUID FROM [PLU Barcode] WHERE Barcode = '9300000000042'")))
        Assert.Equal(IO.Path.GetFileName(file), Harness.OnUi(Function() Harness.MainForm.LbLastFileProcessed.Text))
        Assert.Equal(Today.ToString("dd/MM/yyyy"), Harness.OnUi(Function() Harness.MainForm.DtLastImport.Text))
        Assert.Equal("2", Harness.OnUi(Function() Harness.MainForm.dStockItems.Text))
        ' After a successful import the import button is disabled.
        Assert.False(Harness.OnUi(Function() Harness.MainForm.BtnImportfile.Enabled))

        ' Importing the same file again is refused. The assertions below show that the stock,
        ' header and promotion counts stay unchanged.
        Import(file)
        Assert.Contains("This file has already been processed, import cancelled", Harness.Messages)
        Assert.Equal(2L, Harness.Scalar(Harness.StockDb("SELECT COUNT(*) FROM Stock")))
        Assert.Equal(1L, Harness.Scalar(Harness.StockDb("SELECT COUNT(*) FROM HeaderTrailer")))
        Assert.Equal(1L, Harness.Scalar(Harness.StockDb("SELECT COUNT(*) FROM PromotionRecord")))
    End Sub

    <Fact>
    Public Sub ImportReadsLinesThatStopShortOfTheirLastFieldsAndABlankRrpMultiple()
        ' An I line that ends after its fees (150 characters), a C line that ends after its licence
        ' fee (130 characters), and a price change with no RRP multiple.
        Dim changeItem As String = "CA10001 9300000000011NW010011SUP1  " & "CHOC BISCUIT DARK".PadRight(26) & "500G  CHOC DARK   " &
                                   "N1RG1 RG2FAM001200G0000000000 00030%"
        ' The character at index 35 of the F line, the RRP multiple field, is blanked below, and
        ' the stored multiple reads 0.
        Dim priceChange As String = Gmc.PriceChange("F", "A10001", 12, 14.4, 2.8)
        Import(Gmc.Write(Gmc.Header(Today, "WEEK50"),
                         Gmc.Item("A10001", "9300000000011", "010", "011", "CHOC BISCUIT", 12, 12.0, 2.5) & "00025%00000 00000 ",
                         Gmc.Item("A10002", "9300000000028", "010", "011", "OAT BISCUIT", 6, 9.0, 3.0) & "00025%00000 00000 ",
                         changeItem.PadRight(130),
                         priceChange.Substring(0, 35) & " " & priceChange.Substring(36),
                         Gmc.Trailer(5)))
        Assert.Equal("CHOC BISCUIT DARK|0.3 / OAT BISCUIT|0.25", String.Join(" / ", Harness.StockDb("SELECT Description, LicenceFeeValue FROM Stock ORDER BY OrderCode").Rows.Cast(Of DataRow).Select(Function(r) r(0) & "|" & r(1))))
        Assert.Equal(0L, Harness.Scalar(Harness.StockDb("SELECT RRPMultiple FROM PriceChange WHERE OrderCode = 'A10001'")))
    End Sub

    <Fact>
    Public Sub CancelInTheImportDialogImportsNothing()
        ' Answers feeds the dialogs in order. The first answer is the file path for the
        ' button-driven import, and the second is "Cancel" for the menu item's import.
        Harness.Answers.Enqueue(UpdateFile())
        Harness.OnUi(Sub() Harness.Click(Harness.MainForm, "BtnImportfile_Click"))
        ' A count of "2" confirms that the first, button-driven import went through before the
        ' cancelled one is tried.
        Assert.Equal("2", Harness.OnUi(Function() Harness.MainForm.dStockItems.Text))
        Harness.Answers.Enqueue("Cancel")
        Harness.OnUi(Sub() Harness.MainForm.ImportHostFileToolStripMenuItem.PerformClick())
        Assert.Empty(Harness.Messages)
        ' The cancelled import shows no message and leaves only the first import's header.
        Assert.Equal(1L, Harness.Scalar(Harness.StockDb("SELECT COUNT(*) FROM HeaderTrailer")))
    End Sub

    <Fact>
    Public Sub HashHeaderAndDollarTrailerMakeOneHeaderWithItsCount()
        ' A day that could also be read as a month.
        Dim hostDate As New Date(2026, 12, 1)
        ' Here the header is a # line with a dd/MM/yyyy date, and the trailer is a $ line. Read as
        ' month first, 01/12/2026 would become 12 January, which the date assertions would catch.
        Dim file As String = Gmc.Write("#HDR" & hostDate.ToString("dd/MM/yyyy") & "     WEEK51",
                                       Gmc.Item("A10003", "9300000000059", "999", "999", "TEA", 10, 20.0, 4.0),
                                       "$00003")
        Import(file)
        Dim header As DataRow = Harness.StockDb("SELECT HostDate, NoOfRecords FROM HeaderTrailer").Rows(0)
        ' The $ trailer's count is kept exactly as written, leading zeros included.
        Assert.Equal({CObj(hostDate), "00003"}, {header(0), header(1)})
        ' The new item's DateCreated comes from the header date, not from today.
        Assert.Equal(hostDate, Harness.Scalar(Harness.StockDb("SELECT DateCreated FROM Stock")))
        Assert.Equal(1L, Harness.Scalar(Harness.StockDb("SELECT COUNT(*) FROM HeaderTrailer")))
        ' The label shows the host date in the current culture's short date form.
        Assert.Equal(hostDate.ToString("d"), Harness.OnUi(Function() Harness.MainForm.DtLastImport.Text))
        Assert.Equal("1", Harness.OnUi(Function() Harness.MainForm.dStockItems.Text))
    End Sub

    <Fact>
    Public Sub RefreshCopiesAreaOnePricesAndSetsTheMatches()
        Import(UpdateFile())
        Refresh()
        ' Both barcodes linked to PLUID 1 give a samposplu row for A10001, each at the area-1
        ' price 3.5.
        Assert.Equal(2L, Harness.Scalar(Harness.StockDb("SELECT COUNT(*) FROM samposplu WHERE OrderCode = 'A10001' AND Price = 3.5")))
        Dim item As DataRow = Harness.StockDb("SELECT InObnevel, CostMatch, PriceMatch FROM Stock WHERE OrderCode = 'A10001'").Rows(0)
        ' PriceMatch is 0 because the new RRP 2.8 differs from the back-office price 3.5.
        Assert.Equal({1S, 1S, 0S}, {item(0), item(1), item(2)})
        ' A10002 has no back-office PLU, so it is not marked as present.
        Assert.Equal(0S, Harness.Scalar(Harness.StockDb("SELECT InObnevel FROM Stock WHERE OrderCode = 'A10002'")))
        Assert.Equal("1", Harness.OnUi(Function() Harness.MainForm.Ls1.Text))
        Assert.Equal("1", Harness.OnUi(Function() Harness.MainForm.Ls2.Text))
        Assert.Equal("1", Harness.OnUi(Function() Harness.MainForm.Ls3.Text))
        Assert.Equal("0", Harness.OnUi(Function() Harness.MainForm.Ls5.Text))
    End Sub

    ''' <summary>
    ''' Any button value other than "Go" clicks Skip. The dialog is closed after either click.
    ''' </summary>
    Private Sub ProcessUpdate(ByVal button As String)
        Harness.OnUi(Sub()
                         Dim go As EvleVia.FrmGo = EvleVia.My.MyProject.Forms.FrmGo
                         go.Show()
                         If button = "Go" Then go.BtnGo.PerformClick() Else go.BtnSkip.PerformClick()
                         go.BtnClose.PerformClick()
                     End Sub)
    End Sub

    <Fact>
    Public Sub GoWritesPricesSpecialsAndPrintJobs()
        Import(UpdateFile())
        Refresh()
        ProcessUpdate("Go")
        Dim area As DataRow = Harness.PosDb("SELECT Price1, Cost FROM [Price List Areas] WHERE PluId = 1").Rows(0)
        ' Price1 takes the new RRP 2.8. The cost is the carton cost divided by the quantity: 14.4
        ' / 12 = 1.2.
        Assert.Equal({2.8, 1.2}, {area(0), area(1)})
        ' The promotion and then the special are queued for area 1; the special is written last.
        Dim special As DataRow = Harness.PosDb("SELECT AreaID, SpecialPrice, DateFinish, active FROM Specials WHERE PLUID = 1").Rows(0)
        Assert.Equal({1L, 2.19, CObj(Today.AddDays(7)), True}, {special(0), special(1), special(2), special(3)})
        ' Three print jobs are exported, in ID order: the price change, the P promotion and the Q
        ' special.
        Assert.Equal("Price chg;Promotion;Special", String.Join(";", Harness.StockDb("SELECT Type FROM PrintJobs WHERE Exported = 1 ORDER BY ID").Rows.Cast(Of DataRow).Select(Function(r) r(0))))
        Dim labels() As String = IO.File.ReadAllLines(IO.Path.Combine(Harness.Folder, "labels.txt"))
        Assert.StartsWith("ECR_STn,BARCODE,PLU", labels(0))
        ' The label line carries the new barcode and the new price 2.80.
        Assert.Contains("Shop,9300000000042,A10001,CHOC BISCUIT 500G,.,GROCERY,.,10,2.80,0.00,0.00,0.00,0.00, ,A10001", labels)
        Dim printJob() As String = IO.File.ReadAllLines(IO.Path.Combine(Harness.Folder, "docs", "PrintJob.CSV"))
        Assert.Contains("A10001,CHOC BISCUIT 500G, 9300000000042,$2.80," & Today.ToString("dd/MM/yyyy") & ",Price chg", printJob)
        ' The header and the three print jobs: queueing the specials adds no 'User Spec' line.
        Assert.Equal(4, printJob.Length)
        ' After Go, no header is left unprocessed.
        Assert.Equal(0L, Harness.Scalar(Harness.StockDb("SELECT COUNT(*) FROM HeaderTrailer WHERE Processed = 0")))
        Assert.Contains("PRINTJOB.CSV and LABELS.TXT successfully exported." & vbCr & vbCr & "3 Items Exported", Harness.Messages)
        ' The main form must be enabled again once processing ends.
        Assert.True(Harness.OnUi(Function() Harness.MainForm.Enabled))
    End Sub

    <Fact>
    Public Sub GoKeepsTheHigherPriceOfANoPriceDecreaseItem()
        Import(UpdateFile())
        ' The change is forced to a decrease to 3.0 on an item flagged NoPriceDecrease.
        Harness.RunSql(IO.Path.Combine(Harness.Folder, "Stock.mde"), "UPDATE Stock SET NoPriceDecrease = 1; UPDATE PriceChange SET ChangeType = 'DEC', RRP = 3.0")
        Refresh()
        ProcessUpdate("Go")
        Dim area As DataRow = Harness.PosDb("SELECT Price1, Cost FROM [Price List Areas] WHERE PluId = 1").Rows(0)
        ' The price stays at 3.5, while the cost is still updated to 14.4 / 12 = 1.2.
        Assert.Equal({3.5, 1.2}, {area(0), area(1)})
        ' A kept price produces no price-change print job.
        Assert.Equal(0L, Harness.Scalar(Harness.StockDb("SELECT COUNT(*) FROM PrintJobs WHERE Type = 'Price chg'")))
    End Sub

    <Fact>
    Public Sub SkipMarksEverythingProcessedAndWritesNothing()
        Import(UpdateFile())
        Refresh()
        ProcessUpdate("Skip")
        ' The unprocessed rows in the four update tables plus every print job must sum to zero.
        Assert.Equal(0L, Harness.Scalar(Harness.StockDb("SELECT (SELECT COUNT(*) FROM PriceChange WHERE Processed = 0) + (SELECT COUNT(*) FROM PromotionRecord WHERE Processed = 0) + (SELECT COUNT(*) FROM Special2Record WHERE Processed = 0) + (SELECT COUNT(*) FROM HeaderTrailer WHERE Processed = 0) + (SELECT COUNT(*) FROM PrintJobs)")))
        ' Skip leaves the back office untouched: the price is still 3.5 and no specials are
        ' written.
        Assert.Equal(3.5, Harness.Scalar(Harness.PosDb("SELECT Price1 FROM [Price List Areas]")))
        Assert.Equal(0L, Harness.Scalar(Harness.PosDb("SELECT COUNT(*) FROM Specials")))
    End Sub
End Class
