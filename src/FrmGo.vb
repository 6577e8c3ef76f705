Imports System.IO
Public Class FrmGo

    ''' <summary>
    ''' Places this form 50 pixels below and 100 pixels right of FrmMain's top-left corner and
    ''' disables FrmMain, so the user can't work in the main window while updates are handled here.
    ''' </summary>
    Private Sub FrmGo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.Top = FrmMain.Top + 50
        Me.Left = FrmMain.Left + 100
        FrmMain.Enabled = False
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' This is the only handler in this form that enables FrmMain again and restarts its TimerLoad
    ''' after Load disabled it.
    ''' </summary>
    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click

        FrmMain.Enabled = True
        FrmMain.TimerLoad.Enabled = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs three stages in a fixed order: price changes, then promotions, then specials. Each
    ''' stage first copies its pending rows into PrintJobs, then works through a "ToProcess" source
    ''' row by row, then marks its source rows Processed. After the three stages it finds the label
    ''' export path and exports the PrintJob rows through AddPrintJob. Every stage selects on
    ''' Processed = False, so each Processed update must come after the insert and loop that read
    ''' those rows.
    ''' </summary>
    Private Sub Go()
        'This sub processes updates and exports labels and print jobs etc.

        Dim StockDb As New JetDbExt(DATABASE, "Admin", "", "Mode=Share Deny None", True, True)

        Dim ObneVelConnected As Boolean
        ' ObneVelConnected is read right after construction. If it is False, the sub exits before
        ' any button is disabled or any table is changed.
        Dim ObneVelDb As New JetDbExt(SAMPOSDATALOCATION, "Admin", "YOUR_OBNEVEL_PASSWORD", "Mode=Share Deny None", ObneVelConnected, True)
        If Not ObneVelConnected Then
            MsgBox("Unable to connect to ObneVel database", MsgBoxStyle.Critical)
            StockDb = Nothing
            ObneVelDb = Nothing
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        ' Ensure user cannot process something twice by clicking on this button twice or clicking skip before go
        BtnClose.Enabled = False
        BtnGo.Enabled = False
        BtnSkip.Enabled = False
        Dim SQL2 As String
        Dim dTable As DataTable
        Dim i As Long = 0
        Dim ExpCount As Long
        Dim Plu_ID As Long = 0
        Dim NewPrice As Double = 0
        Dim Barcode As String = ""
        Dim OrderCode As String = ""
        Dim itemcost As Double = 0.0
        Dim newcost1 As Double = 0.0
        Dim cartonqty As Double = 0.0
        ' StartD and EndD start as Now but are overwritten for each promotion or special row
        ' before they are used.
        Dim StartD As Date = Now
        Dim EndD As Date = Now

        Pbar1.Value = 0
        Pbar1.Visible = True


        Dim dRow As DataRow = Nothing

        ' Each repair row copies the current Stock values as both old and new, typed 'INC'. It
        ' must be inserted before the print job insert and the PriceChangeToProcess loop so those
        ' steps pick it up and reset the ObneVel price to RRP.
        If ChkRepair.Checked = True Then
            'Adjust pricing where samposplu.price < stock.rrp (AutoFix )
            StockDb.RunSql("INSERT INTO PriceChange ( OrderCode, ChangeType, OldCtnQty, OldCtnCost, OldMinOrderQty, OldRRP, OldRRPMultiple, FreightFee, CtnQty, CtnCost, RRP, RRPMultiple )SELECT Stock.OrderCode, 'INC' AS Expr1, Stock.CartonQty, Stock.Cartoncost, Stock.MinOrderQty, Stock.RRP, Stock.RRPMultiple, Stock.FreightFeeValue, Stock.CartonQty, Stock.Cartoncost, Stock.RRP, Stock.RRPMultiple FROM Stock INNER JOIN samposplu ON Stock.OrderCode = samposplu.OrderCode WHERE (((samposplu.Price)<[stock].[rrp]));")
        End If

        ' HostDate is cross-joined with the other tables, so each inserted print job takes its
        ' RecordDate from HostDate rather than from the clock.
        SQL2 = "INSERT INTO PrintJobs ( Type, OrderCode, Description, Price, Barcode, Exported, RecordDate ) "
        SQL2 = SQL2 & "SELECT 'Price chg' AS ChangeType, PriceChange.OrderCode, [Stock].[Description] & ' ' & "
        SQL2 = SQL2 & "[stock].[PackSize] AS Description, PriceChange.RRP, Str([stock].[PLU]) AS BC, False AS Expr1, HostDate.HostDate "
        SQL2 = SQL2 & "FROM HostDate, PriceChange INNER JOIN Stock ON PriceChange.OrderCode = Stock.OrderCode "
        ' A decrease on an item marked NoPriceDecrease gets no label. Only items flagged InObnevel
        ' = 1 are queued.
        SQL2 = SQL2 & "WHERE (((PriceChange.Processed)=False) AND ([Stock].[InObnevel] = 1) AND (NOT(([PriceChange].[ChangeType]='DEC') ANd ([Stock].[NoPriceDecrease]=True))));"
        StockDb.RunSql(SQL2)
        Pbar1.Value = 10

        ' This count decides whether the loop runs at all and sets the scale of the progress bar.
        Dim PriceChangeCount As Long = StockDb.Dcount("PriceChangeToProcess", "")

        Pbar1.Value = 15

        If PriceChangeCount > 0 Then
            dTable = StockDb.GetDataTable("Select * from PriceChangeToProcess")
            i = 0
            For Each dRow In dTable.Rows
                i = i + 1
                ' The bar runs from 15 toward 95. With PriceChangeCount = 4 and i = 4,
                ' Int(320 / 5) + 15 = 79, so the +1 keeps the last row under 95.
                Pbar1.Value = (Int(i * 80 / (PriceChangeCount + 1)) + 15)

                Barcode = dRow.Item("Barcode").ToString
                OrderCode = dRow.Item("OrderCode").ToString
                NewPrice = CDbl(dRow.Item("RRP"))

                'GET PLUID FROM OBNEVEL
                Plu_ID = ObneVelDb.Dlookup("Pluid", "Plu Barcode", False, False, "Barcode = '" & Replace(Barcode, "'", "''") & "'")
                ' A PluID of 0 from the barcode lookup is taken to mean no Plu Barcode row
                ' matched. The item is then looked up in Plu by its SupplierCode, using the local
                ' OrderCode.
                If Plu_ID = 0 Then Plu_ID = ObneVelDb.Dlookup("PluID", "Plu", False, False, "SupplierCode = '" & Replace(OrderCode, "'", "''") & "'")
                newcost1 = StockDb.Dlookup("Cartoncost", "Stock", False, False, "OrderCode  = '" & Replace(OrderCode, "'", "''") & "'")
                cartonqty = StockDb.Dlookup("CartonQty", "Stock", False, False, "OrderCode  = '" & Replace(OrderCode, "'", "''") & "'")

                ' Val turns a blank or non-numeric ItemCost into 0 instead of raising an error.
                ' The result then goes through RInt with 2.
                itemcost = RInt(Val(dRow.Item("ItemCost").ToString), 2)

                ' With NoPriceDecrease set, the new RRP is written only when it is not below the
                ' current ObneVel Price1; the cost is always written. The first and last branches
                ' run the same updates.
                If dRow.Item("NoPriceDecrease") = False Then
                    ' Each price update writes three places: ObneVel's Price List Areas by PLUID,
                    ' the local samposplu copy by barcode, and the Costmatch/PriceMatch flags on
                    ' Stock.
                    ObneVelDb.RunSql("Update [Price List Areas] set Cost = " & itemcost & ", [Price1] = " & NewPrice & " Where PLUID = " & Plu_ID)
                    StockDb.RunSql("Update samposplu set cost = " & itemcost & ", Price = " & NewPrice & " WHERE barcode = " & Barcode)
                    StockDb.RunSql("Update Stock set Costmatch = 1, PriceMatch = 1 Where OrderCode = '" & Replace(OrderCode, "'", "''") & "'")
                ElseIf NewPrice < ObneVelDb.Dlookup("Price1", "Price List Areas", False, False, "[PLUID] = " & Plu_ID) Then
                    ObneVelDb.RunSql("Update [Price List Areas] set Cost = " & itemcost & " Where PLUID = " & Plu_ID)
                    StockDb.RunSql("Update samposplu set cost = " & itemcost & " WHERE barcode = " & Barcode)
                    StockDb.RunSql("Update Stock set Costmatch = 1 Where OrderCode = '" & Replace(OrderCode, "'", "''") & "'")
                Else
                    ObneVelDb.RunSql("Update [Price List Areas] set Cost = " & itemcost & ", [Price1] = " & NewPrice & " Where PLUID = " & Plu_ID)
                    StockDb.RunSql("Update samposplu set cost = " & itemcost & ", Price = " & NewPrice & " WHERE barcode = " & Barcode)
                    StockDb.RunSql("Update Stock set Costmatch = 1, PriceMatch = 1 Where OrderCode = '" & Replace(OrderCode, "'", "''") & "'")
                End If

            Next
        End If

        ' This marks every unprocessed PriceChange row, including rows the PrintJobs insert
        ' skipped (not InObnevel, or a blocked decrease), so they are not considered again on the
        ' next run.
        StockDb.RunSql("Update PriceChange SET Processed = true WHERE Processed = false ")
        Pbar1.Visible = False
        Lbl1.Text = "ALL DONE......"
        ' DoEvents lets the label and progress bar repaint, because all of this work runs on the
        ' UI thread.
        Application.DoEvents()

        ':::::::PROMOTIONS

        Pbar2.Value = 0
        Pbar2.Visible = True
        Application.DoEvents()


        ' Only promotions whose end date is still in the future, for items in ObneVel and not
        ' marked NoSpecial, get print jobs. The PromotionRecord update further down still marks
        ' the rest as Processed.
        SQL2 = "INSERT INTO PrintJobs ( OrderCode, Barcode, RecordDate, Description, Price, Type )"
        SQL2 = SQL2 & "SELECT Promotionrecord.OrderCode, Promotionrecord.PLU, HostDate.HostDate,"
        SQL2 = SQL2 & " [Stock].[Description] & ' ' & [Stock].[PackSize] AS Descr, Promotionrecord.PromotionSellPrice, 'Promotion' AS [Type] "
        SQL2 = SQL2 & " FROM HostDate, Promotionrecord INNER JOIN Stock ON Promotionrecord.OrderCode = Stock.OrderCode "
        SQL2 = SQL2 & " WHERE (((Promotionrecord.Processed)=False) AND ([Stock].[InObneVel] = 1) AND ((Stock.NoSpecial)=False) AND ([PromotionRecord].PromotionSellend > Now()) );"
        StockDb.RunSql(SQL2)
        Pbar2.Value = 10

        ' This count of unexported Promotion print jobs, not the number of PromotionToProcess
        ' rows, decides whether the promotion loop runs and scales its progress bar.
        ExpCount = StockDb.Dcount("PrintJobs", "[Type] = 'Promotion' AND [Exported] = false")
        Pbar2.Value = 15

        If ExpCount > 0 Then
            dTable = StockDb.GetDataTable("Select * from PromotionToProcess")
            i = 0
            For Each dRow In dTable.Rows
                i = i + 1
                ' Example: ExpCount = 9 and i = 9 gives Int(720 / 10) + 15 = 87.
                Pbar2.Value = (Int(i * 80 / (ExpCount + 1)) + 15)
                Barcode = dRow.Item("Barcode").ToString
                OrderCode = dRow.Item("OrderCode").ToString

                StartD = CDate(dRow.Item("PromotionSellStart"))
                EndD = CDate(dRow.Item("PromotionSellEnd"))
                NewPrice = CDbl(dRow.Item("PromotionSellPrice"))

                ' Each promotion row passes its order code, barcode, sell window and promotion
                ' price to AddToSpecials.
                AddToSpecials(OrderCode, Barcode, StartD, EndD, NewPrice, False)
            Next

        End If

        StockDb.RunSql("Update PromotionRecord SET Processed = true WHERE Processed = false ")
        Pbar2.Visible = False
        Lbl2.Text = "ALL DONE......"
        Application.DoEvents()


        ':::::::SPECIALS

        Pbar3.Value = 0
        Pbar3.Visible = True
        Application.DoEvents()


        ' The filters match the promotion stage: unprocessed rows, InObneVel = 1, NoSpecial False,
        ' and an end date still in the future.
        SQL2 = "INSERT INTO PrintJobs (OrderCode, Barcode, RecordDate, Description, Price, Type) "
        SQL2 = SQL2 & "SELECT Special2Record.OrderCode, Special2Record.PLU, HostDate.HostDate,"
        SQL2 = SQL2 & " [Stock].[Description] & ' ' & [Stock].[PackSize] AS [Descr], Special2Record.Special2SellPrice, 'Special' AS [Type] "
        SQL2 = SQL2 & " FROM HostDate, Special2Record INNER JOIN Stock ON Special2Record.OrderCode = Stock.OrderCode "
        SQL2 = SQL2 & " WHERE (((Special2Record.Processed)=False) AND ([Stock].[InObneVel] = 1) AND ((Stock.NoSpecial)=False) ANd ([Special2Record].Special2SellEnd > now() ));"
        StockDb.RunSql(SQL2)
        Pbar3.Value = 10
        ExpCount = StockDb.Dcount("PrintJobs", "[Type] = 'Promotion' AND [Exported] = false")
        Pbar3.Value = 15

        dTable = StockDb.GetDataTable("Select * from SpecialsToProcess")
        i = 0
        ' In this stage the loop gate and the progress scale come from the actual row count of
        ' SpecialsToProcess.
        ExpCount = dTable.Rows.Count
        If ExpCount > 0 Then
            For Each dRow In dTable.Rows
                i = i + 1

                Pbar3.Value = (Int(i * 80 / (ExpCount + 1)) + 15)
                Barcode = dRow.Item("Barcode").ToString
                OrderCode = dRow.Item("OrderCode").ToString

                StartD = CDate(dRow.Item("Special2SellStart"))
                EndD = CDate(dRow.Item("Special2SellEnd"))
                NewPrice = CDbl(dRow.Item("Special2SellPrice"))

                ' Specials use the same AddToSpecials call as promotions, with the Special2 start,
                ' end and price.
                AddToSpecials(OrderCode, Barcode, StartD, EndD, NewPrice, False)

            Next

        End If

        StockDb.RunSql("Update Special2Record SET Processed = true WHERE Processed = false ")
        Pbar3.Visible = False
        Lbl3.Text = "ALL DONE......"
        Application.DoEvents()
        ' headerTrailer is marked Processed only after all three stages have finished.
        StockDb.RunSql("Update headerTrailer Set Processed = true where Processed = false ")


        ' Work out where the label file is exported to
        Dim ReadOK As Boolean
        ' A separate read-only connection is opened only to read the label export path.
        Dim ObneVelReadDb As New JetDbExt(SAMPOSDATALOCATION, "Admin", "YOUR_OBNEVEL_PASSWORD", "Mode=Read", ReadOK, True)
        If Not ReadOK Then
            ' If ObneVel cannot be opened read-only, labels go to labels.txt in My Documents.
            ObneVelExportFileLocation = MYDOCS & "\labels.txt"
        Else
            ' The path is read from the Globals row whose Item is 'LabelExport'. It is stored in
            ' ObneVelExportFileLocation, which this form sets but does not read itself.
            ObneVelExportFileLocation = ObneVelReadDb.Dlookup("Property", "Globals", True, False, "[Item] = 'LabelExport'")
        End If
        ObneVelReadDb = Nothing

        ' now export the actual price change labels

        If StockDb.Dcount("PrintJob", "") > 0 Then
            ' Rows are read from PrintJob, and each one is passed to AddPrintJob with its price,
            ' record date and type.
            dTable = StockDb.GetDataTable("Select * From [PrintJob]")

            ExpCount = dTable.Rows.Count
            If ExpCount > 0 Then
                For Each dRow In dTable.Rows
                    AddPrintJob(dRow.Item("OrderCode").ToString, dRow.Item("Description").ToString, dRow.Item("Barcode").ToString, dRow.Item("Price"), dRow.Item("RecordDate"), dRow.Item("type").ToString)
                Next
            End If
            ' Flagging every unexported PrintJobs row after the export loop stops the same jobs
            ' from being exported again on a later run.
            StockDb.RunSql("Update PrintJobs Set Exported = true WHERE exported = false")
        Else
            ExpCount = 0
        End If

        StockDb = Nothing
        ObneVelDb = Nothing

        dTable = Nothing
        dRow = Nothing

        Me.Cursor = Cursors.Default
        ' Ensure user cannot process something twice by clicking on this button twice or clicking skip before go
        BtnClose.Enabled = True
        ' After Go finishes, Go and Skip stay disabled and hidden, so each opening of the form
        ' allows at most one Go or Skip; only Close remains.
        BtnGo.Enabled = False
        BtnSkip.Enabled = False
        BtnGo.Visible = False
        BtnSkip.Visible = False
        ' ExpCount here is the number of PrintJob rows exported, or 0 when none existed. That
        ' decides which message is shown.
        If ExpCount > 0 Then
            MsgBox("PRINTJOB.CSV and LABELS.TXT successfully exported." & vbCr & vbCr & ExpCount & " Items Exported", MsgBoxStyle.Information)
        Else
            MsgBox("Nothing to export this week.", MsgBoxStyle.Information)
        End If

    End Sub

    ''' <summary>
    ''' Marks PriceChange, PromotionRecord, Special2Record and headerTrailer rows as Processed
    ''' without updating ObneVel or creating print jobs, so a later Go will not pick up those
    ''' pending rows.
    ''' </summary>
    Private Sub Skip()
        Me.Cursor = Cursors.WaitCursor
        ' Unlike Go, no connection result is checked before the updates run.
        Dim StockDb As New JetDbExt(DATABASE, "Admin", "", "Mode=Share Deny None", True, True)

        StockDb.RunSql("Update PriceChange SET Processed = true WHERE Processed = false ")
        Lbl1.Text = "Cancelled.."
        Me.Cursor = Cursors.Default
        StockDb.RunSql("Update PromotionRecord SET Processed = true WHERE Processed = false ")
        Lbl2.Text = "Cancelled.."
        StockDb.RunSql("Update Special2Record SET Processed = true WHERE Processed = false ")
        Lbl3.Text = "Cancelled.."
        StockDb.RunSql("Update headerTrailer Set Processed = true where Processed = false ")

        BtnGo.Visible = False
        BtnSkip.Visible = False
        ' Ensure user cannot process something twice by clicking on this button twice or clicking skip before go
        StockDb = Nothing
        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Go runs synchronously on the UI thread, so the form only repaints at its DoEvents calls.
    ''' </summary>
    Private Sub BtnGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGo.Click
        Go()
    End Sub

    Private Sub BtnSkip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSkip.Click

        ' Skip marks the pending rows without doing any of their work, so it runs only after the
        ' user answers Yes.
        If MsgBox("Are you certain you wish to bypass processing for this update?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Skip()
        End If

    End Sub

    Private Sub Pbar3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pbar3.Click

    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub
End Class
