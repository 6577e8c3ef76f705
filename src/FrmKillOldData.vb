''' <summary>
''' Deletes old records once the user picks a cut-off date and confirms. Load disables FrmMain, and
''' both buttons re-enable it before closing the form. The confirmed path removes rows dated before
''' the picked day from six tables through one Jet connection, then re-enables TimerLoad on FrmMain.
''' The shared DeleteDate gets the picked date, or a date one year ahead when the user cancels.
''' </summary>
Public Class FrmKillOldData
    Private Sub BtnDo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDo.Click
        ' DeleteDate is set before the confirmation box, so it keeps the picked date even when the
        ' user answers No.
        DeleteDate = Format(DatePick.Value, "dd/MM/yyyy")
        If MsgBox("Are you sure you wish to clear old data?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.Critical + _
    MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
            Cursor = Cursors.WaitCursor
            Dim db As JetDbExt
            db = New JetDbExt(DATABASE, "Admin", "", "Mode=Share Deny None", True, True)
            ' Every delete uses strict less-than, so rows dated on the picked day itself are kept;
            ' the # marks make the value a Jet date literal.
            db.RunSql("Delete * from DEALS Where DealStartDate < #" & YankFormat(DeleteDate) & "#;")
            db.RunSql("Delete * from PriceChange WHERE DateEdited < #" & YankFormat(DeleteDate) & "#;")
            db.RunSql("Delete * from LowerShelfRecord WHERE SellStartDate < #" & YankFormat(DeleteDate) & "#;")
            db.RunSql("Delete * from PromotionRecord WHERE PromotionSellstart < #" & YankFormat(DeleteDate) & "#;")
            db.RunSql("Delete * from Special2Record WHERE special2sellstart < #" & YankFormat(DeleteDate) & "#;")
            db.RunSql("Delete * from PrintJobs WHERE RecordDate < #" & YankFormat(DeleteDate) & "#;")
            db = Nothing
            FrmMain.Enabled = True
            FrmMain.TimerLoad.Enabled = True
        End If

        ' These lines run whether or not the user confirmed, so closing through this button always
        ' restores the main form.
        Cursor = Cursors.Default
        FrmMain.Enabled = True
        Me.Close()
    End Sub

    Private Sub DtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DtnCancel.Click
        ' Cancel leaves a date one year ahead in DeleteDate, not the picked one.
        DeleteDate = Now.AddYears(1)
        FrmMain.Enabled = True
        Me.Close()
    End Sub

    Private Sub FrmKillOldData_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FrmMain.Enabled = False
    End Sub
End Class
