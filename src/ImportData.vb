''' <summary>
''' Turns fixed-width import lines into SQL statement strings, one record type per leading
''' character, for a caller to run against the stock database. ProcessLine reads the first character
''' and hands the line to one parser, which slices fields by position and returns the main
''' statement. Some parsers also return a PreProcessLine that the caller must run first, usually a
''' delete that makes the following insert a replacement. The header record sets the module-level
''' HostDate, which later price-change and new-item records use, so a header must come before them.
''' A few parsers query the database while building SQL, which relies on earlier statements already
''' having been run.
''' </summary>
Module ImportData

    ''' <summary>
    ''' Returns the main SQL for one line, or an empty string when the record builds nothing. Only
    ''' some record types assign PreProcessLine, so for the others it keeps whatever value the
    ''' caller passed in; callers should clear it before each call. Abort and Why are set only by
    ''' '*' records, tType only by 'H' and 'I', and StockCode and Barcode only by 'H'.
    ''' </summary>
    Function ProcessLine(ByVal Line As String, ByRef PreProcessLine As String, Optional ByRef Abort As Boolean = False, Optional ByRef Why As String = "", Optional ByRef tType As String = "", Optional ByRef StockCode As String = "", Optional ByRef Barcode As String = "") As String

        Dim SQL2 As String = ""
        Dim ShortCode As String

        ' An empty line makes Substring throw here, so blank lines must be skipped before this
        ' call.
        ShortCode = Line.Substring(0, 1)

        Select Case ShortCode
            Case "*"
                SQL2 = HeaderTrailer(Line, Abort, Why)
            Case "#"
                SQL2 = Header(Line)
            Case "$"
                SQL2 = Trailer(Line)
            Case "D" 'Plu Record
                SQL2 = DeletePluRecord(Line)
            Case "H"
                SQL2 = ChangePluRecord(Line, StockCode, Barcode)
                tType = "H"
            Case "I"
                SQL2 = NewItemRecord(Line, PreProcessLine)
                tType = "I"
            Case "C"
                SQL2 = ChangeItemRecord(Line)
            Case "G"
                SQL2 = PriceChange(Line, PreProcessLine, "DEC")
            Case "F"
                SQL2 = PriceChange(Line, PreProcessLine, "INC")
            Case "E"
                SQL2 = DealRecord(Line)
            Case "L"
                SQL2 = LowerShelfRecord(Line)
            Case "M"
                SQL2 = PromotionHeaderMessageRecord(Line)
            Case "N"
                SQL2 = PromotionItemMessageRecord(Line)
            Case "P"
                SQL2 = PromotionRecord(Line, PreProcessLine)
            Case "Q"
                SQL2 = Special2Record(Line, PreProcessLine)
            Case "S"
                SQL2 = UpdateSupplierRecord(Line, PreProcessLine)
            Case "T"
                SQL2 = DeleteSupplierRecord(Line)
            Case "A"
                SQL2 = UpdateSubDepartmentRecord(Line, PreProcessLine)
            Case "B"
                SQL2 = DeleteSubDepartmentRecord(Line)
            Case "U"
                SQL2 = UpdateDepartmentRecord(Line, PreProcessLine)
            Case "V"
                SQL2 = DeleteDepartmentRecord(Line)
            ' An unrecognised code is logged and SQL2 stays empty, so the caller gets no statement
            ' and the import continues.
            Case Else
                VsExt.Log("Unknown Line imported: " & Line)
        End Select

        Return SQL2

    End Function

    ''' <summary>
    ''' Builds an insert into HeaderTrailer from a '#' header. It also stores the ten characters at
    ''' offset 4 in the module-level HostDate, which later records reuse.
    ''' </summary>
    Private Function Header(ByVal Line As String) As String
        Dim SQL1 As String
        Dim NoOfRecords As String = ""

        Dim HostF As String = ""
        ' HostDate is shared module state: PriceChange and NewItemRecord read it as the edit and
        ' creation date of their rows.
        HostDate = Line.Substring(4, 10)
        ' Everything from offset 19 to the end of the line becomes the file identifier, so the
        ' line must be at least 19 characters long.
        HostF = Line.Substring(19, Line.Length - 19)

        SQL1 = "Insert into HeaderTrailer (HostDate, HostTime, HostFileIdentifier) values ("
        SQL1 &= "'" & SqlText(HostDate) & "','" & SqlText(NoOfRecords) & "','" & SqlText(HostF) & "');"

        Return SQL1
    End Function

    ''' <summary>
    ''' Builds an update for a '$' trailer that writes the five-character record count at offset 1
    ''' onto a HeaderTrailer row.
    ''' </summary>
    Private Function Trailer(ByVal Line As String) As String
        Dim SQL1 As String
        Dim NoOfRecords As String = ""
        NoOfRecords = Line.Substring(1, 5)

        Dim Acc As New JetDbExt(DATABASE, "Admin", "", "Mode=Share Deny None", True, False)
        ' DMax runs now, while the SQL is being built, and picks the highest ID. The header's
        ' insert must therefore already have been executed, or the count lands on the previous
        ' import's row.
        SQL1 = "Update HeaderTrailer Set NoOfRecords = '" & SqlText(NoOfRecords) & "' WHERE [ID] = " & Acc.DMax("ID", "HeaderTrailer")

        Return SQL1
    End Function

    ''' <summary>
    ''' Handles '*' records, which carry both header and trailer in one code and are told apart by
    ''' length. On the first line of an import it also checks whether this HostDate was imported
    ''' before, and reports that through Abort and Why.
    ''' </summary>
    Private Function HeaderTrailer(ByVal Line As String, Optional ByRef Abort As Boolean = False, Optional ByRef Why As String = "") As String

        Dim SQL1 As String
        Dim Host_Time As String = ""
        Dim HostF As String = ""
        Dim ID As Long
        Dim NoOfRecords As String = ""
        ID = 0

        ' A line longer than 9 characters is treated as a header. A shorter one is a trailer and
        ' must still be at least 7 characters long for the count slice.
        If Line.Length > 9 Then
            HostDate = Line.Substring(8, 6)
            ' The six characters at offset 8 are split in pairs and the last pair gets a "20"
            ' prefix, so "AABBCC" becomes "AA/BB/20CC".
            HostDate = HostDate.Substring(0, 2) & "/" & HostDate.Substring(2, 2) & "/20" & HostDate.Substring(4, 2)
            Host_Time = Line.Substring(14, 4)
            ' Host time is the four characters at offset 14, and everything from offset 18 is the
            ' file identifier. NoOfRecords is still empty at this point.
            HostF = Line.Substring(18, Line.Length - 18)

            SQL1 = "Insert into HeaderTrailer (HostDate, HostTime, HostFileIdentifier, NoOfRecords) values ("
            SQL1 &= "'" & SqlText(HostDate) & "','" & SqlText(Host_Time) & "','" & SqlText(HostF) & "','" & SqlText(NoOfRecords) & "');"
        Else
            ' In the trailer branch HostDate is not reassigned, so it keeps the value the header
            ' set earlier in the same import.
            NoOfRecords = Line.Substring(3, 4)
            Dim Acc As New JetDbExt(DATABASE, "Admin", "", "Mode=Share Deny None", True, False)
            ID = Acc.DMax("ID", "HeaderTrailer")
            ' The count is written as an unquoted number and targets the newest HeaderTrailer row,
            ' so the header insert must already have been run.
            SQL1 = "Update HeaderTrailer Set NoOfRecords = " & NoOfRecords & " WHERE [ID] = " & ID
        End If

        ' ImportFirstLine is module state. It is cleared after the first '*' record so the
        ' duplicate check runs only once per import, and the caller must set it again before the
        ' next file.
        If ImportFirstLine Then
            Dim Acc As New JetDbExt(DATABASE, "Admin", "", "Mode=Read", True, True)
            ' The check runs before this header's own insert is executed, so any match is an
            ' earlier import with the same HostDate, and Abort is raised.
            If Acc.Dcount("HeaderTrailer", "HostDate = '" & SqlText(HostDate) & "'") > 0 Then
                Abort = True
                Why = "Update Already Exists"
            Else
                Abort = False
                Why = ""
            End If
            ImportFirstLine = False
            Acc = Nothing
        End If
        Return SQL1
    End Function

    ''' <summary>
    ''' Handles an 'H' record that re-keys a stock row from an old PLU to a new one. It returns the
    ''' order code and new PLU through StockCode and BarCode for the caller.
    ''' </summary>
    Private Function ChangePluRecord(ByVal Line As String, ByRef StockCode As String, ByRef BarCode As String) As String
        Dim SQL1 As String
        Dim PLU As Double
        Dim OrderCode As String
        Dim OldPLU As Double

        OrderCode = Line.Substring(1, 7).Trim
        ' PLUs are held as Double, so leading zeros are lost: a field "0000000012345" is written
        ' into the SQL as 12345.
        OldPLU = Numberate(Line.Substring(8, 13).Trim)
        PLU = Numberate(Line.Substring(21, 13).Trim)

        ' The row must match both the old PLU and the order code. If either differs, the update
        ' touches no rows and the record has no effect.
        SQL1 = "Update Stock Set PLU = " & PLU & " WHERE (Plu = " & OldPLU & " AND OrderCode = '" & SqlText(OrderCode) & "');"

        StockCode = OrderCode
        ' BarCode is the Double's string form, so it also lacks any leading zeros the file had.
        BarCode = PLU.ToString.Trim

        Return SQL1
    End Function

    ''' <summary>
    ''' Handles a 'D' record. It may queue a print job and then returns a delete for the stock row
    ''' with this order code and PLU.
    ''' </summary>
    Private Function DeletePluRecord(ByVal Line As String) As String
        Dim Acc As New JetDbExt(DATABASE, "Admin", "", "Mode=Share Deny None", True, True)
        Dim SQL1 As String
        Dim OrderCode As String
        Dim PLU As Double

        OrderCode = Line.Substring(1, 7).Trim
        PLU = Numberate(Line.Substring(8, 13).Trim)

        ' The print job is queued right away, while the SQL is only built. Its barcode and price
        ' come from samposplu as it stands before the delete runs, and it is tagged "DELETED".
        If ObneVel.DoesOrderCodeExist(OrderCode) Then Call AddPrintJob(OrderCode, ItemDesc(OrderCode), Acc.Dlookup("barcode", "samposplu", True, False, "[OrderCode] = '" & SqlText(OrderCode) & "'"), CDbl(Acc.Dlookup("Price", "samposplu", False, False, "[Ordercode] = '" & SqlText(OrderCode) & "'")), Now, "DELETED")

        ' The delete needs both order code and PLU to match, so the same order code under a
        ' different PLU is left in place.
        SQL1 = "Delete * From Stock Where ( OrderCode = '" & SqlText(OrderCode) & "' AND PLU = " & PLU & ");"

        Return SQL1
    End Function

    ''' <summary>
    ''' Handles a 'V' record: the three characters at offset 1 are the department code to delete.
    ''' </summary>
    Private Function DeleteDepartmentRecord(ByVal Line As String) As String
        Dim SQL1 As String
        Dim DepartmentCode As String

        DepartmentCode = Line.Substring(1, 3).Trim

        SQL1 = "Delete * From DepartmentRecord Where DepartmentCode = '" & SqlText(DepartmentCode) & "'"

        Return SQL1
    End Function

    ''' <summary>
    ''' Handles a 'U' record as replace-by-key. PreProcessLine deletes any department with the same
    ''' code and the returned SQL inserts the new one, so the caller must run PreProcessLine first,
    ''' or a repeated code leaves duplicates or fails on a key.
    ''' </summary>
    Private Function UpdateDepartmentRecord(ByVal Line As String, ByRef PreProcessLine As String) As String
        Dim SQL1 As String
        Dim DepartmentCode As String
        Dim DepartmentName As String

        DepartmentCode = Line.Substring(1, 3).Trim
        DepartmentName = Line.Substring(4, 12).Trim

        PreProcessLine = "Delete * From DepartmentRecord Where (DepartmentCode = '" & SqlText(DepartmentCode) & "');"
        SQL1 = "INSERT INTO DepartmentRecord (DepartmentCode, DepartmentName) valueS "
        SQL1 &= "('" & SqlText(DepartmentCode) & "','" & SqlText(DepartmentName) & "');"
        Return SQL1
    End Function

    ''' <summary>
    ''' Handles a 'B' record, deleting by the pair of department code (offset 1) and sub-department
    ''' code (offset 4).
    ''' </summary>
    Private Function DeleteSubDepartmentRecord(ByVal Line As String) As String
        Dim SQL1 As String
        Dim DepartmentCode As String
        Dim SubDepartmentCode As String


        DepartmentCode = Line.Substring(1, 3).Trim
        SubDepartmentCode = Line.Substring(4, 3).Trim

        SQL1 = "Delete * From SubDepartmentRecord Where (DepartmentCode = '" & SqlText(DepartmentCode) & "' AND SubDepartmentCode = '" & SqlText(SubDepartmentCode) & "');"
        Return SQL1
    End Function

    ''' <summary>
    ''' Handles an 'A' record as delete-then-insert on the department and sub-department pair. The
    ''' caller runs PreProcessLine before the insert.
    ''' </summary>
    Private Function UpdateSubDepartmentRecord(ByVal Line As String, ByRef PreProcessLine As String) As String
        Dim SQL1 As String
        Dim DepartmentCode As String
        Dim SubDepartmentCode As String
        Dim SubDepartmentName As String

        DepartmentCode = Line.Substring(1, 3).Trim
        SubDepartmentCode = Line.Substring(4, 3).Trim
        ' The name is a fixed 40-character slice at offset 7, so the line must be at least 47
        ' characters long or Substring throws.
        SubDepartmentName = Line.Substring(7, 40).Trim

        PreProcessLine = "Delete * From SubDepartmentRecord Where (DepartmentCode = '" & SqlText(DepartmentCode) & "' AND SubDepartmentCode = '" & SqlText(SubDepartmentCode) & "');"
        SQL1 = "INSERT INTO SubDepartmentRecord (DepartmentCode, subdepartmentCode, SubDepartmentName) valueS "
        SQL1 &= "('" & SqlText(DepartmentCode) & "','" & SqlText(SubDepartmentCode) & "','" & SqlText(SubDepartmentName) & "');"
        Return SQL1
    End Function

    ''' <summary>
    ''' Handles a 'T' record. The whole rest of the line, trimmed, is the supplier code, while 'S'
    ''' records use only six characters; trailing spaces are removed before the match.
    ''' </summary>
    Private Function DeleteSupplierRecord(ByVal Line As String) As String
        Dim SQL1 As String
        Dim SupplierCode As String

        SupplierCode = Line.Substring(1, Line.Length - 1).Trim
        SQL1 = "Delete * From SupplierRecord Where SupplierCode = '" & SqlText(SupplierCode) & "'"
        Return SQL1
    End Function

    ''' <summary>
    ''' Handles an 'S' record as delete-then-insert keyed on the six-character supplier code at
    ''' offset 1. The name is everything after offset 7, passed through CleanString.
    ''' </summary>
    Private Function UpdateSupplierRecord(ByVal Line As String, ByRef PreProcessLine As String) As String
        Dim SQL1 As String
        Dim SupplierCode As String
        Dim SupplierName As String

        SupplierCode = Line.Substring(1, 6).Trim
        SupplierName = CleanString(Line.Substring(7, Line.Length - 7).Trim, False)

        PreProcessLine = "Delete * From SupplierRecord Where Suppliercode = '" & SqlText(SupplierCode) & "'"
        SQL1 = "INSERT INTO SupplierRecord (SupplierCode, SupplierName) valueS "
        SQL1 &= "('" & SqlText(SupplierCode) & "','" & SupplierName & "');"
        Return SQL1
    End Function

    ''' <summary>
    ''' Handles a 'Q' record and uses the same field layout as PromotionRecord. Two costs or prices
    ''' in cents, two date ranges and a single-digit retail multiple are sliced from fixed offsets
    ''' up to character 57, so the line needs at least 58 characters.
    ''' </summary>
    Private Function Special2Record(ByVal Line As String, ByRef PreprocessLine As String) As String

        Dim RecordIdentifier As String
        Dim SQL1 As String
        Dim ORDERCODE As String
        Dim PLU As Double
        Dim Special2CartonCost As Double
        Dim CostStartDate As String
        Dim CostEndDate As String
        Dim Special2RetailMultiple As Long
        Dim Special2SellPrice As Double
        Dim Special2SellStart As String
        Dim Special2SellEnd As String

        RecordIdentifier = "Q"
        ORDERCODE = Line.Substring(1, 7).Trim
        PLU = Numberate(Line.Substring(8, 13).Trim)
        ' Money fields hold cents as whole numbers: "001250" is 1250, and 1250 / 100 gives 12.5.
        Special2CartonCost = (Numberate(Line.Substring(21, 6).Trim) / 100)
        CostStartDate = ToDate(Line.Substring(27, 6).Trim)
        CostEndDate = ToDate(Line.Substring(33, 6).Trim)
        ' The retail multiple is a single character at offset 39. Only multiples 0 to 9 can be
        ' written in this layout.
        Special2RetailMultiple = Numberate(Line.Substring(39, 1))
        Special2SellPrice = (Numberate(Line.Substring(40, 6).Trim) / 100)
        Special2SellStart = ToDate(Line.Substring(46, 6).Trim)
        Special2SellEnd = ToDate(Line.Substring(52, 6).Trim)
        ' The key is order code plus sell start, so a resent special for the same start date
        ' replaces the old row, while specials with other start dates for the item stay.
        PreprocessLine = "Delete * From Special2Record WHERE (( ORDERCODE = '" & SqlText(ORDERCODE) & "') AND (Special2SellStart = #" & YankFormat(Special2SellStart) & "#))"
        SQL1 = "INSERT INTO Special2Record (RecordIdentifier, OrderCode, PLU, Special2CartonCost,"
        SQL1 &= " CostStartDate, CostEndDate, Special2RetailMultiple, Special2SellPrice,"
        SQL1 &= " Special2SellStart, Special2SellEnd) valueS "
        SQL1 &= "('" & RecordIdentifier & "','" & SqlText(ORDERCODE) & "',"
        SQL1 &= PLU & "," & Special2CartonCost & ",#" & YankFormat(CostStartDate) & "#,#" & YankFormat(CostEndDate) & "#,"
        SQL1 &= Special2RetailMultiple & "," & Special2SellPrice & ",#" & YankFormat(Special2SellStart) & "#,#" & YankFormat(Special2SellEnd) & "#);"
        ' A special whose sell end is already past produces nothing: both the insert and its
        ' pre-delete are blanked, so an existing row with the same key is not removed either.
        If Special2SellEnd < Now Then
            SQL1 = ""
            PreprocessLine = ""
        End If
        Return SQL1

    End Function

    ''' <summary>
    ''' Handles a 'P' record with exactly the same offsets, scaling and replace-by-key rule as
    ''' Special2Record, but writes to PromotionRecord.
    ''' </summary>
    Private Function PromotionRecord(ByVal Line As String, ByRef PreProcessLine As String) As String
        Dim RecordIdentifier As String
        Dim SQL As String
        Dim ORDERCODE As String
        Dim PLU As Double
        Dim PromotionCartonCost As Double
        Dim CostStartDate As String
        Dim CostEndDate As String
        Dim PromotionRetailMultiple As Long
        Dim PromotionSellPrice As Double
        Dim PromotionSellStart As String
        Dim PromotionSellEnd As String

        RecordIdentifier = "P"
        ORDERCODE = Line.Substring(1, 7).Trim
        PLU = Numberate(Line.Substring(8, 13).Trim)
        PromotionCartonCost = (Numberate(Line.Substring(21, 6).Trim) / 100)
        CostStartDate = ToDate(Line.Substring(27, 6).Trim)
        CostEndDate = ToDate(Line.Substring(33, 6).Trim)
        PromotionRetailMultiple = Numberate(Line.Substring(39, 1))
        PromotionSellPrice = (Numberate(Line.Substring(40, 6).Trim) / 100)
        PromotionSellStart = ToDate(Line.Substring(46, 6).Trim)
        PromotionSellEnd = ToDate(Line.Substring(52, 6).Trim)
        ' The delete key is order code plus sell start, as in Special2Record.
        PreProcessLine = "Delete * From PromotionRecord WHERE (( ORDERCODE = '" & SqlText(ORDERCODE) & "') AND (PromotionSellStart = #" & YankFormat(PromotionSellStart) & "#))"

        SQL = "INSERT INTO PromotionRecord (RecordIdentifier, OrderCode, PLU, PromotionCartonCost,"
        SQL &= " CostStartDate, CostEndDate, PromotionRetailMultiple, PromotionSellPrice,"
        SQL &= " PromotionSellStart, PromotionSellEnd) valueS "
        SQL &= "('" & RecordIdentifier & "','" & SqlText(ORDERCODE) & "',"
        SQL &= PLU & "," & PromotionCartonCost & ",#" & YankFormat(CostStartDate) & "#,#" & YankFormat(CostEndDate) & "#,"
        SQL &= PromotionRetailMultiple & "," & PromotionSellPrice & ",#" & YankFormat(PromotionSellStart) & "#,#" & YankFormat(PromotionSellEnd) & "#);"
        ' Expired promotions produce no SQL, and their pre-delete is cleared too.
        If PromotionSellEnd < Now Then
            SQL = ""
            PreProcessLine = ""
        End If
        Return SQL

    End Function

    ''' <summary>
    ''' Handles an 'N' record, a free-text message for one order code. It always inserts with no
    ''' pre-delete, so resending the same message adds another row.
    ''' </summary>
    Private Function PromotionItemMessageRecord(ByVal Line As String) As String
        Dim SQL1 As String
        Dim Ordercode As String
        Dim Message As String
        Dim RecordIdentifier As String

        RecordIdentifier = "N"
        Ordercode = Line.Substring(1, 7).Trim
        Message = Line.Substring(8, Line.Length - 8).Trim

        SQL1 = "INSERT INTO PromotionItemMessageRecords (RecordIdentifier, OrderCode, Message) valueS "
        SQL1 &= "('" & RecordIdentifier & "','" & SqlText(Ordercode) & "','" & SqlText(Message) & "');"
        Return SQL1
    End Function

    ''' <summary>
    ''' Handles an 'M' record: everything after the code character is the message. It always
    ''' inserts, so repeats accumulate.
    ''' </summary>
    Private Function PromotionHeaderMessageRecord(ByVal Line As String) As String
        Dim SQL1 As String
        Dim Message As String
        Dim RecordIdentifier As String
        RecordIdentifier = "M"

        Message = Line.Substring(1, Line.Length - 1).Trim
        SQL1 = "INSERT INTO PromotionHeaderMessage (RecordIdentifier, Message) valueS "
        SQL1 &= "('" & RecordIdentifier & "','" & SqlText(Message) & "');"
        Return SQL1
    End Function

    ''' <summary>
    ''' Handles an 'L' record. Its layout has the retail multiple at offset 21, right after the PLU,
    ''' and no cost field, so its offsets differ from promotions from there on.
    ''' </summary>
    Private Function LowerShelfRecord(ByVal Line As String) As String

        Dim SQL1 As String
        Dim RecordIdentifier As String
        Dim ORDERCODE As String
        Dim PLU As Double
        Dim LowerShelfPriceMultiple As Long
        Dim LowerShelfPriceSell As Double
        Dim SellstartDate As String
        Dim SellEndDate As String

        RecordIdentifier = "L"
        ORDERCODE = Line.Substring(1, 7).Trim
        PLU = Numberate(Line.Substring(8, 13).Trim)
        LowerShelfPriceMultiple = Numberate(Line.Substring(21, 1).Trim)
        LowerShelfPriceSell = (Numberate(Line.Substring(22, 6).Trim) / 100)
        SellstartDate = ToDate(Line.Substring(28, 6).Trim)
        SellEndDate = ToDate(Line.Substring(34, 6).Trim)

        ' Unlike promotions, the dates are stored as quoted text rather than # date literals. No
        ' pre-delete or expiry check is done, so every 'L' line adds a row.
        SQL1 = "INSERT INTO LowerShelfRecord (RecordIdentifier, OrderCode, PLU, LowerShelfPriceMultiple, LowerShelfPriceSell, SellstartDate, SellEndDate) valueS "
        SQL1 &= "('" & RecordIdentifier & "','" & SqlText(ORDERCODE) & "'," & PLU & "," & LowerShelfPriceMultiple & "," & LowerShelfPriceSell & ",'" & SqlText(SellstartDate) & "','" & SqlText(SellEndDate) & "');"

        Return SQL1

    End Function

    ''' <summary>
    ''' Handles an 'E' record, a carton-cost deal for an item with a start and end date, using the
    ''' promotion layout's first 39 characters.
    ''' </summary>
    Private Function DealRecord(ByVal Line As String) As String
        Dim SQL1 As String
        Dim RecordIdentifier As String
        Dim ORDERCODE As String
        Dim PLU As Double
        Dim DealCartonCost As Double
        Dim DealstartDate As String
        Dim DealEndDate As String

        RecordIdentifier = "E"
        ORDERCODE = Line.Substring(1, 7).Trim
        PLU = Numberate(Line.Substring(8, 13).Trim)
        DealCartonCost = (Numberate(Line.Substring(21, 6).Trim) / 100)
        DealstartDate = ToDate(Line.Substring(27, 6).Trim)
        DealEndDate = ToDate(Line.Substring(33, 6).Trim)

        SQL1 = "INSERT INTO Deals (RecordIdentifier, OrderCode, PLU, DealCartonCost, DealstartDate, DealEndDate) valueS "
        SQL1 &= "('" & RecordIdentifier & "','" & SqlText(ORDERCODE) & "'," & PLU & "," & DealCartonCost & ",'" & SqlText(DealstartDate) & "','" & SqlText(DealEndDate) & "');"
        ' An expired deal returns empty SQL. No pre-delete exists, so resending a deal that is
        ' still current inserts a second row.
        If DealEndDate < Now Then SQL1 = ""
        Return SQL1

    End Function

    ''' <summary>
    ''' Handles 'F' and 'G' records, which ProcessLine tags "INC" and "DEC". The returned SQL
    ''' updates the item's costs and prices in Stock. PreProcessLine may log the before and after
    ''' values in PriceChange, and reads use HostDate, so the header must have been processed first.
    ''' </summary>
    Private Function PriceChange(ByVal Line As String, ByRef PreProcessLine As String, ByVal IncOrDec As String) As String

        Dim Acc As New JetDbExt(DATABASE, "Admin", "", "Mode=Read", True, True)
        Dim ChangeType As String
        Dim CartonCost As Double
        Dim CartonQty As Double
        Dim NewMinOrderQty As Double
        Dim DateEdited As Date
        Dim RRP As Double
        Dim OrderCode As String
        Dim CostChangeTypeIndicator As String
        Dim OldCartonQty As Long
        Dim OldRRPMultiple As String
        Dim OldRRP As Double
        Dim OldCartonCost As Double
        Dim OldFreightFeeValue As Double
        Dim FreightFeeValue As Double
        Dim FreightFeeFlag As String
        Dim OldMinOrderQty As Long

        Dim RRPMultiple As String
        Dim SuggestedRetailPrice As Double
        Dim StockSQL As String

        Dim Count As Long

        Dim Table As DataTable
        Dim Row As DataRow

        ChangeType = IncOrDec
        OrderCode = Line.Substring(1, 7).Trim
        OldRRPMultiple = ""

        ' Counts the PriceChange rows already logged for this order code on the header's date,
        ' which decides where the "old" values come from.
        Count = Acc.Dcount("PriceChange", "((OrderCode = '" & SqlText(OrderCode) & "') AND (DateEdited = #" & YankFormat(HostDate) & "#))")

        ' For the first change of the day, the old values are read from the current Stock row. No
        ' matching row means they stay zero.
        If Count = 0 Then
            Table = Acc.GetDataTable("Select CartonQty, CartonCost, MinOrderQty, RRP, rrpMultiple, FreightFeeValue FROM Stock WHERE OrderCode = '" & SqlText(OrderCode) & "';")
            For Each Row In Table.Rows
                OldCartonQty = Row("CartonQty").ToString
                OldCartonCost = Row("CartonCost").ToString
                OldRRP = Row("RRP").ToString
                OldRRPMultiple = Row("rrpmultiple").ToString
                OldFreightFeeValue = Row("FreightFeeValue").ToString
            Next
        Else

            ' For a later change on the same day, the old values come from the row already logged.
            ' That keeps the original values from before that day's first change, rather than
            ' those left by an earlier record in the file.
            Table = Acc.GetDataTable("Select OldCtnQty AS CartonQty, OldCtnCost AS CartonCost, OldRRP AS RRP, OldRrpMultiple AS rrpMultiple, OldFreightFee AS FreightFeeValue FROM PriceChange WHERE ((OrderCode = '" & SqlText(OrderCode) & "') AND (DateEdited = #" & YankFormat(HostDate) & "#));")
            For Each Row In Table.Rows
                OldCartonQty = Row("CartonQty").ToString
                OldCartonCost = Row("CartonCost").ToString
                OldRRP = Row("RRP").ToString
                OldRRPMultiple = Row("rrpmultiple").ToString
                OldFreightFeeValue = Row("FreightFeeValue").ToString
            Next


            ' Stock is queried again because the PriceChange row has no MinOrderQty. The loop
            ' below needs a table with that column in both branches.
            Table = Acc.GetDataTable("Select CartonQty, CartonCost, MinOrderQty, RRP, rrpMultiple, FreightFeeValue FROM Stock WHERE OrderCode = '" & SqlText(OrderCode) & "';")

        End If

        ' Old minimum order quantity always comes from Stock, and if several Stock rows share the
        ' order code the last one wins.
        For Each Row In Table.Rows
            OldMinOrderQty = Row("MinOrderQty").ToString
        Next

        ' The multiple is normalised through Numberate so it can be written unquoted into the
        ' insert below.
        OldRRPMultiple = Numberate(OldRRPMultiple).ToString

        Acc = Nothing
        Table = Nothing
        Row = Nothing

        ' Fixed offsets from 21 to 54 give quantities, then cents values divided by 100 and
        ' single-character flags, so the line must be at least 55 characters long. For example, a
        ' carton-cost field "001999" becomes 19.99.
        NewMinOrderQty = Numberate(Line.Substring(21, 4).Trim)
        CartonQty = Numberate(Line.Substring(25, 4).Trim)
        CartonCost = Numberate(Line.Substring(29, 6).Trim) / 100
        RRPMultiple = Line.Substring(35, 1)
        RRP = Numberate(Line.Substring(36, 6).Trim) / 100
        CostChangeTypeIndicator = Line.Substring(42, 1)
        SuggestedRetailPrice = Numberate(Line.Substring(43, 6).Trim) / 100
        FreightFeeValue = Numberate(Line.Substring(49, 5).Trim) / 100
        FreightFeeFlag = Fill(Line.Substring(54, 1).Trim, 1, "%", False)

        DateEdited = Now

        ' Only the first change per item per HostDate is logged, so PriceChange holds at most one
        ' row per order code and date, stamped with HostDate rather than Now.
        If Count = 0 Then
            PreProcessLine = "Insert into Pricechange (Changetype, OrderCode, OldCtnQty, OldCtnCost, OldMinOrderQty, OldRRP, "
            PreProcessLine &= "OldRrpMultiple, OldFreightFee, CtnQty, CtnCost, RRP, RRPMultiple, FreightFee, dateEdited) VALUES ('" & ChangeType & "', "
            PreProcessLine &= "'" & SqlText(OrderCode) & "'," & OldCartonQty & "," & OldCartonCost & "," & OldMinOrderQty & "," & OldRRP & ", "
            PreProcessLine &= OldRRPMultiple & ", " & OldFreightFeeValue & "," & CartonQty & "," & CartonCost & "," & RRP & ", "
            PreProcessLine &= Numberate(RRPMultiple) & "," & FreightFeeValue & ", #" & YankFormat(HostDate) & "#);"
        Else
            PreProcessLine = ""
        End If

        ' Stock is updated on every F or G record, whether or not a log row was written.
        ' DateEdited uses the local clock, not HostDate.
        StockSQL = "UPDATE Stock SET MinorderQty = " & NewMinOrderQty & ", CartonQty = " & CartonQty & ","
        StockSQL &= " CartonCost = " & CartonCost & ", RRPMultiple = '" & SqlText(RRPMultiple) & "', RRP = " & RRP & ","
        StockSQL &= " CostChangeTypeIndicator = '" & SqlText(CostChangeTypeIndicator) & "', SuggestedRetailPrice = " & SuggestedRetailPrice & ","
        StockSQL &= " FreightFeevalue = " & FreightFeeValue & ", freightFeeFlag = '" & SqlText(FreightFeeFlag) & "', DateEdited = #" & YankFormat(DateEdited) & "#"
        StockSQL = StockSQL & " WHERE (Stock.OrderCode = '" & SqlText(OrderCode) & "');"

        Return StockSQL

    End Function

    ''' <summary>
    ''' Handles a 'C' record, which rewrites an existing item's descriptive, grouping and fee
    ''' fields. Its layout has no minimum order, carton or RRP fields, so those Stock columns stay
    ''' as they are and change only through 'F' and 'G' records.
    ''' </summary>
    Private Function ChangeItemRecord(ByVal Line As String) As String

        Dim RecordIdentifier As String
        Dim OrderCode As String
        Dim PLU As Double
        Dim ItemType As String
        Dim WSTCode As String
        Dim Department As String
        Dim SubDepartment As String
        Dim Supplier As String
        Dim Description As String
        Dim PackSize As String
        Dim ShortDesc As String

        Dim SmallLabel As String
        Dim NumberOfLabels As Long
        Dim WeighFlag As String
        Dim ReportGroup1 As String
        Dim ReportGroup2 As String
        Dim Family As String

        Dim WSTExclusiveCartonCost As Double
        Dim GSTCode As String
        Dim GSTValue As Double
        Dim FreightFeeValue As Double
        Dim FreightFeeFlag As String
        Dim LicenceFeevalue As Double
        Dim LicenceFeeFlag As String
        Dim serviceFeevalue As Double
        Dim ServiceFeeFlag As String
        Dim PartCaseFeevalue As Double
        Dim PartCaseFeeFlag As String
        Dim NotForSaleFlag As String
        Dim EnterQtyFlag As String
        Dim EnterPriceFlag As String
        Dim RangeIndicator As String
        Dim PrimaryPLU As String
        Dim SubSection As String
        Dim SupplierReference As String
        Dim PalletQty As Double

        Dim SQL As String


        RecordIdentifier = "C"
        OrderCode = Line.Substring(1, 7).Trim
        ' Unlike NewItemRecord, the line is not padded first, so it needs at least 109 characters
        ' to reach the freight flag at offset 108.
        PLU = Numberate(Line.Substring(8, 13).Trim)
        ItemType = Line.Substring(21, 1)
        WSTCode = Line.Substring(22, 1)
        Department = Line.Substring(23, 3)
        SubDepartment = Line.Substring(26, 3)
        Supplier = Line.Substring(29, 6)

        ' Description, pack size and short description go through CleanString and are later placed
        ' between quotes without SqlText.
        Description = CleanString(Line.Substring(35, 26).Trim, False)
        PackSize = CleanString(Line.Substring(61, 6).Trim, False)
        ShortDesc = CleanString(Line.Substring(67, 12).Trim, False)
        SmallLabel = Line.Substring(79, 1)
        NumberOfLabels = Numberate(Line.Substring(80, 1).Trim)
        WeighFlag = Line.Substring(81, 1)
        ReportGroup1 = Line.Substring(81, 4).Trim
        ReportGroup2 = Line.Substring(85, 3).Trim
        Family = Line.Substring(88, 3).Trim
        WSTExclusiveCartonCost = Numberate(Line.Substring(91, 6).Trim) / 100
        GSTCode = Line.Substring(97, 1).Trim
        GSTValue = Numberate(Line.Substring(98, 5).Trim) / 100
        FreightFeeValue = Numberate(Line.Substring(103, 5).Trim) / 100
        FreightFeeFlag = Fill(Line.Substring(108, 1).Trim, 1, "%", False)

        ' Fields past the freight flag are optional. A line of 111 characters or fewer leaves all
        ' the fee, flag and reference columns at zero or empty, so the update writes over any
        ' earlier values with those.
        If Line.Length > 111 Then
            ' The fields to the end of the record are read even when the line stops short of it.
            Line = Fill(Line, 161, " ", False)
            LicenceFeevalue = Numberate(Line.Substring(109, 5).Trim) / 100
            LicenceFeeFlag = Fill(Line.Substring(114, 1).Trim, 1, "%", False)
            serviceFeevalue = Numberate(Line.Substring(115, 5).Trim) / 100
            ServiceFeeFlag = Fill(Line.Substring(120, 1).Trim, 1, "%", False)
            PartCaseFeevalue = Numberate(Line.Substring(121, 5).Trim) / 100
            PartCaseFeeFlag = Fill(Line.Substring(126, 1).Trim, 1, "%", False)
            NotForSaleFlag = Line.Substring(127, 1).Trim
            EnterQtyFlag = Line.Substring(128, 1).Trim
            EnterPriceFlag = Line.Substring(129, 1).Trim
            RangeIndicator = Line.Substring(130, 1).Trim
            PrimaryPLU = Line.Substring(131, 13).Trim
            SubSection = Line.Substring(144, 3).Trim
            SupplierReference = Line.Substring(147, 10).Trim
            PalletQty = Numberate(Line.Substring(157, 4).Trim)
        Else
            LicenceFeevalue = 0.0
            LicenceFeeFlag = ""
            serviceFeevalue = 0.0
            ServiceFeeFlag = ""
            PartCaseFeevalue = 0.0
            PartCaseFeeFlag = ""
            NotForSaleFlag = ""
            EnterQtyFlag = ""
            EnterPriceFlag = ""
            RangeIndicator = ""
            PrimaryPLU = ""
            SubSection = ""
            SupplierReference = ""
            PalletQty = 0
        End If

        ' The PLU in Stock is set from this record, so a 'C' line can also change an item's PLU,
        ' matched by order code alone.
        SQL = "UPDATE Stock SET PLU = " & PLU & ", ItemType = '" & SqlText(ItemType) & "', WSTCode = '" & SqlText(WSTCode) & "',"
        SQL &= " Department = '" & SqlText(Department) & "',[Sub-Dept] = '" & SqlText(SubDepartment) & "', Supplier = '" & SqlText(Supplier) & "',"
        SQL &= " Description = '" & Description & "', PackSize = '" & PackSize & "', ShortDesc = '" & ShortDesc & "',"
        SQL &= " smalllabel = '" & SqlText(SmallLabel) & "', NumberOfLabels = " & NumberOfLabels & ", ScaleItem = '" & SqlText(WeighFlag) & "',"
        SQL &= " ReportGroup1 = '" & SqlText(ReportGroup1) & "', ReportGroup2 = '" & SqlText(ReportGroup2) & "', Family = '" & SqlText(Family) & "',"
        SQL &= " WstExclusiveCartonCost = " & WSTExclusiveCartonCost & ", GSTCode = '" & SqlText(GSTCode) & "', Gstvalue = " & GSTValue & ","
        SQL &= " FreightFeevalue = " & FreightFeeValue & ", freightFeeFlag = '" & SqlText(FreightFeeFlag) & "', LicenceFeevalue = " & LicenceFeevalue & ","
        SQL &= " LicenceFeeFlag = '" & SqlText(LicenceFeeFlag) & "', serviceFeevalue = " & serviceFeevalue & ", RecordIdentifier = '" & RecordIdentifier & "',"
        SQL &= " ServiceFeeFlag = '" & SqlText(ServiceFeeFlag) & "', PartCaseFeevalue = " & PartCaseFeevalue & ", PartCaseFeeFlag = '" & SqlText(PartCaseFeeFlag) & "',"
        SQL &= " NotForSaleFlag = '" & SqlText(NotForSaleFlag) & "', EnterQtyFlag = '" & SqlText(EnterQtyFlag) & "', EnterPriceFlag = '" & SqlText(EnterPriceFlag) & "',"
        SQL &= " RangeIndicator = '" & SqlText(RangeIndicator) & "', PrimaryPLU = '" & SqlText(PrimaryPLU) & "', SubSection = '" & SqlText(SubSection) & "',"
        ' DateEdited is set to the local time when the SQL is built.
        SQL &= " SupplierReference = '" & SqlText(SupplierReference) & "', PalletQty = " & PalletQty & ", DateEdited = #" & YankFormat(Now) & "#"
        SQL = SQL & " WHERE (Stock.OrderCode = '" & SqlText(OrderCode) & "');"
        Return SQL

    End Function

    ''' <summary>
    ''' Handles an 'I' record as a replace-by-key insert of a full Stock row. PreProcessLine deletes
    ''' any item with the same order code, so the caller must run it first, and an existing item is
    ''' replaced with fresh data.
    ''' </summary>
    Private Function NewItemRecord(ByVal Line As String, ByRef PreProcessLine As String) As String

        Dim RecordIdentifier As String
        Dim OrderCode As String
        Dim PLU As Double
        Dim ItemType As String
        Dim WSTCode As String
        Dim Department As String
        Dim SubDepartment As String
        Dim Supplier As String
        Dim Description As String
        Dim PackSize As String
        Dim ShortDesc As String
        Dim MinOrderQty As Double
        Dim CartonQty As Double
        Dim CartonCost As Double

        Dim RRPMultiple As String
        Dim RRP As Double

        Dim SmallLabel As String
        Dim NumberOfLabels As Long
        Dim WeighFlag As String
        Dim ReportGroup1 As String
        Dim ReportGroup2 As String
        Dim Family As String
        Dim PLUActive As String

        Dim SuggestedRetailPrice As String
        Dim GSTCode As String
        Dim GSTValue As Double
        Dim FreightFeeValue As Double
        Dim FreightFeeFlag As String
        Dim LicenceFeevalue As Double
        Dim LicenceFeeFlag As String
        Dim serviceFeevalue As Double
        Dim ServiceFeeFlag As String
        Dim PartCaseFeevalue As Double
        Dim PartCaseFeeFlag As String
        Dim NotForSaleFlag As String
        Dim EnterQtyFlag As String
        Dim EnterPriceFlag As String
        Dim RangeIndicator As String
        Dim PrimaryPLU As String
        Dim SubSection As String
        Dim SupplierReference As String
        Dim PalletQty As Double

        Dim SQL2 As String
        Dim SNoPriceDecrease As String
        Dim SNoSpecial As String

        ' The module-level NoDecOn and NoSpecOn switches become the literals true or False for the
        ' NoPriceDecrease and NoSpecial columns of every new item.
        If NoDecOn Then SNoPriceDecrease = "true" Else SNoPriceDecrease = "False"
        If NoSpecOn Then SNoSpecial = "true" Else SNoSpecial = "False"

        ' Fill is called with 132 and a space, so the fixed part up to offset 131 can be sliced
        ' from a line that stops short of it.
        Line = Fill(Line, 132, " ", False)
        RecordIdentifier = "I"
        OrderCode = Line.Substring(1, 7).Trim
        PLU = Numberate(Line.Substring(8, 13).Trim)
        ItemType = Line.Substring(21, 1)
        WSTCode = Line.Substring(22, 1)
        Department = Line.Substring(23, 3)
        SubDepartment = Line.Substring(26, 3)
        Supplier = Line.Substring(29, 6)

        Description = CleanString(Line.Substring(35, 26).Trim, False)
        PackSize = CleanString(Line.Substring(61, 6).Trim, False)
        ShortDesc = CleanString(Line.Substring(67, 12).Trim, False)
        MinOrderQty = Numberate(Line.Substring(79, 4).Trim)
        CartonQty = Numberate(Line.Substring(83, 4).Trim)
        CartonCost = Numberate(Line.Substring(87, 6).Trim) / 100
        RRPMultiple = Line.Substring(93, 1).Trim
        RRP = Numberate(Line.Substring(94, 6).Trim) / 100
        SmallLabel = Line.Substring(100, 1)
        NumberOfLabels = Numberate(Line.Substring(101, 1).Trim)
        WeighFlag = Line.Substring(102, 1).Trim
        ReportGroup1 = Line.Substring(103, 4).Trim
        ReportGroup2 = Line.Substring(107, 3).Trim
        Family = Line.Substring(110, 3).Trim
        PLUActive = Line.Substring(113, 1).Trim
        ' Kept as a string but written into the SQL without quotes, so it must read as a number:
        ' "000350" becomes 3.5.
        SuggestedRetailPrice = CStr(Numberate(Line.Substring(114, 6).Trim) / 100)
        GSTCode = Line.Substring(120, 1).Trim
        GSTValue = Numberate(Line.Substring(121, 5).Trim) / 100
        FreightFeeValue = Numberate(Line.Substring(126, 5).Trim) / 100
        FreightFeeFlag = Fill(Line.Substring(131, 1).Trim, 1, "%", False)

        ' Only lines longer than the 132-character fixed part carry the optional fee and reference
        ' block. Shorter ones insert zeros and empty strings for those columns.
        If Line.Length > 132 Then
            ' The fields to the end of the record are read even when the line stops short of it.
            Line = Fill(Line, 184, " ", False)
            LicenceFeevalue = Numberate(Line.Substring(132, 5).Trim) / 100
            LicenceFeeFlag = Fill(Line.Substring(137, 1).Trim, 1, "%", False)
            serviceFeevalue = Numberate(Line.Substring(138, 5).Trim) / 100
            ServiceFeeFlag = Fill(Line.Substring(143, 1).Trim, 1, "%", False)
            PartCaseFeevalue = Numberate(Line.Substring(144, 5).Trim) / 100
            PartCaseFeeFlag = Fill(Line.Substring(149, 1).Trim, 1, "%", False)
            NotForSaleFlag = Line.Substring(150, 1).Trim
            EnterQtyFlag = Line.Substring(151, 1).Trim
            EnterPriceFlag = Line.Substring(152, 1).Trim
            RangeIndicator = Line.Substring(153, 1).Trim
            PrimaryPLU = Line.Substring(154, 13).Trim
            SubSection = Line.Substring(167, 3).Trim
            SupplierReference = Line.Substring(170, 10).Trim
            PalletQty = Numberate(Line.Substring(180, 4).Trim)
        Else
            LicenceFeevalue = 0.0
            LicenceFeeFlag = ""
            serviceFeevalue = 0.0
            ServiceFeeFlag = ""
            PartCaseFeevalue = 0.0
            PartCaseFeeFlag = ""
            NotForSaleFlag = ""
            EnterQtyFlag = ""
            EnterPriceFlag = ""
            RangeIndicator = ""
            PrimaryPLU = ""
            SubSection = ""
            SupplierReference = ""
            PalletQty = 0
        End If

        SQL2 = "INSERT INTO Stock (RecordIdentifier, OrderCode, PLU, ItemType, WSTCode, Department, [Sub-Dept], Supplier,"
        SQL2 &= "Description, PackSize, ShortDesc, MinOrderQty, CartonQty, Cartoncost, RRPMultiple, RRP, SmallLabel,"
        SQL2 &= "NumberOfLabels, WeighFlag, ReportGroup1, ReportGroup2, Family, PLUActive, SuggestedRetailPrice,"
        SQL2 &= " GSTCode, GSTvalue, FreightFeevalue, freightFeeFlag, LicenceFeevalue, LicenceFeeFlag, serviceFeevalue,"
        SQL2 &= " ServiceFeeFlag, PartCaseFeevalue, PartCaseFeeFlag, NotforSaleFlag, EnterQtyFlag, EnterPriceFlag, "
        SQL2 &= "RangeIndicator, PrimaryPLU, SubSection, SupplierReference, PalletQty, DateCreated, NoPriceDecrease, NoSpecial) valueS "

        SQL2 &= "('" & RecordIdentifier & "','" & SqlText(OrderCode) & "'," & PLU & ",'" & SqlText(ItemType) & "','" & SqlText(WSTCode) & "'"
        SQL2 &= ",'" & SqlText(Department) & "','" & SqlText(SubDepartment) & "','" & SqlText(Supplier) & "','" & Description & "'"
        SQL2 &= ",'" & PackSize & "','" & ShortDesc & "'," & MinOrderQty & "," & CartonQty & "," & CartonCost
        SQL2 &= ",'" & SqlText(RRPMultiple) & "'," & RRP & ",'" & SqlText(SmallLabel) & "'"
        SQL2 &= "," & NumberOfLabels & ",'" & SqlText(WeighFlag) & "','" & SqlText(ReportGroup1) & "','" & SqlText(ReportGroup2) & "'"
        SQL2 &= ",'" & SqlText(Family) & "','" & SqlText(PLUActive) & "'," & SuggestedRetailPrice & ",'" & SqlText(GSTCode) & "'," & GSTValue & ","
        SQL2 &= FreightFeeValue & ",'" & SqlText(FreightFeeFlag) & "'," & LicenceFeevalue & ",'" & SqlText(LicenceFeeFlag) & "'"
        SQL2 &= "," & serviceFeevalue & ",'" & SqlText(ServiceFeeFlag) & "'," & PartCaseFeevalue & ",'" & SqlText(PartCaseFeeFlag) & "'"
        SQL2 &= ",'" & SqlText(NotForSaleFlag) & "','" & SqlText(EnterQtyFlag) & "','" & SqlText(EnterPriceFlag) & "','" & SqlText(RangeIndicator) & "'"
        ' DateCreated is the header's HostDate rather than the current time, so items from one
        ' file share a creation date.
        SQL2 &= ",'" & SqlText(PrimaryPLU) & "','" & SqlText(SubSection) & "','" & SqlText(SupplierReference) & "'," & PalletQty & ", #" & YankFormat(HostDate) & "#, " & SNoPriceDecrease & "," & SNoSpecial & ");"
        ' The pre-delete matches on order code only, so any row with that code is removed,
        ' whatever its PLU.
        PreProcessLine = "Delete * From Stock WHERE (OrderCode = '" & SqlText(OrderCode) & "');"

        Return SQL2

    End Function

    ''' <summary>
    ''' Escapes text for a single-quoted SQL literal by doubling each apostrophe: "Baker's" becomes
    ''' "Baker''s". Nothing becomes an empty string instead of throwing.
    ''' </summary>
    Private Function SqlText(ByVal Value As String) As String
        If Value Is Nothing Then Return ""
        Return Value.Replace("'", "''")
    End Function

End Module
