' Reorders the visiting team's offense and defense grids on this form by numeric rankings held in
' their cells. In the usual case, all twenty rows are copied into Hiddendatagrid, which serves as
' scratch space. Each copy gets a combined key in column 7, the rows are sorted once, and they are
' dealt back: the first ten to visitoroffense and the next ten to visitordefense, so a row can
' change grids. When visitorlocale.Text is exactly "F~A~F", each grid is instead sorted in place
' on its own column and nothing is pooled. In both paths Button8's caption is changed first, and
' unranked cells carry sentinel numbers through the sort that are cleared afterwards.
Partial Public Class PlayerTrader
    Inherits Form


    ''' <summary>
    ''' Re-sorts the visiting team's offense and defense grids and refills them in place. Both grids
    ''' must already hold at least ten rows each, because rows 0 to 9 are read by index. Blank
    ''' points rank last and stay blank; other ranked values must be numbers, otherwise CInt throws
    ''' partway through.
    ''' </summary>
    Private Sub sortemoutVIS()

        ' The scratch grid is emptied first so the twenty rows added below land at indexes 0 to
        ' 19. Leftovers from an earlier call would shift every index read later. In the "F~A~F"
        ' branch the grid is simply left empty.
        Hiddendatagrid.Rows.Clear()
        ' The caption changes before any cell is read, so even a call that stops partway through
        ' leaves the team marked unsaved.
        Button8.Text = "SAVE TEAM (unsaved)"

        ' Only the exact text "F~A~F" selects the per-grid sort in the Else branch; any other
        ' text, an empty box included, takes this pooled sort.
        If visitorlocale.Text <> "F~A~F" Then
            ' Each c holds column 2 of one row, with c1 to c10 for offense and c11 to c20 for
            ' defense. A row with an empty name or blank points keeps -1. That value goes into
            ' the copy as "-1" and is blanked again further down.
            Dim c1 As Decimal = -1
            Dim c2 As Decimal = -1
            Dim c3 As Decimal = -1
            Dim c4 As Decimal = -1
            Dim c5 As Decimal = -1
            Dim c6 As Decimal = -1
            Dim c7 As Decimal = -1
            Dim c8 As Decimal = -1
            Dim c9 As Decimal = -1
            Dim c10 As Decimal = -1
            Dim c11 As Decimal = -1
            Dim c12 As Decimal = -1
            Dim c13 As Decimal = -1
            Dim c14 As Decimal = -1
            Dim c15 As Decimal = -1
            Dim c16 As Decimal = -1
            Dim c17 As Decimal = -1
            Dim c18 As Decimal = -1
            Dim c19 As Decimal = -1
            Dim c20 As Decimal = -1
            ' A row counts only if its name cell is non-empty and its points cell is non-blank.
            ' Appending "" turns a Nothing points cell into "", so the blank test treats it as
            ' empty. The value is assigned into a Decimal, so text such as "12" becomes 12 here.
            If visitoroffense.Rows(0).Cells(0).Value <> "" And visitoroffense.Rows(0).Cells(2).Value & "" <> "" Then c1 = visitoroffense.Rows(0).Cells(2).Value
            If visitoroffense.Rows(1).Cells(0).Value <> "" And visitoroffense.Rows(1).Cells(2).Value & "" <> "" Then c2 = visitoroffense.Rows(1).Cells(2).Value
            If visitoroffense.Rows(2).Cells(0).Value <> "" And visitoroffense.Rows(2).Cells(2).Value & "" <> "" Then c3 = visitoroffense.Rows(2).Cells(2).Value
            If visitoroffense.Rows(3).Cells(0).Value <> "" And visitoroffense.Rows(3).Cells(2).Value & "" <> "" Then c4 = visitoroffense.Rows(3).Cells(2).Value
            If visitoroffense.Rows(4).Cells(0).Value <> "" And visitoroffense.Rows(4).Cells(2).Value & "" <> "" Then c5 = visitoroffense.Rows(4).Cells(2).Value
            If visitoroffense.Rows(5).Cells(0).Value <> "" And visitoroffense.Rows(5).Cells(2).Value & "" <> "" Then c6 = visitoroffense.Rows(5).Cells(2).Value
            If visitoroffense.Rows(6).Cells(0).Value <> "" And visitoroffense.Rows(6).Cells(2).Value & "" <> "" Then c7 = visitoroffense.Rows(6).Cells(2).Value
            If visitoroffense.Rows(7).Cells(0).Value <> "" And visitoroffense.Rows(7).Cells(2).Value & "" <> "" Then c8 = visitoroffense.Rows(7).Cells(2).Value
            If visitoroffense.Rows(8).Cells(0).Value <> "" And visitoroffense.Rows(8).Cells(2).Value & "" <> "" Then c9 = visitoroffense.Rows(8).Cells(2).Value
            If visitoroffense.Rows(9).Cells(0).Value <> "" And visitoroffense.Rows(9).Cells(2).Value & "" <> "" Then c10 = visitoroffense.Rows(9).Cells(2).Value
            ' The same test on the defense grid fills c11 to c20, which become rows 10 to 19 of
            ' the scratch grid.
            If visitordefense.Rows(0).Cells(0).Value <> "" And visitordefense.Rows(0).Cells(2).Value & "" <> "" Then c11 = visitordefense.Rows(0).Cells(2).Value
            If visitordefense.Rows(1).Cells(0).Value <> "" And visitordefense.Rows(1).Cells(2).Value & "" <> "" Then c12 = visitordefense.Rows(1).Cells(2).Value
            If visitordefense.Rows(2).Cells(0).Value <> "" And visitordefense.Rows(2).Cells(2).Value & "" <> "" Then c13 = visitordefense.Rows(2).Cells(2).Value
            If visitordefense.Rows(3).Cells(0).Value <> "" And visitordefense.Rows(3).Cells(2).Value & "" <> "" Then c14 = visitordefense.Rows(3).Cells(2).Value
            If visitordefense.Rows(4).Cells(0).Value <> "" And visitordefense.Rows(4).Cells(2).Value & "" <> "" Then c15 = visitordefense.Rows(4).Cells(2).Value
            If visitordefense.Rows(5).Cells(0).Value <> "" And visitordefense.Rows(5).Cells(2).Value & "" <> "" Then c16 = visitordefense.Rows(5).Cells(2).Value
            If visitordefense.Rows(6).Cells(0).Value <> "" And visitordefense.Rows(6).Cells(2).Value & "" <> "" Then c17 = visitordefense.Rows(6).Cells(2).Value
            If visitordefense.Rows(7).Cells(0).Value <> "" And visitordefense.Rows(7).Cells(2).Value & "" <> "" Then c18 = visitordefense.Rows(7).Cells(2).Value
            If visitordefense.Rows(8).Cells(0).Value <> "" And visitordefense.Rows(8).Cells(2).Value & "" <> "" Then c19 = visitordefense.Rows(8).Cells(2).Value
            If visitordefense.Rows(9).Cells(0).Value <> "" And visitordefense.Rows(9).Cells(2).Value & "" <> "" Then c20 = visitordefense.Rows(9).Cells(2).Value
            'first
            Dim row1() As String = New String() {visitoroffense.Rows(0).Cells(0).Value, visitoroffense.Rows(0).Cells(1).Value, c1, visitoroffense.Rows(0).Cells(3).Value, visitoroffense.Rows(0).Cells(4).Value, visitoroffense.Rows(0).Cells(5).Value, visitoroffense.Rows(0).Cells(6).Value}
            ' Each copy keeps columns 0, 1 and 3 to 6 as they are and puts the checked c value in
            ' column 2. Because the array is String, the Decimal becomes text, so -1 is stored as
            ' "-1". Column 7 of the scratch grid is left empty for the ranking key.
            Hiddendatagrid.Rows.Add(row1)
            Dim row2() As String = New String() {visitoroffense.Rows(1).Cells(0).Value, visitoroffense.Rows(1).Cells(1).Value, c2, visitoroffense.Rows(1).Cells(3).Value, visitoroffense.Rows(1).Cells(4).Value, visitoroffense.Rows(1).Cells(5).Value, visitoroffense.Rows(1).Cells(6).Value}
            Hiddendatagrid.Rows.Add(row2)
            Dim row3() As String = New String() {visitoroffense.Rows(2).Cells(0).Value, visitoroffense.Rows(2).Cells(1).Value, c3, visitoroffense.Rows(2).Cells(3).Value, visitoroffense.Rows(2).Cells(4).Value, visitoroffense.Rows(2).Cells(5).Value, visitoroffense.Rows(2).Cells(6).Value}
            Hiddendatagrid.Rows.Add(row3)
            Dim row4() As String = New String() {visitoroffense.Rows(3).Cells(0).Value, visitoroffense.Rows(3).Cells(1).Value, c4, visitoroffense.Rows(3).Cells(3).Value, visitoroffense.Rows(3).Cells(4).Value, visitoroffense.Rows(3).Cells(5).Value, visitoroffense.Rows(3).Cells(6).Value}
            Hiddendatagrid.Rows.Add(row4)
            Dim row5() As String = New String() {visitoroffense.Rows(4).Cells(0).Value, visitoroffense.Rows(4).Cells(1).Value, c5, visitoroffense.Rows(4).Cells(3).Value, visitoroffense.Rows(4).Cells(4).Value, visitoroffense.Rows(4).Cells(5).Value, visitoroffense.Rows(4).Cells(6).Value}
            Hiddendatagrid.Rows.Add(row5)
            Dim row6() As String = New String() {visitoroffense.Rows(5).Cells(0).Value, visitoroffense.Rows(5).Cells(1).Value, c6, visitoroffense.Rows(5).Cells(3).Value, visitoroffense.Rows(5).Cells(4).Value, visitoroffense.Rows(5).Cells(5).Value, visitoroffense.Rows(5).Cells(6).Value}
            Hiddendatagrid.Rows.Add(row6)
            Dim row7() As String = New String() {visitoroffense.Rows(6).Cells(0).Value, visitoroffense.Rows(6).Cells(1).Value, c7, visitoroffense.Rows(6).Cells(3).Value, visitoroffense.Rows(6).Cells(4).Value, visitoroffense.Rows(6).Cells(5).Value, visitoroffense.Rows(6).Cells(6).Value}
            Hiddendatagrid.Rows.Add(row7)
            Dim row8() As String = New String() {visitoroffense.Rows(7).Cells(0).Value, visitoroffense.Rows(7).Cells(1).Value, c8, visitoroffense.Rows(7).Cells(3).Value, visitoroffense.Rows(7).Cells(4).Value, visitoroffense.Rows(7).Cells(5).Value, visitoroffense.Rows(7).Cells(6).Value}
            Hiddendatagrid.Rows.Add(row8)
            Dim row9() As String = New String() {visitoroffense.Rows(8).Cells(0).Value, visitoroffense.Rows(8).Cells(1).Value, c9, visitoroffense.Rows(8).Cells(3).Value, visitoroffense.Rows(8).Cells(4).Value, visitoroffense.Rows(8).Cells(5).Value, visitoroffense.Rows(8).Cells(6).Value}
            Hiddendatagrid.Rows.Add(row9)
            Dim row10() As String = New String() {visitoroffense.Rows(9).Cells(0).Value, visitoroffense.Rows(9).Cells(1).Value, c10, visitoroffense.Rows(9).Cells(3).Value, visitoroffense.Rows(9).Cells(4).Value, visitoroffense.Rows(9).Cells(5).Value, visitoroffense.Rows(9).Cells(6).Value}
            Hiddendatagrid.Rows.Add(row10)
            'second
            Dim row11() As String = New String() {visitordefense.Rows(0).Cells(0).Value, visitordefense.Rows(0).Cells(1).Value, c11, visitordefense.Rows(0).Cells(3).Value, visitordefense.Rows(0).Cells(4).Value, visitordefense.Rows(0).Cells(5).Value, visitordefense.Rows(0).Cells(6).Value}
            ' Defense rows follow offense in the scratch grid, so before the sort indexes 0 to 9
            ' hold offense and 10 to 19 hold defense.
            Hiddendatagrid.Rows.Add(row11)
            Dim row12() As String = New String() {visitordefense.Rows(1).Cells(0).Value, visitordefense.Rows(1).Cells(1).Value, c12, visitordefense.Rows(1).Cells(3).Value, visitordefense.Rows(1).Cells(4).Value, visitordefense.Rows(1).Cells(5).Value, visitordefense.Rows(1).Cells(6).Value}
            Hiddendatagrid.Rows.Add(row12)
            Dim row13() As String = New String() {visitordefense.Rows(2).Cells(0).Value, visitordefense.Rows(2).Cells(1).Value, c13, visitordefense.Rows(2).Cells(3).Value, visitordefense.Rows(2).Cells(4).Value, visitordefense.Rows(2).Cells(5).Value, visitordefense.Rows(2).Cells(6).Value}
            Hiddendatagrid.Rows.Add(row13)
            Dim row14() As String = New String() {visitordefense.Rows(3).Cells(0).Value, visitordefense.Rows(3).Cells(1).Value, c14, visitordefense.Rows(3).Cells(3).Value, visitordefense.Rows(3).Cells(4).Value, visitordefense.Rows(3).Cells(5).Value, visitordefense.Rows(3).Cells(6).Value}
            Hiddendatagrid.Rows.Add(row14)
            Dim row15() As String = New String() {visitordefense.Rows(4).Cells(0).Value, visitordefense.Rows(4).Cells(1).Value, c15, visitordefense.Rows(4).Cells(3).Value, visitordefense.Rows(4).Cells(4).Value, visitordefense.Rows(4).Cells(5).Value, visitordefense.Rows(4).Cells(6).Value}
            Hiddendatagrid.Rows.Add(row15)
            Dim row16() As String = New String() {visitordefense.Rows(5).Cells(0).Value, visitordefense.Rows(5).Cells(1).Value, c16, visitordefense.Rows(5).Cells(3).Value, visitordefense.Rows(5).Cells(4).Value, visitordefense.Rows(5).Cells(5).Value, visitordefense.Rows(5).Cells(6).Value}
            Hiddendatagrid.Rows.Add(row16)
            Dim row17() As String = New String() {visitordefense.Rows(6).Cells(0).Value, visitordefense.Rows(6).Cells(1).Value, c17, visitordefense.Rows(6).Cells(3).Value, visitordefense.Rows(6).Cells(4).Value, visitordefense.Rows(6).Cells(5).Value, visitordefense.Rows(6).Cells(6).Value}
            Hiddendatagrid.Rows.Add(row17)
            Dim row18() As String = New String() {visitordefense.Rows(7).Cells(0).Value, visitordefense.Rows(7).Cells(1).Value, c18, visitordefense.Rows(7).Cells(3).Value, visitordefense.Rows(7).Cells(4).Value, visitordefense.Rows(7).Cells(5).Value, visitordefense.Rows(7).Cells(6).Value}
            Hiddendatagrid.Rows.Add(row18)
            Dim row19() As String = New String() {visitordefense.Rows(8).Cells(0).Value, visitordefense.Rows(8).Cells(1).Value, c19, visitordefense.Rows(8).Cells(3).Value, visitordefense.Rows(8).Cells(4).Value, visitordefense.Rows(8).Cells(5).Value, visitordefense.Rows(8).Cells(6).Value}
            Hiddendatagrid.Rows.Add(row19)
            Dim row20() As String = New String() {visitordefense.Rows(9).Cells(0).Value, visitordefense.Rows(9).Cells(1).Value, c20, visitordefense.Rows(9).Cells(3).Value, visitordefense.Rows(9).Cells(4).Value, visitordefense.Rows(9).Cells(5).Value, visitordefense.Rows(9).Cells(6).Value}
            Hiddendatagrid.Rows.Add(row20)

            ' Ranks each of the twenty copied rows by writing a key into column 7, the column the
            ' sort below reads.
            Dim i As Integer = 0
            While i < 20
                ' A name of a single space counts as empty here, even though the c test above let
                ' it through. Such a row ranks with the unnamed rows whatever its points.
                If Hiddendatagrid.Rows(i).Cells(0).Value <> "" And Hiddendatagrid.Rows(i).Cells(0).Value <> " " Then
                    ' Points are weighted by 1000 and column 3 is added, so column 3 only orders
                    ' rows with equal points while it stays below 1000 in size. Example: points 12
                    ' with column 3 at 7 gives 12007 and beats 12 with 3, which gives 12003; 13
                    ' with 0 gives 13000 and beats both. A named row with blank points carries
                    ' "-1", giving -1000 plus column 3, so column 3 must pass CInt even then.
                    Hiddendatagrid.Rows(i).Cells(7).Value = CInt(Hiddendatagrid.Rows(i).Cells(2).Value) * 1000 + CInt(Hiddendatagrid.Rows(i).Cells(3).Value)
                Else
                    ' Unnamed rows get -1000. A named row with blank points ties or beats them
                    ' when its column 3 is zero or more, and a named row with points of zero or
                    ' more ranks above both.
                    Hiddendatagrid.Rows(i).Cells(7).Value = -1000
                End If
                i += 1
            End While

            ' One descending sort over all twenty rows decides both grids. Positions 0 to 9 become
            ' offense and 10 to 19 become defense, whichever grid a row came from. Example: if the
            ' defense grid held the three highest keys, those three rows now open the offense
            ' grid, and the three lowest former offense rows move to defense.
            Hiddendatagrid.Sort(Hiddendatagrid.Columns(7), System.ComponentModel.ListSortDirection.Descending)
            ' Only rows 0 to 9 were copied into the scratch grid, so clearing drops any rows the
            ' grid held past index 9.
            visitoroffense.Rows.Clear()
            ' Cells are taken from sorted scratch rows 0 to 9 in order. Column 7, the key, is not
            ' carried back.
            Dim ro1() As String = New String() {Hiddendatagrid.Rows(0).Cells(0).Value, Hiddendatagrid.Rows(0).Cells(1).Value, Hiddendatagrid.Rows(0).Cells(2).Value, Hiddendatagrid.Rows(0).Cells(3).Value, Hiddendatagrid.Rows(0).Cells(4).Value, Hiddendatagrid.Rows(0).Cells(5).Value, Hiddendatagrid.Rows(0).Cells(6).Value}
            visitoroffense.Rows.Add(ro1)
            Dim ro2() As String = New String() {Hiddendatagrid.Rows(1).Cells(0).Value, Hiddendatagrid.Rows(1).Cells(1).Value, Hiddendatagrid.Rows(1).Cells(2).Value, Hiddendatagrid.Rows(1).Cells(3).Value, Hiddendatagrid.Rows(1).Cells(4).Value, Hiddendatagrid.Rows(1).Cells(5).Value, Hiddendatagrid.Rows(1).Cells(6).Value}
            visitoroffense.Rows.Add(ro2)
            Dim ro3() As String = New String() {Hiddendatagrid.Rows(2).Cells(0).Value, Hiddendatagrid.Rows(2).Cells(1).Value, Hiddendatagrid.Rows(2).Cells(2).Value, Hiddendatagrid.Rows(2).Cells(3).Value, Hiddendatagrid.Rows(2).Cells(4).Value, Hiddendatagrid.Rows(2).Cells(5).Value, Hiddendatagrid.Rows(2).Cells(6).Value}
            visitoroffense.Rows.Add(ro3)
            Dim ro4() As String = New String() {Hiddendatagrid.Rows(3).Cells(0).Value, Hiddendatagrid.Rows(3).Cells(1).Value, Hiddendatagrid.Rows(3).Cells(2).Value, Hiddendatagrid.Rows(3).Cells(3).Value, Hiddendatagrid.Rows(3).Cells(4).Value, Hiddendatagrid.Rows(3).Cells(5).Value, Hiddendatagrid.Rows(3).Cells(6).Value}
            visitoroffense.Rows.Add(ro4)
            Dim ro5() As String = New String() {Hiddendatagrid.Rows(4).Cells(0).Value, Hiddendatagrid.Rows(4).Cells(1).Value, Hiddendatagrid.Rows(4).Cells(2).Value, Hiddendatagrid.Rows(4).Cells(3).Value, Hiddendatagrid.Rows(4).Cells(4).Value, Hiddendatagrid.Rows(4).Cells(5).Value, Hiddendatagrid.Rows(4).Cells(6).Value}
            visitoroffense.Rows.Add(ro5)
            Dim ro6() As String = New String() {Hiddendatagrid.Rows(5).Cells(0).Value, Hiddendatagrid.Rows(5).Cells(1).Value, Hiddendatagrid.Rows(5).Cells(2).Value, Hiddendatagrid.Rows(5).Cells(3).Value, Hiddendatagrid.Rows(5).Cells(4).Value, Hiddendatagrid.Rows(5).Cells(5).Value, Hiddendatagrid.Rows(5).Cells(6).Value}
            visitoroffense.Rows.Add(ro6)
            Dim ro7() As String = New String() {Hiddendatagrid.Rows(6).Cells(0).Value, Hiddendatagrid.Rows(6).Cells(1).Value, Hiddendatagrid.Rows(6).Cells(2).Value, Hiddendatagrid.Rows(6).Cells(3).Value, Hiddendatagrid.Rows(6).Cells(4).Value, Hiddendatagrid.Rows(6).Cells(5).Value, Hiddendatagrid.Rows(6).Cells(6).Value}
            visitoroffense.Rows.Add(ro7)
            Dim ro8() As String = New String() {Hiddendatagrid.Rows(7).Cells(0).Value, Hiddendatagrid.Rows(7).Cells(1).Value, Hiddendatagrid.Rows(7).Cells(2).Value, Hiddendatagrid.Rows(7).Cells(3).Value, Hiddendatagrid.Rows(7).Cells(4).Value, Hiddendatagrid.Rows(7).Cells(5).Value, Hiddendatagrid.Rows(7).Cells(6).Value}
            visitoroffense.Rows.Add(ro8)
            Dim ro9() As String = New String() {Hiddendatagrid.Rows(8).Cells(0).Value, Hiddendatagrid.Rows(8).Cells(1).Value, Hiddendatagrid.Rows(8).Cells(2).Value, Hiddendatagrid.Rows(8).Cells(3).Value, Hiddendatagrid.Rows(8).Cells(4).Value, Hiddendatagrid.Rows(8).Cells(5).Value, Hiddendatagrid.Rows(8).Cells(6).Value}
            visitoroffense.Rows.Add(ro9)
            Dim ro10() As String = New String() {Hiddendatagrid.Rows(9).Cells(0).Value, Hiddendatagrid.Rows(9).Cells(1).Value, Hiddendatagrid.Rows(9).Cells(2).Value, Hiddendatagrid.Rows(9).Cells(3).Value, Hiddendatagrid.Rows(9).Cells(4).Value, Hiddendatagrid.Rows(9).Cells(5).Value, Hiddendatagrid.Rows(9).Cells(6).Value}
            visitoroffense.Rows.Add(ro10)

            ' The defense grid is rebuilt from sorted rows 10 to 19, the ten lowest keys. With
            ' fewer than ten ranked rows overall, blank rows also fill the end of the offense
            ' grid, and defense then holds only low-ranked or blank rows.
            visitordefense.Rows.Clear()
            Dim ro11() As String = New String() {Hiddendatagrid.Rows(10).Cells(0).Value, Hiddendatagrid.Rows(10).Cells(1).Value, Hiddendatagrid.Rows(10).Cells(2).Value, Hiddendatagrid.Rows(10).Cells(3).Value, Hiddendatagrid.Rows(10).Cells(4).Value, Hiddendatagrid.Rows(10).Cells(5).Value, Hiddendatagrid.Rows(10).Cells(6).Value}
            visitordefense.Rows.Add(ro11)
            Dim ro12() As String = New String() {Hiddendatagrid.Rows(11).Cells(0).Value, Hiddendatagrid.Rows(11).Cells(1).Value, Hiddendatagrid.Rows(11).Cells(2).Value, Hiddendatagrid.Rows(11).Cells(3).Value, Hiddendatagrid.Rows(11).Cells(4).Value, Hiddendatagrid.Rows(11).Cells(5).Value, Hiddendatagrid.Rows(11).Cells(6).Value}
            visitordefense.Rows.Add(ro12)
            Dim ro13() As String = New String() {Hiddendatagrid.Rows(12).Cells(0).Value, Hiddendatagrid.Rows(12).Cells(1).Value, Hiddendatagrid.Rows(12).Cells(2).Value, Hiddendatagrid.Rows(12).Cells(3).Value, Hiddendatagrid.Rows(12).Cells(4).Value, Hiddendatagrid.Rows(12).Cells(5).Value, Hiddendatagrid.Rows(12).Cells(6).Value}
            visitordefense.Rows.Add(ro13)
            Dim ro14() As String = New String() {Hiddendatagrid.Rows(13).Cells(0).Value, Hiddendatagrid.Rows(13).Cells(1).Value, Hiddendatagrid.Rows(13).Cells(2).Value, Hiddendatagrid.Rows(13).Cells(3).Value, Hiddendatagrid.Rows(13).Cells(4).Value, Hiddendatagrid.Rows(13).Cells(5).Value, Hiddendatagrid.Rows(13).Cells(6).Value}
            visitordefense.Rows.Add(ro14)
            Dim ro15() As String = New String() {Hiddendatagrid.Rows(14).Cells(0).Value, Hiddendatagrid.Rows(14).Cells(1).Value, Hiddendatagrid.Rows(14).Cells(2).Value, Hiddendatagrid.Rows(14).Cells(3).Value, Hiddendatagrid.Rows(14).Cells(4).Value, Hiddendatagrid.Rows(14).Cells(5).Value, Hiddendatagrid.Rows(14).Cells(6).Value}
            visitordefense.Rows.Add(ro15)
            Dim ro16() As String = New String() {Hiddendatagrid.Rows(15).Cells(0).Value, Hiddendatagrid.Rows(15).Cells(1).Value, Hiddendatagrid.Rows(15).Cells(2).Value, Hiddendatagrid.Rows(15).Cells(3).Value, Hiddendatagrid.Rows(15).Cells(4).Value, Hiddendatagrid.Rows(15).Cells(5).Value, Hiddendatagrid.Rows(15).Cells(6).Value}
            visitordefense.Rows.Add(ro16)
            Dim ro17() As String = New String() {Hiddendatagrid.Rows(16).Cells(0).Value, Hiddendatagrid.Rows(16).Cells(1).Value, Hiddendatagrid.Rows(16).Cells(2).Value, Hiddendatagrid.Rows(16).Cells(3).Value, Hiddendatagrid.Rows(16).Cells(4).Value, Hiddendatagrid.Rows(16).Cells(5).Value, Hiddendatagrid.Rows(16).Cells(6).Value}
            visitordefense.Rows.Add(ro17)
            Dim ro18() As String = New String() {Hiddendatagrid.Rows(17).Cells(0).Value, Hiddendatagrid.Rows(17).Cells(1).Value, Hiddendatagrid.Rows(17).Cells(2).Value, Hiddendatagrid.Rows(17).Cells(3).Value, Hiddendatagrid.Rows(17).Cells(4).Value, Hiddendatagrid.Rows(17).Cells(5).Value, Hiddendatagrid.Rows(17).Cells(6).Value}
            visitordefense.Rows.Add(ro18)
            Dim ro19() As String = New String() {Hiddendatagrid.Rows(18).Cells(0).Value, Hiddendatagrid.Rows(18).Cells(1).Value, Hiddendatagrid.Rows(18).Cells(2).Value, Hiddendatagrid.Rows(18).Cells(3).Value, Hiddendatagrid.Rows(18).Cells(4).Value, Hiddendatagrid.Rows(18).Cells(5).Value, Hiddendatagrid.Rows(18).Cells(6).Value}
            visitordefense.Rows.Add(ro19)
            Dim ro20() As String = New String() {Hiddendatagrid.Rows(19).Cells(0).Value, Hiddendatagrid.Rows(19).Cells(1).Value, Hiddendatagrid.Rows(19).Cells(2).Value, Hiddendatagrid.Rows(19).Cells(3).Value, Hiddendatagrid.Rows(19).Cells(4).Value, Hiddendatagrid.Rows(19).Cells(5).Value, Hiddendatagrid.Rows(19).Cells(6).Value}
            visitordefense.Rows.Add(ro20)

            ' The -1 sentinel travelled through the sort as the text "-1" in column 2 and is
            ' cleared only now, after each row has settled in its new grid. Any cell holding
            ' exactly "-1" is cleared, whichever way the value got there.
            If visitoroffense.Rows(0).Cells(2).Value = "-1" Then visitoroffense.Rows(0).Cells(2).Value = ""
            If visitoroffense.Rows(1).Cells(2).Value = "-1" Then visitoroffense.Rows(1).Cells(2).Value = ""
            If visitoroffense.Rows(2).Cells(2).Value = "-1" Then visitoroffense.Rows(2).Cells(2).Value = ""
            If visitoroffense.Rows(3).Cells(2).Value = "-1" Then visitoroffense.Rows(3).Cells(2).Value = ""
            If visitoroffense.Rows(4).Cells(2).Value = "-1" Then visitoroffense.Rows(4).Cells(2).Value = ""
            If visitoroffense.Rows(5).Cells(2).Value = "-1" Then visitoroffense.Rows(5).Cells(2).Value = ""
            If visitoroffense.Rows(6).Cells(2).Value = "-1" Then visitoroffense.Rows(6).Cells(2).Value = ""
            If visitoroffense.Rows(7).Cells(2).Value = "-1" Then visitoroffense.Rows(7).Cells(2).Value = ""
            If visitoroffense.Rows(8).Cells(2).Value = "-1" Then visitoroffense.Rows(8).Cells(2).Value = ""
            If visitoroffense.Rows(9).Cells(2).Value = "-1" Then visitoroffense.Rows(9).Cells(2).Value = ""
            ' The same clean-up runs on the defense grid, which may now hold rows that started in
            ' offense.
            If visitordefense.Rows(0).Cells(2).Value = "-1" Then visitordefense.Rows(0).Cells(2).Value = ""
            If visitordefense.Rows(1).Cells(2).Value = "-1" Then visitordefense.Rows(1).Cells(2).Value = ""
            If visitordefense.Rows(2).Cells(2).Value = "-1" Then visitordefense.Rows(2).Cells(2).Value = ""
            If visitordefense.Rows(3).Cells(2).Value = "-1" Then visitordefense.Rows(3).Cells(2).Value = ""
            If visitordefense.Rows(4).Cells(2).Value = "-1" Then visitordefense.Rows(4).Cells(2).Value = ""
            If visitordefense.Rows(5).Cells(2).Value = "-1" Then visitordefense.Rows(5).Cells(2).Value = ""
            If visitordefense.Rows(6).Cells(2).Value = "-1" Then visitordefense.Rows(6).Cells(2).Value = ""
            If visitordefense.Rows(7).Cells(2).Value = "-1" Then visitordefense.Rows(7).Cells(2).Value = ""
            If visitordefense.Rows(8).Cells(2).Value = "-1" Then visitordefense.Rows(8).Cells(2).Value = ""
            If visitordefense.Rows(9).Cells(2).Value = "-1" Then visitordefense.Rows(9).Cells(2).Value = ""
        Else
            ' f starts at 0, as Integer locals do, and is set back to 0 before each later loop.
            Dim f As Integer
            ' f + 1 <= RowCount is the same as f < RowCount, so every row of the offense grid is
            ' visited, not just the first ten as in the pooled branch.
            While f + 1 <= visitoroffense.RowCount
                ' This test rejects a one-space name, as the ranking loop of the pooled branch
                ' does, and the "" append again makes a Nothing points cell count as blank.
                If visitoroffense.Rows(f).Cells(0).Value <> "" And visitoroffense.Rows(f).Cells(0).Value <> " " And visitoroffense.Rows(f).Cells(2).Value & "" <> "" Then
                    ' CInt stores the points as an Integer, so the grid sorts this column by
                    ' number rather than as text; the * 1 leaves the value unchanged.
                    visitoroffense.Rows(f).Cells(2).Value = CInt(visitoroffense.Rows(f).Cells(2).Value) * 1
                Else
                    ' Unranked rows get -1, which places them after every row with points of zero
                    ' or more in the descending sort that follows.
                    visitoroffense.Rows(f).Cells(2).Value = -1
                End If
                f += 1
            End While
            f = 0
            ' The grid sorts itself in place on column 2. Offense and defense stay separate in
            ' this branch, and rows never change grids.
            visitoroffense.Sort(visitoroffense.Columns(2), System.ComponentModel.ListSortDirection.Descending)
            f = 0
            While f + 1 <= visitoroffense.RowCount
                ' Only the value is tested, so any row holding -1 after the sort is blanked,
                ' ranked or not. Unranked rows sit at the bottom by now.
                If visitoroffense.Rows(f).Cells(2).Value = -1 Then
                    visitoroffense.Rows(f).Cells(2).Value = ""
                End If
                f += 1
            End While
            f = 0
            ' Defense is ranked on column 3 rather than column 2, and the later sort is ascending,
            ' so smaller numbers come first.
            While f + 1 <= visitordefense.RowCount
                ' Only the name is checked here. A named row must have a column 3 that CInt
                ' accepts, and its column 2 is never read in this branch.
                If visitordefense.Rows(f).Cells(0).Value <> "" And visitordefense.Rows(f).Cells(0).Value <> " " Then
                    ' As with offense points, the value is stored as an Integer so the sort
                    ' compares numbers.
                    visitordefense.Rows(f).Cells(3).Value = CInt(visitordefense.Rows(f).Cells(3).Value) * 1
                Else
                    ' Unnamed rows get 20, which sorts after every named row whose column 3 is
                    ' below 20. Example: values 3 and 1 plus one unnamed row end in the order 1,
                    ' 3, then the blank row.
                    visitordefense.Rows(f).Cells(3).Value = 20
                End If
                f += 1
            End While
            f = 0
            ' Like the offense sort, this reorders the defense grid in place and independently of
            ' offense.
            visitordefense.Sort(visitordefense.Columns(3), System.ComponentModel.ListSortDirection.Ascending)
            While f + 1 <= visitordefense.RowCount
                ' The 20 is cleared after the sort, as -1 is for offense. Since only the value is
                ' tested, a named row holding 20 is blanked as well.
                If visitordefense.Rows(f).Cells(3).Value = 20 Then
                    visitordefense.Rows(f).Cells(3).Value = ""
                End If
                f += 1
            End While
            f = 0
        End If

    End Sub


End Class
