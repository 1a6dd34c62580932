Partial Public Class Creator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs in fixed order: fill blanks and clamp every field in place, then run the required-field
    ''' checks, then warn about a thin roster, and only then call saveTheTeam. Fields are rewritten
    ''' even when the save is later refused, so the user sees the filled-in defaults on the form.
    ''' </summary>
    Private Sub savebutton_Click(sender As Object, e As EventArgs) Handles savebutton.Click
        ' Only an empty string or a single space counts as blank here. Blank becomes 0, and
        ' anything above 255 is cut to 255, so each colour channel stays within one byte. With Or,
        ' both comparisons are always evaluated.
        If RsweatR.Text = "" Or RsweatR.Text = " " Then
            ' A blank red channel becomes "0" here, and the ElseIf is then skipped, so CInt is
            ' never given an empty string, which it cannot convert to an integer.
            RsweatR.Text = "0"
        ElseIf CInt(RsweatR.Text) > 255 Then
            ' CInt rounds before the comparison. "300" becomes "255", and "255.6" rounds to 256
            ' and is also replaced by "255". "255.4" rounds to 255, is not above the ceiling, and
            ' stays as typed. Text that is not a number makes CInt throw, so the handler ends
            ' before any later field is touched.
            RsweatR.Text = "255"
        End If

        ' Green follows the red pattern exactly: "256" becomes "255", "128" is left as typed, and
        ' "" becomes "0".
        If RsweatG.Text = "" Or RsweatG.Text = " " Then
            RsweatG.Text = "0"
        ElseIf CInt(RsweatG.Text) > 255 Then
            RsweatG.Text = "255"
        End If

        ' After this block, each sweat channel of the R set holds either "0", "255", or the text
        ' the user typed that passed the ceiling test.
        If RsweatB.Text = "" Or RsweatB.Text = " " Then
            RsweatB.Text = "0"
        ElseIf CInt(RsweatB.Text) > 255 Then
            RsweatB.Text = "255"
        End If

        ' The same 0 default and 255 ceiling apply to all 27 channels (sweat, colour and accent
        ' for the R, T and H sets). Each block touches only its own text box.
        If RcolorR.Text = "" Or RcolorR.Text = " " Then
            ' The colour triple uses the identical test, so an R colour of "" ends as "0" and one
            ' of "999" ends as "255".
            RcolorR.Text = "0"
        ElseIf CInt(RcolorR.Text) > 255 Then
            RcolorR.Text = "255"
        End If

        If RcolorG.Text = "" Or RcolorG.Text = " " Then
            RcolorG.Text = "0"
        ElseIf CInt(RcolorG.Text) > 255 Then
            RcolorG.Text = "255"
        End If

        If RcolorB.Text = "" Or RcolorB.Text = " " Then
            RcolorB.Text = "0"
        ElseIf CInt(RcolorB.Text) > 255 Then
            RcolorB.Text = "255"
        End If

        ' The accent channels finish the R set, and all nine of its boxes are normalised once this
        ' block and the next two run.
        If RaccentR.Text = "" Or RaccentR.Text = " " Then
            RaccentR.Text = "0"
        ElseIf CInt(RaccentR.Text) > 255 Then
            RaccentR.Text = "255"
        End If

        If RaccentG.Text = "" Or RaccentG.Text = " " Then
            RaccentG.Text = "0"
        ElseIf CInt(RaccentG.Text) > 255 Then
            RaccentG.Text = "255"
        End If

        If RaccentB.Text = "" Or RaccentB.Text = " " Then
            RaccentB.Text = "0"
        ElseIf CInt(RaccentB.Text) > 255 Then
            RaccentB.Text = "255"
        End If

        ' The T set begins here and repeats the nine-box pattern of the R set, in the order sweat,
        ' colour, accent.
        If TsweatR.Text = "" Or TsweatR.Text = " " Then
            TsweatR.Text = "0"
        ElseIf CInt(TsweatR.Text) > 255 Then
            TsweatR.Text = "255"
        End If

        If TsweatG.Text = "" Or TsweatG.Text = " " Then
            TsweatG.Text = "0"
        ElseIf CInt(TsweatG.Text) > 255 Then
            TsweatG.Text = "255"
        End If

        If TsweatB.Text = "" Or TsweatB.Text = " " Then
            TsweatB.Text = "0"
        ElseIf CInt(TsweatB.Text) > 255 Then
            TsweatB.Text = "255"
        End If

        If TcolorR.Text = "" Or TcolorR.Text = " " Then
            TcolorR.Text = "0"
        ElseIf CInt(TcolorR.Text) > 255 Then
            TcolorR.Text = "255"
        End If

        If TcolorG.Text = "" Or TcolorG.Text = " " Then
            TcolorG.Text = "0"
        ElseIf CInt(TcolorG.Text) > 255 Then
            TcolorG.Text = "255"
        End If

        If TcolorB.Text = "" Or TcolorB.Text = " " Then
            TcolorB.Text = "0"
        ElseIf CInt(TcolorB.Text) > 255 Then
            TcolorB.Text = "255"
        End If

        If TaccentR.Text = "" Or TaccentR.Text = " " Then
            TaccentR.Text = "0"
        ElseIf CInt(TaccentR.Text) > 255 Then
            TaccentR.Text = "255"
        End If

        If TaccentG.Text = "" Or TaccentG.Text = " " Then
            TaccentG.Text = "0"
        ElseIf CInt(TaccentG.Text) > 255 Then
            TaccentG.Text = "255"
        End If

        If TaccentB.Text = "" Or TaccentB.Text = " " Then
            TaccentB.Text = "0"
        ElseIf CInt(TaccentB.Text) > 255 Then
            TaccentB.Text = "255"
        End If

        ' The H set is the last of the three and keeps the same order. Once it finishes, each of
        ' the 27 channel boxes holds non-empty text.
        If HsweatR.Text = "" Or HsweatR.Text = " " Then
            HsweatR.Text = "0"
        ElseIf CInt(HsweatR.Text) > 255 Then
            HsweatR.Text = "255"
        End If

        If HsweatG.Text = "" Or HsweatG.Text = " " Then
            HsweatG.Text = "0"
        ElseIf CInt(HsweatG.Text) > 255 Then
            HsweatG.Text = "255"
        End If

        If HsweatB.Text = "" Or HsweatB.Text = " " Then
            HsweatB.Text = "0"
        ElseIf CInt(HsweatB.Text) > 255 Then
            HsweatB.Text = "255"
        End If

        If HcolorR.Text = "" Or HcolorR.Text = " " Then
            HcolorR.Text = "0"
        ElseIf CInt(HcolorR.Text) > 255 Then
            HcolorR.Text = "255"
        End If

        If HcolorG.Text = "" Or HcolorG.Text = " " Then
            HcolorG.Text = "0"
        ElseIf CInt(HcolorG.Text) > 255 Then
            HcolorG.Text = "255"
        End If

        If HcolorB.Text = "" Or HcolorB.Text = " " Then
            HcolorB.Text = "0"
        ElseIf CInt(HcolorB.Text) > 255 Then
            HcolorB.Text = "255"
        End If

        If HaccentR.Text = "" Or HaccentR.Text = " " Then
            HaccentR.Text = "0"
        ElseIf CInt(HaccentR.Text) > 255 Then
            HaccentR.Text = "255"
        End If

        If HaccentG.Text = "" Or HaccentG.Text = " " Then
            HaccentG.Text = "0"
        ElseIf CInt(HaccentG.Text) > 255 Then
            HaccentG.Text = "255"
        End If

        If HaccentB.Text = "" Or HaccentB.Text = " " Then
            HaccentB.Text = "0"
        ElseIf CInt(HaccentB.Text) > 255 Then
            ' This is the last place in the handler where a channel value above 255 is rewritten.
            ' The checks further down never revisit the colour boxes.
            HaccentB.Text = "255"
        End If

        ' Point totals get a 0 default but no range limit.
        If s1points.Text = "" Or s1points.Text = " " Then s1points.Text = "0"
        ' Each points line is a single If with no ElseIf, so CInt is never called on these fields.
        ' Any non-blank text, numeric or not, is left exactly as typed.
        If s2points.Text = "" Or s2points.Text = " " Then s2points.Text = "0"
        If s3points.Text = "" Or s3points.Text = " " Then s3points.Text = "0"
        If s4points.Text = "" Or s4points.Text = " " Then s4points.Text = "0"
        If s5points.Text = "" Or s5points.Text = " " Then s5points.Text = "0"
        If s6points.Text = "" Or s6points.Text = " " Then s6points.Text = "0"
        If s7points.Text = "" Or s7points.Text = " " Then s7points.Text = "0"
        If s8points.Text = "" Or s8points.Text = " " Then s8points.Text = "0"
        If s9points.Text = "" Or s9points.Text = " " Then s9points.Text = "0"
        If s10points.Text = "" Or s10points.Text = " " Then s10points.Text = "0"
        If s11points.Text = "" Or s11points.Text = " " Then s11points.Text = "0"
        If s12points.Text = "" Or s12points.Text = " " Then s12points.Text = "0"
        If s13points.Text = "" Or s13points.Text = " " Then s13points.Text = "0"
        If s14points.Text = "" Or s14points.Text = " " Then s14points.Text = "0"
        If s15points.Text = "" Or s15points.Text = " " Then s15points.Text = "0"
        If s16points.Text = "" Or s16points.Text = " " Then s16points.Text = "0"
        If s17points.Text = "" Or s17points.Text = " " Then s17points.Text = "0"
        If s18points.Text = "" Or s18points.Text = " " Then s18points.Text = "0"
        If s19points.Text = "" Or s19points.Text = " " Then s19points.Text = "0"
        ' Skater 20 is the last points field. After it, all twenty points boxes are non-empty, and
        ' that is the only guarantee this handler makes about them.
        If s20points.Text = "" Or s20points.Text = " " Then s20points.Text = "0"

        ' A blank age is left blank on purpose, so age is the only numeric player field that may
        ' be saved empty. The floor test uses CDbl and the ceiling test uses CInt, so "14.9"
        ' becomes 15, while "75.4" rounds to 75, is not above 75, and is kept as "75.4".
        If s1age.Text = "" Then
        ElseIf CDbl(s1age.Text) < 15 Then
            ' The floor uses CDbl, so a fractional age such as "10.5" is caught and raised to
            ' "15". A negative entry such as "-3" is raised to "15" as well.
            s1age.Text = "15"
        ElseIf CInt(s1age.Text) > 75 Then
            ' Ages above the range are cut: "80" becomes "75". "75.5" also becomes "75", because
            ' CInt rounds it to 76 before the comparison.
            s1age.Text = "75"
        End If

        If s2age.Text = "" Then
        ElseIf CDbl(s2age.Text) < 15 Then
            s2age.Text = "15"
        ElseIf CInt(s2age.Text) > 75 Then
            ' Each age block reads and writes only its own box, so clamping one skater never
            ' changes another.
            s2age.Text = "75"
        End If

        If s3age.Text = "" Then
        ElseIf CDbl(s3age.Text) < 15 Then
            s3age.Text = "15"
        ElseIf CInt(s3age.Text) > 75 Then
            s3age.Text = "75"
        End If

        If s4age.Text = "" Then
        ElseIf CDbl(s4age.Text) < 15 Then
            s4age.Text = "15"
        ElseIf CInt(s4age.Text) > 75 Then
            s4age.Text = "75"
        End If

        If s5age.Text = "" Then
        ElseIf CDbl(s5age.Text) < 15 Then
            s5age.Text = "15"
        ElseIf CInt(s5age.Text) > 75 Then
            s5age.Text = "75"
        End If

        If s6age.Text = "" Then
        ElseIf CDbl(s6age.Text) < 15 Then
            s6age.Text = "15"
        ElseIf CInt(s6age.Text) > 75 Then
            s6age.Text = "75"
        End If

        If s7age.Text = "" Then
        ElseIf CDbl(s7age.Text) < 15 Then
            s7age.Text = "15"
        ElseIf CInt(s7age.Text) > 75 Then
            s7age.Text = "75"
        End If

        If s8age.Text = "" Then
        ElseIf CDbl(s8age.Text) < 15 Then
            s8age.Text = "15"
        ElseIf CInt(s8age.Text) > 75 Then
            s8age.Text = "75"
        End If

        If s9age.Text = "" Then
        ElseIf CDbl(s9age.Text) < 15 Then
            s9age.Text = "15"
        ElseIf CInt(s9age.Text) > 75 Then
            s9age.Text = "75"
        End If

        If s10age.Text = "" Then
        ElseIf CDbl(s10age.Text) < 15 Then
            s10age.Text = "15"
        ElseIf CInt(s10age.Text) > 75 Then
            s10age.Text = "75"
        End If

        If s11age.Text = "" Then
        ElseIf CDbl(s11age.Text) < 15 Then
            s11age.Text = "15"
        ElseIf CInt(s11age.Text) > 75 Then
            s11age.Text = "75"
        End If

        If s12age.Text = "" Then
        ElseIf CDbl(s12age.Text) < 15 Then
            s12age.Text = "15"
        ElseIf CInt(s12age.Text) > 75 Then
            s12age.Text = "75"
        End If

        If s13age.Text = "" Then
        ElseIf CDbl(s13age.Text) < 15 Then
            s13age.Text = "15"
        ElseIf CInt(s13age.Text) > 75 Then
            s13age.Text = "75"
        End If

        If s14age.Text = "" Then
        ElseIf CDbl(s14age.Text) < 15 Then
            s14age.Text = "15"
        ElseIf CInt(s14age.Text) > 75 Then
            s14age.Text = "75"
        End If

        If s15age.Text = "" Then
        ElseIf CDbl(s15age.Text) < 15 Then
            s15age.Text = "15"
        ElseIf CInt(s15age.Text) > 75 Then
            s15age.Text = "75"
        End If

        If s16age.Text = "" Then
        ElseIf CDbl(s16age.Text) < 15 Then
            s16age.Text = "15"
        ElseIf CInt(s16age.Text) > 75 Then
            s16age.Text = "75"
        End If

        If s17age.Text = "" Then
        ElseIf CDbl(s17age.Text) < 15 Then
            s17age.Text = "15"
        ElseIf CInt(s17age.Text) > 75 Then
            s17age.Text = "75"
        End If

        If s18age.Text = "" Then
        ElseIf CDbl(s18age.Text) < 15 Then
            s18age.Text = "15"
        ElseIf CInt(s18age.Text) > 75 Then
            s18age.Text = "75"
        End If

        If s19age.Text = "" Then
        ElseIf CDbl(s19age.Text) < 15 Then
            s19age.Text = "15"
        ElseIf CInt(s19age.Text) > 75 Then
            s19age.Text = "75"
        End If

        If s20age.Text = "" Then
        ElseIf CDbl(s20age.Text) < 15 Then
            s20age.Text = "15"
        ElseIf CInt(s20age.Text) > 75 Then
            ' Skater 20 closes the skater age blocks. Text that is neither blank nor a number
            ' makes CDbl throw in its own block, so earlier ages have already been rewritten by
            ' then while later fields have not.
            s20age.Text = "75"
        End If

        ' Goalie ages follow the same 15 to 75 rule as skater ages.
        If g1age.Text = "" Then
        ElseIf CDbl(g1age.Text) < 15 Then
            ' A goalie age of "12" becomes "15" here, and one of "90" becomes "75" in the ElseIf
            ' just below.
            g1age.Text = "15"
        ElseIf CInt(g1age.Text) > 75 Then
            g1age.Text = "75"
        End If

        If g2age.Text = "" Then
        ElseIf CDbl(g2age.Text) < 15 Then
            g2age.Text = "15"
        ElseIf CInt(g2age.Text) > 75 Then
            g2age.Text = "75"
        End If

        If g3age.Text = "" Then
        ElseIf CDbl(g3age.Text) < 15 Then
            g3age.Text = "15"
        ElseIf CInt(g3age.Text) > 75 Then
            ' The third goalie is the last age field handled. A blank goalie age, like a blank
            ' skater age, is left empty.
            g3age.Text = "75"
        End If

        ' Filling blanks with 0 here comes before the IsNumeric checks further down, so those
        ' checks reject only text that is not a number, never an empty field.
        If s1plus.Text = "" Or s1plus.Text = " " Then s1plus.Text = "0"
        ' These boxes are only defaulted, never converted. Text such as "abc" therefore reaches
        ' the IsNumeric checks below and produces a message instead of an exception.
        If s2plus.Text = "" Or s2plus.Text = " " Then s2plus.Text = "0"
        If s3plus.Text = "" Or s3plus.Text = " " Then s3plus.Text = "0"
        If s4plus.Text = "" Or s4plus.Text = " " Then s4plus.Text = "0"
        If s5plus.Text = "" Or s5plus.Text = " " Then s5plus.Text = "0"

        If s6plus.Text = "" Or s6plus.Text = " " Then s6plus.Text = "0"
        If s7plus.Text = "" Or s7plus.Text = " " Then s7plus.Text = "0"
        If s8plus.Text = "" Or s8plus.Text = " " Then s8plus.Text = "0"
        If s9plus.Text = "" Or s9plus.Text = " " Then s9plus.Text = "0"
        If s10plus.Text = "" Or s10plus.Text = " " Then s10plus.Text = "0"

        If s11plus.Text = "" Or s11plus.Text = " " Then s11plus.Text = "0"
        If s12plus.Text = "" Or s12plus.Text = " " Then s12plus.Text = "0"
        If s13plus.Text = "" Or s13plus.Text = " " Then s13plus.Text = "0"
        If s14plus.Text = "" Or s14plus.Text = " " Then s14plus.Text = "0"
        If s15plus.Text = "" Or s15plus.Text = " " Then s15plus.Text = "0"

        If s16plus.Text = "" Or s16plus.Text = " " Then s16plus.Text = "0"
        If s17plus.Text = "" Or s17plus.Text = " " Then s17plus.Text = "0"
        If s18plus.Text = "" Or s18plus.Text = " " Then s18plus.Text = "0"
        If s19plus.Text = "" Or s19plus.Text = " " Then s19plus.Text = "0"
        If s20plus.Text = "" Or s20plus.Text = " " Then s20plus.Text = "0"

        ' Like points, these fields get a 0 default and no upper limit.
        If s1pim.Text = "" Or s1pim.Text = " " Then s1pim.Text = "0"
        ' Unlike the plus boxes, these are never tested with IsNumeric later in the handler, so
        ' non-numeric text in them produces no message here.
        If s2pim.Text = "" Or s2pim.Text = " " Then s2pim.Text = "0"
        If s3pim.Text = "" Or s3pim.Text = " " Then s3pim.Text = "0"
        If s4pim.Text = "" Or s4pim.Text = " " Then s4pim.Text = "0"
        If s5pim.Text = "" Or s5pim.Text = " " Then s5pim.Text = "0"

        If s6pim.Text = "" Or s6pim.Text = " " Then s6pim.Text = "0"
        If s7pim.Text = "" Or s7pim.Text = " " Then s7pim.Text = "0"
        If s8pim.Text = "" Or s8pim.Text = " " Then s8pim.Text = "0"
        If s9pim.Text = "" Or s9pim.Text = " " Then s9pim.Text = "0"
        If s10pim.Text = "" Or s10pim.Text = " " Then s10pim.Text = "0"

        If s11pim.Text = "" Or s11pim.Text = " " Then s11pim.Text = "0"
        If s12pim.Text = "" Or s12pim.Text = " " Then s12pim.Text = "0"
        If s13pim.Text = "" Or s13pim.Text = " " Then s13pim.Text = "0"
        If s14pim.Text = "" Or s14pim.Text = " " Then s14pim.Text = "0"
        If s15pim.Text = "" Or s15pim.Text = " " Then s15pim.Text = "0"

        If s16pim.Text = "" Or s16pim.Text = " " Then s16pim.Text = "0"
        If s17pim.Text = "" Or s17pim.Text = " " Then s17pim.Text = "0"
        If s18pim.Text = "" Or s18pim.Text = " " Then s18pim.Text = "0"
        If s19pim.Text = "" Or s19pim.Text = " " Then s19pim.Text = "0"
        If s20pim.Text = "" Or s20pim.Text = " " Then s20pim.Text = "0"

        ' A blank becomes 0 and the value is capped at 39.
        If teampp.Text = "" Or teampp.Text = " " Then
            ' teampp is a single value, not one per player. "45" becomes "39". As with the colour
            ' channels, CInt rounding keeps "39.4" as typed, while "39.5" rounds to 40 and becomes
            ' "39".
            teampp.Text = "0"
        ElseIf CInt(teampp.Text) > 39 Then
            teampp.Text = "39"
        End If

        ' Games-played fields get a 0 default and no limit.
        If g1gp.Text = "" Or g1gp.Text = " " Then g1gp.Text = "0"
        ' Like the points boxes, these three are only defaulted and never converted, so they
        ' cannot throw here.
        If g2gp.Text = "" Or g2gp.Text = " " Then g2gp.Text = "0"
        If g3gp.Text = "" Or g3gp.Text = " " Then g3gp.Text = "0"

        ' Save values are capped at 100, and a blank becomes 0.
        If g1save.Text = "" Or g1save.Text = " " Then
            ' Only the three goalie slots have this value. "120" becomes "100", and non-numeric
            ' text makes CInt throw in the ElseIf.
            g1save.Text = "0"
        ElseIf CInt(g1save.Text) > 100 Then
            g1save.Text = "100"
        End If

        If g2save.Text = "" Or g2save.Text = " " Then
            g2save.Text = "0"
        ElseIf CInt(g2save.Text) > 100 Then
            g2save.Text = "100"
        End If

        If g3save.Text = "" Or g3save.Text = " " Then
            g3save.Text = "0"
        ElseIf CInt(g3save.Text) > 100 Then
            g3save.Text = "100"
        End If

        ' Shot values are capped at 19, and a blank becomes 0, for all 20 skaters.
        If s1shot.Text = "" Or s1shot.Text = " " Then
            s1shot.Text = "0"
        ElseIf CInt(s1shot.Text) > 19 Then
            ' For example, "25" becomes "19". "18.6" rounds to 19, is not above 19, and stays as
            ' typed.
            s1shot.Text = "19"
        End If

        If s2shot.Text = "" Or s2shot.Text = " " Then
            s2shot.Text = "0"
        ElseIf CInt(s2shot.Text) > 19 Then
            s2shot.Text = "19"
        End If

        If s3shot.Text = "" Or s3shot.Text = " " Then
            s3shot.Text = "0"
        ElseIf CInt(s3shot.Text) > 19 Then
            s3shot.Text = "19"
        End If

        If s4shot.Text = "" Or s4shot.Text = " " Then
            s4shot.Text = "0"
        ElseIf CInt(s4shot.Text) > 19 Then
            s4shot.Text = "19"
        End If

        If s5shot.Text = "" Or s5shot.Text = " " Then
            s5shot.Text = "0"
        ElseIf CInt(s5shot.Text) > 19 Then
            s5shot.Text = "19"
        End If

        If s6shot.Text = "" Or s6shot.Text = " " Then
            s6shot.Text = "0"
        ElseIf CInt(s6shot.Text) > 19 Then
            s6shot.Text = "19"
        End If

        If s7shot.Text = "" Or s7shot.Text = " " Then
            s7shot.Text = "0"
        ElseIf CInt(s7shot.Text) > 19 Then
            s7shot.Text = "19"
        End If

        If s8shot.Text = "" Or s8shot.Text = " " Then
            s8shot.Text = "0"
        ElseIf CInt(s8shot.Text) > 19 Then
            s8shot.Text = "19"
        End If

        If s9shot.Text = "" Or s9shot.Text = " " Then
            s9shot.Text = "0"
        ElseIf CInt(s9shot.Text) > 19 Then
            s9shot.Text = "19"
        End If

        If s10shot.Text = "" Or s10shot.Text = " " Then
            s10shot.Text = "0"
        ElseIf CInt(s10shot.Text) > 19 Then
            s10shot.Text = "19"
        End If

        If s11shot.Text = "" Or s11shot.Text = " " Then
            s11shot.Text = "0"
        ElseIf CInt(s11shot.Text) > 19 Then
            s11shot.Text = "19"
        End If

        If s12shot.Text = "" Or s12shot.Text = " " Then
            s12shot.Text = "0"
        ElseIf CInt(s12shot.Text) > 19 Then
            s12shot.Text = "19"
        End If

        If s13shot.Text = "" Or s13shot.Text = " " Then
            s13shot.Text = "0"
        ElseIf CInt(s13shot.Text) > 19 Then
            s13shot.Text = "19"
        End If

        If s14shot.Text = "" Or s14shot.Text = " " Then
            s14shot.Text = "0"
        ElseIf CInt(s14shot.Text) > 19 Then
            s14shot.Text = "19"
        End If

        If s15shot.Text = "" Or s15shot.Text = " " Then
            s15shot.Text = "0"
        ElseIf CInt(s15shot.Text) > 19 Then
            s15shot.Text = "19"
        End If

        If s16shot.Text = "" Or s16shot.Text = " " Then
            s16shot.Text = "0"
        ElseIf CInt(s16shot.Text) > 19 Then
            s16shot.Text = "19"
        End If

        If s17shot.Text = "" Or s17shot.Text = " " Then
            s17shot.Text = "0"
        ElseIf CInt(s17shot.Text) > 19 Then
            s17shot.Text = "19"
        End If

        If s18shot.Text = "" Or s18shot.Text = " " Then
            s18shot.Text = "0"
        ElseIf CInt(s18shot.Text) > 19 Then
            s18shot.Text = "19"
        End If

        If s19shot.Text = "" Or s19shot.Text = " " Then
            s19shot.Text = "0"
        ElseIf CInt(s19shot.Text) > 19 Then
            s19shot.Text = "19"
        End If

        If s20shot.Text = "" Or s20shot.Text = " " Then
            s20shot.Text = "0"
        ElseIf CInt(s20shot.Text) > 19 Then
            ' This is the last numeric rewrite. From here on the handler only normalises names,
            ' counts blanks and validates.
            s20shot.Text = "19"
        End If
        ' An empty name is turned into a single space. The counting below and the goalie check
        ' test only for " ", so this step must stay ahead of them or empty names would go
        ' uncounted.
        If s1name.Text = "" Then s1name.Text = " "
        If s2name.Text = "" Then s2name.Text = " "
        If s3name.Text = "" Then s3name.Text = " "
        If s4name.Text = "" Then s4name.Text = " "
        If s5name.Text = "" Then s5name.Text = " "

        If s6name.Text = "" Then s6name.Text = " "
        If s7name.Text = "" Then s7name.Text = " "
        If s8name.Text = "" Then s8name.Text = " "
        If s9name.Text = "" Then s9name.Text = " "
        If s10name.Text = "" Then s10name.Text = " "

        If s11name.Text = "" Then s11name.Text = " "
        If s12name.Text = "" Then s12name.Text = " "
        If s13name.Text = "" Then s13name.Text = " "
        If s14name.Text = "" Then s14name.Text = " "
        If s15name.Text = "" Then s15name.Text = " "

        If s16name.Text = "" Then s16name.Text = " "
        If s17name.Text = "" Then s17name.Text = " "
        If s18name.Text = "" Then s18name.Text = " "
        If s19name.Text = "" Then s19name.Text = " "
        ' After skater 20, every name that was empty now reads " ". A name typed as several spaces
        ' is left alone and, since it does not equal " ", is not counted as blank below.
        If s20name.Text = "" Then s20name.Text = " "

        ' Goalie names are set to " " in the same way, so the all-goalies-missing test can compare
        ' against one value.
        If g2name.Text = "" Then g2name.Text = " "
        ' The lines run g2, g1, g3. Each touches only its own box, so their order has no effect on
        ' the result.
        If g1name.Text = "" Then g1name.Text = " "
        If g3name.Text = "" Then g3name.Text = " "

        ' namematchcounter1 counts blank names among skaters 1 to 10, and namematchcounter2 counts
        ' them among skaters 11 to 20. Each can range from 0 to 10.
        Dim namematchcounter1 As Integer = 0
        Dim namematchcounter2 As Integer = 0

        ' Example: if skaters 1 to 4 have names and 5 to 10 are blank, namematchcounter1 ends at
        ' 6. That is above 5 and later triggers the roster warning. With exactly 5 blanks it ends
        ' at 5, and no warning is shown for this half.
        If s1name.Text = " " Then namematchcounter1 += 1
        If s2name.Text = " " Then namematchcounter1 += 1
        If s3name.Text = " " Then namematchcounter1 += 1
        If s4name.Text = " " Then namematchcounter1 += 1
        If s5name.Text = " " Then namematchcounter1 += 1

        If s6name.Text = " " Then namematchcounter1 += 1
        If s7name.Text = " " Then namematchcounter1 += 1
        If s8name.Text = " " Then namematchcounter1 += 1
        If s9name.Text = " " Then namematchcounter1 += 1
        If s10name.Text = " " Then namematchcounter1 += 1

        ' The second half is counted separately. Five blanks in each half, 10 in total, passes the
        ' later test, while 6 blanks in either half alone fails it.
        If s11name.Text = " " Then namematchcounter2 += 1
        If s12name.Text = " " Then namematchcounter2 += 1
        If s13name.Text = " " Then namematchcounter2 += 1
        If s14name.Text = " " Then namematchcounter2 += 1
        If s15name.Text = " " Then namematchcounter2 += 1

        If s16name.Text = " " Then namematchcounter2 += 1
        If s17name.Text = " " Then namematchcounter2 += 1
        If s18name.Text = " " Then namematchcounter2 += 1
        If s19name.Text = " " Then namematchcounter2 += 1
        If s20name.Text = " " Then namematchcounter2 += 1

        ' This is one ElseIf chain, so the user sees only the first problem found, and nothing is
        ' saved until it is corrected and Save is pressed again. The name and abbreviation fields
        ' use the same "" or " " test for blank as the numeric fields.
        If Teamname.Text = "" Or Teamname.Text = " " Then
            ' The result of an OkOnly prompt is stored in a local but never read. The message only
            ' informs, and control then leaves the If chain without saving.
            Dim MessageBox = MsgBox("Please name the team.", MsgBoxStyle.OkOnly, "PELNORIX Hockey")
        ElseIf Teamabb.Text = "" Or Teamabb.Text = " " Then
            Dim MessageBox = MsgBox("Please add a team abbreviation.", MsgBoxStyle.OkOnly, "PELNORIX Hockey")
        ElseIf Leagueabb.Text = "" Or Leagueabb.Text = " " Then
            Dim MessageBox = MsgBox("Please add a league (NHL/CCHL/etc).", MsgBoxStyle.OkOnly, "PELNORIX Hockey")
        ElseIf arenaname.Text = "" Or arenaname.Text = " " Then
            Dim MessageBox = MsgBox("Please name the arena.", MsgBoxStyle.OkOnly, "PELNORIX Hockey")
        ElseIf pxpname.Text = "" Or pxpname.Text = " " Then
            ' Like the team name, abbreviation, league and arena checks, this field is tested only
            ' for "" or " ", so any other text passes, including several spaces.
            Dim MessageBox = MsgBox("Please add a play-by-play name for your team. Here's an example of usage: 'Penalty coming on Colorado...'", MsgBoxStyle.OkOnly, "PELNORIX Hockey")
        ElseIf line1builder <> 5 Or line2builder <> 5 Or line3builder <> 5 Or line4builder <> 5 Then
            ' line1builder through line4builder are not declared in this handler. Each must equal
            ' exactly 5, so a value of 4 or 6 in any of them stops the save. This test comes
            ' before the plus tests, so a lines problem is reported first even when the plus data
            ' is also wrong.
            Dim MessageBox = MsgBox("There is a problem with your lines.  See the red text for help.", MsgBoxStyle.OkOnly, "PELNORIX Hockey")
        ElseIf Not IsNumeric(s1plus.Text) Or Not IsNumeric(s2plus.Text) Or Not IsNumeric(s3plus.Text) Or Not IsNumeric(s4plus.Text) Or Not IsNumeric(s5plus.Text) Or Not IsNumeric(s6plus.Text) Or Not IsNumeric(s7plus.Text) Or Not IsNumeric(s8plus.Text) Or Not IsNumeric(s9plus.Text) Or Not IsNumeric(s10plus.Text) Then
            ' IsNumeric accepts "-10" and "3", and a box left empty was already filled with "0",
            ' so it passes. Text such as "abc" fails. Because the tests are joined with Or, all
            ' ten IsNumeric calls run even after one fails.
            Dim MessageBox = MsgBox("Check your +/- data. Something isn't right in one of those fields. Remember negative +/- has the - on the left, like -10", MsgBoxStyle.OkOnly, "PELNORIX Hockey")
        ElseIf Not IsNumeric(s11plus.Text) Or Not IsNumeric(s12plus.Text) Or Not IsNumeric(s13plus.Text) Or Not IsNumeric(s14plus.Text) Or Not IsNumeric(s15plus.Text) Or Not IsNumeric(s16plus.Text) Or Not IsNumeric(s17plus.Text) Or Not IsNumeric(s18plus.Text) Or Not IsNumeric(s19plus.Text) Or Not IsNumeric(s20plus.Text) Then
            ' Skaters 11 to 20 get their own branch but the same message, so the text alone does
            ' not tell the user which half holds the bad value.
            Dim MessageBox = MsgBox("Check your +/- data. Something isn't right in one of those fields. Remember negative +/- has the - on the left, like -10", MsgBoxStyle.OkOnly, "PELNORIX Hockey")
        ElseIf ArenaAttendance.Text = "" Or ArenaAttendance.Text = " " Then
            ' Attendance and capacity were not defaulted above, so an empty box stops the save
            ' here instead of becoming 0. Both are checked only for blankness, not for being
            ' numeric.
            Dim MessageBox = MsgBox("Please add the team's average attendance.", MsgBoxStyle.OkOnly, "PELNORIX Hockey")
        ElseIf ArenaCapacity.Text = "" Or ArenaCapacity.Text = " " Then
            Dim MessageBox = MsgBox("Please add the arena's hockey capacity.", MsgBoxStyle.OkOnly, "PELNORIX Hockey")
        ElseIf namematchcounter1 > 5 Or namematchcounter2 > 5 Then
            ' With the YesNo style the returned MsgBoxResult matters, unlike in the OkOnly prompts
            ' above. MsgBox blocks until the user answers.
            Dim MessageBox = MsgBox("Are you sure you want to save without enough players? The team can't play until you add at least 5 offensive and 5 defensive players either here or in the player trader later.", MsgBoxStyle.YesNo, "PELNORIX Hockey")
            ' Yes saves at once. Because this is an ElseIf, the goalie test below is never
            ' reached, so a team short on both players and goalies is warned only about players.
            If MessageBox = MsgBoxResult.Yes Then
                ' This is one of three calls to saveTheTeam. In each of them, the form fields have
                ' already been normalised by the steps above.
                saveTheTeam()
            Else
                ' No leaves the form as it is, with the defaults already filled in, and does not
                ' save.
                Exit Sub
            End If
        ElseIf g1name.Text = " " And g2name.Text = " " And g3name.Text = " " Then
            ' Reached only when both halves have at most 5 blank names. All three goalie names
            ' must be " " to trigger this prompt, so one named goalie is enough to skip it.
            Dim MessageBox = MsgBox("Are you sure you want to save without any goalies? The team can't play until you add one later either here or in the player trader.", MsgBoxStyle.YesNo, "PELNORIX Hockey")
            If MessageBox = MsgBoxResult.Yes Then
                saveTheTeam()
            Else
                ' Exiting here has the same effect as falling through to End Sub, because nothing
                ' follows the If chain.
                Exit Sub
            End If
        Else
            ' Reached only when every required-field check passes and neither roster warning
            ' applies.
            saveTheTeam()
        End If
    End Sub

End Class
