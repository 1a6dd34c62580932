Imports System.IO

Partial Public Class GameScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the player stats of the visitors, the home team or both, as the radio buttons say,
    ''' to one CSV file the user picks, in the scoresheets' columns: a row per named skater, then a
    ''' row per named goalie. The dialog opens in the folder of the last CSV file saved, and that
    ''' folder is kept only once the file is written.
    ''' </summary>
    Private Sub SAVECSV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SAVECSV.Click
        Dim savecsvbox As New SaveFileDialog()
        savecsvbox.InitialDirectory = My.Settings.InitialCSV
        savecsvbox.FileName = vraw(1) + " " + vscore.ToString + " " + hraw(1) + " " + hscore.ToString
        savecsvbox.Filter = "CSV Files (*.csv)|*.csv"
        savecsvbox.Title = "Save"
        If savecsvbox.ShowDialog() <> DialogResult.OK Then
            Exit Sub
        End If
        Dim sides As New List(Of Boolean)
        If CSVvis.Checked Or CSVboth.Checked Then sides.Add(True)
        If CSVhome.Checked Or CSVboth.Checked Then sides.Add(False)
        Try
            Using myWriter As New StreamWriter(savecsvbox.FileName)
                myWriter.WriteLine("TEAM,PLAYER,SH,G,A,P,+/-,PIM,NOTES")
                For Each visitors As Boolean In sides
                    Dim team As String = If(visitors, vraw(1), hraw(1))
                    Dim grids As DataGridView() = If(visitors, {visitoroffense, voscoresheet, visitordefense, vdscoresheet},
                                                     {Homeoffense, hoscoresheet, Homedefense, hdscoresheet})
                    For pair As Integer = 0 To 2 Step 2
                        For row As Integer = 0 To 9
                            Csvrow(myWriter, team, grids(pair), grids(pair + 1), row, 7)
                        Next
                    Next
                Next
                myWriter.WriteLine("TEAM,GOALIE,GA,SH,SV,SV%")
                For Each visitors As Boolean In sides
                    For row As Integer = 0 To 2
                        Csvrow(myWriter, If(visitors, vraw(1), hraw(1)), If(visitors, visitorgoalie, Homegoalie), If(visitors, vgscoresheet, hgscoresheet), row, 4)
                    Next
                Next
            End Using
            My.Settings.InitialCSV = Path.GetDirectoryName(savecsvbox.FileName)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Save")
        End Try
    End Sub

    ''' <summary>
    ''' One CSV line: the team, the name from the roster grid and the first columns of the same
    ''' row of its scoresheet. Empty roster slots are left out.
    ''' </summary>
    Private Sub Csvrow(writer As StreamWriter, team As String, roster As DataGridView, sheet As DataGridView, row As Integer, columns As Integer)
        Dim name As String = CStr(roster(0, row).Value)
        If name Is Nothing OrElse name.Trim = "" Then
            Exit Sub
        End If
        Dim fields As New List(Of String) From {team, name}
        For column As Integer = 0 To columns - 1
            fields.Add((sheet(column, row).Value & "").Trim)
        Next
        writer.WriteLine(String.Join(",", fields))
    End Sub
End Class
