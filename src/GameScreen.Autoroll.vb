' Runs autoplay: while CheckBox1 is ticked, Timer1 presses the roll button by calling
' ROLLBUTTON_Click directly. The checkbox handler sets Autoroll and clears LongtextPause, and the
' tick reads both. Each tick, when freetoadvance is set, either uses up a pending long-text pause
' or rolls only if no human prompt is waiting. Otherwise the tick stops the timer and hands the
' roll button back to the user. The save panel's back button restores the checkbox from
' wasAutopilot.
Partial Public Class GameScreen
    Inherits System.Windows.Forms.Form

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        ' A long-text delay pending from earlier never carries into the new state.
        LongtextPause = False
        If CheckBox1.Checked Then
            Autoroll = True
        Else
            Scoretab.Visible = True
            Panel1.Visible = False
            Autoroll = False
        End If
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' The caption doubles as the sound state.
        If Button3.Text = "SOUND: OFF" Then
            Button3.Text = "SOUND: ON"
            Sound = True
        Else
            Button3.Text = "SOUND: OFF"
            Sound = False
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If freetoadvance = True Then
            ' Skips one tick only when speeed is strictly between 1600 and 6000, e.g. 2000 delays
            ' a roll by one interval but 1000 does not.
            If LongtextPause = True And speeed > 1600 And speeed < 6000 And CheckBox1.Checked = True Then
                LongtextPause = False
            Else
                LongtextPause = False
                If CheckBox1.Checked = False Then Timer1.Enabled = False
                ' Each prompt blocks the roll unless it is hidden, disabled or CPU-controlled. A
                ' period advance blocks only while StopAutoPeriod is ticked.
                If Autoroll = True And (vpull.Visible = False Or vcpucontrol = True) And (hpull.Visible = False Or hcpucontrol = True) And (Changehgoalie.Visible = False Or hcpucontrol = True) And (changevgoalie.Visible = False Or vcpucontrol = True) And (PLAYERSELECTOR.Visible = False Or (PLAYERSELECTOR.Visible = True And PLAYERSELECTOR.Enabled = False)) And (advanceperiod = False Or (advanceperiod = True And StopAutoPeriod.Checked = False)) And (vtempopanel.Visible = False Or (vtempopanel.Visible = True And vtempobox.Enabled = False)) And (htempopanel.Visible = False Or (htempopanel.Visible = True And htempobox.Enabled = False)) And ROLLBUTTON.Visible = True Then
                    ROLLBUTTON.Enabled = False
                    ROLLBUTTON_Click(Nothing, Nothing)
                Else
                    ' The user gets the roll back and the timer stops.
                    ROLLBUTTON.Enabled = True
                    CheckBox1.Enabled = True
                    Timer1.Enabled = False
                    ROLLBUTTON.Focus()
                End If

            End If
        End If
    End Sub
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles SAVEback.Click
        ' Changing Checked here fires CheckBox1_CheckedChanged.
        If wasAutopilot = True Then
            CheckBox1.Checked = True
        Else
            CheckBox1.Checked = False
        End If
        SavePanel.Visible = False
        ROLLBUTTON.Focus()
    End Sub
End Class
