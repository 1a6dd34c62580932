Imports System.IO

Partial Public Class PlayerTrader
    Inherits System.Windows.Forms.Form

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        If Savetraderside(vraw, visitorlocale.Text = "F~A~F", visitoroffense, visitordefense, visitorgoalie) Then
            Button8.Text = "SAVE TEAM"
        End If
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        If Savetraderside(hraw, homelocale.Text = "F~A~F", homeoffense, homedefense, homegoalie) Then
            Button9.Text = "SAVE TEAM"
        End If
    End Sub

    ''' <summary>
    ''' Writes one side back through a save dialog in the format it was loaded in. A free-agent
    ''' file is written as the creators write one: its header, then a 9-field record for each named
    ''' skater and goalie. A team is written by Writeteam.
    ''' </summary>
    Private Function Savetraderside(raw() As String, freeAgents As Boolean, offense As DataGridView, defense As DataGridView, goalies As DataGridView) As Boolean
        Dim dialog As New SaveFileDialog
        dialog.FileName = raw(0)
        dialog.RestoreDirectory = True
        If freeAgents Then
            dialog.Filter = "PELNORIX Free agent files (*.xegf)|*.xegf"
        Else
            dialog.Filter = "PELNORIX Team files (*.pelnorix)|*.pelnorix"
        End If
        If dialog.ShowDialog() <> DialogResult.OK Then
            Return False
        End If
        Using sw As New StreamWriter(dialog.FileName, False)
            If freeAgents Then
                sw.WriteLine(raw(0) & ",F~A~F," & raw(2) & "," & raw(3) & "," & raw(4) & ",")
                sw.WriteLine("--SKATERS--,")
                Traderrecords(sw, offense)
                sw.WriteLine("--GOALIES--,")
                Traderrecords(sw, defense)
                sw.WriteLine("--END--,")
                Return True
            End If

            Writeteam(sw, raw, offense, defense, goalies)
        End Using
        Return True
    End Function

    ''' <summary>
    ''' One free-agent record per named row: the grid's seven columns and two empty fields.
    ''' </summary>
    Private Sub Traderrecords(sw As StreamWriter, grid As DataGridView)
        For Each row As DataGridViewRow In grid.Rows
            If (row.Cells(0).Value & "").Trim <> "" Then
                sw.WriteLine(String.Join(",", Enumerable.Range(0, 7).Select(Function(c) row.Cells(c).Value & "")) & ",,,")
            End If
        Next
    End Sub

    ''' <summary>
    ''' MENU asks, then returns to the main menu as the team creator's back button does.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If MsgBox("Are you sure you want to return to the main menu?", MsgBoxStyle.YesNo, "PELNORIX Hockey") = MsgBoxResult.Yes Then
            Intro.Show()
            Me.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' EXIT asks, then ends the program as the main menu's EXIT does.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Intro.Button5_Click(sender, e)
    End Sub
End Class
