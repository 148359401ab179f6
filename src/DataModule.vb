' Shared public fields pass state between forms and hold the database file name that every
' connection string here is built from. frmCKBookManager reads gvTxType to choose the transaction
' kind, and sets gvalertType to an alert code before it opens frmAlert. The one function works out
' a date.
Imports System.Data.SQLite

Module DataModule
    Public gvalertType As String
    Public gvTxType As String
    Public gvTxDesc As String
    Public gv_errorMSG As String
    Public gv_errorAMT As String
    Public gv_cbNumber As String
    Public gvChangeTXAMT As String
    Public gvChangeTXCK As String
    Public gvChangeTxdate As String
    Public gvCurrentTMFY As String
    Public gv_tQueryYear As String
    Public gv_tQueryMonthNumber As String
    Public gv_tQueryMonthName As String
    Public gv_tQueryMFY As String
    Public gv_tQueryDate As String
    Public gv_dbName As String = "CheckBook.db"
    Public gvYearRecord As String
    Public gvSearchType As String
    Public gvFromMonth As Integer
    Public gvToMonth As Integer
    Public gvYear As String

    ''' <summary>
    ''' The 4th Tuesday of the month after the one that holds dtFrom.
    ''' </summary>
    Public Function FourthTueOfNextMonth(dtFrom As Date) As Date
        Dim dtFirst As Date = New Date(dtFrom.Year, dtFrom.Month, 1).AddMonths(1)
        ' Adding 7 before Mod keeps the result from 0 to 6. If the 1st is a Friday, (2 - 5 + 7)
        ' Mod 7 = 4, so the first Tuesday is the 5th and the fourth Tuesday is 21 days later, the
        ' 26th.
        Dim intToTue As Integer = (DayOfWeek.Tuesday - dtFirst.DayOfWeek + 7) Mod 7
        Return dtFirst.AddDays(intToTue + 21)
    End Function
End Module
