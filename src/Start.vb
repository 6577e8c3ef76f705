''' <summary>
''' Holds the program's shared settings and data sets, starts the main form, and keeps a two-file
''' registration scheme in the application folder. gis.ICO stores an encoded prefix, a date and a
''' five-digit key, and Rego.bin stores an encoded number|date|name|key record. ReadRegoFile creates
''' gis.ICO on first run and otherwise reads the date, key, name and number back into the Rego
''' globals, while WriteRegoFile saves a registration. CheckRegistration clears those globals and
''' calls ReadRegoFile. It then shows the registration form, with the main form disabled, unless the
''' stored number matches a value computed from the key and name.
''' </summary>
Module Start
    Public LOGFILE, APPPATH, FILETOPROCESS, ADOCONNECT, SQLCONN, DATABASE As String
    Public SAMPOSDSN, MYDOCS, SAMPOSDATALOCATION, SAMPOSSQLCON As String
    Public AreaDataset As New DataSet
    Public TillDataSet As New DataSet
    Public GROUPSALIGNED As Boolean
    Public LastUsedPlu As Long
    Public LastOrderCode As String
    Public HostDate As String
    ''' <summary>
    ''' RegoKey, RegoNumber, RegoName and RegoDate are filled by ReadRegoFile, which
    ''' CheckRegistration calls with these same fields passed ByRef, so the parameters and the
    ''' globals change together.
    ''' </summary>
    Public RegoKey As Double
    Public RegoNumber As Double
    Public RegoName As String
    Public RegoDate As String
    Public NoSpecOn As Boolean
    Public NoDecOn As Boolean
    Public DeleteDate As Date
    Public ImportFirstLine As Boolean
    Public AreaDataRow As DataRow
    Public TillDatarow As DataRow
    Public ObneVelExportFileLocation As String

    Sub Main()
        ' Runs the message loop on the default FrmMain instance; Main returns only when that form
        ' closes.
        Application.Run(FrmMain)
    End Sub

    Sub WriteRegoFile(ByVal oRegoKey As Double, ByVal oRegoNumber As Double, ByVal oRegoName As String, ByVal oDate As String)
        Dim REGOFILE As String = APPPATH & "\Rego.bin"
        Dim RegoString As String
        Dim GISFILE As String = APPPATH & "\gis.ICO"
        Dim i As Long
        Dim BitString As Long

        ' The gis.ICO content is the literal prefix, then today's date as ten dd/MM/yyyy
        ' characters, then the key, which matches the offsets ReadRegoFile slices at.
        Dim SString As String = Format(Now(), "dd/MM/yyyy") & oRegoKey

        ' Fields are joined as number|date|name|key, and ReadRegoFile picks the name and number
        ' back out in this order.
        RegoString = oRegoNumber & "|" & oDate & "|" & oRegoName & "|" & oRegoKey
        RegoString = BitShift(RegoString, True)

        BitString = 0
        i = 0

        SString = BitShift("qwertyuiop" & SString, True)

        BitString = SString.Length

        ' gis.ICO is written only when absent, so an existing date and key are kept;
        ' FileMode.CreateNew would throw if the file already existed.
        If (Not IsFile(GISFILE)) Then
            Dim fRegoStream As IO.FileStream
            Dim sRegoWriter As IO.StreamWriter

            Try

                ' Create the stream to write to the file

                fRegoStream = New System.IO.FileStream(GISFILE, IO.FileMode.CreateNew, IO.FileAccess.Write)

                ' Link a streamwriter to the file stream

                sRegoWriter = New System.IO.StreamWriter(fRegoStream)

                ' Start at the first character

                For i = 0 To BitString - 1
                    ' Write a character...
                    sRegoWriter.Write(SString.Substring(i, 1))

                Next

                ' Always flush the buffer and close the file !!

                sRegoWriter.Flush()
                sRegoWriter.Close()
                fRegoStream.Close()

                sRegoWriter = Nothing
                fRegoStream = Nothing

            Catch Ex As Exception
                MsgBox(Ex.Message)

            End Try
        End If
        BitString = RegoString.Length

        Try

            ' Rego.bin is deleted first because CreateNew below fails on an existing file, so each
            ' save replaces the whole record.
            KillOff(APPPATH & "\Rego.bin")

            Dim fRegoStream As IO.FileStream
            Dim sRegoWriter As IO.StreamWriter

            ' Create the stream to write to the file

            fRegoStream = New System.IO.FileStream(REGOFILE, IO.FileMode.CreateNew, IO.FileAccess.Write)

            ' Link a streamwriter to the file stream

            sRegoWriter = New System.IO.StreamWriter(fRegoStream)

            ' Start at the first character

            For i = 0 To BitString - 1
                ' Write a character...
                sRegoWriter.Write(RegoString.Substring(i, 1))

            Next

            ' Always flush the buffer and close the file !!

            sRegoWriter.Flush()
            sRegoWriter.Close()
            fRegoStream.Close()

            sRegoWriter = Nothing
            fRegoStream = Nothing

        Catch Ex As Exception
            ' Failures are only shown to the user, and the sub then returns with no saved record.
            MsgBox(Ex.Message)

        End Try

    End Sub

    Sub ReadRegoFile(ByRef oRegoKey As Double, ByRef oRegoNumber As Double, ByRef oRegoName As String, ByRef oDate As String)
        Dim REGOFILE As String = APPPATH & "\Rego.bin"
        Dim RegoString As String
        Dim GISFILE As String = APPPATH & "\gis.ICO"
        Dim GISDate As String = ""
        Dim SString As String = ""
        Dim j As Long
        Dim GISKey As String = ""
        Dim BitString As Long
        Dim NewDate As Boolean = False
        Dim i As Long = 0

        ' With no gis.ICO this is treated as a first run: a key and today's date are generated and
        ' written, and the sub exits early, leaving the number and name untouched.
        If Not IsFile(GISFILE) Then
            Try
                NewDate = True
                ' The key is the digits of the current second, hour and weekday joined together,
                ' giving one to five digits; for example, second 7, hour 9 and weekday 3 give 793.
                oRegoKey = Val(DatePart(DateInterval.Second, Now()).ToString & DatePart(DateInterval.Hour, Now()).ToString & DatePart(DateInterval.Weekday, Now()).ToString)

                If oRegoKey.ToString.Length < 5 Then
                    ' Short keys are padded to five digits, first by appending the weekday and
                    ' then by multiplying by ten. Tracing 793 gives 7933, then 79330, and the
                    ' later checks leave it alone. The smallest start, 1, reaches 11000 after the
                    ' five checks.
                    oRegoKey = (oRegoKey * 10) + DatePart(DateInterval.Weekday, Now())

                End If

                If oRegoKey.ToString.Length < 5 Then
                    oRegoKey = (oRegoKey * 10)
                End If

                If oRegoKey.ToString.Length < 5 Then
                    oRegoKey = (oRegoKey * 10)
                End If

                If oRegoKey.ToString.Length < 5 Then
                    oRegoKey = (oRegoKey * 10)
                End If

                If oRegoKey.ToString.Length < 5 Then
                    oRegoKey = (oRegoKey * 10)
                End If

                oDate = Format(Now(), "dd/MM/yyyy")
                RegoKey = oRegoKey
                RegoDate = oDate.ToString
                ' This builds the same layout WriteRegoFile puts in gis.ICO.
                SString = Format(Now(), "dd/MM/yyyy") & oRegoKey
                SString = BitShift("qwertyuiop" & SString, True)
                BitString = SString.Length

                Dim fRegoStream As IO.FileStream
                Dim sRegoWriter As IO.StreamWriter

                ' Create the stream to write to the file

                fRegoStream = New System.IO.FileStream(GISFILE, IO.FileMode.Append, IO.FileAccess.Write)

                ' Link a streamwriter to the file stream

                sRegoWriter = New System.IO.StreamWriter(fRegoStream)
                ' Start at the first character

                For j = 0 To BitString - 1
                    ' Write a character...
                    sRegoWriter.Write(SString.Substring(j, 1))

                Next


                ' Always flush the buffer and close the file !!

                sRegoWriter.Flush()
                sRegoWriter.Close()
                fRegoStream.Close()

                sRegoWriter = Nothing
                fRegoStream = Nothing

            Catch Ex As Exception
                MsgBox(Ex.Message)

            End Try

        End If
        If NewDate Then Exit Sub

        If IsFile(GISFILE) Then
            Try
                ' We now open up the stream reader...
                Using sGISReader As New IO.StreamReader(GISFILE)
                    ' pull out the entire file as a string
                    GISDate = sGISReader.ReadToEnd
                    sGISReader.Close()
                End Using
            Catch Ex As Exception
                MsgBox(Ex.Message)

            End Try
            GISDate = BitShift(GISDate, False)
            ' The last five characters are taken as the key, and characters 10 to 19 as the date,
            ' skipping the ten-character prefix; this relies on the key being exactly five digits,
            ' as generated above.
            GISKey = GISDate.Substring(GISDate.Length - 5, 5)
            GISDate = GISDate.Substring(10, 10)
            oDate = GISDate
            RegoDate = oDate.ToString
            oRegoKey = Numberate(GISKey)
            RegoKey = oRegoKey
        End If

        ' Without Rego.bin, number 0 and an empty name are returned, which makes CheckRegistration
        ' show the registration form.
        If Not IsFile(REGOFILE) Then
            oRegoNumber = 0
            oRegoName = ""
            Exit Sub
        End If

        RegoString = ""
        If IsFile(REGOFILE) Then
            Try
                ' We now open up the stream reader...
                Using sRegoReader As New IO.StreamReader(REGOFILE)
                    ' pull out the entire file as a string
                    RegoString = sRegoReader.ReadToEnd
                    sRegoReader.Close()
                End Using
            Catch Ex As Exception
                MsgBox(Ex.Message)

            End Try
            ' These lines assign the globals rather than the ByRef parameters, so a caller sees
            ' the name and number only when it passes RegoName and RegoNumber themselves, as
            ' CheckRegistration does.
            RegoString = BitShift(RegoString, False)
            RegoName = Chomp(RegoString, "|", 3, "", True)
            RegoNumber = Val(Chomp(RegoString, "|", 1, "", True))

        End If

    End Sub

    Sub CheckRegistration()
        RegoName = ""
        RegoNumber = 0
        RegoKey = 0
        RegoDate = ""

        ReadRegoFile(RegoKey, RegoNumber, RegoName, RegoDate)
        Dim BadName As Boolean = False
        If RegoName.Length > 1 Then
            ' The check passes when key*123 + name length*98765 + the character code of the name's
            ' first letter*89785 equals the stored number; a match exits before the form is shown.
            If (((RegoKey * 123) + (RegoName.Length * 98765) + (Asc(RegoName.Substring(0, 1)) * 89785)) <> RegoNumber) Then
                BadName = False
            Else
                BadName = True
                Exit Sub
            End If
        End If
        ' This is reached for names of one character or fewer, or on a mismatch: the main form is
        ' disabled and the registration form is shown modelessly.
        FrmMain.Enabled = False
        frmRegistration.Show()

    End Sub

    Sub CheckBaseDepts()

    End Sub
End Module
