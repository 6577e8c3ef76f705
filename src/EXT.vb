Imports Microsoft.Win32
Imports System
Module Ext

    Public Function ReadRegistryKey(ByVal Location As String, ByVal Key As String) As String
        Dim REG As RegistryEdit
        Dim sTmp As String = ""
        Dim regreadsttings As String = ""
        REG = New RegistryEdit(Location, Key, False)
        sTmp = REG.RegistryValue
        REG = Nothing
        Return sTmp
    End Function
    Public Function ToDate(ByVal DateAsString As String) As String
        Dim nDate As String = "01/01/2001"
        Dim nDateP As String = ""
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

        If FileName = "" Then Exit Sub

        Dim iColcount As Long
        Dim iRowcount As Long
        Dim slign As Long = 0
        Dim i As Integer = 0
        Dim cString As String = ""
        iRowcount = Grid.Rows.Count - 1
        iColcount = Grid.Columns.Count - 1

        If iRowcount = -1 Then Exit Sub

        Using log As IO.StreamWriter = New IO.StreamWriter(FileName, False)

            For i = 0 To iColcount
                log.Write(Grid.Columns.Item(i).HeaderText & ",")
            Next

            log.WriteLine()
            For slign = 0 To iRowcount
                For i = 0 To iColcount
                    log.Write(Grid.Rows(CInt(slign)).Cells(i).Value & " ,")
                Next
                log.WriteLine("")

            Next

        End Using

    End Sub

    Public Sub AddPrintJob(ByVal OrderCode As String, ByVal Description As String, ByVal Barcode As String, ByVal Price As Double, ByVal RecordDate As DateTime, ByVal Type As String)

        Dim nCount As Long = 0
        Dim StrRec As String
        Dim StrLogDate As String = ""
        Dim TsUs As String
        Dim GetFile As Boolean
        Dim Logfile As Boolean
        TsUs = Start.MYDOCS & "\PrintJob.CSV"
        ' Both files are comma separated, so a comma in the description becomes a space.
        Description = VsExt.CleanString(Description)
        GetFile = VsExt.IsFile(TsUs)

        Logfile = VsExt.IsFile(start.ObneVelExportFileLocation)

        'Create Print File
        Try
            Using log As IO.StreamWriter = New IO.StreamWriter(tsus, getfile)

                'Check If File Exists, if not add the Header 
                If Not GetFile Then
                    StrRec = "OrderCode, Description, Barcode, Price, RecordDate, Type"
                    log.Write(StrRec)
                    log.WriteLine()
                End If
                StrRec = OrderCode & ","
                StrRec = StrRec & Description & ","
                StrRec = StrRec & Barcode & ","
                StrRec = StrRec & Format(Price, "$##0.00").ToString & "," & Format(RecordDate, "dd/MM/yyyy").ToString
                StrRec = StrRec & "," & Type
                log.Write(StrRec)
                log.WriteLine()
                log.Flush()
                log.Close()

            End Using

        Catch ex As Exception
            VsExt.Log("EXT.ADDPRINTJOB (PrintJob.CSV) ERROR: trying to access " & TsUs & "ERR MSG: " & ex.Message)
        End Try


        'Add to Obnevel Captuer File found in Register root
        Try

            Using log As IO.StreamWriter = New IO.StreamWriter(start.ObneVelExportFileLocation, Logfile)

                'Check If File Exists, if not add the Header 
                If Not Logfile Then
                    StrRec = "ECR_STn,BARCODE,PLU,DESCRIPTION,UNIT,GROUP,FAMILY,TAX_RATE,PRICE1,PRICE2,PRICE3,PRICE4,PRICE5,PICTURE_LINK,SUPP_CODE"
                    log.Write(StrRec)
                    log.WriteLine()
                End If
                If ItemGstCode(OrderCode) = "G" Then
                    nCount = 10
                Else
                    nCount = 0
                End If
                StrRec = ("Shop,")
                StrRec = StrRec & Barcode.Trim() & ","
                StrRec = StrRec & OrderCode & ","
                StrRec = StrRec & Description & ","
                StrRec = StrRec & ".,"
                StrRec = StrRec & ItemGroup(OrderCode) & ","
                StrRec = StrRec & ".,"
                StrRec = StrRec & nCount.ToString & ","
                StrRec = StrRec & Format(Price, "###0.00").ToString()
                StrRec = StrRec & ",0.00,0.00,0.00,0.00, ,"
                StrRec = StrRec & OrderCode
                log.Write(StrRec)
                log.WriteLine()
                log.Flush()
                log.Close()

            End Using


        Catch ex As Exception
            VsExt.Log("EXT.ADDPRINTJOB (ObneVel file) ERROR: trying to access " & TsUs & "ERR MSG: " & ex.Message)
        End Try


    End Sub

    Public Function ItemGroup(ByVal OrderCode As String) As String

        Dim sGroup As String

        Dim db, dbu, dbpass, dbmode As String

        db = Start.DATABASE
        dbu = "Admin"
        dbpass = ""
        dbmode = "Mode=READ"

        Dim db2 As New JetDbExt(db, dbu, dbpass, dbmode, True, False)

        sGroup = db2.Dlookup("Department", "Stock", True, False, "OrderCode = '" & Replace(OrderCode, "'", "''") & "'")

        sGroup = VsExt.CleanString(Db2.Dlookup("DepartmentName", "Departmentrecord", True, False, "[DepartmentCode] = '" & Replace(sGroup, "'", "''") & "'"), False)

        Return sGroup

    End Function

    Public Function ItemGstCode(ByVal OrderCode As String) As String

        Dim itemgroup As String

        Dim db, dbu, dbpass, dbmode As String

        db = Start.DATABASE
        dbu = "Admin"
        dbpass = ""
        dbmode = "Mode=READ"

        Dim db2 As New JetDbExt(db, dbu, dbpass, dbmode, True, False)

        itemgroup = db2.Dlookup("GstCode", "Stock", True, False, "OrderCode = '" & Replace(OrderCode, "'", "''") & "'")


        Return itemgroup

    End Function

    Public Function ItemDesc(ByVal OrderCode As String) As String

        Dim itemgroup As String

        Dim db, dbu, dbpass, dbmode As String

        db = Start.DATABASE
        dbu = "Admin"
        dbpass = ""
        dbmode = "Mode=READ"

        Dim db2 As New JetDbExt(db, dbu, dbpass, dbmode, True, False)

        itemgroup = db2.Dlookup("Description", "Stock", True, False, "OrderCode = '" & Replace(OrderCode, "'", "''") & "'")


        Return itemgroup

    End Function


End Module
