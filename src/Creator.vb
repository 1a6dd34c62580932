Imports System.Data.OleDb
Imports System.Random

Partial Public Class Creator
    Inherits System.Windows.Forms.Form

    Private Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles backbutton.Click
        ' MsgBox returns a MsgBoxResult, kept here as an Integer, so the test below compares
        ' numeric enum values.
        Dim result As Integer = MsgBox("Are you sure you want to return to the main menu?", MsgBoxStyle.YesNo, "PELNORIX Hockey")

        If result = MsgBoxResult.Yes Then
            'Code to run if the user clicks on "Yes"
            haveweopened = False
            ' The menu is shown before this form is disposed so that a window stays open during
            ' the switch.
            Intro.Show()
            ' Dispose closes and frees this form and its controls, so nothing on it may be used
            ' after this line.
            Me.Dispose()
        Else
            'Code to run if the user clicks on "No"
            Me.Show()
        End If
    End Sub

End Class
