''' <summary>
''' Copies supplier stock items, specials and department groups from the local supplier database
''' (DATABASE) into the till database at SAMPOSDATALOCATION. Each routine opens its own JetDbExt
''' connections and releases them by setting them to Nothing. AddPluViaOrderCode reads a Stock row
''' by order code and hands its fields to AddPLU. AddPLU either links a barcode to an existing PLU
''' or creates the PLU with its register, price-area and per-till rows, calling AddLocally to mark
''' the item in the supplier file. AddToSpecials and AlignGroups write rows for each area or till
''' found at run time, and NextAvailPlu advances the shared LastUsedPlu past numbers already taken.
''' </summary>
Module ObneVel

    Public Function AddPluViaOrderCode(ByVal OrderCode As String, ByVal GroupDesc As String, Optional ByVal Barcode As String = "0") As Boolean
        Dim AccessDB As New JetDbExt(DATABASE, "Admin", "", "Mode=Share Deny None", True, True)
        Dim SamPOSDB As New JetDbExt(SAMPOSDATALOCATION, "Admin", "<password>", "MODE=Read", True, False)
        Dim Retail As Double
 
        Dim Dept As Long
        Dim LongDesc As String
        Dim PackQty As Long = 1
        Dim Gst As Boolean
        Dim CartonQty As String = ""
        Dim CartonCost As Double

        Dim PackSize As String = ""
        Dim ShortDescription As String = ""

        ' The parameter is cleared, so it can never equal "0" and the loop below always replaces
        ' Barcode with the Stock row's PLU column.
        Barcode = ""
        LongDesc = ""

        ' Dept is resolved by matching GroupDesc against the department name column.
        Dept = SamPOSDB.Dlookup("DeptID", "Dept", True, False, "Dept = '" & SqlText(GroupDesc) & "'")

        Dim dt As DataTable
        Dim dr As DataRow = Nothing

        Dim sql As String

        ' lets get the data from the stock file
        sql = "Select PLU, [Description], packsize, [ShortDesc], MinorderQty, CartonQty, CartonCost, RRP, GstCode FROM Stock Where OrderCode = '" & SqlText(OrderCode) & "';"
        dt = AccessDB.GetDataTable(sql)
        ' If no Stock row has this order code, nothing is added and the caller gets False.
        If dt.Rows.Count = 0 Then Return False

        ' If several Stock rows share the order code, each one overwrites the same variables, so
        ' the last row read supplies the values.
        For Each dr In dt.Rows
            If Barcode <> "0" Then
                Barcode = dr!PLU.ToString
            End If
            LongDesc = dr!Description.ToString
            PackSize = dr!PackSize.ToString
            ' Val reads only a leading number, so an empty or non-numeric CartonQty becomes "0",
            ' and the CDbl and CLng calls on it below then get a number.
            CartonQty = Val(dr!CartonQty.ToString).ToString
            ' Unit cost is carton cost over carton quantity, e.g. 24.00 / 12 = 2.00; an empty or
            ' zero CartonQty counts as a carton of one.
            CartonCost = Val(dr!CartonCost.ToString) / IIf(CDbl(CartonQty) > 0, CDbl(CartonQty), 1)
            Retail = CDbl(dr!RRP.ToString)
            ' Only the exact code "G" sets Gst; any other code, including an empty one, leaves it
            ' False.
            If dr!gstcode.ToString = "G" Then
                Gst = True
            Else
                Gst = False
            End If
            ShortDescription = dr!ShortDesc.ToString
        Next

        ' lets add the plu now

        If Not ObneVel.AddPLU(Barcode, Dept, LongDesc, ShortDescription, PackSize, CartonCost, Retail, Gst, OrderCode, PackQty, CLng(CartonQty)) Then
            ' The call above is positional: PackQty (always 1 here) lands in AddPLU's Family
            ' parameter, the carton quantity in its PackQty parameter, the per-unit cost in Cost
            ' and PackSize in Unit.
            VsExt.Log("ADDPLU item failed to add")
            MsgBox("An internal error caused this operation to fail", vbOKOnly + vbExclamation)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Returns True both when the item is created and when its PLU or barcode already exists. It
    ''' returns False when the connection flag is False or the new PLU row cannot be read back. The
    ''' PLU number always comes from the order code; BarCode only decides which table is checked
    ''' first.
    ''' </summary>
    Public Function AddPLU(ByVal BarCode As String, ByVal Dept As Long, ByVal LongDesc As String, ByVal ShortDesc As String, ByVal Unit As String, ByVal Cost As Double, ByVal retail As Double, ByVal GST As Boolean, ByVal OrderCode As String, ByVal Family As Long, ByVal PackQty As Long, Optional ByVal Pkg As String = "CTN") As Boolean
        ' NOTE THAT THE Barcode IS A STRING VAIRABLE
        Dim SamDB As New JetDbExt(SAMPOSDATALOCATION, "Admin", "<password>", "Mode=Share Deny None", AddPLU, False)
        Dim plu As Long = VsExt.Numberate(OrderCode)
        Dim AddToAreas As String
        Dim MainCommandString As String
        Dim PluId As Long = 0
        Dim AddtoTill As String


        ' Lets check the bar code lengths now
        BarCode = VsExt.Numberate(BarCode).ToString.Trim
        If Not AddPLU Then
            ' the ObneVel database could not be opened
            SamDB = Nothing
            Return False
        End If
        ' A barcode of one to six characters with a Numberate value above zero is checked by the
        ' order code's PLU number, not by the barcode itself. Longer barcodes, and any whose value
        ' is zero, go to the barcode table instead.
        If BarCode.Length < 7 And VsExt.Numberate(BarCode) > 0 Then
            ' lets see if the code exists in the Plu
            If SamDB.Dlookup("PLU", "PLU", False, False, "PLU = " & plu) <> 0 Then
                ' plu is already taken
                SamDB = Nothing
                Return True
            End If
            ' A short code whose PLU is free skips the PluId lookup below and goes straight to
            ' creating the item.
            GoTo Plunotfound
        Else
            ' lets see if the code exists in the barcode file
            If SamDB.Dlookup("Barcode", "[PLU Barcode]", True, False, "Barcode = '" & BarCode & "'") <> "" Then
                ' barcode is already taken
                SamDB = Nothing
                Return True
            End If
        End If

        ' Reached only for barcodes not yet in the barcode table; this checks whether the order
        ' code's PLU already exists.
        PluId = SamDB.Dlookup("PluID", "plu", False, False, "[Plu] = " & plu)
        If PluId = 0 Then GoTo Plunotfound
        If PluId <> 0 Then
            ' Plu already being used
            If BarCode.Length > 6 Then
                ' The PLU exists but this barcode does not, so the barcode is attached to the
                ' existing PluId and no new item is created.
                AddtoTill = "Insert into [PLU Barcode] (Barcode, Pluid) Values (" & BarCode & "," & PluId & ");"
                Call SamDB.RunSql(AddtoTill)
            End If
            AddLocally(BarCode, OrderCode, Cost, retail)
            SamDB = Nothing
            Return True
        End If
Plunotfound:
        ' Plu is not in table already
        AddLocally(BarCode, OrderCode, Cost, retail)
        ' lets see if it is in the re-order file yet
        Ext.AddPrintJob(OrderCode, LongDesc, BarCode.ToString, retail, Now, "By User")
        ' O.K. lets add to the Square One back office plu file
        MainCommandString = "Insert into PLU (PLU, LongDescription, Unit, icon, FamilyID, DeptID,SupplierCode, WhenModified, WhenCreated ,PKG, PKGqty, Recipe, Shelf ) " & _
            "VALUES (" & plu & ",'" & SqlText(LongDesc) & "','" & SqlText(Unit) & "','" & "DefaultPlu" & "'," & Family & "," & Dept & ",'" & SqlText(OrderCode) & "', now(), now(),'" & SqlText(Pkg) & "'," & PackQty & ", False, 'SHELF');"
        SamDB.RunSql(MainCommandString)
        ' PluID is assigned by the database, so it is read back by PLU number; every insert below
        ' keys on it.
        PluId = SamDB.Dlookup("PluID", "PLU", False, False, "PLU = " & plu)
        If PluId = 0 Then
            ' If the read-back finds nothing, the add reports failure before any register, area or
            ' till rows are written.
            SamDB.RunSql("Delete * from PLU where PLU = " & plu)
            SamDB = Nothing
            Return False
        End If
        ' lets store the barcode if there is one
        If BarCode.Length > 6 Then
            SamDB.RunSql("Insert into [PLU Barcode] (Barcode,PLUID) Values ('" & BarCode & "'," & PluId & ")")
        End If

        ' The register record uses the short description and takes GST as its taxable flag, so
        ' till tax follows the Stock row's GstCode.
        MainCommandString = "Insert into [Samsung PLU] (PLUID ,RegisterDesc ,Preset ,taxablebytable1 ,inventoryItem) " & _
           "VALUES (" & PluId & ",'" & SqlText(ShortDesc) & "',True ," & GST & " ,true);"

        SamDB.RunSql(MainCommandString)

        Dim PLUandAreaID As String = ""

        For Each AreaDataRow In AreaDataset.Tables(0).Rows
            ' PriceIndex joins area and PluId with a space. For example, area 3 and PluId 1520
            ' give "3 1520", one key per area and PLU pair.
            PLUandAreaID = AreaDataRow("AreaID").ToString.Trim & " " & PluId.ToString.Trim
            AddToAreas = "Insert into [Price List Areas] (AreaID, PriceIndex, PluId, TillPLU, Active, Price1, Price2, Price3, Price4, Price5, Cost, Qty, Par, MinReorderQty) Values "
            AddToAreas += "(" & AreaDataRow("AreaID") & ",'" & PLUandAreaID & "'," & PluId & "," & plu & ","
            ' All five price levels get the same retail. Cost is per unit, Qty starts at 0, and
            ' Par and MinReorderQty both take PackQty.
            AddToAreas += "True ," & retail & ", " & retail & ", " & retail & ", " & retail & ", " & retail & ", " & Cost & " ,0"
            AddToAreas += " ," & PackQty & " ," & PackQty & " );"
            SamDB.RunSql(AddToAreas)
        Next

        ' Now lets do the tills

        Dim IndexNo As Double = 0
        Dim Tillnumber As Long = 0
        For Each TillDatarow In TillDataSet.Tables(0).Rows
            Tillnumber = VsExt.Numberate(TillDatarow("TillId"))
            ' Index packs till and PLU into one number. For example, till 2 and PluId 1520 give
            ' 201520; keys stay distinct per till while PluId is below 100000.
            IndexNo = Tillnumber * 100000 + PluId
            AddtoTill = "Insert into [Plu to Tills] (PluId, TillId, SendToTill, [Index]) VALUES "
            AddtoTill += "(" & PluId & " ," & Tillnumber & " ,True , " & IndexNo & " )"
            SamDB.RunSql(AddtoTill)
        Next
        SamDB = Nothing
        Return True
    End Function

    ''' <summary>
    ''' Moves the shared LastUsedPlu forward until it names a PLU not in the PLU table, leaving the
    ''' result in that variable rather than returning it.
    ''' </summary>
    Public Sub NextAvailPlu()
        ' note: this will only work if this is run when the Samsung is not in use
        Dim Connected As Boolean = False
        Dim SamDB As New JetDbExt(SAMPOSDATALOCATION, "Admin", "<password>", "Mode=Read", Connected, True)
        Dim Checkcount As Long = 0
        Dim foundone As Boolean = False

        If Not Connected Then Exit Sub

nextOne:
        If SamDB.Dlookup("PLU", "PLU", False, False, "PLU = " & LastUsedPlu) <> 0 Then
            ' plu is already taken
            Checkcount += 1
            ' The first 99 taken numbers are stepped past one at a time. From the 100th on, each
            ' step jumps by 0 to 199, and a jump of 0 rechecks the same number.
            If Checkcount < 100 Then
                LastUsedPlu += 1
            Else
                LastUsedPlu = LastUsedPlu + Int(Rnd() * 200)
            End If
        Else
            foundone = True
        End If
        If Not foundone Then GoTo nextOne
        SamDB = Nothing
    End Sub

    ''' <summary>
    ''' Marks the order code's Stock rows as present in the till database with matching price and
    ''' cost. A barcode with a value above zero is added to Samposplu only when it is not already
    ''' there, so repeat calls add no duplicate barcode row.
    ''' </summary>
    Private Sub AddLocally(ByVal Barcode As String, ByVal OrderCode As String, ByVal Cost As Double, ByVal Retail As Double)
        Dim SQL As String
        Dim AccessDB As New JetDbExt(DATABASE, "Admin", "", "Mode=Share Deny None", True, False)
        SQL = "Update Stock set InObnevel = 1, PriceMatch = 1, Costmatch = 1 WHERE OrderCode = '" & SqlText(OrderCode) & "'"
        AccessDB.RunSql(SQL)
        If VsExt.Numberate(Barcode) > 0 Then
            ' we have a bar code then
            If AccessDB.Dlookup("Barcode", "Samposplu", False, False, "Barcode = " & Barcode) = 0 Then
                SQL = "Insert into samposplu (Barcode, Cost, Price) Values (" & Barcode & "," & Cost & "," & Retail & ");"
                AccessDB.RunSql(SQL)
            End If
        End If
        AccessDB = Nothing
    End Sub

    ''' <summary>
    ''' Applies one special price to the item in every row of the Area table, updating an area's
    ''' existing special or inserting a new one.
    ''' </summary>
    Public Sub AddToSpecials(ByVal OrderCode As String, ByVal barcode As String, ByVal StartDate As Date, ByVal EndDate As Date, ByVal Price As Double, Optional ByVal AppendToFile As Boolean = True)

        Dim Connected As Boolean = False
        Dim SamDB As New JetDbExt(SAMPOSDATALOCATION, "Admin", "<password>", "Mode=Share Deny None", Connected, True)
        Dim AreaNo As Long

        Dim sql As String
        Dim Description As String

        Dim ThisRow As DataRow
        Dim dt As DataTable
        Dim PluID As Long
        Dim Specialsgroup As String

        If Not Connected Then Exit Sub

        ' lets find the plu from the barcode
        ' NOTE:   THIS MAY CHANGE IF WE GO TO ORDERCODE
        ' This group name is stamped only on new specials; updated ones keep their old group.
        Specialsgroup = "Added " & Now
        dt = Nothing
        ThisRow = Nothing

        ' Barcodes of seven or more digits are looked up in the barcode table. Shorter ones,
        ' including a zero value, fall back to finding the PLU by its supplier code, which holds
        ' the order code.
        barcode = VsExt.Numberate(barcode).ToString
        If barcode.Length > 6 Then
            PluID = SamDB.Dlookup("PluID", "PLU Barcode", False, False, "Barcode = '" & barcode & "'")
        Else
            PluID = SamDB.Dlookup("PluID", "PLU", False, False, "SupplierCode = '" & SqlText(OrderCode) & "'")
        End If

        ' An item not found in the till database gets no special and no print job.
        If PluID = 0 Then
            SamDB = Nothing
            Exit Sub
        End If

        Description = SamDB.Dlookup("LongDescription", "PLU", True, False, "PLUID = " & PluID)
        ' The print job is dated with StartDate and is skipped when AppendToFile is False.
        If AppendToFile Then Call Ext.AddPrintJob(OrderCode, Description, barcode, Price, StartDate, "User Spec")

        dt = SamDB.GetDataTable("Select AreaId, Area From Area")
        For Each ThisRow In dt.Rows
            AreaNo = ThisRow("AreaID").ToString
            If SamDB.Dlookup("PLUID", "Specials", False, False, "((PLUID = " & PluID & ") AND (AreaID = " & AreaNo & "))") <> 0 Then
                ' Dates go in as #-delimited Jet literals built by YankFormat, and an update also
                ' sets the special active again.
                sql = "Update Specials Set Datestart = #" & VsExt.YankFormat(StartDate) & "#, DateFinish = #" & VsExt.YankFormat(EndDate) & "#, "
                sql += " SpecialPrice = " & Price & ", active = True WHERE ((AreaID = " & AreaNo & ") AND (PluId = " & PluID & "));"
            Else
                ' New specials are written at price level 1.
                sql = "Insert into Specials (PLUID, AreaId, Datestart, DateFinish, PriceLevelNo, SpecialPrice, SpecialsGroup, active)"
                sql += " VALUES (" & PluID & "," & AreaNo.ToString & ",#" & VsExt.YankFormat(StartDate) & "#,#" & VsExt.YankFormat(EndDate) & "#,1 , "
                sql += Price & ",'" & Specialsgroup & "', True);"
            End If
            SamDB.RunSql(sql)
        Next
    End Sub

    Public Function DoesDeptExist(ByVal DeptId As Long) As Boolean
        Dim SamDB As New JetDbExt(SAMPOSDATALOCATION, "Admin", "<password>", "Mode=Read", True, True)
        ' A Dlookup result of 0 is taken to mean no such department.
        If SamDB.Dlookup("DeptId", "Dept", False, False, "DeptId = " & DeptId) = 0 Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Rebuilds till departments from DepartmentRecord rows that have a code, numbering them 1, 2,
    ''' 3 in name order. For example, the alphabetically third name becomes DeptID 3. Because IDs
    ''' follow sort position, adding or removing a supplier department changes the name stored under
    ''' every later DeptID on the next run.
    ''' </summary>
    Public Function AlignGroups() As Boolean
        ' lets check the Groups that we have in the supplier file
        ' there is a upload utility already and that tool should be used
        ' NO TO the idea below
        'In saying that, we could do a "Zap departments" then an update in the supplier via the 
        'tool, then this routine call to re-populate
        Dim DeptName As String = ""
        Dim LoopCount As Long = 0
        Dim Connected As Boolean

        Dim SamDB As New JetDbExt(SAMPOSDATALOCATION, "Admin", "<password>", "Mode=Share Deny None", Connected, True)
        Dim SupplierDataBase As New JetDbExt(DATABASE, "Admin", "", "Mode=Read", True, False)
        If Not Connected Then Return False
        Dim MaxRecords As Long = SupplierDataBase.Dcount("DepartmentRecord", "DepartmentCode <> ''")
        If MaxRecords = 0 Then
            MsgBox("There are no departments in the supplier file to align from as yet. Operation cancelled.", vbInformation)
            SamDB = Nothing
            SupplierDataBase = Nothing
            Return False
        End If
        ' lets see if there is a department in ObneVel
        Dim RecordCount As Long = SamDB.Dcount("Dept", "")
        ' The prompt appears only when the till has more than one department, so a single existing
        ' department is renamed without asking.
        If RecordCount > 1 Then
            If MsgBox("There are already Groups in ObneVel. Do you wish overwrite the names of these with that from this supplier file?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
                SamDB = Nothing
                SupplierDataBase = Nothing
                Return False
            End If
        End If
        Dim dt As DataTable = SupplierDataBase.GetDataTable("Select DepartmentName from DepartmentRecord WHERE DepartmentCode <> '' ORDER BY DepartmentName;")
        Dim DrDept As DataRow

        Dim TillCount As Long = 0
        Dim Tilltable As DataTable = Nothing
        Dim TillRecord As Double = 0
        Dim TilldataRow As DataRow = Nothing
        TillCount = SamDB.Dcount("Till", "")
        Tilltable = SamDB.GetDataTable("Select [TillId],[Number] From [Till]")

        For Each DrDept In dt.Rows
            LoopCount += 1
            DeptName = CleanString(DrDept.Item("DepartmentName"))
            ' A missing DeptID gets a department row, a register row with SendToKp false, and one
            ' Dept to Tills row per till; an existing DeptID only has its name replaced.
            If SamDB.Dlookup("DeptID", "Dept", False, False, "DeptID = " & LoopCount) = 0 Then
                ' record is absent add it
                SamDB.RunSql("Insert into Dept ([DeptID],[Dept],[Icon],[SendToTill]) Values (" & LoopCount.ToString & ",'" & SqlText(DeptName) & "','DefaultDept',True)")
                SamDB.RunSql("Insert into [Samsung Department] ([DeptID],[SendToKp]) VALUES (" & LoopCount & ",false)")
                If TillCount > 0 Then
                    For Each TilldataRow In Tilltable.Rows
                        TillRecord = TilldataRow("TillID")
                        ' Index combines till and department. For example, TillID 2 and DeptID 5
                        ' give 2000005.
                        SamDB.RunSql("Insert into [Dept to Tills] ([DeptID],[tillID],[SendToTill],[Index]) VALUES (" & LoopCount.ToString & "," & TillRecord.ToString & ",True," & TillRecord * 1000000 + LoopCount & ")")
                    Next
                End If
            Else
                ' exists simple update it
                SamDB.RunSql("Update [Dept] SET [Dept] = '" & SqlText(DeptName) & "' WHERE [DeptID] = " & LoopCount)
            End If
        Next
        SamDB = Nothing
        SupplierDataBase = Nothing
        Return True
    End Function

    Public Function DoesOrderCodeExist(ByVal OrderCode As String) As Boolean
        Dim SamDB As New JetDbExt(SAMPOSDATALOCATION, "Admin", "<password>", "Mode=Read", True, True)
        ' An empty string from Dlookup is taken to mean no PLU carries this order code as its
        ' SupplierCode.
        If SamDB.Dlookup("SupplierCode", "PLU", True, False, "Suppliercode = '" & SqlText(OrderCode) & "'") = "" Then
            Return False
        Else
            Return True
        End If
    End Function

    ' doubles single quotes so a value can sit inside a quoted SQL literal
    Private Function SqlText(ByVal Value As String) As String
        ' Nothing becomes an empty string, which still concatenates into an empty '' literal.
        If Value Is Nothing Then Return ""
        Return Value.Replace("'", "''")
    End Function

End Module
