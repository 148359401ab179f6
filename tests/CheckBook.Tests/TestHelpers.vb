Imports System.Data.SQLite
Imports System.IO

' Mono's WinForms must stay on one thread.
<Assembly: CollectionBehavior(DisableTestParallelization:=True, MaxParallelThreads:=1)>

''' <summary>
''' Drives the program's own default form instances on a fresh database, and answers the modal
''' dialogs they raise.
''' </summary>
Friend Module TestHelpers
    ''' <summary>gvalertType of each frmAlert closed, or "MessageBox" for each message box.</summary>
    Friend Dialogs As New List(Of String)
    ''' <summary>The text each closed frmAlert showed.</summary>
    Friend AlertTexts As New List(Of String)
    Private WithEvents tmrDialogs As Timer

    Friend ReadOnly Property Forms As Global.CheckBook.My.MyProject.MyForms
        Get
            Return Global.CheckBook.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Closes what an earlier test left open and points the program at a new database file.</summary>
    Friend Sub NewDatabase()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
        gv_dbName = Path.Combine(Path.GetTempPath(), "CheckBook-" & Guid.NewGuid().ToString("N") & ".db")
        gvSearchType = ""
        gvTxType = Nothing
        Dialogs.Clear()
        AlertTexts.Clear()
        ' A Mono timer ticks only in its own thread's message loop, so each test starts its own.
        tmrDialogs?.Dispose()
        tmrDialogs = New Timer With {.Interval = 20}
        tmrDialogs.Start()
    End Sub

    Private Sub tmrDialogs_Tick(sender As Object, e As EventArgs) Handles tmrDialogs.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Visible Then Continue For
            Dim alert = TryCast(f, frmAlert)
            If alert IsNot Nothing Then
                Dialogs.Add(gvalertType)
                AlertTexts.Add(alert.lblAlert.Text)
                alert.btnOK.PerformClick()
            ElseIf f.Modal Then
                Dialogs.Add("MessageBox")
                f.Close()
            End If
        Next
    End Sub

    ''' <summary>Runs first-run setup through frmStart and frmNewData, as a new user does.</summary>
    Friend Sub SetUpBook(beginBal As String, ssAmount As String)
        NewDatabase()
        Forms.frmStart.Show()
        Forms.frmStart.btnInit.PerformClick()
        Dim setup = Forms.frmNewData
        setup.btnMakeDB.PerformClick()
        setup.tbBeginBal.Text = beginBal
        setup.tbDepositAmt.Text = ssAmount
        setup.btnGet.PerformClick()
        setup.btnSave.PerformClick()
    End Sub

    Friend Sub Execute(sql As String, ParamArray values() As Object)
        Using con As New SQLiteConnection($"Data Source={gv_dbName};Version=3;")
            con.Open()
            Using cmd As New SQLiteCommand(sql, con)
                For i = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, values(i))
                Next
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>Seeds one transaction row of 1.00, as the search and list tests need.</summary>
    Friend Sub AddTx(year As Integer, txType As String, month As Integer, desc As String)
        Execute("INSERT INTO TxData (txSortDate,txYear,txType,txAmount,txCKNum,txDesc,txBalance,txSearchMonth) VALUES ('',@p0,@p1,'1.00','',@p2,'1.00',@p3)",
                year, txType, desc, month)
    End Sub

    ''' <summary>Each row of the query as its values joined by "|".</summary>
    Friend Function Rows(sql As String) As List(Of String)
        Dim result As New List(Of String)
        Using con As New SQLiteConnection($"Data Source={gv_dbName};Version=3;")
            con.Open()
            Using cmd As New SQLiteCommand(sql, con), reader = cmd.ExecuteReader()
                While reader.Read()
                    result.Add(String.Join("|", Enumerable.Range(0, reader.FieldCount).Select(Function(i) reader(i).ToString())))
                End While
            End Using
        End Using
        Return result
    End Function

    ''' <summary>The TIDs frmViewTX lists, top to bottom, leaving out the blank filler rows.</summary>
    Friend Function ListedTIDs() As String
        Return String.Join(",", Forms.frmViewTX.dgvTX.Rows.Cast(Of DataGridViewRow)().
            Select(Function(r) If(r.Cells(0).Value, "").ToString().Trim()).Where(Function(s) s <> ""))
    End Function
End Module
