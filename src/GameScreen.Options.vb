' Runs the game form's options panel. A speed slider sets the main timer's interval and saves the
' choice to settings. Two selectors switch each side between CPU and manual control and enable
' that side's manual buttons. Button5 shows or hides the panel. Opening the panel saves
' CheckBox1's state and clears it, and closing restores it, so the two branches of Button5_Click
' must alternate.
Option Strict On
Option Explicit On
Option Infer Off

Partial Public Class GameScreen
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents vpull As System.Windows.Forms.Button
    Friend WithEvents changevgoalie As System.Windows.Forms.Button
    Friend WithEvents Changehgoalie As System.Windows.Forms.Button
    Friend WithEvents hpull As System.Windows.Forms.Button

    Private Sub NEWspeedbox_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles NEWspeedbox.Scroll
        ' Maps slider positions 0 to 10 to a timer interval in milliseconds, where a higher
        ' position gives a shorter interval: position 5 gives 2800 and position 10 gives 20. Only
        ' positions 0 and 3 set simspeed, so other positions keep its last value.
        Select Case NEWspeedbox.Value
            Case 0
                NEWSpeedreader.Text = "10%"
                simspeed = 5
                speeed = 8000
                Button3.Enabled = True
            Case 1
                NEWSpeedreader.Text = "20%"
                Button3.Enabled = True
                speeed = 7000
            Case 2
                NEWSpeedreader.Text = "40%"
                Button3.Enabled = True
                speeed = 6000

            Case 3
                NEWSpeedreader.Text = "60%"
                Button3.Enabled = True
                simspeed = 3
                speeed = 5000
            Case 4
                NEWSpeedreader.Text = "80%"
                Button3.Enabled = True
                speeed = 4000
            Case 5
                NEWSpeedreader.Text = "100%"
                Button3.Enabled = True
                speeed = 2800
            Case 6
                NEWSpeedreader.Text = "125%"
                Button3.Enabled = True
                speeed = 2200

            Case 7
                NEWSpeedreader.Text = "150%"
                Button3.Enabled = True
                speeed = 1600
            Case 8
                NEWSpeedreader.Text = "300%"
                Button3.Enabled = True
                speeed = 1000
            ' At positions 9 and 10, sound is forced off and its button locked. Moving back to 8
            ' or lower re-enables the button but leaves Sound False until it is toggled again.
            Case 9
                NEWSpeedreader.Text = "600%"
                Sound = False
                Button3.Text = "SOUND: OFF"
                Button3.Enabled = False
                speeed = 200
            Case 10
                NEWSpeedreader.Text = "800%"
                Sound = False
                Button3.Text = "SOUND: OFF"
                Button3.Enabled = False
                speeed = 20
        End Select
        ' A value matched by no case leaves speeed unchanged, so the timer keeps its previous
        ' interval.
        Timer1.Interval = speeed
        'Save settings
        My.Settings.TrackBarLoad = NEWspeedbox.Value
        My.Settings.SpeedTickerLoad = NEWSpeedreader.Text
    End Sub
    Private Sub Vcontrol_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles vcontrol.SelectedIndexChanged
        ' Index 1 means CPU control. Any other index, including -1 when nothing is selected, gives
        ' manual control.
        If vcontrol.SelectedIndex = 1 Then
            vcpucontrol = True
            vpull.Enabled = False
            changevgoalie.Enabled = False
        Else
            vcpucontrol = False
            vpull.Enabled = True
            changevgoalie.Enabled = True
        End If
        If vcpucontrol = True Then vtempobox.Enabled = False Else vtempobox.Enabled = True

    End Sub
    Private Sub Hcontrol_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hcontrol.SelectedIndexChanged
        ' Same rule as the vcontrol handler, applied to the h-side flag and buttons.
        If hcontrol.SelectedIndex = 1 Then
            hcpucontrol = True
            hpull.Enabled = False
            Changehgoalie.Enabled = False
        Else
            hcpucontrol = False
            hpull.Enabled = True
            Changehgoalie.Enabled = True
        End If
        If hcpucontrol = True Then htempobox.Enabled = False Else htempobox.Enabled = True
    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If optionpanel.Visible = True Then
            ' Closing: restores CheckBox1 from the state saved at opening and re-enables the three
            ' buttons locked while the panel was shown.
            If wasAutopilot = True Then CheckBox1.Checked = True Else CheckBox1.Checked = False
            optionpanel.Visible = False
            Button4.Enabled = True
            Button2.Enabled = True
            Button1.Enabled = True
        Else
            ' Opening: saves CheckBox1, then unchecks it for as long as the panel is visible.
            If CheckBox1.Checked = True Then wasAutopilot = True Else wasAutopilot = False
            CheckBox1.Checked = False
            optionpanel.Location = New Point(345, 309)
            Button4.Enabled = False
            Button2.Enabled = False
            Button1.Enabled = False
            optionpanel.Visible = True
        End If
    End Sub

End Class
