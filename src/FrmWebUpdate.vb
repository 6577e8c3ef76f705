Imports System.Net

Public Class FrmWebUpdate

    Private Sub FrmWebUpdate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The running version is shown here so that Timer_Tick can compare it with the text
        ' fetched from the server.
        cVersion.Text = (Application.ProductVersion)

    End Sub 'FORM LOAD

    Private Sub getFile(ByVal url As String, ByVal FileName As String)
        My.Computer.Network.DownloadFile(url, FileName)
    End Sub

    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick

        ' The timer disables itself, so the version check runs only once per form load.
        Timer.Enabled = False

        aVersion.Text = GetVersion("http://pos-vendor.example/updates/GI.TXT")

        If aVersion.Text = cVersion.Text Then
            BtnUpdate.Enabled = False
        Else
            BtnUpdate.Enabled = True
        End If

        ' GetVersion swallows every exception and returns an empty string, so an empty result
        ' means the check failed. In that case the update button stays off.
        If aVersion.Text = "" Then
            BtnUpdate.Enabled = False
            WebBrowser1.Visible = False

        End If

    End Sub

    Private Function GetVersion(ByVal url As String) As String

        Dim VersionText As String = ""
        Dim eHttp As WebResponse = Nothing

        Try

            Dim Request As WebRequest = WebRequest.Create(url)
            eHttp = Request.GetResponse
            Dim _Stream As IO.Stream = eHttp.GetResponseStream
            Dim Reader As New IO.StreamReader(_Stream, System.Text.Encoding.GetEncoding("utf-8"))
            ' The buffer is filled in chunks of 256 characters until Read returns 0, and the
            ' chunks are concatenated.
            Dim buffer(256) As [Char]

            Dim Count As Integer = Reader.Read(buffer, 0, 256)
            While Not Count = 0
                VersionText &= New [String](buffer, 0, Count)
                Count = Reader.Read(buffer, 0, 256)
            End While

            ' Trailing NUL characters are trimmed so the comparison with ProductVersion does not
            ' depend on them.
            VersionText = VersionText.TrimEnd(ChrW(0))



        Catch ex As Exception

        Finally
            ' The response is closed in Finally, so it is released on both success and failure.
            If eHttp IsNot Nothing Then eHttp.Close()
        End Try

        Return VersionText


    End Function

    Private Sub BtnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUpdate.Click

        ' The download runs on a later TimerDl tick instead of inside the click handler.
        TimerDl.Enabled = True

    End Sub

    Private Sub TimerDl_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerDl.Tick

        TimerDl.Enabled = False
        BtnUpdate.Enabled = False
        Me.Enabled = False
        LblWait.Visible = True
        ' DoEvents lets the disabled form and the wait label repaint before the blocking download
        ' starts.
        Application.DoEvents()
        Try

            ' Any running copy is ended first so the downloaded file can replace GI.EXE at the
            ' same path.
            VsExt.KillOff(Start.APPPATH & "\GI.EXE")
            getFile("http://pos-vendor.example/updates/GI.EXE", Start.APPPATH & "\GI.EXE")
            LblWait.Visible = False
            VsExt.WaitSmall()
            ' The new executable is started before the main form and this form are closed.
            Shell(IO.Path.Combine(Start.APPPATH, "GI.EXE"), AppWinStyle.NormalFocus)
            FrmMain.Close()
            Me.Close()

        Catch ex As Exception
            ' On failure the controls are restored so the user can try the update again.
            LblWait.Visible = False
            Me.Enabled = True
            BtnUpdate.Enabled = True
            MsgBox("Error " & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
End Class 'CLASS
