Partial Public Class GameScreen
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Prepares a fresh game each time the screen loads. It clears every flag and counter that
    ''' lives outside this method, fills the roster grids and scoresheets for both teams, and
    ''' applies injury status and travel. It also sets speed, sound and control options and computes
    ''' attendance. vraw and hraw must hold at least 157 entries, because indexes up to 156 are read
    ''' unconditionally. The four skater status arrays need at least 10 entries and the goalie
    ''' status arrays at least 3.
    ''' </summary>
    Private Sub GameScreen_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' These flags are not declared in this method and can still hold values from an earlier
        ' game, so each one is cleared before the new game starts.
        rarePlaysRoll = False
        ' The assignments from here down to the sound check are plain resets of separate fields.
        ' None of them reads another, so their order inside this block does not matter.
        scuffleTime = False
        scuffleTimeWhistle = False
        stickssnap = False
        offReferee = False
        goaliescrum = False
        goaliescrumresolve = False
        ' pretext and infractor hold text, so they are reset to an empty string rather than False
        ' like the flags around them.
        pretext = ""
        goalieCollide = False
        infractor = ""
        oddManChance = False
        toomanymen = False
        postboom = False

        'Determine if the ice-center logo must be imported
        Dim A As Integer = 0

        ' The loop body is empty and runs only for its effect on A. When a For loop finishes, its
        ' counter is one past the upper bound, so A ends equal to the number of elements in hraw.
        ' For an array of 170 entries, UBound is 169 and A becomes 170. If hraw is empty, UBound
        ' is -1, the body never runs and A stays 0.
        For A = 0 To UBound(hraw)

        Next A

        ' A logo is looked for only when hraw has more than 166 entries. Shorter team data always
        ' leaves the centre-ice image hidden.
        If A > 166 Then
            ' A value of "x" hides the logo; any other value is taken as a file name.
            If hraw(166) = "x" Then
                ' Hiding the picture box changes only Visible. An Image assigned on an earlier
                ' load stays attached to the control.
                centerIceImage.Visible = False
            Else
                ' The logo loads only when the TeamSelect button caption reads exactly "HOME
                ' HOSTS". Changing that caption text in TeamSelect changes which branch runs here.
                If TeamSelect.Button9.Text = "HOME HOSTS" Then
                    ' fileExists is local to this branch. It is filled by one existence check on
                    ' the path built from the dialog's folder and hraw(166).
                    Dim fileExists As Boolean
                    ' The image path is the folder of the file picked in
                    ' TeamSelect.OpenFileDialog2 plus the name stored in hraw(166), so the logo
                    ' must sit in the same folder as that file. An empty FileName makes the
                    ' FileInfo constructor throw before the existence check runs.
                    fileExists = System.IO.File.Exists(System.IO.Path.Combine(New System.IO.FileInfo(TeamSelect.OpenFileDialog2.FileName).DirectoryName, hraw(166)))
                    ' File.Exists returns False instead of throwing when the file is missing, so a
                    ' logo name that points nowhere just hides the picture box.
                    If fileExists = False Then
                        centerIceImage.Visible = False
                    Else
                        'CENTERICEIMAGE
                        Dim bm As New Bitmap(System.IO.Path.Combine(New System.IO.FileInfo(TeamSelect.OpenFileDialog2.FileName).DirectoryName, hraw(166)))
                        ' bmx is a blank bitmap of the same size. The faded logo is drawn into it,
                        ' so the loaded bitmap bm is left unchanged.
                        Dim bmx As New Bitmap(bm.Width, bm.Height)
                        ' rect covers the whole of bmx. Because bmx was created with bm's width
                        ' and height, the destination of the draw is the entire new bitmap.
                        Dim rect As New Rectangle(0, 0, bmx.Width, bmx.Height)
                        ' The matrix leaves red, green and blue unchanged and multiplies only
                        ' alpha by 0.45. A fully opaque pixel with alpha 255 is drawn with alpha
                        ' of about 115, so the logo appears at 45 percent opacity.
                        Dim opacity As Single = 0.45
                        Dim matrixItems As Single()() = {
                New Single() {1, 0, 0, 0, 0},
                New Single() {0, 1, 0, 0, 0},
                New Single() {0, 0, 1, 0, 0},
                New Single() {0, 0, 0, opacity, 0},
                New Single() {0, 0, 0, 0, 0}
            }
                        ' The ColorMatrix is built from the jagged array above. Its fifth row is
                        ' all zeros, so no constant offset is added to any channel; only the alpha
                        ' scaling has an effect.
                        Dim colorMatrix As New System.Drawing.Imaging.ColorMatrix(matrixItems)
                        Dim imageAtt As New System.Drawing.Imaging.ImageAttributes()
                        imageAtt.SetColorMatrix(colorMatrix)

                        'set grapic draw image from bm
                        Using gfx As Graphics = Graphics.FromImage(bmx)
                            ' DrawImage with imageAtt applies the colour matrix during the copy.
                            ' The source rectangle covers the whole of bm and the target is the
                            ' same size, so the result is not scaled.
                            gfx.DrawImage(bm, rect, 0, 0, bm.Width, bm.Height, GraphicsUnit.Pixel, imageAtt)

                            ' End Using disposes only the Graphics object. bmx stays valid because
                            ' the picture box keeps a reference to it.
                            centerIceImage.Image = bmx
                        End Using
                        ' bm can be disposed here because DrawImage has already copied its pixels
                        ' into bmx. Disposing it also releases the file that the Bitmap
                        ' constructor opened, so the logo file is not held for the rest of the
                        ' game.
                        bm.Dispose()
                        ' imageAtt is needed only for the DrawImage call above, so it is released
                        ' once the copy has been made.
                        imageAtt.Dispose()
                        ' Visible becomes True only on this path, after the faded copy has been
                        ' assigned to the picture box. Every other path through this block leaves
                        ' the logo hidden.
                        centerIceImage.Visible = True
                    End If
                Else
                    ' Any caption on TeamSelect.Button9 other than the exact text tested above
                    ' leaves the logo hidden, even when hraw(166) names an existing file.
                    centerIceImage.Visible = False
                End If
            End If
        Else
            ' With 166 or fewer entries in hraw, index 166 is never read, so shorter team data
            ' cannot fail at this point.
            centerIceImage.Visible = False
        End If

        ' fightorinjury is set False twice more further down this method. Any one of these resets
        ' is enough to start the game with the flag cleared.
        fightorinjury = False
        ' The Sound setting is carried only by the exact TeamSelect caption "SOUND: ON"; any other
        ' caption text means sound off.
        If TeamSelect.Button5.Text = "SOUND: ON" Then
            ' Button3 on this form takes the same caption as TeamSelect's sound button. The speed
            ' table below can still disable Button3 and force Sound off at the two fastest steps,
            ' so the caption set here may not match Sound at those speeds.
            Me.Button3.Text = "SOUND: ON"
            Sound = True
        Else
            Me.Button3.Text = "SOUND: OFF"
            Sound = False
        End If
        ' The notes box starts empty and the long-text pause flag starts off for every new game.
        UNotes.Text = ""
        LongtextPause = False

        ' The game timer stays off during setup. The 3000 ms interval is replaced by the speed
        ' table below whenever the slider value is 0 to 10.
        Timer1.Enabled = False
        Timer1.Interval = 3000

        ' Only index 0 of vgoal and hgoal is set here, to the text "0". Any other entries in those
        ' arrays keep whatever they held before.
        vgoal(0) = "0"
        hgoal(0) = "0"

        ' aftershot and aftershotbb are cleared here and again just before VCPUstrategy is called
        ' near the end of this method.
        aftershot = False
        aftershotbb = False

        passISstolen = False
        ' The slider and its caption are copied from TeamSelect, but the Select Case below
        ' rewrites the caption for every value from 0 to 10.
        NEWspeedbox.Value = TeamSelect.TrackBar1.Value
        NEWSpeedreader.Text = TeamSelect.Speedticker.Text

        ' The put-goalie-back and game-misconduct flags are cleared for both teams, so a new game
        ' starts with none of them set.
        hputgoalieback = False
        vputgoalieback = False
        vgamemisconduct = False
        hgamemisconduct = False

        ' The volume slider starts at the current application volume each time the screen opens.
        TrackBar1.Value = GetApplicationVolume()
        ' The fight counter restarts at zero for each game.
        fightcount = 0

        ' Each slider step maps to a timer interval in milliseconds, from 8000 at 10% down to 20
        ' at 800%. At 100% one roll happens every 2.8 seconds. A value outside 0 to 10 matches no
        ' case and leaves speeed, and so the interval, at whatever it already held.
        Select Case NEWspeedbox.Value
            ' Each case writes the caption and the interval together, so the label the user sees
            ' and the speed the timer runs at stay in step.
            Case 0
                NEWSpeedreader.Text = "10%"
                ' simspeed is assigned only for steps 0 and 3; every other step keeps the value it
                ' already had.
                simspeed = 5
                Me.Button3.Enabled = True
                ' At 8000 ms per roll, this is the slowest rate offered.
                speeed = 8000


            Case 1
                NEWSpeedreader.Text = "20%"
                speeed = 7000
                Me.Button3.Enabled = True


            Case 2
                NEWSpeedreader.Text = "40%"
                Me.Button3.Enabled = True
                speeed = 6000


            Case 3
                NEWSpeedreader.Text = "60%"
                Me.Button3.Enabled = True
                simspeed = 3
                speeed = 5000


            Case 4
                NEWSpeedreader.Text = "80%"
                Me.Button3.Enabled = True
                speeed = 4000


            Case 5
                NEWSpeedreader.Text = "100%"
                Me.Button3.Enabled = True
                ' 100% is the reference step, at 2800 ms per roll.
                speeed = 2800

            Case 6
                NEWSpeedreader.Text = "125%"
                Me.Button3.Enabled = True
                speeed = 2200

            Case 7
                NEWSpeedreader.Text = "150%"
                Me.Button3.Enabled = True
                speeed = 1600

            Case 8
                NEWSpeedreader.Text = "300%"
                Me.Button3.Enabled = True
                ' Steps 0 to 8 all leave Button3 enabled, so sound can be toggled at any speed up
                ' to 300%.
                speeed = 1000

            Case 9
                NEWSpeedreader.Text = "600%"
                ' At 600% and 800% the sound toggle is disabled and Sound is forced off,
                ' overriding the choice copied from TeamSelect above. This block must therefore
                ' stay after that copy.
                Me.Button3.Enabled = False
                Sound = False
                ' At 600% a roll happens every 200 ms, five times as often as the 1000 ms used at
                ' 300%.
                speeed = 200

            Case 10
                NEWSpeedreader.Text = "800%"
                Me.Button3.Enabled = False
                Sound = False
                ' At 800% the interval is 20 ms, a tenth of the interval at 600%.
                speeed = 20
        End Select
        ' Timer1 is still disabled here, so changing Interval does not start play.
        Timer1.Interval = speeed

        ' The vPPcount, hPPcount, vppg, hppg, vshg and hshg team counters all restart at zero.
        vPPcount = 0
        hPPcount = 0
        vppg = 0
        hppg = 0
        vshg = 0
        hshg = 0
        fightorinjury = False
        ' The auto-roll check box mirrors Autoroll, which is set outside this method.
        If Autoroll = True Then
            ' Only the checked state is set here. CheckBox1 is enabled near the end of this
            ' method, together with the roll button.
            CheckBox1.Checked = True
        Else
            CheckBox1.Checked = False
        End If

        ' Index 1 in the control combo means the team is run by the computer. The choice is
        ' mirrored into this form's own combo, and the pull-goalie and goalie-change buttons are
        ' disabled for a computer-run team.
        If TeamSelect.hcontrol.SelectedIndex = 1 Then
            hcpucontrol = True
            ' This form's hcontrol combo takes index 1 when TeamSelect shows computer control and
            ' index 0 otherwise. Any TeamSelect index other than 1 is shown here as 0.
            hcontrol.SelectedIndex = 1

            hpull.Enabled = False
            Changehgoalie.Enabled = False

        Else
            hcpucontrol = False
            hcontrol.SelectedIndex = 0

            hpull.Enabled = True
            Changehgoalie.Enabled = True
        End If
        ' The same rule applies to the visitors. vcpucontrol is read again further down to lock
        ' the tempo box, so it must be set before that point.
        If TeamSelect.vcontrol.SelectedIndex = 1 Then
            vcpucontrol = True
            ' As for the home team, any TeamSelect index other than 1 becomes index 0 in this
            ' form's vcontrol combo.
            vcontrol.SelectedIndex = 1

            vpull.Enabled = False
            changevgoalie.Enabled = False
        Else
            vcpucontrol = False

            vpull.Enabled = True
            vcontrol.SelectedIndex = 0

            changevgoalie.Enabled = True
        End If
        ' vraw(1) and hraw(1) are the labels shown on control captions, penalty boxes, goalie
        ' buttons and the score table. vraw(0) and hraw(0) are used for the team name headers and
        ' the welcome line.
        vcontrollabel.Text = vraw(1) + " CONTROL"
        ' Both captions append " CONTROL" to the short team label.
        hcontrollabel.Text = hraw(1) + " CONTROL"

        fightorinjury = False
        ' periodend and multirebound start cleared.
        periodend = False
        multirebound = False

        ' The three post-shot flags start cleared for the new game.
        postfifthshot = False
        postfourthshot = False
        postthirdshot = False


        ' antitime starts as the text "00:00".
        antitime = "00:00"

        ' The two roster tabs take the background colours of TeamSelect's Label2 and Label7. The
        ' same two TeamSelect colours are later copied to Label3 and Label7 on this form.
        TabPage1.BackColor = TeamSelect.Label2.BackColor
        TabPage2.BackColor = TeamSelect.Label7.BackColor

        ' vraw(129) and hraw(129) supply the tab titles, shown upper-case. The same fields later
        ' title the tempo panels.
        TabPage1.Text = vraw(129)
        TabPage2.Text = hraw(129)
        TabPage1.Text = TabPage1.Text.ToUpper
        TabPage2.Text = TabPage2.Text.ToUpper
        ' The penalty box titles, goalie change captions and pull button captions are written on
        ' every load, so any caption from an earlier game is overwritten.
        vboxtitle.Text = vraw(1) + " PENALTY BOX"
        hboxtitle.Text = hraw(1) + " PENALTY BOX"
        changevgoalie.Text = "CHANGE " + vraw(1) + " G"
        Changehgoalie.Text = "CHANGE " + hraw(1) + " G"
        vpull.Text = "PULL GOALIE"
        hpull.Text = "PULL GOALIE"
        ' faceofflocation starts at 5 for the opening faceoff.
        faceofflocation = 5
        ' vppper and hppper copy their text directly from the TeamSelect controls of the same
        ' names.
        vppper.Text = TeamSelect.vppper.Text
        hppper.Text = TeamSelect.hppper.Text

        'MODULE 2, BIG MODULE
        'TEAM STUFF


        visitorname.BackColor = TeamSelect.visitorname.BackColor
        ' The visitor header copies its colours from TeamSelect here. Every visitor grid cell,
        ' label, tempo panel and goalie label below copies its colours from this header, so this
        ' copy must come first.
        visitorname.ForeColor = TeamSelect.visitorname.ForeColor


        ' Both teams start eligible. The same two flags are set True again after the hotmod values
        ' are zeroed near the end of this method.
        vhotmodeligible = True
        hhotmodeligible = True

        ' Each team has four penalty slots. Every slot starts with order 9999 and an empty type,
        ' and the running order counters restart at 0.
        vpenorder = 0
        hpenorder = 0

        vpen1order = 9999
        vpen2order = 9999
        vpen3order = 9999
        vpen4order = 9999
        hpen1order = 9999
        hpen2order = 9999
        hpen3order = 9999
        hpen4order = 9999


        vpen1type = ""
        vpen2type = ""
        vpen3type = ""
        vpen4type = ""
        hpen1type = ""
        hpen2type = ""
        hpen3type = ""
        hpen4type = ""

        ' Every skater starts the game credited with a game played. The status loop further down
        ' sets the count back to 0 for each player marked "OUT", so this block must run before
        ' that loop or injured players would keep the credit.
        v1gp = 1
        v2gp = 1
        v3gp = 1
        v4gp = 1
        v5gp = 1
        v6gp = 1
        v7gp = 1
        v8gp = 1
        v9gp = 1
        v10gp = 1
        v11gp = 1
        v12gp = 1
        v13gp = 1
        v14gp = 1
        v15gp = 1
        v16gp = 1
        v17gp = 1
        v18gp = 1
        v19gp = 1
        v20gp = 1

        h1gp = 1
        h2gp = 1
        h3gp = 1
        h4gp = 1
        h5gp = 1
        h6gp = 1
        h7gp = 1
        h8gp = 1
        h9gp = 1
        h10gp = 1
        h11gp = 1
        h12gp = 1
        h13gp = 1
        h14gp = 1
        h15gp = 1
        h16gp = 1
        h17gp = 1
        h18gp = 1
        h19gp = 1
        h20gp = 1

        'GWG
        Call ClearGWG()

        'SOS
        v1shootoutG = 0
        v2shootoutG = 0
        v3shootoutG = 0
        v4shootoutG = 0
        v5shootoutG = 0
        v6shootoutG = 0
        v7shootoutG = 0
        v8shootoutG = 0
        v9shootoutG = 0
        v10shootoutG = 0

        h1shootoutG = 0
        h2shootoutG = 0
        h3shootoutG = 0
        h4shootoutG = 0
        h5shootoutG = 0
        h6shootoutG = 0
        h7shootoutG = 0
        h8shootoutG = 0
        h9shootoutG = 0
        h10shootoutG = 0

        ' Shootout saves are kept for each of the three goalies per team.
        vg1shootoutSV = 0
        vg2shootoutSV = 0
        vg3shootoutSV = 0
        hg1shootoutSV = 0
        hg2shootoutSV = 0
        hg3shootoutSV = 0

        ' Four pgoals counters per team are cleared.
        v1pgoals = 0
        v2pgoals = 0
        v3pgoals = 0
        v4pgoals = 0
        h1pgoals = 0
        h2pgoals = 0
        h3pgoals = 0
        h4pgoals = 0

        'MODULE 3 - BIG MODULE
        'Zero Player Stats

        v1sh = 0
        v2sh = 0
        v3sh = 0
        v4sh = 0
        v5sh = 0
        v6sh = 0
        v7sh = 0
        v8sh = 0
        v9sh = 0
        v10sh = 0
        v1g = 0
        v2g = 0
        v3g = 0
        v4g = 0
        v5g = 0
        v6g = 0
        v7g = 0
        v8g = 0
        v9g = 0
        v10g = 0
        v1a = 0
        v2a = 0
        v3a = 0
        v4a = 0
        v5a = 0
        v6a = 0
        v7a = 0
        v8a = 0
        v9a = 0
        v10a = 0
        v1p = 0
        v2p = 0
        v3p = 0
        v4p = 0
        v5p = 0
        v6p = 0
        v7p = 0
        v8p = 0
        v9p = 0
        v10p = 0
        v1pm = 0
        v2pm = 0
        v3pm = 0
        v4pm = 0
        v5pm = 0
        v6pm = 0
        v7pm = 0
        v8pm = 0
        v9pm = 0
        v10pm = 0
        v1PIM = 0
        v2PIM = 0
        v3PIM = 0
        v4PIM = 0
        v5PIM = 0
        v6PIM = 0
        v7PIM = 0
        v8PIM = 0
        v9PIM = 0
        v10PIM = 0
        ' Notes start as a single space, not an empty string. They become the seventh column of
        ' each scoresheet row.
        v1notes = " "
        v2notes = " "
        v3notes = " "
        v4notes = " "
        v5notes = " "
        v6notes = " "
        v7notes = " "
        v8notes = " "
        v9notes = " "
        v10notes = " "
        'VISITOR D
        v11sh = 0
        v12sh = 0
        v13sh = 0
        v14sh = 0
        v15sh = 0
        v16sh = 0
        v17sh = 0
        v18sh = 0
        v19sh = 0
        v20sh = 0
        v11g = 0
        v12g = 0
        v13g = 0
        v14g = 0
        v15g = 0
        v16g = 0
        v17g = 0
        v18g = 0
        v19g = 0
        v20g = 0
        v11a = 0
        v12a = 0
        v13a = 0
        v14a = 0
        v15a = 0
        v16a = 0
        v17a = 0
        v18a = 0
        v19a = 0
        v20a = 0
        v11p = 0
        v12p = 0
        v13p = 0
        v14p = 0
        v15p = 0
        v16p = 0
        v17p = 0
        v18p = 0
        v19p = 0
        v20p = 0
        v11pm = 0
        v12pm = 0
        v13pm = 0
        v14pm = 0
        v15pm = 0
        v16pm = 0
        v17pm = 0
        v18pm = 0
        v19pm = 0
        v20pm = 0
        v11PIM = 0
        v12PIM = 0
        v13PIM = 0
        v14PIM = 0
        v15PIM = 0
        v16PIM = 0
        v17PIM = 0
        v18PIM = 0
        v19PIM = 0
        v20PIM = 0
        v21PIM = 0
        v11notes = " "
        v12notes = " "
        v13notes = " "
        v14notes = " "
        v15notes = " "
        v16notes = " "
        v17notes = " "
        v18notes = " "
        v19notes = " "
        v20notes = " "
        'VISITOR G
        vg1ga = 0
        ' Each goalie's counters start at zero, except the save percentage.
        vg1sh = 0
        vg1sv = 0
        ' svp starts at 100, so a goalie with no shots against shows 100 on the scoresheet rather
        ' than 0.
        vg1svp = 100
        vg2ga = 0
        vg2sh = 0
        vg2sv = 0
        vg2svp = 100
        vg3ga = 0
        vg3sh = 0
        vg3sv = 0
        vg3svp = 100

        'HOME PLAYERS
        h1sh = 0
        h2sh = 0
        h3sh = 0
        h4sh = 0
        h5sh = 0
        h6sh = 0
        h7sh = 0
        h8sh = 0
        h9sh = 0
        h10sh = 0
        h1g = 0
        h2g = 0
        h3g = 0
        h4g = 0
        h5g = 0
        h6g = 0
        h7g = 0
        h8g = 0
        h9g = 0
        h10g = 0
        h1a = 0
        h2a = 0
        h3a = 0
        h4a = 0
        h5a = 0
        h6a = 0
        h7a = 0
        h8a = 0
        h9a = 0
        h10a = 0
        h1p = 0
        h2p = 0
        h3p = 0
        h4p = 0
        h5p = 0
        h6p = 0
        h7p = 0
        h8p = 0
        h9p = 0
        h10p = 0
        h1pm = 0
        h2pm = 0
        h3pm = 0
        h4pm = 0
        h5pm = 0
        h6pm = 0
        h7pm = 0
        h8pm = 0
        h9pm = 0
        h10pm = 0
        h1PIM = 0
        h2PIM = 0
        h3PIM = 0
        h4PIM = 0
        h5PIM = 0
        h6PIM = 0
        h7PIM = 0
        h8PIM = 0
        h9PIM = 0
        h10PIM = 0
        h1notes = " "
        h2notes = " "
        h3notes = " "
        h4notes = " "
        h5notes = " "
        h6notes = " "
        h7notes = " "
        h8notes = " "
        h9notes = " "
        h10notes = " "

        'HOME D
        h11sh = 0
        h12sh = 0
        h13sh = 0
        h14sh = 0
        h15sh = 0
        h16sh = 0
        h17sh = 0
        h18sh = 0
        h19sh = 0
        h20sh = 0
        h11g = 0
        h12g = 0
        h13g = 0
        h14g = 0
        h15g = 0
        h16g = 0
        h17g = 0
        h18g = 0
        h19g = 0
        h20g = 0
        h11a = 0
        h12a = 0
        h13a = 0
        h14a = 0
        h15a = 0
        h16a = 0
        h17a = 0
        h18a = 0
        h19a = 0
        h20a = 0
        h11p = 0
        h12p = 0
        h13p = 0
        h14p = 0
        h15p = 0
        h16p = 0
        h17p = 0
        h18p = 0
        h19p = 0
        h20p = 0
        h11pm = 0
        h12pm = 0
        h13pm = 0
        h14pm = 0
        h15pm = 0
        h16pm = 0
        h17pm = 0
        h18pm = 0
        h19pm = 0
        h20pm = 0
        h11PIM = 0
        h12PIM = 0
        h13PIM = 0
        h14PIM = 0
        h15PIM = 0
        h16PIM = 0
        h17PIM = 0
        h18PIM = 0
        h19PIM = 0
        h20PIM = 0
        h21PIM = 0
        h11notes = " "
        h12notes = " "
        h13notes = " "
        h14notes = " "
        h15notes = " "
        h16notes = " "
        h17notes = " "
        h18notes = " "
        h19notes = " "
        h20notes = " "

        'HOME G
        hg1ga = 0
        hg1sh = 0
        hg1sv = 0
        hg1svp = 100
        hg2ga = 0
        hg2sh = 0
        hg2sv = 0
        hg2svp = 100
        hg3ga = 0
        hg3sh = 0
        hg3sv = 0
        hg3svp = 100

        'VISITOR PPG/SHG
        v1ppg = 0
        v2ppg = 0
        v3ppg = 0
        v4ppg = 0
        v5ppg = 0
        v6ppg = 0
        v7ppg = 0
        v8ppg = 0
        v9ppg = 0
        v10ppg = 0

        v11ppg = 0
        v12ppg = 0
        v13ppg = 0
        v14ppg = 0
        v15ppg = 0
        v16ppg = 0
        v17ppg = 0
        v18ppg = 0
        v19ppg = 0
        v20ppg = 0

        v1shg = 0
        v2shg = 0
        v3shg = 0
        v4shg = 0
        v5shg = 0
        v6shg = 0
        v7shg = 0
        v8shg = 0
        v9shg = 0
        v10shg = 0

        v11shg = 0
        v12shg = 0
        v13shg = 0
        v14shg = 0
        v15shg = 0
        v16shg = 0
        v17shg = 0
        v18shg = 0
        v19shg = 0
        v20shg = 0

        'HOME PPG/SHG
        h1ppg = 0
        h2ppg = 0
        h3ppg = 0
        h4ppg = 0
        h5ppg = 0
        h6ppg = 0
        h7ppg = 0
        h8ppg = 0
        h9ppg = 0
        h10ppg = 0

        h11ppg = 0
        h12ppg = 0
        h13ppg = 0
        h14ppg = 0
        h15ppg = 0
        h16ppg = 0
        h17ppg = 0
        h18ppg = 0
        h19ppg = 0
        h20ppg = 0

        h1shg = 0
        h2shg = 0
        h3shg = 0
        h4shg = 0
        h5shg = 0
        h6shg = 0
        h7shg = 0
        h8shg = 0
        h9shg = 0
        h10shg = 0

        h11shg = 0
        h12shg = 0
        h13shg = 0
        h14shg = 0
        h15shg = 0
        h16shg = 0
        h17shg = 0
        h18shg = 0
        h19shg = 0
        h20shg = 0

        '----------AREACODE-------------
        Label17.BackColor = visitorname.BackColor
        Label18.BackColor = visitorname.BackColor
        Label19.BackColor = visitorname.BackColor

        Label17.ForeColor = visitorname.ForeColor
        Label18.ForeColor = visitorname.ForeColor
        Label19.ForeColor = visitorname.ForeColor

        ' vraw(0) is the full header text. vraw(1) supplies the shorter captions elsewhere in this
        ' method.
        visitorname.Text = vraw(0)

        ' Rows are cleared before refilling, so loading the screen again does not append a second
        ' roster below the first.
        visitoroffense.Rows.Clear()
        visitorgoalie.Rows.Clear()
        visitordefense.Rows.Clear()
        voscoresheet.Rows.Clear()
        vdscoresheet.Rows.Clear()
        vgscoresheet.Rows.Clear()
        visitordefense.Rows.Clear()

        ' These two lines copy the same TeamSelect colours a second time. visitorname's colours
        ' are not changed between the two copies.
        visitorname.ForeColor = TeamSelect.visitorname.ForeColor
        visitorname.BackColor = TeamSelect.visitorname.BackColor
        ' Refresh repaints the header and label at once instead of waiting until Load has
        ' finished.
        visitorname.Refresh()
        ' Label3 takes the same TeamSelect colour as TabPage1.
        Label3.BackColor = TeamSelect.Label2.BackColor
        Label3.Refresh()

        ' RowTemplate.Height only affects rows added afterwards, so these settings must come
        ' before the Rows.Add calls. With user resizing and auto-size both off, every row stays 15
        ' pixels high.
        visitoroffense.AllowUserToResizeRows = False
        visitoroffense.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        visitoroffense.RowTemplate.Height = 15

        voscoresheet.AllowUserToResizeRows = False
        voscoresheet.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        voscoresheet.RowTemplate.Height = 15

        vdscoresheet.AllowUserToResizeRows = False
        vdscoresheet.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        vdscoresheet.RowTemplate.Height = 15

        vgscoresheet.AllowUserToResizeRows = False
        vgscoresheet.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        vgscoresheet.RowTemplate.Height = 15

        visitordefense.AllowUserToResizeRows = False
        visitordefense.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        visitordefense.RowTemplate.Height = 15

        visitorgoalie.AllowUserToResizeRows = False
        visitorgoalie.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        visitorgoalie.RowTemplate.Height = 15

        'TRAVEL STUFF

        Dim scores() As String
        ' i counts rows in the status and travel loops below. It is set to 0 before each loop.
        Dim i As Integer
        Dim TRAVEL As Integer

        ' TRAVEL is the visitor's vraw(156) minus the home team's hraw(156). Values of 3 and 1
        ' give 2, and equal values give 0, which skips every travel change below. CInt throws on a
        ' non-numeric field.
        TRAVEL = CInt(vraw(156)) - CInt(hraw(156))

        'vLAYER STATUS
        scores = New String() {vraw(23), vraw(24), vraw(25), vraw(26), vraw(27)}
        ' Row n of the forward grid reads vraw(23 + 5n) to vraw(27 + 5n), so the ten rows cover
        ' vraw(23) to vraw(72). Columns 2 and 3 of these rows are rewritten by the travel
        ' adjustment later, so they must hold numbers when travel applies.
        visitoroffense.Rows.Add(scores)
        scores = New String() {vraw(28), vraw(29), vraw(30), vraw(31), vraw(32)}
        visitoroffense.Rows.Add(scores)
        scores = New String() {vraw(33), vraw(34), vraw(35), vraw(36), vraw(37)}
        visitoroffense.Rows.Add(scores)
        scores = New String() {vraw(38), vraw(39), vraw(40), vraw(41), vraw(42)}
        visitoroffense.Rows.Add(scores)
        scores = New String() {vraw(43), vraw(44), vraw(45), vraw(46), vraw(47)}
        visitoroffense.Rows.Add(scores)
        scores = New String() {vraw(48), vraw(49), vraw(50), vraw(51), vraw(52)}
        visitoroffense.Rows.Add(scores)
        scores = New String() {vraw(53), vraw(54), vraw(55), vraw(56), vraw(57)}
        visitoroffense.Rows.Add(scores)
        scores = New String() {vraw(58), vraw(59), vraw(60), vraw(61), vraw(62)}
        visitoroffense.Rows.Add(scores)
        scores = New String() {vraw(63), vraw(64), vraw(65), vraw(66), vraw(67)}
        visitoroffense.Rows.Add(scores)
        scores = New String() {vraw(68), vraw(69), vraw(70), vraw(71), vraw(72)}
        visitoroffense.Rows.Add(scores)


        ' The DataGridView indexer is (column, row). This first pass alternates BackColor and
        ' ForeColor across the 50 cells, and the next pass sets the other property of each cell.
        ' Together they give every cell both team colours; either pass alone would leave half the
        ' properties at their grid defaults.
        visitoroffense(0, 0).Style.BackColor = visitorname.BackColor
        visitoroffense(1, 0).Style.ForeColor = visitorname.ForeColor
        visitoroffense(2, 0).Style.BackColor = visitorname.BackColor
        visitoroffense(3, 0).Style.ForeColor = visitorname.ForeColor
        visitoroffense(4, 0).Style.BackColor = visitorname.BackColor
        visitoroffense(0, 1).Style.ForeColor = visitorname.ForeColor
        visitoroffense(1, 1).Style.BackColor = visitorname.BackColor
        visitoroffense(2, 1).Style.ForeColor = visitorname.ForeColor
        visitoroffense(3, 1).Style.BackColor = visitorname.BackColor
        visitoroffense(4, 1).Style.ForeColor = visitorname.ForeColor
        visitoroffense(0, 2).Style.BackColor = visitorname.BackColor
        visitoroffense(1, 2).Style.ForeColor = visitorname.ForeColor
        visitoroffense(2, 2).Style.BackColor = visitorname.BackColor
        visitoroffense(3, 2).Style.ForeColor = visitorname.ForeColor
        visitoroffense(4, 2).Style.BackColor = visitorname.BackColor
        visitoroffense(0, 3).Style.ForeColor = visitorname.ForeColor
        visitoroffense(1, 3).Style.BackColor = visitorname.BackColor
        visitoroffense(2, 3).Style.ForeColor = visitorname.ForeColor
        visitoroffense(3, 3).Style.BackColor = visitorname.BackColor
        visitoroffense(4, 3).Style.ForeColor = visitorname.ForeColor
        visitoroffense(0, 4).Style.BackColor = visitorname.BackColor
        visitoroffense(1, 4).Style.ForeColor = visitorname.ForeColor
        visitoroffense(2, 4).Style.BackColor = visitorname.BackColor
        visitoroffense(3, 4).Style.ForeColor = visitorname.ForeColor
        visitoroffense(4, 4).Style.BackColor = visitorname.BackColor
        visitoroffense(0, 5).Style.ForeColor = visitorname.ForeColor
        visitoroffense(1, 5).Style.BackColor = visitorname.BackColor
        visitoroffense(2, 5).Style.ForeColor = visitorname.ForeColor
        visitoroffense(3, 5).Style.BackColor = visitorname.BackColor
        visitoroffense(4, 5).Style.ForeColor = visitorname.ForeColor
        visitoroffense(0, 6).Style.BackColor = visitorname.BackColor
        visitoroffense(1, 6).Style.ForeColor = visitorname.ForeColor
        visitoroffense(2, 6).Style.BackColor = visitorname.BackColor
        visitoroffense(3, 6).Style.ForeColor = visitorname.ForeColor
        visitoroffense(4, 6).Style.BackColor = visitorname.BackColor
        visitoroffense(0, 7).Style.ForeColor = visitorname.ForeColor
        visitoroffense(1, 7).Style.BackColor = visitorname.BackColor
        visitoroffense(2, 7).Style.ForeColor = visitorname.ForeColor
        visitoroffense(3, 7).Style.BackColor = visitorname.BackColor
        visitoroffense(4, 7).Style.ForeColor = visitorname.ForeColor
        visitoroffense(0, 8).Style.BackColor = visitorname.BackColor
        visitoroffense(1, 8).Style.ForeColor = visitorname.ForeColor
        visitoroffense(2, 8).Style.BackColor = visitorname.BackColor
        visitoroffense(3, 8).Style.ForeColor = visitorname.ForeColor
        visitoroffense(4, 8).Style.BackColor = visitorname.BackColor
        visitoroffense(0, 9).Style.ForeColor = visitorname.ForeColor
        visitoroffense(1, 9).Style.BackColor = visitorname.BackColor
        visitoroffense(2, 9).Style.ForeColor = visitorname.ForeColor
        visitoroffense(3, 9).Style.BackColor = visitorname.BackColor
        visitoroffense(4, 9).Style.ForeColor = visitorname.ForeColor

        ' This pass starts row 0 with ForeColor, the opposite of the pass above. That is what
        ' fills in each cell's other property.
        visitoroffense(0, 0).Style.ForeColor = visitorname.ForeColor
        visitoroffense(1, 0).Style.BackColor = visitorname.BackColor
        visitoroffense(2, 0).Style.ForeColor = visitorname.ForeColor
        visitoroffense(3, 0).Style.BackColor = visitorname.BackColor
        visitoroffense(4, 0).Style.ForeColor = visitorname.ForeColor
        visitoroffense(0, 1).Style.BackColor = visitorname.BackColor
        visitoroffense(1, 1).Style.ForeColor = visitorname.ForeColor
        visitoroffense(2, 1).Style.BackColor = visitorname.BackColor
        visitoroffense(3, 1).Style.ForeColor = visitorname.ForeColor
        visitoroffense(4, 1).Style.BackColor = visitorname.BackColor
        visitoroffense(0, 2).Style.ForeColor = visitorname.ForeColor
        visitoroffense(1, 2).Style.BackColor = visitorname.BackColor
        visitoroffense(2, 2).Style.ForeColor = visitorname.ForeColor
        visitoroffense(3, 2).Style.BackColor = visitorname.BackColor
        visitoroffense(4, 2).Style.ForeColor = visitorname.ForeColor
        visitoroffense(0, 3).Style.BackColor = visitorname.BackColor
        visitoroffense(1, 3).Style.ForeColor = visitorname.ForeColor
        visitoroffense(2, 3).Style.BackColor = visitorname.BackColor
        visitoroffense(3, 3).Style.ForeColor = visitorname.ForeColor
        visitoroffense(4, 3).Style.BackColor = visitorname.BackColor
        visitoroffense(0, 4).Style.ForeColor = visitorname.ForeColor
        visitoroffense(1, 4).Style.BackColor = visitorname.BackColor
        visitoroffense(2, 4).Style.ForeColor = visitorname.ForeColor
        visitoroffense(3, 4).Style.BackColor = visitorname.BackColor
        visitoroffense(4, 4).Style.ForeColor = visitorname.ForeColor
        visitoroffense(0, 5).Style.BackColor = visitorname.BackColor
        visitoroffense(1, 5).Style.ForeColor = visitorname.ForeColor
        visitoroffense(2, 5).Style.BackColor = visitorname.BackColor
        visitoroffense(3, 5).Style.ForeColor = visitorname.ForeColor
        visitoroffense(4, 5).Style.BackColor = visitorname.BackColor
        visitoroffense(0, 6).Style.ForeColor = visitorname.ForeColor
        visitoroffense(1, 6).Style.BackColor = visitorname.BackColor
        visitoroffense(2, 6).Style.ForeColor = visitorname.ForeColor
        visitoroffense(3, 6).Style.BackColor = visitorname.BackColor
        visitoroffense(4, 6).Style.ForeColor = visitorname.ForeColor
        visitoroffense(0, 7).Style.BackColor = visitorname.BackColor
        visitoroffense(1, 7).Style.ForeColor = visitorname.ForeColor
        visitoroffense(2, 7).Style.BackColor = visitorname.BackColor
        visitoroffense(3, 7).Style.ForeColor = visitorname.ForeColor
        visitoroffense(4, 7).Style.BackColor = visitorname.BackColor
        visitoroffense(0, 8).Style.ForeColor = visitorname.ForeColor
        visitoroffense(1, 8).Style.BackColor = visitorname.BackColor
        visitoroffense(2, 8).Style.ForeColor = visitorname.ForeColor
        visitoroffense(3, 8).Style.BackColor = visitorname.BackColor
        visitoroffense(4, 8).Style.ForeColor = visitorname.ForeColor
        visitoroffense(0, 9).Style.BackColor = visitorname.BackColor
        visitoroffense(1, 9).Style.ForeColor = visitorname.ForeColor
        visitoroffense(2, 9).Style.BackColor = visitorname.BackColor
        visitoroffense(3, 9).Style.ForeColor = visitorname.ForeColor
        visitoroffense(4, 9).Style.BackColor = visitorname.BackColor

        ' Selection colours are set equal to the normal team colours, so a selected cell looks the
        ' same as an unselected one. As above, two alternating passes together cover both
        ' properties of all 50 cells, and both passes are needed.
        visitoroffense(0, 0).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(1, 0).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(2, 0).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(3, 0).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(4, 0).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(0, 1).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(1, 1).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(2, 1).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(3, 1).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(4, 1).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(0, 2).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(1, 2).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(2, 2).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(3, 2).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(4, 2).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(0, 3).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(1, 3).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(2, 3).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(3, 3).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(4, 3).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(0, 4).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(1, 4).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(2, 4).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(3, 4).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(4, 4).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(0, 5).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(1, 5).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(2, 5).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(3, 5).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(4, 5).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(0, 6).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(1, 6).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(2, 6).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(3, 6).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(4, 6).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(0, 7).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(1, 7).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(2, 7).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(3, 7).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(4, 7).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(0, 8).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(1, 8).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(2, 8).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(3, 8).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(4, 8).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(0, 9).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(1, 9).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(2, 9).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(3, 9).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(4, 9).Style.SelectionForeColor = visitorname.ForeColor

        ' Row 0 starts with SelectionForeColor here, the opposite of the first selection pass, so
        ' every cell ends with both selection colours.
        visitoroffense(0, 0).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(1, 0).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(2, 0).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(3, 0).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(4, 0).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(0, 1).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(1, 1).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(2, 1).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(3, 1).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(4, 1).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(0, 2).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(1, 2).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(2, 2).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(3, 2).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(4, 2).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(0, 3).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(1, 3).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(2, 3).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(3, 3).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(4, 3).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(0, 4).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(1, 4).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(2, 4).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(3, 4).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(4, 4).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(0, 5).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(1, 5).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(2, 5).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(3, 5).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(4, 5).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(0, 6).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(1, 6).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(2, 6).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(3, 6).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(4, 6).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(0, 7).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(1, 7).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(2, 7).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(3, 7).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(4, 7).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(0, 8).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(1, 8).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(2, 8).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(3, 8).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(4, 8).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(0, 9).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(1, 9).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(2, 9).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense(3, 9).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense(4, 9).Style.SelectionBackColor = visitorname.BackColor

        ' At this point both grids are still empty after Rows.Clear. The goalie grid gets another
        ' ClearSelection just before its rows are added.
        visitordefense.ClearSelection()
        visitorgoalie.ClearSelection()

        ' Defence rows use the same five-field layout, continuing at vraw(73). Row n reads vraw(73
        ' + 5n) to vraw(77 + 5n), ending at vraw(122).
        scores = New String() {vraw(73), vraw(74), vraw(75), vraw(76), vraw(77)}
        visitordefense.Rows.Add(scores)
        scores = New String() {vraw(78), vraw(79), vraw(80), vraw(81), vraw(82)}
        visitordefense.Rows.Add(scores)
        scores = New String() {vraw(83), vraw(84), vraw(85), vraw(86), vraw(87)}
        visitordefense.Rows.Add(scores)
        scores = New String() {vraw(88), vraw(89), vraw(90), vraw(91), vraw(92)}
        visitordefense.Rows.Add(scores)
        scores = New String() {vraw(93), vraw(94), vraw(95), vraw(96), vraw(97)}
        visitordefense.Rows.Add(scores)
        scores = New String() {vraw(98), vraw(99), vraw(100), vraw(101), vraw(102)}
        visitordefense.Rows.Add(scores)
        scores = New String() {vraw(103), vraw(104), vraw(105), vraw(106), vraw(107)}
        visitordefense.Rows.Add(scores)
        scores = New String() {vraw(108), vraw(109), vraw(110), vraw(111), vraw(112)}
        visitordefense.Rows.Add(scores)
        scores = New String() {vraw(113), vraw(114), vraw(115), vraw(116), vraw(117)}
        visitordefense.Rows.Add(scores)
        scores = New String() {vraw(118), vraw(119), vraw(120), vraw(121), vraw(122)}
        visitordefense.Rows.Add(scores)


        ' This is the same two-pass colouring as the forward grid. Each pass sets one property per
        ' cell, alternating, and both passes are needed.
        visitordefense(0, 0).Style.BackColor = visitorname.BackColor
        visitordefense(1, 0).Style.ForeColor = visitorname.ForeColor
        visitordefense(2, 0).Style.BackColor = visitorname.BackColor
        visitordefense(3, 0).Style.ForeColor = visitorname.ForeColor
        visitordefense(4, 0).Style.BackColor = visitorname.BackColor
        visitordefense(0, 1).Style.ForeColor = visitorname.ForeColor
        visitordefense(1, 1).Style.BackColor = visitorname.BackColor
        visitordefense(2, 1).Style.ForeColor = visitorname.ForeColor
        visitordefense(3, 1).Style.BackColor = visitorname.BackColor
        visitordefense(4, 1).Style.ForeColor = visitorname.ForeColor
        visitordefense(0, 2).Style.BackColor = visitorname.BackColor
        visitordefense(1, 2).Style.ForeColor = visitorname.ForeColor
        visitordefense(2, 2).Style.BackColor = visitorname.BackColor
        visitordefense(3, 2).Style.ForeColor = visitorname.ForeColor
        visitordefense(4, 2).Style.BackColor = visitorname.BackColor
        visitordefense(0, 3).Style.ForeColor = visitorname.ForeColor
        visitordefense(1, 3).Style.BackColor = visitorname.BackColor
        visitordefense(2, 3).Style.ForeColor = visitorname.ForeColor
        visitordefense(3, 3).Style.BackColor = visitorname.BackColor
        visitordefense(4, 3).Style.ForeColor = visitorname.ForeColor
        visitordefense(0, 4).Style.BackColor = visitorname.BackColor
        visitordefense(1, 4).Style.ForeColor = visitorname.ForeColor
        visitordefense(2, 4).Style.BackColor = visitorname.BackColor
        visitordefense(3, 4).Style.ForeColor = visitorname.ForeColor
        visitordefense(4, 4).Style.BackColor = visitorname.BackColor
        visitordefense(0, 5).Style.ForeColor = visitorname.ForeColor
        visitordefense(1, 5).Style.BackColor = visitorname.BackColor
        visitordefense(2, 5).Style.ForeColor = visitorname.ForeColor
        visitordefense(3, 5).Style.BackColor = visitorname.BackColor
        visitordefense(4, 5).Style.ForeColor = visitorname.ForeColor
        visitordefense(0, 6).Style.BackColor = visitorname.BackColor
        visitordefense(1, 6).Style.ForeColor = visitorname.ForeColor
        visitordefense(2, 6).Style.BackColor = visitorname.BackColor
        visitordefense(3, 6).Style.ForeColor = visitorname.ForeColor
        visitordefense(4, 6).Style.BackColor = visitorname.BackColor
        visitordefense(0, 7).Style.ForeColor = visitorname.ForeColor
        visitordefense(1, 7).Style.BackColor = visitorname.BackColor
        visitordefense(2, 7).Style.ForeColor = visitorname.ForeColor
        visitordefense(3, 7).Style.BackColor = visitorname.BackColor
        visitordefense(4, 7).Style.ForeColor = visitorname.ForeColor
        visitordefense(0, 8).Style.BackColor = visitorname.BackColor
        visitordefense(1, 8).Style.ForeColor = visitorname.ForeColor
        visitordefense(2, 8).Style.BackColor = visitorname.BackColor
        visitordefense(3, 8).Style.ForeColor = visitorname.ForeColor
        visitordefense(4, 8).Style.BackColor = visitorname.BackColor
        visitordefense(0, 9).Style.ForeColor = visitorname.ForeColor
        visitordefense(1, 9).Style.BackColor = visitorname.BackColor
        visitordefense(2, 9).Style.ForeColor = visitorname.ForeColor
        visitordefense(3, 9).Style.BackColor = visitorname.BackColor
        visitordefense(4, 9).Style.ForeColor = visitorname.ForeColor

        ' The second defence pass starts row 0 with ForeColor, completing the cells the first pass
        ' left half done.
        visitordefense(0, 0).Style.ForeColor = visitorname.ForeColor
        visitordefense(1, 0).Style.BackColor = visitorname.BackColor
        visitordefense(2, 0).Style.ForeColor = visitorname.ForeColor
        visitordefense(3, 0).Style.BackColor = visitorname.BackColor
        visitordefense(4, 0).Style.ForeColor = visitorname.ForeColor
        visitordefense(0, 1).Style.BackColor = visitorname.BackColor
        visitordefense(1, 1).Style.ForeColor = visitorname.ForeColor
        visitordefense(2, 1).Style.BackColor = visitorname.BackColor
        visitordefense(3, 1).Style.ForeColor = visitorname.ForeColor
        visitordefense(4, 1).Style.BackColor = visitorname.BackColor
        visitordefense(0, 2).Style.ForeColor = visitorname.ForeColor
        visitordefense(1, 2).Style.BackColor = visitorname.BackColor
        visitordefense(2, 2).Style.ForeColor = visitorname.ForeColor
        visitordefense(3, 2).Style.BackColor = visitorname.BackColor
        visitordefense(4, 2).Style.ForeColor = visitorname.ForeColor
        visitordefense(0, 3).Style.BackColor = visitorname.BackColor
        visitordefense(1, 3).Style.ForeColor = visitorname.ForeColor
        visitordefense(2, 3).Style.BackColor = visitorname.BackColor
        visitordefense(3, 3).Style.ForeColor = visitorname.ForeColor
        visitordefense(4, 3).Style.BackColor = visitorname.BackColor
        visitordefense(0, 4).Style.ForeColor = visitorname.ForeColor
        visitordefense(1, 4).Style.BackColor = visitorname.BackColor
        visitordefense(2, 4).Style.ForeColor = visitorname.ForeColor
        visitordefense(3, 4).Style.BackColor = visitorname.BackColor
        visitordefense(4, 4).Style.ForeColor = visitorname.ForeColor
        visitordefense(0, 5).Style.BackColor = visitorname.BackColor
        visitordefense(1, 5).Style.ForeColor = visitorname.ForeColor
        visitordefense(2, 5).Style.BackColor = visitorname.BackColor
        visitordefense(3, 5).Style.ForeColor = visitorname.ForeColor
        visitordefense(4, 5).Style.BackColor = visitorname.BackColor
        visitordefense(0, 6).Style.ForeColor = visitorname.ForeColor
        visitordefense(1, 6).Style.BackColor = visitorname.BackColor
        visitordefense(2, 6).Style.ForeColor = visitorname.ForeColor
        visitordefense(3, 6).Style.BackColor = visitorname.BackColor
        visitordefense(4, 6).Style.ForeColor = visitorname.ForeColor
        visitordefense(0, 7).Style.BackColor = visitorname.BackColor
        visitordefense(1, 7).Style.ForeColor = visitorname.ForeColor
        visitordefense(2, 7).Style.BackColor = visitorname.BackColor
        visitordefense(3, 7).Style.ForeColor = visitorname.ForeColor
        visitordefense(4, 7).Style.BackColor = visitorname.BackColor
        visitordefense(0, 8).Style.ForeColor = visitorname.ForeColor
        visitordefense(1, 8).Style.BackColor = visitorname.BackColor
        visitordefense(2, 8).Style.ForeColor = visitorname.ForeColor
        visitordefense(3, 8).Style.BackColor = visitorname.BackColor
        visitordefense(4, 8).Style.ForeColor = visitorname.ForeColor
        visitordefense(0, 9).Style.BackColor = visitorname.BackColor
        visitordefense(1, 9).Style.ForeColor = visitorname.ForeColor
        visitordefense(2, 9).Style.BackColor = visitorname.BackColor
        visitordefense(3, 9).Style.ForeColor = visitorname.ForeColor
        visitordefense(4, 9).Style.BackColor = visitorname.BackColor

        ' As with the forwards, the defence selection colours equal the normal team colours and
        ' are set in two alternating passes.
        visitordefense(0, 0).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(1, 0).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(2, 0).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(3, 0).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(4, 0).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(0, 1).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(1, 1).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(2, 1).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(3, 1).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(4, 1).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(0, 2).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(1, 2).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(2, 2).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(3, 2).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(4, 2).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(0, 3).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(1, 3).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(2, 3).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(3, 3).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(4, 3).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(0, 4).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(1, 4).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(2, 4).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(3, 4).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(4, 4).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(0, 5).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(1, 5).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(2, 5).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(3, 5).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(4, 5).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(0, 6).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(1, 6).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(2, 6).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(3, 6).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(4, 6).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(0, 7).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(1, 7).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(2, 7).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(3, 7).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(4, 7).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(0, 8).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(1, 8).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(2, 8).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(3, 8).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(4, 8).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(0, 9).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(1, 9).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(2, 9).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(3, 9).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(4, 9).Style.SelectionForeColor = visitorname.ForeColor

        visitordefense(0, 0).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(1, 0).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(2, 0).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(3, 0).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(4, 0).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(0, 1).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(1, 1).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(2, 1).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(3, 1).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(4, 1).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(0, 2).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(1, 2).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(2, 2).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(3, 2).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(4, 2).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(0, 3).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(1, 3).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(2, 3).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(3, 3).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(4, 3).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(0, 4).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(1, 4).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(2, 4).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(3, 4).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(4, 4).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(0, 5).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(1, 5).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(2, 5).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(3, 5).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(4, 5).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(0, 6).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(1, 6).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(2, 6).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(3, 6).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(4, 6).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(0, 7).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(1, 7).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(2, 7).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(3, 7).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(4, 7).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(0, 8).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(1, 8).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(2, 8).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(3, 8).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(4, 8).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(0, 9).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(1, 9).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(2, 9).Style.SelectionBackColor = visitorname.BackColor
        visitordefense(3, 9).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense(4, 9).Style.SelectionBackColor = visitorname.BackColor


        ' All four power-play flags start False.
        VPOWERPLAY2 = False
        HPOWERPLAY = False
        VPOWERPLAY = False
        HPOWERPLAY2 = False

        ' A goalie rating of exactly 100 is replaced by 0 in the variable itself, so both the grid
        ' and any later reader see 0.
        If vgoalie1rating = 100 Then vgoalie1rating = 0
        ' The replacement happens before the goalie rows are built, so the grid shows 0 for any
        ' goalie rated exactly 100.
        If vgoalie2rating = 100 Then vgoalie2rating = 0
        If vgoalie3rating = 100 Then vgoalie3rating = 0

        visitorgoalie.ClearSelection()
        ' Goalie names come from every second field: vraw(123), vraw(125) and vraw(127). The
        ' rating and hotmod columns are filled from variables that are converted to String
        ' implicitly.
        scores = New String() {vraw(123), vgoalie1rating, vg1hotmod}
        ' Row i of the goalie grid matches vgstatus(i) in the goalie loop below, so the rows must
        ' stay in goalie 1, 2, 3 order. Column 1 holds the rating, which travel later adjusts, and
        ' column 2 holds the hotmod value.
        visitorgoalie.Rows.Add(scores)
        scores = New String() {vraw(125), vgoalie2rating, vg2hotmod}
        visitorgoalie.Rows.Add(scores)
        scores = New String() {vraw(127), vgoalie3rating, vg3hotmod}
        visitorgoalie.Rows.Add(scores)

        ' Unlike the skater grids, each goalie cell gets all four colour properties directly, so
        ' the nine cells need no alternating passes.
        visitorgoalie(2, 0).Style.SelectionForeColor = visitorname.ForeColor
        visitorgoalie(2, 1).Style.SelectionForeColor = visitorname.ForeColor
        visitorgoalie(2, 2).Style.SelectionForeColor = visitorname.ForeColor
        visitorgoalie(2, 0).Style.SelectionBackColor = visitorname.BackColor
        visitorgoalie(2, 1).Style.SelectionBackColor = visitorname.BackColor
        visitorgoalie(2, 2).Style.SelectionBackColor = visitorname.BackColor

        ' Columns 0 and 1 of each of the three rows get both selection colours; column 2 was
        ' handled just above.
        visitorgoalie(0, 0).Style.SelectionForeColor = visitorname.ForeColor
        visitorgoalie(0, 0).Style.SelectionBackColor = visitorname.BackColor
        visitorgoalie(1, 0).Style.SelectionForeColor = visitorname.ForeColor
        visitorgoalie(1, 0).Style.SelectionBackColor = visitorname.BackColor


        visitorgoalie(0, 2).Style.SelectionForeColor = visitorname.ForeColor
        visitorgoalie(0, 2).Style.SelectionBackColor = visitorname.BackColor
        visitorgoalie(1, 2).Style.SelectionForeColor = visitorname.ForeColor
        visitorgoalie(1, 2).Style.SelectionBackColor = visitorname.BackColor

        visitorgoalie(0, 1).Style.SelectionForeColor = visitorname.ForeColor
        visitorgoalie(0, 1).Style.SelectionBackColor = visitorname.BackColor
        visitorgoalie(1, 1).Style.SelectionForeColor = visitorname.ForeColor
        visitorgoalie(1, 1).Style.SelectionBackColor = visitorname.BackColor


        ' The normal colours are written after the selection colours. The order makes no
        ' difference, because each property of each cell is written once.
        visitorgoalie(2, 0).Style.ForeColor = visitorname.ForeColor
        visitorgoalie(2, 1).Style.ForeColor = visitorname.ForeColor
        visitorgoalie(2, 2).Style.ForeColor = visitorname.ForeColor
        visitorgoalie(2, 0).Style.BackColor = visitorname.BackColor
        visitorgoalie(2, 1).Style.BackColor = visitorname.BackColor
        visitorgoalie(2, 2).Style.BackColor = visitorname.BackColor

        visitorgoalie(0, 0).Style.ForeColor = visitorname.ForeColor
        visitorgoalie(0, 0).Style.BackColor = visitorname.BackColor
        visitorgoalie(1, 0).Style.ForeColor = visitorname.ForeColor
        visitorgoalie(1, 0).Style.BackColor = visitorname.BackColor


        visitorgoalie(0, 1).Style.ForeColor = visitorname.ForeColor
        visitorgoalie(0, 1).Style.BackColor = visitorname.BackColor
        visitorgoalie(1, 1).Style.ForeColor = visitorname.ForeColor
        visitorgoalie(1, 1).Style.BackColor = visitorname.BackColor

        visitorgoalie(0, 2).Style.ForeColor = visitorname.ForeColor
        visitorgoalie(0, 2).Style.BackColor = visitorname.BackColor
        visitorgoalie(1, 2).Style.ForeColor = visitorname.ForeColor
        visitorgoalie(1, 2).Style.BackColor = visitorname.BackColor


        ' The visitor header and three roster grids are shown only after they have been filled and
        ' coloured.
        visitorname.Visible = True
        visitordefense.Visible = True
        visitorgoalie.Visible = True
        visitoroffense.Visible = True

        ' Label22 is set first because the tempo panel, tempo text and tempo name all copy their
        ' colours and title from it.
        Label22.BackColor = visitorname.BackColor
        Label22.ForeColor = visitorname.ForeColor
        Label22.Text = vraw(129)
        Label22.Text = Label22.Text.ToUpper
        vtempopanel.BackColor = Label22.BackColor
        vtempotext.ForeColor = Label22.ForeColor
        vnametempo.Text = Label22.Text
        vnametempo.ForeColor = Label22.ForeColor
        ' vtempobox always starts at index 0. Only whether the user can change it depends on
        ' vcpucontrol.
        vtempobox.SelectedIndex = 0
        ' vcpucontrol was set above from TeamSelect. A computer-run team cannot change tempo, and
        ' the box always starts at its first entry.
        If vcpucontrol = True Then
            vtempobox.Enabled = False
        Else
            vtempobox.Enabled = True
        End If

        ' The strategy box starts with "N" on black, matching its "Normal strategy" tooltip.
        VSTRATEGYBOX.Text = "N"
        VSTRATEGYBOX.BackColor = Color.Black

        ToolTip1.SetToolTip(VSTRATEGYBOX, "Normal strategy")

        ' These settings repeat the ones made before the rosters were filled. The values are the
        ' same, so they change nothing further.
        voscoresheet.AllowUserToResizeRows = False
        voscoresheet.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        voscoresheet.RowTemplate.Height = 15

        vdscoresheet.AllowUserToResizeRows = False
        vdscoresheet.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        vdscoresheet.RowTemplate.Height = 15

        vgscoresheet.AllowUserToResizeRows = False
        vgscoresheet.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        vgscoresheet.RowTemplate.Height = 15


        ' The String arrays take Integer counters through implicit conversion, which relies on
        ' Option Strict being off. Each scoresheet row is built from the values zeroed above, one
        ' row per roster row, in the same order.
        scores = New String() {v1sh, v1g, v1a, v1p, v1pm, v1PIM, v1notes}
        ' Row n of the forward scoresheet lines up with row n of visitoroffense, which is player n
        ' + 1.
        voscoresheet.Rows.Add(scores)
        scores = New String() {v2sh, v2g, v2a, v2p, v2pm, v2PIM, v2notes}
        voscoresheet.Rows.Add(scores)
        scores = New String() {v3sh, v3g, v3a, v3p, v3pm, v3PIM, v3notes}
        voscoresheet.Rows.Add(scores)
        scores = New String() {v4sh, v4g, v4a, v4p, v4pm, v4PIM, v4notes}
        voscoresheet.Rows.Add(scores)
        scores = New String() {v5sh, v5g, v5a, v5p, v5pm, v5PIM, v5notes}
        voscoresheet.Rows.Add(scores)
        scores = New String() {v6sh, v6g, v6a, v6p, v6pm, v6PIM, v6notes}
        voscoresheet.Rows.Add(scores)
        scores = New String() {v7sh, v7g, v7a, v7p, v7pm, v7PIM, v7notes}
        voscoresheet.Rows.Add(scores)
        scores = New String() {v8sh, v8g, v8a, v8p, v8pm, v8PIM, v8notes}
        voscoresheet.Rows.Add(scores)
        scores = New String() {v9sh, v9g, v9a, v9p, v9pm, v9PIM, v9notes}
        voscoresheet.Rows.Add(scores)
        scores = New String() {v10sh, v10g, v10a, v10p, v10pm, v10PIM, v10notes}
        voscoresheet.Rows.Add(scores)

        ' Defence scoresheet rows use players 11 to 20, matching the ten rows of the defence grid.
        scores = New String() {v11sh, v11g, v11a, v11p, v11pm, v11PIM, v11notes}
        vdscoresheet.Rows.Add(scores)
        scores = New String() {v12sh, v12g, v12a, v12p, v12pm, v12PIM, v12notes}
        vdscoresheet.Rows.Add(scores)
        scores = New String() {v13sh, v13g, v13a, v13p, v13pm, v13PIM, v13notes}
        vdscoresheet.Rows.Add(scores)
        scores = New String() {v14sh, v14g, v14a, v14p, v14pm, v14PIM, v14notes}
        vdscoresheet.Rows.Add(scores)
        scores = New String() {v15sh, v15g, v15a, v15p, v15pm, v15PIM, v15notes}
        vdscoresheet.Rows.Add(scores)
        scores = New String() {v16sh, v16g, v16a, v16p, v16pm, v16PIM, v16notes}
        vdscoresheet.Rows.Add(scores)
        scores = New String() {v17sh, v17g, v17a, v17p, v17pm, v17PIM, v17notes}
        vdscoresheet.Rows.Add(scores)
        scores = New String() {v18sh, v18g, v18a, v18p, v18pm, v18PIM, v18notes}
        vdscoresheet.Rows.Add(scores)
        scores = New String() {v19sh, v19g, v19a, v19p, v19pm, v19PIM, v19notes}
        vdscoresheet.Rows.Add(scores)
        scores = New String() {v20sh, v20g, v20a, v20p, v20pm, v20PIM, v20notes}
        vdscoresheet.Rows.Add(scores)

        ' Each goalie scoresheet row holds the four counters of one goalie. After the resets
        ' above, each row reads 0, 0, 0 and 100.
        scores = New String() {vg1ga, vg1sh, vg1sv, vg1svp}
        vgscoresheet.Rows.Add(scores)
        scores = New String() {vg2ga, vg2sh, vg2sv, vg2svp}
        vgscoresheet.Rows.Add(scores)
        scores = New String() {vg3ga, vg3sh, vg3sv, vg3svp}
        vgscoresheet.Rows.Add(scores)

        '----------------------PROGRAM THE HOME TEAM------------------------------------------------


        homename.BackColor = TeamSelect.homename.BackColor
        homename.ForeColor = TeamSelect.homename.ForeColor
        ' Label21, Label9 and Label1 follow the home header's colours, as Label17 to Label19
        ' follow the visitor header.
        Label21.BackColor = homename.BackColor
        Label9.BackColor = homename.BackColor
        Label1.BackColor = homename.BackColor
        Label21.ForeColor = homename.ForeColor
        Label9.ForeColor = homename.ForeColor
        Label1.ForeColor = homename.ForeColor

        ' hraw(0) heads the home side, as vraw(0) does for the visitors.
        homename.Text = hraw(0)

        Homeoffense.Rows.Clear()
        Homegoalie.Rows.Clear()
        Homedefense.Rows.Clear()
        hoscoresheet.Rows.Clear()
        hdscoresheet.Rows.Clear()
        hgscoresheet.Rows.Clear()
        Homedefense.Rows.Clear()

        ' Label7 takes the same TeamSelect colour as TabPage2.
        Label7.BackColor = TeamSelect.Label7.BackColor
        Label7.Refresh()

        Homeoffense.AllowUserToResizeRows = False
        Homeoffense.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        Homeoffense.RowTemplate.Height = 15

        hoscoresheet.AllowUserToResizeRows = False
        hoscoresheet.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        hoscoresheet.RowTemplate.Height = 15

        hdscoresheet.AllowUserToResizeRows = False
        hdscoresheet.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        hdscoresheet.RowTemplate.Height = 15

        hgscoresheet.AllowUserToResizeRows = False
        hgscoresheet.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        hgscoresheet.RowTemplate.Height = 15

        Homedefense.AllowUserToResizeRows = False
        Homedefense.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        Homedefense.RowTemplate.Height = 15

        Homegoalie.AllowUserToResizeRows = False
        Homegoalie.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        Homegoalie.RowTemplate.Height = 15


        'hLAYER STATUS
        scores = New String() {hraw(23), hraw(24), hraw(25), hraw(26), hraw(27)}
        ' Home forward rows read hraw(23) to hraw(72), five fields per row, as the visitor rows
        ' do.
        Homeoffense.Rows.Add(scores)
        scores = New String() {hraw(28), hraw(29), hraw(30), hraw(31), hraw(32)}
        Homeoffense.Rows.Add(scores)
        scores = New String() {hraw(33), hraw(34), hraw(35), hraw(36), hraw(37)}
        Homeoffense.Rows.Add(scores)
        scores = New String() {hraw(38), hraw(39), hraw(40), hraw(41), hraw(42)}
        Homeoffense.Rows.Add(scores)
        scores = New String() {hraw(43), hraw(44), hraw(45), hraw(46), hraw(47)}
        Homeoffense.Rows.Add(scores)
        scores = New String() {hraw(48), hraw(49), hraw(50), hraw(51), hraw(52)}
        Homeoffense.Rows.Add(scores)
        scores = New String() {hraw(53), hraw(54), hraw(55), hraw(56), hraw(57)}
        Homeoffense.Rows.Add(scores)
        scores = New String() {hraw(58), hraw(59), hraw(60), hraw(61), hraw(62)}
        Homeoffense.Rows.Add(scores)
        scores = New String() {hraw(63), hraw(64), hraw(65), hraw(66), hraw(67)}
        Homeoffense.Rows.Add(scores)
        scores = New String() {hraw(68), hraw(69), hraw(70), hraw(71), hraw(72)}
        Homeoffense.Rows.Add(scores)

        ' The home skater grids use the same two colour passes and two selection passes as the
        ' visitor grids, with homename's colours, and both passes are needed for the same reason.
        Homeoffense(0, 0).Style.BackColor = homename.BackColor
        Homeoffense(1, 0).Style.ForeColor = homename.ForeColor
        Homeoffense(2, 0).Style.BackColor = homename.BackColor
        Homeoffense(3, 0).Style.ForeColor = homename.ForeColor
        Homeoffense(4, 0).Style.BackColor = homename.BackColor
        Homeoffense(0, 1).Style.ForeColor = homename.ForeColor
        Homeoffense(1, 1).Style.BackColor = homename.BackColor
        Homeoffense(2, 1).Style.ForeColor = homename.ForeColor
        Homeoffense(3, 1).Style.BackColor = homename.BackColor
        Homeoffense(4, 1).Style.ForeColor = homename.ForeColor
        Homeoffense(0, 2).Style.BackColor = homename.BackColor
        Homeoffense(1, 2).Style.ForeColor = homename.ForeColor
        Homeoffense(2, 2).Style.BackColor = homename.BackColor
        Homeoffense(3, 2).Style.ForeColor = homename.ForeColor
        Homeoffense(4, 2).Style.BackColor = homename.BackColor
        Homeoffense(0, 3).Style.ForeColor = homename.ForeColor
        Homeoffense(1, 3).Style.BackColor = homename.BackColor
        Homeoffense(2, 3).Style.ForeColor = homename.ForeColor
        Homeoffense(3, 3).Style.BackColor = homename.BackColor
        Homeoffense(4, 3).Style.ForeColor = homename.ForeColor
        Homeoffense(0, 4).Style.BackColor = homename.BackColor
        Homeoffense(1, 4).Style.ForeColor = homename.ForeColor
        Homeoffense(2, 4).Style.BackColor = homename.BackColor
        Homeoffense(3, 4).Style.ForeColor = homename.ForeColor
        Homeoffense(4, 4).Style.BackColor = homename.BackColor
        Homeoffense(0, 5).Style.ForeColor = homename.ForeColor
        Homeoffense(1, 5).Style.BackColor = homename.BackColor
        Homeoffense(2, 5).Style.ForeColor = homename.ForeColor
        Homeoffense(3, 5).Style.BackColor = homename.BackColor
        Homeoffense(4, 5).Style.ForeColor = homename.ForeColor
        Homeoffense(0, 6).Style.BackColor = homename.BackColor
        Homeoffense(1, 6).Style.ForeColor = homename.ForeColor
        Homeoffense(2, 6).Style.BackColor = homename.BackColor
        Homeoffense(3, 6).Style.ForeColor = homename.ForeColor
        Homeoffense(4, 6).Style.BackColor = homename.BackColor
        Homeoffense(0, 7).Style.ForeColor = homename.ForeColor
        Homeoffense(1, 7).Style.BackColor = homename.BackColor
        Homeoffense(2, 7).Style.ForeColor = homename.ForeColor
        Homeoffense(3, 7).Style.BackColor = homename.BackColor
        Homeoffense(4, 7).Style.ForeColor = homename.ForeColor
        Homeoffense(0, 8).Style.BackColor = homename.BackColor
        Homeoffense(1, 8).Style.ForeColor = homename.ForeColor
        Homeoffense(2, 8).Style.BackColor = homename.BackColor
        Homeoffense(3, 8).Style.ForeColor = homename.ForeColor
        Homeoffense(4, 8).Style.BackColor = homename.BackColor
        Homeoffense(0, 9).Style.ForeColor = homename.ForeColor
        Homeoffense(1, 9).Style.BackColor = homename.BackColor
        Homeoffense(2, 9).Style.ForeColor = homename.ForeColor
        Homeoffense(3, 9).Style.BackColor = homename.BackColor
        Homeoffense(4, 9).Style.ForeColor = homename.ForeColor

        Homeoffense(0, 0).Style.ForeColor = homename.ForeColor
        Homeoffense(1, 0).Style.BackColor = homename.BackColor
        Homeoffense(2, 0).Style.ForeColor = homename.ForeColor
        Homeoffense(3, 0).Style.BackColor = homename.BackColor
        Homeoffense(4, 0).Style.ForeColor = homename.ForeColor
        Homeoffense(0, 1).Style.BackColor = homename.BackColor
        Homeoffense(1, 1).Style.ForeColor = homename.ForeColor
        Homeoffense(2, 1).Style.BackColor = homename.BackColor
        Homeoffense(3, 1).Style.ForeColor = homename.ForeColor
        Homeoffense(4, 1).Style.BackColor = homename.BackColor
        Homeoffense(0, 2).Style.ForeColor = homename.ForeColor
        Homeoffense(1, 2).Style.BackColor = homename.BackColor
        Homeoffense(2, 2).Style.ForeColor = homename.ForeColor
        Homeoffense(3, 2).Style.BackColor = homename.BackColor
        Homeoffense(4, 2).Style.ForeColor = homename.ForeColor
        Homeoffense(0, 3).Style.BackColor = homename.BackColor
        Homeoffense(1, 3).Style.ForeColor = homename.ForeColor
        Homeoffense(2, 3).Style.BackColor = homename.BackColor
        Homeoffense(3, 3).Style.ForeColor = homename.ForeColor
        Homeoffense(4, 3).Style.BackColor = homename.BackColor
        Homeoffense(0, 4).Style.ForeColor = homename.ForeColor
        Homeoffense(1, 4).Style.BackColor = homename.BackColor
        Homeoffense(2, 4).Style.ForeColor = homename.ForeColor
        Homeoffense(3, 4).Style.BackColor = homename.BackColor
        Homeoffense(4, 4).Style.ForeColor = homename.ForeColor
        Homeoffense(0, 5).Style.BackColor = homename.BackColor
        Homeoffense(1, 5).Style.ForeColor = homename.ForeColor
        Homeoffense(2, 5).Style.BackColor = homename.BackColor
        Homeoffense(3, 5).Style.ForeColor = homename.ForeColor
        Homeoffense(4, 5).Style.BackColor = homename.BackColor
        Homeoffense(0, 6).Style.ForeColor = homename.ForeColor
        Homeoffense(1, 6).Style.BackColor = homename.BackColor
        Homeoffense(2, 6).Style.ForeColor = homename.ForeColor
        Homeoffense(3, 6).Style.BackColor = homename.BackColor
        Homeoffense(4, 6).Style.ForeColor = homename.ForeColor
        Homeoffense(0, 7).Style.BackColor = homename.BackColor
        Homeoffense(1, 7).Style.ForeColor = homename.ForeColor
        Homeoffense(2, 7).Style.BackColor = homename.BackColor
        Homeoffense(3, 7).Style.ForeColor = homename.ForeColor
        Homeoffense(4, 7).Style.BackColor = homename.BackColor
        Homeoffense(0, 8).Style.ForeColor = homename.ForeColor
        Homeoffense(1, 8).Style.BackColor = homename.BackColor
        Homeoffense(2, 8).Style.ForeColor = homename.ForeColor
        Homeoffense(3, 8).Style.BackColor = homename.BackColor
        Homeoffense(4, 8).Style.ForeColor = homename.ForeColor
        Homeoffense(0, 9).Style.BackColor = homename.BackColor
        Homeoffense(1, 9).Style.ForeColor = homename.ForeColor
        Homeoffense(2, 9).Style.BackColor = homename.BackColor
        Homeoffense(3, 9).Style.ForeColor = homename.ForeColor
        Homeoffense(4, 9).Style.BackColor = homename.BackColor

        Homeoffense(0, 0).Style.SelectionBackColor = homename.BackColor
        Homeoffense(1, 0).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(2, 0).Style.SelectionBackColor = homename.BackColor
        Homeoffense(3, 0).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(4, 0).Style.SelectionBackColor = homename.BackColor
        Homeoffense(0, 1).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(1, 1).Style.SelectionBackColor = homename.BackColor
        Homeoffense(2, 1).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(3, 1).Style.SelectionBackColor = homename.BackColor
        Homeoffense(4, 1).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(0, 2).Style.SelectionBackColor = homename.BackColor
        Homeoffense(1, 2).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(2, 2).Style.SelectionBackColor = homename.BackColor
        Homeoffense(3, 2).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(4, 2).Style.SelectionBackColor = homename.BackColor
        Homeoffense(0, 3).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(1, 3).Style.SelectionBackColor = homename.BackColor
        Homeoffense(2, 3).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(3, 3).Style.SelectionBackColor = homename.BackColor
        Homeoffense(4, 3).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(0, 4).Style.SelectionBackColor = homename.BackColor
        Homeoffense(1, 4).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(2, 4).Style.SelectionBackColor = homename.BackColor
        Homeoffense(3, 4).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(4, 4).Style.SelectionBackColor = homename.BackColor
        Homeoffense(0, 5).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(1, 5).Style.SelectionBackColor = homename.BackColor
        Homeoffense(2, 5).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(3, 5).Style.SelectionBackColor = homename.BackColor
        Homeoffense(4, 5).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(0, 6).Style.SelectionBackColor = homename.BackColor
        Homeoffense(1, 6).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(2, 6).Style.SelectionBackColor = homename.BackColor
        Homeoffense(3, 6).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(4, 6).Style.SelectionBackColor = homename.BackColor
        Homeoffense(0, 7).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(1, 7).Style.SelectionBackColor = homename.BackColor
        Homeoffense(2, 7).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(3, 7).Style.SelectionBackColor = homename.BackColor
        Homeoffense(4, 7).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(0, 8).Style.SelectionBackColor = homename.BackColor
        Homeoffense(1, 8).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(2, 8).Style.SelectionBackColor = homename.BackColor
        Homeoffense(3, 8).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(4, 8).Style.SelectionBackColor = homename.BackColor
        Homeoffense(0, 9).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(1, 9).Style.SelectionBackColor = homename.BackColor
        Homeoffense(2, 9).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(3, 9).Style.SelectionBackColor = homename.BackColor
        Homeoffense(4, 9).Style.SelectionForeColor = homename.ForeColor

        Homeoffense(0, 0).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(1, 0).Style.SelectionBackColor = homename.BackColor
        Homeoffense(2, 0).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(3, 0).Style.SelectionBackColor = homename.BackColor
        Homeoffense(4, 0).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(0, 1).Style.SelectionBackColor = homename.BackColor
        Homeoffense(1, 1).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(2, 1).Style.SelectionBackColor = homename.BackColor
        Homeoffense(3, 1).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(4, 1).Style.SelectionBackColor = homename.BackColor
        Homeoffense(0, 2).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(1, 2).Style.SelectionBackColor = homename.BackColor
        Homeoffense(2, 2).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(3, 2).Style.SelectionBackColor = homename.BackColor
        Homeoffense(4, 2).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(0, 3).Style.SelectionBackColor = homename.BackColor
        Homeoffense(1, 3).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(2, 3).Style.SelectionBackColor = homename.BackColor
        Homeoffense(3, 3).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(4, 3).Style.SelectionBackColor = homename.BackColor
        Homeoffense(0, 4).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(1, 4).Style.SelectionBackColor = homename.BackColor
        Homeoffense(2, 4).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(3, 4).Style.SelectionBackColor = homename.BackColor
        Homeoffense(4, 4).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(0, 5).Style.SelectionBackColor = homename.BackColor
        Homeoffense(1, 5).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(2, 5).Style.SelectionBackColor = homename.BackColor
        Homeoffense(3, 5).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(4, 5).Style.SelectionBackColor = homename.BackColor
        Homeoffense(0, 6).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(1, 6).Style.SelectionBackColor = homename.BackColor
        Homeoffense(2, 6).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(3, 6).Style.SelectionBackColor = homename.BackColor
        Homeoffense(4, 6).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(0, 7).Style.SelectionBackColor = homename.BackColor
        Homeoffense(1, 7).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(2, 7).Style.SelectionBackColor = homename.BackColor
        Homeoffense(3, 7).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(4, 7).Style.SelectionBackColor = homename.BackColor
        Homeoffense(0, 8).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(1, 8).Style.SelectionBackColor = homename.BackColor
        Homeoffense(2, 8).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(3, 8).Style.SelectionBackColor = homename.BackColor
        Homeoffense(4, 8).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(0, 9).Style.SelectionBackColor = homename.BackColor
        Homeoffense(1, 9).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(2, 9).Style.SelectionBackColor = homename.BackColor
        Homeoffense(3, 9).Style.SelectionForeColor = homename.ForeColor
        Homeoffense(4, 9).Style.SelectionBackColor = homename.BackColor


        ' The home defence and goalie grids are cleared of selection while still empty, as on the
        ' visitor side.
        Homedefense.ClearSelection()
        Homegoalie.ClearSelection()

        ' Home defence rows read hraw(73) to hraw(122).
        scores = New String() {hraw(73), hraw(74), hraw(75), hraw(76), hraw(77)}
        Homedefense.Rows.Add(scores)
        scores = New String() {hraw(78), hraw(79), hraw(80), hraw(81), hraw(82)}
        Homedefense.Rows.Add(scores)
        scores = New String() {hraw(83), hraw(84), hraw(85), hraw(86), hraw(87)}
        Homedefense.Rows.Add(scores)
        scores = New String() {hraw(88), hraw(89), hraw(90), hraw(91), hraw(92)}
        Homedefense.Rows.Add(scores)
        scores = New String() {hraw(93), hraw(94), hraw(95), hraw(96), hraw(97)}
        Homedefense.Rows.Add(scores)
        scores = New String() {hraw(98), hraw(99), hraw(100), hraw(101), hraw(102)}
        Homedefense.Rows.Add(scores)
        scores = New String() {hraw(103), hraw(104), hraw(105), hraw(106), hraw(107)}
        Homedefense.Rows.Add(scores)
        scores = New String() {hraw(108), hraw(109), hraw(110), hraw(111), hraw(112)}
        Homedefense.Rows.Add(scores)
        scores = New String() {hraw(113), hraw(114), hraw(115), hraw(116), hraw(117)}
        Homedefense.Rows.Add(scores)
        scores = New String() {hraw(118), hraw(119), hraw(120), hraw(121), hraw(122)}
        Homedefense.Rows.Add(scores)


        Homedefense(0, 0).Style.BackColor = homename.BackColor
        Homedefense(1, 0).Style.ForeColor = homename.ForeColor
        Homedefense(2, 0).Style.BackColor = homename.BackColor
        Homedefense(3, 0).Style.ForeColor = homename.ForeColor
        Homedefense(4, 0).Style.BackColor = homename.BackColor
        Homedefense(0, 1).Style.ForeColor = homename.ForeColor
        Homedefense(1, 1).Style.BackColor = homename.BackColor
        Homedefense(2, 1).Style.ForeColor = homename.ForeColor
        Homedefense(3, 1).Style.BackColor = homename.BackColor
        Homedefense(4, 1).Style.ForeColor = homename.ForeColor
        Homedefense(0, 2).Style.BackColor = homename.BackColor
        Homedefense(1, 2).Style.ForeColor = homename.ForeColor
        Homedefense(2, 2).Style.BackColor = homename.BackColor
        Homedefense(3, 2).Style.ForeColor = homename.ForeColor
        Homedefense(4, 2).Style.BackColor = homename.BackColor
        Homedefense(0, 3).Style.ForeColor = homename.ForeColor
        Homedefense(1, 3).Style.BackColor = homename.BackColor
        Homedefense(2, 3).Style.ForeColor = homename.ForeColor
        Homedefense(3, 3).Style.BackColor = homename.BackColor
        Homedefense(4, 3).Style.ForeColor = homename.ForeColor
        Homedefense(0, 4).Style.BackColor = homename.BackColor
        Homedefense(1, 4).Style.ForeColor = homename.ForeColor
        Homedefense(2, 4).Style.BackColor = homename.BackColor
        Homedefense(3, 4).Style.ForeColor = homename.ForeColor
        Homedefense(4, 4).Style.BackColor = homename.BackColor
        Homedefense(0, 5).Style.ForeColor = homename.ForeColor
        Homedefense(1, 5).Style.BackColor = homename.BackColor
        Homedefense(2, 5).Style.ForeColor = homename.ForeColor
        Homedefense(3, 5).Style.BackColor = homename.BackColor
        Homedefense(4, 5).Style.ForeColor = homename.ForeColor
        Homedefense(0, 6).Style.BackColor = homename.BackColor
        Homedefense(1, 6).Style.ForeColor = homename.ForeColor
        Homedefense(2, 6).Style.BackColor = homename.BackColor
        Homedefense(3, 6).Style.ForeColor = homename.ForeColor
        Homedefense(4, 6).Style.BackColor = homename.BackColor
        Homedefense(0, 7).Style.ForeColor = homename.ForeColor
        Homedefense(1, 7).Style.BackColor = homename.BackColor
        Homedefense(2, 7).Style.ForeColor = homename.ForeColor
        Homedefense(3, 7).Style.BackColor = homename.BackColor
        Homedefense(4, 7).Style.ForeColor = homename.ForeColor
        Homedefense(0, 8).Style.BackColor = homename.BackColor
        Homedefense(1, 8).Style.ForeColor = homename.ForeColor
        Homedefense(2, 8).Style.BackColor = homename.BackColor
        Homedefense(3, 8).Style.ForeColor = homename.ForeColor
        Homedefense(4, 8).Style.BackColor = homename.BackColor
        Homedefense(0, 9).Style.ForeColor = homename.ForeColor
        Homedefense(1, 9).Style.BackColor = homename.BackColor
        Homedefense(2, 9).Style.ForeColor = homename.ForeColor
        Homedefense(3, 9).Style.BackColor = homename.BackColor
        Homedefense(4, 9).Style.ForeColor = homename.ForeColor

        Homedefense(0, 0).Style.ForeColor = homename.ForeColor
        Homedefense(1, 0).Style.BackColor = homename.BackColor
        Homedefense(2, 0).Style.ForeColor = homename.ForeColor
        Homedefense(3, 0).Style.BackColor = homename.BackColor
        Homedefense(4, 0).Style.ForeColor = homename.ForeColor
        Homedefense(0, 1).Style.BackColor = homename.BackColor
        Homedefense(1, 1).Style.ForeColor = homename.ForeColor
        Homedefense(2, 1).Style.BackColor = homename.BackColor
        Homedefense(3, 1).Style.ForeColor = homename.ForeColor
        Homedefense(4, 1).Style.BackColor = homename.BackColor
        Homedefense(0, 2).Style.ForeColor = homename.ForeColor
        Homedefense(1, 2).Style.BackColor = homename.BackColor
        Homedefense(2, 2).Style.ForeColor = homename.ForeColor
        Homedefense(3, 2).Style.BackColor = homename.BackColor
        Homedefense(4, 2).Style.ForeColor = homename.ForeColor
        Homedefense(0, 3).Style.BackColor = homename.BackColor
        Homedefense(1, 3).Style.ForeColor = homename.ForeColor
        Homedefense(2, 3).Style.BackColor = homename.BackColor
        Homedefense(3, 3).Style.ForeColor = homename.ForeColor
        Homedefense(4, 3).Style.BackColor = homename.BackColor
        Homedefense(0, 4).Style.ForeColor = homename.ForeColor
        Homedefense(1, 4).Style.BackColor = homename.BackColor
        Homedefense(2, 4).Style.ForeColor = homename.ForeColor
        Homedefense(3, 4).Style.BackColor = homename.BackColor
        Homedefense(4, 4).Style.ForeColor = homename.ForeColor
        Homedefense(0, 5).Style.BackColor = homename.BackColor
        Homedefense(1, 5).Style.ForeColor = homename.ForeColor
        Homedefense(2, 5).Style.BackColor = homename.BackColor
        Homedefense(3, 5).Style.ForeColor = homename.ForeColor
        Homedefense(4, 5).Style.BackColor = homename.BackColor
        Homedefense(0, 6).Style.ForeColor = homename.ForeColor
        Homedefense(1, 6).Style.BackColor = homename.BackColor
        Homedefense(2, 6).Style.ForeColor = homename.ForeColor
        Homedefense(3, 6).Style.BackColor = homename.BackColor
        Homedefense(4, 6).Style.ForeColor = homename.ForeColor
        Homedefense(0, 7).Style.BackColor = homename.BackColor
        Homedefense(1, 7).Style.ForeColor = homename.ForeColor
        Homedefense(2, 7).Style.BackColor = homename.BackColor
        Homedefense(3, 7).Style.ForeColor = homename.ForeColor
        Homedefense(4, 7).Style.BackColor = homename.BackColor
        Homedefense(0, 8).Style.ForeColor = homename.ForeColor
        Homedefense(1, 8).Style.BackColor = homename.BackColor
        Homedefense(2, 8).Style.ForeColor = homename.ForeColor
        Homedefense(3, 8).Style.BackColor = homename.BackColor
        Homedefense(4, 8).Style.ForeColor = homename.ForeColor
        Homedefense(0, 9).Style.BackColor = homename.BackColor
        Homedefense(1, 9).Style.ForeColor = homename.ForeColor
        Homedefense(2, 9).Style.BackColor = homename.BackColor
        Homedefense(3, 9).Style.ForeColor = homename.ForeColor
        Homedefense(4, 9).Style.BackColor = homename.BackColor

        Homedefense(0, 0).Style.SelectionBackColor = homename.BackColor
        Homedefense(1, 0).Style.SelectionForeColor = homename.ForeColor
        Homedefense(2, 0).Style.SelectionBackColor = homename.BackColor
        Homedefense(3, 0).Style.SelectionForeColor = homename.ForeColor
        Homedefense(4, 0).Style.SelectionBackColor = homename.BackColor
        Homedefense(0, 1).Style.SelectionForeColor = homename.ForeColor
        Homedefense(1, 1).Style.SelectionBackColor = homename.BackColor
        Homedefense(2, 1).Style.SelectionForeColor = homename.ForeColor
        Homedefense(3, 1).Style.SelectionBackColor = homename.BackColor
        Homedefense(4, 1).Style.SelectionForeColor = homename.ForeColor
        Homedefense(0, 2).Style.SelectionBackColor = homename.BackColor
        Homedefense(1, 2).Style.SelectionForeColor = homename.ForeColor
        Homedefense(2, 2).Style.SelectionBackColor = homename.BackColor
        Homedefense(3, 2).Style.SelectionForeColor = homename.ForeColor
        Homedefense(4, 2).Style.SelectionBackColor = homename.BackColor
        Homedefense(0, 3).Style.SelectionForeColor = homename.ForeColor
        Homedefense(1, 3).Style.SelectionBackColor = homename.BackColor
        Homedefense(2, 3).Style.SelectionForeColor = homename.ForeColor
        Homedefense(3, 3).Style.SelectionBackColor = homename.BackColor
        Homedefense(4, 3).Style.SelectionForeColor = homename.ForeColor
        Homedefense(0, 4).Style.SelectionBackColor = homename.BackColor
        Homedefense(1, 4).Style.SelectionForeColor = homename.ForeColor
        Homedefense(2, 4).Style.SelectionBackColor = homename.BackColor
        Homedefense(3, 4).Style.SelectionForeColor = homename.ForeColor
        Homedefense(4, 4).Style.SelectionBackColor = homename.BackColor
        Homedefense(0, 5).Style.SelectionForeColor = homename.ForeColor
        Homedefense(1, 5).Style.SelectionBackColor = homename.BackColor
        Homedefense(2, 5).Style.SelectionForeColor = homename.ForeColor
        Homedefense(3, 5).Style.SelectionBackColor = homename.BackColor
        Homedefense(4, 5).Style.SelectionForeColor = homename.ForeColor
        Homedefense(0, 6).Style.SelectionBackColor = homename.BackColor
        Homedefense(1, 6).Style.SelectionForeColor = homename.ForeColor
        Homedefense(2, 6).Style.SelectionBackColor = homename.BackColor
        Homedefense(3, 6).Style.SelectionForeColor = homename.ForeColor
        Homedefense(4, 6).Style.SelectionBackColor = homename.BackColor
        Homedefense(0, 7).Style.SelectionForeColor = homename.ForeColor
        Homedefense(1, 7).Style.SelectionBackColor = homename.BackColor
        Homedefense(2, 7).Style.SelectionForeColor = homename.ForeColor
        Homedefense(3, 7).Style.SelectionBackColor = homename.BackColor
        Homedefense(4, 7).Style.SelectionForeColor = homename.ForeColor
        Homedefense(0, 8).Style.SelectionBackColor = homename.BackColor
        Homedefense(1, 8).Style.SelectionForeColor = homename.ForeColor
        Homedefense(2, 8).Style.SelectionBackColor = homename.BackColor
        Homedefense(3, 8).Style.SelectionForeColor = homename.ForeColor
        Homedefense(4, 8).Style.SelectionBackColor = homename.BackColor
        Homedefense(0, 9).Style.SelectionForeColor = homename.ForeColor
        Homedefense(1, 9).Style.SelectionBackColor = homename.BackColor
        Homedefense(2, 9).Style.SelectionForeColor = homename.ForeColor
        Homedefense(3, 9).Style.SelectionBackColor = homename.BackColor
        Homedefense(4, 9).Style.SelectionForeColor = homename.ForeColor

        Homedefense(0, 0).Style.SelectionForeColor = homename.ForeColor
        Homedefense(1, 0).Style.SelectionBackColor = homename.BackColor
        Homedefense(2, 0).Style.SelectionForeColor = homename.ForeColor
        Homedefense(3, 0).Style.SelectionBackColor = homename.BackColor
        Homedefense(4, 0).Style.SelectionForeColor = homename.ForeColor
        Homedefense(0, 1).Style.SelectionBackColor = homename.BackColor
        Homedefense(1, 1).Style.SelectionForeColor = homename.ForeColor
        Homedefense(2, 1).Style.SelectionBackColor = homename.BackColor
        Homedefense(3, 1).Style.SelectionForeColor = homename.ForeColor
        Homedefense(4, 1).Style.SelectionBackColor = homename.BackColor
        Homedefense(0, 2).Style.SelectionForeColor = homename.ForeColor
        Homedefense(1, 2).Style.SelectionBackColor = homename.BackColor
        Homedefense(2, 2).Style.SelectionForeColor = homename.ForeColor
        Homedefense(3, 2).Style.SelectionBackColor = homename.BackColor
        Homedefense(4, 2).Style.SelectionForeColor = homename.ForeColor
        Homedefense(0, 3).Style.SelectionBackColor = homename.BackColor
        Homedefense(1, 3).Style.SelectionForeColor = homename.ForeColor
        Homedefense(2, 3).Style.SelectionBackColor = homename.BackColor
        Homedefense(3, 3).Style.SelectionForeColor = homename.ForeColor
        Homedefense(4, 3).Style.SelectionBackColor = homename.BackColor
        Homedefense(0, 4).Style.SelectionForeColor = homename.ForeColor
        Homedefense(1, 4).Style.SelectionBackColor = homename.BackColor
        Homedefense(2, 4).Style.SelectionForeColor = homename.ForeColor
        Homedefense(3, 4).Style.SelectionBackColor = homename.BackColor
        Homedefense(4, 4).Style.SelectionForeColor = homename.ForeColor
        Homedefense(0, 5).Style.SelectionBackColor = homename.BackColor
        Homedefense(1, 5).Style.SelectionForeColor = homename.ForeColor
        Homedefense(2, 5).Style.SelectionBackColor = homename.BackColor
        Homedefense(3, 5).Style.SelectionForeColor = homename.ForeColor
        Homedefense(4, 5).Style.SelectionBackColor = homename.BackColor
        Homedefense(0, 6).Style.SelectionForeColor = homename.ForeColor
        Homedefense(1, 6).Style.SelectionBackColor = homename.BackColor
        Homedefense(2, 6).Style.SelectionForeColor = homename.ForeColor
        Homedefense(3, 6).Style.SelectionBackColor = homename.BackColor
        Homedefense(4, 6).Style.SelectionForeColor = homename.ForeColor
        Homedefense(0, 7).Style.SelectionBackColor = homename.BackColor
        Homedefense(1, 7).Style.SelectionForeColor = homename.ForeColor
        Homedefense(2, 7).Style.SelectionBackColor = homename.BackColor
        Homedefense(3, 7).Style.SelectionForeColor = homename.ForeColor
        Homedefense(4, 7).Style.SelectionBackColor = homename.BackColor
        Homedefense(0, 8).Style.SelectionForeColor = homename.ForeColor
        Homedefense(1, 8).Style.SelectionBackColor = homename.BackColor
        Homedefense(2, 8).Style.SelectionForeColor = homename.ForeColor
        Homedefense(3, 8).Style.SelectionBackColor = homename.BackColor
        Homedefense(4, 8).Style.SelectionForeColor = homename.ForeColor
        Homedefense(0, 9).Style.SelectionBackColor = homename.BackColor
        Homedefense(1, 9).Style.SelectionForeColor = homename.ForeColor
        Homedefense(2, 9).Style.SelectionBackColor = homename.BackColor
        Homedefense(3, 9).Style.SelectionForeColor = homename.ForeColor
        Homedefense(4, 9).Style.SelectionBackColor = homename.BackColor

        ' As for the visitors, a home rating of exactly 100 becomes 0 in the variable.
        If hgoalie1rating = 100 Then hgoalie1rating = 0
        If hgoalie2rating = 100 Then hgoalie2rating = 0
        If hgoalie3rating = 100 Then hgoalie3rating = 0

        Homegoalie.ClearSelection()
        ' Home goalie names also come from every second field, hraw(123), hraw(125) and hraw(127),
        ' and the rows keep goalie 1, 2, 3 order to match hgstatus.
        scores = New String() {hraw(123), hgoalie1rating, hg1hotmod}
        Homegoalie.Rows.Add(scores)
        scores = New String() {hraw(125), hgoalie2rating, hg2hotmod}
        Homegoalie.Rows.Add(scores)
        scores = New String() {hraw(127), hgoalie3rating, hg3hotmod}
        Homegoalie.Rows.Add(scores)

        ' Unlike the visitor block, the home goalie cells get their normal colours first and their
        ' selection colours after. Each property is still written once per cell, so the result is
        ' the same.
        Homegoalie(2, 0).Style.ForeColor = homename.ForeColor
        Homegoalie(2, 1).Style.ForeColor = homename.ForeColor
        Homegoalie(2, 2).Style.ForeColor = homename.ForeColor
        Homegoalie(2, 0).Style.BackColor = homename.BackColor
        Homegoalie(2, 1).Style.BackColor = homename.BackColor
        Homegoalie(2, 2).Style.BackColor = homename.BackColor

        Homegoalie(2, 0).Style.SelectionForeColor = homename.ForeColor
        Homegoalie(2, 1).Style.SelectionForeColor = homename.ForeColor
        Homegoalie(2, 2).Style.SelectionForeColor = homename.ForeColor
        Homegoalie(2, 0).Style.SelectionBackColor = homename.BackColor
        Homegoalie(2, 1).Style.SelectionBackColor = homename.BackColor
        Homegoalie(2, 2).Style.SelectionBackColor = homename.BackColor

        Homegoalie(0, 0).Style.SelectionForeColor = homename.ForeColor
        Homegoalie(0, 0).Style.SelectionBackColor = homename.BackColor
        Homegoalie(1, 0).Style.SelectionForeColor = homename.ForeColor
        Homegoalie(1, 0).Style.SelectionBackColor = homename.BackColor

        Homegoalie(0, 2).Style.SelectionForeColor = homename.ForeColor
        Homegoalie(0, 2).Style.SelectionBackColor = homename.BackColor
        Homegoalie(1, 2).Style.SelectionForeColor = homename.ForeColor
        Homegoalie(1, 2).Style.SelectionBackColor = homename.BackColor

        Homegoalie(0, 1).Style.SelectionForeColor = homename.ForeColor
        Homegoalie(0, 1).Style.SelectionBackColor = homename.BackColor
        Homegoalie(1, 1).Style.SelectionForeColor = homename.ForeColor
        Homegoalie(1, 1).Style.SelectionBackColor = homename.BackColor

        Homegoalie(0, 0).Style.ForeColor = homename.ForeColor
        Homegoalie(0, 0).Style.BackColor = homename.BackColor
        Homegoalie(1, 0).Style.ForeColor = homename.ForeColor
        Homegoalie(1, 0).Style.BackColor = homename.BackColor

        Homegoalie(0, 1).Style.ForeColor = homename.ForeColor
        Homegoalie(0, 1).Style.BackColor = homename.BackColor
        Homegoalie(1, 1).Style.ForeColor = homename.ForeColor
        Homegoalie(1, 1).Style.BackColor = homename.BackColor

        Homegoalie(0, 2).Style.ForeColor = homename.ForeColor
        Homegoalie(0, 2).Style.BackColor = homename.BackColor
        Homegoalie(1, 2).Style.ForeColor = homename.ForeColor
        Homegoalie(1, 2).Style.BackColor = homename.BackColor


        ' The home header and three roster grids are shown only after they have been filled and
        ' coloured.
        homename.Visible = True
        Homedefense.Visible = True
        Homegoalie.Visible = True
        Homeoffense.Visible = True

        ' Label23 plays the same role for the home tempo panel as Label22 does for the visitors.
        Label23.BackColor = homename.BackColor
        Label23.ForeColor = homename.ForeColor
        Label23.Text = hraw(129)
        Label23.Text = Label23.Text.ToUpper
        htempopanel.BackColor = Label23.BackColor
        htempotext.ForeColor = Label23.ForeColor
        hnametempo.Text = Label23.Text
        hnametempo.ForeColor = Label23.ForeColor

        ' hcpucontrol must already be set at this point. As for the visitors, a computer-run home
        ' team cannot change tempo.
        htempobox.SelectedIndex = 0

        ' hcpucontrol was set near the start of this method from TeamSelect.hcontrol.
        If hcpucontrol = True Then
            htempobox.Enabled = False
        Else
            htempobox.Enabled = True
        End If

        ' The home strategy box starts at "N" on black, like the visitor box.
        HSTRATEGYBOX.Text = "N"
        HSTRATEGYBOX.BackColor = Color.Black
        ToolTip1.SetToolTip(HSTRATEGYBOX, "Normal strategy")

        hoscoresheet.AllowUserToResizeRows = False
        hoscoresheet.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        hoscoresheet.RowTemplate.Height = 15

        hdscoresheet.AllowUserToResizeRows = False
        hdscoresheet.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        hdscoresheet.RowTemplate.Height = 15

        hgscoresheet.AllowUserToResizeRows = False
        hgscoresheet.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        hgscoresheet.RowTemplate.Height = 15

        'HOME SCORE LINE LOAD
        scores = New String() {h1sh, h1g, h1a, h1p, h1pm, h1PIM, h1notes}
        ' Home forward scoresheet rows are players 1 to 10, and the defence rows below are players
        ' 11 to 20.
        hoscoresheet.Rows.Add(scores)
        scores = New String() {h2sh, h2g, h2a, h2p, h2pm, h2PIM, h2notes}
        hoscoresheet.Rows.Add(scores)
        scores = New String() {h3sh, h3g, h3a, h3p, h3pm, h3PIM, h3notes}
        hoscoresheet.Rows.Add(scores)
        scores = New String() {h4sh, h4g, h4a, h4p, h4pm, h4PIM, h4notes}
        hoscoresheet.Rows.Add(scores)
        scores = New String() {h5sh, h5g, h5a, h5p, h5pm, h5PIM, h5notes}
        hoscoresheet.Rows.Add(scores)
        scores = New String() {h6sh, h6g, h6a, h6p, h6pm, h6PIM, h6notes}
        hoscoresheet.Rows.Add(scores)
        scores = New String() {h7sh, h7g, h7a, h7p, h7pm, h7PIM, h7notes}
        hoscoresheet.Rows.Add(scores)
        scores = New String() {h8sh, h8g, h8a, h8p, h8pm, h8PIM, h8notes}
        hoscoresheet.Rows.Add(scores)
        scores = New String() {h9sh, h9g, h9a, h9p, h9pm, h9PIM, h9notes}
        hoscoresheet.Rows.Add(scores)
        scores = New String() {h10sh, h10g, h10a, h10p, h10pm, h10PIM, h10notes}
        hoscoresheet.Rows.Add(scores)

        scores = New String() {h11sh, h11g, h11a, h11p, h11pm, h11PIM, h11notes}
        hdscoresheet.Rows.Add(scores)
        scores = New String() {h12sh, h12g, h12a, h12p, h12pm, h12PIM, h12notes}
        hdscoresheet.Rows.Add(scores)
        scores = New String() {h13sh, h13g, h13a, h13p, h13pm, h13PIM, h13notes}
        hdscoresheet.Rows.Add(scores)
        scores = New String() {h14sh, h14g, h14a, h14p, h14pm, h14PIM, h14notes}
        hdscoresheet.Rows.Add(scores)
        scores = New String() {h15sh, h15g, h15a, h15p, h15pm, h15PIM, h15notes}
        hdscoresheet.Rows.Add(scores)
        scores = New String() {h16sh, h16g, h16a, h16p, h16pm, h16PIM, h16notes}
        hdscoresheet.Rows.Add(scores)
        scores = New String() {h17sh, h17g, h17a, h17p, h17pm, h17PIM, h17notes}
        hdscoresheet.Rows.Add(scores)
        scores = New String() {h18sh, h18g, h18a, h18p, h18pm, h18PIM, h18notes}
        hdscoresheet.Rows.Add(scores)
        scores = New String() {h19sh, h19g, h19a, h19p, h19pm, h19PIM, h19notes}
        hdscoresheet.Rows.Add(scores)
        scores = New String() {h20sh, h20g, h20a, h20p, h20pm, h20PIM, h20notes}
        hdscoresheet.Rows.Add(scores)

        ' The home goalie scoresheet rows also start at 0, 0, 0 and 100.
        scores = New String() {hg1ga, hg1sh, hg1sv, hg1svp}
        hgscoresheet.Rows.Add(scores)
        scores = New String() {hg2ga, hg2sh, hg2sv, hg2svp}
        hgscoresheet.Rows.Add(scores)
        scores = New String() {hg3ga, hg3sh, hg3sv, hg3svp}
        hgscoresheet.Rows.Add(scores)



        '---------------PROGRAM HOME PLAYER INFO---------------


        SwitchTab2()
        'PLAYER STATUS AND TRAVEL IMPACT
        i = 0

        ' One pass handles row i of all four skater grids. Players marked "OUT" get a struck-out
        ' name, lose their game-played credit and are skipped by the travel adjustment.
        Do Until i = 10
            ' Each status array is indexed by grid row, 0 to 9. Any value other than exactly "OUT"
            ' leaves the player active.
            If vostatus(i) = "OUT" Then
                ' Only column 0 of the row gets the bold, struck-out 6.75 point font; the other
                ' cells of the row keep the grid's font.
                visitoroffense(0, i).Style.Font = New Drawing.Font(New FontFamily("Microsoft sans serif"), 6.75!, FontStyle.Bold Or FontStyle.Strikeout)
                ' Row i maps to player i + 1 for forwards and i + 11 for defence, matching the
                ' scoresheet numbering. The home blocks below use the same mapping.
                Select Case i
                    Case 0
                        v1gp = 0
                    Case 1
                        v2gp = 0
                    Case 2
                        v3gp = 0
                    Case 3
                        v4gp = 0
                    Case 4
                        v5gp = 0
                    Case 5
                        v6gp = 0
                    Case 6
                        v7gp = 0
                    Case 7
                        v8gp = 0
                    Case 8
                        v9gp = 0
                    Case 9
                        v10gp = 0
                End Select
            End If

            ' Visitor defence rows follow the same rule, with row i mapped to player i + 11.
            If vdstatus(i) = "OUT" Then
                visitordefense(0, i).Style.Font = New Drawing.Font(New FontFamily("Microsoft sans serif"), 6.75!, FontStyle.Bold Or FontStyle.Strikeout)
                Select Case i
                    Case 0
                        v11gp = 0
                    Case 1
                        v12gp = 0
                    Case 2
                        v13gp = 0
                    Case 3
                        v14gp = 0
                    Case 4
                        v15gp = 0
                    Case 5
                        v16gp = 0
                    Case 6
                        v17gp = 0
                    Case 7
                        v18gp = 0
                    Case 8
                        v19gp = 0
                    Case 9
                        v20gp = 0
                End Select
            End If

            ' The home checks mirror the visitor ones, with Homeoffense and Homedefense and the h
            ' counters.
            If hostatus(i) = "OUT" Then
                Homeoffense(0, i).Style.Font = New Drawing.Font(New FontFamily("Microsoft sans serif"), 6.75!, FontStyle.Bold Or FontStyle.Strikeout)
                Select Case i
                    Case 0
                        h1gp = 0
                    Case 1
                        h2gp = 0
                    Case 2
                        h3gp = 0
                    Case 3
                        h4gp = 0
                    Case 4
                        h5gp = 0
                    Case 5
                        h6gp = 0
                    Case 6
                        h7gp = 0
                    Case 7
                        h8gp = 0
                    Case 8
                        h9gp = 0
                    Case 9
                        h10gp = 0
                End Select
            End If

            If hdstatus(i) = "OUT" Then
                Homedefense(0, i).Style.Font = New Drawing.Font(New FontFamily("Microsoft sans serif"), 6.75!, FontStyle.Bold Or FontStyle.Strikeout)
                Select Case i
                    Case 0
                        h11gp = 0
                    Case 1
                        h12gp = 0
                    Case 2
                        h13gp = 0
                    Case 3
                        h14gp = 0
                    Case 4
                        h15gp = 0
                    Case 5
                        h16gp = 0
                    Case 6
                        h17gp = 0
                    Case 7
                        h18gp = 0
                    Case 8
                        h19gp = 0
                    Case 9
                        h20gp = 0
                End Select
            End If

            ' Travel changes only players who are not "OUT". Visitors' column 2 drops by three
            ' points per unit of TRAVEL and the home team's rises by the same amount, both kept
            ' within 0 to 19. A TRAVEL of 0 skips the whole block.
            If TRAVEL <> 0 Then 'if they have travel between locations

                ' Travel changes only the grid cells. The vraw and hraw fields the rows were built
                ' from keep their loaded values.
                If vostatus(i) <> "OUT" Then
                    ' Example with TRAVEL = 2: a column 2 value of 12 becomes 6. With TRAVEL = -3
                    ' it becomes 21 and is capped at 19. CInt throws if the cell does not hold a
                    ' number.
                    visitoroffense(2, i).Value = CInt(visitoroffense(2, i).Value) - TRAVEL * 3
                    ' The cell is read back through CInt after the write, so the clamp tests the
                    ' adjusted value. Example with TRAVEL = 3: a value of 5 becomes -4 and is
                    ' raised to 0, and column 3 then becomes 0 - 30 = -30.
                    If CInt(visitoroffense(2, i).Value) < 0 Then
                        visitoroffense(2, i).Value = 0
                    ElseIf CInt(visitoroffense(2, i).Value) > 19 Then
                        visitoroffense(2, i).Value = 19
                    End If
                    ' Column 3 is derived from the already clamped column 2 value, not from its
                    ' own previous value, so it can be negative. With TRAVEL = 2 and column 2 now
                    ' at 6, column 3 becomes 6 - 20 = -14.
                    visitoroffense(3, i).Value = CInt(visitoroffense(2, i).Value) - TRAVEL * 10
                End If
                If vdstatus(i) <> "OUT" Then
                    ' Visitor defence follows the same rule as the forwards: minus three per unit
                    ' of TRAVEL, clamped to 0 to 19, then column 3 is derived from the clamped
                    ' value.
                    visitordefense(2, i).Value = CInt(visitordefense(2, i).Value) - TRAVEL * 3
                    If CInt(visitordefense(2, i).Value) < 0 Then
                        visitordefense(2, i).Value = 0
                    ElseIf CInt(visitordefense(2, i).Value) > 19 Then
                        visitordefense(2, i).Value = 19
                    End If

                    visitordefense(3, i).Value = CInt(visitordefense(2, i).Value) - TRAVEL * 10
                End If
                If hostatus(i) <> "OUT" Then
                    ' The home sign is reversed. With TRAVEL = 2, a column 2 value of 12 becomes
                    ' 18, and column 3 becomes 18 + 20 = 38.
                    Homeoffense(2, i).Value = CInt(Homeoffense(2, i).Value) + TRAVEL * 3
                    ' Example with TRAVEL = -2: a home value of 4 becomes -2 and is raised to 0,
                    ' and column 3 becomes 0 - 20 = -20.
                    If CInt(Homeoffense(2, i).Value) < 0 Then
                        Homeoffense(2, i).Value = 0
                    ElseIf CInt(Homeoffense(2, i).Value) > 19 Then
                        Homeoffense(2, i).Value = 19
                    End If

                    Homeoffense(3, i).Value = CInt(Homeoffense(2, i).Value) + TRAVEL * 10
                End If
                If hdstatus(i) <> "OUT" Then
                    ' Home defence uses the same reversed sign and the same 0 to 19 clamp as the
                    ' home forwards.
                    Homedefense(2, i).Value = CInt(Homedefense(2, i).Value) + TRAVEL * 3
                    If CInt(Homedefense(2, i).Value) < 0 Then
                        Homedefense(2, i).Value = 0
                    ElseIf CInt(Homedefense(2, i).Value) > 19 Then
                        Homedefense(2, i).Value = 19
                    End If

                    Homedefense(3, i).Value = CInt(Homedefense(2, i).Value) + TRAVEL * 10
                End If
            End If

            ' The loop ends when i reaches 10, after rows 0 to 9 of all four grids have been
            ' handled.
            i = i + 1
        Loop

        'GOALIES
        i = 0
        ' Goalies use three rows per team, so vgstatus and hgstatus need at least 3 entries.
        Do Until i = 3
            ' Goalie rows get the same struck-out font as skaters, but no game-played counter is
            ' changed here. The goalie game counts are set by the start box checks further down.
            If vgstatus(i) = "OUT" Then
                visitorgoalie(0, i).Style.Font = New Drawing.Font(New FontFamily("Microsoft sans serif"), 6.75!, FontStyle.Bold Or FontStyle.Strikeout)
            End If

            If hgstatus(i) = "OUT" Then
                Homegoalie(0, i).Style.Font = New Drawing.Font(New FontFamily("Microsoft sans serif"), 6.75!, FontStyle.Bold Or FontStyle.Strikeout)
            End If
            If TRAVEL <> 0 Then
                If vgstatus(i) <> "OUT" Then
                    ' Subtracting TRAVEL * -2 adds twice TRAVEL for visiting goalies, while home
                    ' goalies below lose twice TRAVEL. Both are kept within -8 to 2. With TRAVEL =
                    ' 2, a visiting goalie at 0 becomes 4 and is capped at 2, and a home goalie at
                    ' 0 becomes -4.
                    visitorgoalie(1, i).Value = CInt(visitorgoalie(1, i).Value) - TRAVEL * -2
                    ' Only the grid cell changes. vgoalie1rating and the other rating variables
                    ' keep the values that were used to build the rows.
                    If CInt(visitorgoalie(1, i).Value) < -8 Then
                        visitorgoalie(1, i).Value = -8
                    ElseIf CInt(visitorgoalie(1, i).Value) > 2 Then
                        visitorgoalie(1, i).Value = 2
                    End If
                End If

                If hgstatus(i) <> "OUT" Then
                    ' Example with TRAVEL = -1: a home goalie at 1 becomes 3 and is capped at 2,
                    ' while a visiting goalie at 1 becomes -1.
                    Homegoalie(1, i).Value = CInt(Homegoalie(1, i).Value) + TRAVEL * -2
                    If CInt(Homegoalie(1, i).Value) < -8 Then
                        Homegoalie(1, i).Value = -8
                    ElseIf CInt(Homegoalie(1, i).Value) > 2 Then
                        Homegoalie(1, i).Value = 2
                    End If
                End If

            End If

            i = i + 1
        Loop

        ' i is reset to 0 after the goalie loop.
        i = 0
        vshots = 0
        hshots = 0
        vscore = 0
        hscore = 0
        ' The game starts in period 1 with zero shots and zero goals for both teams.
        period = 1
        ' Integers go into Text through implicit conversion, so the scoreboard shows 0 and period
        ' 1.
        vshotscoreboard.Text = vshots
        hshotscoreboard.Text = hshots
        vscoreboard.Text = vscore
        hscoreboard.Text = hscore
        perscoreboard.Text = period

        ' The clock's starting text comes from Periodlength, so the first period begins at
        ' whatever that returns.
        time = Periodlength()

        ' The voneshots to vfourshots and honeshots to hfourshots counters all start at zero.
        voneshots = 0
        honeshots = 0
        vtwoshots = 0
        htwoshots = 0
        vthreeshots = 0
        hthreeshots = 0
        vfourshots = 0
        hfourshots = 0


        clock.Text = time

        ' Index 0 of ComboBox5 is a normal home game, which names the home city from hraw(3) and
        ' writes "@". Any other index is a neutral site written with "vs".
        If TeamSelect.ComboBox5.SelectedIndex = 0 Then
            ' In a home game the welcome line names the home team first, while the header puts the
            ' visitors first, joined by "@".
            pxp.Text = "Welcome to " + hraw(3) + ", where the " + hraw(0) + " face the " + vraw(0) + "! [Press roll]"
            Headerline.Text = vraw(0) + " @ " + hraw(0)
        Else
            ' Only an empty string or a single space counts as no name; two spaces are used as a
            ' name.
            If TeamSelect.NeutralName.Text = "" Or TeamSelect.NeutralName.Text = " " Then
                ' On neutral ice the visitors are named first in both the welcome line and the
                ' header.
                pxp.Text = "Welcome to tonight's game, as the " + vraw(0) + " face the " + hraw(0) + "! [Press roll]"
            Else
                pxp.Text = "Welcome to " + TeamSelect.NeutralName.Text + ", as the " + vraw(0) + " face the " + hraw(0) + "! [Press roll]"
            End If
            Headerline.Text = vraw(0) + " vs " + hraw(0)
        End If

        'DOUBLE SHOTS
        aftershotbb = False
        aftershot = False
        ' This is called only after vcpucontrol and the tempo boxes are set above.
        Call VCPUstrategy()
        ' Only the visitor tempo panel is made visible here.
        vtempopanel.Visible = True
        ' faceoffline starts at -1; faceoff itself is set True further down.
        isabreakaway = False
        faceoffline = -1

        ' Refresh paints the welcome line now, before Load returns.
        pxp.Refresh()

        ' If no start box is checked for a team, none of these branches runs. The goalie-in flags,
        ' goalie game counts and vnogoalieinjury then keep their earlier values.
        If TeamSelect.vg1startbox.Checked = True Then
            ' Because of the ElseIf chain, if more than one start box is checked, the
            ' lowest-numbered goalie starts.
            vgoalie1in = True
            ' The starter is credited with one game played and the other two goalies with none.
            vg1gp = 1 'starting goalie
            vg2gp = 0
            vg3gp = 0

            vgoalie2in = False
            vgoalie3in = False

            ' vnogoalieinjury is true only when both goalies other than the starter are marked
            ' "OUT".
            If vgstatus(1) = "OUT" And vgstatus(2) = "OUT" Then
                vnogoalieinjury = True
            Else
                vnogoalieinjury = False
            End If

        ElseIf TeamSelect.vg2startbox.Checked = True Then
            vgoalie2in = True
            vg1gp = 0
            vg2gp = 1 'starting goalie
            vg3gp = 0

            vgoalie1in = False
            vgoalie3in = False

            If vgstatus(0) = "OUT" And vgstatus(2) = "OUT" Then
                vnogoalieinjury = True
            Else
                vnogoalieinjury = False
            End If

        ElseIf TeamSelect.vg3startbox.Checked = True Then
            ' In this branch the injury check comes before the goalie-in flags. Neither step reads
            ' the other, so the order makes no difference.
            If vgstatus(0) = "OUT" And vgstatus(1) = "OUT" Then
                vnogoalieinjury = True
            Else
                vnogoalieinjury = False
            End If

            vgoalie3in = True
            vg1gp = 0
            vg2gp = 0
            vg3gp = 1 'starting goalie

            vgoalie2in = False
            vgoalie1in = False
        End If

        ' The same rule applies to the home team: hnogoalieinjury is true only when both
        ' non-starting goalies are "OUT".
        If TeamSelect.hg1startbox.Checked = True Then
            ' The home start boxes use the same ElseIf order, so goalie 1 wins over goalies 2 and
            ' 3 when more than one box is checked.
            If hgstatus(1) = "OUT" And hgstatus(2) = "OUT" Then
                hnogoalieinjury = True
            Else
                hnogoalieinjury = False
            End If
            hgoalie1in = True
            hg1gp = 1 'starting goalie
            hg2gp = 0
            hg3gp = 0

            hgoalie2in = False
            hgoalie3in = False

        ElseIf TeamSelect.hg2startbox.Checked = True Then
            If hgstatus(0) = "OUT" And hgstatus(2) = "OUT" Then
                hnogoalieinjury = True
            Else
                hnogoalieinjury = False
            End If
            hgoalie2in = True
            hg1gp = 0
            hg2gp = 1 'starting goalie
            hg3gp = 0

            hgoalie1in = False
            hgoalie3in = False

        ElseIf TeamSelect.hg3startbox.Checked = True Then
            If hgstatus(0) = "OUT" And hgstatus(1) = "OUT" Then
                hnogoalieinjury = True
            Else
                hnogoalieinjury = False
            End If
            hgoalie3in = True
            hg1gp = 0
            hg2gp = 0
            hg3gp = 1 'starting goalie

            hgoalie1in = False
            hgoalie2in = False
        End If

        ' The goalie grid rows were built above from the hotmod values held before this reset.
        ' Writing the zeros into column 2 replaces whatever was shown there.
        vg1hotmod = 0
        vg2hotmod = 0
        vg3hotmod = 0
        ' The Integer values are written into column 2, so each goalie row now shows 0 there.
        visitorgoalie(2, 0).Value = vg1hotmod
        visitorgoalie(2, 1).Value = vg2hotmod
        visitorgoalie(2, 2).Value = vg3hotmod
        ' vhotmodeligible is set True again after the reset, as it was near the start of this
        ' method.
        vhotmodeligible = True


        hg1hotmod = 0
        hg2hotmod = 0
        hg3hotmod = 0
        Homegoalie(2, 0).Value = hg1hotmod
        Homegoalie(2, 1).Value = hg2hotmod
        Homegoalie(2, 2).Value = hg3hotmod
        hhotmodeligible = True

        ' faceoff starts True and zone starts at 2.5 for the opening faceoff.
        faceoff = True
        zone = 2.5


        ' hgk and vgk show the short team labels in each team's colours.
        hgk.Text = hraw(1)
        hgk.BackColor = homename.BackColor
        hgk.ForeColor = homename.ForeColor

        vgk.Text = vraw(1)
        vgk.BackColor = visitorname.BackColor
        vgk.ForeColor = visitorname.ForeColor
        ' The roll button and auto-roll box are enabled only here, after rosters, goalies, clock
        ' and scoreboard are set.
        ROLLBUTTON.Enabled = True
        CheckBox1.Enabled = True
        ' All eight penalty check fields start as "---".
        vpen1check = "---"
        vpen2check = "---"
        vpen3check = "---"
        vpen4check = "---"
        hpen1check = "---"
        hpen2check = "---"
        hpen3check = "---"
        hpen4check = "---"

        ' The center label is given text and colours but left hidden.
        center.Text = "."
        center.BackColor = Color.Black
        center.ForeColor = Color.LightGray
        center.Visible = False


        ' Every zone marker label for both teams starts hidden.
        vhibb.Visible = False
        vlobb.Visible = False
        vcrease.Visible = False
        vmid.Visible = False
        vhicircle.Visible = False
        vlocircle.Visible = False

        v2hibb.Visible = False
        v2lobb.Visible = False
        v2circlehi.Visible = False
        v2circlelo.Visible = False

        vhiwin.Visible = False
        vlowin.Visible = False
        v2cwinhi.Visible = False
        v2cwinlo.Visible = False

        hhibb.Visible = False
        hlobb.Visible = False
        hcrease.Visible = False
        hmid.Visible = False
        hhicircle.Visible = False
        hlocircle.Visible = False

        h3hibb.Visible = False
        h3lobb.Visible = False
        h3circlehi.Visible = False
        h3circlelo.Visible = False

        hhiwin.Visible = False
        hlowin.Visible = False
        h3cwinhi.Visible = False
        h3cwinlo.Visible = False
        ' Both teams' fow counters start at zero.
        hfow = 0
        vfow = 0

        ' The order of these Rows.Add calls fixes the row indexes used for styling below. Rows 0,
        ' 4 and 8 are spacers, rows 1, 5 and 9 are headers, and rows 2/3, 6/7 and 10/11 are the
        ' visitor and home lines. Adding, removing or reordering a row shifts every one of those
        ' indexes.
        scores = New String() {" ", " ", " ", " ", " ", " ", " "}
        TeamStatBox.Rows.Add(scores)

        ' Columns 2 to 4 are periods 1 to 3, column 5 is "O" and column 6 is "T". The shots block
        ' below uses the same layout.
        scores = New String() {" ", "GOALS", "1", "2", "3", "O", "T"}
        TeamStatBox.Rows.Add(scores)
        ' Period 1 and the total start at 0, while periods 2 and 3 and "O" start as "-".
        scores = New String() {"  ", vraw(1), "0", "-", "-", "-", "0"}
        TeamStatBox.Rows.Add(scores)
        scores = New String() {"  ", hraw(1), "0", "-", "-", "-", "0"}
        TeamStatBox.Rows.Add(scores)
        scores = New String() {"  ", " ", " ", " ", " ", " ", " "}
        TeamStatBox.Rows.Add(scores)

        scores = New String() {"  ", "SHOTS", "1", "2", "3", "O", "T"}
        TeamStatBox.Rows.Add(scores)
        scores = New String() {"  ", vraw(1), "0", "-", "-", "-", "0"}
        TeamStatBox.Rows.Add(scores)
        scores = New String() {"  ", hraw(1), "0", "-", "-", "-", "0"}
        TeamStatBox.Rows.Add(scores)
        scores = New String() {" ", " ", " ", " ", " ", " "}
        TeamStatBox.Rows.Add(scores)

        ' The third block has three value columns, FO%, PIM and PPG, and its last two columns stay
        ' empty.
        scores = New String() {"  ", "  ", "FO%", "PIM", "PPG", "", ""}
        TeamStatBox.Rows.Add(scores)
        scores = New String() {"  ", vraw(1), "0", "0", "0", "", ""}
        TeamStatBox.Rows.Add(scores)
        scores = New String() {"  ", hraw(1), "0", "0", "0", "", ""}
        TeamStatBox.Rows.Add(scores)
        ' Row sizing is locked after the rows are added, so the heights set below are kept.
        TeamStatBox.AllowUserToResizeRows = False
        TeamStatBox.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None

        ' Column 6 of rows 2 and 3 is the goal total, headed "T".
        TeamStatBox(6, 2).Style.ForeColor = Color.Khaki
        TeamStatBox(6, 3).Style.ForeColor = Color.Khaki

        ' Gold marks the goals header; silver marks the shots and faceoff headers.
        TeamStatBox.Rows(1).DefaultCellStyle.ForeColor = Color.Gold
        ' Row 1 heads the goals block in gold. Row 5 heads shots and row 9 heads the faceoff
        ' block, both in silver.
        TeamStatBox.Rows(5).DefaultCellStyle.ForeColor = Color.Silver
        ' Heights of 1 and 5 turn rows 0, 4 and 8 into thin separators between the three blocks.
        TeamStatBox.Rows(0).Height = 1
        ' Rows 4 and 8 are 5 pixels high, slightly taller than the 1 pixel of row 0.
        TeamStatBox.Rows(4).Height = 5
        TeamStatBox.Rows(8).Height = 5
        TeamStatBox.Rows(9).DefaultCellStyle.ForeColor = Color.Silver

        ' CAPACITY, PLOT, IMPORTANTATTENDANCE and homeconfiguration are local to the attendance
        ' step below.
        Dim CAPACITY As Integer = 0

        Dim PLOT As Integer = 0

        Dim IMPORTANTATTENDANCE As Integer = 0

        Dim homeconfiguration As String = ""

        ' The Then branch is empty, so only the Else acts: vraw(155) is raised when it is at least
        ' vraw(154). The step depends on vraw(154). From 0 to 1500 it adds 1500, from 1501 to 3000
        ' it adds 2000, and from 3001 to 9999 it adds 2500. Anything else, including negatives and
        ' 10000 or more, adds 3000. Example: vraw(154) = 2500 and vraw(155) = 2600 gives 4600.
        If CInt(vraw(155)) < CInt(vraw(154)) Then
        Else
            ' Select Case tests the ranges in order, so vraw(154) of exactly 1500 takes the first
            ' case and 1501 takes the second.
            Select Case CInt(vraw(154))
                Case 0 To 1500
                    ' The raised figure is written back into vraw(155) as text, so the array
                    ' itself changes and any later reader of that field sees the raised value, not
                    ' the one loaded from the team data.
                    vraw(155) = CInt(vraw(155)) + 1500
                Case 1501 To 3000
                    vraw(155) = CInt(vraw(155)) + 2000
                Case 3001 To 9999
                    vraw(155) = CInt(vraw(155)) + 2500
                Case Else
                    vraw(155) = CInt(vraw(155)) + 3000
            End Select
        End If

        ' For the home team the raise is a flat 1500 whenever hraw(155) is at least hraw(154),
        ' whatever the size of hraw(154). It is also written back into the array.
        If CInt(hraw(155)) < CInt(hraw(154)) Then
        Else
            ' Example: hraw(154) = 8000 and hraw(155) = 8000 gives 9500, while hraw(155) = 7999
            ' stays 7999.
            hraw(155) = CInt(hraw(155)) + 1500
        End If

        ' The raised vraw(155) and hraw(155) from above feed the crowd formulas in both branches.
        If TeamSelect.ComboBox5.SelectedIndex = 0 Then 'if normal home game

            ' In a home game the capacity is hraw(154), converted implicitly; a non-numeric field
            ' throws here.
            CAPACITY = hraw(154)

            ' In a home game the base crowd weights the home figure three times the visitor's.
            ' vraw(155) = 4000 and hraw(155) = 8000 give (4000 + 24000) / 4 = 7000. Int rounds
            ' down, so a quotient of 7001.75 gives 7001.
            PLOT = Int((CInt(vraw(155)) + 3 * CInt(hraw(155))) / 4)


            ' Read with Random's exclusive upper bound, a capacity below 5000 moves PLOT by -149
            ' to +499. A larger arena moves it by -999 to +1999.
            If CAPACITY < 5000 Then 'small arena
                ' Example: a base of 7000 with rolls of 300 and 100 gives 7200.
                PLOT = PLOT + Dice.Next(1, 501) - Dice.Next(1, 151)
            Else
                ' Example: a base of 7000 with rolls of 1500 and 400 gives 8100.
                PLOT = PLOT + Dice.Next(1, 2001) - Dice.Next(1, 1001)
            End If
            ' Index 1 of ComboBox6 adds a flat 2000 before the capacity check, so it can push a
            ' game to a sellout.
            If TeamSelect.ComboBox6.SelectedIndex = 1 Then PLOT = PLOT + 2000
            ' The crowd is capped at the capacity and raised to 300 at the bottom; the capacity
            ' test comes first.
            If PLOT > CAPACITY Then
                ' Example: a capacity of 18000 and a PLOT of 19500 gives 18000 and the sellout
                ' tag.
                IMPORTANTATTENDANCE = CAPACITY
            ElseIf PLOT < 300 Then
                ' The 300 floor is checked only when PLOT does not exceed the capacity.
                IMPORTANTATTENDANCE = 300
            Else
                IMPORTANTATTENDANCE = PLOT
            End If
            ' The sellout tag appears whenever the final figure equals capacity, whether PLOT was
            ' capped or landed exactly on it.
            If IMPORTANTATTENDANCE = CAPACITY Then
                homeconfiguration = IMPORTANTATTENDANCE.ToString & " *SELLOUT*"
            Else
                ' Without the sellout tag, the figure is shown as a plain number.
                homeconfiguration = IMPORTANTATTENDANCE.ToString
            End If

            ' hraw(3) is the same city field used in the home-game welcome line.
            LocaleLine.Text = hraw(3) & " - Attendance: " & homeconfiguration
        Else 'neutral site
            ' A blank or single-space capacity defaults to 15000. Any other text is converted
            ' implicitly and throws if it is not a number.
            If TeamSelect.NeutralCapacity.Text = "" Or TeamSelect.NeutralCapacity.Text = " " Then
                CAPACITY = 15000
            Else
                CAPACITY = TeamSelect.NeutralCapacity.Text
            End If

            ' A neutral site weights both teams equally: 4000 and 9000 give 6500.
            PLOT = Int((CInt(vraw(155)) + CInt(hraw(155))) / 2)

            ' The small-arena spread on neutral ice is the same as in a home game, -149 to +499.
            If CAPACITY < 5000 Then
                PLOT = PLOT + Dice.Next(1, 501) - Dice.Next(1, 151)
            Else
                ' The large-arena spread on neutral ice is slightly wider than at home: -999 to
                ' +2199 instead of -999 to +1999.
                PLOT = PLOT + Dice.Next(1, 2201) - Dice.Next(1, 1001)
            End If
            ' As in a home game, index 1 of ComboBox6 adds 2000 before the capacity check.
            If TeamSelect.ComboBox6.SelectedIndex = 1 Then PLOT = PLOT + 2000

            ' Example: a capacity of 15000 and a PLOT of 16200 gives 15000 with the sellout tag.
            If PLOT > CAPACITY Then
                IMPORTANTATTENDANCE = CAPACITY
            ElseIf PLOT < 300 Then
                IMPORTANTATTENDANCE = 300
            Else
                IMPORTANTATTENDANCE = PLOT
            End If
            If IMPORTANTATTENDANCE = CAPACITY Then
                homeconfiguration = IMPORTANTATTENDANCE.ToString & " *SELLOUT*"
            Else
                homeconfiguration = IMPORTANTATTENDANCE.ToString
            End If

            If TeamSelect.NeutralName.Text = "" Or TeamSelect.NeutralName.Text = " " Then
                ' The locale line applies the same blank test to the site name as the welcome
                ' line.
                LocaleLine.Text = "Neutral Site - Attendance: " & homeconfiguration
            Else
                LocaleLine.Text = TeamSelect.NeutralName.Text & " - Attendance: " & homeconfiguration
            End If


        End If

        ' The CSVvis and CSVhome captions carry the short team labels.
        CSVvis.Text = "Player Stats (" & vraw(1) & ")"
        CSVhome.Text = "Player Stats (" & hraw(1) & ")"

        ' Both goalie-hurt flags start False.
        vgoalieishurt = False
        hgoalieishurt = False

        ' Both check boxes start from saved settings. When tab changing is disabled, the score tab
        ' jumps to TabPage3.
        StopAutoPeriod.Checked = My.Settings.StopAutoLoad
        TabchangerDISABLE.Checked = My.Settings.StopTabLoad
        ' The saved setting picks the tab first. The ComboBox1 check below can only force the same
        ' result, never undo it.
        If TabchangerDISABLE.Checked = True Then Scoretab.SelectedTab = TabPage3
        ' Index 1 of TeamSelect.ComboBox1 forces tab changing off and selects TabPage3, whatever
        ' the saved setting says.
        If TeamSelect.ComboBox1.SelectedIndex = 1 Then
            ' This overrides the saved setting for this game: the box is checked and TabPage3 is
            ' selected.
            TabchangerDISABLE.Checked = True
            Scoretab.SelectedTab = TabPage3
        End If

        ' ROLLBUTTON was enabled above, so it can take the focus.
        ROLLBUTTON.Focus()
        ' Mono takes the tool window's title bar out of the designer's client area when the form
        ' is shown, which hides the bottom row of buttons; the designer's size is set again.
        ClientSize = New Size(775, 486)
        ' Mono draws no text in a label or grid row lower than the line of the font standing in for
        ' Microsoft Sans Serif: the scores and the team stats rows (not the spacers 0, 4 and 8) get
        ' the height their text needs, about the same centres, the scoring summary giving the room.
        vscoreboard.Bounds = New Rectangle(411, 31, 50, 36)
        ' Both score labels get fixed bounds, 36 pixels high at the same top, which replace the
        ' designer's position and size after Load.
        hscoreboard.Bounds = New Rectangle(656, 31, 50, 36)
        For Each statrow As DataGridViewRow In TeamStatBox.Rows
            ' Index Mod 4 is 0 only for rows 0, 4 and 8, so the nine text rows get 15 pixels and
            ' the spacers keep the heights of 1 and 5 set earlier.
            If statrow.Index Mod 4 <> 0 Then statrow.Height = 15
        Next
        ' The grid grows by the same 36 pixels that the scoring summary moves down and loses in
        ' height, so the summary's bottom edge stays where it was.
        TeamStatBox.Height += 36
        Scoresummary.Top += 36 : Scoresummary.Height -= 36
    End Sub

End Class
