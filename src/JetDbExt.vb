Imports System.Data.OleDb

'/// <summary>
'/// class that provides easy access functions for JET databases (Microsoft Access Files)
'/// </summary>

Public Class JetDbExt


    Public Const Version As String = "1.0"
    Public Const CopyRight As String = "Jane Sample 2003"

    Public sqlconn As String


    ' Constructors
    ' ------------
    '/// <summary>
    '/// Constructor; create instance variable to work with one MDB file and related ops
    '/// </summary>
    '///
    '/// <param name="MdbFile">
    '/// (String)     [in] path and name to the MDB file you like to work with
    '/// </param>
    '///
    '/// <param name="UserId">
    '/// (String)     [in][opt] UserID to access this database, default is "Admin"
    '/// </param>
    '///
    '/// <param name="DbPassword">
    '/// (String)     [in][opt] Database password for this database, default is "" (no passwd)
    '/// </param>
    '///
    '/// <param name="Mode">
    '/// (String)     [in][opt] "Mode=Share ..." connection string parameter, default is "Share Deny None"
    '/// for other options check documentation
    '/// </param>
    '///
    '/// <param name="ConnectionOk">
    '/// (Boolean)     [out] True if everything seems to be alright (ie. the sql connection works)
    '/// </param>
    Public Sub New(ByVal MdbFile As String, Optional ByVal UserID As String = "Admin", _
                    Optional ByVal DbPassword As String = "", _
                    Optional ByVal Mode As String = "Mode=Share Deny None", _
                    Optional ByRef ConnectionOk As Boolean = True, _
                    Optional ByVal DoTest As Boolean = True)

        If DbPassword = "" Then
            sqlconn = "Provider=Microsoft.Jet.OLEDB.4.0;"
            sqlconn = sqlconn & "Data source = " & MdbFile & ";"
            If UserID = "" Then UserID = "Admin"
            sqlconn = sqlconn & "User ID=" & UserID & ";"
            sqlconn = sqlconn & Mode & ";"
        Else

            sqlconn = "Provider=MSDataShape;" & _
                              "Data Provider=Microsoft.Jet.OLEDB.4.0;" & _
                              "Data Source="
            sqlconn = sqlconn & MdbFile & ";"
            sqlconn = sqlconn & "Jet OLEDB:Database Password="
            sqlconn = sqlconn & DbPassword

        End If

        If DoTest Then
            ConnectionOk = TestConnection()
        Else
            ConnectionOk = True
        End If

    End Sub


    ' test if the connection was all ok and we are indeed able to connect correctly
    Function TestConnection() As Boolean
        Try
            Dim mConnection As New OleDbConnection(sqlconn)
            mConnection.Open()
            mConnection.Close()
            mConnection.Dispose()
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function


    ' Database ops (dcount, dlookup) using plain SQL statements
    '  --------------------------------------------------------

    ' Replacement DAO Dcount(), works similar apart of using Sql instead of DAO named queries
    Public Function Dcount(ByVal Table As String, Optional ByVal searchstring As String = "") As Long
        'Check for Table brackets and add them if necessary
        If Left(Table, 1) <> "[" Then
            Table = Trim(Table)
            Table = "[" & Table & "]"
        End If

        Dim returnval As Long
        Dim sqlstring As String = "Select COUNT(*) FROM " & Table & ""
        If Len(Trim(searchstring)) > 0 Then
            sqlstring = sqlstring + " WHERE " & searchstring
        End If
        Dim conn As OleDbConnection = New OleDbConnection(sqlconn)
        Try
            conn.Open()
            Dim adp As OleDbDataAdapter = New OleDbDataAdapter(sqlstring, conn)
            Dim ds As DataSet = New DataSet
            returnval = 0
            Table = Mid(Table, 2, Len(Table) - 2)
            adp.Fill(ds, Table)
            For Each myRow As DataRow In ds.Tables(Table).Rows()
                returnval = CLng(myRow.Item(0))
            Next myRow
            conn.Close()
            ds.Dispose()
            adp.Dispose()
            conn.Dispose()
        Catch ex As Exception
            conn.Dispose()
            MsgBox("dll JETDBEXT.DLL, function DCOUNT, ERROR: " & ex.Message, MsgBoxStyle.Critical, "ERROR")
        End Try

        Return returnval

    End Function


    ' this procedure is supposed to run stuff like UPDATE or DELETE
    '
    Public Function RunSql(ByVal sQCommand As String) As String
        ' save the error message if we encounter an error
        ' and also send 'em back ... to let the World know what happened !!!
        Dim retString As String

        Dim mConnection As New OleDbConnection(sqlconn)

        Try
            ' Open the database
            mConnection.Open()
            Dim mTrans As OleDbTransaction = mConnection.BeginTransaction()

            ' Execute it
            Dim mCommand As New OleDbCommand(sQCommand, mConnection, mTrans)
            mCommand.CommandTimeout = 500
            mCommand.ExecuteNonQuery()
            mTrans.Commit()

            ' cleanup
            mConnection.Close()
            mCommand.Dispose()
            mConnection.Dispose()

            retString = "OK"

        Catch ex As Exception
            mConnection.Close()
            mConnection.Dispose()
            retString = ex.Message & " (" & ex.Source.ToString & ")"

            MsgBox("dll JETDBEXT.DLL, function RUNSQL, ERROR: " & ex.Message, MsgBoxStyle.Critical, "ERROR")

            ' we report errors in this way, so it is easier to handle at consumer side !!!

        End Try

        Return retString
    End Function


    Public Function Dlookup(ByVal Field As String, _
                            ByVal Table As String, _
                            Optional ByVal ReturnString As Boolean = False, _
                            Optional ByVal OkToReturnNull As Boolean = False, _
                            Optional ByVal SearchSqlFragment As String = "") As Object

        Dim ReturnValue As Object = Nothing

        ' Table could be a table name without [] ... we have to extend it
        If Not Left(Table, 1) = "[" Then
            Table = Trim(Table)
            Table = "[" & Table & "]"
        End If

        ' the Field name could also have [] or not, lets extend it 
        ' if necessary ... 
        If Not Left(Field, 1) = "[" Then
            Field = Trim(Field)
            Field = "[" & Field & "]"
        End If

        Dim SqlString As String = "Select Top 1 " & Field & " FROM " & Table & ""
        If Len(Trim(SearchSqlFragment)) > 0 Then
            SqlString += " WHERE " & SearchSqlFragment
        End If

        Dim conn As OleDbConnection = New OleDbConnection(sqlconn)
        Try
            conn.Open()
            Dim adp As OleDbDataAdapter = New OleDbDataAdapter(SqlString, conn)
            Dim ds As DataSet = New DataSet

            ' so far SQL does not care if these have or don't have []
            ' so even if edited, we have to split them out for use later in code
            Table = Mid(Table, 2, Len(Table) - 2)
            Field = Mid(Field, 2, Len(Field) - 2)

            adp.Fill(ds, Table)

            For Each myRow As DataRow In ds.Tables(Table).Rows()
                ReturnValue = myRow.Item(Field)
            Next myRow

            conn.Close()
            ds.Dispose()
            adp.Dispose()
            conn.Dispose()

        Catch ex As Exception
            conn.Dispose()
            MsgBox("dll JETDBEXT.DLL, function DLOOKUP, ERROR: " & ex.Message, MsgBoxStyle.Critical, "ERROR")
        End Try

        ' if we return nothing, what should we return ???
        If ReturnValue Is Nothing Then
            If Not OkToReturnNull Then
                If ReturnString Then
                    ReturnValue = ""
                Else
                    ReturnValue = 0
                End If
            End If
            ' well, if we are allowed to return null values, we have to do nothing          
        Else
            If ReturnString Then
                ReturnValue = Trim(VsExt.Nz(ReturnValue))
            Else
                ReturnValue = Val(VsExt.Nz(ReturnValue))
            End If
        End If

        Return ReturnValue

    End Function


    ' Recordset creation emulation by returning a dataset ...
    Public Function GetDataset(ByVal Sqlstring) As DataSet

        Dim conn As OleDbConnection = New OleDbConnection(sqlconn)
        Dim adp As OleDbDataAdapter = New OleDbDataAdapter(Sqlstring, conn)
        Dim ds As DataSet = New DataSet
        Try
            conn.Open()
            adp.Fill(ds)

            conn.Close()
            ds.Dispose()
            adp.Dispose()
            conn.Dispose()

            Return ds
        Catch ex As Exception
            adp.Dispose()
            conn.Dispose()
            MsgBox("dll JETDBEXT.DLL, function GETDATASET, ERROR: " & ex.Message, MsgBoxStyle.Critical, "ERROR")
            Return ds   ' will bring back an empty dataset
        End Try

    End Function

    Public Function GetDataTable(ByVal Sqlstring) As DataTable

        Dim conn As OleDbConnection = New OleDbConnection(sqlconn)
        Dim adp As OleDbDataAdapter = New OleDbDataAdapter(Sqlstring, conn)
        Dim dt As DataTable = New DataTable

        Try
            conn.Open()
            adp.Fill(dt)

            conn.Close()
            dt.Dispose()
            adp.Dispose()
            conn.Dispose()

            Return dt
        Catch ex As Exception
            adp.Dispose()
            conn.Dispose()
            MsgBox("dll JETDBEXT.DLL, function GETDATASET, ERROR: " & ex.Message, MsgBoxStyle.Critical, "ERROR")
            Return dt   ' will bring back an empty datatable
        End Try

    End Function

    ' will return the highest found number in the field FIELD
    '
    ' Field field solely or containing things like MAX(a.number) as [number]
    '
    ' we will need to take care of empty results and return 0 then

    Public Function DMax(ByVal Field As String, ByVal Table As String)
        Dim SqlString As String
        Dim ReturnValue As Object = Nothing

        SqlString = "Select MAX(" & Field & ") FROM " & Table

        Dim conn As OleDbConnection = New OleDbConnection(sqlconn)
        Try
            conn.Open()
            Dim adp As OleDbDataAdapter = New OleDbDataAdapter(SqlString, conn)
            Dim ds As DataSet = New DataSet
            adp.Fill(ds, Table)

            ' now that we have the DataSet we have two sub steps:
            ' 1) check if we got NO Rows back which will be bad
            If ds.Tables(0).Rows.Count = 0 Then
                ' the table is empty, there is no hightest number
                DMax = 0
            Else

                For Each myRow As DataRow In ds.Tables(0).Rows()
                    ReturnValue = myRow.Item(0)
                Next
                ' 2) check if we got back NULL values which will be also bad
                If ReturnValue Is Nothing OrElse IsDBNull(ReturnValue) Then
                    ReturnValue = 0
                End If

                DMax = ReturnValue

            End If

            conn.Close()
            ds.Dispose()
            adp.Dispose()
            conn.Dispose()

        Catch ex As Exception
            conn.Dispose()
            MsgBox("dll JETDBEXT.DLL, function DMAX, ERROR: " & ex.Message, MsgBoxStyle.Critical, "ERROR")
            DMax = ReturnValue
        End Try

    End Function

End Class
