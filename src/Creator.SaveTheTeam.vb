' Turns the creator form's roster into a comma-separated team file, then fills the form again from
' that same file, so after a save each player slot shows the player ranked at that position.
' Control values first go into Hiddendatagrid as one row per slot, where a numeric key orders
' them. Values written on a different scale (the column 5 figures, goalie save numbers, the teampp
' pick) are converted on the way out and converted back on reload. The reader joins lines with no
' separator and splits on commas into loadraw, so field positions, not lines, tie writer and
' reader together. The grid must be sorted before any row index is read, and the writer must be
' closed before the reader opens the file.
Imports System.IO


Partial Public Class Creator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a sorted copy of the roster in Hiddendatagrid, rates the three goalies, writes the
    ''' team to a .pelnorix file the user picks, then reads that file back into the form. Points,
    ''' shots, goalie save numbers and games played all pass through CInt before the dialog opens,
    ''' so non-numeric text in any of them raises an exception before any file is written.
    ''' </summary>
    Public Sub saveTheTeam()
        'make savedata
        Hiddendatagrid.Rows.Clear()
        ' Each row holds eight values in grid column order: name, points, line, shot, plus, pim,
        ' age, and a placeholder 0 that becomes the sort key in column 7. Rows are added in slot
        ' order, so until the sort, row index i holds slot i+1. The points go through CInt and are
        ' stored back into the String array as digits.
        Dim row0 As String() = New String() {s1name.Text, CInt(s1points.Text), s1line.SelectedItem, s1shot.Text, s1plus.Text, s1pim.Text, s1age.Text, 0}
        Hiddendatagrid.Rows.Add(row0)
        ' The same eight-value layout is reused for every slot, so the grid column indices read
        ' later mean the same thing in every row.
        row0 = New String() {s2name.Text, CInt(s2points.Text), s2line.SelectedItem, s2shot.Text, s2plus.Text, s2pim.Text, s2age.Text, 0}
        Hiddendatagrid.Rows.Add(row0)
        row0 = New String() {s3name.Text, CInt(s3points.Text), s3line.SelectedItem, s3shot.Text, s3plus.Text, s3pim.Text, s3age.Text, 0}
        Hiddendatagrid.Rows.Add(row0)
        row0 = New String() {s4name.Text, CInt(s4points.Text), s4line.SelectedItem, s4shot.Text, s4plus.Text, s4pim.Text, s4age.Text, 0}
        Hiddendatagrid.Rows.Add(row0)
        row0 = New String() {s5name.Text, CInt(s5points.Text), s5line.SelectedItem, s5shot.Text, s5plus.Text, s5pim.Text, s5age.Text, 0}
        Hiddendatagrid.Rows.Add(row0)
        row0 = New String() {s6name.Text, CInt(s6points.Text), s6line.SelectedItem, s6shot.Text, s6plus.Text, s6pim.Text, s6age.Text, 0}
        Hiddendatagrid.Rows.Add(row0)
        row0 = New String() {s7name.Text, CInt(s7points.Text), s7line.SelectedItem, s7shot.Text, s7plus.Text, s7pim.Text, s7age.Text, 0}
        Hiddendatagrid.Rows.Add(row0)
        row0 = New String() {s8name.Text, CInt(s8points.Text), s8line.SelectedItem, s8shot.Text, s8plus.Text, s8pim.Text, s8age.Text, 0}
        Hiddendatagrid.Rows.Add(row0)
        row0 = New String() {s9name.Text, CInt(s9points.Text), s9line.SelectedItem, s9shot.Text, s9plus.Text, s9pim.Text, s9age.Text, 0}
        Hiddendatagrid.Rows.Add(row0)
        row0 = New String() {s10name.Text, CInt(s10points.Text), s10line.SelectedItem, s10shot.Text, s10plus.Text, s10pim.Text, s10age.Text, 0}
        Hiddendatagrid.Rows.Add(row0)
        row0 = New String() {s11name.Text, CInt(s11points.Text), s11line.SelectedItem, s11shot.Text, s11plus.Text, s11pim.Text, s11age.Text, 0}
        Hiddendatagrid.Rows.Add(row0)
        row0 = New String() {s12name.Text, CInt(s12points.Text), s12line.SelectedItem, s12shot.Text, s12plus.Text, s12pim.Text, s12age.Text, 0}
        Hiddendatagrid.Rows.Add(row0)
        row0 = New String() {s13name.Text, CInt(s13points.Text), s13line.SelectedItem, s13shot.Text, s13plus.Text, s13pim.Text, s13age.Text, 0}
        Hiddendatagrid.Rows.Add(row0)
        row0 = New String() {s14name.Text, CInt(s14points.Text), s14line.SelectedItem, s14shot.Text, s14plus.Text, s14pim.Text, s14age.Text, 0}
        Hiddendatagrid.Rows.Add(row0)
        row0 = New String() {s15name.Text, CInt(s15points.Text), s15line.SelectedItem, s15shot.Text, s15plus.Text, s15pim.Text, s15age.Text, 0}
        Hiddendatagrid.Rows.Add(row0)
        row0 = New String() {s16name.Text, CInt(s16points.Text), s16line.SelectedItem, s16shot.Text, s16plus.Text, s16pim.Text, s16age.Text, 0}
        Hiddendatagrid.Rows.Add(row0)
        row0 = New String() {s17name.Text, CInt(s17points.Text), s17line.SelectedItem, s17shot.Text, s17plus.Text, s17pim.Text, s17age.Text, 0}
        Hiddendatagrid.Rows.Add(row0)
        row0 = New String() {s18name.Text, CInt(s18points.Text), s18line.SelectedItem, s18shot.Text, s18plus.Text, s18pim.Text, s18age.Text, 0}
        Hiddendatagrid.Rows.Add(row0)
        row0 = New String() {s19name.Text, CInt(s19points.Text), s19line.SelectedItem, s19shot.Text, s19plus.Text, s19pim.Text, s19age.Text, 0}
        Hiddendatagrid.Rows.Add(row0)
        row0 = New String() {s20name.Text, CInt(s20points.Text), s20line.SelectedItem, s20shot.Text, s20plus.Text, s20pim.Text, s20age.Text, 0}
        Hiddendatagrid.Rows.Add(row0)

        ' Column 1 is given Integer values in place of the digit strings from the row arrays. The
        ' points block near the end of the file reads this column by sorted row, so each player's
        ' points travel with that player.
        Hiddendatagrid.Item(1, 0).Value = CInt(s1points.Text)
        Hiddendatagrid.Item(1, 1).Value = CInt(s2points.Text)
        Hiddendatagrid.Item(1, 2).Value = CInt(s3points.Text)
        Hiddendatagrid.Item(1, 3).Value = CInt(s4points.Text)
        Hiddendatagrid.Item(1, 4).Value = CInt(s5points.Text)
        Hiddendatagrid.Item(1, 5).Value = CInt(s6points.Text)
        Hiddendatagrid.Item(1, 6).Value = CInt(s7points.Text)
        Hiddendatagrid.Item(1, 7).Value = CInt(s8points.Text)
        Hiddendatagrid.Item(1, 8).Value = CInt(s9points.Text)
        Hiddendatagrid.Item(1, 9).Value = CInt(s10points.Text)
        Hiddendatagrid.Item(1, 10).Value = CInt(s11points.Text)
        Hiddendatagrid.Item(1, 11).Value = CInt(s12points.Text)
        Hiddendatagrid.Item(1, 12).Value = CInt(s13points.Text)
        Hiddendatagrid.Item(1, 13).Value = CInt(s14points.Text)
        Hiddendatagrid.Item(1, 14).Value = CInt(s15points.Text)
        Hiddendatagrid.Item(1, 15).Value = CInt(s16points.Text)
        Hiddendatagrid.Item(1, 16).Value = CInt(s17points.Text)
        Hiddendatagrid.Item(1, 17).Value = CInt(s18points.Text)
        Hiddendatagrid.Item(1, 18).Value = CInt(s19points.Text)
        Hiddendatagrid.Item(1, 19).Value = CInt(s20points.Text)

        ' The sort key puts points first and shot second. Example: 12 points and 55 shots gives
        ' 12055, which ranks above 12 points and 40 shots (12040) and below 13 points and 0 shots
        ' (13000). The key is an Integer, so the grid compares it numerically; compared as text,
        ' "9000" would rank above "12000". A shot count of 1000 or more spills into the points
        ' part: 3 and 1500 gives 4500, which beats 4 and 0 (4000).
        Hiddendatagrid.Item(7, 0).Value = CInt(s1points.Text) * 1000 + CInt(s1shot.Text)
        Hiddendatagrid.Item(7, 1).Value = CInt(s2points.Text) * 1000 + CInt(s2shot.Text)
        Hiddendatagrid.Item(7, 2).Value = CInt(s3points.Text) * 1000 + CInt(s3shot.Text)
        Hiddendatagrid.Item(7, 3).Value = CInt(s4points.Text) * 1000 + CInt(s4shot.Text)
        Hiddendatagrid.Item(7, 4).Value = CInt(s5points.Text) * 1000 + CInt(s5shot.Text)
        Hiddendatagrid.Item(7, 5).Value = CInt(s6points.Text) * 1000 + CInt(s6shot.Text)
        Hiddendatagrid.Item(7, 6).Value = CInt(s7points.Text) * 1000 + CInt(s7shot.Text)
        Hiddendatagrid.Item(7, 7).Value = CInt(s8points.Text) * 1000 + CInt(s8shot.Text)
        Hiddendatagrid.Item(7, 8).Value = CInt(s9points.Text) * 1000 + CInt(s9shot.Text)
        Hiddendatagrid.Item(7, 9).Value = CInt(s10points.Text) * 1000 + CInt(s10shot.Text)
        Hiddendatagrid.Item(7, 10).Value = CInt(s11points.Text) * 1000 + CInt(s11shot.Text)
        Hiddendatagrid.Item(7, 11).Value = CInt(s12points.Text) * 1000 + CInt(s12shot.Text)
        Hiddendatagrid.Item(7, 12).Value = CInt(s13points.Text) * 1000 + CInt(s13shot.Text)
        Hiddendatagrid.Item(7, 13).Value = CInt(s14points.Text) * 1000 + CInt(s14shot.Text)
        Hiddendatagrid.Item(7, 14).Value = CInt(s15points.Text) * 1000 + CInt(s15shot.Text)
        Hiddendatagrid.Item(7, 15).Value = CInt(s16points.Text) * 1000 + CInt(s16shot.Text)
        Hiddendatagrid.Item(7, 16).Value = CInt(s17points.Text) * 1000 + CInt(s17shot.Text)
        Hiddendatagrid.Item(7, 17).Value = CInt(s18points.Text) * 1000 + CInt(s18shot.Text)
        Hiddendatagrid.Item(7, 18).Value = CInt(s19points.Text) * 1000 + CInt(s19shot.Text)
        Hiddendatagrid.Item(7, 19).Value = CInt(s20points.Text) * 1000 + CInt(s20shot.Text)

        ' After this sort, row indices follow rank, not slot number; row 0 has the largest key.
        ' Every later Item(column, row) read, and therefore every written roster line, uses this
        ' order.
        Hiddendatagrid.Sort(Hiddendatagrid.Columns(7), System.ComponentModel.ListSortDirection.Descending)

        ' s1 to s3 are the goalie ratings that get written. Integer locals start at 0, so a rating
        ' whose Select Case matches nothing stays 0.
        Dim t1rating, t2rating, t3rating, e, s1, s2, s3 As Integer
        Dim r1, r2, r3 As Decimal
        Dim t1fs, t2fs, t3fs As String
        Dim b1, b2, b3, f1, f2, f3, p1, p2, p3, p4, p5, p6, p7, p8, p9, p10, p11, p12, p13, p14 As String

        'get save number for t1
        Select Case CInt(g1save.Text)
            ' The cases work out to rating = 88 minus the save number, capped at 2 for 86 and
            ' below and at -8 for 96 and above; for example, 91 gives -3. Select Case takes the
            ' first matching case, so 95 lands on -7 and the overlapping range catches only 96 to
            ' 9999. A number outside -9999 to 9999 matches no case, and the rating keeps its
            ' initial 0.
            Case -9999 To 86
                t1rating = 2
            Case 87
                t1rating = 1
            Case 88
                t1rating = 0
            Case 89
                t1rating = -1
            Case 90
                t1rating = -2
            Case 91
                t1rating = -3
            Case 92
                t1rating = -4
            Case 93
                t1rating = -5
            Case 94
                t1rating = -6
            Case 95
                t1rating = -7
            Case 95 To 9999
                t1rating = -8
        End Select

        'get save number for t2
        Select Case CInt(g2save.Text)
            ' Same table as for g1save, applied to the second goalie.
            Case -9999 To 86
                t2rating = 2
            Case 87
                t2rating = 1
            Case 88
                t2rating = 0
            Case 89
                t2rating = -1
            Case 90
                t2rating = -2
            Case 91
                t2rating = -3
            Case 92
                t2rating = -4
            Case 93
                t2rating = -5
            Case 94
                t2rating = -6
            Case 95
                t2rating = -7
            Case 95 To 9999
                t2rating = -8
        End Select

        'get save number for t3
        Select Case CInt(g3save.Text)
            ' Same table again, for g3save.
            Case -9999 To 86
                t3rating = 2
            Case 87
                t3rating = 1
            Case 88
                t3rating = 0
            Case 89
                t3rating = -1
            Case 90
                t3rating = -2
            Case 91
                t3rating = -3
            Case 92
                t3rating = -4
            Case 93
                t3rating = -5
            Case 94
                t3rating = -6
            Case 95
                t3rating = -7
            Case 95 To 9999
                t3rating = -8
        End Select

        ' e is the games played by all three goalies together; each share below is one goalie's
        ' fraction of it. Example: 50, 25 and 5 give e = 80 and shares 0.625, 0.3125 and 0.0625.
        e = CInt(g1gp.Text) + CInt(g2gp.Text) + CInt(g3gp.Text)
        ' The guard compares text, so only the literal "0" skips the division. Assigning False to
        ' a Decimal stores 0, which keeps this share under the 0.13 threshold used below.
        If g1gp.Text = "0" Then
            r1 = False
        Else
            r1 = CDec(CInt(g1gp.Text) / e)
        End If

        ' Same guarded share for the second goalie.
        If g2gp.Text = "0" Then
            r2 = False
        Else
            r2 = CDec(CInt(g2gp.Text) / e)
        End If

        ' Same guarded share for the third goalie.
        If g3gp.Text = "0" Then
            r3 = False
        Else
            r3 = CDec(CInt(g3gp.Text) / e)
        End If

        ' A goalie with at least 13% of the games keeps his own rating. Otherwise he is measured
        ' against whichever of the other two has the larger share. The result is the larger of his
        ' own rating and that goalie's rating plus one, so a lightly used goalie ends up at least
        ' one step above the busier one.
        If CDbl(r1) >= 0.13 Then
            s1 = t1rating
        Else
            ' Goalie 3 is the reference only when his share is strictly larger than goalie 2's and
            ' g3name is not exactly one space. A tie, or a third name of " ", falls to goalie 2.
            ' An empty g3name does not count as blank in this test.
            If r2 < r3 And Not g3name.Text = " " Then
                If t3rating >= t1rating Then
                    s1 = t3rating + 1
                Else
                    s1 = t1rating
                End If
            Else
                ' Example with goalie 2 as reference: t2rating -3 (91) and t1rating -6 (94) give
                ' s1 = -2; t1rating 0 (88) stays 0 because -3 >= 0 is false.
                If t2rating >= t1rating Then
                    s1 = t2rating + 1
                Else
                    s1 = t1rating
                End If
            End If
        End If

        ' Goalie 2 follows the same rule. The reference is goalie 3 when goalie 3's share beats
        ' goalie 1's and g3name is not " ", otherwise goalie 1. In the 50/25/5 example, r2 =
        ' 0.3125 passes the threshold and s2 is t2rating unchanged.
        If CDbl(r2) >= 0.13 Then
            s2 = t2rating
        Else
            If r1 < r3 And Not g3name.Text = " " Then
                If t3rating >= t2rating Then
                    s2 = t3rating + 1
                Else
                    s2 = t2rating
                End If
            Else
                If t1rating >= t2rating Then
                    s2 = t1rating + 1
                Else
                    s2 = t2rating
                End If
            End If
        End If

        ' For goalie 3, the reference is goalie 2 when goalie 2's share beats goalie 1's and
        ' g2name is not " ", else goalie 1. With shares 0.625, 0.3125 and 0.0625, r1 < r2 is
        ' false, so goalie 1 is the reference. t1rating -3 with t3rating -6 gives s3 = -2, while
        ' t3rating 0 stays 0.
        If CDbl(r3) >= 0.13 Then
            s3 = t3rating
        Else
            If r1 < r2 And Not g2name.Text = " " Then
                If t2rating >= t3rating Then
                    s3 = t2rating + 1
                Else
                    s3 = t3rating
                End If
            Else
                If t1rating >= t3rating Then
                    s3 = t1rating + 1
                Else
                    s3 = t3rating
                End If
            End If
        End If

        ' The plus-one step can push a value past 2: a reference goalie at 86 or below is rated 2
        ' and yields 3. Clamping keeps every written rating within -8 to 2, the range the reload
        ' table maps back.
        If s1 > 2 Then
            s1 = 2
        ElseIf s1 < -8 Then
            s1 = -8
        End If
        ' Same bounds for the second rating.
        If s2 > 2 Then
            s2 = 2
        ElseIf s2 < -8 Then
            s2 = -8
        End If
        ' Same bounds for the third rating.
        If s3 > 2 Then
            s3 = 2
        ElseIf s3 < -8 Then
            s3 = -8
        End If

        ' The ratings are turned to text here so that a blank goalie can be written as " " instead
        ' of a number.
        t1fs = s1.ToString
        t2fs = s2.ToString
        t3fs = s3.ToString

        ' A goalie whose name is empty or a single space is written with " " as its rating. The
        ' reload turns " " back into a blank save box rather than a number.
        If g1name.Text = "" Or g1name.Text = " " Then
            t1fs = " "
        End If

        If g2name.Text = "" Or g2name.Text = " " Then
            t2fs = " "
        End If

        If g3name.Text = "" Or g3name.Text = " " Then
            t3fs = " "
        End If

        ' After the sort, rows 0 to 2 feed b1 to b3, rows 3 to 5 feed f1 to f3, and rows 6 to 19
        ' feed p1 to p14. Each takes the column 5 (pim) text of that ranked row, and each is
        ' written on the roster line of the same row.
        b1 = Hiddendatagrid.Item(5, 0).Value
        b2 = Hiddendatagrid.Item(5, 1).Value
        b3 = Hiddendatagrid.Item(5, 2).Value
        f1 = Hiddendatagrid.Item(5, 3).Value
        f2 = Hiddendatagrid.Item(5, 4).Value
        f3 = Hiddendatagrid.Item(5, 5).Value
        p1 = Hiddendatagrid.Item(5, 6).Value
        p2 = Hiddendatagrid.Item(5, 7).Value
        p3 = Hiddendatagrid.Item(5, 8).Value
        p4 = Hiddendatagrid.Item(5, 9).Value
        p5 = Hiddendatagrid.Item(5, 10).Value
        p6 = Hiddendatagrid.Item(5, 11).Value
        p7 = Hiddendatagrid.Item(5, 12).Value
        p8 = Hiddendatagrid.Item(5, 13).Value
        p9 = Hiddendatagrid.Item(5, 14).Value
        p10 = Hiddendatagrid.Item(5, 15).Value
        p11 = Hiddendatagrid.Item(5, 16).Value
        p12 = Hiddendatagrid.Item(5, 17).Value
        p13 = Hiddendatagrid.Item(5, 18).Value
        p14 = Hiddendatagrid.Item(5, 19).Value

        ' Values that are not empty, a space or "0" are rescaled from the season length to 82
        ' games and rounded to a whole number. Example: 7 in a 56-game season gives 7 × 82 / 56 =
        ' 10.25 and is written as 10. Blank and "0" are written exactly as typed.
        ' Seasonlength.Text is converted with CInt here, so it must hold a number.
        If Not b1 = "" And Not b1 = " " And Not b1 = "0" Then
            b1 = Math.Round(CInt(Hiddendatagrid.Item(5, 0).Value * (82 / CInt(Seasonlength.Text))), 0, MidpointRounding.AwayFromZero)
        End If
        If Not b2 = "" And Not b2 = " " And Not b2 = "0" Then
            b2 = Math.Round(CInt(Hiddendatagrid.Item(5, 1).Value * (82 / CInt(Seasonlength.Text))), 0, MidpointRounding.AwayFromZero)
        End If
        If Not b3 = "" And Not b3 = " " And Not b3 = "0" Then
            b3 = Math.Round(CInt(Hiddendatagrid.Item(5, 2).Value * (82 / CInt(Seasonlength.Text))), 0, MidpointRounding.AwayFromZero)
        End If
        ' Same rescaling for the second group of three ranked rows.
        If Not f1 = "" And Not f1 = " " And Not f1 = "0" Then
            f1 = Math.Round(CInt(Hiddendatagrid.Item(5, 3).Value * (82 / CInt(Seasonlength.Text))), 0, MidpointRounding.AwayFromZero)
        End If
        If Not f2 = "" And Not f2 = " " And Not f2 = "0" Then
            f2 = Math.Round(CInt(Hiddendatagrid.Item(5, 4).Value * (82 / CInt(Seasonlength.Text))), 0, MidpointRounding.AwayFromZero)
        End If
        If Not f3 = "" And Not f3 = " " And Not f3 = "0" Then
            f3 = Math.Round(CInt(Hiddendatagrid.Item(5, 5).Value * (82 / CInt(Seasonlength.Text))), 0, MidpointRounding.AwayFromZero)
        End If
        ' Same rescaling for the remaining fourteen ranked rows, through p14.
        If Not p1 = "" And Not p1 = " " And Not p1 = "0" Then
            p1 = Math.Round(CInt(Hiddendatagrid.Item(5, 6).Value * (82 / CInt(Seasonlength.Text))), 0, MidpointRounding.AwayFromZero)
        End If
        If Not p2 = "" And Not p2 = " " And Not p2 = "0" Then
            p2 = Math.Round(CInt(Hiddendatagrid.Item(5, 7).Value * (82 / CInt(Seasonlength.Text))), 0, MidpointRounding.AwayFromZero)
        End If
        If Not p3 = "" And Not p3 = " " And Not p3 = "0" Then
            p3 = Math.Round(CInt(Hiddendatagrid.Item(5, 8).Value * (82 / CInt(Seasonlength.Text))), 0, MidpointRounding.AwayFromZero)
        End If
        If Not p4 = "" And Not p4 = " " And Not p4 = "0" Then
            p4 = Math.Round(CInt(Hiddendatagrid.Item(5, 9).Value * (82 / CInt(Seasonlength.Text))), 0, MidpointRounding.AwayFromZero)
        End If
        If Not p5 = "" And Not p5 = " " And Not p5 = "0" Then
            p5 = Math.Round(CInt(Hiddendatagrid.Item(5, 10).Value * (82 / CInt(Seasonlength.Text))), 0, MidpointRounding.AwayFromZero)
        End If
        If Not p6 = "" And Not p6 = " " And Not p6 = "0" Then
            p6 = Math.Round(CInt(Hiddendatagrid.Item(5, 11).Value * (82 / CInt(Seasonlength.Text))), 0, MidpointRounding.AwayFromZero)
        End If
        If Not p7 = "" And Not p7 = " " And Not p7 = "0" Then
            p7 = Math.Round(CInt(Hiddendatagrid.Item(5, 12).Value * (82 / CInt(Seasonlength.Text))), 0, MidpointRounding.AwayFromZero)
        End If
        If Not p8 = "" And Not p8 = " " And Not p8 = "0" Then
            p8 = Math.Round(CInt(Hiddendatagrid.Item(5, 13).Value * (82 / CInt(Seasonlength.Text))), 0, MidpointRounding.AwayFromZero)
        End If
        If Not p9 = "" And Not p9 = " " And Not p9 = "0" Then
            p9 = Math.Round(CInt(Hiddendatagrid.Item(5, 14).Value * (82 / CInt(Seasonlength.Text))), 0, MidpointRounding.AwayFromZero)
        End If
        If Not p10 = "" And Not p10 = " " And Not p10 = "0" Then
            p10 = Math.Round(CInt(Hiddendatagrid.Item(5, 15).Value * (82 / CInt(Seasonlength.Text))), 0, MidpointRounding.AwayFromZero)
        End If
        If Not p11 = "" And Not p11 = " " And Not p11 = "0" Then
            p11 = Math.Round(CInt(Hiddendatagrid.Item(5, 16).Value * (82 / CInt(Seasonlength.Text))), 0, MidpointRounding.AwayFromZero)
        End If
        If Not p12 = "" And Not p12 = " " And Not p12 = "0" Then
            p12 = Math.Round(CInt(Hiddendatagrid.Item(5, 17).Value * (82 / CInt(Seasonlength.Text))), 0, MidpointRounding.AwayFromZero)
        End If
        If Not p13 = "" And Not p13 = " " And Not p13 = "0" Then
            p13 = Math.Round(CInt(Hiddendatagrid.Item(5, 18).Value * (82 / CInt(Seasonlength.Text))), 0, MidpointRounding.AwayFromZero)
        End If
        If Not p14 = "" And Not p14 = " " And Not p14 = "0" Then
            p14 = Math.Round(CInt(Hiddendatagrid.Item(5, 19).Value * (82 / CInt(Seasonlength.Text))), 0, MidpointRounding.AwayFromZero)
        End If

        ' The dialog offers only the .pelnorix filter and suggests Teamname.Text as the file name
        ' whichever way haveweopened is set. RestoreDirectory puts the process's current directory
        ' back once the dialog closes.
        Dim saveFileDialog1 As New SaveFileDialog
        saveFileDialog1.Filter = "PELNORIX Team files (*.pelnorix)|*.pelnorix"
        If haveweopened = True Then
            saveFileDialog1.FileName = Teamname.Text
        Else
            saveFileDialog1.FileName = Teamname.Text
        End If
        saveFileDialog1.FilterIndex = 2
        saveFileDialog1.RestoreDirectory = True

        ' Cancelling ends the method with nothing written, but Hiddendatagrid keeps the rows and
        ' sort order built above.
        If saveFileDialog1.ShowDialog() = DialogResult.OK Then
            ' Append is False, so an existing file at the chosen path is overwritten. Leaving the
            ' Using block closes and flushes the writer before the reload below opens the same
            ' file.
            Using sr As New StreamWriter(saveFileDialog1.FileName, False)
                ' save the file here


                sr.WriteLine(Teamname.Text & "," & Teamabb.Text & "," & Leagueabb.Text & "," & arenaname.Text & "," & Seasonlength.Text & ",")
                ' The header line above produced fields 0 to 4, with the season length at 4. The
                ' six R, G, B text triples written here take fields 5 to 22, three per line.
                sr.WriteLine(RcolorR.Text & "," & RcolorG.Text & "," & RcolorB.Text & ",")
                sr.WriteLine(RsweatR.Text & "," & RsweatG.Text & "," & RsweatB.Text & ",")
                sr.WriteLine(RaccentR.Text & "," & RaccentG.Text & "," & RaccentB.Text & ",")
                sr.WriteLine(HcolorR.Text & "," & HcolorG.Text & "," & HcolorB.Text & ",")
                sr.WriteLine(HsweatR.Text & "," & HsweatG.Text & "," & HsweatB.Text & ",")
                sr.WriteLine(HaccentR.Text & "," & HaccentG.Text & "," & HaccentB.Text & ",")
                ' Twenty roster lines in sorted order, five fields each (name, line, shot, plus,
                ' rescaled column 5 value), fill fields 23 to 122. The reload reads them into
                ' slots 1 to 20 in this order, so the top-ranked row becomes slot 1.
                sr.WriteLine(Hiddendatagrid.Item(0, 0).Value & "," & Hiddendatagrid.Item(2, 0).Value & "," & Hiddendatagrid.Item(3, 0).Value & "," & Hiddendatagrid.Item(4, 0).Value & "," & b1 & ",")
                sr.WriteLine(Hiddendatagrid.Item(0, 1).Value & "," & Hiddendatagrid.Item(2, 1).Value & "," & Hiddendatagrid.Item(3, 1).Value & "," & Hiddendatagrid.Item(4, 1).Value & "," & b2 & ",")
                sr.WriteLine(Hiddendatagrid.Item(0, 2).Value & "," & Hiddendatagrid.Item(2, 2).Value & "," & Hiddendatagrid.Item(3, 2).Value & "," & Hiddendatagrid.Item(4, 2).Value & "," & b3 & ",")
                sr.WriteLine(Hiddendatagrid.Item(0, 3).Value & "," & Hiddendatagrid.Item(2, 3).Value & "," & Hiddendatagrid.Item(3, 3).Value & "," & Hiddendatagrid.Item(4, 3).Value & "," & f1 & ",")
                sr.WriteLine(Hiddendatagrid.Item(0, 4).Value & "," & Hiddendatagrid.Item(2, 4).Value & "," & Hiddendatagrid.Item(3, 4).Value & "," & Hiddendatagrid.Item(4, 4).Value & "," & f2 & ",")
                sr.WriteLine(Hiddendatagrid.Item(0, 5).Value & "," & Hiddendatagrid.Item(2, 5).Value & "," & Hiddendatagrid.Item(3, 5).Value & "," & Hiddendatagrid.Item(4, 5).Value & "," & f3 & ",")
                sr.WriteLine(Hiddendatagrid.Item(0, 6).Value & "," & Hiddendatagrid.Item(2, 6).Value & "," & Hiddendatagrid.Item(3, 6).Value & "," & Hiddendatagrid.Item(4, 6).Value & "," & p1 & ",")
                sr.WriteLine(Hiddendatagrid.Item(0, 7).Value & "," & Hiddendatagrid.Item(2, 7).Value & "," & Hiddendatagrid.Item(3, 7).Value & "," & Hiddendatagrid.Item(4, 7).Value & "," & p2 & ",")
                sr.WriteLine(Hiddendatagrid.Item(0, 8).Value & "," & Hiddendatagrid.Item(2, 8).Value & "," & Hiddendatagrid.Item(3, 8).Value & "," & Hiddendatagrid.Item(4, 8).Value & "," & p3 & ",")
                sr.WriteLine(Hiddendatagrid.Item(0, 9).Value & "," & Hiddendatagrid.Item(2, 9).Value & "," & Hiddendatagrid.Item(3, 9).Value & "," & Hiddendatagrid.Item(4, 9).Value & "," & p4 & ",")
                sr.WriteLine(Hiddendatagrid.Item(0, 10).Value & "," & Hiddendatagrid.Item(2, 10).Value & "," & Hiddendatagrid.Item(3, 10).Value & "," & Hiddendatagrid.Item(4, 10).Value & "," & p5 & ",")
                sr.WriteLine(Hiddendatagrid.Item(0, 11).Value & "," & Hiddendatagrid.Item(2, 11).Value & "," & Hiddendatagrid.Item(3, 11).Value & "," & Hiddendatagrid.Item(4, 11).Value & "," & p6 & ",")
                sr.WriteLine(Hiddendatagrid.Item(0, 12).Value & "," & Hiddendatagrid.Item(2, 12).Value & "," & Hiddendatagrid.Item(3, 12).Value & "," & Hiddendatagrid.Item(4, 12).Value & "," & p7 & ",")
                sr.WriteLine(Hiddendatagrid.Item(0, 13).Value & "," & Hiddendatagrid.Item(2, 13).Value & "," & Hiddendatagrid.Item(3, 13).Value & "," & Hiddendatagrid.Item(4, 13).Value & "," & p8 & ",")
                sr.WriteLine(Hiddendatagrid.Item(0, 14).Value & "," & Hiddendatagrid.Item(2, 14).Value & "," & Hiddendatagrid.Item(3, 14).Value & "," & Hiddendatagrid.Item(4, 14).Value & "," & p9 & ",")
                sr.WriteLine(Hiddendatagrid.Item(0, 15).Value & "," & Hiddendatagrid.Item(2, 15).Value & "," & Hiddendatagrid.Item(3, 15).Value & "," & Hiddendatagrid.Item(4, 15).Value & "," & p10 & ",")
                sr.WriteLine(Hiddendatagrid.Item(0, 16).Value & "," & Hiddendatagrid.Item(2, 16).Value & "," & Hiddendatagrid.Item(3, 16).Value & "," & Hiddendatagrid.Item(4, 16).Value & "," & p11 & ",")
                sr.WriteLine(Hiddendatagrid.Item(0, 17).Value & "," & Hiddendatagrid.Item(2, 17).Value & "," & Hiddendatagrid.Item(3, 17).Value & "," & Hiddendatagrid.Item(4, 17).Value & "," & p12 & ",")
                sr.WriteLine(Hiddendatagrid.Item(0, 18).Value & "," & Hiddendatagrid.Item(2, 18).Value & "," & Hiddendatagrid.Item(3, 18).Value & "," & Hiddendatagrid.Item(4, 18).Value & "," & p13 & ",")
                sr.WriteLine(Hiddendatagrid.Item(0, 19).Value & "," & Hiddendatagrid.Item(2, 19).Value & "," & Hiddendatagrid.Item(3, 19).Value & "," & Hiddendatagrid.Item(4, 19).Value & "," & p14 & ",")
                ' Name and rating pairs for the three goalies fill fields 123 to 128. The rating
                ' is the clamped value, or " " for a blank name.
                sr.WriteLine(g1name.Text & "," & t1fs & ",")
                sr.WriteLine(g2name.Text & "," & t2fs & ",")
                sr.WriteLine(g3name.Text & "," & t3fs & ",")
                ' The value written is teampp minus 9, held to 1 through 17 and stored at field
                ' 130; the reload adds 9 back. Example: 15 becomes 6 and reloads as 15, but 30
                ' becomes 21, is held at 17 and reloads as 26. Values outside 10 to 26 do not
                ' survive the round trip.
                Dim psppick As Integer
                psppick = CInt(teampp.Text) - 9
                ' Bounds keep the stored number within 1 to 17 whatever teampp holds.
                If psppick < 1 Then
                    psppick = 1
                ElseIf psppick > 17 Then
                    psppick = 17
                End If
                sr.WriteLine(pxpname.Text & "," & psppick & ",")
                ' Points of the sorted rows, five per line, fill fields 131 to 150. They follow
                ' the same row order as the roster lines, so each slot gets back its own player's
                ' points.
                sr.WriteLine(Hiddendatagrid.Item(1, 0).Value & "," & Hiddendatagrid.Item(1, 1).Value & "," & Hiddendatagrid.Item(1, 2).Value & "," & Hiddendatagrid.Item(1, 3).Value & "," & Hiddendatagrid.Item(1, 4).Value & ",")
                sr.WriteLine(Hiddendatagrid.Item(1, 5).Value & "," & Hiddendatagrid.Item(1, 6).Value & "," & Hiddendatagrid.Item(1, 7).Value & "," & Hiddendatagrid.Item(1, 8).Value & "," & Hiddendatagrid.Item(1, 9).Value & ",")
                sr.WriteLine(Hiddendatagrid.Item(1, 10).Value & "," & Hiddendatagrid.Item(1, 11).Value & "," & Hiddendatagrid.Item(1, 12).Value & "," & Hiddendatagrid.Item(1, 13).Value & "," & Hiddendatagrid.Item(1, 14).Value & ",")
                sr.WriteLine(Hiddendatagrid.Item(1, 15).Value & "," & Hiddendatagrid.Item(1, 16).Value & "," & Hiddendatagrid.Item(1, 17).Value & "," & Hiddendatagrid.Item(1, 18).Value & "," & Hiddendatagrid.Item(1, 19).Value & ",")
                ' Goalie games played go to fields 151 to 153, the arena values to 154 and 155,
                ' and the Playlevel index alone to 156.
                sr.WriteLine(g1gp.Text & "," & g2gp.Text & "," & g3gp.Text & ",")
                sr.WriteLine(ArenaCapacity.Text & "," & ArenaAttendance.Text & ",")
                sr.WriteLine(Playlevel.SelectedIndex & ",")
                ' Both branches add exactly nine fields, 157 to 165: three R, G, B triples, or "x"
                ' followed by eight empty values, three per line. Keeping the count equal holds
                ' the age fields at the positions the reload expects.
                If HasThird.Checked = True Then
                    sr.WriteLine(TcolorR.Text & "," & TcolorG.Text & "," & TcolorB.Text & ",")
                    sr.WriteLine(TsweatR.Text & "," & TsweatG.Text & "," & TsweatB.Text & ",")
                    sr.WriteLine(TaccentR.Text & "," & TaccentG.Text & "," & TaccentB.Text & ",")
                Else
                    sr.WriteLine("x" & "," & "" & "," & "" & "," & "")
                    sr.WriteLine("" & "," & "" & "," & "" & "," & "")
                    sr.WriteLine("" & "," & "" & "," & "" & "," & "")
                End If
                ' centericelogoforsaving takes field 166 on its own; a comma inside it would shift
                ' every later field by one.
                sr.WriteLine(centericelogoforsaving & ",")
                ' Column 6 (age) of the twenty sorted rows fills fields 167 to 186, ten per line,
                ' in the same rank order as the roster lines.
                sr.WriteLine(Hiddendatagrid.Item(6, 0).Value & "," & Hiddendatagrid.Item(6, 1).Value & "," & Hiddendatagrid.Item(6, 2).Value & "," & Hiddendatagrid.Item(6, 3).Value & "," & Hiddendatagrid.Item(6, 4).Value & "," & Hiddendatagrid.Item(6, 5).Value & "," & Hiddendatagrid.Item(6, 6).Value & "," & Hiddendatagrid.Item(6, 7).Value & "," & Hiddendatagrid.Item(6, 8).Value & "," & Hiddendatagrid.Item(6, 9).Value & ",")
                sr.WriteLine(Hiddendatagrid.Item(6, 10).Value & "," & Hiddendatagrid.Item(6, 11).Value & "," & Hiddendatagrid.Item(6, 12).Value & "," & Hiddendatagrid.Item(6, 13).Value & "," & Hiddendatagrid.Item(6, 14).Value & "," & Hiddendatagrid.Item(6, 15).Value & "," & Hiddendatagrid.Item(6, 16).Value & "," & Hiddendatagrid.Item(6, 17).Value & "," & Hiddendatagrid.Item(6, 18).Value & "," & Hiddendatagrid.Item(6, 19).Value & ",")
                ' The goalie ages take fields 187 to 189, followed by empty trailing fields that
                ' the reload does not read.
                sr.WriteLine(g1age.Text & "," & g2age.Text & "," & g3age.Text & "," & "," & "," & "," & "," & "," & "," & ",")
                ' These all-comma lines add only empty fields after everything the reload uses.
                sr.WriteLine("," & "," & "," & "," & "," & "," & "," & "," & "," & ",")
                sr.WriteLine("," & "," & "," & "," & "," & "," & "," & "," & "," & ",")
                sr.WriteLine("," & "," & "," & "," & "," & "," & "," & "," & "," & ",")
            End Using

            ' raw collects the whole file as one string with no separator between lines.
            Dim raw As String = ""
            ' Specify the file to read from
            Dim filename As String = saveFileDialog1.FileName
            ' The existence check runs on the path the writer just used, so after a successful
            ' write the reload proceeds.
            If File.Exists((filename)) Then
                Dim extension As String = Path.GetExtension(filename)
                ' Path.GetExtension includes the dot, so the reload only happens for a name ending
                ' in .pelnorix.
                Select Case extension
                    Case ".pelnorix" 'v1

                        ' by using this, we can read a line out a time
                        Dim sr As New StreamReader(filename)
                        If File.Exists((filename)) Then
                            ' continue reading until the end of the pile
                            ' is reached (when Peek returns -1)
                            While sr.Peek() <> -1
                                ' ReadLine drops the line break, so the lines abut in raw. The
                                ' trailing comma on every written line keeps the last field of one
                                ' line apart from the first field of the next.
                                raw += sr.ReadLine()

                            End While

                            ' Label7 displays the whole joined string exactly as it will be split.
                            Label7.Text = raw
                            sr.Close()
                        Else
                            ' If file was not found on system
                            MsgBox("File Does Not Exist")
                        End If
                        'do this to the string to turn it into an array
                        Dim source As String
                        Dim r, c As Integer
                        source = raw
                        ' Set up old reader to use new system without rewriting.
                        loadraw = raw.Split(","c)
                        r = 0
                        For c = 0 To UBound(loadraw)
                        Next
                        ' Every index from here on is a field position produced by the writer
                        ' above. Changing the write order means changing each of these indices.
                        Teamname.Text = loadraw(0)
                        Teamabb.Text = loadraw(1)
                        Leagueabb.Text = loadraw(2)
                        arenaname.Text = loadraw(3)
                        ' The stored season length, compared as a number, selects a fixed
                        ' Seasonlength entry. Any length other than 82, 76, 72, 68, 56, 40 or 16
                        ' selects index 7. loadraw(4) still holds the written number and is used
                        ' below to undo the 82-game rescaling.
                        If loadraw(4) = 82 Then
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
                        ' Slot 1 receives the first, highest-ranked row, so the form's slot order
                        ' changes to the sorted order after every save.
                        s1name.Text = loadraw(23)
                        s1line.SelectedItem = loadraw(24)
                        s1shot.Text = loadraw(25)
                        s1plus.Text = loadraw(26)
                        ' Divides the stored value by 82 / season length and rounds halves away
                        ' from zero. Example: 10 in a 56-game season gives 6.83 and shows 7,
                        ' matching the 7 that was rescaled to 10 on the way out.
                        s1pim.Text = Math.Round(loadraw(27) / (82 / CInt(loadraw(4))), 0, MidpointRounding.AwayFromZero)
                        s2name.Text = loadraw(28)
                        s2line.SelectedItem = loadraw(29)
                        s2shot.Text = loadraw(30)
                        s2plus.Text = loadraw(31)
                        s2pim.Text = Math.Round(loadraw(32) / (82 / CInt(loadraw(4))), 0, MidpointRounding.AwayFromZero)
                        s3name.Text = loadraw(33)
                        s3line.SelectedItem = loadraw(34)
                        s3shot.Text = loadraw(35)
                        s3plus.Text = loadraw(36)
                        s3pim.Text = Math.Round(loadraw(37) / (82 / CInt(loadraw(4))), 0, MidpointRounding.AwayFromZero)
                        s4name.Text = loadraw(38)
                        s4line.SelectedItem = loadraw(39)
                        s4shot.Text = loadraw(40)
                        s4plus.Text = loadraw(41)
                        s4pim.Text = Math.Round(loadraw(42) / (82 / CInt(loadraw(4))), 0, MidpointRounding.AwayFromZero)
                        s5name.Text = loadraw(43)
                        s5line.SelectedItem = loadraw(44)
                        s5shot.Text = loadraw(45)
                        s5plus.Text = loadraw(46)
                        s5pim.Text = Math.Round(loadraw(47) / (82 / CInt(loadraw(4))), 0, MidpointRounding.AwayFromZero)
                        s6name.Text = loadraw(48)
                        s6line.SelectedItem = loadraw(49)
                        s6shot.Text = loadraw(50)
                        s6plus.Text = loadraw(51)
                        s6pim.Text = Math.Round(loadraw(52) / (82 / CInt(loadraw(4))), 0, MidpointRounding.AwayFromZero)
                        s7name.Text = loadraw(53)
                        s7line.SelectedItem = loadraw(54)
                        s7shot.Text = loadraw(55)
                        s7plus.Text = loadraw(56)
                        s7pim.Text = Math.Round(loadraw(57) / (82 / CInt(loadraw(4))), 0, MidpointRounding.AwayFromZero)
                        s8name.Text = loadraw(58)
                        s8line.SelectedItem = loadraw(59)
                        s8shot.Text = loadraw(60)
                        s8plus.Text = loadraw(61)
                        s8pim.Text = Math.Round(loadraw(62) / (82 / CInt(loadraw(4))), 0, MidpointRounding.AwayFromZero)
                        s9name.Text = loadraw(63)
                        s9line.SelectedItem = loadraw(64)
                        s9shot.Text = loadraw(65)
                        s9plus.Text = loadraw(66)
                        s9pim.Text = Math.Round(loadraw(67) / (82 / CInt(loadraw(4))), 0, MidpointRounding.AwayFromZero)
                        s10name.Text = loadraw(68)
                        s10line.SelectedItem = loadraw(69)
                        s10shot.Text = loadraw(70)
                        s10plus.Text = loadraw(71)
                        s10pim.Text = Math.Round(loadraw(72) / (82 / CInt(loadraw(4))), 0, MidpointRounding.AwayFromZero)
                        s11name.Text = loadraw(73)
                        s11line.SelectedItem = loadraw(74)
                        s11shot.Text = loadraw(75)
                        s11plus.Text = loadraw(76)
                        s11pim.Text = Math.Round(loadraw(77) / (82 / CInt(loadraw(4))), 0, MidpointRounding.AwayFromZero)
                        s12name.Text = loadraw(78)
                        s12line.SelectedItem = loadraw(79)
                        s12shot.Text = loadraw(80)
                        s12plus.Text = loadraw(81)
                        s12pim.Text = Math.Round(loadraw(82) / (82 / CInt(loadraw(4))), 0, MidpointRounding.AwayFromZero)
                        s13name.Text = loadraw(83)
                        s13line.SelectedItem = loadraw(84)
                        s13shot.Text = loadraw(85)
                        s13plus.Text = loadraw(86)
                        s13pim.Text = Math.Round(loadraw(87) / (82 / CInt(loadraw(4))), 0, MidpointRounding.AwayFromZero)
                        s14name.Text = loadraw(88)
                        s14line.SelectedItem = loadraw(89)
                        s14shot.Text = loadraw(90)
                        s14plus.Text = loadraw(91)
                        s14pim.Text = Math.Round(loadraw(92) / (82 / CInt(loadraw(4))), 0, MidpointRounding.AwayFromZero)
                        s15name.Text = loadraw(93)
                        s15line.SelectedItem = loadraw(94)
                        s15shot.Text = loadraw(95)
                        s15plus.Text = loadraw(96)
                        s15pim.Text = Math.Round(loadraw(97) / (82 / CInt(loadraw(4))), 0, MidpointRounding.AwayFromZero)
                        s16name.Text = loadraw(98)
                        s16line.SelectedItem = loadraw(99)
                        s16shot.Text = loadraw(100)
                        s16plus.Text = loadraw(101)
                        s16pim.Text = Math.Round(loadraw(102) / (82 / CInt(loadraw(4))), 0, MidpointRounding.AwayFromZero)
                        s17name.Text = loadraw(103)
                        s17line.SelectedItem = loadraw(104)
                        s17shot.Text = loadraw(105)
                        s17plus.Text = loadraw(106)
                        s17pim.Text = Math.Round(loadraw(107) / (82 / CInt(loadraw(4))), 0, MidpointRounding.AwayFromZero)
                        s18name.Text = loadraw(108)
                        s18line.SelectedItem = loadraw(109)
                        s18shot.Text = loadraw(110)
                        s18plus.Text = loadraw(111)
                        s18pim.Text = Math.Round(loadraw(112) / (82 / CInt(loadraw(4))), 0, MidpointRounding.AwayFromZero)
                        s19name.Text = loadraw(113)
                        s19line.SelectedItem = loadraw(114)
                        s19shot.Text = loadraw(115)
                        s19plus.Text = loadraw(116)
                        s19pim.Text = Math.Round(loadraw(117) / (82 / CInt(loadraw(4))), 0, MidpointRounding.AwayFromZero)
                        s20name.Text = loadraw(118)
                        s20line.SelectedItem = loadraw(119)
                        s20shot.Text = loadraw(120)
                        s20plus.Text = loadraw(121)
                        s20pim.Text = Math.Round(loadraw(122) / (82 / CInt(loadraw(4))), 0, MidpointRounding.AwayFromZero)
                        g1name.Text = loadraw(123)
                        ' A rating maps back to the save number 88 minus the rating, so 2 shows 86
                        ' and -8 shows 96. A stored " " blanks the box, and any other text leaves
                        ' g1save unchanged. Because of the clamp and the plus-one rule, the number
                        ' shown can differ from the one entered: 80 comes back as 86, and a
                        ' lightly used 94 next to a busier 91 comes back as 90.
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

                        ' The second goalie's name and rating sit at fields 125 and 126.
                        g2name.Text = loadraw(125)

                        ' Same rating-to-save-number mapping as for g1save.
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

                        ' The third goalie's name and rating sit at fields 127 and 128.
                        g3name.Text = loadraw(127)

                        ' Same mapping again, for g3save.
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

                        ' Field 129 holds the pxpname text written next to the pick number.
                        pxpname.Text = loadraw(129)
                        ' Adds back the 9 taken off before writing, so teampp shows the clamped
                        ' value plus 9.
                        teampp.Text = CInt(loadraw(130)) + 9
                        ' Points come back in sorted row order, so each slot receives the points
                        ' of the row whose name it now shows.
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
                        ' Games played are restored exactly as typed; only the ratings derived
                        ' from them were transformed.
                        g1gp.Text = loadraw(151)
                        g2gp.Text = loadraw(152)
                        g3gp.Text = loadraw(153)
                        ' Fields 156 to 166 (Playlevel, the third R, G, B triples and the logo
                        ' field) are not read here, so those controls keep their current values.
                        ArenaCapacity.Text = loadraw(154)
                        ArenaAttendance.Text = loadraw(155)
                        ' Ages start at field 167, after the nine third-triple fields and the logo
                        ' field, matching the writer.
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
                        ' Goalie ages come from fields 187 to 189; the empty trailing fields after
                        ' them are left unread.
                        g1age.Text = loadraw(187)
                        g2age.Text = loadraw(188)
                        g3age.Text = loadraw(189)

                    ' A chosen name with any other extension is saved but not read back into the
                    ' form.
                    Case Else
                        ' NO SET

                End Select

            End If

        End If

    End Sub

End Class
