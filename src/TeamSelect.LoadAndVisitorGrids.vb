Partial Public Class TeamSelect
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Puts back the options the last TeamSelect saved, each into the control that saves it.
    ''' The site is restored before the neutral-site boxes, which it clears, and GAME/QUICKSIM
    ''' before the controls it presets.
    ''' </summary>
    Private Sub TeamSelect_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim autoroll As Boolean = My.Settings.AutorollCheck
        Button9.Text = My.Settings.SiteLocationLoad
        ComboBox5.SelectedIndex = My.Settings.SiteLocationIndex
        NeutralName.Text = My.Settings.NeutralNameLoad
        NeutralCapacity.Text = My.Settings.NeutralCapLoad
        Button10.Text = My.Settings.GameorSimLoad
        ComboBox1.SelectedIndex = My.Settings.GameorSimIndex
        ComboBox3.SelectedIndex = My.Settings.PeriodLengthLoad
        Button11.Text = My.Settings.GameTypeLoad
        ComboBox6.SelectedIndex = My.Settings.GameTypeIndex
        ComboBox4.SelectedIndex = My.Settings.OTTypeLoad
        Button12.Text = My.Settings.FightingLoad
        ComboBox7.SelectedIndex = My.Settings.FightingLoadINT
        CheckBox1.Checked = autoroll
        TrackBar1.Value = My.Settings.TrackBarLoad
        Speedticker.Text = My.Settings.SpeedTickerLoad
        Button5.Text = My.Settings.SoundLabelLoad
        Sound = My.Settings.SoundLoad
        vcontrolBUTT.Text = My.Settings.VButtLoad
        vcontrol.SelectedIndex = My.Settings.VButtIND
        hcontrolBUTT.Text = My.Settings.HButtLoad
        hcontrol.SelectedIndex = My.Settings.HButtIND
    End Sub

    ''' <summary>
    ''' EXIT on the options panel asks, then ends the program as the main menu's EXIT does.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Intro.Button5_Click(sender, e)
    End Sub

    ''' <summary>
    ''' The visitor grids' double-click, as on the home grids: column 0 scratches or restores a
    ''' player, and two double-clicks on line cells (column 1, in the offense or defense grid)
    ''' swap their lines.
    ''' </summary>
    Private Sub visitoroffense_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles visitoroffense.CellDoubleClick
        If e.RowIndex >= 0 Then VisitorSkaterDoubleClick(visitoroffense, vostatus, visitordefense, e.ColumnIndex)
    End Sub

    Private Sub visitordefense_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles visitordefense.CellDoubleClick
        If e.RowIndex >= 0 Then VisitorSkaterDoubleClick(visitordefense, vdstatus, visitoroffense, e.ColumnIndex)
    End Sub

    Private Sub VisitorSkaterDoubleClick(grid As DataGridView, status() As String, other As DataGridView, column As Integer)
        Dim r As Integer = grid.CurrentRow.Index
        If column = 0 And (grid.Item(0, r).Value <> " " And grid.Item(0, r).Value <> "") Then
            If status(r) = "" Then
                status(r) = "OUT"
                grid.Item(0, r).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
            Else
                status(r) = ""
                grid.Item(0, r).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold)
            End If
        ElseIf column = 1 Then
            Dim cell As DataGridViewCell = grid.Item(1, r)
            If cell.Style.BackColor <> visitorname.BackColor Then
                ' A highlighted cell double-clicked again is unpicked.
                VisitorLineColours(cell, visitorname.BackColor, visitorname.ForeColor)
                vlineswapNOW = False
            ElseIf vlineswapNOW = False Then
                ' The first pick is shown in the team's colours inverted.
                VisitorLineColours(cell, visitorname.ForeColor, visitorname.BackColor)
                vlineswapvalueA = cell.Value
                vlineswapNOW = True
            Else
                ' The second pick takes the first's line; the first pick, found by its colours
                ' in the rows after this one and then in the other grid, takes this one's.
                vlineswapvalueB = cell.Value
                cell.Value = vlineswapvalueA
                For k As Integer = 1 To 19
                    Dim first As DataGridViewCell
                    If k < 10 Then
                        first = grid.Item(1, (r + k) Mod 10)
                    Else
                        first = other.Item(1, k - 10)
                    End If
                    If first.Style.BackColor <> visitorname.BackColor Then
                        first.Value = vlineswapvalueB
                        Exit For
                    End If
                Next
                For k As Integer = 0 To 9
                    VisitorLineColours(grid.Item(1, k), visitorname.BackColor, visitorname.ForeColor)
                    VisitorLineColours(other.Item(1, k), visitorname.BackColor, visitorname.ForeColor)
                Next
                grid.Refresh()
                other.Refresh()
                vlineswapNOW = False
            End If
        End If
    End Sub

    Private Sub VisitorLineColours(cell As DataGridViewCell, back As Color, fore As Color)
        cell.Style.BackColor = back
        cell.Style.ForeColor = fore
        cell.Style.SelectionBackColor = back
        cell.Style.SelectionForeColor = fore
    End Sub

    ''' <summary>
    ''' Scratches or restores a visiting goalie, in the grid and on his goalie-panel label.
    ''' </summary>
    Private Sub visitorgoalie_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles visitorgoalie.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        Dim roww As Integer = visitorgoalie.CurrentRow.Index
        If visitorgoalie.Item(0, roww).Value = " " Or visitorgoalie.Item(0, roww).Value = "" Then Exit Sub
        Dim style As FontStyle = FontStyle.Bold
        If vgstatus(roww) = "" Then
            vgstatus(roww) = "OUT"
            style = FontStyle.Bold Or FontStyle.Strikeout
        Else
            vgstatus(roww) = ""
        End If
        visitorgoalie.Item(0, roww).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, style)
        Select Case roww
            Case 0
                vgoalie1.Font = New Font(vgoalie1.Font, style)
            Case 1
                vgoalie2.Font = New Font(vgoalie2.Font, style)
            Case 2
                vgoalie3.Font = New Font(vgoalie3.Font, style)
        End Select
    End Sub
End Class
