' Sets up a new SQLite database for the program and records its starting values. Load fills
' connStr from gv_dbName and locks the inputs, and Make DB builds four tables and unlocks them.
' Get fills the date, and Save validates the three inputs and writes one row each to three tables
' before returning to frmStart. The table builders share connStr, so Load must run before makeDB.
' Until then connStr still holds its {0} placeholder.
Imports System.Data.SQLite

Public Class frmNewData
    ''' <summary>
    ''' Format template. Load substitutes gv_dbName once, and the makeX table builders read the
    ''' result when they open their own connections.
    ''' </summary>
    Public connStr As String = "Data Source={0};Version=3;"
    ''' <summary>
    ''' Opened by makeDB only while the builders run. Each builder and insert uses its own separate
    ''' connection instead.
    ''' </summary>
    Public conn As SQLiteConnection

    Private Sub frmNewData_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        connStr = String.Format(connStr, gv_dbName)

        tbMessage.Text = "Click Make DB and Tables"
        tbDepositType.Text = "Deposit"
        tbDepositDesc.Text = "SS Deposit"

        ' These stay read-only until btnMakeDB_Click has run makeDB, so values cannot be typed
        ' before the table step.
        tbBeginBal.ReadOnly = True
        tbDepositAmt.ReadOnly = True
        tbDate.ReadOnly = True
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If tbBeginBal.Text.Length = 0 Then
            MessageBox.Show("Enter Beginning Balance")
            tbBeginBal.Focus()
            Exit Sub
        End If
        Dim sBB As String = tbBeginBal.Text.Trim
        ' Requires optional digits, a dot and exactly two decimals. "125.50" and ".50" pass, while
        ' "125", "125.5", "-5.00" and "1,250.00" fail. Negative values therefore never reach the
        ' next check.
        Dim blnBB As Boolean = System.Text.RegularExpressions.Regex.IsMatch(sBB, "^\d*\.\d{2}$")
        If blnBB = False Then
            MessageBox.Show("Enter Valid Amount")
            tbBeginBal.Focus()
            Exit Sub
        End If
        ' Val parses the already-checked text. "0.00" gives 0 and is refused below, so only
        ' amounts like "0.01" and up get through.
        Dim decBB As Decimal = CDec(Val(sBB))
        If decBB <= 0 Then
            MessageBox.Show("Enter Positive Amount")
            tbBeginBal.Focus()
            Exit Sub
        End If

        If tbDepositAmt.Text.Length = 0 Then
            MessageBox.Show("Enter SS Deposit Value")
            tbDepositAmt.Focus()
            Exit Sub
        End If
        Dim sSSDeposit As String = tbDepositAmt.Text.Trim
        Dim blnSSDeposit As Boolean = System.Text.RegularExpressions.Regex.IsMatch(sSSDeposit, "^\d*\.\d{2}$")
        If blnSSDeposit = False Then
            MessageBox.Show("Enter Valid Amount")
            tbDepositAmt.Focus()
            Exit Sub
        End If

        ' Same rule as the balance. Val's Double result is compared directly, so ".00" is rejected
        ' here.
        If Val(sSSDeposit) <= 0 Then
            MessageBox.Show("Enter Positive Amount")
            tbDepositAmt.Focus()
            Exit Sub
        End If

        ' Only emptiness is checked. After Make DB tbDate is editable, so any typed text is stored
        ' as-is, the same as a date filled by btnGet.
        If tbDate.Text.Length = 0 Then
            MessageBox.Show("Click GET for Value")
            tbDate.Focus()
            Exit Sub
        End If

        ' Each insert opens its own connection. A failure sets tbMessage and stops the save, so
        ' the later inserts do not run and the form stays open with that message.
        If Not (InsertSSData() AndAlso InsertDateInfo() AndAlso InsertBBalance()) Then Exit Sub

        frmStart.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' makeDB does nothing when the file already exists, but the buttons and inputs are switched
    ''' over in either case.
    ''' </summary>
    Private Sub btnMakeDB_Click(sender As Object, e As EventArgs) Handles btnMakeDB.Click
        makeDB()
        btnMakeDB.Visible = False
        btnSave.Visible = True
        btnGet.Visible = True
        tbBeginBal.ReadOnly = False
        tbDepositAmt.ReadOnly = False
        tbDate.ReadOnly = False
    End Sub

    Private Function InsertSSData() As Boolean
        ' Builds its connection string from gv_dbName directly, not from connStr. An error from
        ' conn.Open is outside the Try and is not turned into False.
        Using conn As SQLiteConnection = New SQLiteConnection(String.Format("Data Source = '{0}';Version=3;", gv_dbName))
            conn.Open()
            Using cmd As SQLiteCommand = New SQLiteCommand()
                cmd.Connection = conn
                Try
                    ' Named parameters carry the trimmed text, which matches the TEXT columns. The
                    ' amount is stored exactly as typed, e.g. "125.50".
                    cmd.CommandText = "INSERT INTO SSDataTable (ssAmount,ssType,ssDesc) VALUES (@ssAmount,@ssType,@ssDesc)"
                    cmd.Parameters.Add("@ssAmount", DbType.String).Value = tbDepositAmt.Text.Trim
                    cmd.Parameters.Add("@ssType", DbType.String).Value = tbDepositType.Text.Trim
                    cmd.Parameters.Add("@ssDesc", DbType.String).Value = tbDepositDesc.Text.Trim
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    tbMessage.Text = "SSData Table Failed"
                    Return False
                End Try
            End Using
        End Using
        Return True
    End Function
    Private Function InsertDateInfo() As Boolean
        ' Same pattern as InsertSSData. The date text goes into one new DateInfoTable row.
        Using conn As SQLiteConnection = New SQLiteConnection(String.Format("Data Source = '{0}';Version=3;", gv_dbName))
            conn.Open()
            Using cmd As SQLiteCommand = New SQLiteCommand()
                cmd.Connection = conn
                Try
                    cmd.CommandText = "INSERT INTO DateInfoTable (diTESTdate) VALUES (@diTESTdate)"
                    cmd.Parameters.Add("@diTESTdate", DbType.String).Value = tbDate.Text.Trim
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    tbMessage.Text = "DateInfo Table Failed"
                    Return False
                End Try
            End Using
        End Using
        Return True
    End Function
    Private Function InsertBBalance() As Boolean
        ' Same pattern again. The beginning balance text becomes one new CBBalanceTable row.
        Using conn As SQLiteConnection = New SQLiteConnection(String.Format("Data Source = '{0}';Version=3;", gv_dbName))
            conn.Open()
            Using cmd As SQLiteCommand = New SQLiteCommand()
                cmd.Connection = conn
                Try
                    cmd.CommandText = "INSERT INTO CBBalanceTable (cbBalance) VALUES (@cbBalance)"
                    cmd.Parameters.Add("@cbBalance", DbType.String).Value = tbBeginBal.Text.Trim
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    tbMessage.Text = "CBBalance Table Failed"
                    Return False
                End Try
            End Using
        End Using
        Return True
    End Function
    Public Sub makeDB()
        ' Tables are built only when the database file is absent. Opening the connection creates
        ' the file. If it already exists, tbMessage keeps its Load text.
        If My.Computer.FileSystem.FileExists(gv_dbName) = False Then
            Try
                conn = New SQLiteConnection(String.Format("Data Source = '{0}';Version=3;", gv_dbName))
                conn.Open()
                ' makeTxData runs last because it writes the success message and moves focus to
                ' the balance box.
                makeDateInfo()
                makeSSData()
                makeCBBalance()
                makeTxData()
                conn.Close()
            Catch ex As Exception
                ' Each builder catches its own errors, so this mostly sees a failure to create or
                ' open the file.
                tbMessage.Text = "DB and Tables NOT Created"
            End Try
        End If
    End Sub

    Public Sub makeDateInfo()
        Dim sql As String = "CREATE TABLE IF NOT EXISTS DateInfoTable(
                        DID INTEGER NOT NULL PRIMARY KEY AUTOINCREMENT,
                        diTESTdate TEXT)"

        Dim tableName As String = "DateInfoTable"
        ' Checks for a file with the table's name in the current directory, not for the table
        ' inside the database. CREATE TABLE IF NOT EXISTS keeps a repeat run from failing on an
        ' existing table.
        If My.Computer.FileSystem.FileExists(tableName) = False Then
            Try
                Using conn As New SQLiteConnection(connStr)
                    conn.Open()
                    Using cmd As SQLiteCommand = New SQLiteCommand(sql, conn)
                        cmd.ExecuteNonQuery()
                    End Using
                End Using
            Catch ex As Exception
                tbMessage.Text = "Date Info Table FAILED"
            End Try
        End If
    End Sub
    Public Sub makeSSData()
        Dim sql As String = "CREATE TABLE IF NOT EXISTS SSDataTable(
                        SID INTEGER NOT NULL PRIMARY KEY AUTOINCREMENT,
                        ssAmount TEXT,
                        ssType TEXT,
                        ssDesc TEXT)"

        Dim tableName As String = "SSDataTable"
        ' Same check as makeDateInfo, here with "SSDataTable" as the file name.
        If My.Computer.FileSystem.FileExists(tableName) = False Then
            Try
                Using conn As New SQLiteConnection(connStr)
                    conn.Open()
                    Using cmd As SQLiteCommand = New SQLiteCommand(sql, conn)
                        cmd.ExecuteNonQuery()
                    End Using
                End Using
            Catch ex As Exception
                tbMessage.Text = "SSData Table FAILED"
            End Try
        End If
    End Sub
    Public Sub makeCBBalance()
        Dim sql As String = "CREATE TABLE IF NOT EXISTS CBBalanceTable(
                        BID INTEGER NOT NULL PRIMARY KEY AUTOINCREMENT,
                        cbBalance TEXT)"

        Dim tableName As String = "CBBalanceTable"
        ' Same check, with "CBBalanceTable" as the file name.
        If My.Computer.FileSystem.FileExists(tableName) = False Then
            Try
                Using conn As New SQLiteConnection(connStr)
                    conn.Open()
                    Using cmd As SQLiteCommand = New SQLiteCommand(sql, conn)
                        cmd.ExecuteNonQuery()
                    End Using
                End Using
            Catch ex As Exception
                tbMessage.Text = "CBBalance Table FAILED"
            End Try
        End If
    End Sub
    Public Sub makeTxData()
        Dim sql As String = "CREATE TABLE IF NOT EXISTS TxData(
                        TID INTEGER NOT NULL PRIMARY KEY AUTOINCREMENT,
                        txSortDate TEXT,
                        txYear INTEGER,
                        txType TEXT,
                        txAmount TEXT,
                        txCKNum TEXT,
                        txDesc TEXT,
                        txBalance TEXT,
                        txSearchMonth INTEGER)"

        Dim tableName As String = "TxDataTable"
        ' The name checked is "TxDataTable", while the SQL creates a table called TxData.
        If My.Computer.FileSystem.FileExists(tableName) = False Then
            Try
                Using conn As New SQLiteConnection(connStr)
                    conn.Open()
                    Using cmd As SQLiteCommand = New SQLiteCommand(sql, conn)
                        cmd.ExecuteNonQuery()
                    End Using
                End Using
                ' This overwrites any failure message left by an earlier builder, so only a TxData
                ' failure remains visible.
                tbMessage.Text = "DB Created Enter Data & SAVE"
            Catch ex As Exception
                tbMessage.Text = "TxData Table FAILED"
            End Try
        End If
        ' Runs whether or not any table was created.
        tbBeginBal.Focus()
    End Sub

    Private Sub btnGet_Click(sender As Object, e As EventArgs) Handles btnGet.Click
        Dim dtToday As Date = Date.Today
        ' A date is written only when FourthTueOfNextMonth returns one later than today.
        ' "M-d-yyyy" drops leading zeros from month and day.
        Dim dtCBDate As Date = FourthTueOfNextMonth(Date.Today)
        If dtToday < dtCBDate Then
            tbDate.Text = dtCBDate.ToString("M-d-yyyy")
        End If
        ' The button hides after one click even if tbDate stayed empty. Save then shows "Click GET
        ' for Value", and the date must be typed by hand.
        btnGet.Visible = False
    End Sub

    ''' <summary>
    ''' Returns without saving. A database already made by Make DB stays on disk.
    ''' </summary>
    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        frmStart.Show()
        Me.Close()
    End Sub
End Class
