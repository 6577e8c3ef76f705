
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms on one UI thread, answers its message boxes, and gives each test a
''' fresh Stock.mde and back-office database in a folder of its own, set where FrmMain_Load sets
''' them (the test host's own folder is not the program's).
''' </summary>
Public Module Harness
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private UiThread As Threading.Thread
    Private WithEvents Closer As Timer
    ''' <summary>The text of every message box answered, in order.</summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>Button texts to press on the next message boxes (OK or Yes when empty), or a file name for the next file dialog (Cancel cancels it).</summary>
    Public ReadOnly Answers As New Queue(Of String)
    Public Folder As String
    Public ReadOnly RepoRoot As String = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", ".."))

    Public Sub OnUi(ByVal action As Action)
        If UiThread Is Nothing Then
            UiThread = New Threading.Thread(Sub()
                                                Closer = New Timer() With {.Interval = 50}
                                                Closer.Start()
                                                Do
                                                    Work.Take()()
                                                Loop
                                            End Sub) With {.IsBackground = True}
            UiThread.SetApartmentState(Threading.ApartmentState.STA)
            UiThread.Start()
        End If
        Dim failure As Exception = Nothing
        Dim done As New Threading.ManualResetEventSlim()
        Work.Add(Sub()
                     Try
                         action()
                         Application.DoEvents()
                     Catch ex As Exception
                         failure = ex
                     Finally
                         done.Set()
                     End Try
                 End Sub)
        If Not done.Wait(120000) Then Throw New TimeoutException("The UI thread did not finish")
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    Private Sub Closer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Closer.Tick
        For Each f As Form In Application.OpenForms
            ' Mono's file dialog form: the next answer is the file name typed in, then Save/Open (or Cancel).
            If f.GetType().Name = "DialogForm" AndAlso Answers.Count > 0 Then
                Dim dialog As Object = f.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
                If TypeOf dialog Is FileDialog Then
                    Dim answer As String = Answers.Dequeue()
                    CType(GetType(FileDialog).GetField("fileNameComboBox", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog), ComboBox).Text = answer
                    Dim button As Button = CType(GetType(FileDialog).GetField(If(answer = "Cancel", "cancelButton", "openSaveButton"), BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog), Button)
                    ' Clicked after this tick, so a message box the click opens (replace the file?) is answered too.
                    f.BeginInvoke(New MethodInvoker(AddressOf button.PerformClick))
                    Exit For
                End If
            End If
            If f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                Dim wanted As String = If(Answers.Count > 0, Answers.Dequeue(), "")
                For Each c As Control In f.Controls
                    If TypeOf c Is Button AndAlso (c.Text = wanted OrElse (wanted = "" AndAlso (c.Text = "OK" OrElse c.Text = "Yes"))) Then
                        CType(c, Button).PerformClick()
                        Exit For
                    End If
                Next
                Exit For
            End If
        Next
    End Sub

    ''' <summary>Reads a value on the UI thread (the default form instances belong to it).</summary>
    Public Function OnUi(Of T)(ByVal read As Func(Of T)) As T
        Dim value As T
        OnUi(Sub() value = read())
        Return value
    End Function

    ''' <summary>Pumps the UI thread's messages for a while, so timers on a form get to run.</summary>
    Public Sub Pump(ByVal milliseconds As Integer)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        Do While Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Calls a private member of a form or module, as its event would.</summary>
    Public Function CallPrivate(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Dim t As Type = If(TypeOf target Is Type, CType(target, Type), target.GetType())
        Dim m As MethodInfo = t.GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.Static)
        Try
            Return m.Invoke(If(TypeOf target Is Type, Nothing, target), args)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    Public Function Click(ByVal form As Object, ByVal handler As String) As Object
        Return CallPrivate(form, handler, form, EventArgs.Empty)
    End Function

    ''' <summary>
    ''' A fresh folder with Stock.mde made from the shipped schema and an empty back-office
    ''' database made from the stand-in's schema, holding what its script puts in a new one.
    ''' </summary>
    Public Sub Reset()
        OnUi(Sub()
                 For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form))
                     f.Dispose()
                 Next
                 ' The main window outlives the tests: a load one test left pending (TimerLoad) or a
                 ' window it left disabled is not carried into the next.
                 MainForm.TimerLoad.Enabled = False
                 MainForm.Enabled = True
             End Sub)
        If Folder IsNot Nothing Then IO.Directory.Delete(Folder, True)
        Messages.Clear()
        Answers.Clear()
        Folder = IO.Path.Combine(IO.Path.GetTempPath(), "evlevia-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(IO.Path.Combine(Folder, "docs"))
        Dim here As String = AppDomain.CurrentDomain.BaseDirectory
        RunSql(IO.Path.Combine(Folder, "Stock.mde"), IO.File.ReadAllText(IO.Path.Combine(here, "Stock.sql")))
        RunSql(IO.Path.Combine(Folder, "ObneVel.mde"), IO.File.ReadAllText(IO.Path.Combine(here, "obnevel.sql")) &
               "INSERT INTO Globals (Item, Property) VALUES ('LabelExport', '" & IO.Path.Combine(Folder, "labels.txt") & "');" &
               "INSERT INTO Area (AreaID, Area) VALUES (1, 'Shop'); INSERT INTO Till (TillId, TillTypeID, Number) VALUES (1, 1, 1);")
        ' As FrmMain_Load sets them.
        EvleVia.Start.APPPATH = Folder
        EvleVia.Start.MYDOCS = IO.Path.Combine(Folder, "docs")
        EvleVia.Start.ObneVelExportFileLocation = EvleVia.Start.MYDOCS & "\labels.txt"
        EvleVia.Start.DATABASE = EvleVia.Start.APPPATH & "\Stock.mde"
        EvleVia.Start.SQLCONN = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & EvleVia.Start.DATABASE
        EvleVia.Start.SAMPOSDATALOCATION = IO.Path.Combine(Folder, "ObneVel.mde")
        EvleVia.Start.NoDecOn = False
        EvleVia.Start.NoSpecOn = False
        EvleVia.Start.GROUPSALIGNED = False
        EvleVia.Start.AreaDataset = New DataSet
        EvleVia.Start.TillDataSet = New DataSet
    End Sub

    ''' <summary>Makes the test folder the program's own: SSI.EXE beside the databases.</summary>
    Public Sub InstallProgram()
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SSI.EXE"), IO.Path.Combine(Folder, "SSI.EXE"))
    End Sub

    ''' <summary>Runs SQL straight on a SQLite file, for test data and checks.</summary>
    Public Sub RunSql(ByVal file As String, ByVal sql As String)
        Using c As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & file)
            c.Open()
            Using cmd As New Mono.Data.Sqlite.SqliteCommand(sql, c)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Public Function Query(ByVal file As String, ByVal sql As String) As DataTable
        Using c As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & file)
            c.Open()
            Dim t As New DataTable
            Using a As New Mono.Data.Sqlite.SqliteDataAdapter(sql, c)
                a.Fill(t)
            End Using
            Return t
        End Using
    End Function

    Public Function StockDb(ByVal sql As String) As DataTable
        Return Query(IO.Path.Combine(Folder, "Stock.mde"), sql)
    End Function

    Public Function PosDb(ByVal sql As String) As DataTable
        Return Query(IO.Path.Combine(Folder, "ObneVel.mde"), sql)
    End Function

    Public Function Scalar(ByVal table As DataTable) As Object
        Return If(table.Rows.Count = 0, Nothing, table.Rows(0)(0))
    End Function

    ''' <summary>
    ''' Whether a control is set to show. Visible reads False for every control of the main window,
    ''' which is never shown here, so Mono's own flag is read.
    ''' </summary>
    Public Function Shown(ByVal control As Control) As Boolean
        Return CBool(GetType(Control).GetField("is_visible", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(control))
    End Function

    ''' <summary>The main window, the default instance every form refers to (never shown here).</summary>
    Public ReadOnly Property MainForm() As EvleVia.FrmMain
        Get
            Return EvleVia.My.MyProject.Forms.FrmMain
        End Get
    End Property
End Module
