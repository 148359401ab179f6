''' <summary>The rules the jobs rest on: the due-date rule and the checks behind POST and SEARCH.</summary>
Public Class RuleTests

    ''' <summary>
    ''' The day within the month doesn't matter, only the month after it. 2026-08-15 gives September
    ''' 1, 8, 15, 22, and 2026-12-31 crosses into January 2027.
    ''' </summary>
    <Theory>
    <InlineData("2026-08-15", "2026-09-22")>
    <InlineData("2026-06-30", "2026-07-28")>
    <InlineData("2026-12-31", "2027-01-26")>
    Public Sub FourthTuesdayOfNextMonth(fromDay As String, expected As String)
        Assert.Equal(Date.Parse(expected), FourthTueOfNextMonth(Date.Parse(fromDay)))
    End Sub

    ''' <summary>
    ''' Each row breaks one rule and expects that rule's alert code. For example, a 1000.01
    ''' withdrawal from 1000.00 gives 7, and a 33-character description gives 6.
    ''' </summary>
    <Theory>
    <InlineData("btnDeposit", "", "", "Pay", "1")>
    <InlineData("btnDeposit", "5.5", "", "Pay", "2")>
    <InlineData("btnDeposit", "0.00", "", "Pay", "3")>
    <InlineData("btnEnterCheck", "5.00", "", "Rent", "4")>
    <InlineData("btnEnterCheck", "5.00", "10a", "Rent", "12")>
    <InlineData("btnDeposit", "5.00", "", "", "5")>
    <InlineData("btnDeposit", "5.00", "", "123456789012345678901234567890123", "6")>
    <InlineData("btnWithdrawal", "1000.01", "", "Cash", "7")>
    Public Sub PostRefusesABadEntry(button As String, amount As String, ckNum As String, desc As String, code As String)
        SetUpBook("1000.00", "250.00")
        CType(Forms.frmStart.Controls(button), Button).PerformClick()
        Dim manager = Forms.frmCKBookManager
        manager.tbAmount.Text = amount
        manager.tbCKNum.Text = ckNum
        manager.tbDesc.Text = desc
        manager.btnPost.PerformClick()
        Assert.Equal({code}, Dialogs)
        ' A refused post leaves Save hidden and the amount still editable.
        Assert.False(manager.btnSave.Visible)
        Assert.False(manager.tbAmount.ReadOnly)
    End Sub

    ''' <summary>
    ''' Month index 4 is May and index 2 is March, so the last row asks for May to March and gets
    ''' code 13.
    ''' </summary>
    <Theory>
    <InlineData("", -1, -1, -1, "2026", "8")>
    <InlineData("btnMoYr", -1, -1, -1, "2026", "9")>
    <InlineData("btnMoYr", -1, 2, -1, "", "10")>
    <InlineData("btnTxMoYr", -1, 2, -1, "2026", "11")>
    <InlineData("btnMoRangeYear", -1, 4, 2, "2026", "13")>
    Public Sub SearchRefusesMissingOrOutOfOrderInput(mode As String, txType As Integer, fromMonth As Integer, toMonth As Integer,
                                                     year As String, code As String)
        SetUpBook("1000.00", "250.00")
        Forms.frmStart.btnOtherSearches.PerformClick()
        JobTests.Search(mode, txType, fromMonth, toMonth, year)
        Assert.Equal({code}, Dialogs)
        ' A refused search keeps frmOtherSearches open.
        Assert.True(Forms.frmOtherSearches.Visible)
    End Sub
End Class
