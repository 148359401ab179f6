''' <summary>One test a job, each clicking through the real forms on its own database.</summary>
Public Class JobTests

    <Fact>
    Public Sub StartShowsOnlyInitialDataUntilTheDatabaseExists()
        ' The new database file does not exist yet, so frmStart offers only initial data and hides
        ' every job button.
        NewDatabase()
        Forms.frmStart.Show()
        Assert.True(Forms.frmStart.btnInit.Visible)
        Assert.False(Forms.frmStart.btnEnterCheck.Visible)
        ' Closing the start form lets SetUpBook show the same default instance again from a clean
        ' state.
        Forms.frmStart.Close()

        SetUpBook("1000.00", "250.00")
        Dim start = Forms.frmStart
        Assert.True(start.Visible)
        Assert.False(start.btnInit.Visible)
        Assert.True({start.btnEnterCheck, start.btnDeposit, start.btnWithdrawal, start.btnInterest,
                     start.btnViewTX, start.btnOtherSearches, start.btnSSDeposit, start.btnCorrection}.All(Function(b) b.Visible))
    End Sub

    <Fact>
    Public Sub InitialDataMakesTablesAndSavesSettingsDateAndBalance()
        NewDatabase()
        Forms.frmStart.Show()
        Forms.frmStart.btnInit.PerformClick()
        Dim setup = Forms.frmNewData
        setup.btnMakeDB.PerformClick()
        ' sqlite_sequence is SQLite's own table for AUTOINCREMENT keys, so it is left out and only
        ' the four program tables are compared.
        Assert.Equal({"CBBalanceTable", "DateInfoTable", "SSDataTable", "TxData"},
                     Rows("SELECT name FROM sqlite_master WHERE type = 'table' AND name <> 'sqlite_sequence' ORDER BY name"))
        setup.btnGet.PerformClick()
        ' btnGet fills tbDate with the fourth Tuesday of next month as M-d-yyyy, without leading
        ' zeros.
        Dim nextDue = FourthTueOfNextMonth(Date.Today).ToString("M-d-yyyy")
        Assert.Equal(nextDue, setup.tbDate.Text)

        setup.tbBeginBal.Text = "1000.00"
        ' "5.5" lacks two decimals, so Save is refused with a message box and SSDataTable stays
        ' empty.
        setup.tbDepositAmt.Text = "5.5"
        setup.btnSave.PerformClick()
        Assert.Equal({"MessageBox"}, Dialogs)
        Assert.Empty(Rows("SELECT * FROM SSDataTable"))

        setup.tbDepositAmt.Text = "250.00"
        setup.btnSave.PerformClick()
        Assert.Equal({"1|250.00|Deposit|SS Deposit"}, Rows("SELECT * FROM SSDataTable"))
        Assert.Equal({"1|" & nextDue}, Rows("SELECT * FROM DateInfoTable"))
        Assert.Equal({"1|1000.00"}, Rows("SELECT * FROM CBBalanceTable"))
    End Sub

    ''' <summary>
    ''' Every row starts from a 1000.00 balance, for example 1000.00 - 125.50 = 874.50. Withdrawing
    ''' the whole balance gives 0.00, which passes because the balance does not go below zero.
    ''' </summary>
    <Theory>
    <InlineData("btnEnterCheck", "Check", "125.50", "1001", "Electric", "874.50")>
    <InlineData("btnDeposit", "Deposit", "300.25", "", "Paycheck", "1300.25")>
    <InlineData("btnWithdrawal", "Withdrawal", "1000.00", "", "ATM", "0.00")>
    <InlineData("btnInterest", "Interest", ".75", "", "Bank", "1000.75")>
    Public Sub TransactionPostsThenSavesRowAndBalance(button As String, txType As String, amount As String,
                                                      ckNum As String, desc As String, newBal As String)
        SetUpBook("1000.00", "250.00")
        CType(Forms.frmStart.Controls(button), Button).PerformClick()
        Dim manager = Forms.frmCKBookManager
        manager.tbAmount.Text = amount
        manager.tbCKNum.Text = ckNum
        manager.tbDesc.Text = desc
        manager.btnPost.PerformClick()
        Assert.Empty(Dialogs)
        ' tbNewBal uses the "n" format, so 1300.25 shows as "1,300.25".
        Assert.Equal(CDec(newBal).ToString("n"), manager.tbNewBal.Text)
        manager.btnSave.PerformClick()

        Dim today = Date.Today
        ' The amount is saved as typed, for example ".75". The row also keeps the date as
        ' MMM-d-yyyy plus separate year and month columns for the searches.
        Assert.Equal({$"{today:MMM-d-yyyy}|{today.Year}|{txType}|{amount}|{ckNum}|{desc}|{newBal}|{today.Month}"},
                     Rows("SELECT txSortDate,txYear,txType,txAmount,txCKNum,txDesc,txBalance,txSearchMonth FROM TxData"))
        Assert.Equal({"1|" & newBal}, Rows("SELECT * FROM CBBalanceTable"))
        ' A successful Save goes back to frmStart.
        Assert.True(Forms.frmStart.Visible)
    End Sub

    <Fact>
    Public Sub TransactionKeepsTheBalanceWhenItsRowIsNotSaved()
        SetUpBook("1000.00", "250.00")
        Forms.frmStart.btnDeposit.PerformClick()
        Dim manager = Forms.frmCKBookManager
        manager.tbAmount.Text = "300.00"
        manager.tbDesc.Text = "Paycheck"
        manager.btnPost.PerformClick()
        ' With TxData gone, the row insert on Save fails.
        Execute("DROP TABLE TxData")
        manager.btnSave.PerformClick()
        Assert.Equal({"MessageBox"}, Dialogs)
        ' The balance row must still read 1000.00, so a failed insert must not leave a posted
        ' balance behind.
        Assert.Equal({"1|1000.00"}, Rows("SELECT * FROM CBBalanceTable"))
    End Sub

    <Fact>
    Public Sub CorrectionsRaiseAndLowerTheBalance()
        SetUpBook("1000.00", "250.00")
        ' The corrections run in order, so the decrease starts from the increase's result: 1000.00
        ' + 50.00 = 1050.00, then 1050.00 - 20.00 = 1030.00.
        For Each correction In {Tuple.Create("btnIncrease", "Increase", "1050.00"), Tuple.Create("btnDecrease", "Decrease", "1030.00")}
            Forms.frmStart.btnCorrection.PerformClick()
            CType(Forms.frmCorrection.Controls(correction.Item1), Button).PerformClick()
            Dim manager = Forms.frmCKBookManager
            ' The correction mode pre-fills tbDesc with "Increase" or "Decrease", and both rows
            ' are saved with txType "Correction".
            Assert.Equal(correction.Item2, manager.tbDesc.Text)
            manager.tbAmount.Text = If(correction.Item2 = "Increase", "50.00", "20.00")
            manager.btnPost.PerformClick()
            manager.btnSave.PerformClick()
            Assert.Equal({"1|" & correction.Item3}, Rows("SELECT * FROM CBBalanceTable"))
        Next
        Assert.Equal({"Correction|50.00|Increase|1050.00", "Correction|20.00|Decrease|1030.00"},
                     Rows("SELECT txType,txAmount,txDesc,txBalance FROM TxData ORDER BY TID"))
    End Sub

    <Fact>
    Public Sub BenefitDepositTakesOverOnceItsDateHasPassed()
        SetUpBook("1000.00", "250.00")
        ' While the due date is still ahead, the check button opens a plain check entry.
        Forms.frmStart.btnEnterCheck.PerformClick()
        Assert.Equal("Check", Forms.frmCKBookManager.tbTXType.Text)
        Forms.frmCKBookManager.btnBack.PerformClick()

        ' Moving the due date to yesterday makes the next job click become the benefit deposit
        ' instead.
        Execute("UPDATE DateInfoTable SET diTESTdate = @p0 WHERE DID = 1", Date.Today.AddDays(-1).ToString("M-d-yyyy"))
        Forms.frmStart.btnEnterCheck.PerformClick()
        Dim manager = Forms.frmCKBookManager
        ' Type, amount and description come from SSDataTable, and Back is hidden so the deposit
        ' can't be skipped.
        Assert.Equal({"Deposit", "250.00", "SS Deposit"}, {manager.tbTXType.Text, manager.tbAmount.Text, manager.tbDesc.Text})
        Assert.False(manager.btnBack.Visible)
        ' Opening the deposit has already moved the due date forward to the next fourth Tuesday.
        Assert.Equal({"1|" & FourthTueOfNextMonth(Date.Today).ToString("yyyy-M-d")}, Rows("SELECT * FROM DateInfoTable"))
        manager.btnPost.PerformClick()
        manager.btnSave.PerformClick()
        ' 1000.00 + 250.00 = 1250.00.
        Assert.Equal({"Deposit|250.00|SS Deposit|1250.00"}, Rows("SELECT txType,txAmount,txDesc,txBalance FROM TxData"))
    End Sub

    <Fact>
    Public Sub ViewTransactionsListsNewestFirstWithTheBalance()
        SetUpBook("1000.00", "250.00")
        For Each desc In {"First", "Second", "Third"}
            ' The rows get TIDs 1, 2 and 3 in insertion order.
            AddTx(2026, "Deposit", 1, desc)
        Next
        ' The balance is set directly, so the 1234.50 that frmViewTX shows comes from
        ' CBBalanceTable and not from the listed rows.
        Execute("UPDATE CBBalanceTable SET cbBalance = '1234.50' WHERE BID = 1")
        Forms.frmStart.btnViewTX.PerformClick()
        Assert.Equal("3,2,1", ListedTIDs())
        ' The newest row is on top, and cell 5 holds the description.
        Assert.Equal("Third", Forms.frmViewTX.dgvTX.Rows(0).Cells(5).Value)
        Assert.Equal("$ 1,234.50", Forms.frmViewTX.tbBal.Text)
    End Sub

    <Fact>
    Public Sub DepositSettingsUpdateRowOneOnlyWithAValidAmount()
        SetUpBook("1000.00", "250.00")
        Forms.frmStart.btnSSDeposit.PerformClick()
        Dim settings = Forms.frmSSUpdate
        Assert.Equal("250.00", settings.tbDepositAmt.Text)
        ' "275.5" is refused with alert code 2 and row 1 is left unchanged.
        settings.tbDepositAmt.Text = "275.5"
        settings.btnUpdate.PerformClick()
        Assert.Equal({"2"}, Dialogs)
        Assert.Equal({"1|250.00|Deposit|SS Deposit"}, Rows("SELECT * FROM SSDataTable"))

        settings.tbDepositAmt.Text = "275.00"
        settings.btnUpdate.PerformClick()
        ' "275.00" replaces the amount in row 1 and keeps its type and description.
        Assert.Equal({"1|275.00|Deposit|SS Deposit"}, Rows("SELECT * FROM SSDataTable"))
        Assert.True(Forms.frmStart.Visible)
    End Sub

    <Theory>
    <InlineData("btnMoYr", -1, 2, -1, "2026", "3,2")>
    <InlineData("btnTxMoYr", 0, 2, -1, "2026", "3")>
    <InlineData("btnYear", -1, -1, -1, "2025", "1")>
    <InlineData("btnMoRangeYear", -1, 2, 4, "2026", "4,3,2")>
    Public Sub EachSearchListsOnlyItsRows(mode As String, txType As Integer, fromMonth As Integer, toMonth As Integer,
                                          year As String, expected As String)
        SetUpBook("1000.00", "250.00")
        ' The seeded TIDs are 1: 2025 Check in March, 2: 2026 Deposit in March, 3: 2026 Check in
        ' March, 4: 2026 Check in May and 5: 2026 Interest in July. Month index 2 is March and
        ' type index 0 is Check. So the range 2 to 4 (March to May) lists 4,3,2 and leaves out
        ' July's 5.
        For Each row In {Tuple.Create(2025, "Check", 3), Tuple.Create(2026, "Deposit", 3), Tuple.Create(2026, "Check", 3),
                         Tuple.Create(2026, "Check", 5), Tuple.Create(2026, "Interest", 7)}
            AddTx(row.Item1, row.Item2, row.Item3, "")
        Next
        Forms.frmStart.btnOtherSearches.PerformClick()
        Search(mode, txType, fromMonth, toMonth, year)
        Assert.Empty(Dialogs)
        Assert.Equal(expected, ListedTIDs())
    End Sub

    ''' <summary>Fills frmOtherSearches as a user does; -1 or "" leaves a box alone.</summary>
    Friend Shared Sub Search(mode As String, txType As Integer, fromMonth As Integer, toMonth As Integer, year As String)
        Dim searches = Forms.frmOtherSearches
        ' Controls(mode) finds only controls placed directly on the form. A name that isn't there
        ' gives Nothing, and the click then throws.
        If mode <> "" Then CType(searches.Controls(mode), Button).PerformClick()
        If txType >= 0 Then searches.cbTxType.SelectedIndex = txType
        If fromMonth >= 0 Then searches.cbFromMo.SelectedIndex = fromMonth
        If toMonth >= 0 Then searches.cbToMo.SelectedIndex = toMonth
        ' The year box is always written, even when empty.
        searches.tbYear.Text = year
        searches.btnSearch.PerformClick()
    End Sub

    <Fact>
    Public Sub EveryAlertCodeShowsItsMessage()
        NewDatabase()
        ' Each ShowDialog blocks until the timer started by NewDatabase records the code and label
        ' text and clicks OK, so the texts arrive in code order 1 to 13.
        For code = 1 To 13
            gvalertType = code.ToString()
            Forms.frmAlert.ShowDialog()
        Next
        Assert.Equal({"Enter Amount", "Enter Valid Amount", "Enter Positive Amount", "Enter Check Number",
                      "Enter Description", "Description Over 32 Characters", "Balance Would Go Below Zero",
                      "Pick Search Type", "Pick Month", "Enter Year", "Pick Transaction Type",
                      "Check Number Digits Only", "To Month Before From Month"}, AlertTexts)
    End Sub
End Class
