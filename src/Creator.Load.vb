' Sets up the team and draft-class editor form when it loads, then keeps its jersey colour fields
' and text inputs in order while the user edits. On load, isDraftClass chooses between the
' draft-class layout and the team-editor layout. The load step then resets the player fields and
' skater line choices, paints the jersey preview labels from the RGB text boxes, caps input
' lengths, and splits two embedded name resources into the shared firstname and lastname arrays.
' Each colour button reads its own ColorDialog and writes the channels back into the same RGB
' boxes the load step reads. The KeyPress handlers limit names and abbreviations to letters,
' digits and a few marks, and the RGB boxes to digits.
Partial Public Class Creator
    Inherits Form

    ''' <summary>
    ''' isDraftClass is read here as the form loads, so it must be set before the form is shown;
    ''' changing it afterwards does not switch the layout.
    ''' </summary>
    Private Sub Creator_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If (isDraftClass = True) Then
            Text = "PELNORIX Hockey - Draft Class / Player Pool Creator"
            ' Moves the draft-class panel to the top-left corner of its container before making it
            ' visible.
            DraftClassPanel.Location = New Point(0, 0)
            DraftClassPanel.Visible = True


            ' Set some defaults
            skatercount.SelectedIndex = 80
            goaliecount.SelectedIndex = 18
            DraftClassLeagueLevel.SelectedIndex = 0
            DraftClassSeasonLength.SelectedIndex = 0
            ' hiAge and lowAge are also set by position in their lists, so reordering those lists
            ' changes which ages are preselected.
            hiAge.SelectedIndex = 54
            lowAge.SelectedIndex = 57
            Agecheck.Checked = True

        Else
            ' The team-editor mode only hides the draft panel; the rest of the load step runs the
            ' same in both modes.
            Text = "PELNORIX Hockey - Team Editor"
            DraftClassPanel.Visible = False
        End If

        ' This shared field gets the same starting value on every load, whichever mode is active.
        centericelogoforsaving = "x"

        ' initial set up.........
        s1age.Text = ""
        s2age.Text = ""
        s3age.Text = ""
        s4age.Text = ""
        s5age.Text = ""
        s6age.Text = ""
        s7age.Text = ""
        s8age.Text = ""
        s9age.Text = ""
        s10age.Text = ""
        s11age.Text = ""
        s12age.Text = ""
        s13age.Text = ""
        s14age.Text = ""
        s15age.Text = ""
        s16age.Text = ""
        s17age.Text = ""
        s18age.Text = ""
        s19age.Text = ""
        s20age.Text = ""
        g1age.Text = ""
        g2age.Text = ""
        g3age.Text = ""

        ' The four line builder counters start from the same value on every load.
        line1builder = 5
        line2builder = 5
        line3builder = 5
        line4builder = 5

        'you haven't opened anything anyway
        haveweopened = False

        'some defaults
        Playlevel.SelectedIndex = 0
        ' Season length, like play level, starts at the first entry in its list.
        Seasonlength.SelectedIndex = 0

        ' Default line choices spread the 20 skaters evenly: index 0 goes to s1, s3, s5, s7 and
        ' s9; index 1 to s2, s4, s10, s13 and s16; index 2 to s6, s8, s14, s15 and s17; index 3 to
        ' s11, s12, s18, s19 and s20. That is five skaters per index, and each line list must hold
        ' at least four entries.
        s1line.SelectedIndex = 0
        s2line.SelectedIndex = 1
        s3line.SelectedIndex = 0
        s4line.SelectedIndex = 1
        s5line.SelectedIndex = 0
        s6line.SelectedIndex = 2
        s7line.SelectedIndex = 0
        s8line.SelectedIndex = 2
        s9line.SelectedIndex = 0
        s10line.SelectedIndex = 1
        s11line.SelectedIndex = 3
        s12line.SelectedIndex = 3
        s13line.SelectedIndex = 1
        s14line.SelectedIndex = 2
        s15line.SelectedIndex = 2
        s16line.SelectedIndex = 1
        s17line.SelectedIndex = 2
        s18line.SelectedIndex = 3
        s19line.SelectedIndex = 3
        s20line.SelectedIndex = 3

        ' FromArgb receives the box text and converts it implicitly to Integer, so each box must
        ' hold a number from 0 to 255 at this point. Empty or non-numeric text throws
        ' InvalidCastException, and a value above 255 throws ArgumentException. The three-value
        ' overload always gives full opacity.
        roadcolors.BackColor = Color.FromArgb(RsweatR.Text, RsweatG.Text, RsweatB.Text)
        roadcolors.ForeColor = Color.FromArgb(RcolorR.Text, RcolorG.Text, RcolorB.Text)
        roadaccent.BackColor = Color.FromArgb(RaccentR.Text, RaccentG.Text, RaccentB.Text)

        ' The home previews follow the same scheme as the road ones: sweater colour as background,
        ' number colour as foreground, and the accent on its own label.
        homecolors.BackColor = Color.FromArgb(HsweatR.Text, HsweatG.Text, HsweatB.Text)
        homecolors.ForeColor = Color.FromArgb(HcolorR.Text, HcolorG.Text, HcolorB.Text)
        homeaccent.BackColor = Color.FromArgb(HaccentR.Text, HaccentG.Text, HaccentB.Text)

        thirdcolors.BackColor = Color.FromArgb(TsweatR.Text, TsweatG.Text, TsweatB.Text)
        thirdcolors.ForeColor = Color.FromArgb(TcolorR.Text, TcolorG.Text, TcolorB.Text)
        thirdaccent.BackColor = Color.FromArgb(TaccentR.Text, TaccentG.Text, TaccentB.Text)

        'max length for team textboxes
        Teamabb.MaxLength = 4
        Leagueabb.MaxLength = 5
        Teamname.MaxLength = 30
        arenaname.MaxLength = 30
        pxpname.MaxLength = 16

        'max length for color textboxes
        RsweatR.MaxLength = 3
        RsweatG.MaxLength = 3
        RsweatB.MaxLength = 3
        HsweatR.MaxLength = 3
        HsweatG.MaxLength = 3
        HsweatB.MaxLength = 3
        TsweatR.MaxLength = 3
        TsweatG.MaxLength = 3
        TsweatB.MaxLength = 3
        RcolorR.MaxLength = 3
        RcolorG.MaxLength = 3
        RcolorB.MaxLength = 3
        HcolorR.MaxLength = 3
        HcolorG.MaxLength = 3
        HcolorB.MaxLength = 3
        TcolorR.MaxLength = 3
        TcolorG.MaxLength = 3
        TcolorB.MaxLength = 3
        RaccentR.MaxLength = 3
        RaccentG.MaxLength = 3
        RaccentB.MaxLength = 3
        HaccentR.MaxLength = 3
        HaccentG.MaxLength = 3
        HaccentB.MaxLength = 3
        TaccentR.MaxLength = 3
        TaccentG.MaxLength = 3
        TaccentB.MaxLength = 3

        'max length for players textboxes
        s1name.MaxLength = 25
        s2name.MaxLength = 25
        s3name.MaxLength = 25
        g1name.MaxLength = 25
        g2name.MaxLength = 25
        g3name.MaxLength = 25
        s4name.MaxLength = 25
        s5name.MaxLength = 25
        s6name.MaxLength = 25
        s7name.MaxLength = 25
        s8name.MaxLength = 25
        s9name.MaxLength = 25
        s10name.MaxLength = 25
        s11name.MaxLength = 25
        s12name.MaxLength = 25
        s13name.MaxLength = 25
        s14name.MaxLength = 25
        s15name.MaxLength = 25
        s16name.MaxLength = 25
        s17name.MaxLength = 25
        s18name.MaxLength = 25
        s19name.MaxLength = 25
        s20name.MaxLength = 25
        ' The skater stat boxes get fixed widths: points 4, shots 3, plus 5 and penalty minutes 4
        ' characters.
        s1points.MaxLength = 4
        s2points.MaxLength = 4
        s3points.MaxLength = 4
        s4points.MaxLength = 4
        s5points.MaxLength = 4
        s6points.MaxLength = 4
        s7points.MaxLength = 4
        s8points.MaxLength = 4
        s9points.MaxLength = 4
        s10points.MaxLength = 4
        s11points.MaxLength = 4
        s12points.MaxLength = 4
        s13points.MaxLength = 4
        s14points.MaxLength = 4
        s15points.MaxLength = 4
        s16points.MaxLength = 4
        s17points.MaxLength = 4
        s18points.MaxLength = 4
        s19points.MaxLength = 4
        s20points.MaxLength = 4
        s1shot.MaxLength = 3
        s2shot.MaxLength = 3
        s3shot.MaxLength = 3
        s4shot.MaxLength = 3
        s5shot.MaxLength = 3
        s6shot.MaxLength = 3
        s7shot.MaxLength = 3
        s8shot.MaxLength = 3
        s9shot.MaxLength = 3
        s10shot.MaxLength = 3
        s11shot.MaxLength = 3
        s12shot.MaxLength = 3
        s13shot.MaxLength = 3
        s14shot.MaxLength = 3
        s15shot.MaxLength = 3
        s16shot.MaxLength = 3
        s17shot.MaxLength = 3
        s18shot.MaxLength = 3
        s19shot.MaxLength = 3
        s20shot.MaxLength = 3
        s1plus.MaxLength = 5
        s2plus.MaxLength = 5
        s3plus.MaxLength = 5
        s4plus.MaxLength = 5
        s5plus.MaxLength = 5
        s6plus.MaxLength = 5
        s7plus.MaxLength = 5
        s8plus.MaxLength = 5
        s9plus.MaxLength = 5
        s10plus.MaxLength = 5
        s11plus.MaxLength = 5
        s12plus.MaxLength = 5
        s13plus.MaxLength = 5
        s14plus.MaxLength = 5
        s15plus.MaxLength = 5
        s16plus.MaxLength = 5
        s17plus.MaxLength = 5
        s18plus.MaxLength = 5
        s19plus.MaxLength = 5
        s20plus.MaxLength = 5
        s1pim.MaxLength = 4
        s2pim.MaxLength = 4
        s3pim.MaxLength = 4
        s4pim.MaxLength = 4
        s5pim.MaxLength = 4
        s6pim.MaxLength = 4
        s7pim.MaxLength = 4
        s8pim.MaxLength = 4
        s9pim.MaxLength = 4
        s10pim.MaxLength = 4
        s11pim.MaxLength = 4
        s12pim.MaxLength = 4
        s13pim.MaxLength = 4
        s14pim.MaxLength = 4
        s15pim.MaxLength = 4
        s16pim.MaxLength = 4
        s17pim.MaxLength = 4
        s18pim.MaxLength = 4
        s19pim.MaxLength = 4
        s20pim.MaxLength = 4

        'max length for team pp
        teampp.MaxLength = 3

        'max length for goalie 'gp' textboxes
        g1gp.MaxLength = 2
        g2gp.MaxLength = 2
        g3gp.MaxLength = 2

        ' Goalie save boxes take three characters.
        g1save.MaxLength = 3
        g2save.MaxLength = 3
        g3save.MaxLength = 3

        ' set up random names
        Dim firstNamesText As String = My.Resources.malefirstnames
        Dim lastNamesText As String

        jcrew = 0
        'split by newline
        firstname = firstNamesText.Split(New String() {Environment.NewLine}, StringSplitOptions.None)
        Dim firstNameUpper As Integer

        ' UBound returns the last index, one less than the number of names.
        firstNameUpper = UBound(firstname)

        'firstname name
        jcrew = 0
        ' The loop stops once jcrew passes the last index, so it ends holding the name count. For
        ' example, with three names UBound is 2 and jcrew finishes at 3.
        Do Until jcrew > firstNameUpper
            jcrew = jcrew + 1
        Loop

        'lastname name
        lastNamesText = My.Resources.Lastnames
        LN = 0
        ' Last names are split the same way as first names, with the same handling of empty lines
        ' and line endings.
        lastname = lastNamesText.Split(New String() {Environment.NewLine}, StringSplitOptions.None)
        Dim lastNameUpper As Integer

        lastNameUpper = UBound(lastname)


        LN = 0
        ' LN ends one past the last index, which equals the number of last names.
        Do Until LN > lastNameUpper
            LN = LN + 1
        Loop
        ' Clearing before adding keeps the selector at exactly two entries. Index 0 is the road
        ' jersey and index 1 the home jersey.
        jerseySelector.Items.Clear()
        jerseySelector.Items.Add("Road jersey")
        jerseySelector.Items.Add("Home jersey")

        ' Starts the selector on the road jersey.
        jerseySelector.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Backspace (8) and space (32) always pass. Any other key must be a letter a–z or A–Z, a
    ''' digit, a hyphen (45) or an apostrophe (39), otherwise Handled stops it. Other control
    ''' characters, such as Ctrl+C (3) or Ctrl+V (22), are also rejected.
    ''' </summary>
    Private Sub pxpname_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pxpname.KeyPress
        If Asc(e.KeyChar) = 8 Then
        ElseIf Asc(e.KeyChar) = 32 Then

        Else
            ' In VB, And binds tighter than Or, so each pair of range checks groups as intended.
            ' For example, "!" (33) falls outside every range and is blocked.
            If (Not (Asc(e.KeyChar) >= Asc("a") And Asc(e.KeyChar) <= Asc("z") Or Asc(e.KeyChar) >= Asc("A") And Asc(e.KeyChar) <= Asc("Z") Or Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9") Or Asc(e.KeyChar) = 45 Or Asc(e.KeyChar) = 39)) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the typed name onto all three jersey previews in upper case. Each label is first set
    ''' to the raw text and then to its upper-case form.
    ''' </summary>
    Private Sub pxpname_TextChanged(sender As Object, e As EventArgs) Handles pxpname.TextChanged
        roadcolors.Text = pxpname.Text
        homecolors.Text = pxpname.Text
        roadcolors.Text = roadcolors.Text.ToUpper
        homecolors.Text = homecolors.Text.ToUpper
        thirdcolors.Text = pxpname.Text
        thirdcolors.Text = thirdcolors.Text.ToUpper
    End Sub

    ''' <summary>
    ''' The dialog result is not checked: on Cancel, Color still holds this dialog's previous
    ''' colour, and that colour is written back. Each button has its own dialog, so each one
    ''' remembers its own last choice.
    ''' </summary>
    Private Sub Vsweat_Click(sender As Object, e As EventArgs) Handles Vsweat.Click
        ColorDialog1.ShowDialog()
        Dim redValue As Integer = ColorDialog1.Color.R
        Dim greenValue As Integer = ColorDialog1.Color.G
        Dim blueValue As Integer = ColorDialog1.Color.B
        ' Assigning an Integer to Text converts it to a decimal string, for example 255 becomes
        ' "255". This fits the three-character limit and can be read back by FromArgb the way the
        ' load step does.
        RsweatR.Text = redValue
        RsweatG.Text = greenValue
        RsweatB.Text = blueValue
        roadcolors.BackColor = Color.FromArgb(redValue, greenValue, blueValue)
    End Sub

    ''' <summary>
    ''' The road number colour goes to the road preview's foreground, the same property the load
    ''' step sets from RcolorR, RcolorG and RcolorB.
    ''' </summary>
    Private Sub Vnumber_Click(sender As Object, e As EventArgs) Handles Vnumber.Click
        ColorDialog2.ShowDialog()
        Dim redValue As Integer = ColorDialog2.Color.R
        Dim greenValue As Integer = ColorDialog2.Color.G
        Dim blueValue As Integer = ColorDialog2.Color.B
        RcolorR.Text = redValue
        RcolorG.Text = greenValue
        RcolorB.Text = blueValue
        roadcolors.ForeColor = Color.FromArgb(redValue, greenValue, blueValue)
    End Sub

    ''' <summary>
    ''' The picked road accent channels go into the RaccentR, RaccentG and RaccentB boxes, then the
    ''' preview label is recoloured.
    ''' </summary>
    Private Sub Vaccent_Click(sender As Object, e As EventArgs) Handles Vaccent.Click
        ColorDialog3.ShowDialog()
        Dim redValue As Integer = ColorDialog3.Color.R
        Dim greenValue As Integer = ColorDialog3.Color.G
        Dim blueValue As Integer = ColorDialog3.Color.B
        RaccentR.Text = redValue
        RaccentG.Text = greenValue
        RaccentB.Text = blueValue
        roadaccent.ForeColor = Color.FromArgb(redValue, greenValue, blueValue)
    End Sub

    ''' <summary>
    ''' Home sweater works like the road one: the boxes are updated and then the home preview
    ''' background.
    ''' </summary>
    Private Sub Hsweat_Click(sender As Object, e As EventArgs) Handles Hsweat.Click
        ColorDialog4.ShowDialog()
        Dim redValue As Integer = ColorDialog4.Color.R
        Dim greenValue As Integer = ColorDialog4.Color.G
        Dim blueValue As Integer = ColorDialog4.Color.B
        HsweatR.Text = redValue
        HsweatG.Text = greenValue
        HsweatB.Text = blueValue
        homecolors.BackColor = Color.FromArgb(redValue, greenValue, blueValue)
    End Sub

    ''' <summary>
    ''' The home number colour updates the HcolorR, HcolorG and HcolorB boxes and the home preview
    ''' foreground.
    ''' </summary>
    Private Sub Hnumber_Click(sender As Object, e As EventArgs) Handles Hnumber.Click
        ColorDialog5.ShowDialog()
        Dim redValue As Integer = ColorDialog5.Color.R
        Dim greenValue As Integer = ColorDialog5.Color.G
        Dim blueValue As Integer = ColorDialog5.Color.B
        HcolorR.Text = redValue
        HcolorG.Text = greenValue
        HcolorB.Text = blueValue
        homecolors.ForeColor = Color.FromArgb(redValue, greenValue, blueValue)
    End Sub

    ''' <summary>
    ''' The home accent writes its channels into the HaccentR, HaccentG and HaccentB boxes, then
    ''' recolours the home accent label.
    ''' </summary>
    Private Sub Haccent_Click(sender As Object, e As EventArgs) Handles Haccent.Click
        ColorDialog6.ShowDialog()
        Dim redValue As Integer = ColorDialog6.Color.R
        Dim greenValue As Integer = ColorDialog6.Color.G
        Dim blueValue As Integer = ColorDialog6.Color.B
        HaccentR.Text = redValue
        HaccentG.Text = greenValue
        HaccentB.Text = blueValue
        homeaccent.ForeColor = Color.FromArgb(redValue, greenValue, blueValue)
    End Sub

    ''' <summary>
    ''' The third-jersey sweater colour updates the TsweatR, TsweatG and TsweatB boxes and the third
    ''' preview background.
    ''' </summary>
    Private Sub Tsweat_Click(sender As Object, e As EventArgs) Handles Tsweat.Click
        ColorDialog7.ShowDialog()
        Dim redValue As Integer = ColorDialog7.Color.R
        Dim greenValue As Integer = ColorDialog7.Color.G
        Dim blueValue As Integer = ColorDialog7.Color.B
        TsweatR.Text = redValue
        TsweatG.Text = greenValue
        TsweatB.Text = blueValue
        thirdcolors.BackColor = Color.FromArgb(redValue, greenValue, blueValue)
    End Sub

    ''' <summary>
    ''' The third-jersey number colour updates the TcolorR, TcolorG and TcolorB boxes and the third
    ''' preview foreground.
    ''' </summary>
    Private Sub Tnumber_Click(sender As Object, e As EventArgs) Handles Tnumber.Click
        ColorDialog8.ShowDialog()
        Dim redValue As Integer = ColorDialog8.Color.R
        Dim greenValue As Integer = ColorDialog8.Color.G
        Dim blueValue As Integer = ColorDialog8.Color.B
        TcolorR.Text = redValue
        TcolorG.Text = greenValue
        TcolorB.Text = blueValue
        thirdcolors.ForeColor = Color.FromArgb(redValue, greenValue, blueValue)
    End Sub

    ''' <summary>
    ''' The third-jersey accent writes its channels into the TaccentR, TaccentG and TaccentB boxes,
    ''' then recolours the third accent label.
    ''' </summary>
    Private Sub Taccent_Click(sender As Object, e As EventArgs) Handles Taccent.Click
        ColorDialog9.ShowDialog()
        Dim redValue As Integer = ColorDialog9.Color.R
        Dim greenValue As Integer = ColorDialog9.Color.G
        Dim blueValue As Integer = ColorDialog9.Color.B
        TaccentR.Text = redValue
        TaccentG.Text = greenValue
        TaccentB.Text = blueValue
        thirdaccent.ForeColor = Color.FromArgb(redValue, greenValue, blueValue)
    End Sub

    ''' <summary>
    ''' The team abbreviation accepts letters, digits, hyphen, space and backspace; unlike the name
    ''' boxes, it does not accept an apostrophe.
    ''' </summary>
    Private Sub Teamabb_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Teamabb.KeyPress
        If Asc(e.KeyChar) = 8 Then
        ElseIf Asc(e.KeyChar) = 32 Then

        Else
            If (Not (Asc(e.KeyChar) >= Asc("a") And Asc(e.KeyChar) <= Asc("z") Or Asc(e.KeyChar) >= Asc("A") And Asc(e.KeyChar) <= Asc("Z") Or Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9") Or Asc(e.KeyChar) = 45)) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Upper-cases the abbreviation when focus leaves the box, so lower-case typing is kept until
    ''' then.
    ''' </summary>
    Private Sub Teamabb_Leave(sender As Object, e As EventArgs) Handles Teamabb.Leave
        Teamabb.Text = Teamabb.Text.ToUpper
    End Sub

    ''' <summary>
    ''' The league abbreviation is stricter still: only letters, digits, space and backspace pass,
    ''' with no hyphen or apostrophe.
    ''' </summary>
    Private Sub Leagueabb_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Leagueabb.KeyPress
        If Asc(e.KeyChar) = 8 Then
        ElseIf Asc(e.KeyChar) = 32 Then

        Else
            If (Not (Asc(e.KeyChar) >= Asc("a") And Asc(e.KeyChar) <= Asc("z") Or Asc(e.KeyChar) >= Asc("A") And Asc(e.KeyChar) <= Asc("Z") Or Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9"))) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' The league abbreviation is upper-cased when focus leaves, the same as the team abbreviation.
    ''' </summary>
    Private Sub Leagueabb_Leave(sender As Object, e As EventArgs) Handles Leagueabb.Leave
        Leagueabb.Text = Leagueabb.Text.ToUpper
    End Sub

    ''' <summary>
    ''' The team name uses the same character set as pxpname: letters, digits, hyphen, apostrophe,
    ''' space and backspace.
    ''' </summary>
    Private Sub Teamname_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Teamname.KeyPress
        If Asc(e.KeyChar) = 8 Then
        ElseIf Asc(e.KeyChar) = 32 Then

        Else
            If (Not (Asc(e.KeyChar) >= Asc("a") And Asc(e.KeyChar) <= Asc("z") Or Asc(e.KeyChar) >= Asc("A") And Asc(e.KeyChar) <= Asc("Z") Or Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9") Or Asc(e.KeyChar) = 45 Or Asc(e.KeyChar) = 39)) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' The arena name follows the same rule as the team name, up to its 30-character limit.
    ''' </summary>
    Private Sub arenaname_KeyPress(sender As Object, e As KeyPressEventArgs) Handles arenaname.KeyPress
        If Asc(e.KeyChar) = 8 Then
        ElseIf Asc(e.KeyChar) = 32 Then

        Else
            If (Not (Asc(e.KeyChar) >= Asc("a") And Asc(e.KeyChar) <= Asc("z") Or Asc(e.KeyChar) >= Asc("A") And Asc(e.KeyChar) <= Asc("Z") Or Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9") Or Asc(e.KeyChar) = 45 Or Asc(e.KeyChar) = 39)) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' The RGB boxes accept only digits and backspace. Space and other control characters are
    ''' blocked, so the text stays convertible to a number, as long as it is not empty.
    ''' </summary>
    Private Sub RsweatR_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RsweatR.KeyPress
        If Asc(e.KeyChar) = 8 Then
        Else
            If (Not (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9"))) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub RsweatG_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RsweatG.KeyPress
        If Asc(e.KeyChar) = 8 Then
        Else
            If (Not (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9"))) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub RsweatB_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RsweatB.KeyPress
        If Asc(e.KeyChar) = 8 Then
        Else
            If (Not (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9"))) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub RcolorR_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RcolorR.KeyPress
        If Asc(e.KeyChar) = 8 Then
        Else
            If (Not (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9"))) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub RcolorG_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RcolorG.KeyPress
        If Asc(e.KeyChar) = 8 Then
        Else
            If (Not (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9"))) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub RcolorB_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RcolorB.KeyPress
        If Asc(e.KeyChar) = 8 Then
        Else
            If (Not (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9"))) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub


    Private Sub RaccentR_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RaccentR.KeyPress
        If Asc(e.KeyChar) = 8 Then
        Else
            If (Not (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9"))) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub RaccentG_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RaccentG.KeyPress
        If Asc(e.KeyChar) = 8 Then
        Else
            If (Not (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9"))) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub RaccentB_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RaccentB.KeyPress
        If Asc(e.KeyChar) = 8 Then
        Else
            If (Not (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9"))) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' This one handler serves both the home and the third-jersey red sweater boxes through its
    ''' Handles list, so a change here affects both.
    ''' </summary>
    Private Sub HsweatR_KeyPress(sender As Object, e As KeyPressEventArgs) Handles HsweatR.KeyPress, TsweatR.KeyPress
        If Asc(e.KeyChar) = 8 Then
        Else
            If (Not (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9"))) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub HsweatG_KeyPress(sender As Object, e As KeyPressEventArgs) Handles HsweatG.KeyPress, TsweatG.KeyPress
        If Asc(e.KeyChar) = 8 Then
        Else
            If (Not (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9"))) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub HsweatB_KeyPress(sender As Object, e As KeyPressEventArgs) Handles HsweatB.KeyPress, TsweatB.KeyPress
        If Asc(e.KeyChar) = 8 Then
        Else
            If (Not (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9"))) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' One digit-only handler covers the number-colour red box for both the home and third jerseys.
    ''' </summary>
    Private Sub HcolorR_KeyPress(sender As Object, e As KeyPressEventArgs) Handles HcolorR.KeyPress, TcolorR.KeyPress
        If Asc(e.KeyChar) = 8 Then
        Else
            If (Not (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9"))) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub HcolorG_KeyPress(sender As Object, e As KeyPressEventArgs) Handles HcolorG.KeyPress, TcolorG.KeyPress
        If Asc(e.KeyChar) = 8 Then
        Else
            If (Not (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9"))) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub HcolorB_KeyPress(sender As Object, e As KeyPressEventArgs) Handles HcolorB.KeyPress, TcolorB.KeyPress
        If Asc(e.KeyChar) = 8 Then
        Else
            If (Not (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9"))) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' The accent handlers are also shared between the home and third jerseys; the road boxes keep
    ''' their own separate copies.
    ''' </summary>
    Private Sub HaccentR_KeyPress(sender As Object, e As KeyPressEventArgs) Handles HaccentR.KeyPress, TaccentR.KeyPress
        If Asc(e.KeyChar) = 8 Then
        Else
            If (Not (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9"))) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub HaccentG_KeyPress(sender As Object, e As KeyPressEventArgs) Handles HaccentG.KeyPress, TaccentG.KeyPress
        If Asc(e.KeyChar) = 8 Then
        Else
            If (Not (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9"))) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub HaccentB_KeyPress(sender As Object, e As KeyPressEventArgs) Handles HaccentB.KeyPress, TaccentB.KeyPress
        If Asc(e.KeyChar) = 8 Then
        Else
            If (Not (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9"))) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

End Class
