' Picks and shows a tempo setting for each side of a game. Two combo boxes hold a tempo index, and
' their change handlers copy it into a lettered, colored strategy box with a tooltip. VCPUstrategy
' and HCPUstrategy run only when their side's CPU flag is set, and later rules overwrite earlier
' ones. Each recomputes its side's index from the other side's displayed letter, the zone, faceoff
' state, score, period, clock string and shot counts. Each reads the opposite strategy box, so the
' call order between the two can change the result.
Partial Public Class GameScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index 0 gives "N", 1 gives "A", and any other value, including -1 when nothing is selected,
    ''' gives "C". HCPUstrategy reads this letter, so it must stay one of these three.
    ''' </summary>
    Private Sub Vtempobox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles vtempobox.SelectedIndexChanged
        If vtempobox.SelectedIndex = 0 Then
            VSTRATEGYBOX.Text = "N"
            VSTRATEGYBOX.BackColor = Color.Black
            ToolTip1.SetToolTip(VSTRATEGYBOX, "Normal strategy")
        ElseIf vtempobox.SelectedIndex = 1 Then
            VSTRATEGYBOX.Text = "A"
            VSTRATEGYBOX.BackColor = Color.DarkRed
            ToolTip1.SetToolTip(VSTRATEGYBOX, "Aggressive strategy")
        Else
            VSTRATEGYBOX.Text = "C"
            VSTRATEGYBOX.BackColor = Color.CornflowerBlue
            ToolTip1.SetToolTip(VSTRATEGYBOX, "Conservative strategy")
        End If
    End Sub

    ''' <summary>
    ''' Same mapping for HSTRATEGYBOX, whose letter VCPUstrategy reads.
    ''' </summary>
    Private Sub Htempobox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles htempobox.SelectedIndexChanged
        If htempobox.SelectedIndex = 0 Then
            HSTRATEGYBOX.Text = "N"
            HSTRATEGYBOX.BackColor = Color.Black
            ToolTip1.SetToolTip(HSTRATEGYBOX, "Normal strategy")
        ElseIf htempobox.SelectedIndex = 1 Then
            HSTRATEGYBOX.Text = "A"
            HSTRATEGYBOX.BackColor = Color.DarkRed
            ToolTip1.SetToolTip(HSTRATEGYBOX, "Aggressive strategy")
        Else
            HSTRATEGYBOX.Text = "C"
            HSTRATEGYBOX.BackColor = Color.CornflowerBlue
            ToolTip1.SetToolTip(HSTRATEGYBOX, "Conservative strategy")
        End If

    End Sub

    ''' <summary>
    ''' Sets the visitor index in stages, each able to overwrite the last: a reset, a reply to the
    ''' home letter and zone, a period-three score and clock rule, then a shot rule. Each assignment
    ''' that changes the index raises Vtempobox_SelectedIndexChanged, which refreshes VSTRATEGYBOX.
    ''' </summary>
    Private Sub VCPUstrategy()
        If vcpucontrol = True Then

            ' Any case that no later rule covers ends as "N".
            vtempobox.SelectedIndex = 0

            ' A faceoff skips only the reply to the home letter; the score, clock and shot rules
            ' below still run.
            If faceoff = True Then

            ElseIf HSTRATEGYBOX.Text = "C" Then
                ' Home "C" draws index 1 only in zone 4, and home "A" only in zone 1.
                If zone = 4 Then
                    vtempobox.SelectedIndex = 1
                Else
                    vtempobox.SelectedIndex = 0
                End If

            ElseIf HSTRATEGYBOX.Text = "A" Then
                If zone = 1 Then
                    vtempobox.SelectedIndex = 1


                Else
                    vtempobox.SelectedIndex = 0

                End If
            End If
            ' Clock checks are exact string matches against fixed lists, so an unlisted value such
            ' as "02:15" fails every list. Example: vscore 3, hscore 1, period 3, time "03:00"
            ' fails the first list, then 3 > 1 + 1 holds and "03:00" is listed, so the index
            ' becomes 2.
            If vscore > hscore And period = 3 Then
                If time = "00:00" Or time = "00:15" Or time = "00:30" Or time = "00:45" Or time = "01:00" Or
                       time = "01:15" Or time = "01:30" Or time = "01:45" Or time = "02:00" Then
                    vtempobox.SelectedIndex = 2

                ElseIf vscore > hscore + 1 And (time = "02:30" Or time = "03:00" Or time = "03:30" Or
                    time = "04:00") Then
                    vtempobox.SelectedIndex = 2


                ElseIf vscore > hscore + 2 And (time = "04:30" Or time = "05:00" Or time = "05:30" Or
                    time = "06:00") Then
                    vtempobox.SelectedIndex = 2


                ElseIf vscore > hscore + 3 And (time = "06:30" Or time = "07:00" Or time = "07:30" Or
                    time = "08:00" Or time = "08:30" Or time = "09:00" Or time = "09:30" Or time = "10:00") Then
                    vtempobox.SelectedIndex = 2


                ElseIf vscore > hscore + 4 Then
                    vtempobox.SelectedIndex = 2
                Else

                End If
            ElseIf vscore < hscore And period = 3 Then

                ' When trailing, any deficit gives index 1 at the listed times up to "05:00". The
                ' later lists need a deficit of two, then three.
                If time = "00:00" Or time = "00:15" Or time = "00:30" Or time = "00:45" Or time = "01:00" Or
                time = "01:15" Or time = "01:30" Or time = "01:45" Or time = "02:00" Or time = "02:30" Or
                time = "03:00" Or time = "03:30" Or time = "04:00" Or time = "04:30" Or time = "05:00" Then
                    vtempobox.SelectedIndex = 1

                ElseIf hscore > vscore + 1 And (time = "05:30" Or time = "06:00" Or time = "06:30" Or
                   time = "07:00" Or
                   time = "07:30" Or time = "08:00" Or time = "08:30" Or time = "09:00" Or time = "09:30" Or
                   time = "10:00") Then
                    vtempobox.SelectedIndex = 1

                ElseIf hscore > vscore + 2 And (time = "10:30" Or time = "11:00" Or time = "11:30" Or
                    time = "12:00" Or
                    time = "12:30" Or time = "13:00" Or time = "13:30" Or time = "14:00" Or time = "14:30" Or
                     time = "15:00" Or time = "15:30" Or time = "16:00") Then
                    vtempobox.SelectedIndex = 1

                Else

                End If
            Else
                ' Reached when scores are tied or the period is not three. Only the listed times
                ' up to "01:45" give index 1.
                If time = "00:00" Or time = "00:15" Or time = "00:30" Or time = "00:45" Or
                   time = "01:00" Or time = "01:15" Or time = "01:30" Or time = "01:45" Then
                    vtempobox.SelectedIndex = 1

                Else

                End If
            End If
            ' When tied or trailing, a shot margin above six overrides everything above with index
            ' 1. The fourth comparison has no period test, so it is checked whenever the first
            ' three don't fire.
            If vscore = hscore Or vscore < hscore Then
                If period = 1 And hshots > vshots + 6 Then
                    vtempobox.SelectedIndex = 1
                ElseIf period = 2 And htwoshots > vtwoshots + 6 Then
                    vtempobox.SelectedIndex = 1
                ElseIf period = 3 And hthreeshots > vthreeshots + 6 Then
                    vtempobox.SelectedIndex = 1
                ElseIf hfourshots > vfourshots + 6 Then
                    vtempobox.SelectedIndex = 1
                End If
                ' This test runs apart from the chain above. It can still set index 1 in period
                ' two from hshots and vshots, with a margin above eleven.
                If period = 2 And hshots > vshots + 11 Then
                    vtempobox.SelectedIndex = 1
                End If
            End If


        End If
    End Sub

    ''' <summary>
    ''' Mirrors VCPUstrategy for the home side, with scores, shots and zones swapped. It answers a
    ''' visitor "C" in zone 1 and a visitor "A" in zone 4. Because it reads VSTRATEGYBOX, its result
    ''' can depend on whether VCPUstrategy ran first.
    ''' </summary>
    Private Sub HCPUstrategy()

        If hcpucontrol = True Then
            htempobox.SelectedIndex = 0
            If faceoff = True Then

            ElseIf VSTRATEGYBOX.Text = "C" Then
                If zone = 1 Then
                    htempobox.SelectedIndex = 1
                Else
                    htempobox.SelectedIndex = 0
                End If

            ElseIf VSTRATEGYBOX.Text = "A" Then
                If zone = 4 Then
                    htempobox.SelectedIndex = 1


                Else
                    htempobox.SelectedIndex = 0

                End If
            End If

            ' Same leading rules as the visitor: index 2 at the listed clock values, a larger lead
            ' needed for each later list, and any time with a lead of five or more.
            If hscore > vscore And period = 3 Then
                If time = "00:00" Or time = "00:15" Or time = "00:30" Or time = "00:45" Or time = "01:00" Or
                            time = "01:15" Or time = "01:30" Or time = "01:45" Or time = "02:00" Then
                    htempobox.SelectedIndex = 2

                ElseIf hscore > vscore + 1 And (time = "02:30" Or time = "03:00" Or time = "03:30" Or
                    time = "04:00") Then
                    htempobox.SelectedIndex = 2


                ElseIf hscore > vscore + 2 And (time = "04:30" Or time = "05:00" Or time = "05:30" Or
                    time = "06:00") Then
                    htempobox.SelectedIndex = 2


                ElseIf hscore > vscore + 3 And (time = "06:30" Or time = "07:00" Or time = "07:30" Or
                    time = "08:00" Or time = "08:30" Or time = "09:00" Or time = "09:30" Or time = "10:00") Then
                    htempobox.SelectedIndex = 2


                ElseIf hscore > vscore + 4 Then
                    htempobox.SelectedIndex = 2
                Else

                End If
            ElseIf hscore < vscore And period = 3 Then

                ' A trailing home side in period three gets index 1 by the same clock lists and
                ' deficits as the visitor.
                If time = "00:00" Or time = "00:15" Or time = "00:30" Or time = "00:45" Or time = "01:00" Or
               time = "01:15" Or time = "01:30" Or time = "01:45" Or time = "02:00" Or time = "02:30" Or
               time = "03:00" Or time = "03:30" Or time = "04:00" Or time = "04:30" Or time = "05:00" Then
                    htempobox.SelectedIndex = 1

                ElseIf vscore > hscore + 1 And (time = "05:30" Or time = "06:00" Or time = "06:30" Or
                    time = "07:00" Or
                    time = "07:30" Or time = "08:00" Or time = "08:30" Or time = "09:00" Or time = "09:30" Or
                    time = "10:00") Then
                    htempobox.SelectedIndex = 1

                ElseIf vscore > hscore + 2 And (time = "10:30" Or time = "11:00" Or time = "11:30" Or
                    time = "12:00" Or
                    time = "12:30" Or time = "13:00" Or time = "13:30" Or time = "14:00" Or time = "14:30" Or
                     time = "15:00" Or time = "15:30" Or time = "16:00") Then
                    htempobox.SelectedIndex = 1


                Else

                End If

            Else
                If time = "00:00" Or time = "00:15" Or time = "00:30" Or time = "00:45" Or
                   time = "01:00" Or time = "01:15" Or time = "01:30" Or time = "01:45" Then
                    htempobox.SelectedIndex = 1

                Else

                End If
            End If
            ' Same shot override as the visitor's, comparing visitor counters against home ones.
            If hscore = vscore Or hscore < vscore Then
                If period = 1 And vshots > hshots + 6 Then
                    htempobox.SelectedIndex = 1
                ElseIf period = 2 And vtwoshots > htwoshots + 6 Then
                    htempobox.SelectedIndex = 1
                ElseIf period = 3 And vthreeshots > hthreeshots + 6 Then
                    htempobox.SelectedIndex = 1
                ElseIf vfourshots > hfourshots + 6 Then
                    htempobox.SelectedIndex = 1
                End If
                If period = 2 And vshots > hshots + 11 Then
                    htempobox.SelectedIndex = 1
                End If
            End If

        End If

    End Sub
End Class
