' Lets the user create an empty free agent file for either the visitor or the home side of this
' trade form. A create button opens a panel with a default name, level and length, and the panel's
' name box filters keystrokes as they are typed. The panel's own create button asks for a save
' path and writes a four-line file: a header row, then empty skater and goalie sections and an end
' marker. It then builds the same comma-separated content in memory as vraw or hraw and sets up
' that side's grids to show a free agent file. The visitor and home handlers mirror each other and
' differ only in the controls and the array they fill.
Imports System.IO

Partial Public Class PlayerTrader
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Allows backspace (8), space (32), ASCII letters, digits, hyphen (45) and apostrophe (39).
    ''' Any other key is replaced with a null character and marked handled, so the visitor name box
    ''' never receives it and typed names cannot contain commas.
    ''' </summary>
    Private Sub Teamname_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles vFAFname.KeyPress
        If (Asc(e.KeyChar) <> 8) Then
            ' This branch is empty so that a space passes through unchanged.
            If (Asc(e.KeyChar) = 32) Then
            ElseIf Not ((Asc(e.KeyChar) >= 97 And Asc(e.KeyChar) <= 122) Or _
                  (Asc(e.KeyChar) >= 65 And Asc(e.KeyChar) <= 90) Or _
                  (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Or _
                  (Asc(e.KeyChar) = 45) Or (Asc(e.KeyChar) = 39)) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies the same key filter as the visitor name box, here to the home name box.
    ''' </summary>
    Private Sub hFAFname_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles hFAFname.KeyPress
        If (Asc(e.KeyChar) <> 8) Then
            If (Asc(e.KeyChar) = 32) Then
            ElseIf Not ((Asc(e.KeyChar) >= 97 And Asc(e.KeyChar) <= 122) Or _
                  (Asc(e.KeyChar) >= 65 And Asc(e.KeyChar) <= 90) Or _
                  (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Or _
                  (Asc(e.KeyChar) = 45) Or (Asc(e.KeyChar) = 39)) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub vFAFcreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vFAFcreate.Click
        ' The name counts as missing only when it is empty or exactly one, two or three spaces.
        If (vFAFname.Text = "" Or vFAFname.Text = " " Or vFAFname.Text = "  " Or vFAFname.Text = "   ") Then
            MsgBox("Please name the free agent file.", vbOKOnly, "PELNORIX Hockey")
        Else
            Dim inputFile As New SaveFileDialog
            inputFile.FileName = vFAFname.Text
            inputFile.Filter = "Free Agency Files (*.xegf)|*.xegf"
            inputFile.Title = "Save"
            ' Cancelling the dialog returns with the panel still open and nothing written.
            If inputFile.ShowDialog() <> DialogResult.OK Then
                Exit Sub
            End If

            Try
                Dim newFile As New StreamWriter(inputFile.FileName)
                ' The header row holds the name, the F~A~F marker, the zero-based level index, a
                ' literal x, and the selected length, each followed by a comma. For example, the
                ' name "Free Agents" with level 0 and length 20 gives "Free Agents,F~A~F,0,x,20,".
                newFile.WriteLine(vFAFname.Text & ",F~A~F," & vFAFlevel.SelectedIndex & ",x," & vFAFlength.SelectedItem & ",")
                ' The section markers have no player lines between them, so the new file starts
                ' with no players.
                newFile.WriteLine("--SKATERS--,")
                newFile.WriteLine("--GOALIES--,")
                newFile.WriteLine("--END--,")
                newFile.Close()
            Catch ex As Exception
                MsgBox(ex.Message, vbOKOnly, "PELNORIX Hockey")
                Exit Sub
            End Try
            visitorlocale.Text = "F~A~F"
            Label2.Text = "(" & vFAFlength.SelectedItem & " games)"
            ' Rebuilds the file's content on one line so that splitting on commas gives the same
            ' fields. The example name above yields nine elements: the name, F~A~F, 0, x, 20, the
            ' three markers, and an empty string after the final comma.
            Dim input As String = vFAFname.Text & ",F~A~F," & vFAFlevel.SelectedIndex & ",x," & vFAFlength.SelectedItem & ",--SKATERS--,--GOALIES--,--END--,"
            vraw = input.Split(",")
            visitoroffense.Rows.Clear()
            visitordefense.Rows.Clear()
            Button8.Enabled = True

            ' Index 0 is the whole name, because the key filter keeps commas out of typed names.
            visitorname.Text = vraw(0)
            visitorname.BackColor = Color.Black
            Panel1.BackColor = Color.DarkGray
            visitorname.ForeColor = Color.White
            ' Both grids take the name label's black background.
            visitoroffense.BackColor = visitorname.BackColor
            visitordefense.BackColor = visitorname.BackColor
            visitoroffense.BackgroundColor = visitorname.BackColor
            visitordefense.BackgroundColor = visitorname.BackColor
            visitorgoalie.Visible = False
            visitoroffense.ForeColor = visitoroffense.ForeColor
            visitordefense.ForeColor = visitordefense.ForeColor
            ' Relabels the columns for the free agent layout: the offense grid lists skaters, and
            ' the defense grid lists goalies with GP, ADJ and AGE headers.
            visitoroffense.Columns(0).HeaderCell.Value = "SKATERS"
            visitordefense.Columns(0).HeaderCell.Value = "GOALIES"
            visitordefense.Columns(2).HeaderCell.Value = "GP"
            visitordefense.Columns(3).HeaderCell.Value = "ADJ"
            visitordefense.Columns(4).HeaderCell.Value = "AGE"
            visitordefense.Columns(5).HeaderCell.Value = "" 'rookie or FA
            visitordefense.Columns(6).HeaderCell.Value = "" 'team, or level

            visitorlocale.Visible = True
            Label2.Visible = True
            ' Hides the creation panel. The goalie grid is then placed at 304, four pixels past
            ' the skater grid's 300-pixel width.
            vFAFpanel.Visible = False
            visitoroffense.Width = 300
            visitordefense.Width = 256
            visitordefense.Left = 304
        End If
    End Sub

    ''' <summary>
    ''' Home counterpart of vFAFcreate_Click: it writes the same file format and fills hraw and the
    ''' home grids.
    ''' </summary>
    Private Sub hFAFcreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hFAFcreate.Click
        If (hFAFname.Text = "" Or hFAFname.Text = " " Or hFAFname.Text = "  " Or hFAFname.Text = "   ") Then
            MsgBox("Please name the free agent file.", vbOKOnly, "PELNORIX Hockey")
        Else
            Dim inputFile As New SaveFileDialog
            inputFile.FileName = hFAFname.Text
            inputFile.Filter = "Free Agency Files (*.xegf)|*.xegf"
            inputFile.Title = "Save"
            If inputFile.ShowDialog() <> DialogResult.OK Then
                Exit Sub
            End If

            Try
                Dim newFile As New StreamWriter(inputFile.FileName)
                newFile.WriteLine(hFAFname.Text & ",F~A~F," & hFAFlevel.SelectedIndex & ",x," & hFAFlength.SelectedItem & ",")
                newFile.WriteLine("--SKATERS--,")
                newFile.WriteLine("--GOALIES--,")
                newFile.WriteLine("--END--,")
                newFile.Close()
            Catch ex As Exception
                MsgBox(ex.Message, vbOKOnly, "PELNORIX Hockey")
                Exit Sub
            End Try
            homelocale.Text = "F~A~F"
            Label4.Text = "(" & hFAFlength.SelectedItem & " games)"
            Dim input As String = hFAFname.Text & ",F~A~F," & hFAFlevel.SelectedIndex & ",x," & hFAFlength.SelectedItem & ",--SKATERS--,--GOALIES--,--END--,"
            hraw = input.Split(",")
            homeoffense.Rows.Clear()
            homedefense.Rows.Clear()
            Button9.Enabled = True

            homename.Text = hraw(0)
            homename.BackColor = Color.Black
            Panel3.BackColor = Color.DarkGray
            homename.ForeColor = Color.White
            homeoffense.BackColor = homename.BackColor
            homedefense.BackColor = homename.BackColor
            homeoffense.BackgroundColor = homename.BackColor
            homedefense.BackgroundColor = homename.BackColor
            homegoalie.Visible = False
            homeoffense.ForeColor = homeoffense.ForeColor
            homedefense.ForeColor = homedefense.ForeColor
            homeoffense.Columns(0).HeaderCell.Value = "SKATERS"
            homedefense.Columns(0).HeaderCell.Value = "GOALIES"
            homedefense.Columns(2).HeaderCell.Value = "GP"
            homedefense.Columns(3).HeaderCell.Value = "ADJ"
            homedefense.Columns(4).HeaderCell.Value = "AGE"
            homedefense.Columns(5).HeaderCell.Value = ""  'rookie or FA
            homedefense.Columns(6).HeaderCell.Value = ""  'team, or level

            homelocale.Visible = True
            Label4.Visible = True
            hFAFpanel.Visible = False
            homeoffense.Width = 300
            homedefense.Width = 256
            homedefense.Left = 304
        End If
    End Sub

    ''' <summary>
    ''' Resets the visitor panel to its defaults (the first level and length entries and the name
    ''' "Free Agents") and shows it at the form's top-left corner.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vCreateFAF.Click
        vFAFpanel.Location = New Point(0, 0)
        vFAFlevel.SelectedIndex = 0
        vFAFname.Text = "Free Agents"
        vFAFlength.SelectedIndex = 0
        vFAFpanel.Visible = True
    End Sub

    ''' <summary>
    ''' Resets the home panel to the same defaults and shows it at the top-left corner.
    ''' </summary>
    Private Sub hCreateFAF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hCreateFAF.Click
        hFAFpanel.Location = New Point(0, 0)
        hFAFlevel.SelectedIndex = 0
        hFAFname.Text = "Free Agents"
        hFAFlength.SelectedIndex = 0
        hFAFpanel.Visible = True
    End Sub
End Class
