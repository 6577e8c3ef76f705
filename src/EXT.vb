Imports Microsoft.Win32
Imports System
Module Ext

    Public Function ReadRegistryKey(ByVal Location As String, ByVal Key As String) As String
        ' The third argument is passed as False, and the string comes back through RegistryValue.
        Dim REG As RegistryEdit
        Dim sTmp As String = ""
        REG = New RegistryEdit(Location, Key, False)
        sTmp = REG.RegistryValue
        REG = Nothing
        Return sTmp
    End Function
    Public Function ToDate(ByVal DateAsString As String) As String
        ' This fixed string is returned whenever the input is not exactly six characters long.
        Dim nDate As String = "01/01/2001"
        Dim nDateP As String = ""
        ' The input is split into three two-character pairs, and "20" is put before the last pair.
        ' For example, "150324" becomes "15/03/2024".
        If DateAsString.Length = 6 Then
            nDateP = DateAsString.Substring(0, 2)
            Dim nDateS As String = DateAsString.Substring(2, 2)
            Dim nDateT As String = DateAsString.Substring(4, 2)
            nDate = nDateP & "/" & nDateS & "/20" & nDateT
            Return nDate
        Else
            Return nDate
        End If
    End Function

    Public Sub GridExport(ByVal Grid As DataGridView, ByVal FileName As String)

        ' An empty file name or a grid with no rows (iRowcount = -1) exits before the StreamWriter
        ' is opened, so no file is created or truncated.
        If FileName = "" Then Exit Sub

        Dim iColcount As Long
        Dim iRowcount As Long
        Dim iRow As Long = 0
        Dim i As Integer = 0
        iRowcount = Grid.Rows.Count - 1
        iColcount = Grid.Columns.Count - 1

        If iRowcount = -1 Then Exit Sub

        ' Passing False overwrites any existing file instead of appending to it.
        Using log As IO.StreamWriter = New IO.StreamWriter(FileName, False)

            For i = 0 To iColcount
                ' Each header is followed by a comma, so the header line ends with a trailing
                ' comma.
                log.Write(Grid.Columns.Item(i).HeaderText & ",")
            Next

            log.WriteLine()
            For iRow = 0 To iRowcount
                For i = 0 To iColcount
                    ' Cells are separated by " ,", and every row also ends with that separator.
                    log.Write(Grid.Rows(CInt(iRow)).Cells(i).Value & " ,")
                Next
                log.WriteLine("")

            Next

        End Using

    End Sub

    Public Sub AddPrintJob(ByVal OrderCode As String, ByVal Description As String, ByVal Barcode As String, ByVal Price As Double, ByVal RecordDate As DateTime, ByVal Type As String)

        Dim TaxRate As Long = 0
        Dim StrRec As String
        Dim PrintJobFile As String
        Dim PrintJobFileExists As Boolean
        Dim LabelsFileExists As Boolean
        PrintJobFile = Start.MYDOCS & "\PrintJob.CSV"
        ' Both files are comma separated, so a comma in the description becomes a space.
        Description = VsExt.CleanString(Description)
        ' Both existence checks run before either file is opened. Each result then serves two
        ' purposes: it chooses between append and create, and it decides whether a header line is
        ' written first.
        PrintJobFileExists = VsExt.IsFile(PrintJobFile)

        LabelsFileExists = VsExt.IsFile(Start.ObneVelExportFileLocation)

        'Create Print File
        Try
            ' The second argument is True when the file already exists, so new records are
            ' appended after the header written on the first call.
            Using log As IO.StreamWriter = New IO.StreamWriter(PrintJobFile, PrintJobFileExists)

                'Check If File Exists, if not add the Header 
                If Not PrintJobFileExists Then
                    StrRec = "OrderCode, Description, Barcode, Price, RecordDate, Type"
                    log.Write(StrRec)
                    log.WriteLine()
                End If
                StrRec = OrderCode & ","
                StrRec = StrRec & Description & ","
                StrRec = StrRec & Barcode & ","
                ' The price is written with a dollar sign, for example 5 gives "$5.00". The date
                ' is written as day/month/year.
                StrRec = StrRec & Format(Price, "$##0.00") & "," & Format(RecordDate, "dd/MM/yyyy")
                StrRec = StrRec & "," & Type
                log.Write(StrRec)
                log.WriteLine()
                log.Flush()
                log.Close()

            End Using

        Catch ex As Exception
            VsExt.Log("EXT.ADDPRINTJOB (PrintJob.CSV) ERROR: trying to access " & PrintJobFile & "ERR MSG: " & ex.Message)
        End Try


        'Add to Obnevel Captuer File found in Register root
        Try

            Using log As IO.StreamWriter = New IO.StreamWriter(Start.ObneVelExportFileLocation, LabelsFileExists)

                'Check If File Exists, if not add the Header 
                If Not LabelsFileExists Then
                    StrRec = "ECR_STn,BARCODE,PLU,DESCRIPTION,UNIT,GROUP,FAMILY,TAX_RATE,PRICE1,PRICE2,PRICE3,PRICE4,PRICE5,PICTURE_LINK,SUPP_CODE"
                    log.Write(StrRec)
                    log.WriteLine()
                End If
                ' Stock items whose GstCode is "G" get a tax rate of 10, and every other code gets
                ' 0.
                If ItemGstCode(OrderCode) = "G" Then
                    TaxRate = 10
                Else
                    TaxRate = 0
                End If
                ' The record fills the 15 header columns in order. UNIT and FAMILY are written as
                ' ".", and PRICE2 to PRICE5 are written as 0.00. PICTURE_LINK is a single space,
                ' and SUPP_CODE repeats the order code.
                StrRec = ("Shop,")
                StrRec = StrRec & Barcode.Trim() & ","
                StrRec = StrRec & OrderCode & ","
                StrRec = StrRec & Description & ","
                StrRec = StrRec & ".,"
                StrRec = StrRec & ItemGroup(OrderCode) & ","
                StrRec = StrRec & ".,"
                StrRec = StrRec & TaxRate.ToString & ","
                ' This price has no currency sign, for example 5 gives "5.00".
                StrRec = StrRec & Format(Price, "###0.00")
                StrRec = StrRec & ",0.00,0.00,0.00,0.00, ,"
                StrRec = StrRec & OrderCode
                log.Write(StrRec)
                log.WriteLine()
                log.Flush()
                log.Close()

            End Using


        Catch ex As Exception
            VsExt.Log("EXT.ADDPRINTJOB (ObneVel file) ERROR: trying to access " & PrintJobFile & "ERR MSG: " & ex.Message)
        End Try


    End Sub

    Public Function ItemGroup(ByVal OrderCode As String) As String

        Dim sGroup As String

        Dim db2 As New JetDbExt(Start.DATABASE, "Admin", "", "Mode=READ", True, False)

        ' The first lookup finds the item's department code in Stock, and the second turns that
        ' code into a department name. Single quotes are doubled so that an apostrophe stays
        ' inside the SQL string literal.
        sGroup = db2.Dlookup("Department", "Stock", True, False, "OrderCode = '" & Replace(OrderCode, "'", "''") & "'")

        sGroup = VsExt.CleanString(db2.Dlookup("DepartmentName", "Departmentrecord", True, False, "[DepartmentCode] = '" & Replace(sGroup, "'", "''") & "'"), False)

        Return sGroup

    End Function

    Public Function ItemGstCode(ByVal OrderCode As String) As String

        Dim db2 As New JetDbExt(Start.DATABASE, "Admin", "", "Mode=READ", True, False)

        Return db2.Dlookup("GstCode", "Stock", True, False, "OrderCode = '" & Replace(OrderCode, "'", "''") & "'")

    End Function

    Public Function ItemDesc(ByVal OrderCode As String) As String

        Dim db2 As New JetDbExt(Start.DATABASE, "Admin", "", "Mode=READ", True, False)

        Return db2.Dlookup("Description", "Stock", True, False, "OrderCode = '" & Replace(OrderCode, "'", "''") & "'")

    End Function


End Module
