''' <summary>
''' Lists deals whose start date is picked from a list. On load the list is filled from DealsDates.
''' The load button builds a query joining Deals to Stock for that date into GridSql, and
''' PopulateGrid binds the result and formats the columns by position. ObnevelCrossCheck then shades
''' rows SpringGreen when their barcode, or their order code where there is no barcode, is found in
''' the database at Start.SAMPOSDATALOCATION. Double-clicking a row passes its order code to FrmPlu
''' through Start.LastOrderCode.
''' </summary>
Public Class FrmDeals

    ''' <summary>
    ''' Written by BtnLoad_Click and read by PopulateGrid, so PopulateGrid must only run after a
    ''' load has set it.
    ''' </summary>
    Private GridSql As String


    Private Sub Deals_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Db As New JetDbExt(Start.DATABASE, "Admin", "", "Mode=read", True, True)
        Dim Ds As DataSet
        Dim Dr As DataRow = Nothing
        Dim Count As Int64
        Ds = Db.GetDataset("Select * from DealsDates")
        ' The count only guards the loop; each row's first column becomes a list item in the order
        ' the dataset returns them.
        Count = Db.Dcount("DealsDates", "")
        If Count > 0 Then
            For Each Dr In Ds.Tables(0).Rows
                DateSelected.Items.Add(Dr.Item(0))
                'DealsDate
            Next
        End If
        Db = Nothing
        Ds = Nothing
        Dr = Nothing

    End Sub
    Private Sub FrmDeals_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize

        ' Setting the form's size below its minimum raises Resize again, so the grid is sized once
        ' more to the corrected form.
        Grid.Left = 0
        Grid.Height = Me.Height - Grid.Top
        Grid.Width = Me.Width - Grid.Left
        If Me.Height < 400 Then
            Me.Height = 400
        End If
        If Me.Width < 650 Then
            Me.Width = 650
        End If
    End Sub
    Private Sub BtnLoad_Click(sender As Object, e As EventArgs) Handles BtnLoad.Click
        ' Text that is not a date leaves GridSql and the grid unchanged.
        If Not IsDate(DateSelected.Text) Then Exit Sub

        GridSql = "SELECT Deals.DateCreated AS [Issued], [Description] & ' ' & [stock].[packsize] AS [Desc], Deals.OrderCode AS [Order Code], Deals.[PLU] AS Barcode, " _
        & "Stock.CartonQty AS [Ctn Qty], Deals.DealCartonCost AS [Deal Ctn Cost], Stock.Cartoncost AS [Std Ctn Cost] ," _
        & " Deals.DealStartDate AS [Start], Deals.DealEndDate AS [Finish] "

        ' The date goes between # delimiters as a Jet date literal, formatted by VsExt.YankFormat.
        GridSql = GridSql & "FROM Deals LEFT JOIN Stock ON Deals.OrderCode = Stock.OrderCode " _
        & "Where Deals.DealStartDate = #" & VsExt.YankFormat(CDate(DateSelected.Text)) & "# " _
        & "ORDER BY Deals.DateCreated;"

        PopulateGrid()

    End Sub
    Private Sub PopulateGrid()
        If Not IsDate(DateSelected.Text) Then Exit Sub

        Grid.DataSource = GetData(GridSql)
        ' Indexes follow the SELECT order: 0 Issued, 1 Desc, 2 Order Code, 3 Barcode, 4 Ctn Qty, 5
        ' Deal Ctn Cost, 6 Std Ctn Cost, 7 Start, 8 Finish. Changing the query's column order
        ' shifts every setting here.
        Grid.Columns(0).Width = 75
        Grid.Columns(1).Width = 184
        Grid.Columns(2).Width = 45
        Grid.Columns(3).Width = 60
        Grid.Columns(4).Width = 30
        Grid.Columns(5).Width = 50
        Grid.Columns(6).Width = 50
        Grid.Columns(7).Width = 70
        Grid.Columns(8).Width = 70
        Grid.Columns(0).DefaultCellStyle.Format = ("d")
        Grid.Columns(5).DefaultCellStyle.Format = "C2"
        Grid.Columns(5).DefaultCellStyle.NullValue = 0
        Grid.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.Columns(6).DefaultCellStyle.Format = "C2"
        ' The LEFT JOIN leaves Stock columns 4 and 6 null when no Stock row matches, and those
        ' cells then show 0.
        Grid.Columns(6).DefaultCellStyle.NullValue = 0
        Grid.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.Columns(4).DefaultCellStyle.NullValue = 0
        Grid.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' Runs after binding because it reads the bound cells.
        ObnevelCrossCheck()
    End Sub
    Private Shared Function GetData(ByVal selectCommand As String) As DataTable
        Dim Db As New JetDbExt(Start.DATABASE, "Admin", "", "Mode=Share Deny None", True, True)
        Return Db.GetDataTable(selectCommand)

    End Function
    Private Sub ObnevelCrossCheck()

        Dim ConnOk As Boolean
        Dim DbObnevel As New JetDbExt(Start.SAMPOSDATALOCATION, "Admin", "DB_PASSWORD_PLACEHOLDER", "Mode=Read", ConnOk, True)
        ' If the second database cannot be opened, no rows are shaded.
        If Not ConnOk Then Exit Sub
        Dim LastRow As Long = 0
        Dim Supp As String
        Dim Barcode As Double
        Dim RowsSinceDoEvents As Integer
        Dim Index As Int64 = 0
        Dim Result As Object
        Supp = ""
        Barcode = 0
        RowsSinceDoEvents = 0
        LastRow = Grid.RowCount() - 1             'Header row taken off
        ' The bound is inclusive, so the last index is Grid.RowCount - 1; an empty grid gives -1
        ' and the loop does not run.
        For Index = 0 To LastRow
            RowsSinceDoEvents += 1
            ' The counter reaches 11 before resetting, so messages are pumped once every 11 rows
            ' to keep the form responsive.
            If RowsSinceDoEvents > 10 Then Application.DoEvents() : RowsSinceDoEvents = 0
            ' Any error on a row is swallowed, so that row stays unshaded and the loop moves on.
            Try
                Barcode = VsExt.Numberate(Grid.Rows(CInt(Index)).Cells(3).Value)
                ' A zero barcode means none could be read, so the order code is matched against
                ' SupplierCode instead.
                If Barcode = 0 Then

                    Supp = Grid.Rows(CInt(Index)).Cells(2).Value
                    ' Single quotes are doubled to keep the order code inside the SQL string
                    ' literal; a non-empty result means a match.
                    Result = DbObnevel.Dlookup("SupplierCode", "Plu", True, False, "SupplierCode = '" & Replace(Supp, "'", "''") & "'")
                    If Result <> "" Then
                        Grid.Rows(CInt(Index)).DefaultCellStyle.BackColor = Color.SpringGreen
                    End If
                Else
                    Result = DbObnevel.Dlookup("Barcode", "[Plu Barcode]", True, False, "Barcode = '" & _
                        Barcode.ToString & "'")
                    If Result <> "" Then
                        Grid.Rows(CInt(Index)).DefaultCellStyle.BackColor = Color.SpringGreen
                    End If

                End If
            Catch ex As Exception
            End Try

        Next
    End Sub

    Private Sub Grid_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellContentClick

    End Sub

    Private Sub Grid_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellDoubleClick
        If Grid.SelectedCells.Count = 0 Then Exit Sub
        ' Cells(2) is the Order Code column.
        Start.LastOrderCode = Grid.CurrentRow.Cells(2).Value
        ' Closing the default instance before showing it makes the form open anew rather than
        ' reuse the one already shown.
        FrmPlu.Close()
        FrmPlu.Show()


    End Sub
End Class
