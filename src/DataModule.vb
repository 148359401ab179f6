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
    ''' <summary>
    ''' Relative file name, so the database is looked up in the current working directory. Every
    ''' connection string on the manager form is built from it.
    ''' </summary>
    Public gv_dbName As String = "CheckBook.db"
    Public gvYearRecord As String
End Module
