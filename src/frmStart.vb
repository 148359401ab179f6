' Acts as the program's start menu, choosing its layout by whether the database file named in
' gv_dbName exists, and sends each button to another form before closing itself. The transaction
' buttons all take one path: they record the transaction type in gvTxType, call testDates, then
' open frmCKBookManager. testDates reads a stored due date from row 1 of DateInfoTable through
' GetDateInfo. Once today is past that date, it computes next month's fourth Tuesday, saves it
' with WriteNewFourthTue and switches gvTxType to "SS Deposit". varSearchDate and varFTue carry
' the dates between these steps.
Imports System.Data.SQLite

Public Class frmStart
    Public connStr As String = "Data Source={0};Version=3;"
    Public conn As SQLiteConnection
    Dim varFTue, varSearchDate As Date

    Private Sub frmStart_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' With a database present, the form opens at 900 by 525 with its buttons; without one, it
        ' shrinks to 480 by 200 and shows only the init button, with the check and deposit buttons
        ' hidden.
        If My.Computer.FileSystem.FileExists(gv_dbName) Then
            btnInit.Visible = False
            Me.Height = 525
            Me.Width = 900
            Refresh()
        Else
            Me.Height = 200
            Me.Width = 480
            Refresh()
            btnInit.Visible = True
            btnEnterCheck.Visible = False
            btnDeposit.Visible = False
        End If

    End Sub
    Public Sub GetDateInfo()
        Using connection As SQLiteConnection = New SQLiteConnection(String.Format("Data Source = '{0}';Version=3;", gv_dbName))
            connection.Open()
            Using sqlcommand As SQLiteCommand = New SQLiteCommand("SELECT * FROM DateInfoTable WHERE DID = '1'", connection)
                Using reader As SQLiteDataReader = sqlcommand.ExecuteReader()
                    ' Reading in a loop leaves the last matching row's value. If no row matches,
                    ' varSearchDate keeps its earlier value, which on the first call is the Date
                    ' default, so testDates then treats the date as passed.
                    While reader.Read
                        varSearchDate = reader("diTESTdate")
                    End While
                End Using
            End Using
        End Using
    End Sub

    Public Sub testDates()
        GetDateInfo()

        Dim varToday As Date = Date.Today
        ' The comparison is strict, so nothing changes on the stored day itself; the update fires
        ' from the next day on.
        If varToday > varSearchDate Then
            'Go get the new date. Invoke function in DataModule that finds next months 4th Tuesday
            varFTue = FourthTueOfNextMonth(Date.Today)

            'Write this new date to the DB so this won't launch again.
            WriteNewFourthTue()
            ' This replaces whatever type the clicked button just set, so the manager form opens
            ' as an SS deposit whenever the stored date has passed.
            gvTxType = "SS Deposit"
        End If
    End Sub
    Public Sub WriteNewFourthTue()
        Using con As SQLiteConnection = New SQLiteConnection(String.Format("Data Source = '{0}';Version=3;", gv_dbName))
            Using cmd As SQLiteCommand = New SQLiteCommand("UPDATE DateInfoTable SET diTESTdate = @diTESTdate WHERE DID = 1;", con)
                con.Open()
                ' Stored as unpadded text in yyyy-M-d form.
                cmd.Parameters.Add("@diTESTdate", DbType.String).Value = varFTue.ToString("yyyy-M-d")
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub
    Private Sub btnInit_Click(sender As Object, e As EventArgs) Handles btnInit.Click
        frmNewData.Show()
        Me.Close()
    End Sub
    Public Sub btnEnterCheck_Click(sender As Object, e As EventArgs) Handles btnEnterCheck.Click
        gvTxType = "Check"
        testDates()
        frmCKBookManager.Show()
        Me.Close()
    End Sub
    Private Sub btnDeposit_Click(sender As Object, e As EventArgs) Handles btnDeposit.Click
        gvTxType = "Deposit"
        testDates()
        frmCKBookManager.Show()
        Me.Close()
    End Sub
    Private Sub btnWithdrawal_Click(sender As Object, e As EventArgs) Handles btnWithdrawal.Click
        gvTxType = "Withdrawal"
        testDates()
        frmCKBookManager.Show()
        Me.Close()
    End Sub
    Private Sub btnInterest_Click(sender As Object, e As EventArgs) Handles btnInterest.Click
        gvTxType = "Interest"
        testDates()
        frmCKBookManager.Show()
        Me.Close()
    End Sub
    Private Sub btnViewTX_Click(sender As Object, e As EventArgs) Handles btnViewTX.Click
        gvSearchType = "All"
        frmViewTX.Show()
        Me.Close()
    End Sub
    Private Sub btnSSDeposit_Click(sender As Object, e As EventArgs) Handles btnSSDeposit.Click
        frmSSUpdate.Show()
        Me.Close()
    End Sub

    Private Sub btnOtherSearches_Click(sender As Object, e As EventArgs) Handles btnOtherSearches.Click
        frmOtherSearches.Show()
        Me.Close()
    End Sub

    Private Sub btnCorrection_Click(sender As Object, e As EventArgs) Handles btnCorrection.Click
        frmCorrection.Show()
        Me.Close()
    End Sub
    Public Sub frmStart_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles MyBase.KeyPress
        ' KeyPreview is set, so Escape exits even while a button has focus.
        If Asc(e.KeyChar) = Keys.Escape Then Application.Exit()

    End Sub
End Class
