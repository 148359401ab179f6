''' <summary>
''' Modal message for the code a form has put in gvalertType just before ShowDialog.
''' </summary>
Public Class frmAlert

    ''' <summary>
    ''' Load reads gvalertType once, as the form loads, and matches it as a string from "1" to "13";
    ''' any other value, empty included, matches no case and leaves lblAlert with whatever text it
    ''' already had.
    ''' </summary>
    Private Sub frmAlert_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Select Case gvalertType
            Case "1"
                lblAlert.Text = "Enter Amount"
            Case "2"
                lblAlert.Text = "Enter Valid Amount"
            Case "3"
                lblAlert.Text = "Enter Positive Amount"
            Case "4"
                lblAlert.Text = "Enter Check Number"
            Case "5"
                lblAlert.Text = "Enter Description"
            Case "6"
                lblAlert.Text = "Description Over 32 Characters"
            Case "7"
                lblAlert.Text = "Balance Would Go Below Zero"
            Case "8"
                lblAlert.Text = "Pick Search Type"
            Case "9"
                lblAlert.Text = "Pick Month"
            Case "10"
                lblAlert.Text = "Enter Year"
            Case "11"
                lblAlert.Text = "Pick Transaction Type"
            Case "12"
                lblAlert.Text = "Check Number Digits Only"
            Case "13"
                lblAlert.Text = "To Month Before From Month"
        End Select
    End Sub

    ''' <summary>
    ''' Closing ends the caller's ShowDialog, so the form that set gvalertType carries on from that
    ''' call.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
End Class
