' Loads a hockey roster file into the home half of the trade screen. The click handler asks for a
' file, joins its lines into one string and splits it on commas into the class-level hraw array.
' It then reads one of two layouts, chosen by extension. A team file has fields at fixed positions
' and carries its own colours. A free-agent file is read as 9-field records between marker
' strings. Both layouts fill the home grids, paint their cells with the homename colours, and
' finally clear the home pending-trade fields and disable the matching copy, cut and paste menu
' items.
Option Explicit On
Imports System.IO
Partial Public Class PlayerTrader
    Inherits Form

    ''' <summary>
    ''' Loads a team (.pelnorix) or free-agent (.xegf) file into the home side. It fills and colours the
    ''' home grids and drops any pending home trade. Nothing on screen changes unless an existing
    ''' file with one of those extensions is picked.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Collects the whole file as one string; starting from "" means the first line read is not
        ' appended to anything.
        Dim curline As String = ""
        'load home team file
        OpenFileDialog2.Title = "Please Select a Team or Free Agent File"
        ' Clearing FileName before showing the dialog matters because the dialog's result is never
        ' checked. On Cancel the name stays "", File.Exists("") is False, and the handler does
        ' nothing, so the current home team stays on screen.
        OpenFileDialog2.FileName = ""
        ' The text before the bar is the label the user sees. The part after it lists both
        ' patterns, separated by a semicolon, so both extensions appear under the one filter
        ' entry.
        OpenFileDialog2.Filter = "PELNORIX Hockey Files (.pelnorix /.xegf) | *.pelnorix;*.xegf"

        OpenFileDialog2.ShowDialog()
        Dim filename As String = OpenFileDialog2.FileName
        If IO.File.Exists(filename) Then
            ' GetExtension returns the extension with its leading dot, which is why the
            ' comparisons below include the dot.
            Dim ext As String = System.IO.Path.GetExtension(filename).ToLowerInvariant()
            ' The extension is lowered first, so a file ending ".PELNORIX" or ".Xegf" matches too.
            If ext = ".pelnorix" Or ext = ".xegf" Then
                Dim objReader As StreamReader
                ' The whole file is read and the reader closed before any parsing starts, so the
                ' grids are filled from the string in memory, not from the open stream.
                objReader = New StreamReader(filename)

                If IO.File.Exists(filename) Then
                    ' Lines are joined with no separator, so line breaks vanish. A file with lines
                    ' "A,B" and "C,D" becomes "A,BC,D", and the split yields three fields, not
                    ' four. For field positions to hold, each line except the last must end with a
                    ' comma.
                    Do While objReader.Peek() <> -1
                        curline = curline & objReader.ReadLine()
                    Loop
                    ' Label1 receives the entire raw joined text, before it is split.
                    Label1.Text = curline
                    objReader.Close()
                Else
                    MsgBox("File Does Not Exist")
                End If
                Dim teamtext As String
                Dim teamlengthh As Integer = 0
                Dim vA As String()
                homeoffense.Rows.Clear()
                homegoalie.Rows.Clear()
                homedefense.Rows.Clear()

                teamtext = curline
                ' hraw is not declared here, so the split fields stay available to the rest of the
                ' class after this handler returns. Fields are purely positional, and an empty
                ' field between two commas still takes its slot.
                hraw = curline.Split(","c) 'split teams
                teamlengthh = 0
                ' The loop body is empty; it only leaves teamlengthh one past the last index,
                ' which is the field count. For a 190-field file, UBound is 189 and teamlengthh
                ' ends at 190.
                For teamlengthh = 0 To UBound(hraw)
                Next
                ' htraderteamlength carries that field count out to the rest of the class.
                htraderteamlength = teamlengthh
                ' Field 0 is the team name in both layouts.
                homename.Text = hraw(0)

                homeoffense.Rows.Clear()
                homegoalie.Rows.Clear()
                homedefense.Rows.Clear()
                ' Free-agent files get a fixed black and dark-gray look instead of colours read
                ' from the file. The separate goalie grid is hidden because this layout lists
                ' goalies in homedefense.
                If ext = ".xegf" Then
                    homename.BackColor = Color.Black
                    Panel3.BackColor = Color.DarkGray
                    homelocale.Text = "F~A~F"
                    homename.ForeColor = Color.White
                    homeoffense.BackColor = Color.Black
                    homedefense.BackColor = Color.Black
                    ' Both colour properties are set: BackgroundColor fills the grid area outside
                    ' the rows, while BackColor is the control's own colour.
                    homeoffense.BackgroundColor = Color.Black
                    homedefense.BackgroundColor = Color.Black
                    homegoalie.Visible = False
                    homeoffense.ForeColor = homeoffense.ForeColor
                    homedefense.ForeColor = homedefense.ForeColor
                    ' In this layout homedefense holds goalies, so its headers are renamed. The
                    ' first column of each grid is headed SKATERS or GOALIES, and the last two
                    ' homedefense headers are blanked.
                    homeoffense.Columns(0).HeaderCell.Value = "SKATERS"
                    homedefense.Columns(0).HeaderCell.Value = "GOALIES"

                    homedefense.Columns(2).HeaderCell.Value = "GP"
                    homedefense.Columns(3).HeaderCell.Value = "ADJ"
                    homedefense.Columns(4).HeaderCell.Value = "AGE"
                    homedefense.Columns(5).HeaderCell.Value = ""
                    homedefense.Columns(6).HeaderCell.Value = ""
                    homename.Refresh()

                    ' Layout is set again on every load of either type, so alternating between the
                    ' two file types resizes the grids back and forth.
                    homeoffense.Width = 300
                    homedefense.Width = 256
                    homedefense.Left = 304
                Else
                    ' Team files carry three RGB triples: fields 14-16 for the name text, 17-19
                    ' for the name background, and 20-22 for the panel and grid backgrounds. CInt
                    ' throws on non-numeric text, and FromArgb throws ArgumentException for any
                    ' component outside 0-255. Either way the load stops after the home grids have
                    ' already been cleared.
                    homename.ForeColor = Color.FromArgb(CInt(hraw(14)), CInt(hraw(15)), CInt(hraw(16)))
                    homename.BackColor = Color.FromArgb(CInt(hraw(17)), CInt(hraw(18)), CInt(hraw(19)))
                    Panel3.BackColor = Color.FromArgb(CInt(hraw(20)), CInt(hraw(21)), CInt(hraw(22)))
                    ' The third triple paints Panel3 and the empty area of both grids alike, so
                    ' the grids blend into the panel behind them.
                    homeoffense.BackgroundColor = Color.FromArgb(CInt(hraw(20)), CInt(hraw(21)), CInt(hraw(22)))
                    homedefense.BackgroundColor = Color.FromArgb(CInt(hraw(20)), CInt(hraw(21)), CInt(hraw(22)))
                    ' Field 2 supplies the locale text for team files; free-agent files show a
                    ' fixed string instead.
                    homelocale.Text = hraw(2)
                    homeoffense.Columns(0).HeaderCell.Value = ""
                    homedefense.Columns(0).HeaderCell.Value = ""
                    ' In team mode the third to seventh columns of homedefense are headed PT, G%,
                    ' +/-, PIM and AGE. The rows below put a value from field 131 onward into that
                    ' third column.
                    homedefense.Columns(2).HeaderCell.Value = "PT"
                    homedefense.Columns(3).HeaderCell.Value = "G%"
                    homedefense.Columns(4).HeaderCell.Value = "+/-"
                    homedefense.Columns(5).HeaderCell.Value = "PIM"
                    homedefense.Columns(6).HeaderCell.Value = "AGE"
                    homename.Refresh()
                    ' Team mode uses two equal 278-pixel grids with homedefense starting at 282, a
                    ' 4-pixel gap. Free-agent mode widens homeoffense to 300 and starts
                    ' homedefense at 304, keeping the same gap.
                    homeoffense.Width = 278
                    homedefense.Width = 278
                    homedefense.Left = 282
                End If
                Label4.Visible = True
                Panel3.Visible = True
                homelocale.Visible = True
                homelocale.Refresh()
                homename.Refresh()
                homelocale.Refresh()
                ' Auto-sizing is switched off and the template height set before any rows are
                ' added, because RowTemplate only shapes rows created afterwards. As a result,
                ' every row added below comes in at a fixed 15 pixels and cannot be resized by the
                ' user.
                homeoffense.AllowUserToResizeRows = False
                homeoffense.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None

                homeoffense.RowTemplate.Height = 15

                homedefense.AllowUserToResizeRows = False
                homedefense.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None

                homedefense.RowTemplate.Height = 15

                homegoalie.AllowUserToResizeRows = False
                homegoalie.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None

                homegoalie.RowTemplate.Height = 15
                Dim counter As Integer = 0
                If ext = ".xegf" Then
                    ' Free-agent records start at field 6 and are 9 fields long. Only the first 7
                    ' fields of each record go into a row; the last 2 are skipped. With c = 6 the
                    ' first row is fields 6-12, and the next record starts at 15.
                    Dim c As Integer = 6
                    ' The marker is only noticed when it falls exactly on a record start (6 + 9k).
                    ' If it is missing or misaligned, c runs past the end of hraw and the indexing
                    ' throws IndexOutOfRangeException. A record starting within the last 7 fields
                    ' also throws when hraw(c + 6) is read.
                    Do While hraw(c) <> "--GOALIES--"
                        ' A fresh array is built for every row because Rows.Add takes it as that
                        ' row's cell values, in column order.
                        vA = New String() {hraw(c), hraw(c + 1), hraw(c + 2), hraw(c + 3), hraw(c + 4), hraw(c + 5), hraw(c + 6)}
                        homeoffense.Rows.Add(vA)
                        c = c + 9
                    Loop
                    ' Steps over the "--GOALIES--" marker itself. Goalie records follow in the
                    ' same 9-field stride, so if the marker sits at 15, the first goalie row is
                    ' fields 16-22.
                    c = c + 1
                    ' The same alignment rule applies to "--END--": it must sit on a record start,
                    ' counted from the field after "--GOALIES--".
                    Do While hraw(c) <> "--END--"
                        vA = New String() {hraw(c), hraw(c + 1), hraw(c + 2), hraw(c + 3), hraw(c + 4), hraw(c + 5), hraw(c + 6)}
                        homedefense.Rows.Add(vA)
                        c = c + 9
                    Loop
                    ' Every cell takes the homename colours, which after a free-agent load are
                    ' white on black. The selection colours are set equal to the normal ones, so a
                    ' selected cell does not change appearance.
                    c = 0

                    ' The condition c + 1 <= RowCount visits rows 0 to RowCount - 1, so this loop
                    ' adapts to however many records the file held. The team branch, by contrast,
                    ' assumes exactly ten rows.
                    Do While c + 1 <= homeoffense.RowCount
                        homeoffense.Item(0, c).Style.BackColor = homename.BackColor
                        homeoffense.Item(0, c).Style.ForeColor = homename.ForeColor

                        homeoffense.Item(0, c).Style.SelectionBackColor = homename.BackColor
                        homeoffense.Item(0, c).Style.SelectionForeColor = homename.ForeColor
                        homeoffense.Item(1, c).Style.ForeColor = homename.ForeColor
                        homeoffense.Item(1, c).Style.BackColor = homename.BackColor
                        homeoffense.Item(1, c).Style.SelectionBackColor = homename.BackColor
                        homeoffense.Item(1, c).Style.SelectionForeColor = homename.ForeColor
                        homeoffense.Item(2, c).Style.BackColor = homename.BackColor
                        homeoffense.Item(2, c).Style.ForeColor = homename.ForeColor
                        homeoffense.Item(2, c).Style.SelectionBackColor = homename.BackColor
                        homeoffense.Item(2, c).Style.SelectionForeColor = homename.ForeColor
                        homeoffense.Item(3, c).Style.ForeColor = homename.ForeColor
                        homeoffense.Item(3, c).Style.BackColor = homename.BackColor
                        homeoffense.Item(3, c).Style.SelectionBackColor = homename.BackColor
                        homeoffense.Item(3, c).Style.SelectionForeColor = homename.ForeColor
                        homeoffense.Item(4, c).Style.BackColor = homename.BackColor
                        homeoffense.Item(4, c).Style.ForeColor = homename.ForeColor
                        homeoffense.Item(4, c).Style.SelectionBackColor = homename.BackColor
                        homeoffense.Item(4, c).Style.SelectionForeColor = homename.ForeColor
                        homeoffense.Item(5, c).Style.BackColor = homename.BackColor
                        homeoffense.Item(5, c).Style.ForeColor = homename.ForeColor
                        homeoffense.Item(5, c).Style.SelectionBackColor = homename.BackColor
                        homeoffense.Item(5, c).Style.SelectionForeColor = homename.ForeColor
                        homeoffense.Item(6, c).Style.BackColor = homename.BackColor
                        homeoffense.Item(6, c).Style.ForeColor = homename.ForeColor
                        homeoffense.Item(6, c).Style.SelectionBackColor = homename.BackColor
                        homeoffense.Item(6, c).Style.SelectionForeColor = homename.ForeColor
                        c = c + 1
                    Loop
                    c = 0

                    ' Same painting for the goalie rows, which this layout keeps in homedefense.
                    Do While c + 1 <= homedefense.RowCount
                        homedefense.Item(0, c).Style.BackColor = homename.BackColor
                        homedefense.Item(0, c).Style.ForeColor = homename.ForeColor
                        homedefense.Item(0, c).Style.SelectionBackColor = homename.BackColor
                        homedefense.Item(0, c).Style.SelectionForeColor = homename.ForeColor
                        homedefense.Item(1, c).Style.ForeColor = homename.ForeColor
                        homedefense.Item(1, c).Style.BackColor = homename.BackColor
                        homedefense.Item(1, c).Style.SelectionBackColor = homename.BackColor
                        homedefense.Item(1, c).Style.SelectionForeColor = homename.ForeColor
                        homedefense.Item(2, c).Style.BackColor = homename.BackColor
                        homedefense.Item(2, c).Style.ForeColor = homename.ForeColor
                        homedefense.Item(2, c).Style.SelectionBackColor = homename.BackColor
                        homedefense.Item(2, c).Style.SelectionForeColor = homename.ForeColor
                        homedefense.Item(3, c).Style.ForeColor = homename.ForeColor
                        homedefense.Item(3, c).Style.BackColor = homename.BackColor
                        homedefense.Item(3, c).Style.SelectionBackColor = homename.BackColor
                        homedefense.Item(3, c).Style.SelectionForeColor = homename.ForeColor
                        homedefense.Item(4, c).Style.BackColor = homename.BackColor
                        homedefense.Item(4, c).Style.ForeColor = homename.ForeColor
                        homedefense.Item(4, c).Style.SelectionBackColor = homename.BackColor
                        homedefense.Item(4, c).Style.SelectionForeColor = homename.ForeColor
                        homedefense.Item(5, c).Style.BackColor = homename.BackColor
                        homedefense.Item(5, c).Style.ForeColor = homename.ForeColor
                        homedefense.Item(5, c).Style.SelectionBackColor = homename.BackColor
                        homedefense.Item(5, c).Style.SelectionForeColor = homename.ForeColor
                        homedefense.Item(6, c).Style.BackColor = homename.BackColor
                        homedefense.Item(6, c).Style.ForeColor = homename.ForeColor
                        homedefense.Item(6, c).Style.SelectionBackColor = homename.BackColor
                        homedefense.Item(6, c).Style.SelectionForeColor = homename.ForeColor
                        c = c + 1
                    Loop
                    c = 0


                Else

                    ' teamlengthh is the field count, so > 200 means at least 201 fields exist and
                    ' the highest index read, 189, is present. With 200 fields or fewer, the
                    ' seventh column is left blank instead.
                    If teamlengthh > 200 Then
                        ' Team files use fixed slots: ten homeoffense rows from field 23 in steps
                        ' of 5. Each row also pulls one field from 131-140 and, in this branch,
                        ' one from 167-176. The first row is fields 23, 24, 131, 25, 26, 27 and
                        ' 167.
                        vA = New String() {hraw(23), hraw(24), hraw(131), hraw(25), hraw(26), hraw(27), hraw(167)}
                        homeoffense.Rows.Add(vA)
                        vA = New String() {hraw(28), hraw(29), hraw(132), hraw(30), hraw(31), hraw(32), hraw(168)}
                        homeoffense.Rows.Add(vA)
                        vA = New String() {hraw(33), hraw(34), hraw(133), hraw(35), hraw(36), hraw(37), hraw(169)}
                        homeoffense.Rows.Add(vA)
                        vA = New String() {hraw(38), hraw(39), hraw(134), hraw(40), hraw(41), hraw(42), hraw(170)}
                        homeoffense.Rows.Add(vA)
                        vA = New String() {hraw(43), hraw(44), hraw(135), hraw(45), hraw(46), hraw(47), hraw(171)}
                        homeoffense.Rows.Add(vA)
                        vA = New String() {hraw(48), hraw(49), hraw(136), hraw(50), hraw(51), hraw(52), hraw(172)}
                        homeoffense.Rows.Add(vA)
                        vA = New String() {hraw(53), hraw(54), hraw(137), hraw(55), hraw(56), hraw(57), hraw(173)}
                        homeoffense.Rows.Add(vA)
                        vA = New String() {hraw(58), hraw(59), hraw(138), hraw(60), hraw(61), hraw(62), hraw(174)}
                        homeoffense.Rows.Add(vA)
                        vA = New String() {hraw(63), hraw(64), hraw(139), hraw(65), hraw(66), hraw(67), hraw(175)}
                        homeoffense.Rows.Add(vA)
                        vA = New String() {hraw(68), hraw(69), hraw(140), hraw(70), hraw(71), hraw(72), hraw(176)}
                        homeoffense.Rows.Add(vA)
                        homedefense.ClearSelection()
                        homegoalie.ClearSelection()
                        ' Defense rows follow the same pattern, shifted: row k uses 73 + 5k and 74
                        ' + 5k, then 141 + k, then 75 + 5k to 77 + 5k, then 177 + k. For k = 9
                        ' that gives 118, 119, 150, 120-122 and 186.
                        vA = New String() {hraw(73), hraw(74), hraw(141), hraw(75), hraw(76), hraw(77), hraw(177)}
                        homedefense.Rows.Add(vA)
                        vA = New String() {hraw(78), hraw(79), hraw(142), hraw(80), hraw(81), hraw(82), hraw(178)}
                        homedefense.Rows.Add(vA)
                        vA = New String() {hraw(83), hraw(84), hraw(143), hraw(85), hraw(86), hraw(87), hraw(179)}
                        homedefense.Rows.Add(vA)
                        vA = New String() {hraw(88), hraw(89), hraw(144), hraw(90), hraw(91), hraw(92), hraw(180)}
                        homedefense.Rows.Add(vA)
                        vA = New String() {hraw(93), hraw(94), hraw(145), hraw(95), hraw(96), hraw(97), hraw(181)}
                        homedefense.Rows.Add(vA)
                        vA = New String() {hraw(98), hraw(99), hraw(146), hraw(100), hraw(101), hraw(102), hraw(182)}
                        homedefense.Rows.Add(vA)
                        vA = New String() {hraw(103), hraw(104), hraw(147), hraw(105), hraw(106), hraw(107), hraw(183)}
                        homedefense.Rows.Add(vA)
                        vA = New String() {hraw(108), hraw(109), hraw(148), hraw(110), hraw(111), hraw(112), hraw(184)}
                        homedefense.Rows.Add(vA)
                        vA = New String() {hraw(113), hraw(114), hraw(149), hraw(115), hraw(116), hraw(117), hraw(185)}
                        homedefense.Rows.Add(vA)
                        vA = New String() {hraw(118), hraw(119), hraw(150), hraw(120), hraw(121), hraw(122), hraw(186)}
                        homedefense.Rows.Add(vA)

                    Else
                        ' Short team files put "" in the seventh cell so every row still has seven
                        ' values. The file must still reach index 150 for these rows and 153 for
                        ' the goalies, or the indexing throws.
                        vA = New String() {hraw(23), hraw(24), hraw(131), hraw(25), hraw(26), hraw(27), ""}
                        homeoffense.Rows.Add(vA)
                        vA = New String() {hraw(28), hraw(29), hraw(132), hraw(30), hraw(31), hraw(32), ""}
                        homeoffense.Rows.Add(vA)
                        vA = New String() {hraw(33), hraw(34), hraw(133), hraw(35), hraw(36), hraw(37), ""}
                        homeoffense.Rows.Add(vA)
                        vA = New String() {hraw(38), hraw(39), hraw(134), hraw(40), hraw(41), hraw(42), ""}
                        homeoffense.Rows.Add(vA)
                        vA = New String() {hraw(43), hraw(44), hraw(135), hraw(45), hraw(46), hraw(47), ""}
                        homeoffense.Rows.Add(vA)
                        vA = New String() {hraw(48), hraw(49), hraw(136), hraw(50), hraw(51), hraw(52), ""}
                        homeoffense.Rows.Add(vA)
                        vA = New String() {hraw(53), hraw(54), hraw(137), hraw(55), hraw(56), hraw(57), ""}
                        homeoffense.Rows.Add(vA)
                        vA = New String() {hraw(58), hraw(59), hraw(138), hraw(60), hraw(61), hraw(62), ""}
                        homeoffense.Rows.Add(vA)
                        vA = New String() {hraw(63), hraw(64), hraw(139), hraw(65), hraw(66), hraw(67), ""}
                        homeoffense.Rows.Add(vA)
                        vA = New String() {hraw(68), hraw(69), hraw(140), hraw(70), hraw(71), hraw(72), ""}
                        homeoffense.Rows.Add(vA)
                        homedefense.ClearSelection()
                        homegoalie.ClearSelection()
                        vA = New String() {hraw(73), hraw(74), hraw(141), hraw(75), hraw(76), hraw(77), ""}
                        homedefense.Rows.Add(vA)
                        vA = New String() {hraw(78), hraw(79), hraw(142), hraw(80), hraw(81), hraw(82), ""}
                        homedefense.Rows.Add(vA)
                        vA = New String() {hraw(83), hraw(84), hraw(143), hraw(85), hraw(86), hraw(87), ""}
                        homedefense.Rows.Add(vA)
                        vA = New String() {hraw(88), hraw(89), hraw(144), hraw(90), hraw(91), hraw(92), ""}
                        homedefense.Rows.Add(vA)
                        vA = New String() {hraw(93), hraw(94), hraw(145), hraw(95), hraw(96), hraw(97), ""}
                        homedefense.Rows.Add(vA)
                        vA = New String() {hraw(98), hraw(99), hraw(146), hraw(100), hraw(101), hraw(102), ""}
                        homedefense.Rows.Add(vA)
                        vA = New String() {hraw(103), hraw(104), hraw(147), hraw(105), hraw(106), hraw(107), ""}
                        homedefense.Rows.Add(vA)
                        vA = New String() {hraw(108), hraw(109), hraw(148), hraw(110), hraw(111), hraw(112), ""}
                        homedefense.Rows.Add(vA)
                        vA = New String() {hraw(113), hraw(114), hraw(149), hraw(115), hraw(116), hraw(117), ""}
                        homedefense.Rows.Add(vA)
                        vA = New String() {hraw(118), hraw(119), hraw(150), hraw(120), hraw(121), hraw(122), ""}
                        homedefense.Rows.Add(vA)
                    End If
                    ' Exactly ten rows were added to each grid above, so a fixed count of 10
                    ' covers them all. Columns 0-6 get the homename colours, with selection
                    ' colours equal to the normal ones so selecting a cell shows no visible
                    ' change.
                    counter = 0
                    Do While counter < 10

                        homeoffense.Item(0, counter).Style.SelectionBackColor = homename.BackColor

                        homeoffense.Item(1, counter).Style.SelectionBackColor = homename.BackColor
                        homeoffense.Item(2, counter).Style.SelectionBackColor = homename.BackColor
                        homeoffense.Item(3, counter).Style.SelectionBackColor = homename.BackColor
                        homeoffense.Item(4, counter).Style.SelectionBackColor = homename.BackColor
                        homeoffense.Item(5, counter).Style.SelectionBackColor = homename.BackColor
                        homeoffense.Item(6, counter).Style.SelectionBackColor = homename.BackColor

                        homeoffense.Item(0, counter).Style.BackColor = homename.BackColor
                        homeoffense.Item(1, counter).Style.BackColor = homename.BackColor
                        homeoffense.Item(2, counter).Style.BackColor = homename.BackColor
                        homeoffense.Item(3, counter).Style.BackColor = homename.BackColor
                        homeoffense.Item(4, counter).Style.BackColor = homename.BackColor
                        homeoffense.Item(5, counter).Style.BackColor = homename.BackColor
                        homeoffense.Item(6, counter).Style.BackColor = homename.BackColor

                        homeoffense.Item(0, counter).Style.SelectionForeColor = homename.ForeColor
                        homeoffense.Item(1, counter).Style.SelectionForeColor = homename.ForeColor
                        homeoffense.Item(2, counter).Style.SelectionForeColor = homename.ForeColor
                        homeoffense.Item(3, counter).Style.SelectionForeColor = homename.ForeColor
                        homeoffense.Item(4, counter).Style.SelectionForeColor = homename.ForeColor
                        homeoffense.Item(5, counter).Style.SelectionForeColor = homename.ForeColor
                        homeoffense.Item(6, counter).Style.SelectionForeColor = homename.ForeColor

                        homeoffense.Item(0, counter).Style.ForeColor = homename.ForeColor
                        homeoffense.Item(1, counter).Style.ForeColor = homename.ForeColor
                        homeoffense.Item(2, counter).Style.ForeColor = homename.ForeColor
                        homeoffense.Item(3, counter).Style.ForeColor = homename.ForeColor
                        homeoffense.Item(4, counter).Style.ForeColor = homename.ForeColor
                        homeoffense.Item(5, counter).Style.ForeColor = homename.ForeColor
                        homeoffense.Item(6, counter).Style.ForeColor = homename.ForeColor


                        homedefense.Item(0, counter).Style.SelectionBackColor = homename.BackColor


                        homedefense.Item(1, counter).Style.SelectionBackColor = homename.BackColor
                        homedefense.Item(2, counter).Style.SelectionBackColor = homename.BackColor
                        homedefense.Item(3, counter).Style.SelectionBackColor = homename.BackColor
                        homedefense.Item(4, counter).Style.SelectionBackColor = homename.BackColor
                        homedefense.Item(5, counter).Style.SelectionBackColor = homename.BackColor
                        homedefense.Item(6, counter).Style.SelectionBackColor = homename.BackColor
                        homedefense.Item(0, counter).Style.BackColor = homename.BackColor


                        homedefense.Item(1, counter).Style.BackColor = homename.BackColor
                        homedefense.Item(2, counter).Style.BackColor = homename.BackColor
                        homedefense.Item(3, counter).Style.BackColor = homename.BackColor
                        homedefense.Item(4, counter).Style.BackColor = homename.BackColor
                        homedefense.Item(5, counter).Style.BackColor = homename.BackColor
                        homedefense.Item(6, counter).Style.BackColor = homename.BackColor


                        homedefense.Item(0, counter).Style.SelectionForeColor = homename.ForeColor
                        homedefense.Item(1, counter).Style.SelectionForeColor = homename.ForeColor
                        homedefense.Item(2, counter).Style.SelectionForeColor = homename.ForeColor
                        homedefense.Item(3, counter).Style.SelectionForeColor = homename.ForeColor
                        homedefense.Item(4, counter).Style.SelectionForeColor = homename.ForeColor
                        homedefense.Item(5, counter).Style.SelectionForeColor = homename.ForeColor
                        homedefense.Item(6, counter).Style.SelectionForeColor = homename.ForeColor


                        homedefense.Item(0, counter).Style.ForeColor = homename.ForeColor
                        homedefense.Item(1, counter).Style.ForeColor = homename.ForeColor
                        homedefense.Item(2, counter).Style.ForeColor = homename.ForeColor
                        homedefense.Item(3, counter).Style.ForeColor = homename.ForeColor
                        homedefense.Item(4, counter).Style.ForeColor = homename.ForeColor
                        homedefense.Item(5, counter).Style.ForeColor = homename.ForeColor
                        homedefense.Item(6, counter).Style.ForeColor = homename.ForeColor
                        counter = counter + 1
                    Loop
                    homegoalie.ClearSelection()

                    ' Three goalie rows are built from fields 123-128 taken in pairs, plus one
                    ' field each from 151-153; the second cell is always the literal "G". Fields
                    ' 187-189 fill the fifth cell only when the file has more than 200 fields.
                    If teamlengthh > 200 Then
                        vA = New String() {hraw(123), "G", hraw(151), hraw(124), hraw(187)}
                        homegoalie.Rows.Add(vA)
                        vA = New String() {hraw(125), "G", hraw(152), hraw(126), hraw(188)}
                        homegoalie.Rows.Add(vA)
                        vA = New String() {hraw(127), "G", hraw(153), hraw(128), hraw(189)}
                        homegoalie.Rows.Add(vA)
                    Else

                        vA = New String() {hraw(123), "G", hraw(151), hraw(124), ""}
                        homegoalie.Rows.Add(vA)
                        vA = New String() {hraw(125), "G", hraw(152), hraw(126), ""}
                        homegoalie.Rows.Add(vA)
                        vA = New String() {hraw(127), "G", hraw(153), hraw(128), ""}
                        homegoalie.Rows.Add(vA)
                    End If
                    counter = 0
                    ' Item takes the column first, then the row, so counter walks columns 0-4
                    ' while rows 0, 1 and 2 stay fixed. The result is that all five cells of each
                    ' of the three goalie rows get painted.
                    Do While counter < 5
                        homegoalie.Item(counter, 0).Style.SelectionForeColor = homename.ForeColor
                        homegoalie.Item(counter, 0).Style.SelectionBackColor = homename.BackColor
                        homegoalie.Item(counter, 1).Style.SelectionForeColor = homename.ForeColor
                        homegoalie.Item(counter, 1).Style.SelectionBackColor = homename.BackColor
                        homegoalie.Item(counter, 2).Style.SelectionForeColor = homename.ForeColor
                        homegoalie.Item(counter, 2).Style.SelectionBackColor = homename.BackColor

                        homegoalie.Item(counter, 0).Style.ForeColor = homename.ForeColor
                        homegoalie.Item(counter, 0).Style.BackColor = homename.BackColor
                        homegoalie.Item(counter, 1).Style.ForeColor = homename.ForeColor
                        homegoalie.Item(counter, 1).Style.BackColor = homename.BackColor
                        homegoalie.Item(counter, 2).Style.ForeColor = homename.ForeColor
                        homegoalie.Item(counter, 2).Style.BackColor = homename.BackColor
                        counter = counter + 1
                    Loop

                    ' When Button8 is enabled, loading a home team also repaints the visitor grids
                    ' with the visitorname colours and drops any pending visitor trade. Only the
                    ' team branch does this; a free-agent load leaves the visitor side as it was.
                    If Button8.Enabled = True Then

                        counter = 0
                        ' Each visitor grid is walked over all its rows, using the same
                        ' column-then-row Item order. visitorgoalie gets five columns painted,
                        ' while visitoroffense and visitordefense get seven.
                        Do While counter + 1 <= visitorgoalie.RowCount
                            visitorgoalie.Item(0, counter).Style.BackColor = visitorname.BackColor
                            visitorgoalie.Item(0, counter).Style.ForeColor = visitorname.ForeColor

                            visitorgoalie.Item(0, counter).Style.SelectionBackColor = visitorname.BackColor
                            visitorgoalie.Item(0, counter).Style.SelectionForeColor = visitorname.ForeColor
                            visitorgoalie.Item(1, counter).Style.ForeColor = visitorname.ForeColor
                            visitorgoalie.Item(1, counter).Style.BackColor = visitorname.BackColor
                            visitorgoalie.Item(1, counter).Style.SelectionBackColor = visitorname.BackColor
                            visitorgoalie.Item(1, counter).Style.SelectionForeColor = visitorname.ForeColor
                            visitorgoalie.Item(2, counter).Style.BackColor = visitorname.BackColor
                            visitorgoalie.Item(2, counter).Style.ForeColor = visitorname.ForeColor
                            visitorgoalie.Item(2, counter).Style.SelectionBackColor = visitorname.BackColor
                            visitorgoalie.Item(2, counter).Style.SelectionForeColor = visitorname.ForeColor
                            visitorgoalie.Item(3, counter).Style.BackColor = visitorname.BackColor
                            visitorgoalie.Item(3, counter).Style.ForeColor = visitorname.ForeColor
                            visitorgoalie.Item(3, counter).Style.SelectionBackColor = visitorname.BackColor
                            visitorgoalie.Item(3, counter).Style.SelectionForeColor = visitorname.ForeColor
                            visitorgoalie.Item(4, counter).Style.BackColor = visitorname.BackColor
                            visitorgoalie.Item(4, counter).Style.ForeColor = visitorname.ForeColor
                            visitorgoalie.Item(4, counter).Style.SelectionBackColor = visitorname.BackColor
                            visitorgoalie.Item(4, counter).Style.SelectionForeColor = visitorname.ForeColor
                            counter = counter + 1
                        Loop
                        counter = 0
                        Do While counter + 1 <= visitoroffense.RowCount
                            visitoroffense.Item(0, counter).Style.BackColor = visitorname.BackColor
                            visitoroffense.Item(0, counter).Style.ForeColor = visitorname.ForeColor
                            visitoroffense.Item(0, counter).Style.SelectionBackColor = visitorname.BackColor
                            visitoroffense.Item(0, counter).Style.SelectionForeColor = visitorname.ForeColor
                            visitoroffense.Item(1, counter).Style.ForeColor = visitorname.ForeColor
                            visitoroffense.Item(1, counter).Style.BackColor = visitorname.BackColor
                            visitoroffense.Item(1, counter).Style.SelectionBackColor = visitorname.BackColor
                            visitoroffense.Item(1, counter).Style.SelectionForeColor = visitorname.ForeColor
                            visitoroffense.Item(2, counter).Style.BackColor = visitorname.BackColor
                            visitoroffense.Item(2, counter).Style.ForeColor = visitorname.ForeColor
                            visitoroffense.Item(2, counter).Style.SelectionBackColor = visitorname.BackColor
                            visitoroffense.Item(2, counter).Style.SelectionForeColor = visitorname.ForeColor
                            visitoroffense.Item(3, counter).Style.ForeColor = visitorname.ForeColor
                            visitoroffense.Item(3, counter).Style.BackColor = visitorname.BackColor
                            visitoroffense.Item(3, counter).Style.SelectionBackColor = visitorname.BackColor
                            visitoroffense.Item(3, counter).Style.SelectionForeColor = visitorname.ForeColor
                            visitoroffense.Item(4, counter).Style.ForeColor = visitorname.ForeColor
                            visitoroffense.Item(4, counter).Style.BackColor = visitorname.BackColor
                            visitoroffense.Item(4, counter).Style.SelectionBackColor = visitorname.BackColor
                            visitoroffense.Item(4, counter).Style.SelectionForeColor = visitorname.ForeColor
                            visitoroffense.Item(5, counter).Style.ForeColor = visitorname.ForeColor
                            visitoroffense.Item(5, counter).Style.BackColor = visitorname.BackColor
                            visitoroffense.Item(5, counter).Style.SelectionBackColor = visitorname.BackColor
                            visitoroffense.Item(5, counter).Style.SelectionForeColor = visitorname.ForeColor
                            visitoroffense.Item(6, counter).Style.ForeColor = visitorname.ForeColor
                            visitoroffense.Item(6, counter).Style.BackColor = visitorname.BackColor
                            visitoroffense.Item(6, counter).Style.SelectionBackColor = visitorname.BackColor
                            visitoroffense.Item(6, counter).Style.SelectionForeColor = visitorname.ForeColor
                            counter = counter + 1
                        Loop
                        counter = 0
                        Do While counter + 1 <= visitordefense.RowCount
                            visitordefense.Item(0, counter).Style.BackColor = visitorname.BackColor
                            visitordefense.Item(0, counter).Style.ForeColor = visitorname.ForeColor
                            visitordefense.Item(0, counter).Style.SelectionBackColor = visitorname.BackColor
                            visitordefense.Item(0, counter).Style.SelectionForeColor = visitorname.ForeColor
                            visitordefense.Item(1, counter).Style.ForeColor = visitorname.ForeColor
                            visitordefense.Item(1, counter).Style.BackColor = visitorname.BackColor
                            visitordefense.Item(1, counter).Style.SelectionBackColor = visitorname.BackColor
                            visitordefense.Item(1, counter).Style.SelectionForeColor = visitorname.ForeColor
                            visitordefense.Item(2, counter).Style.BackColor = visitorname.BackColor
                            visitordefense.Item(2, counter).Style.ForeColor = visitorname.ForeColor
                            visitordefense.Item(2, counter).Style.SelectionBackColor = visitorname.BackColor
                            visitordefense.Item(2, counter).Style.SelectionForeColor = visitorname.ForeColor
                            visitordefense.Item(3, counter).Style.ForeColor = visitorname.ForeColor
                            visitordefense.Item(3, counter).Style.BackColor = visitorname.BackColor
                            visitordefense.Item(3, counter).Style.SelectionBackColor = visitorname.BackColor
                            visitordefense.Item(3, counter).Style.SelectionForeColor = visitorname.ForeColor
                            visitordefense.Item(4, counter).Style.ForeColor = visitorname.ForeColor
                            visitordefense.Item(4, counter).Style.BackColor = visitorname.BackColor
                            visitordefense.Item(4, counter).Style.SelectionBackColor = visitorname.BackColor
                            visitordefense.Item(4, counter).Style.SelectionForeColor = visitorname.ForeColor
                            visitordefense.Item(5, counter).Style.ForeColor = visitorname.ForeColor
                            visitordefense.Item(5, counter).Style.BackColor = visitorname.BackColor
                            visitordefense.Item(5, counter).Style.SelectionBackColor = visitorname.BackColor
                            visitordefense.Item(5, counter).Style.SelectionForeColor = visitorname.ForeColor
                            visitordefense.Item(6, counter).Style.ForeColor = visitorname.ForeColor
                            visitordefense.Item(6, counter).Style.BackColor = visitorname.BackColor
                            visitordefense.Item(6, counter).Style.SelectionBackColor = visitorname.BackColor
                            visitordefense.Item(6, counter).Style.SelectionForeColor = visitorname.ForeColor
                            counter = counter + 1
                        Loop
                        counter = 0
                        ' Resets the v-prefixed trade flags, held player name and stats, and
                        ' disables vcopy, vcut and hpaste. This mirrors the home reset at the end
                        ' of the handler.
                        vTRADEgoalie = False
                        vTRADEplayer = False
                        vcopy.Enabled = False 'remove menu option
                        vcut.Enabled = False 'remove menu option
                        hpaste.Enabled = False 'remove menu option
                        vtradedplayer = ""
                        vtradedPTS = 0
                        vtradedG = 0
                        vtradedPM = 0
                        vtradedPIM = 0
                        vtradedGP = 0
                        vtradedADJ = 0

                    End If
                    ' homegoalie is shown again here, undoing the hide left by a previous
                    ' free-agent load.
                    homename.Visible = True
                    homelocale.Visible = True
                    homedefense.Visible = True
                    homegoalie.Visible = True
                    homeoffense.Visible = True

                End If
                ' Field 4 gives the games count for both layouts, so even a free-agent file needs
                ' at least five fields.
                Label4.Text = "(" & hraw(4) & " games)" : Label4.Visible = True
                Button9.Enabled = True
                ' Any pending home trade is dropped, whatever the file type. The flags go False,
                ' the held player name and stats return to empty and zero, and the menu items that
                ' would continue the trade are disabled.
                hTRADEgoalie = False
                hTRADEplayer = False
                hcopy.Enabled = False 'remove menu option
                hcut.Enabled = False 'remove menu option
                vpaste.Enabled = False 'remove menu option
                htradedplayer = ""
                htradedPTS = 0
                htradedG = 0
                htradedPM = 0
                htradedPIM = 0
                htradedGP = 0
                htradedADJ = 0
                ' Button9 becomes enabled and is relabelled after every successful load of either
                ' file type.
                Button9.Text = "SAVE TEAM"
            Else
            End If
        End If
    End Sub
End Class
