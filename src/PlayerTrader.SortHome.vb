' Reorders the home team's offense and defense grids after their values change, and marks the team
' as unsaved through the save button's caption. The text of homelocale picks one of two modes. In
' the default mode all twenty rows from both grids are pooled in Hiddendatagrid and ranked by a
' combined key. The top ten are then written back to the offense grid and the rest to the defense
' grid. When homelocale holds the marker text, each grid is sorted in place on its own column, and
' players stay in the grid they started in. Both modes give empty rows a temporary sentinel value
' so that they sort to the bottom, and they clear that value again after the sort.
Partial Public Class PlayerTrader
    Inherits System.Windows.Forms.Form

#Region "Arrays"
#Region "Headers"
    ''' <summary>
    ''' Works only through the three grids and the button caption, so callers see the result only in
    ''' the grids themselves. The default branch reads rows 0 to 9 of each visible grid by fixed
    ''' index, so each must have at least ten rows. Hiddendatagrid needs at least eight columns
    ''' because column 7 holds the key.
    ''' </summary>
    Private Sub sortemoutHOM()
        ' The key loop and the copy-back address the hidden grid by rows 0 to 19. Rows left over
        ' from an earlier call would be sorted in with the new ones and change which rows land in
        ' each visible grid.
        Hiddendatagrid.Rows.Clear()
        ' The caption is set before either branch runs, so it reads unsaved even when the sort
        ' leaves the order unchanged.
        Button9.Text = "SAVE TEAM (unsaved)"
        ' Any text other than the marker pools offense and defense and redistributes them by rank.
        ' The marker value sorts each grid separately.
        If homelocale.Text <> "F~A~F" Then
            ' There is one slot per pooled row. Slots 1 to 10 hold offense rows 0 to 9, and slots
            ' 11 to 20 hold defense rows 0 to 9. Each slot carries the column 2 value that is
            ' written into the hidden grid.
            Dim textBox1, textBox2, textBox3, textBox4, textBox5, textBox6, textBox7, textBox8, textBox9, textBox10, textBox11, textBox12, textBox13, textBox14, textBox15, textBox16, textBox17, textBox18, textBox19, textBox20 As Decimal
            ' When a slot goes into the String row arrays, the Decimal -1 becomes the text "-1".
            ' The clean-up after the copy-back matches that text.
            textBox1 = -1 : textBox2 = -1 : textBox3 = -1 : textBox4 = -1 : textBox5 = -1 : textBox6 = -1 : textBox7 = -1 : textBox8 = -1 : textBox9 = -1 : textBox10 = -1
            textBox11 = -1 : textBox12 = -1 : textBox13 = -1 : textBox14 = -1 : textBox15 = -1 : textBox16 = -1 : textBox17 = -1 : textBox18 = -1 : textBox19 = -1 : textBox20 = -1
            ' Only a non-empty name with points takes the grid's column 2 value. Any other slot
            ' keeps -1, which is turned back into a blank after the copy-back.
            If homeoffense(0, 0).Value <> "" And homeoffense(2, 0).Value & "" <> "" Then textBox1 = homeoffense(2, 0).Value
            If homeoffense(0, 1).Value <> "" And homeoffense(2, 1).Value & "" <> "" Then textBox2 = homeoffense(2, 1).Value
            If homeoffense(0, 2).Value <> "" And homeoffense(2, 2).Value & "" <> "" Then textBox3 = homeoffense(2, 2).Value
            If homeoffense(0, 3).Value <> "" And homeoffense(2, 3).Value & "" <> "" Then textBox4 = homeoffense(2, 3).Value
            If homeoffense(0, 4).Value <> "" And homeoffense(2, 4).Value & "" <> "" Then textBox5 = homeoffense(2, 4).Value
            If homeoffense(0, 5).Value <> "" And homeoffense(2, 5).Value & "" <> "" Then textBox6 = homeoffense(2, 5).Value
            If homeoffense(0, 6).Value <> "" And homeoffense(2, 6).Value & "" <> "" Then textBox7 = homeoffense(2, 6).Value
            If homeoffense(0, 7).Value <> "" And homeoffense(2, 7).Value & "" <> "" Then textBox8 = homeoffense(2, 7).Value
            If homeoffense(0, 8).Value <> "" And homeoffense(2, 8).Value & "" <> "" Then textBox9 = homeoffense(2, 8).Value
            If homeoffense(0, 9).Value <> "" And homeoffense(2, 9).Value & "" <> "" Then textBox10 = homeoffense(2, 9).Value

            ' Defense rows follow the same rule. Their slots fill hidden rows 10 to 19 before the
            ' sort.
            If homedefense(0, 0).Value <> "" And homedefense(2, 0).Value & "" <> "" Then textBox11 = homedefense(2, 0).Value
            If homedefense(0, 1).Value <> "" And homedefense(2, 1).Value & "" <> "" Then textBox12 = homedefense(2, 1).Value
            If homedefense(0, 2).Value <> "" And homedefense(2, 2).Value & "" <> "" Then textBox13 = homedefense(2, 2).Value
            If homedefense(0, 3).Value <> "" And homedefense(2, 3).Value & "" <> "" Then textBox14 = homedefense(2, 3).Value
            If homedefense(0, 4).Value <> "" And homedefense(2, 4).Value & "" <> "" Then textBox15 = homedefense(2, 4).Value
            If homedefense(0, 5).Value <> "" And homedefense(2, 5).Value & "" <> "" Then textBox16 = homedefense(2, 5).Value
            If homedefense(0, 6).Value <> "" And homedefense(2, 6).Value & "" <> "" Then textBox17 = homedefense(2, 6).Value
            If homedefense(0, 7).Value <> "" And homedefense(2, 7).Value & "" <> "" Then textBox18 = homedefense(2, 7).Value
            If homedefense(0, 8).Value <> "" And homedefense(2, 8).Value & "" <> "" Then textBox19 = homedefense(2, 8).Value
            If homedefense(0, 9).Value <> "" And homedefense(2, 9).Value & "" <> "" Then textBox20 = homedefense(2, 9).Value
            ' Columns 0, 1 and 3 to 6 are copied unchanged, and the slot value replaces column 2.
            ' Column 7 stays empty until the key loop fills it. Before sorting, the hidden grid
            ' holds offense rows 0 to 9 followed by defense rows 0 to 9.
            Dim row0() As String = New String() {homeoffense(0, 0).Value, homeoffense(1, 0).Value, textBox1, homeoffense(3, 0).Value, homeoffense(4, 0).Value, homeoffense(5, 0).Value, homeoffense(6, 0).Value}
            Hiddendatagrid.Rows.Add(row0)
            Dim row1() As String = New String() {homeoffense(0, 1).Value, homeoffense(1, 1).Value, textBox2, homeoffense(3, 1).Value, homeoffense(4, 1).Value, homeoffense(5, 1).Value, homeoffense(6, 1).Value}
            Hiddendatagrid.Rows.Add(row1)
            Dim row2() As String = New String() {homeoffense(0, 2).Value, homeoffense(1, 2).Value, textBox3, homeoffense(3, 2).Value, homeoffense(4, 2).Value, homeoffense(5, 2).Value, homeoffense(6, 2).Value}
            Hiddendatagrid.Rows.Add(row2)
            Dim row3() As String = New String() {homeoffense(0, 3).Value, homeoffense(1, 3).Value, textBox4, homeoffense(3, 3).Value, homeoffense(4, 3).Value, homeoffense(5, 3).Value, homeoffense(6, 3).Value}
            Hiddendatagrid.Rows.Add(row3)
            Dim row4() As String = New String() {homeoffense(0, 4).Value, homeoffense(1, 4).Value, textBox5, homeoffense(3, 4).Value, homeoffense(4, 4).Value, homeoffense(5, 4).Value, homeoffense(6, 4).Value}
            Hiddendatagrid.Rows.Add(row4)
            Dim row5() As String = New String() {homeoffense(0, 5).Value, homeoffense(1, 5).Value, textBox6, homeoffense(3, 5).Value, homeoffense(4, 5).Value, homeoffense(5, 5).Value, homeoffense(6, 5).Value}
            Hiddendatagrid.Rows.Add(row5)
            Dim row6() As String = New String() {homeoffense(0, 6).Value, homeoffense(1, 6).Value, textBox7, homeoffense(3, 6).Value, homeoffense(4, 6).Value, homeoffense(5, 6).Value, homeoffense(6, 6).Value}
            Hiddendatagrid.Rows.Add(row6)
            Dim row7() As String = New String() {homeoffense(0, 7).Value, homeoffense(1, 7).Value, textBox8, homeoffense(3, 7).Value, homeoffense(4, 7).Value, homeoffense(5, 7).Value, homeoffense(6, 7).Value}
            Hiddendatagrid.Rows.Add(row7)
            Dim row8() As String = New String() {homeoffense(0, 8).Value, homeoffense(1, 8).Value, textBox9, homeoffense(3, 8).Value, homeoffense(4, 8).Value, homeoffense(5, 8).Value, homeoffense(6, 8).Value}
            Hiddendatagrid.Rows.Add(row8)
            Dim row9() As String = New String() {homeoffense(0, 9).Value, homeoffense(1, 9).Value, textBox10, homeoffense(3, 9).Value, homeoffense(4, 9).Value, homeoffense(5, 9).Value, homeoffense(6, 9).Value}
            Hiddendatagrid.Rows.Add(row9)

            Dim row10() As String = New String() {homedefense(0, 0).Value, homedefense(1, 0).Value, textBox11, homedefense(3, 0).Value, homedefense(4, 0).Value, homedefense(5, 0).Value, homedefense(6, 0).Value}
            Hiddendatagrid.Rows.Add(row10)
            Dim row11() As String = New String() {homedefense(0, 1).Value, homedefense(1, 1).Value, textBox12, homedefense(3, 1).Value, homedefense(4, 1).Value, homedefense(5, 1).Value, homedefense(6, 1).Value}
            Hiddendatagrid.Rows.Add(row11)
            Dim row12() As String = New String() {homedefense(0, 2).Value, homedefense(1, 2).Value, textBox13, homedefense(3, 2).Value, homedefense(4, 2).Value, homedefense(5, 2).Value, homedefense(6, 2).Value}
            Hiddendatagrid.Rows.Add(row12)
            Dim row13() As String = New String() {homedefense(0, 3).Value, homedefense(1, 3).Value, textBox14, homedefense(3, 3).Value, homedefense(4, 3).Value, homedefense(5, 3).Value, homedefense(6, 3).Value}
            Hiddendatagrid.Rows.Add(row13)
            Dim row14() As String = New String() {homedefense(0, 4).Value, homedefense(1, 4).Value, textBox15, homedefense(3, 4).Value, homedefense(4, 4).Value, homedefense(5, 4).Value, homedefense(6, 4).Value}
            Hiddendatagrid.Rows.Add(row14)
            Dim row15() As String = New String() {homedefense(0, 5).Value, homedefense(1, 5).Value, textBox16, homedefense(3, 5).Value, homedefense(4, 5).Value, homedefense(5, 5).Value, homedefense(6, 5).Value}
            Hiddendatagrid.Rows.Add(row15)
            Dim row16() As String = New String() {homedefense(0, 6).Value, homedefense(1, 6).Value, textBox17, homedefense(3, 6).Value, homedefense(4, 6).Value, homedefense(5, 6).Value, homedefense(6, 6).Value}
            Hiddendatagrid.Rows.Add(row16)
            Dim row17() As String = New String() {homedefense(0, 7).Value, homedefense(1, 7).Value, textBox18, homedefense(3, 7).Value, homedefense(4, 7).Value, homedefense(5, 7).Value, homedefense(6, 7).Value}
            Hiddendatagrid.Rows.Add(row17)
            Dim row18() As String = New String() {homedefense(0, 8).Value, homedefense(1, 8).Value, textBox19, homedefense(3, 8).Value, homedefense(4, 8).Value, homedefense(5, 8).Value, homedefense(6, 8).Value}
            Hiddendatagrid.Rows.Add(row18)
            Dim row19() As String = New String() {homedefense(0, 9).Value, homedefense(1, 9).Value, textBox20, homedefense(3, 9).Value, homedefense(4, 9).Value, homedefense(5, 9).Value, homedefense(6, 9).Value}
            Hiddendatagrid.Rows.Add(row19)
            ' Gives all twenty hidden rows a sort key in column 7.
            Dim countah As Integer = 0
            While countah < 20
                ' Only a name that is neither empty nor a single space earns a real key.
                If Hiddendatagrid(0, countah).Value <> "" And Hiddendatagrid(0, countah).Value <> " " Then
                    ' The key is column 2 times 1000 plus column 3. Column 2 decides the rank, and
                    ' column 3 breaks ties while it stays within 0 to 999. For example, 12 points
                    ' with 5 in column 3 gives 12005, which ranks above 3 points with 40 (3040). A
                    ' named row with no points carries -1 and gets -1000 plus its column 3. Column
                    ' 3 of a named row must hold text that CInt can convert.
                    Hiddendatagrid(7, countah).Value = ((CInt(Hiddendatagrid(2, countah).Value) * 1000) + CInt(Hiddendatagrid(3, countah).Value))
                Else
                    ' The low fixed key puts unnamed rows at or near the bottom of the descending
                    ' sort, so named rows fill the offense grid first.
                    Hiddendatagrid(7, countah).Value = -1000
                End If
                countah += 1
            End While
            ' After this sort, the top ten hidden rows are the highest keys from both grids
            ' combined. A defense row can therefore move into offense, and an offense row into
            ' defense.
            Hiddendatagrid.Sort(Hiddendatagrid.Columns(7), System.ComponentModel.ListSortDirection.Descending)
            ' The offense grid is refilled from hidden rows 0 to 9 in ranked order. Column 7 is
            ' not copied, so the key never appears in a visible grid.
            homeoffense.Rows.Clear()
            Dim row0a() As String = New String() {Hiddendatagrid(0, 0).Value, Hiddendatagrid(1, 0).Value, Hiddendatagrid(2, 0).Value, Hiddendatagrid(3, 0).Value, Hiddendatagrid(4, 0).Value, Hiddendatagrid(5, 0).Value, Hiddendatagrid(6, 0).Value}
            homeoffense.Rows.Add(row0a)
            Dim row1a() As String = New String() {Hiddendatagrid(0, 1).Value, Hiddendatagrid(1, 1).Value, Hiddendatagrid(2, 1).Value, Hiddendatagrid(3, 1).Value, Hiddendatagrid(4, 1).Value, Hiddendatagrid(5, 1).Value, Hiddendatagrid(6, 1).Value}
            homeoffense.Rows.Add(row1a)
            Dim row2a() As String = New String() {Hiddendatagrid(0, 2).Value, Hiddendatagrid(1, 2).Value, Hiddendatagrid(2, 2).Value, Hiddendatagrid(3, 2).Value, Hiddendatagrid(4, 2).Value, Hiddendatagrid(5, 2).Value, Hiddendatagrid(6, 2).Value}
            homeoffense.Rows.Add(row2a)
            Dim row3a() As String = New String() {Hiddendatagrid(0, 3).Value, Hiddendatagrid(1, 3).Value, Hiddendatagrid(2, 3).Value, Hiddendatagrid(3, 3).Value, Hiddendatagrid(4, 3).Value, Hiddendatagrid(5, 3).Value, Hiddendatagrid(6, 3).Value}
            homeoffense.Rows.Add(row3a)
            Dim row4a() As String = New String() {Hiddendatagrid(0, 4).Value, Hiddendatagrid(1, 4).Value, Hiddendatagrid(2, 4).Value, Hiddendatagrid(3, 4).Value, Hiddendatagrid(4, 4).Value, Hiddendatagrid(5, 4).Value, Hiddendatagrid(6, 4).Value}
            homeoffense.Rows.Add(row4a)
            Dim row5a() As String = New String() {Hiddendatagrid(0, 5).Value, Hiddendatagrid(1, 5).Value, Hiddendatagrid(2, 5).Value, Hiddendatagrid(3, 5).Value, Hiddendatagrid(4, 5).Value, Hiddendatagrid(5, 5).Value, Hiddendatagrid(6, 5).Value}
            homeoffense.Rows.Add(row5a)
            Dim row6a() As String = New String() {Hiddendatagrid(0, 6).Value, Hiddendatagrid(1, 6).Value, Hiddendatagrid(2, 6).Value, Hiddendatagrid(3, 6).Value, Hiddendatagrid(4, 6).Value, Hiddendatagrid(5, 6).Value, Hiddendatagrid(6, 6).Value}
            homeoffense.Rows.Add(row6a)
            Dim row7a() As String = New String() {Hiddendatagrid(0, 7).Value, Hiddendatagrid(1, 7).Value, Hiddendatagrid(2, 7).Value, Hiddendatagrid(3, 7).Value, Hiddendatagrid(4, 7).Value, Hiddendatagrid(5, 7).Value, Hiddendatagrid(6, 7).Value}
            homeoffense.Rows.Add(row7a)
            Dim row8a() As String = New String() {Hiddendatagrid(0, 8).Value, Hiddendatagrid(1, 8).Value, Hiddendatagrid(2, 8).Value, Hiddendatagrid(3, 8).Value, Hiddendatagrid(4, 8).Value, Hiddendatagrid(5, 8).Value, Hiddendatagrid(6, 8).Value}
            homeoffense.Rows.Add(row8a)
            Dim row9a() As String = New String() {Hiddendatagrid(0, 9).Value, Hiddendatagrid(1, 9).Value, Hiddendatagrid(2, 9).Value, Hiddendatagrid(3, 9).Value, Hiddendatagrid(4, 9).Value, Hiddendatagrid(5, 9).Value, Hiddendatagrid(6, 9).Value}
            homeoffense.Rows.Add(row9a)
            ' The defense grid receives hidden rows 10 to 19, the lower-ranked half of the pooled
            ' list.
            homedefense.Rows.Clear()
            Dim row0b() As String = New String() {Hiddendatagrid(0, 10).Value, Hiddendatagrid(1, 10).Value, Hiddendatagrid(2, 10).Value, Hiddendatagrid(3, 10).Value, Hiddendatagrid(4, 10).Value, Hiddendatagrid(5, 10).Value, Hiddendatagrid(6, 10).Value}
            homedefense.Rows.Add(row0b)
            Dim row1b() As String = New String() {Hiddendatagrid(0, 11).Value, Hiddendatagrid(1, 11).Value, Hiddendatagrid(2, 11).Value, Hiddendatagrid(3, 11).Value, Hiddendatagrid(4, 11).Value, Hiddendatagrid(5, 11).Value, Hiddendatagrid(6, 11).Value}
            homedefense.Rows.Add(row1b)
            Dim row2b() As String = New String() {Hiddendatagrid(0, 12).Value, Hiddendatagrid(1, 12).Value, Hiddendatagrid(2, 12).Value, Hiddendatagrid(3, 12).Value, Hiddendatagrid(4, 12).Value, Hiddendatagrid(5, 12).Value, Hiddendatagrid(6, 12).Value}
            homedefense.Rows.Add(row2b)
            Dim row3b() As String = New String() {Hiddendatagrid(0, 13).Value, Hiddendatagrid(1, 13).Value, Hiddendatagrid(2, 13).Value, Hiddendatagrid(3, 13).Value, Hiddendatagrid(4, 13).Value, Hiddendatagrid(5, 13).Value, Hiddendatagrid(6, 13).Value}
            homedefense.Rows.Add(row3b)
            Dim row4b() As String = New String() {Hiddendatagrid(0, 14).Value, Hiddendatagrid(1, 14).Value, Hiddendatagrid(2, 14).Value, Hiddendatagrid(3, 14).Value, Hiddendatagrid(4, 14).Value, Hiddendatagrid(5, 14).Value, Hiddendatagrid(6, 14).Value}
            homedefense.Rows.Add(row4b)
            Dim row5b() As String = New String() {Hiddendatagrid(0, 15).Value, Hiddendatagrid(1, 15).Value, Hiddendatagrid(2, 15).Value, Hiddendatagrid(3, 15).Value, Hiddendatagrid(4, 15).Value, Hiddendatagrid(5, 15).Value, Hiddendatagrid(6, 15).Value}
            homedefense.Rows.Add(row5b)
            Dim row6b() As String = New String() {Hiddendatagrid(0, 16).Value, Hiddendatagrid(1, 16).Value, Hiddendatagrid(2, 16).Value, Hiddendatagrid(3, 16).Value, Hiddendatagrid(4, 16).Value, Hiddendatagrid(5, 16).Value, Hiddendatagrid(6, 16).Value}
            homedefense.Rows.Add(row6b)
            Dim row7b() As String = New String() {Hiddendatagrid(0, 17).Value, Hiddendatagrid(1, 17).Value, Hiddendatagrid(2, 17).Value, Hiddendatagrid(3, 17).Value, Hiddendatagrid(4, 17).Value, Hiddendatagrid(5, 17).Value, Hiddendatagrid(6, 17).Value}
            homedefense.Rows.Add(row7b)
            Dim row8b() As String = New String() {Hiddendatagrid(0, 18).Value, Hiddendatagrid(1, 18).Value, Hiddendatagrid(2, 18).Value, Hiddendatagrid(3, 18).Value, Hiddendatagrid(4, 18).Value, Hiddendatagrid(5, 18).Value, Hiddendatagrid(6, 18).Value}
            homedefense.Rows.Add(row8b)
            Dim row9b() As String = New String() {Hiddendatagrid(0, 19).Value, Hiddendatagrid(1, 19).Value, Hiddendatagrid(2, 19).Value, Hiddendatagrid(3, 19).Value, Hiddendatagrid(4, 19).Value, Hiddendatagrid(5, 19).Value, Hiddendatagrid(6, 19).Value}
            homedefense.Rows.Add(row9b)


            ' The copy-back wrote strings, so the sentinel is matched as the text "-1". Both grids
            ' are scanned because a row without points may have moved to either one.
            If homeoffense(2, 0).Value = "-1" Then homeoffense(2, 0).Value = ""
            If homeoffense(2, 1).Value = "-1" Then homeoffense(2, 1).Value = ""
            If homeoffense(2, 2).Value = "-1" Then homeoffense(2, 2).Value = ""
            If homeoffense(2, 3).Value = "-1" Then homeoffense(2, 3).Value = ""
            If homeoffense(2, 4).Value = "-1" Then homeoffense(2, 4).Value = ""
            If homeoffense(2, 5).Value = "-1" Then homeoffense(2, 5).Value = ""
            If homeoffense(2, 6).Value = "-1" Then homeoffense(2, 6).Value = ""
            If homeoffense(2, 7).Value = "-1" Then homeoffense(2, 7).Value = ""
            If homeoffense(2, 8).Value = "-1" Then homeoffense(2, 8).Value = ""
            If homeoffense(2, 9).Value = "-1" Then homeoffense(2, 9).Value = ""

            ' Same clean-up for defense, since pooled rows without points can land here as easily
            ' as in offense.
            If homedefense(2, 0).Value = "-1" Then homedefense(2, 0).Value = ""
            If homedefense(2, 1).Value = "-1" Then homedefense(2, 1).Value = ""
            If homedefense(2, 2).Value = "-1" Then homedefense(2, 2).Value = ""
            If homedefense(2, 3).Value = "-1" Then homedefense(2, 3).Value = ""
            If homedefense(2, 4).Value = "-1" Then homedefense(2, 4).Value = ""
            If homedefense(2, 5).Value = "-1" Then homedefense(2, 5).Value = ""
            If homedefense(2, 6).Value = "-1" Then homedefense(2, 6).Value = ""
            If homedefense(2, 7).Value = "-1" Then homedefense(2, 7).Value = ""
            If homedefense(2, 8).Value = "-1" Then homedefense(2, 8).Value = ""
            If homedefense(2, 9).Value = "-1" Then homedefense(2, 9).Value = ""

        Else
            ' In this mode each grid is sorted by itself: offense on column 2, descending, and
            ' defense on column 3, ascending. The loops run to each grid's own row count rather
            ' than a fixed ten.
            Dim current As Integer = 0

            While current + 1 <= homeoffense.RowCount
                ' A row needs a name that is not empty or a single space, plus a column 2 value,
                ' to keep its number. Every other row takes the sentinel.
                If homeoffense(0, current).Value <> "" And homeoffense(0, current).Value <> " " And homeoffense(2, current).Value & "" <> "" Then
                    ' Multiplying by 1 keeps the CInt result, so the cell holds an Integer instead
                    ' of text and the sort compares numbers. As text, "9" would rank above "10" in
                    ' a descending sort; as integers, 10 ranks above 9.
                    homeoffense(2, current).Value = CInt(homeoffense(2, current).Value) * 1
                Else
                    ' -1 puts rows with no name or no points below every row with zero or more
                    ' points. It is cleared after the sort.
                    homeoffense(2, current).Value = -1
                End If
                current += 1
            End While
            current = 0
            ' Sorting the grid itself moves whole rows, so every column stays with its column 2
            ' value.
            homeoffense.Sort(homeoffense.Columns(2), System.ComponentModel.ListSortDirection.Descending)
            current = 0
            ' Restores blanks where the sentinel was set. The cell object is compared with the
            ' Integer -1 through late binding.
            While current + 1 <= homeoffense.RowCount
                If homeoffense(2, current).Value = -1 Then
                    homeoffense(2, current).Value = ""
                End If
                current += 1
            End While
            current = 0
            ' Defense uses column 3 in the opposite direction, with the smallest numbers first.
            While current + 1 <= homedefense.RowCount
                If homedefense(0, current).Value <> "" And homedefense(0, current).Value <> " " Then
                    ' Only the name is checked here, so a named defense row needs column 3 text
                    ' that CInt can convert. Storing an Integer makes the ascending sort numeric,
                    ' so 2 comes before 10.
                    homedefense(3, current).Value = CInt(homedefense(3, current).Value) * 1
                Else
                    ' 20 is the fill value for unnamed rows. It sorts them after named rows whose
                    ' column 3 is below 20.
                    homedefense(3, current).Value = 20
                End If
                current += 1
            End While
            current = 0
            ' Ascending order keeps the lowest column 3 values at the top of the defense grid and
            ' pushes the filled-in 20s toward the bottom.
            homedefense.Sort(homedefense.Columns(3), System.ComponentModel.ListSortDirection.Ascending)
            ' Cells that hold 20 after the sort are blanked again, undoing the fill from the
            ' earlier loop.
            While current + 1 <= homedefense.RowCount
                If homedefense(3, current).Value = 20 Then
                    homedefense(3, current).Value = ""
                End If
                current += 1
            End While
            current = 0
        End If

    End Sub
#End Region

#End Region

End Class
