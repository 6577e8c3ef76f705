''' <summary>
''' Clearing and deleting data, the global flags, aligning groups, registration, updates, help and
''' exit. What ends the program (File > Exit, CLOSE on an expired trial) and the copy
''' started as GI.EXE run as real SSI.EXE processes, driven with xdotool.
''' </summary>
Public Class OtherJobsTests
    ''' <summary>
    ''' Path of this test's Stock.mde, taken after Reset has made a new folder.
    ''' </summary>
    Private ReadOnly Stock As String

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts from Reset's new databases
    ''' and an empty message log.
    ''' </summary>
    Public Sub New()
        Harness.Reset()
        Stock = IO.Path.Combine(Harness.Folder, "Stock.mde")
        ' As on a start: the System rows of the current version.
        Harness.OnUi(Sub() Harness.CallPrivate(Main, "CheckVersion"))
    End Sub

    ''' <summary>
    ''' The default FrmMain instance that Harness keeps for all tests.
    ''' </summary>
    Private Shared Function Main() As EvleVia.FrmMain
        Return Harness.MainForm
    End Function

    ''' <summary>
    ''' My.Forms gives each form's default instance and makes a new one when the old one has been
    ''' closed or disposed.
    ''' </summary>
    Private Shared Function Forms() As EvleVia.My.MyProject.MyForms
        Return EvleVia.My.MyProject.Forms
    End Function

    ''' <summary>
    ''' Columns are joined by commas and rows by semicolons. Two rows of True and False read
    ''' "True,False;True,False", and an empty table reads "".
    ''' </summary>
    Private Shared Function Text(ByVal table As DataTable) As String
        Return String.Join(";", table.Rows.Cast(Of DataRow).Select(Function(r) String.Join(",", r.ItemArray)))
    End Function

    ''' <summary>
    ''' Reads Stock.mde straight through SQLite, with no Jet-to-SQLite translation.
    ''' </summary>
    Private Shared Function Db(ByVal sql As String) As String
        Return Text(Harness.StockDb(sql))
    End Function

    ''' <summary>
    ''' The same as Db, but reads the ObneVel database.
    ''' </summary>
    Private Shared Function Pos(ByVal sql As String) As String
        Return Text(Harness.PosDb(sql))
    End Function

    ''' <summary>
    ''' A missing row or a NULL Value both read as "", which is how the blank LastFile shows as "|N"
    ''' after a full delete.
    ''' </summary>
    Private Shared Function Sys(ByVal name As String) As String
        Return Db("SELECT Value FROM System WHERE Property = '" & name & "'")
    End Function

    ' ---- Clear old data ----

    Private ReadOnly Dated As String() = {"Deals.DealStartDate", "PriceChange.DateEdited", "LowerShelfRecord.SellstartDate",
        "PromotionRecord.PromotionSellStart", "Special2Record.Special2SellStart", "PrintJobs.RecordDate"}

    ''' <summary>Each dated table gets a record of 4 March, 5 March and 4 April 2026, its order code the day.</summary>
    Private Sub SeedDatedRecords()
        ' Each Dated entry is "Table.Column". part(0) is the table and part(1) is the date column.
        For Each tc As String In Dated
            Dim part() As String = tc.Split("."c)
            For Each day As String In {"2026-03-04", "2026-03-05", "2026-04-04"}
                Harness.RunSql(Stock, "INSERT INTO " & part(0) & " (OrderCode, " & part(1) & ") VALUES ('" & day.Substring(5) & "', '" & day & " 00:00:00')")
            Next
        Next
    End Sub

    ''' <summary>
    ''' One comma-joined list of order codes per table, in Dated order, separated by spaces.
    ''' </summary>
    Private Function Remaining() As String
        Return String.Join(" ", Dated.Select(Function(tc) Text(Harness.StockDb("SELECT group_concat(OrderCode) FROM " & tc.Split("."c)(0)))))
    End Function

    ''' <summary>Picks 5 March 2026 and presses the button; True when a refresh of the main window is asked.</summary>
    Private Function ClearOldData(ByVal button As String) As Boolean
        ' Everything runs in one UI-thread call because default form instances belong to that
        ' thread. Showing the window must disable the main window, and either button must
        ' re-enable it and dispose the window.
        Return Harness.OnUi(Function()
            Dim k As EvleVia.FrmKillOldData = Forms.FrmKillOldData
            k.Show()
            Assert.False(Main.Enabled)
            k.DatePick.Value = New Date(2026, 3, 5)
            ' "OK" presses BtnDo and anything else presses DtnCancel. Harness answers the
            ' confirmation from Answers, pressing Yes when the queue is empty.
            If button = "OK" Then k.BtnDo.PerformClick() Else k.DtnCancel.PerformClick()
            Assert.True(Main.Enabled)
            Assert.True(k.IsDisposed)
            ' An enabled TimerLoad is how the window asks the main window to reload. It is
            ' switched off here so the load does not run during later pumping.
            Dim refresh As Boolean = Main.TimerLoad.Enabled
            Main.TimerLoad.Enabled = False
            Return refresh
        End Function)
    End Function

    <Fact>
    Public Sub ClearOldDataRemovesWhatIsDatedBeforeThePickedDay()
        SeedDatedRecords()
        ' No answer is queued, so the "are you sure" box gets Yes.
        Assert.True(ClearOldData("OK"))
        Assert.Contains("Are you sure you wish to clear old data?", Harness.Messages)
        ' The picked day itself is kept, and 4 April too (had 5/3 been read as 3 May, it would have gone).
        Assert.Equal(String.Join(" ", Enumerable.Repeat("03-05,04-04", 6)), Remaining())
    End Sub

    <Fact>
    Public Sub ClearOldDataChangesNothingOnCancelOrNo()
        SeedDatedRecords()
        Dim all As String = Remaining()
        ' Cancel closes the window without asking, and no refresh is requested.
        Assert.False(ClearOldData("CANCEL"))
        ' This time OK is pressed, but the confirmation gets No, so nothing is cleared.
        Harness.Answers.Enqueue("No")
        Assert.False(ClearOldData("OK"))
        Assert.Equal(all, Remaining())
    End Sub

    ' ---- Delete data and stock ----

    Private ReadOnly Tables As String() = {"Deals", "DepartmentRecord", "HeaderTrailer", "LowerShelfRecord", "PromotionHeaderMessage",
        "PromotionItemMessageRecords", "PromotionRecord", "Special2Record", "Stock", "SubDepartmentRecord", "SupplierRecord",
        "PriceChange", "PrintJobs", "samposplu"}

    ''' <summary>
    ''' Gives "Table=count" for every table in Tables, so the whole state before and after can be
    ''' compared as one string.
    ''' </summary>
    Private Function Counts() As String
        Return String.Join(" ", Tables.Select(Function(t) t & "=" & Db("SELECT COUNT(*) FROM " & t)))
    End Function

    <Fact>
    Public Sub DeleteDataAndStockEmptiesEveryTableOnYesOnly()
        Dim d As Date = Date.Today, plu As String = "9300000000011"
        ' The department, sub-department, item, price-change, promotion, special, deal and
        ' lower-shelf records come from Gmc. The S, M and N lines are written out by hand.
        Dim file As String = Gmc.Write(Gmc.Header(d, "WEEK50"), Gmc.Department("010", "GROCERY"), Gmc.SubDepartment("010", "011", "BISCUITS"),
            "SSUP1  BISCUIT CO", Gmc.Item("A10001", plu, "010", "011", "CHOC BISCUIT", 12, 12.0, 2.5), Gmc.PriceChange("F", "A10001", 12, 14.4, 2.8),
            Gmc.Promotion("P", "A10001", plu, 10.0, 1.99, d, d.AddDays(7)), Gmc.Promotion("Q", "A10001", plu, 11.0, 2.19, d, d.AddDays(7)),
            Gmc.Deal("A10001", plu, 8.0, d, d.AddDays(7)), Gmc.LowerShelf("A10001", plu, 2.5, d, d.AddDays(7)), "MTWO WEEK SALE", "NA10001 NEW LOOK")
        ' These rows are not made by processing the file. AlignGroups is set to Y so its reset to
        ' N can be seen.
        Harness.RunSql(Stock, "INSERT INTO samposplu (Barcode, OrderCode) VALUES (" & plu & ", 'A10001');" &
                       "INSERT INTO PrintJobs (Type, OrderCode, RecordDate) VALUES ('Special', 'A10001', '2026-03-05 00:00:00');" &
                       "UPDATE System SET Value = 'Y' WHERE Property = 'AlignGroups'")
        ' FILETOPROCESS is set first, then the three main-window handlers run in this order on the
        ' UI thread.
        Harness.OnUi(Sub()
            EvleVia.Start.FILETOPROCESS = file
            For Each handler As String In {"ProcessFile", "UpdateObnevelReferences", "RefreshStats"}
                Harness.CallPrivate(Main, handler)
            Next
        End Sub)
        Dim full As String = Counts()
        ' Every table must hold rows, or the later all-empty check would prove nothing.
        Assert.DoesNotContain("=0", full)

        ' No on the confirmation must leave every count unchanged.
        Harness.Answers.Enqueue("No")
        Harness.OnUi(Sub() Harness.Click(Main, "BtnKillAll_Click"))
        Assert.Equal(full, Counts())

        ' No answer is queued, so this time the delete is confirmed.
        Harness.OnUi(Sub() Harness.Click(Main, "BtnKillAll_Click"))
        ' EndsWith matches both DepartmentRecord and SubDepartmentRecord. Each must keep exactly
        ' one row, and every other table must be empty.
        Assert.Equal(String.Join(" ", Tables.Select(Function(t) t & "=" & If(t.EndsWith("DepartmentRecord"), "1", "0"))), Counts())
        ' The one row left in each is the 999 UNKNOWN placeholder.
        Assert.Equal("999,UNKNOWN 999,999,UNKNOWN", Db("SELECT DepartmentCode, DepartmentName FROM DepartmentRecord") & " " &
                     Db("SELECT DepartmentCode, SubDepartmentCode, SubDepartmentName FROM SubDepartmentRecord"))
        Assert.Equal("|N", Sys("LastFile") & "|" & Sys("AlignGroups"))
        Assert.Equal("All Done", Harness.Messages.Last())
        ' If any of these buttons is still enabled, the box is ticked, or a last-file name still
        ' shows, the assertion fails.
        Assert.False(Harness.OnUi(Function() Main.BtnDeals.Enabled Or Main.BtnKillAll.Enabled Or Main.BtnPriceChange.Enabled Or
            Main.BtnPromotions.Enabled Or Main.BtnSpecials.Enabled Or Main.Button1.Enabled Or Main.BtnDelOld.Enabled Or Main.BtnGO.Enabled Or
            Main.ChkGrp.Checked Or Main.LbLastFileProcessed.Text <> ""))
    End Sub

    ' ---- Global No Specials / No Price Decrease ----

    ''' <summary>REFRESH STATS, then whether the No Specials and No Price Decrease "GLOBAL ON" labels show.</summary>
    Private Function LabelsAfterRefresh() As String
        ' RefreshStats runs first. Shown reads Mono's own visibility flag, because Visible is
        ' False on a main window that is never shown.
        Return Harness.OnUi(Function()
            Harness.CallPrivate(Main, "RefreshStats")
            Return Harness.Shown(Main.LblNoSpec) & "," & Harness.Shown(Main.LblNoDec)
        End Function)
    End Function

    <Fact>
    Public Sub GlobalFlagsAreStoredAndStillShowAfterRefreshStats()
        ' Two stock rows, so a per-product update has to reach more than one row.
        Harness.RunSql(Stock, "INSERT INTO Stock (OrderCode) VALUES ('A10001'); INSERT INTO Stock (OrderCode) VALUES ('A10002')")
        ' File > Set all 'No Specials' to ON, every product too; 'No Price Decrease' to ON, the products left.
        Harness.OnUi(Sub() Harness.Click(Main, "ToolStripMenuItem2_Click"))
        ' No to also setting every product, so NoPriceDecrease stays False on the rows while the
        ' global flag is True.
        Harness.Answers.Enqueue("No")
        Harness.OnUi(Sub() Harness.Click(Main, "ToolStripMenuItem5_Click"))
        Assert.Equal("True|True", Sys("NoSpecials") & "|" & Sys("NoPriceDecrease"))
        ' SQLite's boolean values read back as True or False text.
        Assert.Equal("True,False;True,False", Db("SELECT NoSpecial, NoPriceDecrease FROM Stock"))
        Assert.Equal("True,True", LabelsAfterRefresh())
        Assert.Contains("Do you wish to also set ALL CURRENT NoSpecial for all products to True?", Harness.Messages)

        ' File > Set all 'No Specials' to OFF.
        Harness.OnUi(Sub() Harness.Click(Main, "ToolStripMenuItem4_Click"))
        Assert.Equal("False", Sys("NoSpecials"))
        ' Turning the global No Specials off also clears every product's NoSpecial.
        Assert.Equal("False,False;False,False", Db("SELECT NoSpecial, NoPriceDecrease FROM Stock"))
        ' Only the No Price Decrease label still shows.
        Assert.Equal("False,True", LabelsAfterRefresh())
    End Sub

    ' ---- Align groups ----

    ''' <summary>A click on the Align Groups box: it toggles, then its Click handler runs.</summary>
    Private Function ClickAlignGroups() As Boolean
        ' Checked is read after the Click handler has run, because the handler can undo the
        ' toggle.
        Return Harness.OnUi(Function()
            Harness.CallPrivate(Main.ChkGrp, "OnClick", EventArgs.Empty)
            Return Main.ChkGrp.Checked
        End Function)
    End Function

    Private Sub SupplierDepartments()
        For Each dept As String In {"010 GROCERY", "020 DAIRY", "030 FROZEN"}
            ' Replacing the space gives "010', 'GROCERY", so one string fills both values of the
            ' insert.
            Harness.RunSql(Stock, "INSERT INTO DepartmentRecord (DepartmentCode, DepartmentName) VALUES ('" & dept.Replace(" ", "', '") & "')")
        Next
    End Sub

    ''' <summary>
    ''' Ordered by DeptID so the expected strings do not depend on storage order.
    ''' </summary>
    Private Const Depts As String = "SELECT DeptID, Dept FROM Dept ORDER BY DeptID"

    <Fact>
    Public Sub AlignGroupsCopiesTheSupplierDepartmentsAndUntickingAsks()
        SupplierDepartments()
        Assert.True(ClickAlignGroups())
        ' Group ids go by name order (DAIRY, FROZEN, GROCERY), not by department code, where
        ' GROCERY's 010 would come first.
        Assert.Equal("1,DAIRY;2,FROZEN;3,GROCERY", Pos(Depts))
        Assert.Equal("1,False;2,False;3,False", Pos("SELECT DeptID, SendToKp FROM [Samsung Department] ORDER BY DeptID"))
        ' Each group is linked to till 1 with SendToTill True and an Index of 1000000 plus its
        ' DeptID.
        Assert.Equal("1,1,True,1000001;2,1,True,1000002;3,1,True,1000003", Pos("SELECT DeptID, tillID, SendToTill, [Index] FROM [Dept to Tills] ORDER BY DeptID"))
        Assert.Equal("Y", Sys("AlignGroups"))
        Assert.Contains("Operation successful", Harness.Messages)

        ' Unticking asks first. No keeps the box ticked and the flag at Y.
        Harness.Answers.Enqueue("No")
        Assert.True(ClickAlignGroups())
        Assert.Equal("Y", Sys("AlignGroups"))
        ' No answer is queued for this second untick, so it is confirmed and the flag goes to N.
        Assert.False(ClickAlignGroups())
        Assert.Equal("N", Sys("AlignGroups"))
        Assert.Contains("Are you sure you wish to no longer align host file Departments and obneVel groups?", Harness.Messages)
    End Sub

    <Fact>
    Public Sub AlignGroupsAsksBeforeRenamingExistingGroupsAndAddsTheRest()
        SupplierDepartments()
        ' Existing groups 1 and 2 make Align Groups ask before renaming them.
        Harness.RunSql(EvleVia.Start.SAMPOSDATALOCATION, "INSERT INTO Dept (DeptID, Dept) VALUES (1, 'DRINKS'); INSERT INTO Dept (DeptID, Dept) VALUES (2, 'BAKERY')")
        ' No to overwriting leaves the box unticked, the groups as they were and the flag at N.
        Harness.Answers.Enqueue("No")
        Assert.False(ClickAlignGroups())
        Assert.Equal("1,DRINKS;2,BAKERY", Pos(Depts))
        Assert.Equal("N", Sys("AlignGroups"))
        Assert.Contains("There are already Groups in ObneVel. Do you wish overwrite the names of these with that from this supplier file?", Harness.Messages)

        ' The default Yes lets the renaming and aligning go ahead.
        Assert.True(ClickAlignGroups())
        ' Groups 1 and 2 are renamed in place; only group 3 is new, with its till link.
        Assert.Equal("1,DAIRY;2,FROZEN;3,GROCERY", Pos(Depts))
        ' Only the new group 3 gets a Samsung Department row and a till link. Groups 1 and 2 had
        ' none before, and none are added.
        Assert.Equal("3 3,1000003", Pos("SELECT DeptID FROM [Samsung Department]") & " " & Pos("SELECT DeptID, [Index] FROM [Dept to Tills]"))
        Assert.Equal("Y", Sys("AlignGroups"))
    End Sub

    ' ---- Registration ----

    <Fact>
    Public Sub FirstStartShowsTheTrialAndRefusesAWrongCode()
        Harness.OnUi(Sub()
            ' Runs as a program start would. Pump gives the registration window's timers time to
            ' fill its labels.
            EvleVia.Start.CheckRegistration()
            Harness.Pump(500)
            Dim r As EvleVia.frmRegistration = Forms.frmRegistration
            Assert.True(r.Visible And r.LblDaysLeft.Visible And Not Main.Enabled)
            ' A first start begins the full 21-day trial.
            Assert.Equal("21 DAYS REMAINING", r.LblDaysLeft.Text)
            Assert.Equal(5, r.TxtRegokey.Text.Length)
            ' The window shows the key that Start holds, as five characters.
            Assert.Equal(CStr(EvleVia.Start.RegoKey), r.TxtRegokey.Text)
            ' A made-up code.
            r.TxtRegoName.Text = "Corner Store"
            r.TxtRegoCode.Text = "12345"
            r.BtnApply.PerformClick()
            ' The last message box text must be the refusal.
            Assert.Equal("REGISTRATION NOT ACCEPTED", Harness.Messages.Last())
            r.Btnclose.PerformClick()
            ' CLOSE disposes the window and re-enables the main window.
            Assert.True(r.IsDisposed And Main.Enabled)
        End Sub)
        Assert.True(IO.File.Exists(IO.Path.Combine(Harness.Folder, "gis.ICO")))
        ' A refused code leaves no Rego.bin.
        Assert.False(IO.File.Exists(IO.Path.Combine(Harness.Folder, "Rego.bin")))
    End Sub

    <Fact>
    Public Sub TrialKeepsTheFirstStartsDateAndKeyAndEndsOnDay21()
        Dim starts As New List(Of String)
        Harness.OnUi(Sub()
            For i As Integer = 1 To 2
                Dim key, number As Double, name As String = "", day As String = ""
                ' The first read sets up the trial and the second finds it, so both must give the
                ' same key and day.
                EvleVia.Start.ReadRegoFile(key, number, name, day)
                starts.Add(key & " " & day)
            Next
        End Sub)
        Assert.Equal(starts(0), starts(1))
        ' The day is stored in dd/MM/yyyy form, as today on a first start.
        Assert.EndsWith(" " & Date.Today.ToString("dd/MM/yyyy"), starts(0))
        For Each daysAgo As Integer In {20, 21}
            ' The day ReadRegoFile hands the registration window.
            EvleVia.Start.RegoDate = Date.Today.AddDays(-daysAgo).ToString("dd/MM/yyyy")
            Dim shows As String = Harness.OnUi(Function()
                Dim r As EvleVia.frmRegistration = Forms.frmRegistration
                r.Show()
                Harness.Pump(400)
                ' Joins whichever of the two labels shows. If both or neither show, the result
                ' will not match either expected text.
                Dim s As String = If(r.LblDaysLeft.Visible, r.LblDaysLeft.Text, "") & If(r.LbTimeup.Visible, r.LbTimeup.Text, "")
                ' Disposed so the next pass gets a new default instance.
                r.Dispose()
                Return s
            End Function)
            Assert.Equal(If(daysAgo = 20, "1 DAYS REMAINING", "Trial Date has Expired. Please enter correct registration details."), shows)
        Next
    End Sub

    ' ---- Real SSI.EXE processes ----

    Private Shared Function Run(ByVal file As String, ByVal args As String, Optional ByVal site As String = Nothing) As String
        Dim info As New ProcessStartInfo(file, args) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        If site IsNot Nothing Then info.EnvironmentVariables("POS_VENDOR_SITE") = site
        Using p As Process = Process.Start(info)
            ' Standard output is read to the end before WaitForExit, so a full pipe cannot block
            ' the child process.
            Dim out As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return out.Trim()
        End Using
    End Function

    ''' <summary>
    ''' Polls every 250 ms. It returns False if done is still False after the given number of
    ''' seconds.
    ''' </summary>
    Private Shared Function WaitFor(ByVal done As Func(Of Boolean), Optional ByVal seconds As Integer = 60) As Boolean
        Dim until As Date = Now.AddSeconds(seconds)
        Do Until done()
            If Now > until Then Return False
            Threading.Thread.Sleep(250)
        Loop
        Return True
    End Function

    ''' <summary>A shown window of the process whose name matches the pattern, or "".</summary>
    Private Shared Function Window(ByVal program As Process, ByVal pattern As String) As String
        ' xdotool prints one window id per line. This takes the first line, or "" when nothing
        ' matches.
        Return Run("xdotool", "search --onlyvisible --pid " & program.Id & " --name """ & pattern & """").Split(ChrW(10))(0)
    End Function

    Private Shared Sub ClickOn(ByVal window As String)
        ' Moves the pointer to 10,10 inside the window and left-clicks there.
        Run("xdotool", "mousemove --window " & window & " 10 10 click 1")
    End Sub

    Private Function StartProgram(Optional ByVal clock As String = Nothing) As Process
        ' Runs the copy that InstallProgram put in the test folder, under mono. Without a clock it
        ' uses the real time.
        Dim info As New ProcessStartInfo("mono", "SSI.EXE") With {.WorkingDirectory = Harness.Folder, .UseShellExecute = False}
        If clock IsNot Nothing Then
            ' libfaketime, loaded as the faketime command loads it, moves the program's clock.
            info.EnvironmentVariables("LD_PRELOAD") = Run("faketime", "-f " & clock & " printenv LD_PRELOAD")
            info.EnvironmentVariables("FAKETIME") = clock
        End If
        Return Process.Start(info)
    End Function

    ''' <summary>
    ''' Allows 30 seconds for the program to end. It kills the process anyway so no process outlives
    ''' the test.
    ''' </summary>
    Private Shared Sub Ends(ByVal program As Process)
        Try
            Assert.True(program.WaitForExit(30000), "the program did not end")
        Finally
            If Not program.HasExited Then program.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub CloseOnAnExpiredTrialEndsTheProgram()
        Harness.InstallProgram()
        ' A first start 30 days ago writes the first-run marker with that day.
        Dim first As Process = StartProgram("-30d")
        Try
            ' A start 30 days in the past is a first start, so it shows the full 21 days. It is
            ' then killed.
            Assert.True(WaitFor(Function() Window(first, "^21 DAYS REMAINING$") <> ""), "no trial on the first start")
        Finally
            first.Kill()
            first.WaitForExit()
        End Try
        ' Started on the real clock, the trial date is 30 days old, so the window must show it as
        ' expired.
        Dim program As Process = StartProgram()
        Try
            Assert.True(WaitFor(Function() Window(program, "^Trial Date has Expired") <> ""), "the trial was not shown as expired")
            ClickOn(Window(program, "^CLOSE$"))
        Finally
            Ends(program)
        End Try
    End Sub

    <Fact>
    Public Sub FileExitEndsTheProgram()
        Harness.InstallProgram()
        Dim program As Process = StartProgram()
        Try
            ' Waits up to 60 seconds for the trial window, the first window on a start.
            Assert.True(WaitFor(Function() Window(program, "^CLOSE$") <> ""), "no trial window")
            ClickOn(Window(program, "^CLOSE$"))
            ' File, Up to its last item (Exit), Enter.
            ClickOn(Window(program, "^mStrip$"))
            Threading.Thread.Sleep(1000)
            Run("xdotool", "key Up Return")
        Finally
            Ends(program)
        End Try
    End Sub

    ' ---- Check for updates and the self-update ----

    ''' <summary>The program's version, which the window shows as current.</summary>
    Private ReadOnly Current As String = GetType(EvleVia.FrmMain).Assembly.GetCustomAttributes(False) _
        .OfType(Of Reflection.AssemblyInformationalVersionAttribute)().Single().InformationalVersion

    ''' <summary>
    ''' Each argument is quoted and passed to the update-server script. POS_VENDOR_SITE is set to
    ''' the test folder's site directory.
    ''' </summary>
    Private Sub UpdateServer(ByVal ParamArray args() As String)
        Run("bash", String.Join(" ", {IO.Path.Combine(Harness.RepoRoot, "stubs", "update-server.sh")}.Concat(args).Select(Function(a) """" & a & """")),
            IO.Path.Combine(Harness.Folder, "site"))
    End Sub

    ''' <summary>Help > Check For Updates: the current and the available version, and whether Install Update is on.</summary>
    Private Function CheckForUpdates() As String
        Return Harness.OnUi(Function()
            ' The handler is called with a Nothing sender. The loop waits up to 20 seconds while
            ' the available version still reads ".".
            Harness.CallPrivate(Main, "CheckForUpdatesToolStripMenuItem_Click", Nothing, EventArgs.Empty)
            Dim w As EvleVia.FrmWebUpdate = Forms.FrmWebUpdate
            Dim until As Date = Now.AddSeconds(20)
            Do While w.aVersion.Text = "." AndAlso Now < until
                Harness.Pump(100)
            Loop
            ' Gives "current|available|whether Install Update is enabled".
            Return w.cVersion.Text & "|" & w.aVersion.Text & "|" & w.BtnUpdate.Enabled
        End Function)
    End Function

    <Fact>
    Public Sub InstallUpdateOnlyForAnotherVersion()
        ' With the server down nothing is available.
        Assert.Equal(Current & "||False", CheckForUpdates())
        ' Closing the window makes the next check get a new default instance.
        Harness.OnUi(Sub() Forms.FrmWebUpdate.Close())
        Try
            UpdateServer("start", Current)
            Assert.Equal(Current & "|" & Current & "|False", CheckForUpdates())
        Finally
            ' The server is stopped in Finally so it does not outlive the test.
            UpdateServer("stop")
        End Try
    End Sub

    <Fact>
    Public Sub InstallUpdateRunsGiExeWhichCopiesItselfOverSsiExe()
        Harness.InstallProgram()
        Dim ssi As String = IO.Path.Combine(Harness.Folder, "SSI.EXE"), gi As String = IO.Path.Combine(Harness.Folder, "GI.EXE")
        ' An old write time on SSI.EXE lets the test show later that the copy overwrote it.
        IO.File.SetLastWriteTime(ssi, New Date(2001, 1, 1))
        Dim updater As Process = Nothing
        Try
            ' Version 9.9 differs from the current version, so Install Update is enabled.
            UpdateServer("start", "9.9")
            Assert.Equal(Current & "|9.9|True", CheckForUpdates())
            Harness.OnUi(Sub()
                Dim m As EvleVia.FrmMain = Main, w As EvleVia.FrmWebUpdate = Forms.FrmWebUpdate
                ' Pumps until the download timer stops, for at most 30 seconds.
                w.BtnUpdate.PerformClick()
                Dim until As Date = Now.AddSeconds(30)
                Do
                    Harness.Pump(100)
                Loop While w.TimerDl.Enabled AndAlso Now < until
                ' The main window is closed, which ends the program. (Mono leaves this window open:
                ' it ignores Close on a disabled form.)
                Assert.True(m.IsDisposed)
                Assert.Empty(Harness.Messages)
            End Sub)
            Assert.True(WaitFor(Function()
                ' GI.EXE is found by its path in a process's command line.
                updater = Process.GetProcesses().FirstOrDefault(Function(p) CommandLine(p.Id).Contains(gi))
                Return updater IsNot Nothing
            End Function), "GI.EXE was not started")
            Assert.True(WaitFor(Function() Window(updater, "^UPDATING") <> ""), "no UPDATING")
            ' Its message box "Update complete.. Please restart program.", titled with the program's name.
            Assert.True(WaitFor(Function() Window(updater, "^SSI$") <> ""), "no message at the end")
            ' After the update, SSI.EXE holds exactly GI.EXE's bytes.
            Assert.Equal(IO.File.ReadAllBytes(gi), IO.File.ReadAllBytes(ssi))
            Assert.True(IO.File.GetLastWriteTime(ssi) > New Date(2001, 1, 1))
            ' OK on the message ends the copy.
            ClickOn(Window(updater, "^SSI$"))
            ' Return presses OK on the message box.
            Run("xdotool", "key Return")
            ' The command line reads "" once the process is gone.
            Assert.True(WaitFor(Function() CommandLine(updater.Id) = "", 30), "GI.EXE did not end")
        Finally
            UpdateServer("stop")
            If updater IsNot Nothing AndAlso Not updater.HasExited Then updater.Kill()
        End Try
    End Sub

    ''' <summary>
    ''' Linux's /proc cmdline separates arguments with NUL characters. Any read failure, such as a
    ''' process that has ended, gives "".
    ''' </summary>
    Private Shared Function CommandLine(ByVal id As Integer) As String
        Try
            Return IO.File.ReadAllText("/proc/" & id & "/cmdline").Replace(ChrW(0), " "c)
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ' ---- Help ----

    <Fact>
    Public Sub HelpRunsShelpBatBesideTheProgram()
        ' Put beside the program as the start script puts it.
        IO.File.Copy(IO.Path.Combine(Harness.RepoRoot, "stubs", "shelp.bat"), IO.Path.Combine(Harness.Folder, "shelp.bat"))
        ' Help runs the shelp.bat that was just copied in. The test waits up to 20 seconds for its
        ' log and checks the log's last text.
        Harness.OnUi(Sub() Harness.Click(Main, "ToolStripMenuItem6_Click"))
        Dim log As String = IO.Path.Combine(Harness.Folder, "shelp.log")
        Assert.True(WaitFor(Function() IO.File.Exists(log), 20))
        Assert.EndsWith("help requested", IO.File.ReadAllText(log).Trim())
    End Sub
End Class
