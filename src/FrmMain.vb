' Imports supplier host files (.gmc) into the local Jet stock database, compares the stock with
' the point-of-sale database at SAMPOSDATALOCATION, and shows counts and dates for what has been
' loaded. Load fills module-level globals (DATABASE, SQLCONN, SAMPOSDATALOCATION and others),
' upgrades the System table, makes sure placeholder departments exist, then enables TimerLoad,
' whose tick re-syncs the point-of-sale references and refreshes the stats. An import goes from
' the file dialog through FILETOPROCESS to ProcessFile, which hands each line to
' ImportData.ProcessLine and runs the SQL it returns; RefreshStats and TimerLoad then bring the
' screen up to date. Shared state lives in those globals and in GROUPSALIGNED, NoDecOn and
' NoSpecOn, so every handler relies on Load having run first. When the program runs as GI.EXE it
' instead copies itself over SSI.EXE and closes.
Imports System.IO
Imports System.Data.OleDb

Public Class FrmMain
    ''' <summary>
    ''' Starts False, so the first TimerLoad tick runs CheckRegistration and then sets it True;
    ''' later ticks skip the registration check.
    ''' </summary>
    Private AppFistRun As Boolean
    ''' <summary>
    ''' The globals are set before CheckVersion and CheckBaseDepts run, because both open DATABASE.
    ''' </summary>
    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'set home path
        APPPATH = Application.StartupPath
        MYDOCS = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        ' Default label export path; UpdateObnevelReferences replaces it with the point-of-sale
        ' setting when that database can be opened.
        ObneVelExportFileLocation = MYDOCS & "\labels.txt"
        Dim ExeName As String
        ExeName = Application.ExecutablePath
        ' Keeps only the last six characters of the full path, so "C:\App\GI.EXE" becomes "GI.EXE"
        ' and the update branch is chosen.
        ExeName = ExeName.Substring(ExeName.Length - 6, 6)
        '
        If ExeName = "GI.EXE" Then
            ' This only enables TimerUpdate; the file copy happens on the timer tick, after the
            ' form is showing.
            UpdateProduct()
        Else
            Me.Cursor = Cursors.WaitCursor
            'us set the db location and such of the stock master db and get the obnevel db, then check it, then get info
            'set active database
            DATABASE = APPPATH & "\Stock.mde"
            ' Jet connection string for the local database, used by the raw OleDbConnection
            ' objects in ProcessFile and UpdateObnevelReferences.
            SQLCONN = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DATABASE
            SAMPOSDSN = "SSECR"
            ADOCONNECT = "DSN=" & SAMPOSDSN & ";UID=admin;PWD=DB_PASSWORD;"
            ' The point-of-sale database path comes from the registry, so every later open of
            ' SAMPOSDATALOCATION depends on this value.
            SAMPOSDATALOCATION = Ext.ReadRegistryKey("Software\Cytaza\Obnevel Express", "DataFileLocation")
            SAMPOSSQLCON = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & SAMPOSDATALOCATION & ";User Id=Admin;Password=DB_PASSWORD"
            'do any version updates
            CheckVersion()
            'set the last plu used
            LastUsedPlu = 5000
            'set the initial load event through the timerLoad to make sure our app layout is drawn etc
            TimerLoad.Enabled = True
            ' Runs before TimerLoad can fire, because the tick needs the message loop, which only
            ' starts after Load returns.
            CheckBaseDepts()
        End If
        Me.Cursor = Cursors.Default
        Me.Text = "ObneVel Supplier Interface                                                           Version: " + Application.ProductVersion
    End Sub

    ''' <summary>
    ''' Upgrades fall through one after another: each block sets sVersion to the value the next If
    ''' tests, so a database with no version row goes 0 to 1 to 2 to 3 in a single call.
    ''' </summary>
    Private Sub CheckVersion()
        Dim db As New JetDbExt(DATABASE)
        'check versions and preform updates over time

        Dim sVersion As Long
        ' The Value text is converted to Long, so "2.0" becomes 2; a stored "3.0" becomes 3, which
        ' matches no block, so an up-to-date database is left unchanged.
        sVersion = db.Dlookup("Value", "[System]", False, False, "[Property] = 'Version'")
        'ADD VERSION 1.0 IF NOT EXISTS
        If sVersion = 0 Then
            ' Deletes any existing Version row first, so a row whose value converts to 0 is
            ' replaced, not duplicated.
            db.RunSql("Delete * from [system] WHERE [Property] = 'Version';")
            db.RunSql("Insert into [system] ([Property],[Value]) VALUES ('Version','1.0');")
            sVersion = 1
        End If
        'UPDATE TO VERSION 2 IF IT'S MENANT TO BE ;)
        If sVersion = 1 Then
            db.RunSql("Update [system] Set [Value] = '2.0' WHERE [Property] = 'Version'")
            db.RunSql("Insert into [system] ([Property],[Value]) VALUES ('AlignGroups','N');")
            sVersion = 2
        End If
        ' This last step does not reassign sVersion, which is fine because no block follows it.
        If sVersion = 2 Then
            db.RunSql("Update [system] Set [Value] = '3.0' WHERE [Property] = 'Version'")
            db.RunSql("Insert into [system] ([Property],[Value]) VALUES ('NoPriceDecrease','False');")
            db.RunSql("Insert into [system] ([Property],[Value]) VALUES ('NoSpecials','False');")
        End If

        db = Nothing
    End Sub

    ''' <summary>
    ''' Makes sure department 999 and sub-department 999 (both named UNKNOWN) exist, then moves
    ''' every Stock row whose department pair has no SubDepartmentRecord row onto 999/999. It is
    ''' called at Load and again after BtnKillAll empties both department tables.
    ''' </summary>
    Private Sub CheckBaseDepts()
        'dept records need updating
        Dim db As New JetDbExt(DATABASE)
        Dim sdata As String
        ' An empty or different result means no placeholder row exists yet, so it is inserted;
        ' when the row is already there, nothing is inserted twice.
        sdata = db.Dlookup("DepartmentCode", "[DepartmentRecord]", True, , "[DepartmentCode] = '999'")
        If sdata <> "999" Then
            db.RunSql("insert into  [DepartmentRecord] ([DepartmentCode],[DepartmentName]) VALUES ('999','UNKNOWN');")
        End If
        sdata = db.Dlookup("SubDepartmentcode", "[SubDepartmentRecord]", True, , "[SubDepartmentcode] = '999'")
        If sdata <> "999" Then
            db.RunSql("insert into  [SubDepartmentRecord] ([DepartmentCode],[SubDepartmentName],[SubDepartmentCode]) VALUES ('999','UNKNOWN','999');")
        End If

        ' The LEFT JOIN matches on both codes, so Department '12' with Sub-Dept '3' stays only if
        ' a sub-department row with code 3 under department 12 exists; otherwise both become
        ' '999'. The placeholders inserted above ensure the moved rows then join.
        db.RunSql("UPDATE Stock LEFT JOIN SubDepartmentRecord ON (Stock.[Sub-Dept] = SubDepartmentRecord.SubDepartmentcode) AND (Stock.Department = SubDepartmentRecord.Departmentcode) SET Stock.[Sub-Dept] = '999', Stock.Department = '999' WHERE (((SubDepartmentRecord.Departmentcode) Is Null)) OR (((SubDepartmentRecord.SubDepartmentcode) Is Null));")
        db = Nothing

    End Sub

    ''' <summary>
    ''' Disables the form while importing, because ProcessFile calls Application.DoEvents and would
    ''' otherwise accept a second click part-way through.
    ''' </summary>
    Private Sub BtnImportfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnImportfile.Click
        'default the locations of the file dialog
        OpenFileDialog1.Filter = "Gmc files (*.gmc)|*.gmc|All files (*.*)|*.*"
        OpenFileDialog1.InitialDirectory = MYDOCS
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        FILETOPROCESS = OpenFileDialog1.FileName
        Me.Enabled = False
        If FILETOPROCESS <> "" Then
            ProcessFile()
        End If
        RefreshStats()
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' Reads the file twice: once to count lines for the progress bar and once to import them. Each
    ''' line's main SQL is committed in its own transaction, so lines already committed stay in the
    ''' database if a later line fails. The import stops early when ProcessLine flags the file as
    ''' already processed, and in that case LastFile is not updated.
    ''' </summary>
    Private Sub ProcessFile()
        Dim ObnevelOk As Boolean
        Dim FileLine As String = ""
        Dim FileLength As Long = 0
        Dim PercentProg As Long = 0

        ProgressBar.Value = 0
        ProgressBar.Visible = True
        Me.Cursor = Cursors.WaitCursor
        Me.Refresh()

        'Have to create and open adoConnection here as creating and opening piecemeal when using the openfiledialog causes crashes

        Dim work As Long = 0
        Dim StockCode As String = ""
        Dim Barcode As String = ""
        Dim RecordType As String = ""

        Try

            Dim CountReader As StreamReader = File.OpenText(FILETOPROCESS)
            Do While CountReader.EndOfStream = False
                CountReader.ReadLine()
                FileLength = FileLength + 1
            Loop
            CountReader.Close()
            ' Sets the number of lines per progress step: 250 lines gives Int(2.5)+1 = 3, so the
            ' bar moves every third line and ends near 83; 50 lines gives 1 and the bar moves on
            ' every line.
            PercentProg = Int(FileLength / 100) + 1

            Dim conn As New OleDbConnection(SQLCONN)
            ' ObnevelOk is filled in by this constructor and later decides whether barcode links
            ' are written to the point-of-sale database.
            Dim JEDB As New JetDbExt(SAMPOSDATALOCATION, "Admin", "DB_PASSWORD", "Mode=Share Deny None", ObnevelOk)
            conn.Open()

            Dim MainCommand As OleDbCommand
            Dim Query As String
            Dim AddQuery As String
            Dim CheckDupe As Boolean = False
            Dim lastplu As Double
            Dim AbortReason As String

            'precede with file operations then push the import details into our database
            AbortReason = ""
            'set dupecheck to false, the function will set it TRUE if a dupe is found
            CheckDupe = False
            lastplu = 0
            ' Set before the first line of each import is handed to ProcessLine.
            ImportFirstLine = True
            'open the file
            Dim FileReader As StreamReader = File.OpenText(FILETOPROCESS)
            ' The loop ends at end of file or right after ProcessLine sets CheckDupe; SQL for the
            ' line that raised the flag is never run.
            Do While FileReader.EndOfStream = False And CheckDupe = False
                FileLine = FileReader.ReadLine
                FileLine = VsExt.CleanString(FileLine, True)
                work = work + 1
                If work >= PercentProg Then
                    ' The cap at 100 keeps the bar in range, because rounding in PercentProg can
                    ' allow more than 100 steps.
                    If ProgressBar.Value < 100 Then
                        ProgressBar.Value = ProgressBar.Value + 1
                        ProgressBar.Refresh()
                        Application.DoEvents()
                        Me.Refresh()
                    End If
                    work = 0
                End If

                AddQuery = ""
                RecordType = ""
                StockCode = ""
                Barcode = ""

                ' The code after this call reads AddQuery, CheckDupe, RecordType, StockCode and
                ' Barcode. They are reset before each line so values from the previous line cannot
                ' carry over.
                Query = ImportData.ProcessLine(FileLine, AddQuery, CheckDupe, AbortReason, RecordType, StockCode, Barcode)
                ' A duplicate flag skips all SQL for this line, and the loop test then stops the
                ' import.
                If Not CheckDupe Then
                    If Query.Length > 0 Then
                        'dont bother if the querty is empty
                        Try
                            If AddQuery.Length > 0 Then
                                'if there is an additional query then load it and run it
                                'move our import into a transaction to prevent corruption
                                Dim AddTrans As OleDbTransaction = Nothing
                                Try
                                    AddTrans = conn.BeginTransaction
                                    Dim AddCommand As New OleDbCommand(AddQuery, conn, AddTrans)
                                    AddCommand.CommandTimeout = 500
                                    AddCommand.ExecuteNonQuery()
                                    AddTrans.Commit()
                                    AddCommand.Dispose()
                                    AddTrans.Dispose()
                                Catch ex As Exception
                                    ' Disposing the transaction rolls it back, so the main query can start its own.
                                    If AddTrans IsNot Nothing Then AddTrans.Dispose()
                                    Me.Cursor = Cursors.Default
                                    Dim s As String
                                    s = ex.Message & " (" & ex.Source.ToString & ")"
                                    VsExt.Log("Query Error: " & s)
                                    VsExt.Log(AddQuery)
                                    MsgBox("error:" & AddQuery)
                                End Try
                            End If
                            'load the stock items
                            Dim MainTrans As OleDbTransaction
                            ' The main query gets a new transaction on the same connection, which
                            ' only works because the additional query's transaction has already
                            ' been committed or disposed.
                            MainTrans = conn.BeginTransaction
                            MainCommand = New OleDbCommand(Query, conn, MainTrans)
                            MainCommand.CommandTimeout = 500
                            MainCommand.ExecuteNonQuery()
                            MainTrans.Commit()
                            MainCommand.Dispose()
                            MainTrans.Dispose()
                            ' Handle stock lookup here and if it matches add the plu/gtin matches
                            If RecordType = "H" Then
                                If ObnevelOk Then
                                    'ADD THE PLU/GTIN MATCH TO THE P0S DATABASE -ASSUME AREA 1
                                    lastplu = JEDB.Dlookup("PLUID", "PLU", , , "[SupplierCode] = '" & Replace(StockCode, "'", "''") & "'")
                                    If lastplu > 0 Then
                                        JEDB.RunSql("Insert into [Plu Barcode] (Barcode, PluID) VALUES ('" & Replace(Barcode, "'", "''") & "'," & lastplu & ")")
                                    End If
                                End If

                            End If

                        Catch ex As Exception
                            'ERROR! ROLLBACK OPERATION
                            Me.Cursor = Cursors.Default
                            Dim s As String
                            s = ex.Message & " (" & ex.Source.ToString & ")"
                            VsExt.Log("Query Error: " & s)
                            VsExt.Log(Query)
                            ' A failed main query shows the error and then ends the whole program
                            ' with End; lines committed before it remain.
                            MsgBox("error:" & s & "|" & Query)
                            End

                        End Try

                    End If
                End If

            Loop
            FileReader.Close()
            conn.Close()
            conn.Dispose()
            VsExt.Log("Query returned OK")

            ' Exit Try skips the LastFile update but still reaches the code after End Try, so
            ' TimerLoad is re-enabled.
            If CheckDupe = True Then
                Me.Cursor = Cursors.Default
                MsgBox("This file has already been processed, import cancelled", MsgBoxStyle.Exclamation)
                VsExt.Log("File import aborted as it already exists")
                Exit Try
            End If

            'write this file name to the database

            Dim db As New JetDbExt(DATABASE)
            ' Stores VsExt.DirFileOnly(FILETOPROCESS) as LastFile, which RefreshStats then shows
            ' in LbLastFileProcessed.
            db.RunSql("Update [system] Set [Value] = '" & Replace(VsExt.DirFileOnly(FILETOPROCESS), "'", "''") & "' WHERE [Property] = 'LastFile';")
            db = Nothing

        Catch ex As Exception
            VsExt.Log("Error: " & ex.Message & " (" & ex.Source.ToString & ")")
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message)
            End

        End Try
        ' Re-enabling TimerLoad makes its next tick re-match the new stock against the
        ' point-of-sale database and refresh the counts.
        TimerLoad.Enabled = True
        ProgressBar.Visible = False

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Empties every imported table and resets LastFile and AlignGroups, then turns off the buttons
    ''' that need data. CheckBaseDepts runs at the end because DepartmentRecord and
    ''' SubDepartmentRecord are now empty and the 999 placeholders must be added back.
    ''' </summary>
    Private Sub BtnKillAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnKillAll.Click
        ' DefaultButton2 makes No the default, so pressing Enter does not wipe the data.
        If MsgBox("Are you sure you wish to clear the stock file?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) <> MsgBoxResult.Yes Then
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        Dim db As New JetDbExt(DATABASE)
        db.RunSql("Delete * from DEALS")
        db.RunSql("Delete * from DepartmentRecord")
        db.RunSql("Delete * from HeaderTrailer")
        db.RunSql("Delete * from LowerShelfRecord")
        db.RunSql("Delete * from PromotionHeaderMessage")
        db.RunSql("Delete * from PromotionItemMessageRecords")
        db.RunSql("Delete * from PromotionRecord")
        db.RunSql("Delete * from Special2Record")
        db.RunSql("Delete * from Stock")
        db.RunSql("Delete * from SubDepartmentRecord")
        db.RunSql("Delete * from SupplierRecord")
        db.RunSql("Delete * from PriceChange")
        db.RunSql("Delete * from printJobs")
        db.RunSql("Update [SYSTEM] Set [Value] = '' WHERE [Property] = 'LastFile'")
        db.RunSql("Update [system] Set [Value] = 'N' WHERE [Property] = 'alignGroups'")
        db.RunSql("Delete * from samPOSplu")
        ' The in-memory flag and the checkbox are reset to match the 'N' just written to the
        ' System table.
        ChkGrp.Checked = False
        GROUPSALIGNED = False
        db = Nothing
        BtnDeals.Enabled = False
        BtnKillAll.Enabled = False
        BtnPriceChange.Enabled = False
        BtnPromotions.Enabled = False
        BtnSpecials.Enabled = False
        Button1.Enabled = False
        BtnDelOld.Enabled = False
        BtnGO.Enabled = False
        BtnGO.Text = "PROCESS UPDATE"
        RefreshStats()
        Me.Cursor = Cursors.Default
        LbLastFileProcessed.Text = ""
        CheckBaseDepts()
        MsgBox("All Done")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        FrmBrowseItems.Show()
    End Sub

    Private Sub BtnDeals_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDeals.Click
        FrmDeals.Show()
    End Sub

    Private Sub BtnPromotions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPromotions.Click
        FrmPromotions.Show()
    End Sub

    ''' <summary>
    ''' The timer turns itself off on the first tick, so each place that enables it (Load, the end
    ''' of ProcessFile, BtnRefresh) gives exactly one refresh.
    ''' </summary>
    Private Sub TimerLoad_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerLoad.Tick
        'Load in important information stuff here
        'number in stock
        Me.Cursor = Cursors.WaitCursor
        TimerLoad.Enabled = False
        ' Runs before RefreshStats because RefreshStats counts Stock rows with InObnevel = 1,
        ' which this call sets.
        UpdateObnevelReferences()

        RefreshStats()
        Me.Cursor = Cursors.Default

        lblwait.Visible = False

        If AppFistRun = False Then
            CheckRegistration()

            AppFistRun = True
        End If


    End Sub

    ''' <summary>
    ''' Sets button states from the stock count, loads the AlignGroups flag, then opens the
    ''' point-of-sale database read-only. If that database cannot be opened, it falls back to the
    ''' default export path and returns. Otherwise it reads the export location and the area and
    ''' till lists, rebuilds samposplu from area 1 PLU prices, and flags matching Stock rows.
    ''' </summary>
    Private Sub UpdateObnevelReferences()
        ' Do a quick 'n dirty sample door approach that will give us what we need from the obneVel database

        Dim IsObnevelThere As Boolean = False
        Dim SamDB As JetDbExt
        Dim PluRow As DataRow
        Dim ObneVelCost As Double = 0.0
        Dim ObneVelPrice As Double = 0.0
        Dim SamPOSorderCode As String = ""
        Dim strSql As String = ""
        ' run a query to find the fields of interest, barcode price and cost reference.

        strSql = "SELECT PLU.SupplierCode, [Price List Areas].Price1, [PLU Barcode].Barcode, [Price List Areas].Cost"
        ' The LEFT JOIN keeps PLUs that have no barcode (their Barcode is Null), while the INNER
        ' JOIN drops PLUs that have no price row.
        strSql = strSql & " FROM (PLU LEFT JOIN [PLU Barcode] ON PLU.PLUID = [PLU Barcode].PLUID) INNER JOIN [Price List Areas] ON PLU.PLUID = [Price List Areas].PLUID"
        strSql = strSql & " WHERE (((PLU.SupplierCode) Is Not Null) AND (([Price List Areas].AreaID)=1));"

        lblwait.Visible = True
        Application.DoEvents()
        Dim cn As New JetDbExt(DATABASE, "Admin", "", "Mode=Share Deny None") 'we dont look for a password in stock
        Dim InsertCommand As OleDbCommand
        Dim myTrans As OleDbTransaction

        Dim PluTable As New DataTable
        ' An empty Stock table disables the data buttons. Otherwise only some are enabled here;
        ' BtnDeals, BtnPriceChange and BtnDelOld are left to RefreshStats, which enables each from
        ' its own table's count.
        If cn.Dcount("Stock", "") = 0 Then
            BtnDeals.Enabled = False
            BtnKillAll.Enabled = False
            BtnPriceChange.Enabled = False
            BtnPromotions.Enabled = False
            BtnSpecials.Enabled = False
            Button1.Enabled = False
            BtnDelOld.Enabled = False
        Else
            BtnKillAll.Enabled = True
            Button1.Enabled = True
            BtnPromotions.Enabled = True
            BtnSpecials.Enabled = True
        End If

        ' Only an exact "Y" turns alignment on; any other value, including a missing row, leaves
        ' it off.
        If cn.Dlookup("Value", "System", True, False, "[Property] = 'AlignGroups'") = "Y" Then
            ChkGrp.Checked = True
            GROUPSALIGNED = True
        Else
            ChkGrp.Checked = False
            GROUPSALIGNED = False

        End If

        ' IsObnevelThere is filled in by the constructor and decides whether the rest of the sync
        ' runs.
        SamDB = New JetDbExt(SAMPOSDATALOCATION, "Admin", "DB_PASSWORD", "Mode=Read", IsObnevelThere)
        If Not IsObnevelThere Then
            ' Make the report read from donkeys 
            ObneVelExportFileLocation = MYDOCS & "\labels.txt"

            Me.Cursor = Cursors.Default
            lblwait.Visible = False
            Exit Sub
        End If


        ' Set all the obnevel export file locations here for use in the outside world
        ObneVelExportFileLocation = SamDB.Dlookup("Property", "Globals", True, False, "[Item] = 'LabelExport'")
        Start.AreaDataset = SamDB.GetDataset("Select AreaID From Area")
        Start.TillDataSet = SamDB.GetDataset("Select TillId From Till Where TillTypeID <> 0")
        ' first create a recordset object
        PluTable = SamDB.GetDataTable(strSql)
        ' With no PLU rows, this returns before samposplu and the Stock match flags are cleared,
        ' so flags from the previous sync stay as they were.
        If PluTable.Rows.Count = 0 Then
            lblwait.Visible = False
            cn = Nothing
            SamDB = Nothing
            Exit Sub
        End If
        cn.RunSql("Delete * from samposplu")
        ' Every Stock row is reset to unmatched first, so after the updates below, only current
        ' matches carry a 1.
        cn.RunSql("Update Stock set InObnevel = 0, Pricematch = 0, CostMatch = 0")
        Dim BarcodeText As String
        Dim conn As OleDbConnection
        conn = New OleDbConnection(SQLCONN)
        conn.Open()
        For Each PluRow In PluTable.Rows

            ' Barcode is placed into the insert without quotes, so it must be a numeric string; a
            ' result of "0" is stored as -1 instead.
            BarcodeText = VsExt.Numberate(PluRow!Barcode.ToString).ToString
            If BarcodeText = "0" Then
                BarcodeText = "-1"
            End If
            ObneVelCost = PluRow!Cost
            ObneVelPrice = PluRow!Price1
            SamPOSorderCode = PluRow!SupplierCode.ToString
            ' Each row is inserted and committed in its own transaction on the one open
            ' connection.
            myTrans = conn.BeginTransaction()
            ' Cost and price are concatenated into the SQL, but OrderCode goes through the ?
            ' placeholder; OleDb binds parameters by position, so the @OrderCode name is not used
            ' to match.
            InsertCommand = New OleDbCommand("Insert into samposplu (Barcode, Cost, Price, OrderCode) Values (" & BarcodeText & ", " & ObneVelCost & "," & ObneVelPrice & ",?)", conn, myTrans)
            InsertCommand.Parameters.AddWithValue("@OrderCode", SamPOSorderCode)
            InsertCommand.CommandTimeout = 500

            InsertCommand.ExecuteNonQuery()


            myTrans.Commit()
            'All done.
            InsertCommand.Dispose()
            myTrans.Dispose()
        Next
        conn.Close()
        conn.Dispose()
        ' Matches by barcode against Stock.PLU first and by order code below, so a Stock row
        ' matching either way gets InObnevel = 1.
        cn.RunSql("UPDATE Stock INNER JOIN samposplu ON Stock.PLU = samposplu.Barcode SET Stock.InObnevel = 1;")
        ' Costs match when both fall in the same band of ten after truncation: Cost 123 gives
        ' Int(123)/10 = 12.3, so 12; cartoncost 1250 over cartonqty 10 gives 125, then 12.5, so
        ' 12; so CostMatch becomes 1.
        cn.RunSql("UPDATE Stock INNER JOIN samposplu ON Stock.PLU = samposplu.Barcode SET Stock.CostMatch = 1 WHERE ((( int(Int([Cost])/10) )=int(Int([cartoncost]/[cartonqty])/10)));")
        ' The price must equal RRP exactly; there is no banding as there is for cost.
        cn.RunSql("UPDATE Stock INNER JOIN samposplu ON Stock.PLU = samposplu.Barcode SET Stock.PriceMatch = 1 WHERE (((Stock.RRP)=[samposplu].[price]));")
        cn.RunSql("UPDATE Stock INNER JOIN samposplu ON Stock.OrderCode = samposplu.OrderCode SET Stock.InObnevel = 1;")
        cn.RunSql("UPDATE Stock INNER JOIN samposplu ON Stock.OrderCode = samposplu.OrderCode SET Stock.CostMatch = 1 WHERE ((( int(Int([Cost])/10) )=int(Int([cartoncost]/[cartonqty])/10)));")
        cn.RunSql("UPDATE Stock INNER JOIN samposplu ON Stock.OrderCode = samposplu.OrderCode SET Stock.PriceMatch = 1 WHERE (((Stock.RRP)=[samposplu].[price]));")
        SamDB = Nothing
        cn = Nothing
        PluTable = Nothing
        lblwait.Visible = False
        PluRow = Nothing

    End Sub


    Private Sub BtnSpecials_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSpecials.Click
        FrmSpecials.Show()
    End Sub

    Private Sub BtnPriceChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPriceChange.Click
        FrmPriceChange.Show()
    End Sub

    ''' <summary>
    ''' Rebuilds the status panel from the local database opened read-only. It decides whether an
    ''' import or a pending update (BtnGO) is offered, shows whether the point-of-sale database can
    ''' be opened, shows the latest date and unprocessed count for each record type, and loads the
    ''' NoPriceDecrease and NoSpecials settings into NoDecOn and NoSpecOn.
    ''' </summary>
    Private Sub RefreshStats()
        Me.Cursor = Cursors.WaitCursor
        Dim db As New JetDbExt(DATABASE, "Admin", "", "Mode=Read")
        Dim SamDB As JetDbExt, ObnevelFound As Boolean

        LbLastFileProcessed.Text = db.Dlookup("[Value]", "[System]", True, False, "[Property] = 'LastFile'")
        Dim LastImport As Long
        Dim PriceChangesDate As Date, PromotionsDate As Date, DealsDate As Date, SpecialDate As Date

        BtnDelOld.Enabled = False
        ' False is concatenated as text, giving "[processed] = False". If any unprocessed header
        ' has a HostDate, importing is blocked until the update is run through FrmGo.
        If db.Dlookup("HostDate", "HeaderTrailer", True, , "[processed] = " & False) <> "" Then
            BtnImportfile.Enabled = False
            BtnGO.Visible = True
            BtnGO.Enabled = True
        Else

            BtnGO.Visible = False
            BtnGO.Enabled = False
            BtnImportfile.Enabled = True
        End If
        ' This is opened only to learn whether the point-of-sale database can be reached;
        ' ObnevelFound drives the status text.
        SamDB = New JetDbExt(SAMPOSDATALOCATION, "Admin", "DB_PASSWORD", "Mode=Read", ObnevelFound)
        SamDB = Nothing
        If db.Dcount("headertrailer") > 0 Then
            ' The highest header ID picks the latest import; when the table is empty, 0 is used,
            ' and the lookup of ID 0 supplies DtLastImport's text.
            LastImport = db.DMax("[ID]", "HeaderTrailer")
        Else
            LastImport = 0
        End If
        DtLastImport.Text = db.Dlookup("HostDate", "HeaderTrailer", True, , "[ID] = " & LastImport)
        If db.Dcount("Pricechange") > 0 Then
            PriceChangesDate = db.DMax("Dateedited", "PriceChange")
            ' The date text also works as a flag: the IsDate checks below decide from it whether
            ' to show row counts or zeros.
            DtPriceChanges.Text = Format(PriceChangesDate, "dd/MM/yyyy")
            BtnPriceChange.Enabled = True
            BtnDelOld.Enabled = True
        Else
            DtPriceChanges.Text = ""
            BtnPriceChange.Enabled = False
        End If
        If db.Dcount("PromotionRecord") > 0 Then
            PromotionsDate = db.DMax("PromotionSellStart", "PromotionRecord")
            DtPromotions.Text = Format(PromotionsDate, "dd/MM/yyyy")
            BtnPromotions.Enabled = True
            BtnDelOld.Enabled = True
        Else
            DtPromotions.Text = ""
        End If
        If db.Dcount("Special2record") > 0 Then
            SpecialDate = db.DMax("Special2Sellstart", "Special2Record")
            DtSpecials.Text = Format(SpecialDate, "dd/MM/yyyy")
            BtnSpecials.Enabled = True
            BtnDelOld.Enabled = True
        Else
            DtSpecials.Text = ""
        End If
        If db.Dcount("Deals") > 0 Then
            DealsDate = db.DMax("DealStartDate", "Deals")
            DtDeals.Text = Format(DealsDate, "dd/MM/yyyy")
            BtnDeals.Enabled = True
            BtnDelOld.Enabled = True
        Else
            DtDeals.Text = ""
            BtnDeals.Enabled = False
        End If

        If ObnevelFound = True Then
            DtObnevel.Text = "FOUND - OK"
        Else
            DtObnevel.Text = "NOT FOUND"
        End If

        If IsDate(DtPriceChanges.Text) Then
            ' Shows the number of unprocessed price-change rows, and Ls2 shows the count from
            ' PricechangesCount.
            dPriceChanges.Text = db.Dcount("PriceChange", "Processed = false").ToString
            BtnPriceChange.Enabled = True
            Ls2.Text = db.Dcount("PricechangesCount", "")
        Else
            dPriceChanges.Text = "0"
            Ls2.Text = 0
            BtnPriceChange.Enabled = False
        End If
        If IsDate(DtPromotions.Text) Then
            dPromotions.Text = db.Dcount("Promotionrecord", "Processed = false").ToString
            Ls3.Text = db.Dcount("PromotionsCount").ToString
        Else
            dPromotions.Text = "0"
            Ls3.Text = "0"
        End If
        If IsDate(DtSpecials.Text) Then
            dSpecials.Text = db.Dcount("Special2Record", "Processed = false").ToString
            Ls4.Text = db.Dcount("SpecialsCount").ToString
        Else
            dSpecials.Text = "0"
            Ls4.Text = "0"
        End If
        ' Stock counts are shown only when the latest import header has a date; Ls1 counts only
        ' the rows matched in the point-of-sale database.
        If IsDate(DtLastImport.Text) Then
            dStockItems.Text = db.Dcount("Stock").ToString
            Ls1.Text = db.Dcount("Stock", "InObnevel = 1").ToString
        Else
            dStockItems.Text = "0"
            Ls1.Text = "0"
        End If
        If IsDate(DtDeals.Text) Then
            dDeals.Text = db.Dcount("Deals", "Processed = false").ToString
            Ls5.Text = db.Dcount("dealsCount").ToString
        Else
            dDeals.Text = "0"
            Ls5.Text = "0"
        End If
        ' Only the exact text "True" turns the setting on; any other value turns it off.
        If db.Dlookup("Value", "System", True, False, "[Property] = 'NoPriceDecrease'") = "True" Then
            NoDecOn = True
            LblNoDec.Visible = True
        Else
            NoDecOn = False
            LblNoDec.Visible = False
        End If
        If db.Dlookup("Value", "System", True, False, "[Property] = 'NoSpecials'") = "True" Then
            NoSpecOn = True
            LblNoSpec.Visible = True
        Else
            NoSpecOn = False
            LblNoSpec.Visible = False
        End If


        db = Nothing
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub CheckForUpdatesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForUpdatesToolStripMenuItem.Click
        FrmWebUpdate.Show()
    End Sub
    Private Sub UpdateProduct()
        ' Deferring the work to a timer lets the form show before the copy starts.
        TimerUpdate.Enabled = True
    End Sub


    Private Sub TimerUpdate_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerUpdate.Tick
        ' Both timers are turned off so a load tick cannot run while the executable is being
        ' replaced.
        TimerUpdate.Enabled = False
        TimerLoad.Enabled = False
        Me.Enabled = False
        ProgressBar.Value = 0
        lblwait.Text = "UPDATING......."
        lblwait.Visible = True
        ProgressBar.Visible = True
        Dim X As Long
        ' The first half of the progress bar is just paced with VsExt.WaitSmall before the copy;
        ' the second half follows it.
        For X = 1 To 50
            ProgressBar.Refresh()
            Me.Refresh()
            VsExt.WaitSmall()
            ProgressBar.Value = X

        Next X

        ' VsExt.KillOff is called with the target path before FileCopy overwrites SSI.EXE with
        ' GI.exe from the same folder.
        VsExt.KillOff(APPPATH & "\SSI.EXE")
        FileCopy(APPPATH & "\GI.exe", APPPATH & "\SSI.EXE")
        For X = 50 To 100
            VsExt.WaitSmall()
            ProgressBar.Refresh()
            Me.Refresh()
            ProgressBar.Value = X

        Next X
        lblwait.Visible = False
        MsgBox("Update complete.. Please restart program.", MsgBoxStyle.Information)
        Me.Enabled = True
        ' The form closes after the message, so the user has to start the copied program again.
        Me.Close()
    End Sub


    Private Sub BtnDelOld_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelOld.Click
        FrmKillOldData.Show()
    End Sub

    Private Sub BtnGO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGO.Click
        FrmGo.Show()
    End Sub

    Private Sub BtnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRefresh.Click
        ' Refresh reuses the TimerLoad path, so it performs the same re-sync and stats update as
        ' start-up.
        TimerLoad.Enabled = True
    End Sub

    ''' <summary>
    ''' End stops the program at once, without raising the form's closing events.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        End
    End Sub

    ''' <summary>
    ''' Same import flow as BtnImportfile_Click.
    ''' </summary>
    Private Sub ImportHostFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportHostFileToolStripMenuItem.Click
        'default the locations of the file dialog
        OpenFileDialog1.Filter = "Gmc files (*.gmc)|*.gmc|All files (*.*)|*.*"
        OpenFileDialog1.InitialDirectory = MYDOCS
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        FILETOPROCESS = OpenFileDialog1.FileName
        Me.Enabled = False
        If FILETOPROCESS <> "" Then
            ProcessFile()
        End If
        RefreshStats()
        Me.Enabled = True
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        FrmErrors.Show()
    End Sub

    Private Sub LowerShelfToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LowerShelfToolStripMenuItem.Click
        FrmLowershelf.Show()
    End Sub

    Private Sub PrintJobsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintJobsToolStripMenuItem.Click
        FrmPrintJob.Show()
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        ' Turns the NoSpecial setting on.
        SetGlobal(False, True)
    End Sub

    ''' <summary>
    ''' PriceOrSpec True selects NoPriceDecrease, otherwise NoSpecial. FieldText is the Stock column;
    ''' the System property is the same name, with an s for NoSpecials.
    ''' </summary>
    Private Sub SetGlobal(ByVal PriceOrSpec As Boolean, ByVal SetTo As Boolean)
        Dim FieldText As String, Setting As String
        If PriceOrSpec = True Then
            FieldText = "NoPriceDecrease"
        Else
            FieldText = "NoSpecial"
        End If
        If SetTo = True Then
            Setting = "True"
        Else
            Setting = "False"
        End If
        Dim db As New JetDbExt(DATABASE)
        If FieldText = "NoPriceDecrease" Then
            NoDecOn = SetTo
        Else
            NoSpecOn = SetTo
        End If
        If (MsgBox("Do you wish to also set ALL CURRENT " & FieldText & " for all products to " & Setting & "?", MsgBoxStyle.YesNo)) = MsgBoxResult.Yes Then
            ' Setting is placed into the SQL unquoted, so the Stock column receives a boolean True
            ' or False.
            db.RunSql("Update stock set " & FieldText & " = " & Setting)
        End If
        ' The System row is always updated, whether or not the user chose to change every product.
        db.RunSql("Update [system] Set [Value] = '" & Setting & "' WHERE [Property] = '" & FieldText & If(PriceOrSpec, "", "s") & "'")
        If FieldText = "NoPriceDecrease" Then
            LblNoDec.Visible = SetTo
        Else
            LblNoSpec.Visible = SetTo
        End If
        MsgBox("All Done", MsgBoxStyle.Information)
        db = Nothing
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' Turns the NoSpecial setting off.
        SetGlobal(False, False)
    End Sub

    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        ' Turns the NoPriceDecrease setting on.
        SetGlobal(True, True)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        ' Turns the NoPriceDecrease setting off.
        SetGlobal(True, False)
    End Sub

    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        ' Shell starts the batch file hidden and returns without waiting for it to finish.
        Shell(Start.APPPATH & "\shelp.bat", AppWinStyle.Hide)

    End Sub

    ''' <summary>
    ''' The code treats Checked as the state the user has just chosen. Unticking asks for
    ''' confirmation and re-ticks the box if declined; ticking writes 'Y' only when
    ''' ObneVel.AlignGroups returns True and otherwise unticks the box.
    ''' </summary>
    Private Sub ChkGrp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkGrp.Click
        Dim db As New JetDbExt(Start.DATABASE)
        If ChkGrp.Checked = False Then
            If MsgBox("Are you sure you wish to no longer align host file Departments and obneVel groups?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                GROUPSALIGNED = False
                db.RunSql("Update [system] set [Value] = 'N' where [Property] = 'AlignGroups'")
                ChkGrp.Checked = False
            Else
                ChkGrp.Checked = True

            End If
        Else
            If ObneVel.AlignGroups() Then
                ChkGrp.Checked = True
                db.RunSql("Update [system] set [Value] = 'Y' where [Property] = 'AlignGroups'")
                GROUPSALIGNED = True
                MsgBox("Operation successful", MsgBoxStyle.Information)
            Else
                ChkGrp.Checked = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' The alignment setting is saved only from the Click handler, so when other code sets Checked
    ''' (UpdateObnevelReferences, BtnKillAll), the System table is not written.
    ''' </summary>
    Private Sub ChkGrp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkGrp.CheckedChanged

    End Sub

    Private Sub MenuStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub FrmMain_PaddingChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.PaddingChanged

    End Sub
End Class
