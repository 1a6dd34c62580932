' Loads a saved hockey team file into the Creator form's controls, and keeps the road sweater
' preview in step with its red value. The load handler reads the chosen file's text and splits it
' on commas into the shared loadraw array. It then copies fields by fixed position into text boxes
' and combo boxes, converting penalty minutes, goalie save figures and the power-play value on the
' way. How much of the file is read depends on its field count: shorter files skip the third
' jersey, the center ice logo and the ages, and oldFileNoAges blanks the age boxes for them. It
' leaves loadraw, centericelogoforsaving and haveweopened set for the rest of the class.
Imports System.IO
Imports System.Drawing.Imaging

Partial Public Class Creator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Field layout by index: 0–3 team, abbreviations and arena name; 4 season length; 5–22 road
    ''' and home colour triples; 23–122 twenty skaters; 123–128 three goalies; 129–156 extras;
    ''' 157–165 third jersey; 166 center ice logo; 167–189 ages. Positions are fixed, so inserting a
    ''' field anywhere shifts every later index.
    ''' </summary>
    Private Sub loadbutton_Click(sender As Object, e As EventArgs) Handles loadbutton.Click

        ' Starts empty because each line of the file is appended onto it.
        Dim NewTextString As String = ""

        OpenFileDialog1.Title = "Please Select a Team"
        ' Clearing the name first means a cancelled dialog leaves it empty, so the File.Exists
        ' test below fails and nothing is loaded, instead of reloading the last file chosen.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "PELNORIX Hockey Team Files (.pelnorix) | *.pelnorix"
        OpenFileDialog1.ShowDialog()
        Dim thefilename As String = OpenFileDialog1.FileName
        If System.IO.File.Exists(thefilename) = True Then
            ' The extension is lowered first, so a file ending in ".PELNORIX" loads too.
            Dim extracts As String = Path.GetExtension(thefilename).ToLowerInvariant()
            ' Only the .pelnorix extension is handled; any other file falls to the empty Case Else
            ' and the form is left untouched.
            Select Case extracts
                Case ".pelnorix"
                    Dim objReader As New System.IO.StreamReader(thefilename)


                    If System.IO.File.Exists(thefilename) = True Then
                        ' ReadLine drops line endings and the lines are joined with nothing
                        ' between them, so a file written over several lines becomes one
                        ' comma-separated string.
                        Do While objReader.Peek() <> -1
                            NewTextString = NewTextString & objReader.ReadLine()
                        Loop
                        Label7.Text = NewTextString
                        objReader.Close()
                    Else
                        MsgBox("File Does Not Exist", MsgBoxStyle.OkOnly, Nothing)
                    End If
                    Dim rTextString As String
                    Dim ic As Integer = 0
                    rTextString = NewTextString
                    ' Called before any field is filled, so the fields assigned below end up with
                    ' the file's values over anything this call set.
                    Button6_Click(Nothing, Nothing)
                    ' A plain comma split with no quoting, so a name containing a comma shifts
                    ' every later field by one position.
                    loadraw = NewTextString.Split(",")
                    ic = 0
                    ' The loop body is empty; its only effect is that ic ends at UBound + 1, the
                    ' number of fields. For example, a file with 157 fields (indices 0–156) leaves
                    ' ic at 157, which later selects the older-layout branch.
                    For ic = 0 To UBound(loadraw, 1)
                    Next

                    Teamname.Text = loadraw(0)
                    Teamabb.Text = loadraw(1)
                    Leagueabb.Text = loadraw(2)
                    arenaname.Text = loadraw(3)

                    'SeasonLength
                    If loadraw(4) = 82 Then
                        ' loadraw(4) holds the season length as text and is converted for each
                        ' numeric comparison: "82" selects index 0 and "16" selects index 6. Any
                        ' length not listed, such as "60", falls through to index 7. The same
                        ' field is the season length used to scale penalty minutes below.
                        Seasonlength.SelectedIndex = 0
                    ElseIf loadraw(4) = 76 Then
                        Seasonlength.SelectedIndex = 1
                    ElseIf loadraw(4) = 72 Then
                        Seasonlength.SelectedIndex = 2
                    ElseIf loadraw(4) = 68 Then
                        Seasonlength.SelectedIndex = 3
                    ElseIf loadraw(4) = 56 Then
                        Seasonlength.SelectedIndex = 4
                    ElseIf loadraw(4) = 40 Then
                        Seasonlength.SelectedIndex = 5
                    ElseIf loadraw(4) = 16 Then
                        Seasonlength.SelectedIndex = 6
                    Else

                        Seasonlength.SelectedIndex = 7

                    End If

                    ' Nine road values followed by nine home values, each as red, green and blue:
                    ' main colour, sweater, then accent.
                    RcolorR.Text = loadraw(5)
                    RcolorG.Text = loadraw(6)
                    RcolorB.Text = loadraw(7)
                    RsweatR.Text = loadraw(8)
                    RsweatG.Text = loadraw(9)
                    RsweatB.Text = loadraw(10)
                    RaccentR.Text = loadraw(11)
                    RaccentG.Text = loadraw(12)
                    RaccentB.Text = loadraw(13)
                    HcolorR.Text = loadraw(14)
                    HcolorG.Text = loadraw(15)
                    HcolorB.Text = loadraw(16)
                    HsweatR.Text = loadraw(17)
                    HsweatG.Text = loadraw(18)
                    HsweatB.Text = loadraw(19)
                    HaccentR.Text = loadraw(20)
                    HaccentG.Text = loadraw(21)
                    HaccentB.Text = loadraw(22)

                    ' Each skater takes five fields (name, line, shot, plus/minus, penalty
                    ' minutes), starting at 23 + 5 × (n − 1), so skater 20 uses 118–122.
                    s1name.Text = loadraw(23)
                    s1line.SelectedItem = loadraw(24)
                    s1shot.Text = loadraw(25)
                    s1plus.Text = loadraw(26)
                    If loadraw(27).Length > 0 Then
                        ' Stored penalty minutes are scaled by season length, dividing by 82 /
                        ' length. With a 40-game season and 30 stored, the result is 30 / 2.05 =
                        ' 14.63, which is rounded to 15. For an 82-game season the value is
                        ' unchanged.
                        s1pim.Text = Math.Round(loadraw(27) / (82 / CInt(loadraw(4))), 0, MidpointRounding.AwayFromZero)
                    Else

                        ' An empty field is copied as it is, so the box stays blank and no numeric
                        ' conversion is tried on empty text.
                        s1pim.Text = loadraw(27)
                    End If

                    s2name.Text = loadraw(28)
                    s2line.SelectedItem = loadraw(29)
                    s2shot.Text = loadraw(30)
                    s2plus.Text = loadraw(31)
                    If loadraw(32).Length > 0 Then
                        s2pim.Text = Math.Round(loadraw(32) / (82 / CInt(loadraw(4))), 0, MidpointRounding.AwayFromZero)
                    Else

                        s2pim.Text = loadraw(32)
                    End If

                    s3name.Text = loadraw(33)
                    s3line.SelectedItem = loadraw(34)
                    s3shot.Text = loadraw(35)
                    s3plus.Text = loadraw(36)
                    If loadraw(37).Length > 0 Then
                        s3pim.Text = Math.Round(loadraw(37) / (82 / CInt(loadraw(4))), 0, MidpointRounding.AwayFromZero)
                    Else

                        s3pim.Text = loadraw(37)
                    End If
                    s4name.Text = loadraw(38)
                    s4line.SelectedItem = loadraw(39)

                    s4shot.Text = loadraw(40)
                    s4plus.Text = loadraw(41)
                    If loadraw(42).Length > 0 Then
                        s4pim.Text = Math.Round(loadraw(42) / (82 / CInt(loadraw(4))), 0, MidpointRounding.AwayFromZero)
                    Else

                        s4pim.Text = loadraw(42)
                    End If
                    s5name.Text = loadraw(43)
                    s5line.SelectedItem = loadraw(44)

                    s5shot.Text = loadraw(45)
                    s5plus.Text = loadraw(46)
                    If loadraw(47).Length > 0 Then
                        s5pim.Text = Math.Round(loadraw(47) / (82 / CInt(loadraw(4))), 0, MidpointRounding.AwayFromZero)
                    Else

                        s5pim.Text = loadraw(47)
                    End If

                    s6name.Text = loadraw(48)
                    s6line.SelectedItem = loadraw(49)

                    s6shot.Text = loadraw(50)
                    s6plus.Text = loadraw(51)
                    If loadraw(52).Length > 0 Then
                        s6pim.Text = Math.Round(loadraw(52) / (82 / CInt(loadraw(4))), 0, MidpointRounding.AwayFromZero)
                    Else

                        s6pim.Text = loadraw(52)
                    End If

                    s7name.Text = loadraw(53)
                    s7line.SelectedItem = loadraw(54)

                    s7shot.Text = loadraw(55)
                    s7plus.Text = loadraw(56)
                    If loadraw(57).Length > 0 Then
                        s7pim.Text = Math.Round(loadraw(57) / (82 / CInt(loadraw(4))), 0, MidpointRounding.AwayFromZero)
                    Else

                        s7pim.Text = loadraw(57)
                    End If

                    s8name.Text = loadraw(58)
                    s8line.SelectedItem = loadraw(59)

                    s8shot.Text = loadraw(60)
                    s8plus.Text = loadraw(61)
                    If loadraw(62).Length > 0 Then
                        s8pim.Text = Math.Round(loadraw(62) / (82 / CInt(loadraw(4))), 0, MidpointRounding.AwayFromZero)
                    Else

                        s8pim.Text = loadraw(62)
                    End If

                    s9name.Text = loadraw(63)
                    s9line.SelectedItem = loadraw(64)

                    s9shot.Text = loadraw(65)
                    s9plus.Text = loadraw(66)
                    If loadraw(67).Length > 0 Then
                        s9pim.Text = Math.Round(loadraw(67) / (82 / CInt(loadraw(4))), 0, MidpointRounding.AwayFromZero)
                    Else

                        s9pim.Text = loadraw(67)
                    End If

                    s10name.Text = loadraw(68)
                    s10line.SelectedItem = loadraw(69)

                    s10shot.Text = loadraw(70)
                    s10plus.Text = loadraw(71)
                    If loadraw(72).Length > 0 Then
                        s10pim.Text = Math.Round(loadraw(72) / (82 / CInt(loadraw(4))), 0, MidpointRounding.AwayFromZero)
                    Else

                        s10pim.Text = loadraw(72)
                    End If

                    s11name.Text = loadraw(73)
                    s11line.SelectedItem = loadraw(74)

                    s11shot.Text = loadraw(75)
                    s11plus.Text = loadraw(76)
                    If loadraw(77).Length > 0 Then
                        s11pim.Text = Math.Round(loadraw(77) / (82 / CInt(loadraw(4))), 0, MidpointRounding.AwayFromZero)
                    Else

                        s11pim.Text = loadraw(77)
                    End If

                    s12name.Text = loadraw(78)
                    s12line.SelectedItem = loadraw(79)

                    s12shot.Text = loadraw(80)
                    s12plus.Text = loadraw(81)
                    If loadraw(82).Length > 0 Then
                        s12pim.Text = Math.Round(loadraw(82) / (82 / CInt(loadraw(4))), 0, MidpointRounding.AwayFromZero)
                    Else

                        s12pim.Text = loadraw(82)
                    End If

                    s13name.Text = loadraw(83)
                    s13line.SelectedItem = loadraw(84)

                    s13shot.Text = loadraw(85)
                    s13plus.Text = loadraw(86)
                    If loadraw(87).Length > 0 Then
                        s13pim.Text = Math.Round(loadraw(87) / (82 / CInt(loadraw(4))), 0, MidpointRounding.AwayFromZero)
                    Else

                        s13pim.Text = loadraw(87)
                    End If

                    s14name.Text = loadraw(88)
                    s14line.SelectedItem = loadraw(89)

                    s14shot.Text = loadraw(90)
                    s14plus.Text = loadraw(91)
                    If loadraw(92).Length > 0 Then
                        s14pim.Text = Math.Round(loadraw(92) / (82 / CInt(loadraw(4))), 0, MidpointRounding.AwayFromZero)
                    Else

                        s14pim.Text = loadraw(92)
                    End If

                    s15name.Text = loadraw(93)
                    s15line.SelectedItem = loadraw(94)

                    s15shot.Text = loadraw(95)
                    s15plus.Text = loadraw(96)
                    If loadraw(97).Length > 0 Then
                        s15pim.Text = Math.Round(loadraw(97) / (82 / CInt(loadraw(4))), 0, MidpointRounding.AwayFromZero)
                    Else

                        s15pim.Text = loadraw(97)
                    End If

                    s16name.Text = loadraw(98)
                    s16line.SelectedItem = loadraw(99)

                    s16shot.Text = loadraw(100)
                    s16plus.Text = loadraw(101)
                    If loadraw(102).Length > 0 Then
                        s16pim.Text = Math.Round(loadraw(102) / (82 / CInt(loadraw(4))), 0, MidpointRounding.AwayFromZero)
                    Else

                        s16pim.Text = loadraw(102)
                    End If

                    s17name.Text = loadraw(103)
                    s17line.SelectedItem = loadraw(104)

                    s17shot.Text = loadraw(105)
                    s17plus.Text = loadraw(106)
                    If loadraw(107).Length > 0 Then
                        s17pim.Text = Math.Round(loadraw(107) / (82 / CInt(loadraw(4))), 0, MidpointRounding.AwayFromZero)
                    Else

                        s17pim.Text = loadraw(107)
                    End If

                    s18name.Text = loadraw(108)
                    s18line.SelectedItem = loadraw(109)

                    s18shot.Text = loadraw(110)
                    s18plus.Text = loadraw(111)
                    If loadraw(112).Length > 0 Then
                        s18pim.Text = Math.Round(loadraw(112) / (82 / CInt(loadraw(4))), 0, MidpointRounding.AwayFromZero)
                    Else

                        s18pim.Text = loadraw(112)
                    End If

                    s19name.Text = loadraw(113)
                    s19line.SelectedItem = loadraw(114)

                    s19shot.Text = loadraw(115)
                    s19plus.Text = loadraw(116)
                    If loadraw(117).Length > 0 Then
                        s19pim.Text = Math.Round(loadraw(117) / (82 / CInt(loadraw(4))), 0, MidpointRounding.AwayFromZero)
                    Else

                        s19pim.Text = loadraw(117)
                    End If

                    s20name.Text = loadraw(118)
                    s20line.SelectedItem = loadraw(119)

                    s20shot.Text = loadraw(120)
                    s20plus.Text = loadraw(121)
                    If loadraw(122).Length > 0 Then
                        ' Same scaling as for skater 1; each of the twenty copies has to be
                        ' changed together if the formula changes.
                        s20pim.Text = Math.Round(loadraw(122) / (82 / CInt(loadraw(4))), 0, MidpointRounding.AwayFromZero)
                    Else

                        s20pim.Text = loadraw(122)
                    End If



                    ' Goalies take two fields each (name, save value) from index 123, so goalie 3
                    ' uses 127–128.
                    g1name.Text = loadraw(123)

                    ' The stored save value is turned into the displayed figure 88 minus the
                    ' stored number, so "2" shows 86, "0" shows 88 and "-8" shows 96. A single
                    ' space stays a space. Any other text, such as "3" or "", matches no branch
                    ' and leaves g1save showing whatever it already held.
                    If loadraw(124) = " " Then
                        g1save.Text = " "
                    ElseIf loadraw(124) = "2" Then
                        g1save.Text = "86"
                    ElseIf loadraw(124) = "1" Then
                        g1save.Text = "87"
                    ElseIf loadraw(124) = "0" Then
                        g1save.Text = "88"
                    ElseIf loadraw(124) = "-1" Then
                        g1save.Text = "89"
                    ElseIf loadraw(124) = "-2" Then
                        g1save.Text = "90"
                    ElseIf loadraw(124) = "-3" Then
                        g1save.Text = "91"
                    ElseIf loadraw(124) = "-4" Then
                        g1save.Text = "92"
                    ElseIf loadraw(124) = "-5" Then
                        g1save.Text = "93"
                    ElseIf loadraw(124) = "-6" Then
                        g1save.Text = "94"
                    ElseIf loadraw(124) = "-7" Then
                        g1save.Text = "95"
                    ElseIf loadraw(124) = "-8" Then
                        g1save.Text = "96"
                    End If
                    g2name.Text = loadraw(125)
                    ' Same table as goalie 1; the three tables have to stay identical.
                    If loadraw(126) = " " Then
                        g2save.Text = " "
                    ElseIf loadraw(126) = "2" Then
                        g2save.Text = "86"
                    ElseIf loadraw(126) = "1" Then
                        g2save.Text = "87"
                    ElseIf loadraw(126) = "0" Then
                        g2save.Text = "88"
                    ElseIf loadraw(126) = "-1" Then
                        g2save.Text = "89"
                    ElseIf loadraw(126) = "-2" Then
                        g2save.Text = "90"
                    ElseIf loadraw(126) = "-3" Then
                        g2save.Text = "91"
                    ElseIf loadraw(126) = "-4" Then
                        g2save.Text = "92"
                    ElseIf loadraw(126) = "-5" Then
                        g2save.Text = "93"
                    ElseIf loadraw(126) = "-6" Then
                        g2save.Text = "94"
                    ElseIf loadraw(126) = "-7" Then
                        g2save.Text = "95"
                    ElseIf loadraw(126) = "-8" Then
                        g2save.Text = "96"
                    End If

                    g3name.Text = loadraw(127)
                    ' Same table again for goalie 3.
                    If loadraw(128) = " " Then
                        g3save.Text = " "
                    ElseIf loadraw(128) = "2" Then
                        g3save.Text = "86"
                    ElseIf loadraw(128) = "1" Then
                        g3save.Text = "87"
                    ElseIf loadraw(128) = "0" Then
                        g3save.Text = "88"
                    ElseIf loadraw(128) = "-1" Then
                        g3save.Text = "89"
                    ElseIf loadraw(128) = "-2" Then
                        g3save.Text = "90"
                    ElseIf loadraw(128) = "-3" Then
                        g3save.Text = "91"
                    ElseIf loadraw(128) = "-4" Then
                        g3save.Text = "92"
                    ElseIf loadraw(128) = "-5" Then
                        g3save.Text = "93"
                    ElseIf loadraw(128) = "-6" Then
                        g3save.Text = "94"
                    ElseIf loadraw(128) = "-7" Then
                        g3save.Text = "95"
                    ElseIf loadraw(128) = "-8" Then
                        g3save.Text = "96"
                    End If
                    pxpname.Text = loadraw(129)
                    ' The stored value is offset by 9 for display, so a stored "3" shows as 12.
                    teampp.Text = CInt(loadraw(130)) + 9


                    ' Points for the twenty skaters, in the same order as the skater blocks above.
                    s1points.Text = loadraw(131)
                    s2points.Text = loadraw(132)
                    s3points.Text = loadraw(133)
                    s4points.Text = loadraw(134)
                    s5points.Text = loadraw(135)
                    s6points.Text = loadraw(136)
                    s7points.Text = loadraw(137)
                    s8points.Text = loadraw(138)
                    s9points.Text = loadraw(139)
                    s10points.Text = loadraw(140)
                    s11points.Text = loadraw(141)
                    s12points.Text = loadraw(142)
                    s13points.Text = loadraw(143)
                    s14points.Text = loadraw(144)
                    s15points.Text = loadraw(145)
                    s16points.Text = loadraw(146)
                    s17points.Text = loadraw(147)
                    s18points.Text = loadraw(148)
                    s19points.Text = loadraw(149)
                    s20points.Text = loadraw(150)
                    ' Games played for the three goalies, followed by arena capacity and
                    ' attendance.
                    g1gp.Text = loadraw(151)
                    g2gp.Text = loadraw(152)
                    g3gp.Text = loadraw(153)
                    ArenaCapacity.Text = loadraw(154)
                    ArenaAttendance.Text = loadraw(155)
                    ' The text is converted to an integer index, so it has to fall within
                    ' Playlevel's item range.
                    Playlevel.SelectedIndex = loadraw(156)
                    ' The selector is rebuilt with only road and home entries, and HasThird starts
                    ' cleared, so nothing from a previous load carries into a file without a third
                    ' jersey.
                    jerseySelector.Items.Clear()
                    jerseySelector.Items.Add("Road jersey")
                    jerseySelector.Items.Add("Home jersey")
                    jerseySelector.SelectedIndex = 0
                    HasThird.Checked = False
                    ' ic is the field count, so this branch needs at least 159 fields. A file with
                    ' 157 or 158 fields takes the Else branch, which drops the third jersey and
                    ' logo and blanks the ages.
                    If ic > 158 Then 'third jersey, bottom logo stuff
                        ' "x" in field 157 marks a file saved without a third jersey; its nine
                        ' colour fields are then not read.
                        If loadraw(157) <> "x" Then

                            TcolorR.Text = loadraw(157)
                            TcolorG.Text = loadraw(158)
                            TcolorB.Text = loadraw(159)
                            TsweatR.Text = loadraw(160)
                            TsweatG.Text = loadraw(161)
                            TsweatB.Text = loadraw(162)
                            TaccentR.Text = loadraw(163)
                            TaccentG.Text = loadraw(164)
                            TaccentB.Text = loadraw(165)
                            HasThird.Checked = True
                        Else


                            HasThird.Checked = False
                            'order of colors creates a problem
                        End If
                        ' Needs at least 168 fields to read the logo name and the ages. A file
                        ' with 159–167 fields keeps its third jersey data but gets blank ages.
                        If ic > 167 Then
                            If loadraw(166) = "x" Then
                                centerIceImage.Image = Nothing
                                centerIceImage.Visible = False
                                centericelogoforsaving = "x"
                            Else
                                ' The logo name is resolved against the folder that holds the team
                                ' file, so a logo saved next to the file is found wherever that
                                ' folder is moved.
                                If Not System.IO.File.Exists(IO.Path.Combine(New IO.FileInfo(OpenFileDialog1.FileName).DirectoryName, loadraw(166))) Then
                                    centerIceImage.Image = Nothing
                                    centerIceImage.Visible = False
                                    centericelogoforsaving = "x"
                                Else
                                    Dim image As Bitmap = New Bitmap(IO.Path.Combine(New IO.FileInfo(OpenFileDialog1.FileName).DirectoryName, loadraw(166)))
                                    Dim grayScale As Bitmap = New Bitmap(image.Width, image.Height)
                                    Dim rect As Rectangle = New Rectangle(0, 0, grayScale.Width, grayScale.Height)

                                    ' The matrix passes red, green and blue through unchanged and
                                    ' multiplies alpha by 0.45, so an opaque pixel with alpha 255
                                    ' becomes about 115 and the logo is shown faded.
                                    Dim matrix As Single = 0.45
                                    Dim cm As ColorMatrix = New ColorMatrix(New Single()() _
                                                       {
                                                                   New Single() {1, 0, 0, 0, 0},
                                                                   New Single() {0, 1, 0, 0, 0},
                                                                   New Single() {0, 0, 1, 0, 0},
                                                                   New Single() {0, 0, 0, matrix, 0},
                                                                   New Single() {0, 0, 0, 0, 0}
                                                       })

                                    Dim attributes As New ImageAttributes()
                                    attributes.SetColorMatrix(cm)

                                    Using g As Graphics = Graphics.FromImage(grayScale)
                                        ' Drawing through the attributes applies the matrix; the
                                        ' new bitmap, not the loaded file image, is what the
                                        ' picture box shows.
                                        g.DrawImage(image, rect, 0, 0, image.Width, image.Height, GraphicsUnit.Pixel, attributes)
                                        centerIceImage.Image = grayScale
                                    End Using
                                    centerIceImage.Visible = True
                                    ' Each of the three branches sets centericelogoforsaving,
                                    ' either to the name as read or to "x", so it always matches
                                    ' what is displayed.
                                    centericelogoforsaving = loadraw(166)
                                End If
                            End If
                            ' Twenty skater ages, then three goalie ages, in the same order as the
                            ' skater and goalie blocks.
                            s1age.Text = loadraw(167)
                            s2age.Text = loadraw(168)
                            s3age.Text = loadraw(169)
                            s4age.Text = loadraw(170)
                            s5age.Text = loadraw(171)
                            s6age.Text = loadraw(172)
                            s7age.Text = loadraw(173)
                            s8age.Text = loadraw(174)
                            s9age.Text = loadraw(175)
                            s10age.Text = loadraw(176)

                            s11age.Text = loadraw(177)
                            s12age.Text = loadraw(178)
                            s13age.Text = loadraw(179)
                            s14age.Text = loadraw(180)
                            s15age.Text = loadraw(181)
                            s16age.Text = loadraw(182)
                            s17age.Text = loadraw(183)
                            s18age.Text = loadraw(184)
                            s19age.Text = loadraw(185)
                            s20age.Text = loadraw(186)
                            g1age.Text = loadraw(187)
                            g2age.Text = loadraw(188)
                            g3age.Text = loadraw(189)
                        Else
                            ' Files with 159–167 fields reach this branch and have every age box
                            ' blanked.
                            oldFileNoAges() 'the file did NOT have third jersey, but DID have ages
                        End If
                    Else
                        ' For the shortest layout, the third jersey and logo state is reset
                        ' explicitly, so values from a previously loaded team do not remain.
                        HasThird.Checked = False
                        centerIceImage.Image = Nothing
                        centerIceImage.Visible = False
                        centericelogoforsaving = "x"
                        oldFileNoAges() 'the file did NOT have 3rd jersey or ages
                    End If

                    ' Set only when parsing reaches the end; an exception partway through leaves
                    ' the flag as it was.
                    haveweopened = True
                    ' The selection moves from 0 to 1 after every field is filled, so the final
                    ' selection is the home jersey, and any selection-change handling runs against
                    ' the new values.
                    jerseySelector.SelectedIndex = 1
                Case Else

            End Select

        Else

        End If

    End Sub
    'this subroutine will set all ages to nothing for the "old file's" load
    Public Sub oldFileNoAges()
        ' Both older-layout branches call this, so ages from a previously loaded team never stay
        ' on screen for a file without ages.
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
    End Sub

    Private Sub RsweatR_TextChanged(sender As Object, e As EventArgs) Handles RsweatR.TextChanged
        ' An empty box counts as 0 rather than being converted, which would fail on empty text.
        If RsweatR.Text = "" Then
            RsweatRFINAL = 0
        Else
            ' Values over 255 are capped for the colour, so "300" gives 255, while the box itself
            ' still shows "300".
            If CInt(RsweatR.Text) > 255 Then
                RsweatRFINAL = 255

            Else
                RsweatRFINAL = CInt(RsweatR.Text)
            End If
        End If

        ' Green and blue come from RsweatGFINAL and RsweatBFINAL as last stored, so the preview
        ' mixes this new red with the other two channels as they currently stand.
        roadcolors.BackColor = Color.FromArgb(RsweatRFINAL, RsweatGFINAL, RsweatBFINAL)
        roadcolors.Refresh()
    End Sub


End Class
