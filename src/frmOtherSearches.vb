''' <summary>
''' Collects transaction search criteria, hands them to frmViewTX through shared globals
''' (gvSearchType, gvTxType, gvFromMonth, gvToMonth, gvYear), then closes. One of four mode buttons
''' sets gvSearchType and shows only the inputs that mode uses. The combo box handlers turn
''' selections into month numbers and copy them to the globals as soon as they change. btnSearch
''' checks the inputs the current mode needs. On the first failure it sets an alert code in
''' gvalertType, shows frmAlert modally and focuses the offending control.
''' </summary>
Public Class frmOtherSearches
    ''' <summary>
    ''' Text of the chosen transaction type. It stays Nothing until a selection is made, and VB
    ''' treats Nothing = "" as True, so the check in TxMoYr mode catches "no type chosen".
    ''' </summary>
    Private sitem As String
    ''' <summary>
    ''' Month numbers run 1 to 12 and stay 0 until a month is picked, so the "&lt; 1" checks in
    ''' btnSearch mean "not selected".
    ''' </summary>
    Private intFromMonth As Integer
    Private intToMonth As Integer

    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        frmStart.Show()
        Me.Close()
    End Sub

    Private Sub frmOtherSearches_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadTxType()
        LoadBothMonths()
    End Sub
    ''' <summary>
    ''' The item text itself becomes gvTxType, so renaming an entry changes the value handed to the
    ''' results form.
    ''' </summary>
    Private Sub LoadTxType()
        Me.cbTxType.Items.Add("Check")
        Me.cbTxType.Items.Add("Deposit")
        Me.cbTxType.Items.Add("Withdrawal")
        Me.cbTxType.Items.Add("Interest")
        Me.cbTxType.Items.Add("Correction")
    End Sub
    ''' <summary>
    ''' Each name must match a Case label in the two SelectedIndexChanged handlers exactly. A name
    ''' with no matching label leaves the month number unchanged.
    ''' </summary>
    Private Sub LoadBothMonths()
        Me.cbFromMo.Items.Add("January")
        Me.cbFromMo.Items.Add("February")
        Me.cbFromMo.Items.Add("March")
        Me.cbFromMo.Items.Add("April")
        Me.cbFromMo.Items.Add("May")
        Me.cbFromMo.Items.Add("June")
        Me.cbFromMo.Items.Add("July")
        Me.cbFromMo.Items.Add("August")
        Me.cbFromMo.Items.Add("September")
        Me.cbFromMo.Items.Add("October")
        Me.cbFromMo.Items.Add("November")
        Me.cbFromMo.Items.Add("December")

        Me.cbToMo.Items.Add("January")
        Me.cbToMo.Items.Add("February")
        Me.cbToMo.Items.Add("March")
        Me.cbToMo.Items.Add("April")
        Me.cbToMo.Items.Add("May")
        Me.cbToMo.Items.Add("June")
        Me.cbToMo.Items.Add("July")
        Me.cbToMo.Items.Add("August")
        Me.cbToMo.Items.Add("September")
        Me.cbToMo.Items.Add("October")
        Me.cbToMo.Items.Add("November")
        Me.cbToMo.Items.Add("December")
    End Sub

    Private Sub cbTxType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbTxType.SelectedIndexChanged
        ' SelectedIndex is -1 when nothing is selected, so only real selections are recorded.
        If cbTxType.SelectedIndex > -1 Then
            sitem = cbTxType.SelectedItem
            gvTxType = sitem
        End If
    End Sub

    Private Sub cbFromMo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbFromMo.SelectedIndexChanged
        If cbFromMo.SelectedIndex > -1 Then
            Dim MoName As String = cbFromMo.SelectedItem
            Select Case MoName
                Case "January"
                    intFromMonth = 1
                Case "February"
                    intFromMonth = 2
                Case "March"
                    intFromMonth = 3
                Case "April"
                    intFromMonth = 4
                Case "May"
                    intFromMonth = 5
                Case "June"
                    intFromMonth = 6
                Case "July"
                    intFromMonth = 7
                Case "August"
                    intFromMonth = 8
                Case "September"
                    intFromMonth = 9
                Case "October"
                    intFromMonth = 10
                Case "November"
                    intFromMonth = 11
                Case "December"
                    intFromMonth = 12
            End Select
        End If
        ' This runs outside the If, so clearing the selection republishes the previous month
        ' number instead of resetting it to 0.
        gvFromMonth = intFromMonth
    End Sub
    Private Sub cbToMo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbToMo.SelectedIndexChanged
        If cbToMo.SelectedIndex > -1 Then
            Dim MoName As String = cbToMo.SelectedItem
            Select Case MoName
                Case "January"
                    intToMonth = 1
                Case "February"
                    intToMonth = 2
                Case "March"
                    intToMonth = 3
                Case "April"
                    intToMonth = 4
                Case "May"
                    intToMonth = 5
                Case "June"
                    intToMonth = 6
                Case "July"
                    intToMonth = 7
                Case "August"
                    intToMonth = 8
                Case "September"
                    intToMonth = 9
                Case "October"
                    intToMonth = 10
                Case "November"
                    intToMonth = 11
                Case "December"
                    intToMonth = 12
            End Select
        End If
        gvToMonth = intToMonth
    End Sub
    ''' <summary>
    ''' Only visibility is reset, not values. A type or month chosen under an earlier mode stays in
    ''' the fields and fields, and btnSearch may still see it.
    ''' </summary>
    Public Sub HideAll()
        cbTxType.Visible = False
        cbFromMo.Visible = False
        cbToMo.Visible = False
        tbYear.Visible = False
        lblTxType.Visible = False
        lblFromMonth.Visible = False
        lblToMonth.Visible = False
        lblYear.Visible = False
    End Sub

    Private Sub btnMoYr_Click(sender As Object, e As EventArgs) Handles btnMoYr.Click
        HideAll()
        ' Month-and-year mode uses the From month and the year, so the To month and the type stay
        ' hidden.
        gvSearchType = "MoYr"
        cbFromMo.Visible = True
        tbYear.Visible = True
        lblFromMonth.Visible = True
        lblYear.Visible = True
    End Sub

    Private Sub btnTxMoYr_Click(sender As Object, e As EventArgs) Handles btnTxMoYr.Click
        HideAll()
        gvSearchType = "TxMoYr"
        cbTxType.Visible = True
        cbFromMo.Visible = True
        tbYear.Visible = True
        lblTxType.Visible = True
        lblFromMonth.Visible = True
        lblYear.Visible = True
    End Sub

    Private Sub btnYear_Click(sender As Object, e As EventArgs) Handles btnYear.Click
        HideAll()
        gvSearchType = "Year"
        tbYear.Visible = True
        lblYear.Visible = True
    End Sub

    Private Sub btnMoRangeYear_Click(sender As Object, e As EventArgs) Handles btnMoRangeYear.Click
        HideAll()
        gvSearchType = "MoRangeYr"
        cbFromMo.Visible = True
        cbToMo.Visible = True
        tbYear.Visible = True
        lblFromMonth.Visible = True
        lblToMonth.Visible = True
        lblYear.Visible = True
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        ' gvSearchType is shared, so it may still hold a mode set earlier, not only by this form's
        ' buttons.
        If gvSearchType = "" Then
            gvalertType = "8"
            frmAlert.ShowDialog()
            Return
        End If
        ' After a successful Close, the later If checks are still evaluated. No later block
        ' matches, because each block keeps gvSearchType at its own value.
        If gvSearchType = "MoYr" Then
            If intFromMonth < 1 Then
                gvalertType = "9"
                frmAlert.ShowDialog()
                cbFromMo.Focus()
                Return
            End If
            If tbYear.Text = "" Then
                gvalertType = "10"
                frmAlert.ShowDialog()
                tbYear.Focus()
                Return
            End If

            gvSearchType = "MoYr"
            gvFromMonth = intFromMonth
            ' The year is passed as typed. Only an empty box is rejected, so non-numeric text gets
            ' through.
            gvYear = tbYear.Text
            frmViewTX.Show()
            Me.Close()
        End If
        If gvSearchType = "TxMoYr" Then
            ' The order of checks decides which alert shows first: type, then month, then year.
            If sitem = "" Then
                gvalertType = "11"
                frmAlert.ShowDialog()
                cbTxType.Focus()
                Return
            End If
            If intFromMonth < 1 Then
                gvalertType = "9"
                frmAlert.ShowDialog()
                cbFromMo.Focus()
                Return
            End If
            If tbYear.Text = "" Then
                gvalertType = "10"
                frmAlert.ShowDialog()
                tbYear.Focus()
                Return
            End If

            gvSearchType = "TxMoYr"
            gvTxType = sitem
            gvFromMonth = intFromMonth
            gvYear = tbYear.Text
            frmViewTX.Show()
            Me.Close()
        End If
        ' Year mode does not touch gvTxType or gvFromMonth. They keep whatever the combo handlers
        ' last published.
        If gvSearchType = "Year" Then
            If tbYear.Text = "" Then
                gvalertType = "10"
                frmAlert.ShowDialog()
                tbYear.Focus()
                Return
            End If

            gvYear = tbYear.Text
            frmViewTX.Show()
            Me.Close()
        End If
        If gvSearchType = "MoRangeYr" Then
            ' The range order is tested before the missing-month checks. For example, From = June
            ' (6) and To = March (3) gives 3 < 6 and raises alert 13. From = May (5) with no To
            ' month gives 0 < 5, which also raises 13 rather than 9. With neither month chosen, 0
            ' < 0 is false and the From check raises 9.
            If intToMonth < intFromMonth Then
                gvalertType = "13"
                frmAlert.ShowDialog()
                cbToMo.Focus()
                Return
            End If
            If intFromMonth < 1 Then
                gvalertType = "9"
                frmAlert.ShowDialog()
                cbFromMo.Focus()
                Return
            End If
            ' This is reached only when intToMonth >= intFromMonth >= 1, so as written it cannot
            ' fail.
            If intToMonth < 1 Then
                gvalertType = "9"
                frmAlert.ShowDialog()
                cbToMo.Focus()
                Return
            End If
            If tbYear.Text = "" Then
                gvalertType = "10"
                frmAlert.ShowDialog()
                tbYear.Focus()
                Return
            End If

            gvSearchType = "MoRangeYr"
            gvFromMonth = intFromMonth
            ' Both ends of the range are republished here, even though the handlers already set
            ' them on selection.
            gvToMonth = intToMonth
            gvYear = tbYear.Text
            frmViewTX.Show()
            Me.Close()
        End If
    End Sub
End Class
