''' <summary>
''' Collects general helper routines used across the program: string clean-up and field parsing,
''' number and date formatting, padding, rounding, path splitting, file checks and a text log. The
''' module has no fields, so no state carries over from one call to the next. Some routines build on
''' others. Chomp runs each field through CleanString, Rchomp takes the first word's length from
''' Chomp, and Numberate relies on InstanceCount and NumbersOnly, so changing a lower routine
''' changes the higher ones. Most string routines walk the input one character at a time with
''' 1-based Mid$ and build a new string.
''' </summary>
Module VsExt

    '[List of Permanent Routines Usurped from Older Apps]

    Function Version() As String
        Version = "1.0"
    End Function


    ''' <summary>
    ''' Gives 1 for True and 0 for False as a Short, the reverse of IntToBool.
    ''' </summary>
    Function BoolToInt(ByVal Value As Boolean) As Short
        If Value Then
            BoolToInt = 1
        Else
            BoolToInt = 0
        End If
    End Function

    ''' <summary>
    ''' Only 0 gives False; any other value, including negatives such as -1, gives True.
    ''' </summary>
    Function IntToBool(ByVal Value As Short) As Boolean
        If Value = 0 Then
            IntToBool = False
        Else
            IntToBool = True
        End If
    End Function

    ''' <summary>
    ''' Blocks the calling thread for two seconds; on a UI thread the window stops responding for
    ''' that time.
    ''' </summary>
    Sub Wait()

        System.Threading.Thread.Sleep(2000)

    End Sub

    ''' <summary>
    ''' Blocks the calling thread for 100 milliseconds.
    ''' </summary>
    Sub WaitSmall()

        System.Threading.Thread.Sleep(100)

    End Sub

    ''' <summary>
    ''' DBNull, as read from a database field, becomes an empty string; any other value is converted
    ''' to String and has leading and trailing spaces removed, so " AB " gives "AB".
    ''' </summary>
    Function Nz(ByVal VString As Object) As String

        If IsDBNull(VString) Then
            Nz = ""
        Else
            Nz = Trim$(CType(VString, String))
        End If
    End Function

    ''' <summary>
    ''' DBNull becomes 0; anything else goes through CDbl, which raises an exception for text it
    ''' cannot read as a number.
    ''' </summary>
    Function NzDec(ByVal InputVar As Object) As Double
        If IsDBNull(InputVar) Then
            NzDec = 0
        Else
            NzDec = CDbl(InputVar)
        End If
    End Function

    ''' <summary>
    ''' Multiplies by pi/180, so 180 degrees gives pi and 90 gives pi/2; RtoD reverses it.
    ''' </summary>
    Function DtoR(ByVal Degrees As Double) As Double
        DtoR = Degrees * (Math.PI / 180)
    End Function

    Function RtoD(ByVal Radians As Double) As Double
        RtoD = Radians * (180 / Math.PI)
    End Function

    ''' <summary>
    ''' GetProcessesByName includes this process itself. With one copy running, the array has one
    ''' element, UBound is 0 and the result stays False; a second copy with the same process name
    ''' makes UBound 1 and the result True.
    ''' </summary>
    Function PrevInstance() As Boolean

        If UBound(Process.GetProcessesByName(Diagnostics.Process.GetCurrentProcess.ProcessName), 1) > 0 Then
            PrevInstance = True

        End If

    End Function


    ''' <summary>
    ''' Builds month/day/year with no zero padding, so month 3 and day 7 give "3/7/" followed by the
    ''' four-digit year; the week arguments do not affect month, day or year parts.
    ''' </summary>
    Function YankFormat(ByVal SysDate As Date) As String

        YankFormat = DatePart(DateInterval.Month, SysDate, _
                              FirstDayOfWeek.Sunday, _
                              FirstWeekOfYear.Jan1) & _
                     "/" & DatePart(DateInterval.Day, SysDate, _
                                    FirstDayOfWeek.Sunday, _
                                    FirstWeekOfYear.Jan1) & _
                     "/" & DatePart(DateInterval.Year, SysDate, _
                                    FirstDayOfWeek.Sunday, _
                                    FirstWeekOfYear.Jan1)

    End Function

    ''' <summary>
    ''' Turns each comma, double quote, single quote and semicolon into a space and each "É" into
    ''' "E", keeping one output character per input character, so "a,b;c" gives "a b c". The result
    ''' is trimmed unless DoNotTrim is True.
    ''' </summary>
    Function CleanString(ByVal StringVar As String, _
                         Optional ByVal DoNotTrim As Boolean = False) As String

        Dim j As Long
        Dim k As Long
        Dim S As String
        Dim HoldString As String

        j = Len(StringVar)

        If j = 0 Then
            CleanString = ""

        Else

            HoldString = ""

            For k = 1 To j
                S = Mid$(StringVar, k, 1)

                If (S <> ",") And (S <> """") And (S <> "'") And (S <> ";") Then
                    If S = "É" Then
                        S = "E"
                    End If

                    HoldString = HoldString & S
                Else
                    HoldString = HoldString & " "
                End If

            Next k

            If DoNotTrim = False Then HoldString = Trim$(HoldString)

            CleanString = HoldString

        End If

    End Function

    ''' <summary>
    ''' Appends one line to a text file named after the product in the application's startup folder;
    ''' FileMode.Append creates the file when it is missing. Any failure is shown in a message box
    ''' instead of being raised, so callers never receive an exception from logging.
    ''' </summary>
    Sub Log(ByVal LogEntry As String)

        Dim LogFile As String

        LogFile = Application.StartupPath + "\" + _
                  Application.ProductName + " Log.txt"

        Try
            Dim Outstream As New System.IO.FileStream(LogFile, _
                                                      IO.FileMode.Append, _
                                                      IO.FileAccess.Write)

            Dim aStreamWriter As New System.IO.StreamWriter(Outstream)

            aStreamWriter.WriteLine(LogEntry)
            ' Flushing and closing the writer pushes the line to disk before the underlying stream
            ' is closed.
            aStreamWriter.Flush()
            aStreamWriter.Close()
            Outstream.Close()

            aStreamWriter = Nothing
            Outstream = Nothing

        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Joins day, month and year with hyphens. Str$ puts a leading space before positive numbers,
    ''' which Trim$ removes, so day 7 of month 3 gives "7-3-" and the year.
    ''' </summary>
    Function FileDate(ByVal aDate As Date) As String

        FileDate = Trim$(Str$(DatePart("d", aDate, _
                                       FirstDayOfWeek.Sunday, _
                                       FirstWeekOfYear.Jan1))) & "-" & _
                   Trim$(Str$(DatePart("m", aDate, _
                                       FirstDayOfWeek.Sunday, _
                                       FirstWeekOfYear.Jan1))) & "-" & _
                   Trim$(Str$(DatePart("yyyy", aDate, _
                                       FirstDayOfWeek.Sunday, _
                                       FirstWeekOfYear.Jan1)))

    End Function

    ''' <summary>
    ''' Keeps only the characters 0 to 9 in order, dropping signs, decimal points and letters, so
    ''' "-12.5a" gives "125" and text with no digits gives "".
    ''' </summary>
    Function NumbersOnly(ByVal Text As String) As String

        Dim HoldString As String
        Dim ThisChar As String
        Dim TextLen As Long
        Dim SingleCounter As Long
        Dim AddChar As Boolean

        NumbersOnly = ""
        HoldString = ""

        TextLen = Len(Text)

        If TextLen > 0 Then
            For SingleCounter = 1 To TextLen
                AddChar = False
                ThisChar = Mid$(Text, SingleCounter, 1)

                Select Case ThisChar
                    Case "1" : AddChar = True
                    Case "2" : AddChar = True
                    Case "3" : AddChar = True
                    Case "4" : AddChar = True
                    Case "5" : AddChar = True
                    Case "6" : AddChar = True
                    Case "7" : AddChar = True
                    Case "8" : AddChar = True
                    Case "9" : AddChar = True
                    Case "0" : AddChar = True
                End Select

                If AddChar = True Then HoldString = HoldString & _
                ThisChar

            Next SingleCounter

        End If

        NumbersOnly = HoldString
    End Function

    ''' <summary>
    ''' Case-insensitive search that returns FullText itself when SearchText occurs in it and ""
    ''' otherwise. Each window of Len(SearchText) characters is trimmed before comparing, as is
    ''' SearchText, so surrounding spaces in either are ignored.
    ''' </summary>
    Function FoundIN(ByVal FullText As String, _
                     ByVal SearchText As String) As String

        Dim j As Long
        Dim k As Long
        Dim y As Long
        Dim TestString As String

        FoundIN = ""

        If Len(FullText) >= Len(SearchText) Then

            If UCase$(FullText) = UCase$(SearchText) Then
                FoundIN = FullText

            Else

                j = Len(FullText)
                k = Len(SearchText)
                y = j - k 'the last character in the string to the end

                ' Windows start at positions 1 through y + 1. For "Hello World" and "WORLD", j is
                ' 11, k is 5 and y is 6, and the window starting at 7 matches.
                For j = 1 To y + 1
                    TestString = Trim$(UCase$(Mid$(FullText, j, k)))

                    If TestString = Trim(UCase$(SearchText)) Then
                        FoundIN = FullText
                        ' Pushing j to y + 1 makes the following Next step past the limit, ending
                        ' the loop at the first match.
                        j = y + 1

                    End If

                Next j

            End If

        End If

    End Function

    ''' <summary>
    ''' Copies characters while their Asc code is between 1 and 253. The first character outside
    ''' that range becomes a space and everything after it is dropped, then the result is trimmed,
    ''' so "AB" followed by Chr(0) and "CD" gives "AB".
    ''' </summary>
    Function StripString(ByVal aStringVar As String) As String

        Dim j As Long
        Dim k As Long
        Dim S As String
        Dim HoldString As String
        Dim Holder As String

        j = Len(aStringVar)
        If j = 0 Then
            StripString = ""

        Else

            HoldString = ""
            Holder = ""
            For k = 1 To j

                S = Mid$(aStringVar, k, 1)
                If Asc(S) > 0 And Asc(S) < 254 Then
                    Holder = Holder & S
                Else 'REPLACE NON-INTERPRETABLE CHARACTERS WITH A SPACE
                    Holder = Holder & " "
                    k = j + 1 'EXIT LOOP
                End If

            Next k

            Holder = Trim$(Holder)
            HoldString = Holder

            StripString = HoldString
        End If

    End Function

    ''' <summary>
    ''' Returns the characters before the first space, so "John Smith" gives "John". Once a space is
    ''' seen, BreakPointReached stays True, and a string that starts with a space gives "".
    ''' </summary>
    Function Nibble(ByVal SuppliedString As String) As String

        Dim aCounter As Long
        Dim SuppliedStringLen As Long
        Dim FinalName As String
        Dim BreakPointReached As Boolean

        BreakPointReached = False

        FinalName = ""
        SuppliedStringLen = Len(SuppliedString)

        If SuppliedStringLen > 0 Then
            For aCounter = 1 To SuppliedStringLen
                If Mid$(SuppliedString, aCounter, 1) <> " " And _
                BreakPointReached = False Then

                    FinalName = FinalName & Mid$(SuppliedString, _
                                                 aCounter, 1)

                Else
                    BreakPointReached = True

                End If

            Next aCounter

        End If

        Nibble = FinalName
    End Function

    ''' <summary>
    ''' Returns the 1-based field WhichFieldToReturn from SuppliedString, split on the first
    ''' character of Delimiter, with 0 treated as 1. An empty SuppliedString or Delimiter jumps
    ''' straight to the exit and returns "" without using DefaultString. Otherwise the field is
    ''' trimmed, passed through CleanString unless DoNotRemoveBadChars is True, and replaced by
    ''' DefaultString when empty, so Chomp("a,b,,d", ",", 3, "x") gives "x".
    ''' </summary>
    Function Chomp(ByVal SuppliedString As String, _
                   ByVal Delimiter As String, _
                   ByVal WhichFieldToReturn As Long, _
                   Optional ByVal DefaultString As String = "", _
                   Optional ByVal DoNotRemoveBadChars As Boolean = False) As String

        Dim SuppliedStringLen As Long
        Dim k As Long
        Dim r As Long
        Dim aString As String
        Dim FoundString As Boolean
        Dim s2 As String

        Chomp = ""
        aString = ""

        If WhichFieldToReturn = 0 Then WhichFieldToReturn = 1

        If SuppliedString = "" Then GoTo ChompExit
        If Len(Delimiter) = 0 Then GoTo ChompExit
        Delimiter = Left(Delimiter, 1)

        FoundString = False
        s2 = ""

        SuppliedStringLen = Len(SuppliedString)

        k = 1
        r = 1
        ' Each outer pass reads one field and leaves k just past its delimiter. Once k runs past
        ' the end, every further pass yields an empty field, so asking for field 5 of "a,b" gives
        ' DefaultString.
        While FoundString = False
            aString = ""

            Dim DelimiterFound As Boolean
            DelimiterFound = False
            While DelimiterFound = False

                If k <= SuppliedStringLen Then

                    If Mid$(SuppliedString, k, 1) <> Delimiter Then
                        aString = aString & Mid$(SuppliedString, k, 1)

                    Else
                        DelimiterFound = True

                    End If

                    k = k + 1
                Else

                    DelimiterFound = True


                End If

            End While

            If r = WhichFieldToReturn Then
                FoundString = True

            Else
                r = r + 1

            End If

        End While

        If DoNotRemoveBadChars = True Then
            s2 = Trim(aString)

        Else
            s2 = Trim(CleanString(aString))

        End If

        If s2 = "" Then s2 = DefaultString

        Chomp = s2

ChompExit:
    End Function

    ''' <summary>
    ''' Reads a number out of mixed text by keeping digits and decimal points, so "$1,234.50" gives
    ''' 1234.5. A minus sign is not kept, so "-3" gives 3.
    ''' </summary>
    Function Numberate(ByVal SuppliedString As String) As Double

        Dim aCounter As Long
        Dim SuppliedStringLen As Long
        Dim FinalName As String
        Dim BreakPointReached As Boolean
        Dim FinalVar As Double

        BreakPointReached = False

        FinalName = ""
        FinalVar = 0

        SuppliedStringLen = Len(SuppliedString)

        ' Two or more points cannot form one decimal, so all points are dropped first: "1.2.3"
        ' becomes "123" and yields 123.
        If InstanceCount(SuppliedString, ".") > 1 Then
            SuppliedString = NumbersOnly(SuppliedString)
        End If

        If SuppliedStringLen > 0 Then
            ' The loop runs to the original length; after NumbersOnly shortens the text, Mid$ past
            ' the end returns "" and adds nothing.
            For aCounter = 1 To SuppliedStringLen

                ' Val of a single character is above zero only for 1 to 9, so together with the
                ' "0" and "." tests this keeps exactly digits and points.
                If Val(Mid$(SuppliedString, aCounter, 1)) > 0 Or _
                Mid$(SuppliedString, aCounter, 1) = "0" Or _
                Mid$(SuppliedString, aCounter, 1) = "." Then

                    FinalName = FinalName & Mid$(SuppliedString, _
                                                 aCounter, 1)

                End If

            Next aCounter

        End If

        If Len(FinalName) > 0 Then
            Numberate = CDbl(FinalName)
        Else
            Numberate = 0

        End If

    End Function

    ''' <summary>
    ''' Keeps each character that is not a digit, a decimal point or a minus sign, so "AB-12.5c"
    ''' gives "ABc"; spaces and other punctuation stay.
    ''' </summary>
    Function Letters(ByVal SuppliedString As String) As String

        Dim aCounter As Long
        Dim SuppliedStringLen As Long
        Dim FinalName As String

        FinalName = ""

        SuppliedStringLen = Len(SuppliedString)

        If SuppliedStringLen > 0 Then
            For aCounter = 1 To SuppliedStringLen

                If Val(Mid$(SuppliedString, aCounter, 1)) = 0 And _
                Mid$(SuppliedString, aCounter, 1) <> "0" And _
                Mid$(SuppliedString, aCounter, 1) <> "." And _
                Mid$(SuppliedString, aCounter, 1) <> "-" Then

                    FinalName = FinalName & Mid$(SuppliedString, _
                                                 aCounter, 1)

                End If

            Next aCounter

        End If

        Letters = FinalName
    End Function

    ''' <summary>
    ''' Dir$ returns "" when nothing matches FileSpec, so Kill runs only when a matching file exists
    ''' and a missing file raises nothing.
    ''' </summary>
    Sub KillOff(ByVal FileSpec As String)

        If Dir$(FileSpec) <> "" Then Kill(FileSpec)

    End Sub


    ''' <summary>
    ''' Rounds half upward to DecimalPlaces by scaling with 10 to that power, adding 0.5 and taking
    ''' Int, which floors: RInt(1.234, 1) gives Int(12.84) = 12, then 1.2. Because Int floors,
    ''' RInt(-2.5, 0) gives -2. A negative DecimalPlaces leaves the multiplier at 1 and rounds to a
    ''' whole number.
    ''' </summary>
    Function RInt(ByVal InputVar As Double, _
                  ByVal DecimalPlaces As Long) As Double

        Dim Multiplier As Long
        Dim PadJ As Long
        Dim NewInputVar As Double

        If DecimalPlaces = 0 Then
            RInt = Int(InputVar + 0.5)

        Else
            Multiplier = 1
            For PadJ = 1 To DecimalPlaces
                Multiplier = Multiplier * 10

            Next

            NewInputVar = InputVar * Multiplier + 0.5
            RInt = Int(NewInputVar)
            RInt = RInt / Multiplier
        End If


    End Function

    ''' <summary>
    ''' Returns the folder part of a path including its trailing backslash, so "C:\dir\f.txt" gives
    ''' "C:\dir\". Input under three characters gives "", and a path already ending in a backslash
    ''' comes back unchanged. A path with no backslash, or whose only backslash is its first
    ''' character, gives "".
    ''' </summary>
    Function DirPathOnly(ByVal PathWithFile As String) As String

        Dim Counter As Long
        Dim WholeLength As Long
        Dim aString As String
        Dim FoundMark As Boolean

        Counter = 1
        FoundMark = False
        DirPathOnly = ""

        WholeLength = Len(PathWithFile)

        If WholeLength < 3 Then
            DirPathOnly = ""
            GoTo DirPathExit
        End If

        If Right(PathWithFile, 1) = "\" Then
            DirPathOnly = PathWithFile
            GoTo DirPathExit

        End If

        ' The last character is already known not to be a backslash, so it is dropped from the
        ' search.
        WholeLength = WholeLength - 1
        PathWithFile = Left$(PathWithFile, WholeLength)

        While Counter < WholeLength And FoundMark = False
            aString = Right$(PathWithFile, Counter)


            If Left$(aString, 1) = "\" Then
                ' Counter is the distance from the end to the backslash. In "C:\dir\f.tx" (11
                ' characters) it is found at Counter 5, and Left$ keeps 11 - 5 + 1 = 7 characters.
                DirPathOnly = Left$(PathWithFile, WholeLength - Counter + 1)
                FoundMark = True
            End If

            Counter = Counter + 1
        End While

DirPathExit:
    End Function

    ''' <summary>
    ''' DirPath must end in a backslash for the appended file name to land inside it. False comes
    ''' from a folder that does not exist or from an exception thrown by Dir$.
    ''' </summary>
    Function IsValidDir(ByVal DirPath As String) As Boolean

        Dim FileResult As String

        ' Dir$ is asked for a file named x.x inside the folder; finding one proves the folder
        ' exists.
        DirPath = DirPath + "x.x"

        Try
            FileResult = Dir$(DirPath)

            If FileResult = "" Then
                ' Removing the three added characters restores the caller's DirPath for
                ' Directory.Exists, which decides the result when no x.x file is there.
                IsValidDir = IO.Directory.Exists(Left$(DirPath, Len(DirPath) - 3))
                Exit Function
            End If

            IsValidDir = True

        Catch Ex As Exception
            IsValidDir = False
        End Try

    End Function


    ''' <summary>
    ''' "C:\POS\data.txt" gives "data.txt", as does "/pos/data.txt" where "/" separates folders. Input
    ''' under 4 characters, ending in a backslash, or with no separator gives "".
    ''' </summary>
    Function DirFileOnly(ByVal PathWithFile As String) As String

        Dim WholeLength As Long
        Dim Counter As Long
        Dim aString As String
        Dim FoundMark As Boolean

        Counter = 1
        FoundMark = False
        DirFileOnly = ""

        WholeLength = Len(PathWithFile)
        If WholeLength < 4 Then GoTo DirFileExit
        If Right(PathWithFile, 1) = "\" Then GoTo DirFileExit

        ' Scans from the right so the last separator is found; Counter can reach the full length,
        ' so a separator in the first position still counts.
        While Counter < WholeLength + 1 And FoundMark = False
            aString = Right$(PathWithFile, Counter)

            If Left$(aString, 1) = "\" Or Left$(aString, 1) = IO.Path.DirectorySeparatorChar Then
                ' Counter - 1 takes the characters after the separator, leaving the separator
                ' itself out.
                DirFileOnly = Right$(PathWithFile, Counter - 1)

                FoundMark = True

            End If

            Counter = Counter + 1

        End While

DirFileExit:
    End Function

    ''' <summary>
    ''' Pads FillString on the right with the first character of FillCharacter (a space when empty)
    ''' up to NoOfChars, which is held between 0 and 8000, so Fill("ab", 5, "*") gives "ab***". A
    ''' longer string is returned whole unless ChopIfExceedsNoOfChars cuts it to NoOfChars.
    ''' </summary>
    Function Fill(ByVal FillString As String, _
                  ByVal NoOfChars As Long, _
                  Optional ByVal FillCharacter As String = " ", _
                  Optional ByVal ChopIfExceedsNoOfChars As Boolean = False) As String

        Dim j As Long
        Dim SignalLen As Long
        Dim s As String

        s = FillString

        If Len(FillCharacter) = 0 Then FillCharacter = " "
        FillCharacter = Left$(FillCharacter, 1)

        If NoOfChars < 0 Then NoOfChars = 0
        If NoOfChars > 8000 Then NoOfChars = 8000 'just a cap to avoid big memory alloc

        If ChopIfExceedsNoOfChars = True Then s = Left$(s, NoOfChars)

        SignalLen = Len(s)
        If SignalLen < NoOfChars Then
            ' Runs NoOfChars - SignalLen times, once for each missing character.
            For j = SignalLen To NoOfChars - 1
                s = s + FillCharacter

            Next
        End If

        Fill = s 'return function value

    End Function

    ''' <summary>
    ''' Works like Fill but pads on the left, and an empty FillCharacter becomes "0" instead of a
    ''' space, so LeftFill("42", 5, "0") gives "00042". Chopping still keeps the leftmost
    ''' characters, so "123456" cut to 4 gives "1234".
    ''' </summary>
    Function LeftFill(ByVal FillString As String, _
                      ByVal NoOfChars As Long, _
                      Optional ByVal FillCharacter As String = " ", _
                      Optional ByVal ChopIfExceedsNoOfChars As Boolean = False) As String

        Dim j As Long
        Dim SignalLen As Long
        Dim s As String

        s = FillString

        If Len(FillCharacter) = 0 Then FillCharacter = "0"
        FillCharacter = Left$(FillCharacter, 1)

        If NoOfChars < 0 Then NoOfChars = 0
        If NoOfChars > 8000 Then NoOfChars = 8000 'just a cap to avoid big memory alloc

        If ChopIfExceedsNoOfChars = True Then s = Left$(s, NoOfChars)

        SignalLen = Len(s)
        If SignalLen < NoOfChars Then
            For j = SignalLen To NoOfChars - 1
                s = FillCharacter + s

            Next
        End If

        LeftFill = s 'return function value

    End Function

    ''' <summary>
    ''' Overwrites ParentString in place from the 1-based FirstCharPosition with InsertString, so
    ''' "ABCDEF" with "xy" at 3 gives "ABxyEF". An insert running past the end lengthens the string,
    ''' a position past the end appends, and an empty InsertString leaves it untouched.
    ''' </summary>
    Sub MidReplace(ByRef ParentString As String, _
                   ByVal InsertString As String, _
                   ByVal FirstCharPosition As Long)

        Dim aString As String
        Dim NewRight As String
        NewRight = ""

        Dim RightLen As Long
        RightLen = 0

        Dim aNewLeft As String
        aNewLeft = ""

        If Len(InsertString) = 0 Then Exit Sub
        aString = ParentString

        If FirstCharPosition > 1 Then
            aNewLeft = Left$(aString, FirstCharPosition - 1)
        End If

        ' RightLen counts the characters that survive after the overwritten span; 6 - (2 + 2) = 2
        ' keeps "EF".
        RightLen = Len(aString) - (Len(aNewLeft) + Len(InsertString))

        If RightLen > 0 Then
            NewRight = Right$(aString, RightLen)
        End If

        ParentString = aNewLeft & InsertString & NewRight

    End Sub

    ''' <summary>
    ''' Builds "day month year [hour minute]" from the current clock, with single spaces and no
    ''' padding. DatePart "h" gives a 24-hour value and "n" gives minutes, so 14:05 appears as "[14
    ''' 5]".
    ''' </summary>
    Function DateTimeStamp() As String

        Dim DateString As String
        Dim TimeString As String
        Dim Combined As String

        DateString = Trim$(Str$(DatePart("d", Now, _
                                         FirstDayOfWeek.Sunday, _
                                         FirstWeekOfYear.Jan1))) & _
                     " " & _
                     Trim$(Str$(DatePart("m", Now, _
                                         FirstDayOfWeek.Sunday, _
                                         FirstWeekOfYear.Jan1))) & _
                     " " & _
                     Trim$(Str$(DatePart("yyyy", Now, _
                                         FirstDayOfWeek.Sunday, _
                                         FirstWeekOfYear.Jan1)))

        TimeString = "[" & _
                     Trim$(Str$(DatePart("h", Now, _
                                         FirstDayOfWeek.Sunday, _
                                         FirstWeekOfYear.Jan1))) & _
                     " " & _
                     Trim$(Str$(DatePart("n", Now, _
                                         FirstDayOfWeek.Sunday, _
                                         FirstWeekOfYear.Jan1))) & _
                     "]"

        Combined = DateString & " " & TimeString
        DateTimeStamp = Combined
    End Function

    ''' <summary>
    ''' Joins day, month and year with no separators and no padding, so day 7 of month 3 gives "73"
    ''' followed by the four-digit year; the length varies with the date.
    ''' </summary>
    Function DateStamp(ByVal SuppliedDate As Date) As String

        Dim DateString As String

        DateString = Trim$(Str$(DatePart("d", SuppliedDate, _
                                         FirstDayOfWeek.Sunday, _
                                         FirstWeekOfYear.Jan1))) & _
                             Trim$(Str$(DatePart("m", SuppliedDate, _
                                                 FirstDayOfWeek.Sunday, _
                                                 FirstWeekOfYear.Jan1))) & _
                             Trim$(Str$(DatePart("yyyy", SuppliedDate, _
                                                 FirstDayOfWeek.Sunday, _
                                                 FirstWeekOfYear.Jan1)))

        DateStamp = DateString
    End Function


    ''' <summary>
    ''' Puts the month before the four-digit year with nothing between, so month 3 gives "3" and
    ''' month 11 gives "11" in front of the year.
    ''' </summary>
    Function MonthStamp(ByVal SuppliedDate As Date) As String

        Dim DateString As String

        DateString = Trim$(Str$(DatePart("m", SuppliedDate, _
                                         FirstDayOfWeek.Sunday, _
                                         FirstWeekOfYear.Jan1))) & _
                             Trim$(Str$(DatePart("yyyy", SuppliedDate, _
                                                 FirstDayOfWeek.Sunday, _
                                                 FirstWeekOfYear.Jan1)))

        MonthStamp = DateString
    End Function

    ''' <summary>
    ''' Returns the text after the first space, taking the first word's length from Chomp, so "John
    ''' Smith" gives "Smith". A string that starts with a space gives everything after that space.
    ''' The length arithmetic needs a space after the first word.
    ''' </summary>
    Function Rchomp(ByVal PresentedString) As String

        Dim SignalString As String

        SignalString = Chomp(PresentedString, " ", 1)

        Rchomp = Right$(PresentedString, _
                        Len(PresentedString) - (Len(SignalString) + 1))

    End Function

    ''' <summary>
    ''' Removes every dollar sign and keeps everything else, so "$1,200" gives "1,200".
    ''' </summary>
    Function CleanDollar(ByVal StringVar As String) As String

        Dim j As Long
        Dim k As Long
        Dim S As String
        Dim HoldString As String

        j = Len(StringVar)

        If j = 0 Then
            CleanDollar = ""

        Else

            HoldString = ""

            For k = 1 To j
                S = Mid$(StringVar, k, 1)

                If (S <> "$") Then
                    HoldString = HoldString & S
                End If

            Next k

            CleanDollar = HoldString

        End If

    End Function

    ''' <summary>
    ''' True when Dir$ returns a name for FileNameWithPath; otherwise the result keeps its default
    ''' False, including when Dir$ throws. Wildcards match too, so "*.txt" gives True when any such
    ''' file exists.
    ''' </summary>
    Function IsFile(ByVal FileNameWithPath As String) As Boolean

        Dim Holder As Long
        Dim FileName As String

        Try
            FileName = Dir$(FileNameWithPath)
            Holder = Len(FileName)
            If Holder > 0 Then
                IsFile = True
            End If

        Catch Ex As Exception
            'this oddly seems to throw an exception if the file does not exist
        End Try

    End Function

    ''' <summary>
    ''' Nothing compares equal to "" in Visual Basic, so both give a single space.
    ''' </summary>
    Function InsertSpaceIfEmpty(ByVal VarString As String) As String

        If VarString = "" Then
            InsertSpaceIfEmpty = " "
        Else
            InsertSpaceIfEmpty = VarString
        End If

    End Function

    ''' <summary>
    ''' Maps each character code on its own. Encoding subtracts 200 from codes above 201 and adds 54
    ''' to the rest; decoding subtracts 54 from codes above 55 and adds 200 to the rest, so "A" (65)
    ''' encodes to 119 and decodes back to 65. Codes 0 and 1 encode to 54 and 55 and decode to 254
    ''' and 255, so only codes 2 to 255 come back unchanged.
    ''' </summary>
    Function BitShift(ByVal dStream As String, _
                      ByVal Encode As Boolean) As String

        Dim ModifyString As String
        ModifyString = ""
        Dim k As Long
        Dim j As Long
        Dim H As Long
        Dim bString As String

        Dim aAsc As Long
        aAsc = 0

        If dStream.Length = 0 Then GoTo BitExit
        j = 0

        k = dStream.Length - 1


        For H = 0 To k
            bString = dStream.Substring(H, 1)
            If Encode = True Then

                aAsc = Asc(dStream.Substring(H, 1))

                If aAsc > 201 Then
                    aAsc = aAsc - 200
                Else
                    aAsc = aAsc + 54
                End If

            Else

                aAsc = Asc(dStream.Substring(H, 1))

                If aAsc > 55 Then
                    aAsc = aAsc - 54
                Else
                    aAsc = aAsc + 200
                End If

            End If

            Dim cString As String
            cString = Chr(aAsc)

            ModifyString = ModifyString & cString

        Next

BitExit:
        BitShift = ModifyString

    End Function

    ''' <summary>
    ''' Counts one-character substrings equal to SearchCharacter, so a SearchCharacter longer than
    ''' one character never matches and gives 0, as does an empty SuppliedString. Numberate uses it
    ''' to count decimal points.
    ''' </summary>
    Function InstanceCount(ByVal SuppliedString As String, _
                           ByVal SearchCharacter As String) As Long
        Dim Counter As Long
        Dim k As Long
        Dim y As Long

        Counter = 0
        k = SuppliedString.Length - 1
        If k = -1 Then GoTo IExit

        For y = 0 To k
            If SuppliedString.Substring(y, 1) = SearchCharacter Then Counter = Counter + 1

        Next

IExit:
        InstanceCount = Counter

    End Function


End Module
