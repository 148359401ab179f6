' Records one checkbook transaction against a single stored balance. On load, SetStage reads the
' current balance, stamps today's date, and fills the type fields from gvTxType. btnPost_Click
' validates the input and computes NewBal, then locks the fields and shows Save. btnSave_Click
' inserts the TxData row and only then overwrites the balance row. Each database call opens and
' disposes its own connection to gv_dbName.
Imports System.Data.SQLite

Public Class frmCKBookManager

    ''' <summary>
    ''' Month number from 1 to 12, stored as txSearchMonth so rows can be filtered by month.
    ''' </summary>
    Private intSearchMonth As Long
    Public connStr As String = "Data Source={0};Version=3;"
    Public conn As SQLiteConnection
    ''' <summary>
    ''' Four-digit year text, set in SetStage and stored as txYear.
    ''' </summary>
    Private YEAR As String
    Private curBal As Decimal
    ''' <summary>
    ''' Set only by btnPost_Click, so it holds the posted result when Save is pressed.
    ''' </summary>
    Private NewBal As Decimal

    ''' <summary>
    ''' InsertTxData runs first because it rewrites tbNewBal. UpdateCBBalance then stores that same
    ''' text, so the new row and the stored balance agree. If the row is not written,
    ''' the stored balance stays as it was.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If InsertTxData() Then Call UpdateCBBalance()
        ' The form returns to frmStart even when the insert failed.
        frmStart.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns False only when the INSERT throws, after showing the error text. Otherwise it
    ''' returns True.
    ''' </summary>
    Private Function InsertTxData() As Boolean

        ' Replaces the "n" display form with plain two-decimal text so the stored value parses
        ' back with CDec. For example, 1234.5 shows as "1,234.50" and is saved as "1234.50".
        tbNewBal.Text = NewBal.ToString("#0.00")
        Using con As New SQLiteConnection($"Data Source = '{gv_dbName}';Version=3;")

            con.Open()
            Using cmd As New SQLiteCommand
                cmd.Connection = con
                Try
                    cmd.CommandText = "INSERT INTO TxData (txSortDate,txYear,txType,txAmount,txCKNum,txDesc,txBalance,txSearchMonth)" &
                        "VALUES (@txSortDate,@txYear,@txType,@txAmount,@txCKNum,@txDesc,@txBalance,@txSearchMonth)"
                    ' The date is stored as the "MMM-d-yyyy" display text set in SetStage. Amount
                    ' and balance are also stored as text.
                    cmd.Parameters.Add("@txSortDate", DbType.String).Value = tbDateToday.Text.Trim()
                    cmd.Parameters.Add("@txYear", DbType.String).Value = YEAR.Trim()
                    cmd.Parameters.Add("@txType", DbType.String).Value = tbTXType.Text.Trim()
                    cmd.Parameters.Add("@txAmount", DbType.String).Value = tbAmount.Text.Trim()
                    cmd.Parameters.Add("@txCKNum", DbType.String).Value = tbCKNum.Text.Trim()
                    cmd.Parameters.Add("@txDesc", DbType.String).Value = tbDesc.Text.Trim()
                    cmd.Parameters.Add("@txBalance", DbType.String).Value = tbNewBal.Text.Trim()
                    cmd.Parameters.Add("@txSearchMonth", DbType.Int64).Value = intSearchMonth
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("Error " & ex.ToString())
                    Return False
                End Try
            End Using
        End Using
        Return True
    End Function

    ''' <summary>
    ''' Leaves without writing anything, whether or not Post was pressed. After Post, this button
    ''' reads CANCEL.
    ''' </summary>
    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        frmStart.Show()
        Me.Close()
    End Sub

    Private Sub frmCKBookManager_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call SetStage()
    End Sub

    ''' <summary>
    ''' The balance is read first so tbCurrentBal is filled before any posting. Both correction
    ''' kinds are saved with type Correction, and the direction goes into the description. For
    ''' Check, the number box is shown, which btnPost_Click then treats as required.
    ''' </summary>
    Public Sub SetStage()
        Call GetCBBalance()
        Dim dt As Date = Date.Today

        tbDateToday.Text = dt.ToString("MMM-d-yyyy")
        YEAR = dt.ToString("yyyy")
        intSearchMonth = dt.Month
        If gvTxType = "Check" Then
            lblCKNum.Visible = True
            tbCKNum.Visible = True
            tbTXType.Text = "Check"
        ElseIf gvTxType = "Deposit" Then
            tbTXType.Text = "Deposit"
        ElseIf gvTxType = "Withdrawal" Then
            tbTXType.Text = "Withdrawal"

        ElseIf gvTxType = "Interest" Then
            tbTXType.Text = "Interest"

        ElseIf gvTxType = "Increase Correction" Then
            tbTXType.Text = "Correction"
            tbDesc.Text = "Increase"

        ElseIf gvTxType = "Decrease Correction" Then
            tbTXType.Text = "Correction"
            tbDesc.Text = "Decrease"

        ElseIf gvTxType = "SS Deposit" Then
            ' An SS Deposit comes prefilled from SSDataTable, and the Back button is hidden.
            btnBack.Visible = False
            Call GetSSData()
        End If
    End Sub

    ''' <summary>
    ''' The balance lives in the single row BID = 1. This writes the text that InsertTxData just
    ''' set.
    ''' </summary>
    Public Sub UpdateCBBalance()
        Using con As New SQLiteConnection($"Data Source = '{gv_dbName}';Version=3;")
            Using cmd As New SQLiteCommand("UPDATE CBBalanceTable SET cbBalance = @cbBalance WHERE BID = 1;", con)

                cmd.Parameters.Add("@cbBalance", DbType.String).Value = tbNewBal.Text.Trim()

                con.Open()
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Reads row BID 1, parses it into curBal, and shows it with thousands separators. If no row is
    ''' found, the box stays unchanged.
    ''' </summary>
    Public Sub GetCBBalance()
        Using con As New SQLiteConnection($"Data Source = '{gv_dbName}';Version=3;")
            con.Open()
            Using cmd As New SQLiteCommand("SELECT * FROM CBBalanceTable WHERE BID = '1'", con)
                Using reader As SQLiteDataReader = cmd.ExecuteReader()
                    While reader.Read()
                        tbCurrentBal.Text = reader("cbBalance").ToString()
                        curBal = CDec(tbCurrentBal.Text)
                        tbCurrentBal.Text = Format(curBal, "n")
                    End While
                End Using
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' The checks run in order. The first one that fails sets its alert code, opens frmAlert,
    ''' focuses the field at fault and stops, so nothing is locked until every check passes.
    ''' </summary>
    Private Sub btnPost_Click(sender As Object, e As EventArgs) Handles btnPost.Click
        If tbAmount.Text.Length = 0 Then
            gvalertType = "1"
            frmAlert.ShowDialog()
            tbAmount.Focus()
            Exit Sub
        End If
        Dim strAmount As String = tbAmount.Text.Trim()

        'Valid Decimal Format
        Dim isValid As Boolean = System.Text.RegularExpressions.Regex.IsMatch(strAmount, "^\d*\.\d{2}$")
        If Not isValid Then
            gvalertType = "2"
            frmAlert.ShowDialog()
            tbAmount.Focus()
            Exit Sub
        End If
        'Trap $0 or Negative Amount
        If CDec(tbAmount.Text.Trim()) <= 0.0 Then
            gvalertType = "3"
            frmAlert.ShowDialog()
            tbAmount.Focus()
            Exit Sub
        End If
        'CK Number Checking
        If tbCKNum.Visible = True And tbCKNum.Text.Length = 0 Then
            gvalertType = "4"
            frmAlert.ShowDialog()
            tbCKNum.Focus()
            Exit Sub
        End If

        Dim strCKNO As String = tbCKNum.Text.Trim()
        ' The pattern also accepts an empty string, so types without a check number pass this
        ' test.
        Dim valueCKCheck As Boolean = System.Text.RegularExpressions.Regex.IsMatch(strCKNO, "^[0-9]*$")

        If valueCKCheck = False Then
            gvalertType = "12"
            frmAlert.ShowDialog()
            tbCKNum.Focus()
            Exit Sub
        End If

        'Missing Description
        If tbDesc.Text.Length = 0 Then
            gvalertType = "5"
            frmAlert.ShowDialog()
            tbDesc.Focus()
            Exit Sub
        ElseIf tbDesc.Text.Length > 32 Then
            gvalertType = "6"
            frmAlert.ShowDialog()
            tbDesc.Focus()
            Exit Sub
        End If

        'Insert Method
        Dim curAMT As Decimal = CDec(tbAmount.Text)
        ' This local is parsed back from the formatted display, e.g. "1,234.50" gives 1234.50
        ' under the current culture.
        Dim curBal As Decimal = CDec(tbCurrentBal.Text)

        If gvTxType = "Interest" Or gvTxType = "Deposit" Or gvTxType = "Increase Correction" Or gvTxType = "SS Deposit" Then
            NewBal = curBal + curAMT
            tbNewBal.Text = Format(NewBal, "n")

        ElseIf gvTxType = "Check" Or gvTxType = "Withdrawal" Or gvTxType = "Decrease Correction" Then
            NewBal = curBal - curAMT
            tbNewBal.Text = Format(NewBal, "n")
            ' For example, a balance of 100.00 less 150.00 gives -50.00, which is rejected. The
            ' negative value has already been written to tbNewBal.
            If NewBal < 0.0 Then
                gvalertType = "7"
                frmAlert.ShowDialog()
                tbAmount.Focus()
                Exit Sub
            End If

        End If
        ' Locking the fields stops edits between Post and Save, so the saved row matches the
        ' NewBal that was computed.
        tbAmount.ReadOnly = True
        tbAmount.BackColor = Color.White
        tbCKNum.ReadOnly = True
        tbCKNum.BackColor = Color.White
        tbDesc.ReadOnly = True
        tbDesc.BackColor = Color.White
        btnSave.Visible = True
        btnPost.Visible = False
        btnBack.Text = "CANCEL"
    End Sub

    ''' <summary>
    ''' Fills the amount, type and description from row SID 1. The user still has to press Post to
    ''' validate them and compute the balance.
    ''' </summary>
    Public Sub GetSSData()
        Using con As New SQLiteConnection($"Data Source = '{gv_dbName}';Version=3;")
            con.Open()
            Using cmd As New SQLiteCommand("SELECT * FROM SSDataTable WHERE SID = '1'", con)
                Using reader As SQLiteDataReader = cmd.ExecuteReader()
                    While reader.Read()
                        tbAmount.Text = reader("ssAmount").ToString().Trim()
                        tbTXType.Text = reader("ssType").ToString().Trim()
                        tbDesc.Text = reader("ssDesc").ToString().Trim()
                    End While
                End Using
            End Using
        End Using
    End Sub
End Class
