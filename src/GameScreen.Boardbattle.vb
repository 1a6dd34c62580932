' Resolves a puck battle along the boards in the game simulation. It moves the puck marker to the
' boards spot of whichever rink area is showing, picks one home and one visitor skater for the
' current zone, and decides who comes away with the puck. The winner comes from checking each
' picked name against its side's four pen-check values and, when neither name matches, from
' comparing the skaters' ratings in column 3 of the lineup grids. The result is written to pxp,
' the marker label takes the winning team's colours, and shared fields such as vpossession,
' puckcarrier, actiondice, blockchance and aftershotbb are set. A closing block then lets play go
' on, forces a clear on the penalty kill, blows a delayed-penalty whistle or hands control to
' Checkclock.
Imports System.Drawing.Drawing2D
Imports System.Media
Partial Public Class GameScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and returns nothing. Every effect lands on form controls and on fields
    ''' shared with the other GameScreen code, so callers must have zone, aftershot, the dice
    ''' indexes and the status arrays in a consistent state first.
    ''' </summary>
    Public Sub Boardbattle()
        ' After a shot (aftershot True), the empty Then branch leaves the marker where it is and
        ' skips the boards sound. zone keeps the value it already had, and that value picks the
        ' grids below.
        If aftershot = True Then
        Else
            ' Each branch tests one rink area's labels, hides that area's other spots, shows only
            ' its boards label and sets zone: 1 and 2 for the v-prefixed areas, 3 and 4 for the
            ' h-prefixed ones. The branches are tested in order, so the first area with any
            ' visible label wins.
            If vhibb.Visible = True Or vhicircle.Visible = True Or vhiwin.Visible = True Or vcrease.Visible = True Then
                ' pxp starts with the carrier's name and a trailing comma. Later outcome text is
                ' appended to finish the sentence.
                pxp.Text = puckcarrier + " is pinned to the boards, "
                vhicircle.Visible = False
                vhiwin.Visible = False
                vcrease.Visible = False
                vhibb.Visible = True
                zone = 1
            ElseIf vlobb.Visible = True Or vlocircle.Visible = True Or vlowin.Visible = True Or vmid.Visible = True Then
                pxp.Text = puckcarrier + " gets pinned in the corner, "
                vlocircle.Visible = False
                vlowin.Visible = False
                vmid.Visible = False
                vlobb.Visible = True
                zone = 1
            ElseIf v2hibb.Visible = True Or v2circlehi.Visible = True Or v2cwinhi.Visible = True Or center.Visible = True Then
                pxp.Text = puckcarrier + " is driven hard into the boards, "
                v2circlehi.Visible = False
                v2cwinhi.Visible = False
                center.Visible = False
                v2hibb.Visible = True
                zone = 2
            ElseIf v2lobb.Visible = True Or v2circlelo.Visible = True Or v2cwinlo.Visible = True Then
                pxp.Text = puckcarrier + " gets pinned on the wall, "
                v2circlelo.Visible = False
                v2cwinlo.Visible = False
                v2lobb.Visible = True
                zone = 2
            ElseIf h3lobb.Visible = True Or h3circlelo.Visible = True Or h3cwinlo.Visible = True Or center.Visible = True Then
                pxp.Text = puckcarrier + " is tied up against the boards, "
                h3circlelo.Visible = False
                h3cwinlo.Visible = False
                center.Visible = False
                h3lobb.Visible = True
                zone = 3
            ElseIf h3hibb.Visible = True Or h3circlehi.Visible = True Or h3cwinhi.Visible = True Then
                pxp.Text = puckcarrier + " is driven into the boards, "
                h3circlehi.Visible = False
                h3cwinhi.Visible = False
                h3hibb.Visible = True
                zone = 3
            ElseIf hhibb.Visible = True Or hhicircle.Visible = True Or hhiwin.Visible = True Or hcrease.Visible = True Then
                pxp.Text = puckcarrier + " is tied up in deep, "
                hhicircle.Visible = False
                hhiwin.Visible = False
                hcrease.Visible = False
                hhibb.Visible = True
                zone = 4
            ElseIf hlobb.Visible = True Or hlocircle.Visible = True Or hlowin.Visible = True Or hmid.Visible = True Then
                pxp.Text = puckcarrier + " gets pinned in the corner, "
                hlocircle.Visible = False
                hlowin.Visible = False
                hmid.Visible = False
                hlobb.Visible = True
                zone = 4
            End If

            ' Played only when the marker was moved, never after a shot.
            Boardhitsound()
        End If

        ' hodiceinfo and vodiceinfo hold the names of the home and visitor skaters picked for the
        ' battle. Everything after this compares, reports and assigns them.
        Dim hodiceinfo As String
        Dim vodiceinfo As String
        ' Zones 1 and 2 pit the home offense against the visitor defense; zones 3 and 4 pit the
        ' home defense against the visitor offense. Column 0 of each grid holds the name, and
        ' yellowdice or whitedice is the row.
        If zone < 3 Then
            hodiceinfo = Homeoffense(0, yellowdice).Value
            vodiceinfo = visitordefense(0, whitedice).Value
            ' A row is skipped when its status is "OUT" or its name starts with a space. The index
            ' steps forward and wraps from 9 back to 0, so starting at yellowdice 8 the rows tried
            ' are 8, 9, 0, 1. The moved index stays in the shared field for later calls.
            If hostatus(yellowdice) = "OUT" Or hodiceinfo.Substring(0, 1) = " " Then
                Do Until hostatus(yellowdice) <> "OUT" And hodiceinfo.Substring(0, 1) <> " "
                    yellowdice = yellowdice + 1
                    If yellowdice = 10 Then
                        yellowdice = 0
                    End If

                    hodiceinfo = Homeoffense(0, yellowdice).Value
                Loop
            End If

            ' Same skip-and-wrap search for the visitor row, using vdstatus and advancing
            ' whitedice.
            If vdstatus(whitedice) = "OUT" Or vodiceinfo.Substring(0, 1) = " " Then
                Do Until vdstatus(whitedice) <> "OUT" And vodiceinfo.Substring(0, 1) <> " "
                    whitedice = whitedice + 1
                    If whitedice = 10 Then
                        whitedice = 0
                    End If

                    vodiceinfo = visitordefense(0, whitedice).Value
                Loop
            End If
        Else
            ' Zones 3 and 4 use the same search, with hdstatus for the home defense and vostatus
            ' for the visitor offense.
            hodiceinfo = Homedefense(0, yellowdice).Value
            vodiceinfo = visitoroffense(0, whitedice).Value
            If hdstatus(yellowdice) = "OUT" Or hodiceinfo.Substring(0, 1) = " " Then
                Do Until hdstatus(yellowdice) <> "OUT" And hodiceinfo.Substring(0, 1) <> " "
                    yellowdice = yellowdice + 1
                    If yellowdice = 10 Then
                        yellowdice = 0
                    End If

                    hodiceinfo = Homedefense(0, yellowdice).Value
                Loop
            End If

            If vostatus(whitedice) = "OUT" Or vodiceinfo.Substring(0, 1) = " " Then
                Do Until vostatus(whitedice) <> "OUT" And vodiceinfo.Substring(0, 1) <> " "
                    whitedice = whitedice + 1
                    If whitedice = 10 Then
                        whitedice = 0
                    End If

                    vodiceinfo = visitoroffense(0, whitedice).Value
                Loop
            End If
        End If

        ' Four outcomes follow: both names match one of their side's four pen-check values, only
        ' the home name matches, only the visitor name matches, or neither matches. Only the last
        ' is decided by ratings.
        If (vodiceinfo = vpen1check Or vodiceinfo = vpen2check Or vodiceinfo = vpen3check Or vodiceinfo = vpen4check) And (hodiceinfo = hpen1check Or hodiceinfo = hpen2check Or hodiceinfo = hpen3check Or hodiceinfo = hpen4check) Then
            ' After a shot, the text replaces pxp. Otherwise it is appended to the pinned line
            ' written above. With a delayed penalty and no shot, nothing is written and
            ' aftershotbb keeps its earlier value.
            If aftershot Then
                pxp.Text = "More players come together, jabbing away at the puck in the corner..."
                ' With aftershotbb True, the closing block does not clear aftershot. Unless the
                ' delayed-penalty whistle is due, it only sets actiondice.
                aftershotbb = True
                Bbsound()
            ElseIf DELAYEDPENALTY = False Then
                pxp.Text = pxp.Text + "but manages to skate away with the puck..."
                aftershotbb = False
            End If

            ' When both names match, the side that already held the puck keeps it and puckcarrier
            ' is left unchanged. Only the marker label is repainted.
            If vpossession = True Then
                SwitchTab1()
                ' The first visible boards label, in this fixed order, gets vraw(1) as its text
                ' and the visitor name label's colours. The same eight-way chain is repeated for
                ' every outcome below, with hraw(1) and homename for the home side.
                If vhibb.Visible = True Then
                    vhibb.Text = vraw(1)
                    vhibb.BackColor = visitorname.BackColor
                    vhibb.ForeColor = visitorname.ForeColor
                ElseIf vlobb.Visible = True Then
                    vlobb.Text = vraw(1)
                    vlobb.BackColor = visitorname.BackColor
                    vlobb.ForeColor = visitorname.ForeColor
                ElseIf v2lobb.Visible = True Then
                    v2lobb.Text = vraw(1)
                    v2lobb.BackColor = visitorname.BackColor
                    v2lobb.ForeColor = visitorname.ForeColor
                ElseIf v2hibb.Visible = True Then
                    v2hibb.Text = vraw(1)
                    v2hibb.BackColor = visitorname.BackColor
                    v2hibb.ForeColor = visitorname.ForeColor
                ElseIf h3lobb.Visible = True Then
                    h3lobb.Text = vraw(1)
                    h3lobb.BackColor = visitorname.BackColor
                    h3lobb.ForeColor = visitorname.ForeColor
                ElseIf h3hibb.Visible = True Then
                    h3hibb.Text = vraw(1)
                    h3hibb.BackColor = visitorname.BackColor
                    h3hibb.ForeColor = visitorname.ForeColor
                ElseIf hhibb.Visible = True Then
                    hhibb.Text = vraw(1)
                    hhibb.BackColor = visitorname.BackColor
                    hhibb.ForeColor = visitorname.ForeColor
                ElseIf hlobb.Visible = True Then
                    hlobb.Text = vraw(1)
                    hlobb.BackColor = visitorname.BackColor
                    hlobb.ForeColor = visitorname.ForeColor
                End If

                ' vpossession is already True here. SwitchTab1 runs a second time and actiondice
                ' asks for the next action roll.
                vpossession = True
                SwitchTab1()
                actiondice = True
            Else
                ' Home keeps the puck, so SwitchTab2 is called and the marker takes the home
                ' colours.
                SwitchTab2()
                If vhibb.Visible = True Then
                    vhibb.Text = hraw(1)
                    vhibb.BackColor = homename.BackColor
                    vhibb.ForeColor = homename.ForeColor
                ElseIf vlobb.Visible = True Then
                    vlobb.Text = hraw(1)
                    vlobb.BackColor = homename.BackColor
                    vlobb.ForeColor = homename.ForeColor
                ElseIf v2lobb.Visible = True Then
                    v2lobb.Text = hraw(1)
                    v2lobb.BackColor = homename.BackColor
                    v2lobb.ForeColor = homename.ForeColor
                ElseIf v2hibb.Visible = True Then
                    v2hibb.Text = hraw(1)
                    v2hibb.BackColor = homename.BackColor
                    v2hibb.ForeColor = homename.ForeColor
                ElseIf h3lobb.Visible = True Then
                    h3lobb.Text = hraw(1)
                    h3lobb.BackColor = homename.BackColor
                    h3lobb.ForeColor = homename.ForeColor
                ElseIf h3hibb.Visible = True Then
                    h3hibb.Text = hraw(1)
                    h3hibb.BackColor = homename.BackColor
                    h3hibb.ForeColor = homename.ForeColor
                ElseIf hhibb.Visible = True Then
                    hhibb.Text = hraw(1)
                    hhibb.BackColor = homename.BackColor
                    hhibb.ForeColor = homename.ForeColor
                ElseIf hlobb.Visible = True Then
                    hlobb.Text = hraw(1)
                    hlobb.BackColor = homename.BackColor
                    hlobb.ForeColor = homename.ForeColor
                End If

                ' vpossession stays False and actiondice is set, so play continues with the home
                ' side in control.
                vpossession = False
                actiondice = True
            End If

            ' Assists are cleared on every outcome of the battle, not only in this branch.
            assist1 = ""
            assist2 = ""
            actiondice = True
        ElseIf vodiceinfo <> vpen1check And vodiceinfo <> vpen2check And vodiceinfo <> vpen3check And vodiceinfo <> vpen4check And (hodiceinfo = hpen1check Or hodiceinfo = hpen2check Or hodiceinfo = hpen3check Or hodiceinfo = hpen4check) Then
            ' delpengo is set on this outcome and the next two, but not when both names match. The
            ' closing block needs it before it can force a clear or blow the delayed-penalty
            ' whistle.
            delpengo = True
            If aftershot Then
                pxp.Text = "Players are fighting for position in the corner..."
                aftershotbb = True
                Bbsound()
            ElseIf DELAYEDPENALTY = False Then
                ' The visitor skater is named in the text and becomes puckcarrier below.
                pxp.Text = pxp.Text + "but " + vodiceinfo + " manages to skate away with the puck..."
                SwitchTab1()
                aftershotbb = False
                ' A visitor win sets blockchance only in zone 4. The home side mirrors this with
                ' zone 1.
                If zone = 4 Then
                    blockchance = True
                Else
                    blockchance = False
                End If
            End If

            assist2 = ""
            assist1 = ""
            ' puckcarrier is replaced even after a shot or under a delayed penalty, when no
            ' winning text was written.
            puckcarrier = vodiceinfo
            If vhibb.Visible = True Then
                vhibb.Text = vraw(1)
                vhibb.BackColor = visitorname.BackColor
                vhibb.ForeColor = visitorname.ForeColor
            ElseIf vlobb.Visible = True Then
                vlobb.Text = vraw(1)
                vlobb.BackColor = visitorname.BackColor
                vlobb.ForeColor = visitorname.ForeColor
            ElseIf v2lobb.Visible = True Then
                v2lobb.Text = vraw(1)
                v2lobb.BackColor = visitorname.BackColor
                v2lobb.ForeColor = visitorname.ForeColor
            ElseIf v2hibb.Visible = True Then
                v2hibb.Text = vraw(1)
                v2hibb.BackColor = visitorname.BackColor
                v2hibb.ForeColor = visitorname.ForeColor
            ElseIf h3lobb.Visible = True Then
                h3lobb.Text = vraw(1)
                h3lobb.BackColor = visitorname.BackColor
                h3lobb.ForeColor = visitorname.ForeColor
            ElseIf h3hibb.Visible = True Then
                h3hibb.Text = vraw(1)
                h3hibb.BackColor = visitorname.BackColor
                h3hibb.ForeColor = visitorname.ForeColor
            ElseIf hhibb.Visible = True Then
                hhibb.Text = vraw(1)
                hhibb.BackColor = visitorname.BackColor
                hhibb.ForeColor = visitorname.ForeColor
            ElseIf hlobb.Visible = True Then
                hlobb.Text = vraw(1)
                hlobb.BackColor = visitorname.BackColor
                hlobb.ForeColor = visitorname.ForeColor
            End If

            vpossession = True
            SwitchTab1()
            actiondice = True
        ElseIf hodiceinfo <> hpen1check And hodiceinfo <> hpen2check And hodiceinfo <> hpen3check And hodiceinfo <> hpen4check And (vodiceinfo = vpen1check Or vodiceinfo = vpen2check Or vodiceinfo = vpen3check Or vodiceinfo = vpen4check) Then
            delpengo = True
            If aftershot Then
                pxp.Text = "Players now fighting HARD for position..."
                Bbsound()
                aftershotbb = True
            ElseIf DELAYEDPENALTY = False Then
                ' The home skater is named here and becomes puckcarrier below. blockchance is set
                ' only when this happens in zone 1.
                pxp.Text = pxp.Text + "but " + hodiceinfo + " manages to skate away with the puck..."
                If zone = 1 Then
                    blockchance = True
                Else
                    blockchance = False
                End If

                SwitchTab2()
                aftershotbb = False
            End If

            assist2 = ""
            assist1 = ""
            puckcarrier = hodiceinfo
            If vhibb.Visible = True Then
                vhibb.Text = hraw(1)
                vhibb.BackColor = homename.BackColor
                vhibb.ForeColor = homename.ForeColor
            ElseIf vlobb.Visible = True Then
                vlobb.Text = hraw(1)
                vlobb.BackColor = homename.BackColor
                vlobb.ForeColor = homename.ForeColor
            ElseIf v2lobb.Visible = True Then
                v2lobb.Text = hraw(1)
                v2lobb.BackColor = homename.BackColor
                v2lobb.ForeColor = homename.ForeColor
            ElseIf v2hibb.Visible = True Then
                v2hibb.Text = hraw(1)
                v2hibb.BackColor = homename.BackColor
                v2hibb.ForeColor = homename.ForeColor
            ElseIf h3lobb.Visible = True Then
                h3lobb.Text = hraw(1)
                h3lobb.BackColor = homename.BackColor
                h3lobb.ForeColor = homename.ForeColor
            ElseIf h3hibb.Visible = True Then
                h3hibb.Text = hraw(1)
                h3hibb.BackColor = homename.BackColor
                h3hibb.ForeColor = homename.ForeColor
            ElseIf hhibb.Visible = True Then
                hhibb.Text = hraw(1)
                hhibb.BackColor = homename.BackColor
                hhibb.ForeColor = homename.ForeColor
            ElseIf hlobb.Visible = True Then
                hlobb.Text = hraw(1)
                hlobb.BackColor = homename.BackColor
                hlobb.ForeColor = homename.ForeColor
            End If

            vpossession = False
            SwitchTab2()
            actiondice = True
        Else
            ' Neither name matches, so the battle is decided on ratings. delpengo and the cleared
            ' assists follow the same rules as the other winning outcomes.
            delpengo = True
            assist1 = ""
            assist2 = ""
            ' bodice first picks one of ten flavour lines, cases 1 through 10. A value outside
            ' that range leaves pxp as it was.
            Dim bodice As Integer = Dice.Next(1, 11)
            ' After a shot, the flavour line replaces pxp and aftershotbb is set. Both rating
            ' branches below reset aftershotbb to False, so this outcome always ends with it
            ' False.
            If aftershot Then
                aftershotbb = True
                Select Case bodice
                    Case 1
                        pxp.Text = vodiceinfo + " and " + hodiceinfo + " scrap for the puck... "
                    Case 2
                        pxp.Text = vodiceinfo + " and " + hodiceinfo + " fight for the puck... "
                    Case 3
                        pxp.Text = vodiceinfo + " and " + hodiceinfo + " fish for the puck... "
                    Case 4
                        pxp.Text = vodiceinfo + " and " + hodiceinfo + " try to get the puck free... "
                    Case 5
                        pxp.Text = vodiceinfo + " and " + hodiceinfo + " battle for the puck... "
                    Case 6
                        pxp.Text = vodiceinfo + " and " + hodiceinfo + " dig for the puck... "
                    Case 7
                        pxp.Text = vodiceinfo + " and " + hodiceinfo + " jab for the puck... "
                    Case 8
                        pxp.Text = vodiceinfo + " and " + hodiceinfo + " hunt for the puck... "
                    Case 9
                        pxp.Text = vodiceinfo + " and " + hodiceinfo + " battle for the puck... "
                    Case 10
                        pxp.Text = vodiceinfo + " and " + hodiceinfo + " wrestle for the puck... "
                End Select
            Else
                Select Case bodice
                    Case 1
                        pxp.Text = pxp.Text + vodiceinfo + " and " + hodiceinfo + " scrap for the puck... "
                    Case 2
                        pxp.Text = pxp.Text + vodiceinfo + " and " + hodiceinfo + " fight for the puck... "
                    Case 3
                        pxp.Text = pxp.Text + vodiceinfo + " and " + hodiceinfo + " fish for the puck... "
                    Case 4
                        pxp.Text = pxp.Text + vodiceinfo + " and " + hodiceinfo + " try to get the puck free... "
                    Case 5
                        pxp.Text = pxp.Text + vodiceinfo + " and " + hodiceinfo + " battle for the puck... "
                    Case 6
                        pxp.Text = pxp.Text + vodiceinfo + " and " + hodiceinfo + " dig for the puck... "
                    Case 7
                        pxp.Text = pxp.Text + vodiceinfo + " and " + hodiceinfo + " jab for the puck... "
                    Case 8
                        pxp.Text = pxp.Text + vodiceinfo + " and " + hodiceinfo + " hunt for the puck... "
                    Case 9
                        pxp.Text = pxp.Text + vodiceinfo + " and " + hodiceinfo + " battle for the puck... "
                    Case 10
                        pxp.Text = pxp.Text + vodiceinfo + " and " + hodiceinfo + " wrestle for the puck... "
                End Select
            End If

            ' Played on every ratings battle, whether or not a shot came before.
            Bbsound()
            ' vrating is column 3 of the first row whose column 0 equals the visitor name. The
            ' search covers defense rows 0 to 9, then offense rows 0 to 8. If none match, offense
            ' row 9 is used without a check. The cell value is converted to Integer implicitly.
            Dim vrating As Integer
            If vodiceinfo = visitordefense(0, 0).Value Then
                vrating = visitordefense(3, 0).Value
            ElseIf vodiceinfo = visitordefense(0, 1).Value Then
                vrating = visitordefense(3, 1).Value
            ElseIf vodiceinfo = visitordefense(0, 2).Value Then
                vrating = visitordefense(3, 2).Value
            ElseIf vodiceinfo = visitordefense(0, 3).Value Then
                vrating = visitordefense(3, 3).Value
            ElseIf vodiceinfo = visitordefense(0, 4).Value Then
                vrating = visitordefense(3, 4).Value
            ElseIf vodiceinfo = visitordefense(0, 5).Value Then
                vrating = visitordefense(3, 5).Value
            ElseIf vodiceinfo = visitordefense(0, 6).Value Then
                vrating = visitordefense(3, 6).Value
            ElseIf vodiceinfo = visitordefense(0, 7).Value Then
                vrating = visitordefense(3, 7).Value
            ElseIf vodiceinfo = visitordefense(0, 8).Value Then
                vrating = visitordefense(3, 8).Value
            ElseIf vodiceinfo = visitordefense(0, 9).Value Then
                vrating = visitordefense(3, 9).Value
            ElseIf vodiceinfo = visitoroffense(0, 0).Value Then
                vrating = visitoroffense(3, 0).Value
            ElseIf vodiceinfo = visitoroffense(0, 1).Value Then
                vrating = visitoroffense(3, 1).Value
            ElseIf vodiceinfo = visitoroffense(0, 2).Value Then
                vrating = visitoroffense(3, 2).Value
            ElseIf vodiceinfo = visitoroffense(0, 3).Value Then
                vrating = visitoroffense(3, 3).Value
            ElseIf vodiceinfo = visitoroffense(0, 4).Value Then
                vrating = visitoroffense(3, 4).Value
            ElseIf vodiceinfo = visitoroffense(0, 5).Value Then
                vrating = visitoroffense(3, 5).Value
            ElseIf vodiceinfo = visitoroffense(0, 6).Value Then
                vrating = visitoroffense(3, 6).Value
            ElseIf vodiceinfo = visitoroffense(0, 7).Value Then
                vrating = visitoroffense(3, 7).Value
            ElseIf vodiceinfo = visitoroffense(0, 8).Value Then
                vrating = visitoroffense(3, 8).Value
            Else
                vrating = visitoroffense(3, 9).Value
            End If

            ' Same lookup for the home skater, falling back to Homeoffense row 9. A name found in
            ' both grids takes its defense rating, because the defense rows are tested first.
            Dim hrating As Integer
            If hodiceinfo = Homedefense(0, 0).Value Then
                hrating = Homedefense(3, 0).Value
            ElseIf hodiceinfo = Homedefense(0, 1).Value Then
                hrating = Homedefense(3, 1).Value
            ElseIf hodiceinfo = Homedefense(0, 2).Value Then
                hrating = Homedefense(3, 2).Value
            ElseIf hodiceinfo = Homedefense(0, 3).Value Then
                hrating = Homedefense(3, 3).Value
            ElseIf hodiceinfo = Homedefense(0, 4).Value Then
                hrating = Homedefense(3, 4).Value
            ElseIf hodiceinfo = Homedefense(0, 5).Value Then
                hrating = Homedefense(3, 5).Value
            ElseIf hodiceinfo = Homedefense(0, 6).Value Then
                hrating = Homedefense(3, 6).Value
            ElseIf hodiceinfo = Homedefense(0, 7).Value Then
                hrating = Homedefense(3, 7).Value
            ElseIf hodiceinfo = Homedefense(0, 8).Value Then
                hrating = Homedefense(3, 8).Value
            ElseIf hodiceinfo = Homedefense(0, 9).Value Then
                hrating = Homedefense(3, 9).Value
            ElseIf hodiceinfo = Homeoffense(0, 0).Value Then
                hrating = Homeoffense(3, 0).Value
            ElseIf hodiceinfo = Homeoffense(0, 1).Value Then
                hrating = Homeoffense(3, 1).Value
            ElseIf hodiceinfo = Homeoffense(0, 2).Value Then
                hrating = Homeoffense(3, 2).Value
            ElseIf hodiceinfo = Homeoffense(0, 3).Value Then
                hrating = Homeoffense(3, 3).Value
            ElseIf hodiceinfo = Homeoffense(0, 4).Value Then
                hrating = Homeoffense(3, 4).Value
            ElseIf hodiceinfo = Homeoffense(0, 5).Value Then
                hrating = Homeoffense(3, 5).Value
            ElseIf hodiceinfo = Homeoffense(0, 6).Value Then
                hrating = Homeoffense(3, 6).Value
            ElseIf hodiceinfo = Homeoffense(0, 7).Value Then
                hrating = Homeoffense(3, 7).Value
            ElseIf hodiceinfo = Homeoffense(0, 8).Value Then
                hrating = Homeoffense(3, 8).Value
            Else
                hrating = Homeoffense(3, 9).Value
            End If

            ' bodice is reused to pick one of five closing lines, cases 1 through 5.
            bodice = Dice.Next(1, 6)
            ' The higher rating wins. A tie goes to the visitor only when TeamSelect.ComboBox5 has
            ' index 1 selected and whitedice is below 5; otherwise it goes to the home side. For
            ' example, 7 against 7 with index 1 and whitedice 3 gives the puck to the visitor,
            ' while whitedice 6 gives it to the home skater.
            If vrating > hrating Or (vrating = hrating And (TeamSelect.ComboBox5.SelectedIndex = 1 And whitedice < 5)) Then
                ' Under a delayed penalty, no closing line is written and blockchance is left
                ' unchanged, but possession still changes below.
                If DELAYEDPENALTY = False Then
                    Select Case bodice
                        Case 1
                            pxp.Text = pxp.Text + vodiceinfo + " comes away with it..."
                        Case 2
                            pxp.Text = pxp.Text + vodiceinfo + " comes away with control..."
                        Case 3
                            pxp.Text = pxp.Text + vodiceinfo + " wins the battle and takes control..."
                        Case 4
                            pxp.Text = pxp.Text + vodiceinfo + " skates away with it..."
                        Case 5
                            pxp.Text = pxp.Text + vodiceinfo + " wins the battle and takes the puck..."
                    End Select

                    ' As in the pen-check outcome, a visitor win sets blockchance only in zone 4.
                    If zone = 4 Then
                        blockchance = True
                    Else
                        blockchance = False
                    End If
                End If

                aftershotbb = False
                ' passdefender records the home skater who lost the battle.
                passdefender = hodiceinfo
                If vhibb.Visible = True Then
                    vhibb.Text = vraw(1)
                    vhibb.BackColor = visitorname.BackColor
                    vhibb.ForeColor = visitorname.ForeColor
                ElseIf vlobb.Visible = True Then
                    vlobb.Text = vraw(1)
                    vlobb.BackColor = visitorname.BackColor
                    vlobb.ForeColor = visitorname.ForeColor
                ElseIf v2lobb.Visible = True Then
                    v2lobb.Text = vraw(1)
                    v2lobb.BackColor = visitorname.BackColor
                    v2lobb.ForeColor = visitorname.ForeColor
                ElseIf v2hibb.Visible = True Then
                    v2hibb.Text = vraw(1)
                    v2hibb.BackColor = visitorname.BackColor
                    v2hibb.ForeColor = visitorname.ForeColor
                ElseIf h3lobb.Visible = True Then
                    h3lobb.Text = vraw(1)
                    h3lobb.BackColor = visitorname.BackColor
                    h3lobb.ForeColor = visitorname.ForeColor
                ElseIf h3hibb.Visible = True Then
                    h3hibb.Text = vraw(1)
                    h3hibb.BackColor = visitorname.BackColor
                    h3hibb.ForeColor = visitorname.ForeColor
                ElseIf hhibb.Visible = True Then
                    hhibb.Text = vraw(1)
                    hhibb.BackColor = visitorname.BackColor
                    hhibb.ForeColor = visitorname.ForeColor
                ElseIf hlobb.Visible = True Then
                    hlobb.Text = vraw(1)
                    hlobb.BackColor = visitorname.BackColor
                    hlobb.ForeColor = visitorname.ForeColor
                End If

                ' puckcarrier, vpossession and the tab switch are set together so the next action
                ' starts from the visitor's possession.
                puckcarrier = vodiceinfo
                vpossession = True
                SwitchTab1()
                actiondice = True
            Else
                If DELAYEDPENALTY = False Then
                    Select Case bodice
                        Case 1
                            pxp.Text = pxp.Text + hodiceinfo + " comes away with it..."
                        Case 2
                            pxp.Text = pxp.Text + hodiceinfo + " comes away with control..."
                        Case 3
                            pxp.Text = pxp.Text + hodiceinfo + " wins the battle and takes control..."
                        Case 4
                            pxp.Text = pxp.Text + hodiceinfo + " skates away with it..."
                        Case 5
                            pxp.Text = pxp.Text + hodiceinfo + " wins the battle and takes the puck..."
                    End Select

                    ' A home win sets blockchance only in zone 1.
                    If zone = 1 Then
                        blockchance = True
                    Else
                        blockchance = False
                    End If
                End If

                aftershotbb = False
                ' passdefender records the visitor skater who lost the battle.
                passdefender = vodiceinfo
                If vhibb.Visible = True Then
                    vhibb.Text = hraw(1)
                    vhibb.BackColor = homename.BackColor
                    vhibb.ForeColor = homename.ForeColor
                ElseIf vlobb.Visible = True Then
                    vlobb.Text = hraw(1)
                    vlobb.BackColor = homename.BackColor
                    vlobb.ForeColor = homename.ForeColor
                ElseIf v2lobb.Visible = True Then
                    v2lobb.Text = hraw(1)
                    v2lobb.BackColor = homename.BackColor
                    v2lobb.ForeColor = homename.ForeColor
                ElseIf v2hibb.Visible = True Then
                    v2hibb.Text = hraw(1)
                    v2hibb.BackColor = homename.BackColor
                    v2hibb.ForeColor = homename.ForeColor
                ElseIf h3lobb.Visible = True Then
                    h3lobb.Text = hraw(1)
                    h3lobb.BackColor = homename.BackColor
                    h3lobb.ForeColor = homename.ForeColor
                ElseIf h3hibb.Visible = True Then
                    h3hibb.Text = hraw(1)
                    h3hibb.BackColor = homename.BackColor
                    h3hibb.ForeColor = homename.ForeColor
                ElseIf hhibb.Visible = True Then
                    hhibb.Text = hraw(1)
                    hhibb.BackColor = homename.BackColor
                    hhibb.ForeColor = homename.ForeColor
                ElseIf hlobb.Visible = True Then
                    hlobb.Text = hraw(1)
                    hlobb.BackColor = homename.BackColor
                    hlobb.ForeColor = homename.ForeColor
                End If

                ' puckcarrier, vpossession and SwitchTab2 hand the next action to the home side.
                puckcarrier = hodiceinfo
                vpossession = False
                SwitchTab2()
                actiondice = True
            End If
        End If

        ' Closing block. If aftershot is still set, there is no delayed penalty and aftershotbb is
        ' False, the after-shot state ends only when the visitor holds the puck in zone 1 or the
        ' home side holds it in zone 4. Any other pairing leaves aftershot True and adds nothing
        ' past the actiondice already set.
        If aftershot And DELAYEDPENALTY = False And aftershotbb = False Then
            If vpossession = True And zone = 1 Then
                aftershot = False
                aftershotbb = False
                ' In this branch vpossession is True and zone is 1, so the home-powerplay test is
                ' the one that can pass. It forces a visitor clear unless time reads "00:00".
                If DELAYEDPENALTY = False And delpengo = True And vpossession = True And (HPOWERPLAY = True Or HPOWERPLAY2 = True) And zone < 3 And time <> "00:00" Then
                    ' All of these flags are cleared, so this path leaves only vclear or
                    ' actiondice set.
                    vinjurytwo = False
                    faceoff = False
                    faceoffaction = False
                    actiondice = False
                    hinjurytwo = False
                    injuryboth = False
                    fightingtwo = False
                    shotchance = False
                    aftershot = False
                    crunchtime = False
                    delpengo = False
                    ' With vpulltime set, no clear is ordered and actiondice continues play
                    ' instead.
                    If vpulltime = False Then
                        vclear = True
                    Else
                        actiondice = True
                    End If
                ElseIf DELAYEDPENALTY = False And delpengo = True And vpossession = False And (VPOWERPLAY = True Or VPOWERPLAY2 = True) And zone > 2 And time <> "00:00" Then
                    vinjurytwo = False
                    faceoff = False
                    faceoffaction = False
                    actiondice = False
                    hinjurytwo = False
                    injuryboth = False
                    fightingtwo = False
                    shotchance = False
                    aftershot = False
                    crunchtime = False
                    delpengo = False
                    If hpulltime = False Then
                        hclear = True
                    Else
                        actiondice = True
                    End If
                End If
            ElseIf vpossession = False And zone = 4 Then
                aftershot = False
                aftershotbb = False
                If DELAYEDPENALTY = False And delpengo = True And vpossession = True And (HPOWERPLAY = True Or HPOWERPLAY2 = True) And zone < 3 And time <> "00:00" Then
                    vinjurytwo = False
                    faceoff = False
                    faceoffaction = False
                    actiondice = False
                    hinjurytwo = False
                    injuryboth = False
                    fightingtwo = False
                    shotchance = False
                    aftershot = False
                    crunchtime = False
                    delpengo = False
                    If vpulltime = False Then
                        vclear = True
                    Else
                        actiondice = True
                    End If
                ElseIf DELAYEDPENALTY = False And delpengo = True And vpossession = False And (VPOWERPLAY = True Or VPOWERPLAY2 = True) And zone > 2 And time <> "00:00" Then
                    vinjurytwo = False
                    faceoff = False
                    faceoffaction = False
                    actiondice = False
                    hinjurytwo = False
                    injuryboth = False
                    fightingtwo = False
                    shotchance = False
                    aftershot = False
                    crunchtime = False
                    delpengo = False
                    If hpulltime = False Then
                        hclear = True
                    Else
                        actiondice = True
                    End If
                End If
            End If
        ElseIf DELAYEDPENALTY = False And delpengo = True And vpossession = True And (HPOWERPLAY = True Or HPOWERPLAY2 = True) And zone < 3 And time <> "00:00" And aftershotbb = False Then
            vinjurytwo = False
            faceoff = False
            faceoffaction = False
            actiondice = False
            hinjurytwo = False
            injuryboth = False
            fightingtwo = False
            shotchance = False
            aftershot = False
            crunchtime = False
            delpengo = False
            If vpulltime = False Then
                vclear = True
            Else
                actiondice = True
            End If
        ElseIf DELAYEDPENALTY = False And delpengo = True And vpossession = False And (VPOWERPLAY = True Or VPOWERPLAY2 = True) And zone > 2 And time <> "00:00" And aftershotbb = False Then
            vinjurytwo = False
            faceoff = False
            faceoffaction = False
            actiondice = False
            hinjurytwo = False
            injuryboth = False
            fightingtwo = False
            shotchance = False
            aftershot = False
            crunchtime = False
            delpengo = False
            If hpulltime = False Then
                hclear = True
            Else
                actiondice = True
            End If
        ElseIf DELAYEDPENALTY = True And delpengo = True Then
            Clockrollspecial()
            pxp.Text = pxp.Text + " There's a touch and the whistle..."
            aftershotbb = False
            Touchwhistle()
            vpulltime = False
            hpulltime = False
            vpull.Visible = False
            hpull.Visible = False
            crunchtime = False
            vinjurytwo = False
            faceoff = False
            faceoffaction = False
            actiondice = False
            hinjurytwo = False
            injuryboth = False
            fightingtwo = False
            shotchance = False
            aftershot = False
            crunchtime = False
        ElseIf aftershotbb = True Then
            actiondice = True
        Else
            delpengo = False
            Checkclock()
        End If
    End Sub
End Class
