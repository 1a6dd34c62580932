Imports System.IO

Partial Public Class Developer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' SAVE TEAM writes the developed team back as a .pelnorix through a save dialog.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Dim saveFileDialog1 As New SaveFileDialog
        ' The filter offers only .pelnorix files; the text before the bar is the label shown in
        ' the dialog and the text after it is the match pattern.
        saveFileDialog1.Filter = "PELNORIX Team files (*.pelnorix)|*.pelnorix"
        ' The suggested file name is the current text of visitorname, so the team's name becomes
        ' the default file name.
        saveFileDialog1.FileName = visitorname.Text
        ' RestoreDirectory puts the process's current directory back after the dialog closes, so
        ' later relative paths are not moved by the user's browsing.
        saveFileDialog1.RestoreDirectory = True
        ' Cancelling or closing the dialog skips the write entirely and leaves any existing file
        ' untouched.
        If saveFileDialog1.ShowDialog() = DialogResult.OK Then
            ' The False argument truncates an existing file instead of appending to it, and Using
            ' closes the writer even if Writeteam throws.
            Using sw As New StreamWriter(saveFileDialog1.FileName, False)
                ' Writeteam receives the visitor-side raw data and the three grids, so whatever
                ' those grids hold at this moment is what gets saved.
                Writeteam(sw, vraw, visitoroffense, visitordefense, visitorgoalie)
            End Using
        End If
    End Sub

    ''' <summary>
    ''' MENU asks, then returns to the main menu as the team creator's back button does.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Answering No leaves the form open with its edits intact.
        If MsgBox("Are you sure you want to return to the main menu?", MsgBoxStyle.YesNo, "PELNORIX Hockey") = MsgBoxResult.Yes Then
            ' Intro is shown before this form is disposed so that a window stays open throughout.
            Intro.Show()
            Me.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' The season stat boxes take the digits 0 to 9 and backspace, as the team creator's do.
    ''' </summary>
    Private Sub Stat_KeyPress(sender As Object, e As KeyPressEventArgs) Handles voG0.KeyPress, voG1.KeyPress, voG2.KeyPress, voG3.KeyPress, voG4.KeyPress, voG5.KeyPress, voG6.KeyPress, voG7.KeyPress, voG8.KeyPress, voG9.KeyPress,
        voGP0.KeyPress, voGP1.KeyPress, voGP2.KeyPress, voGP3.KeyPress, voGP4.KeyPress, voGP5.KeyPress, voGP6.KeyPress, voGP7.KeyPress, voGP8.KeyPress, voGP9.KeyPress,
        voPIM0.KeyPress, voPIM1.KeyPress, voPIM2.KeyPress, voPIM3.KeyPress, voPIM4.KeyPress, voPIM5.KeyPress, voPIM6.KeyPress, voPIM7.KeyPress, voPIM8.KeyPress, voPIM9.KeyPress,
        voPTS0.KeyPress, voPTS1.KeyPress, voPTS2.KeyPress, voPTS3.KeyPress, voPTS4.KeyPress, voPTS5.KeyPress, voPTS6.KeyPress, voPTS7.KeyPress, voPTS8.KeyPress, voPTS9.KeyPress,
        voSH0.KeyPress, voSH1.KeyPress, voSH2.KeyPress, voSH3.KeyPress, voSH4.KeyPress, voSH5.KeyPress, voSH6.KeyPress, voSH7.KeyPress, voSH8.KeyPress, voSH9.KeyPress,
        vdG0.KeyPress, vdG1.KeyPress, vdG2.KeyPress, vdG3.KeyPress, vdG4.KeyPress, vdG5.KeyPress, vdG6.KeyPress, vdG7.KeyPress, vdG8.KeyPress, vdG9.KeyPress,
        vdGP0.KeyPress, vdGP1.KeyPress, vdGP2.KeyPress, vdGP3.KeyPress, vdGP4.KeyPress, vdGP5.KeyPress, vdGP6.KeyPress, vdGP7.KeyPress, vdGP8.KeyPress, vdGP9.KeyPress,
        vdPIM0.KeyPress, vdPIM1.KeyPress, vdPIM2.KeyPress, vdPIM3.KeyPress, vdPIM4.KeyPress, vdPIM5.KeyPress, vdPIM6.KeyPress, vdPIM7.KeyPress, vdPIM8.KeyPress, vdPIM9.KeyPress,
        vdPTS0.KeyPress, vdPTS1.KeyPress, vdPTS2.KeyPress, vdPTS3.KeyPress, vdPTS4.KeyPress, vdPTS5.KeyPress, vdPTS6.KeyPress, vdPTS7.KeyPress, vdPTS8.KeyPress, vdPTS9.KeyPress,
        vdSH0.KeyPress, vdSH1.KeyPress, vdSH2.KeyPress, vdSH3.KeyPress, vdSH4.KeyPress, vdSH5.KeyPress, vdSH6.KeyPress, vdSH7.KeyPress, vdSH8.KeyPress, vdSH9.KeyPress,
        vgGP0.KeyPress, vgGP1.KeyPress, vgGP2.KeyPress, vgSH0.KeyPress, vgSH1.KeyPress, vgSH2.KeyPress, vgSV0.KeyPress, vgSV1.KeyPress, vgSV2.KeyPress
        ' Code 8 is backspace; returning early leaves Handled false, so the box deletes normally.
        If Asc(e.KeyChar) = 8 Then Exit Sub
        ' Any other key outside '0' to '9', such as '-', '.' or a letter, is blanked and marked
        ' handled so it never reaches the box.
        If Not (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9")) Then
            e.KeyChar = ChrW(0)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The plus/minus boxes also take a minus sign.
    ''' </summary>
    Private Sub Plus_KeyPress(sender As Object, e As KeyPressEventArgs) Handles voPLUS0.KeyPress, voPLUS1.KeyPress, voPLUS2.KeyPress, voPLUS3.KeyPress, voPLUS4.KeyPress, voPLUS5.KeyPress, voPLUS6.KeyPress, voPLUS7.KeyPress, voPLUS8.KeyPress, voPLUS9.KeyPress,
        vdPLUS0.KeyPress, vdPLUS1.KeyPress, vdPLUS2.KeyPress, vdPLUS3.KeyPress, vdPLUS4.KeyPress, vdPLUS5.KeyPress, vdPLUS6.KeyPress, vdPLUS7.KeyPress, vdPLUS8.KeyPress, vdPLUS9.KeyPress
        If e.KeyChar <> ChrW(Keys.Back) Then
            ' Handled is true for anything that is neither a digit nor '-', which blocks it;
            ' Char.IsDigit also accepts decimal digits from other scripts, unlike the ASCII range
            ' test in Stat_KeyPress.
            e.Handled = Not (Char.IsDigit(e.KeyChar) Or e.KeyChar = "-")
        End If
    End Sub
End Class
