Imports System.IO

Friend Module Teamfiles
    ''' <summary>
    ''' Writes a team as the team creator writes a .pelnorix: every field of the file it came from
    ''' is kept (a file without the optional third kit, logo and ages gets them empty, up to the
    ''' creator's 227 fields), with the players' fields rebuilt from the grids (name, LN, PTS, G%,
    ''' +/-, PIM, AGE; goalies name, G, GP, ADJ, AGE), on the lines the creator writes. An empty
    ''' slot is written as the creator writes one: a name of one space and 0 for its numbers, a
    ''' goalie's rating one space.
    ''' </summary>
    Friend Sub Writeteam(sw As StreamWriter, raw() As String, offense As DataGridView, defense As DataGridView, goalies As DataGridView)
        Dim fields As New List(Of String)(raw)
        If fields(fields.Count - 1) = "" Then
            fields.RemoveAt(fields.Count - 1)
        End If
        Do While fields.Count < 227
            fields.Add("")
        Loop
        If fields(157) = "" Then fields(157) = "x"
        If fields(166) = "" Then fields(166) = "x"
        For k As Integer = 0 To 19
            Dim row As DataGridViewRow = If(k < 10, offense.Rows(k), defense.Rows(k - 10))
            fields(23 + 5 * k) = row.Cells(0).Value & ""
            fields(24 + 5 * k) = row.Cells(1).Value & ""
            fields(25 + 5 * k) = row.Cells(3).Value & ""
            fields(26 + 5 * k) = row.Cells(4).Value & ""
            fields(27 + 5 * k) = row.Cells(5).Value & ""
            fields(131 + k) = row.Cells(2).Value & ""
            fields(167 + k) = row.Cells(6).Value & ""
            If fields(23 + 5 * k).Trim = "" Then
                fields(23 + 5 * k) = " "
                fields(25 + 5 * k) = "0" : fields(26 + 5 * k) = "0" : fields(27 + 5 * k) = "0" : fields(131 + k) = "0"
            End If
        Next
        For j As Integer = 0 To 2
            fields(123 + 2 * j) = goalies(0, j).Value & ""
            fields(124 + 2 * j) = goalies(3, j).Value & ""
            fields(151 + j) = goalies(2, j).Value & ""
            fields(187 + j) = goalies(4, j).Value & ""
            If fields(123 + 2 * j).Trim = "" Then
                fields(123 + 2 * j) = " " : fields(124 + 2 * j) = " " : fields(151 + j) = "0"
            End If
        Next
        ' Name to season length, the three kits' colours, twenty skaters, three goalies, the
        ' short name and power play, points, games played, arena, level, third kit, logo, skater
        ' ages, goalie ages and the empty lines after them.
        Dim lines As New List(Of Integer) From {5, 3, 3, 3, 3, 3, 3}
        lines.AddRange(Enumerable.Repeat(5, 20))
        lines.AddRange({2, 2, 2, 2, 5, 5, 5, 5, 3, 2, 1, 3, 3, 3, 1, 10, 10})
        Dim field As Integer = 0
        For Each count As Integer In lines
            sw.WriteLine(String.Join(",", fields.GetRange(field, count)) & ",")
            field += count
        Next
        Do While field < fields.Count
            Dim count As Integer = Math.Min(10, fields.Count - field)
            sw.WriteLine(String.Join(",", fields.GetRange(field, count)) & ",")
            field += count
        Loop
    End Sub
End Module
