''' <summary>
''' Runs a 21-day trial check and accepts a registration code. Each TimerLoad tick counts the days
''' since the stored start date and shows either the days remaining or a time-up label. On time-up
''' it also sets NoTimeForYou, which decides whether closing ends the application or re-enables
''' FrmMain. Apply compares the entered code with a value built from the stored key and the entered
''' name, and writes the registration file when they match.
''' </summary>
Public Class frmRegistration
    Dim NoTimeForYou As Boolean

    Private Sub TimerLoad_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerLoad.Tick
        Dim TodaysDate As Date
        Dim ExpiryDate As Date
        Dim Date1 As Double
        Dim Date2 As Double

        ' An empty start date is stamped with today, so a first run counts as day zero.
        If Start.RegoDate.Length = 0 Then
            Start.RegoDate = Format(Now, "dd/MM/yyyy")
        End If

        ExpiryDate = CType(Start.RegoDate, Date)                                                'get start date
        ' Converting through the short date string drops the time of day, so the difference is in
        ' whole days.
        TodaysDate = CType(Now.ToShortDateString, Date)                                         'get today's date

        Date1 = ExpiryDate.ToOADate                                                             'convert start date to serial number
        Date2 = TodaysDate.ToOADate                                                             'convert today's date to serial number

        TxtRegokey.Text = Start.RegoKey
        TxtRegokey.ReadOnly = True
        TxtRegokey.BackColor = Color.LightYellow

        ' For example, a start date of the 1st and today the 15th gives 21 - 14 = 7 days; on day
        ' 21 the result is 0, so time is up.
        If 21 - (Date2 - Date1) > 0 Then
            LblDaysLeft.Text = 21 - Int(Date2 - Date1) & " DAYS REMAINING"
            LblDaysLeft.Visible = True
        Else
            LbTimeup.Visible = True
            NoTimeForYou = True
        End If
    End Sub

    Private Sub Btnclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnclose.Click
        ' With the trial expired, closing shuts the main form and ends the whole application.
        If NoTimeForYou Then
            FrmMain.Close()
            End
            Me.Close()
        Else
            FrmMain.Enabled = True
            Me.Close()
        End If
    End Sub

    Private Sub BtnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnApply.Click
        Start.RegoName = TxtRegoName.Text
        ' The code must be numeric, or this conversion throws before the check runs.
        Start.RegoNumber = CType(TxtRegoCode.Text, Double)

        ' The expected code is the key times 123, plus the name length times 98765, plus the first
        ' letter's character code times 89785, so the name must not be empty.
        If Val(Start.RegoKey) * 123 + TxtRegoName.TextLength * 98765 + Asc(TxtRegoName.Text.ToString.Substring(0, 1)) * 89785 = Val(TxtRegoCode.Text.ToString) Then
            NoTimeForYou = False
            ' The original start date is saved along with the key, number and name.
            Start.WriteRegoFile(Start.RegoKey, Start.RegoNumber, Start.RegoName, Start.RegoDate)
            MsgBox("REGISTRATION SUCCESSFULL", MsgBoxStyle.Information)
            BtnApply.Enabled = False
        Else
            MsgBox("REGISTRATION NOT ACCEPTED")
        End If
    End Sub
End Class
