' Loads the SSDataTable row with SID 1 into the form's text boxes when the form opens, then lets
' the user edit it and save it back. Clicking Update checks the deposit amount, shows alert codes
' 1 to 3 by setting gvalertType before opening frmAlert, writes all three fields to the same row,
' and returns to frmStart. Each database method opens its own connection to the file named by
' gv_dbName.
Imports System.Data.SQLite
Imports System.Text.RegularExpressions

Public Class frmSSUpdate
    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click

        ' The check uses the untrimmed length, so text of only spaces gets past here and then
        ' fails the pattern with alert 2.
        If tbDepositAmt.Text.Length = 0 Then

            gvalertType = "1"
            frmAlert.ShowDialog()
            tbDepositAmt.Focus()
            Exit Sub

        Else
            Dim dAmt As String = tbDepositAmt.Text.Trim
            ' The pattern needs exactly two decimals after a dot: "12.50" and ".50" pass, while
            ' "12", "12.5" and "-1.00" fail.
            Dim isDA As Boolean = Regex.IsMatch(dAmt, "^\d*\.\d{2}$")

            If Not isDA Then
                gvalertType = "2"
                frmAlert.ShowDialog()
                tbDepositAmt.Focus()
                Exit Sub
            End If
            ' After the pattern check, only a zero amount such as "0.00" reaches alert 3.
            If tbDepositAmt.Text.Trim <= 0 Then

                gvalertType = "3"
                frmAlert.ShowDialog()
                tbDepositAmt.Focus()
                Exit Sub

            End If
        End If


        'update record
        UpdateSSData()
        frmStart.Show()
        Me.Close()

    End Sub
    Public Sub UpdateSSData()

        Using sqliteCon = New SQLiteConnection(
            String.Format("Data Source = '{0}';Version=3;", gv_dbName)),
            sqliteCmd As SQLiteCommand =
            New SQLiteCommand("UPDATE SSDataTable SET ssAmount = @ssAmount, ssType = @ssType,ssDesc = @ssDesc WHERE SID = @SID;", sqliteCon)
            sqliteCon.Open()

            sqliteCmd.Parameters.Add("@ssAmount", DbType.String).Value = tbDepositAmt.Text.Trim
            sqliteCmd.Parameters.Add("@ssType", DbType.String).Value = tbDepositType.Text.Trim
            sqliteCmd.Parameters.Add("@ssDesc", DbType.String).Value = tbDepositDesc.Text.Trim
            ' The row key is fixed at 1, the same row GetSSData reads.
            sqliteCmd.Parameters.Add("@SID", DbType.String).Value = 1

            sqliteCmd.ExecuteNonQuery()

        End Using
    End Sub
    Public Sub GetSSData()

        Using sqliteCon = New SQLiteConnection(
                 String.Format("Data Source = '{0}';Version=3;", gv_dbName))
            sqliteCon.Open()
            Using sqliteCmd = New SQLiteCommand("SELECT * FROM SSDataTable WHERE SID = '1'", sqliteCon)
                Using sqliteDR = sqliteCmd.ExecuteReader
                    ' If no row matches, the text boxes keep their designer values.
                    While sqliteDR.Read = True

                        tbSID.Text = sqliteDR("SID").ToString
                        tbDepositAmt.Text = sqliteDR("ssAmount").ToString.Trim
                        tbDepositType.Text = sqliteDR("ssType").ToString.Trim
                        tbDepositDesc.Text = sqliteDR("ssDesc").ToString.Trim

                    End While
                End Using
            End Using
        End Using
    End Sub

    Private Sub frmSSUpdate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GetSSData()

    End Sub

End Class
