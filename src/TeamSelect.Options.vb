' Sets up the pre-game options and the starting-goalie panel of the team selection form. Most
' toggle buttons use their own caption as the only record of their state: each click flips the
' caption and sets a matching combo box index, and many handlers then write both into My.Settings
' so the choice can be restored later. Some handlers call My.Settings.Save at once; others only
' assign values, which reach disk when a later handler saves, such as the start button. The start
' button checks that each side has a starting goalie, saves a full snapshot of every option, shows
' GameScreen and hides this form. Returning to the main menu instead clears the line status arrays
' and disposes the form, and the jersey button repaints the visitor grids and labels from colour
' entries in vraw.
Partial Public Class TeamSelect
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the speed label, ticker and slider only while autoroll is checked and saves the new
    ''' state at once. Hiding the slider does not reset its value, so the chosen speed comes back
    ''' when the box is checked again.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            Label21.Visible = True
            Speedticker.Visible = True
            TrackBar1.Visible = True
        Else
            Label21.Visible = False
            Speedticker.Visible = False
            TrackBar1.Visible = False
        End If
        My.Settings.AutorollCheck = CheckBox1.Checked


        My.Settings.Save()
    End Sub

    Private Sub CheckBox1_MouseEnter(sender As Object, e As EventArgs) Handles CheckBox1.MouseEnter
        ' The tooltip text is set each time the pointer enters, so the checkbox shows it without
        ' any setup elsewhere.
        Dim tooltipGoalie As String = "If checked, the simulation only stops when the user has the chance to provide input."
        ToolTip1.SetToolTip(CheckBox1, tooltipGoalie)
    End Sub

    Private Sub speedbox_MouseEnter(sender As Object, e As EventArgs)
        Dim tooltipGoalie As String = "The speed of the simulation"
        ToolTip1.SetToolTip(CheckBox1, tooltipGoalie)
    End Sub

    ''' <summary>
    ''' The caption is the only record of the sound state. Only the exact text "SOUND: OFF" switches
    ''' sound on; any other caption switches it off. For example, "SOUND: OFF" becomes "SOUND: ON"
    ''' with Sound True. The caption and the flag are saved together so they can be restored to
    ''' match.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click


        If Button5.Text = "SOUND: OFF" Then
            Button5.Text = "SOUND: ON"
            Sound = True
        Else
            Button5.Text = "SOUND: OFF"
            Sound = False
        End If

        My.Settings.SoundLabelLoad = Button5.Text
        My.Settings.SoundLoad = Sound
        My.Settings.Save()

    End Sub

    ''' <summary>
    ''' Closes the goalie panel without starting a game, leaving its checkbox choices as they were.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        GoaliePanel.Visible = False
    End Sub

    ''' <summary>
    ''' Shared by Button7 and Button3. Answering No changes nothing. Answering Yes blanks the status
    ''' arrays so a later team selection starts from empty slots, shows Intro, and disposes this
    ''' form rather than hiding it. Settings already saved by other handlers are kept.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click, Button3.Click
        Dim result1 = MessageBox.Show("Are you sure you want to return to the main menu? All changes will be lost.", "PELNORIX Hockey", MessageBoxButtons.YesNo)
        If result1 = DialogResult.Yes Then
            Dim i As Integer = 0
            ' Because the loop stops when i reaches 10, it clears indexes 0 through 9, so each of
            ' the four arrays needs at least ten elements.
            Do While i <> 10
                vostatus(i) = ""
                vdstatus(i) = ""
                hostatus(i) = ""
                hdstatus(i) = ""
                i = i + 1
            Loop
            ' The goalie status arrays are cleared only at indexes 0 to 2, matching the three
            ' goalie rows.
            vgstatus(0) = ""
            vgstatus(1) = ""
            vgstatus(2) = ""
            hgstatus(0) = ""
            hgstatus(1) = ""
            hgstatus(2) = ""
            i = 0
            Intro.Show()
            Me.Dispose()
        End If
    End Sub

    'Starting Goalies'

    Private Sub checkbox7_CheckedChanged(sender As Object, e As EventArgs) Handles vg1startbox.CheckedChanged
        ' The three visitor boxes act as a radio group: checking one clears the other two.
        ' Unchecking does nothing, so all three can end up clear, which Button8 rejects. Clearing
        ' a box fires its own handler, but that handler only acts when its box is checked, so the
        ' handlers never call each other in a loop.
        If vg1startbox.Checked = True Then
            vg2startbox.Checked = False
            vg3startbox.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Same rule as the first visitor box: checking this box clears the other two visitor boxes.
    ''' </summary>
    Private Sub Checkbox2_CheckedChanged(sender As Object, e As EventArgs) Handles vg2startbox.CheckedChanged
        If vg2startbox.Checked = True Then
            vg1startbox.Checked = False
            vg3startbox.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Same rule for the third visitor box.
    ''' </summary>
    Private Sub Checkbox3_CheckedChanged(sender As Object, e As EventArgs) Handles vg3startbox.CheckedChanged
        If vg3startbox.Checked = True Then
            vg2startbox.Checked = False
            vg1startbox.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' The home goalie boxes follow the same one-of-three rule as the visitor boxes.
    ''' </summary>
    Private Sub Checkbox6_CheckedChanged(sender As Object, e As EventArgs) Handles hg3startbox.CheckedChanged
        If hg3startbox.Checked = True Then
            hg2startbox.Checked = False
            hg1startbox.Checked = False
        End If
    End Sub

    Private Sub Checkbox5_CheckedChanged(sender As Object, e As EventArgs) Handles hg2startbox.CheckedChanged
        If hg2startbox.Checked = True Then
            hg3startbox.Checked = False
            hg1startbox.Checked = False
        End If
    End Sub

    Private Sub Checkbox4_CheckedChanged(sender As Object, e As EventArgs) Handles hg1startbox.CheckedChanged
        If hg1startbox.Checked = True Then
            hg2startbox.Checked = False
            hg3startbox.Checked = False
        End If
    End Sub


    ''' <summary>
    ''' The checkbox handlers allow at most one starter per side. This check adds the rule of at
    ''' least one, and it tests visitors first, so only one message appears per click.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        If vg2startbox.Checked = False And vg3startbox.Checked = False And vg1startbox.Checked = False Then
            ' The message inserts the entry at index 129 of vraw; hraw(129) plays the same part
            ' for the home side.
            MsgBox("Please choose one goalie to start for " & vraw(129) & " by checking the checkbox to the left of their name.")
            Exit Sub
        End If
        If hg1startbox.Checked = False And hg2startbox.Checked = False And hg3startbox.Checked = False Then
            MsgBox("Please choose one goalie to start for " & hraw(129) & " by checking the checkbox to the left of their name.")
            Exit Sub
        End If
        ' Sound is worked out again from the caption so the flag saved next matches the button,
        ' whatever earlier handlers set.
        If Button5.Text = "SOUND: ON" Then
            Sound = True
        Else
            Sound = False
        End If
        ' Writes a snapshot of every option, including those some handlers only assigned without
        ' saving, so the stored values match the form at the moment the game starts.
        My.Settings.GameorSimLoad = Button10.Text
        My.Settings.GameorSimIndex = ComboBox1.SelectedIndex
        My.Settings.SpeedTickerLoad = Speedticker.Text
        My.Settings.SoundLabelLoad = Button5.Text
        My.Settings.SoundLoad = Sound
        My.Settings.TrackBarLoad = TrackBar1.Value
        My.Settings.VButtLoad = vcontrolBUTT.Text
        My.Settings.VButtIND = vcontrol.SelectedIndex
        My.Settings.HButtLoad = hcontrolBUTT.Text
        My.Settings.HButtIND = hcontrol.SelectedIndex
        My.Settings.PeriodLengthLoad = ComboBox3.SelectedIndex
        My.Settings.OTTypeLoad = ComboBox4.SelectedIndex
        My.Settings.GameTypeLoad = Button11.Text
        My.Settings.GameTypeIndex = ComboBox6.SelectedIndex
        My.Settings.FightingLoad = Button12.Text
        My.Settings.FightingLoadINT = ComboBox7.SelectedIndex
        My.Settings.TrackBarLoad = TrackBar1.Value
        My.Settings.SpeedTickerLoad = Speedticker.Text
        My.Settings.AutorollCheck = CheckBox1.Checked
        My.Settings.SiteLocationLoad = Button9.Text
        My.Settings.SiteLocationIndex = ComboBox5.SelectedIndex
        My.Settings.NeutralNameLoad = NeutralName.Text
        My.Settings.NeutralCapLoad = NeutralCapacity.Text
        ' Saving happens before the game screen opens, so the stored options are already on disk
        ' when it appears.
        My.Settings.Save()
        GameScreen.Show()
        GoaliePanel.Visible = False
        ' The form is hidden, not disposed, so its controls keep their values; the return-to-menu
        ' path is the one that disposes it.
        Me.Hide()
        Exit Sub
    End Sub

    '    NEW   NEW     NEW     NEW    NEW     NEW   Neutral site as determined by user options

    Private Sub ComboBox6_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox6.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Index 0 hides the neutral site fields and blanks them. Blanking fires the TextChanged
    ''' handlers, which save an empty name and capacity. Any other index only shows the fields and
    ''' keeps their text.
    ''' </summary>
    Private Sub ComboBox5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox5.SelectedIndexChanged
        If ComboBox5.SelectedIndex = 0 Then
            Neutrallabel.Visible = False
            CapacityLabel.Visible = False
            NeutralCapacity.Visible = False
            NeutralName.Visible = False
            NeutralCapacity.Text = ""
            NeutralName.Text = ""
        Else
            Neutrallabel.Visible = True
            CapacityLabel.Visible = True
            NeutralCapacity.Visible = True
            NeutralName.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Filters typed characters in the site name. Backspace (8) always passes. Space, letters,
    ''' digits, hyphen (45) and apostrophe (39) fall into the empty branches and are kept. Anything
    ''' else becomes NUL and is marked handled, so the TextBox drops it. For example, "&amp;" (38)
    ''' is dropped. Text set from code, as ComboBox5's handler does, does not pass through here.
    ''' </summary>
    Private Sub NeutralName_KeyPress(sender As Object, e As KeyPressEventArgs) Handles NeutralName.KeyPress


        If Asc(e.KeyChar) = 8 Then
            Exit Sub
        End If


        ' VB's And binds tighter than Or, so each pair of bounds forms its own range without extra
        ' parentheses.
        If Asc(e.KeyChar) = 32 Then

        ElseIf Asc(e.KeyChar) >= 97 And Asc(e.KeyChar) <= 122 _
      Or Asc(e.KeyChar) >= 65 And Asc(e.KeyChar) <= 90 _
      Or Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57 _
      Or Asc(e.KeyChar) = 45 _
      Or Asc(e.KeyChar) = 39 Then
        Else
            e.KeyChar = ChrW(0)
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Only digits and backspace get through, so the capacity text is either empty or all digits.
    ''' Its length is not limited. Typing "1a" keeps "1" and drops "a" (97).
    ''' </summary>
    Private Sub NeutralCapacity_KeyPress(sender As Object, e As KeyPressEventArgs) Handles NeutralCapacity.KeyPress
        If Asc(e.KeyChar) = 8 Then
            Exit Sub
        End If

        If Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57 Then

        Else
            e.KeyChar = ChrW(0)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Maps slider positions 0 to 10 to speeds that are not evenly spaced: 0 gives 10%, 5 gives
    ''' 100%, 8 gives 300% and 10 gives 800%. Scroll fires on user moves, not when code sets Value,
    ''' which is why ComboBox1 and Button10 set the ticker text themselves.
    ''' </summary>
    Private Sub TrackBar1_Scroll(sender As Object, e As EventArgs) Handles TrackBar1.Scroll
        Select Case TrackBar1.Value
            Case 0
                Speedticker.Text = "10%"
                Button5.Enabled = True
            Case 1
                Speedticker.Text = "20%"
                Button5.Enabled = True
            Case 2
                Speedticker.Text = "40%"
                Button5.Enabled = True
            Case 3
                Speedticker.Text = "60%"
                Button5.Enabled = True
            Case 4
                Speedticker.Text = "80%"
                Button5.Enabled = True
            Case 5
                Speedticker.Text = "100%"
                Button5.Enabled = True
            Case 6
                Speedticker.Text = "125%"
                Button5.Enabled = True
            Case 7
                Speedticker.Text = "150%"
                Button5.Enabled = True
            Case 8
                Speedticker.Text = "300%"
                Button5.Enabled = True
            Case 9
                ' At positions 9 and 10 sound is forced off and its button is disabled. Lower
                ' positions enable the button again but leave sound off until the user turns it
                ' back on.
                Speedticker.Text = "600%"
                Sound = False
                Button5.Text = "SOUND: OFF"
                Button5.Enabled = False
            Case 10
                Speedticker.Text = "800%"
                Sound = False
                Button5.Text = "SOUND: OFF"
                Button5.Enabled = False
        End Select
        ' These values are only assigned here; they reach disk when a later handler calls Save.
        My.Settings.TrackBarLoad = TrackBar1.Value
        My.Settings.SpeedTickerLoad = Speedticker.Text
    End Sub

    ''' <summary>
    ''' Quicksim (index 1) puts both sides under CPU control (index 1 means CPU, as in the control
    ''' buttons), turns on autoroll and sets the slider to its top position with matching text.
    ''' Setting the checkbox fires its handler, which saves settings if the state changed. Index 0
    ''' changes nothing here.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        If ComboBox1.SelectedIndex = 1 Then
            vcontrol.SelectedIndex = 1
            hcontrol.SelectedIndex = 1
            vcontrolBUTT.Text = "CPU"
            hcontrolBUTT.Text = "CPU"
            CheckBox1.Checked = True
            TrackBar1.Value = 10
            Speedticker.Text = "800%"
        End If
    End Sub

    ''' <summary>
    ''' Toggles between home hosts and a neutral site. Setting ComboBox5 runs its handler, which
    ''' shows or hides and blanks the neutral fields. The values are assigned but not saved here.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        If Button9.Text = "HOME HOSTS" Then
            Button9.Text = "NEUTRAL SITE"
            ComboBox5.SelectedIndex = 1
        Else
            Button9.Text = "HOME HOSTS"
            ComboBox5.SelectedIndex = 0
        End If
        My.Settings.SiteLocationLoad = Button9.Text
        My.Settings.SiteLocationIndex = ComboBox5.SelectedIndex
    End Sub

    ''' <summary>
    ''' Switching to QUICKSIM sets ComboBox1 to 1, which runs its handler (CPU sides, 800%), and
    ''' then turns sound off. Switching back to GAME resets the speed to position 5 (100%) and
    ''' enables the sound button again, but leaves both sides as CPU and sound off. None of this is
    ''' saved here.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        If Button10.Text = "GAME" Then
            Button10.Text = "QUICKSIM"
            ComboBox1.SelectedIndex = 1


            Button5.Text = "SOUND: OFF"
            Sound = False

        Else
            Button10.Text = "GAME"
            ComboBox1.SelectedIndex = 0
            TrackBar1.Value = 5
            Speedticker.Text = "100%"
            Button5.Enabled = True
        End If

        My.Settings.GameorSimLoad = Button10.Text
        My.Settings.GameorSimIndex = ComboBox1.SelectedIndex
        My.Settings.SpeedTickerLoad = Speedticker.Text
        My.Settings.SoundLabelLoad = Button5.Text
        My.Settings.SoundLoad = Sound
        My.Settings.TrackBarLoad = TrackBar1.Value
        My.Settings.VButtLoad = vcontrolBUTT.Text
        My.Settings.VButtIND = vcontrol.SelectedIndex
        My.Settings.HButtLoad = hcontrolBUTT.Text
        My.Settings.HButtIND = hcontrol.SelectedIndex
    End Sub

    ''' <summary>
    ''' Caption "REGULAR SEASON" pairs with index 0 and "PLAYOFF" with index 1. The choice is saved
    ''' at once.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        If Button11.Text = "REGULAR SEASON" Then
            Button11.Text = "PLAYOFF"
            ComboBox6.SelectedIndex = 1
            My.Settings.GameTypeLoad = Button11.Text
            My.Settings.GameTypeIndex = ComboBox6.SelectedIndex
        Else
            Button11.Text = "REGULAR SEASON"
            ComboBox6.SelectedIndex = 0
            My.Settings.GameTypeLoad = Button11.Text
            My.Settings.GameTypeIndex = ComboBox6.SelectedIndex
        End If

        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Caption "ON" pairs with index 0 and "OFF" with index 1. The values are assigned but not
    ''' saved until a later Save.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        If Button12.Text = "ON" Then
            Button12.Text = "OFF"
            ComboBox7.SelectedIndex = 1
            My.Settings.FightingLoad = Button12.Text
            My.Settings.FightingLoadINT = ComboBox7.SelectedIndex
        Else
            Button12.Text = "ON"
            ComboBox7.SelectedIndex = 0
            My.Settings.FightingLoad = Button12.Text
            My.Settings.FightingLoadINT = ComboBox7.SelectedIndex
        End If

    End Sub


    ''' <summary>
    ''' "HUMAN" pairs with index 0 and "CPU" with index 1, the same mapping ComboBox1's quicksim
    ''' handler relies on. The values are not saved here.
    ''' </summary>
    Private Sub vcontrolBUTT_Click(sender As Object, e As EventArgs) Handles vcontrolBUTT.Click
        If vcontrolBUTT.Text = "HUMAN" Then
            vcontrolBUTT.Text = "CPU"
            vcontrol.SelectedIndex = 1
        Else
            vcontrolBUTT.Text = "HUMAN"
            vcontrol.SelectedIndex = 0
        End If
        My.Settings.VButtLoad = vcontrolBUTT.Text
        My.Settings.VButtIND = vcontrol.SelectedIndex
    End Sub

    ''' <summary>
    ''' The home control toggle uses the same HUMAN 0 and CPU 1 mapping as the visitor one.
    ''' </summary>
    Private Sub hcontrolBUTT_Click(sender As Object, e As EventArgs) Handles hcontrolBUTT.Click
        If hcontrolBUTT.Text = "HUMAN" Then
            hcontrolBUTT.Text = "CPU"
            hcontrol.SelectedIndex = 1
        Else
            hcontrolBUTT.Text = "HUMAN"
            hcontrol.SelectedIndex = 0
        End If
        My.Settings.HButtLoad = hcontrolBUTT.Text
        My.Settings.HButtIND = hcontrol.SelectedIndex
    End Sub

    ''' <summary>
    ''' Period length and overtime type are stored as indexes and saved as soon as they change.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox3.SelectedIndexChanged
        My.Settings.PeriodLengthLoad = ComboBox3.SelectedIndex
        My.Settings.Save()
    End Sub

    Private Sub ComboBox4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox4.SelectedIndexChanged
        My.Settings.OTTypeLoad = ComboBox4.SelectedIndex
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Saves on every text change, including the blanking done by ComboBox5's handler.
    ''' </summary>
    Private Sub NeutralName_TextChanged(sender As Object, e As EventArgs) Handles NeutralName.TextChanged
        My.Settings.NeutralNameLoad = NeutralName.Text
        My.Settings.Save()
    End Sub

    Private Sub NeutralCapacity_TextChanged(sender As Object, e As EventArgs) Handles NeutralCapacity.TextChanged
        My.Settings.NeutralCapLoad = NeutralCapacity.Text
        My.Settings.Save()
    End Sub
    ''' <summary>
    ''' Cycles the visitor jersey, with the caption naming the jersey shown. "V Jersey" goes to H
    ''' (vraw 14–22); "3 Jersey", or "H Jersey" when vthirdjersey is False, goes to V (vraw 5–13);
    ''' any other caption goes to 3 (vraw 157–165). So with a third jersey the order is V, H, 3, V,
    ''' and without it V, H, V. Each triple is read as red, green and blue, and Color.FromArgb
    ''' throws if a component is outside 0–255.
    ''' </summary>
    Private Sub VJersey_Click(sender As Object, e As EventArgs) Handles VJersey.Click

        vlineswapNOW = False

        If VJersey.Text = "V Jersey" Then
            VJersey.Text = "H Jersey"

            visitorname.ForeColor = Color.FromArgb(vraw(14), vraw(15), vraw(16))
            visitorname.BackColor = Color.FromArgb(vraw(17), vraw(18), vraw(19))

            Label2.BackColor = Color.FromArgb(vraw(20), vraw(21), vraw(22))




        ElseIf VJersey.Text = "3 Jersey" Or (VJersey.Text = "H Jersey" And vthirdjersey = False) Then
            VJersey.Text = "V Jersey"

            visitorname.ForeColor = Color.FromArgb(vraw(5), vraw(6), vraw(7))
            visitorname.BackColor = Color.FromArgb(vraw(8), vraw(9), vraw(10))

            Label2.BackColor = Color.FromArgb(vraw(11), vraw(12), vraw(13))
        Else
            VJersey.Text = "3 Jersey"

            visitorname.ForeColor = Color.FromArgb(vraw(157), vraw(158), vraw(159))
            visitorname.BackColor = Color.FromArgb(vraw(160), vraw(161), vraw(162))


            Label2.BackColor = Color.FromArgb(vraw(163), vraw(164), vraw(165))

        End If

        ' The name label's colours are then the single source copied to every grid cell and label
        ' below.
        visitorname.Refresh()

        Dim f As Integer = 0

        ' Paints rows 0 to 9, columns 0 to 4 of the offense and defense grids, so each needs at
        ' least ten rows and five columns or Item throws. Selection colours equal the normal ones,
        ' so selecting a cell does not change how it looks.
        Do Until f = 10
            visitoroffense.Item(0, f).Style.BackColor = visitorname.BackColor
            visitoroffense.Item(1, f).Style.BackColor = visitorname.BackColor
            visitoroffense.Item(2, f).Style.BackColor = visitorname.BackColor
            visitoroffense.Item(3, f).Style.BackColor = visitorname.BackColor
            visitoroffense.Item(4, f).Style.BackColor = visitorname.BackColor

            visitoroffense.Item(0, f).Style.ForeColor = visitorname.ForeColor
            visitoroffense.Item(1, f).Style.ForeColor = visitorname.ForeColor
            visitoroffense.Item(2, f).Style.ForeColor = visitorname.ForeColor
            visitoroffense.Item(3, f).Style.ForeColor = visitorname.ForeColor
            visitoroffense.Item(4, f).Style.ForeColor = visitorname.ForeColor

            visitoroffense.Item(0, f).Style.SelectionBackColor = visitorname.BackColor
            visitoroffense.Item(1, f).Style.SelectionBackColor = visitorname.BackColor
            visitoroffense.Item(2, f).Style.SelectionBackColor = visitorname.BackColor
            visitoroffense.Item(3, f).Style.SelectionBackColor = visitorname.BackColor
            visitoroffense.Item(4, f).Style.SelectionBackColor = visitorname.BackColor

            visitoroffense.Item(0, f).Style.SelectionForeColor = visitorname.ForeColor
            visitoroffense.Item(1, f).Style.SelectionForeColor = visitorname.ForeColor
            visitoroffense.Item(2, f).Style.SelectionForeColor = visitorname.ForeColor
            visitoroffense.Item(3, f).Style.SelectionForeColor = visitorname.ForeColor
            visitoroffense.Item(4, f).Style.SelectionForeColor = visitorname.ForeColor


            visitordefense.Item(0, f).Style.BackColor = visitorname.BackColor
            visitordefense.Item(1, f).Style.BackColor = visitorname.BackColor
            visitordefense.Item(2, f).Style.BackColor = visitorname.BackColor
            visitordefense.Item(3, f).Style.BackColor = visitorname.BackColor
            visitordefense.Item(4, f).Style.BackColor = visitorname.BackColor

            visitordefense.Item(0, f).Style.ForeColor = visitorname.ForeColor
            visitordefense.Item(1, f).Style.ForeColor = visitorname.ForeColor
            visitordefense.Item(2, f).Style.ForeColor = visitorname.ForeColor
            visitordefense.Item(3, f).Style.ForeColor = visitorname.ForeColor
            visitordefense.Item(4, f).Style.ForeColor = visitorname.ForeColor

            visitordefense.Item(0, f).Style.SelectionBackColor = visitorname.BackColor
            visitordefense.Item(1, f).Style.SelectionBackColor = visitorname.BackColor
            visitordefense.Item(2, f).Style.SelectionBackColor = visitorname.BackColor
            visitordefense.Item(3, f).Style.SelectionBackColor = visitorname.BackColor
            visitordefense.Item(4, f).Style.SelectionBackColor = visitorname.BackColor

            visitordefense.Item(0, f).Style.SelectionForeColor = visitorname.ForeColor
            visitordefense.Item(1, f).Style.SelectionForeColor = visitorname.ForeColor
            visitordefense.Item(2, f).Style.SelectionForeColor = visitorname.ForeColor
            visitordefense.Item(3, f).Style.SelectionForeColor = visitorname.ForeColor
            visitordefense.Item(4, f).Style.SelectionForeColor = visitorname.ForeColor

            f = f + 1
        Loop

        f = 0

        ' The goalie grid is painted for rows 0 to 2 and columns 0 and 1 only.
        Do Until f = 3


            visitorgoalie.Item(0, f).Style.SelectionForeColor = visitorname.ForeColor
            visitorgoalie.Item(0, f).Style.SelectionBackColor = visitorname.BackColor
            visitorgoalie.Item(1, f).Style.SelectionForeColor = visitorname.ForeColor
            visitorgoalie.Item(1, f).Style.SelectionBackColor = visitorname.BackColor
            visitorgoalie.Item(0, f).Style.ForeColor = visitorname.ForeColor
            visitorgoalie.Item(0, f).Style.BackColor = visitorname.BackColor
            visitorgoalie.Item(1, f).Style.ForeColor = visitorname.ForeColor
            visitorgoalie.Item(1, f).Style.BackColor = visitorname.BackColor

            f = f + 1
        Loop


        ' Label16 takes the accent colour from Label2 rather than the name label's colours.
        Label15.ForeColor = visitorname.ForeColor
        Label15.BackColor = visitorname.BackColor
        Label16.BackColor = Label2.BackColor
        vgoalie1.ForeColor = visitorname.ForeColor
        vgoalie1.BackColor = visitorname.BackColor
        vgoalie2.ForeColor = visitorname.ForeColor
        vgoalie2.BackColor = visitorname.BackColor
        vgoalie3.ForeColor = visitorname.ForeColor
        vgoalie3.BackColor = visitorname.BackColor

    End Sub


End Class
