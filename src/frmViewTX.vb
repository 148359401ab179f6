' Shows the transactions stored in a SQLite database in a grid, filtered by the search kind in the
' shared gvSearchType and the shared month, year and type values. On load, the grid's columns are
' built first. The matching TxData rows are then read into the grid, sorted by TID in descending
' order, and padded with blank rows up to 25. The current balance comes from a separate query on
' CBBalanceTable, is kept in decTotalBal, and is shown next to today's date. The back button
' clears the search kind and returns to the start form.
Imports System.ComponentModel
Imports System.Data.SQLite


Public Class frmViewTX

    ''' <summary>
    ''' Filled by GetCBBalance and shown in tbBal by ViewSearches.
    ''' </summary>
    Dim decTotalBal As Decimal


    Private Sub frmViewTX_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' StyleDGV must run before ViewSearches because it creates the eight columns that each
        ' Rows.Add call in ViewSearches fills by position.
        StyleDGV()

        ViewSearches()
    End Sub

    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click

        ' Clearing the shared search kind means a stale kind is not reused the next time this form
        ' loads.
        gvSearchType = ""

        frmStart.Show()

        Me.Close()
    End Sub


    Private Sub StyleDGV()

        dgvTX.DefaultCellStyle.Font = New Font("Times New Roman", 13, FontStyle.Bold)
        ' Column order is TID, date, type, amount, check number, description, balance, and a
        ' narrow filler column that gets two spaces per data row.
        dgvTX.ColumnCount = 8

        dgvTX.Columns(0).Width = 50
        dgvTX.Columns(1).Width = 140
        dgvTX.Columns(2).Width = 136
        dgvTX.Columns(3).Width = 120
        dgvTX.Columns(4).Width = 114
        dgvTX.Columns(5).Width = 390
        dgvTX.Columns(6).Width = 130
        dgvTX.Columns(7).Width = 10

        ' This currency format is replaced by "N" in ViewSearches, so balances end up shown as
        ' plain numbers with group separators.
        dgvTX.Columns(6).DefaultCellStyle.Format = "c"

        dgvTX.ColumnHeadersHeight = 10
        dgvTX.ColumnHeadersDefaultCellStyle.Font = New Font("Sans Serif", 12, FontStyle.Bold)
        dgvTX.ColumnHeadersDefaultCellStyle.ForeColor = Color.Blue

        dgvTX.DefaultCellStyle.BackColor = Color.LightGoldenrodYellow

        dgvTX.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgvTX.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvTX.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgvTX.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight


        dgvTX.Columns(0).Name = "TID"
        dgvTX.Columns(1).Name = "  Date"
        dgvTX.Columns(2).Name = "  Tx Type"
        dgvTX.Columns(3).Name = "  Amount"
        dgvTX.Columns(4).Name = "  CK Num"
        dgvTX.Columns(5).Name = "Desctiption"
        dgvTX.Columns(6).Name = "  Balance"
        dgvTX.Columns(7).Name = "     "

        ' Header clicks on the first seven columns do not re-sort, so row order comes only from
        ' the Sort call in ViewSearches. Column 7 keeps its default mode.
        dgvTX.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
        dgvTX.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
        dgvTX.Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
        dgvTX.Columns(3).SortMode = DataGridViewColumnSortMode.NotSortable
        dgvTX.Columns(4).SortMode = DataGridViewColumnSortMode.NotSortable
        dgvTX.Columns(5).SortMode = DataGridViewColumnSortMode.NotSortable
        dgvTX.Columns(6).SortMode = DataGridViewColumnSortMode.NotSortable

    End Sub

    Private Sub ViewSearches()

        Dim sTID As Integer
        Dim sTxDate As String
        Dim sTxType As String
        Dim decTxAmt As Decimal
        Dim sCKNum As String
        Dim sDesc As String
        Dim decBalance As Decimal
        Dim iCount As Integer
        Dim iLoop As Integer

        Dim sSpace As String = "  "

        Using conn As New SQLiteConnection($"Data Source = '{gv_dbName}';Version=3;")
            conn.Open()

            Using cmd As New SQLiteCommand("", conn)

                ' Each search kind selects a query, and the values are bound as named $ parameters
                ' rather than spliced into the SQL text. "All" applies no filter.
                If gvSearchType = "All" Then
                    cmd.CommandText = "SELECT * FROM TxData"

                ElseIf gvSearchType = "MoRangeYr" Then
                    ' The month bounds are inclusive, so a from value of 3 and a to value of 5
                    ' match months 3, 4 and 5 within gvYear.
                    cmd.CommandText = "SELECT * FROM TxData WHERE txSearchMonth >= $gvFromMonth AND txSearchMonth <= $gvToMonth AND txYear = $gvYear "
                    cmd.Parameters.AddWithValue("$gvFromMonth", gvFromMonth)
                    cmd.Parameters.AddWithValue("$gvToMonth", gvToMonth)
                    cmd.Parameters.AddWithValue("$gvYear", gvYear)

                ElseIf gvSearchType = "MoYr" Then
                    cmd.CommandText = "SELECT * FROM TxData WHERE txSearchMonth = $gvFromMonth AND txYear = $gvYear "
                    cmd.Parameters.AddWithValue("$gvFromMonth", gvFromMonth)
                    cmd.Parameters.AddWithValue("$gvYear", gvYear)

                ElseIf gvSearchType = "TxMoYr" Then
                    cmd.CommandText = "SELECT * FROM TxData WHERE txType = $gvTxType AND txSearchMonth = $gvFromMonth AND txYear = $gvYear "
                    cmd.Parameters.AddWithValue("$gvTxType", gvTxType)
                    cmd.Parameters.AddWithValue("$gvFromMonth", gvFromMonth)
                    cmd.Parameters.AddWithValue("$gvYear", gvYear)

                ElseIf gvSearchType = "Year" Then
                    cmd.CommandText = "SELECT * FROM TxData WHERE txYear = $gvYear"
                    cmd.Parameters.AddWithValue("$gvYear", gvYear)

                End If

                Using DR As SQLiteDataReader = cmd.ExecuteReader()
                    Do While DR.Read

                        ' TID, amount and balance are converted implicitly from the reader's
                        ' values. The date column shows the txSortDate text.
                        sTID = DR("TID")
                        sTxDate = DR("txSortDate").ToString()
                        sTxType = DR("txType").ToString()
                        decTxAmt = DR("txAmount")
                        sCKNum = DR("txCKNum").ToString()
                        sDesc = DR("txDesc").ToString()
                        decBalance = DR("txBalance")

                        dgvTX.Columns(3).DefaultCellStyle.Format = "N"
                        dgvTX.Columns(6).DefaultCellStyle.Format = "N"

                        dgvTX.Rows.Add(sTID, sTxDate, sTxType, decTxAmt, sCKNum, sDesc, decBalance, sSpace)

                        ' This count of real rows drives the blank-row padding below.
                        iCount = iCount + 1

                    Loop

                    dgvTX.Columns(3).DefaultCellStyle.Format = "N"
                    dgvTX.Columns(6).DefaultCellStyle.Format = "N"


                    ' The sort runs before the padding is added, so the blank rows stay at the
                    ' bottom.
                    dgvTX.Sort(dgvTX.Columns(0), System.ComponentModel.ListSortDirection.Descending)

                End Using

                ' With 18 rows read, iLoop is 7 and the grid ends with 25 rows. With 25 or more,
                ' no blanks are added.
                If iCount <= 25 Then
                    iLoop = 25 - iCount

                    For cnt = 1 To iLoop

                        ' Each blank row holds a single space in the TID column and nothing else.
                        dgvTX.Rows.Add(" ")
                    Next
                End If

                lblAmt.Text = "Current Balance  " & Date.Today.ToString("MMM d yyyy")

                ' GetCBBalance opens its own connection while this one is still open, and it must
                ' finish before tbBal is set.
                GetCBBalance()
                ' The "n" format gives two decimals with group separators, so 1234.5 shows as "$
                ' 1,234.50" under a culture that uses commas.
                tbBal.Text = "$ " & String.Format("{0:n}", decTotalBal)

            End Using

        End Using


    End Sub


    ''' <summary>
    ''' Reads the balance from the row with BID '1'. If several rows match, the last one read wins.
    ''' If none match, decTotalBal keeps its earlier value, which starts at 0.
    ''' </summary>
    Sub GetCBBalance()

        Using conn As New SQLiteConnection($"Data Source = '{gv_dbName}';Version=3;")
            conn.Open()

            Using cmd As New SQLiteCommand("SELECT * FROM CBBalanceTable WHERE BID = '1'", conn)
                Using DR As SQLiteDataReader = cmd.ExecuteReader()
                    Do While DR.Read
                        ' The value is turned into text and then converted implicitly back to
                        ' Decimal using the current culture.
                        decTotalBal = DR("cbBalance").ToString()
                    Loop

                End Using
            End Using
        End Using
    End Sub

End Class
