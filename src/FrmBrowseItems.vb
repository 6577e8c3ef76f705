''' <summary>
''' Lists every stock item from the BrowseStock query, and highlights rows whose item is in
''' ObneVel.
''' </summary>
Public Class FrmBrowseItems

    Private Sub FrmBrowseItems_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Grid.Left = 0
        Grid.Height = Me.Height - (Grid.Top + 7)
        Grid.Width = Me.Width - (Grid.Left + 5)
        If Me.Height < 400 Then Me.Height = 400
        If Me.Width < 650 Then Me.Width = 650
    End Sub

    Private Sub FrmBrowseItems_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim db As New JetDbExt(DATABASE, "Admin", "", "Mode=Read", True, True)
        ' Column indexes follow StockDataSet.BrowseStock: 0 OrderCode ... 12 InObnevel.
        Grid.DataSource = db.GetDataTable("SELECT * FROM BrowseStock")
        db = Nothing
        ColourObnevelRows()
    End Sub

    Private Sub ColourObnevelRows()
        Dim I As Long
        For I = 0 To Grid.Rows.Count - 1
            If Numberate(Nz(Grid.Rows(I).Cells(12).Value)) = 1 Then Grid.Rows(I).DefaultCellStyle.BackColor = Color.SpringGreen
        Next
    End Sub

    ''' <summary>
    ''' Sorting bound rows does not keep their colours, so green is reapplied here.
    ''' </summary>
    Private Sub Grid_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Grid.ColumnHeaderMouseClick
        ColourObnevelRows()
    End Sub

    Private Sub Grid_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellDoubleClick
        If Grid.SelectedRows.Count = 0 Then Exit Sub
        LastOrderCode = Grid.CurrentRow.Cells(0).Value
        ' Closing first means Show opens a fresh form that picks up the new LastOrderCode.
        FrmPlu.Close()
        FrmPlu.Show()
    End Sub
End Class
