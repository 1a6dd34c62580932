' Lets the user pick a file, reads it as one comma-separated record and shows its contents in the
' visitor-side grids of the form, choosing between two layouts by file extension. The whole text
' is split into the vraw field array, which lives outside the handler along with vtraderteamlength
' and the vtraded and htraded values. For .xegf files, rows are found by walking 9-field records
' between marker strings. For .pelnorix files, every cell is read from a fixed field index. After
' the rows exist, each cell takes the name label's colours, and the handler ends by resetting the
' visitor trade flags, held values and copy, cut and paste buttons.
Imports System.IO

Partial Public Class PlayerTrader
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole load in one pass: dialog, read, split, header and colour setup, row filling,
    ''' recolouring, then state reset. Nothing past the dialog runs unless the chosen path exists
    ''' and has one of the two extensions. The handler has no exception handling, so input that
    ''' fails to parse stops it partway, with the grids in whatever state had been set by then.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        ' filecontent starts empty so the concatenation below has a defined start; an empty file
        ' leaves it as the empty string.
        Dim filecontent As String = ""
        Dim opencontent As String
        Dim fil As String

        OpenFileDialog1.Title = "Please Select a Team or Free Agent File"
        ' Clearing FileName first means that cancelling the dialog leaves an empty path, which
        ' File.Exists rejects, so a cancel never reloads the file picked the previous time.
        OpenFileDialog1.FileName = ""
        ' Both extensions sit in one filter entry, so the dialog lists the two kinds together; the
        ' extension test further down is still what decides how the file is parsed.
        OpenFileDialog1.Filter = "PELNORIX Hockey Files (.pelnorix /.xegf) | *.pelnorix;*.xegf"
        ' The dialog result is not checked; the File.Exists test below is what stops processing
        ' after a cancel.
        OpenFileDialog1.ShowDialog()

        fil = OpenFileDialog1.FileName
        Dim ext As String
        ' A missing or empty path skips the whole load and leaves the form as it was.
        If File.Exists(fil) Then
            ext = Path.GetExtension(fil).ToLowerInvariant()
            ' The extension is lower-cased above, so a file ending in ".XEGF" or ".Pelnorix" is
            ' read the same way as one ending in ".xegf" or ".pelnorix".
            If ext = ".pelnorix" Or ext = ".xegf" Then

                ' The reader is opened directly on the chosen path and closed after the read loop
                ' below.
                Dim objReader As New System.IO.StreamReader(fil)
                If File.Exists(fil) Then
                    ' Peek returns -1 at the end of the stream, so the loop reads every line,
                    ' including a last line that has no trailing newline.
                    Do While objReader.Peek() <> -1
                        ' ReadLine strips each line break and nothing is put back, so lines are
                        ' joined end to end. For example, the two lines "A,B" and "C,D" become
                        ' "A,BC,D", which splits into three fields, not four. A field that ends a
                        ' line therefore needs a comma after it for the field positions used below
                        ' to hold.
                        filecontent = filecontent & objReader.ReadLine
                    Loop
                    ' Label1 shows the raw joined text before any parsing, so it is updated even
                    ' if a later step fails.
                    Label1.Text = filecontent

                    objReader.Close()
                Else
                    ' This branch runs only if the file is gone by the time of this second check,
                    ' since the outer check on the same path already passed.
                    MsgBox("File Does Not Exist", MsgBoxStyle.OkOnly)

                End If

                Dim linecount As Integer
                ' Rows from any previously loaded file are removed here and again after the split;
                ' rows are only added further down.
                visitoroffense.Rows.Clear()
                visitorgoalie.Rows.Clear()
                visitordefense.Rows.Clear()
                linecount = 0
                opencontent = filecontent
                Dim rawstring As String
                rawstring = opencontent
                ' vraw holds every comma-separated field and lives outside this method, so the
                ' fields stay available after the click returns. Split keeps empty entries, so
                ' ",," yields an empty field between its commas, and an empty file yields a single
                ' empty field.
                vraw = rawstring.Split(","c)
                Dim rowString() As String
                linecount = 0
                ' The loop body is empty; its only effect is that, on exit, linecount equals
                ' UBound(vraw) + 1, which is the number of fields. For example, 200 fields give
                ' UBound 199 and leave linecount at 200.
                For linecount = 0 To UBound(vraw)
                Next
                ' Field 0 is shown in the name label in both formats.
                visitorname.Text = vraw(0)
                visitoroffense.Rows.Clear()
                visitorgoalie.Rows.Clear()
                visitordefense.Rows.Clear()
                ' vtraderteamlength keeps the field count computed by the loop above.
                vtraderteamlength = linecount

                ' .xegf files get fixed colours and labels rather than colours read from the file.
                ' The goalie grid is hidden, and goalies go into the right-hand grid instead,
                ' which is why its first heading reads GOALIES.
                If ext = ".xegf" Then
                    visitorname.BackColor = Color.Black
                    Panel1.BackColor = Color.DarkGray

                    ' The locale label gets fixed text in this format rather than a field from the
                    ' file.
                    visitorlocale.Text = "F~A~F"
                    visitorname.ForeColor = Color.White
                    visitoroffense.BackColor = visitorname.BackColor
                    visitordefense.BackColor = visitorname.BackColor
                    visitorgoalie.Visible = False

                    visitoroffense.ForeColor = visitoroffense.ForeColor
                    visitordefense.ForeColor = visitordefense.ForeColor
                    visitoroffense.BackgroundColor = Color.Black
                    visitordefense.BackgroundColor = Color.Black

                    ' The headings are rewritten on each load because the same grids serve both
                    ' formats, and each branch overwrites the cells the other one set. Column 1's
                    ' heading is never changed by this handler.
                    visitoroffense.Columns(0).HeaderCell.Value = "SKATERS"
                    visitordefense.Columns(0).HeaderCell.Value = "GOALIES"

                    visitordefense.Columns(2).HeaderCell.Value = "GP"
                    visitordefense.Columns(3).HeaderCell.Value = "ADJ"
                    visitordefense.Columns(4).HeaderCell.Value = "AGE"
                    visitordefense.Columns(5).HeaderCell.Value = ""
                    visitordefense.Columns(6).HeaderCell.Value = ""
                    ' Refresh repaints the name label at once with its new colours instead of
                    ' waiting for the next paint.
                    visitorname.Refresh()

                    ' The right-hand grid starts 4 pixels past the left one's width: 300 + 4 = 304
                    ' here, and 278 + 4 = 282 in the other branch.
                    visitoroffense.Width = 300
                    visitordefense.Width = 256
                    visitordefense.Left = 304
                Else
                    ' Fields 14 to 16, 17 to 19 and 20 to 22 are red, green and blue triples for
                    ' the name text, the name background, and the panel and grid backgrounds. CInt
                    ' fails on text that is not a number, and Color.FromArgb rejects values
                    ' outside 0 to 255, so a bad triple stops the load here. A file with fewer
                    ' than 23 fields fails on the index instead, as an empty file does at index
                    ' 14.
                    visitorname.ForeColor = Color.FromArgb(CInt(vraw(14)), CInt(vraw(15)), CInt(vraw(16)))
                    visitorname.BackColor = Color.FromArgb(CInt(vraw(17)), CInt(vraw(18)), CInt(vraw(19)))
                    Panel1.BackColor = Color.FromArgb(CInt(vraw(20)), CInt(vraw(21)), CInt(vraw(22)))
                    visitoroffense.BackgroundColor = Color.FromArgb(CInt(vraw(20)), CInt(vraw(21)), CInt(vraw(22)))
                    visitordefense.BackgroundColor = Color.FromArgb(CInt(vraw(20)), CInt(vraw(21)), CInt(vraw(22)))

                    ' Field 2 fills the locale label; .xegf files get fixed text there instead.
                    visitorlocale.Text = vraw(2)

                    visitoroffense.Columns(0).HeaderCell.Value = ""
                    visitordefense.Columns(0).HeaderCell.Value = ""

                    ' In this format the right-hand grid holds skaters like the left one, so it
                    ' gets stat headings in columns 2 to 6 instead of the three used for goalies.
                    visitordefense.Columns(2).HeaderCell.Value = "PT"
                    visitordefense.Columns(3).HeaderCell.Value = "G%"
                    visitordefense.Columns(4).HeaderCell.Value = "+/-"
                    visitordefense.Columns(5).HeaderCell.Value = "PIM"
                    visitordefense.Columns(6).HeaderCell.Value = "AGE"
                    visitorname.Refresh()

                    visitoroffense.Width = 278
                    visitordefense.Width = 278

                    visitordefense.Left = 282
                End If

                ' These labels and the panel become visible on a load of either format.
                Label2.Visible = True
                Panel1.Visible = True
                visitorlocale.Visible = True
                visitorlocale.Refresh()

                ' Row height is fixed at 15 and auto-sizing is turned off before any rows are
                ' added, since RowTemplate only shapes rows created after it is set.
                visitoroffense.AllowUserToResizeRows = False
                visitoroffense.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
                visitoroffense.RowTemplate.Height = 15
                visitordefense.AllowUserToResizeRows = False
                visitordefense.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
                visitordefense.RowTemplate.Height = 15
                visitorgoalie.AllowUserToResizeRows = False
                visitorgoalie.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
                visitorgoalie.RowTemplate.Height = 15

                If ext = ".xegf" Then

                    ' Skater records start at field 6 in this format. Fields 1 to 5 are not put
                    ' into the grids; field 4 is used only for the games label at the end.
                    linecount = 6

                    ' Each record takes 9 fields: the first 7 go into the row and the last 2 are
                    ' skipped. The marker has to fall exactly on a record start. With two skaters,
                    ' records start at 6 and 15, so the marker must be field 24, and goalies then
                    ' start at 25. If the marker never lands on a record start, the index runs
                    ' past the array and an exception ends the load.
                    Do Until vraw(linecount) = "--GOALIES--"
                        rowString = {vraw(linecount), vraw(linecount + 1), vraw(linecount + 2), vraw(linecount + 3), vraw(linecount + 4), vraw(linecount + 5), vraw(linecount + 6)}
                        visitoroffense.Rows.Add(rowString)
                        linecount = linecount + 9
                    Loop
                    ' Steps past the marker so the first goalie record begins on the field right
                    ' after it.
                    linecount = linecount + 1

                    ' Goalies use the same 9-field stride and fill the right-hand grid. The end
                    ' marker must also land on a record start, or the index runs past the array.
                    Do Until vraw(linecount) = "--END--"
                        rowString = {vraw(linecount), vraw(linecount + 1), vraw(linecount + 2), vraw(linecount + 3), vraw(linecount + 4), vraw(linecount + 5), vraw(linecount + 6)}
                        visitordefense.Rows.Add(rowString)
                        linecount = linecount + 9
                    Loop
                    linecount = 0

                    ' Visits rows 0 to RowCount - 1; the condition ends the loop once linecount
                    ' reaches RowCount.
                    Do Until linecount + 1 > visitoroffense.RowCount
                        ' Every cell, including its selection colours, takes the name label's
                        ' colours, which in this branch are white on black, so a selected row
                        ' looks the same as an unselected one.
                        visitoroffense.Item(0, linecount).Style.BackColor = visitorname.BackColor
                        visitoroffense.Item(0, linecount).Style.ForeColor = visitorname.ForeColor
                        visitoroffense.Item(0, linecount).Style.SelectionBackColor = visitorname.BackColor
                        visitoroffense.Item(0, linecount).Style.SelectionForeColor = visitorname.ForeColor
                        visitoroffense.Item(1, linecount).Style.ForeColor = visitorname.ForeColor
                        visitoroffense.Item(1, linecount).Style.BackColor = visitorname.BackColor
                        visitoroffense.Item(1, linecount).Style.SelectionBackColor = visitorname.BackColor
                        visitoroffense.Item(1, linecount).Style.SelectionForeColor = visitorname.ForeColor
                        visitoroffense.Item(2, linecount).Style.BackColor = visitorname.BackColor
                        visitoroffense.Item(2, linecount).Style.ForeColor = visitorname.ForeColor
                        visitoroffense.Item(2, linecount).Style.SelectionBackColor = visitorname.BackColor
                        visitoroffense.Item(2, linecount).Style.SelectionForeColor = visitorname.ForeColor
                        visitoroffense.Item(3, linecount).Style.ForeColor = visitorname.ForeColor
                        visitoroffense.Item(3, linecount).Style.BackColor = visitorname.BackColor
                        visitoroffense.Item(3, linecount).Style.SelectionBackColor = visitorname.BackColor
                        visitoroffense.Item(3, linecount).Style.SelectionForeColor = visitorname.ForeColor
                        visitoroffense.Item(4, linecount).Style.BackColor = visitorname.BackColor
                        visitoroffense.Item(4, linecount).Style.ForeColor = visitorname.ForeColor
                        visitoroffense.Item(4, linecount).Style.SelectionBackColor = visitorname.BackColor
                        visitoroffense.Item(4, linecount).Style.SelectionForeColor = visitorname.ForeColor
                        visitoroffense.Item(5, linecount).Style.BackColor = visitorname.BackColor
                        visitoroffense.Item(5, linecount).Style.ForeColor = visitorname.ForeColor
                        visitoroffense.Item(5, linecount).Style.SelectionBackColor = visitorname.BackColor
                        visitoroffense.Item(5, linecount).Style.SelectionForeColor = visitorname.ForeColor
                        visitoroffense.Item(6, linecount).Style.BackColor = visitorname.BackColor
                        visitoroffense.Item(6, linecount).Style.ForeColor = visitorname.ForeColor
                        visitoroffense.Item(6, linecount).Style.SelectionBackColor = visitorname.BackColor
                        visitoroffense.Item(6, linecount).Style.SelectionForeColor = visitorname.ForeColor
                        linecount = linecount + 1
                    Loop

                    ' The counter is reset so the right-hand grid is walked from its first row.
                    linecount = 0

                    ' In this format the right-hand grid holds the goalies and gets the same
                    ' per-cell colouring as the skaters.
                    Do Until linecount + 1 > visitordefense.RowCount
                        visitordefense.Item(0, linecount).Style.BackColor = visitorname.BackColor
                        visitordefense.Item(0, linecount).Style.ForeColor = visitorname.ForeColor
                        visitordefense.Item(0, linecount).Style.SelectionBackColor = visitorname.BackColor
                        visitordefense.Item(0, linecount).Style.SelectionForeColor = visitorname.ForeColor
                        visitordefense.Item(1, linecount).Style.ForeColor = visitorname.ForeColor
                        visitordefense.Item(1, linecount).Style.BackColor = visitorname.BackColor
                        visitordefense.Item(1, linecount).Style.SelectionBackColor = visitorname.BackColor
                        visitordefense.Item(1, linecount).Style.SelectionForeColor = visitorname.ForeColor
                        visitordefense.Item(2, linecount).Style.BackColor = visitorname.BackColor
                        visitordefense.Item(2, linecount).Style.ForeColor = visitorname.ForeColor
                        visitordefense.Item(2, linecount).Style.SelectionBackColor = visitorname.BackColor
                        visitordefense.Item(2, linecount).Style.SelectionForeColor = visitorname.ForeColor
                        visitordefense.Item(3, linecount).Style.ForeColor = visitorname.ForeColor
                        visitordefense.Item(3, linecount).Style.BackColor = visitorname.BackColor
                        visitordefense.Item(3, linecount).Style.SelectionBackColor = visitorname.BackColor
                        visitordefense.Item(3, linecount).Style.SelectionForeColor = visitorname.ForeColor
                        visitordefense.Item(4, linecount).Style.BackColor = visitorname.BackColor
                        visitordefense.Item(4, linecount).Style.ForeColor = visitorname.ForeColor
                        visitordefense.Item(4, linecount).Style.SelectionBackColor = visitorname.BackColor
                        visitordefense.Item(4, linecount).Style.SelectionForeColor = visitorname.ForeColor
                        visitordefense.Item(5, linecount).Style.BackColor = visitorname.BackColor
                        visitordefense.Item(5, linecount).Style.ForeColor = visitorname.ForeColor
                        visitordefense.Item(5, linecount).Style.SelectionBackColor = visitorname.BackColor
                        visitordefense.Item(5, linecount).Style.SelectionForeColor = visitorname.ForeColor
                        visitordefense.Item(6, linecount).Style.BackColor = visitorname.BackColor
                        visitordefense.Item(6, linecount).Style.ForeColor = visitorname.ForeColor
                        visitordefense.Item(6, linecount).Style.SelectionBackColor = visitorname.BackColor
                        visitordefense.Item(6, linecount).Style.SelectionForeColor = visitorname.ForeColor
                        linecount = linecount + 1
                    Loop

                    ' The counter is reset here, but the > 200 tests below belong only to the
                    ' other branch.
                    linecount = 0

                Else

                    ' linecount still holds the field count from the empty For loop, since nothing
                    ' in this branch has changed it. Files with more than 200 fields get a seventh
                    ' column from fields 167 to 186, plus goalie fields 187 to 189; shorter files
                    ' get an empty seventh column. For example, 190 fields take the empty-column
                    ' path, while 201 fields fill column 6.
                    If linecount > 200 Then

                        ' Each skater row follows one pattern. For row k counting from 0, the row
                        ' reads fields 23+5k and 24+5k, then 131+k, then 25+5k to 27+5k, then
                        ' 167+k. Row 2 therefore reads 33, 34, 133, 35, 36, 37 and 169. Rows 0 to
                        ' 9 go to the left grid, and rows 10 to 19, starting at field 73, go to
                        ' the right grid, so this branch adds 20 skater rows.
                        rowString = {vraw(23), vraw(24), vraw(131), vraw(25), vraw(26), vraw(27), vraw(167)}
                        visitoroffense.Rows.Add(rowString)
                        rowString = {vraw(28), vraw(29), vraw(132), vraw(30), vraw(31), vraw(32), vraw(168)}
                        visitoroffense.Rows.Add(rowString)
                        rowString = {vraw(33), vraw(34), vraw(133), vraw(35), vraw(36), vraw(37), vraw(169)}
                        visitoroffense.Rows.Add(rowString)
                        rowString = {vraw(38), vraw(39), vraw(134), vraw(40), vraw(41), vraw(42), vraw(170)}
                        visitoroffense.Rows.Add(rowString)
                        rowString = {vraw(43), vraw(44), vraw(135), vraw(45), vraw(46), vraw(47), vraw(171)}
                        visitoroffense.Rows.Add(rowString)
                        rowString = {vraw(48), vraw(49), vraw(136), vraw(50), vraw(51), vraw(52), vraw(172)}
                        visitoroffense.Rows.Add(rowString)
                        rowString = {vraw(53), vraw(54), vraw(137), vraw(55), vraw(56), vraw(57), vraw(173)}
                        visitoroffense.Rows.Add(rowString)
                        rowString = {vraw(58), vraw(59), vraw(138), vraw(60), vraw(61), vraw(62), vraw(174)}
                        visitoroffense.Rows.Add(rowString)
                        rowString = {vraw(63), vraw(64), vraw(139), vraw(65), vraw(66), vraw(67), vraw(175)}
                        visitoroffense.Rows.Add(rowString)
                        rowString = {vraw(68), vraw(69), vraw(140), vraw(70), vraw(71), vraw(72), vraw(176)}
                        visitoroffense.Rows.Add(rowString)
                        ' The right-hand and goalie grids are unselected before their rows are
                        ' added.
                        visitordefense.ClearSelection()
                        visitorgoalie.ClearSelection()
                        rowString = {vraw(73), vraw(74), vraw(141), vraw(75), vraw(76), vraw(77), vraw(177)}
                        visitordefense.Rows.Add(rowString)
                        rowString = {vraw(78), vraw(79), vraw(142), vraw(80), vraw(81), vraw(82), vraw(178)}
                        visitordefense.Rows.Add(rowString)
                        rowString = {vraw(83), vraw(84), vraw(143), vraw(85), vraw(86), vraw(87), vraw(179)}
                        visitordefense.Rows.Add(rowString)
                        rowString = {vraw(88), vraw(89), vraw(144), vraw(90), vraw(91), vraw(92), vraw(180)}
                        visitordefense.Rows.Add(rowString)
                        rowString = {vraw(93), vraw(94), vraw(145), vraw(95), vraw(96), vraw(97), vraw(181)}
                        visitordefense.Rows.Add(rowString)
                        rowString = {vraw(98), vraw(99), vraw(146), vraw(100), vraw(101), vraw(102), vraw(182)}
                        visitordefense.Rows.Add(rowString)
                        rowString = {vraw(103), vraw(104), vraw(147), vraw(105), vraw(106), vraw(107), vraw(183)}
                        visitordefense.Rows.Add(rowString)
                        rowString = {vraw(108), vraw(109), vraw(148), vraw(110), vraw(111), vraw(112), vraw(184)}
                        visitordefense.Rows.Add(rowString)
                        rowString = {vraw(113), vraw(114), vraw(149), vraw(115), vraw(116), vraw(117), vraw(185)}
                        visitordefense.Rows.Add(rowString)
                        rowString = {vraw(118), vraw(119), vraw(150), vraw(120), vraw(121), vraw(122), vraw(186)}
                        visitordefense.Rows.Add(rowString)
                    Else
                        ' This uses the same field pattern minus the 167+k column. Together with
                        ' the goalie rows below, which reach field 153, a file on this path needs
                        ' at least 154 fields.
                        rowString = {vraw(23), vraw(24), vraw(131), vraw(25), vraw(26), vraw(27), ""}
                        visitoroffense.Rows.Add(rowString)
                        rowString = {vraw(28), vraw(29), vraw(132), vraw(30), vraw(31), vraw(32), ""}
                        visitoroffense.Rows.Add(rowString)
                        rowString = {vraw(33), vraw(34), vraw(133), vraw(35), vraw(36), vraw(37), ""}
                        visitoroffense.Rows.Add(rowString)
                        rowString = {vraw(38), vraw(39), vraw(134), vraw(40), vraw(41), vraw(42), ""}
                        visitoroffense.Rows.Add(rowString)
                        rowString = {vraw(43), vraw(44), vraw(135), vraw(45), vraw(46), vraw(47), ""}
                        visitoroffense.Rows.Add(rowString)
                        rowString = {vraw(48), vraw(49), vraw(136), vraw(50), vraw(51), vraw(52), ""}
                        visitoroffense.Rows.Add(rowString)
                        rowString = {vraw(53), vraw(54), vraw(137), vraw(55), vraw(56), vraw(57), ""}
                        visitoroffense.Rows.Add(rowString)
                        rowString = {vraw(58), vraw(59), vraw(138), vraw(60), vraw(61), vraw(62), ""}
                        visitoroffense.Rows.Add(rowString)
                        rowString = {vraw(63), vraw(64), vraw(139), vraw(65), vraw(66), vraw(67), ""}
                        visitoroffense.Rows.Add(rowString)
                        rowString = {vraw(68), vraw(69), vraw(140), vraw(70), vraw(71), vraw(72), ""}
                        visitoroffense.Rows.Add(rowString)
                        visitordefense.ClearSelection()
                        visitorgoalie.ClearSelection()
                        rowString = {vraw(73), vraw(74), vraw(141), vraw(75), vraw(76), vraw(77), ""}
                        visitordefense.Rows.Add(rowString)
                        rowString = {vraw(78), vraw(79), vraw(142), vraw(80), vraw(81), vraw(82), ""}
                        visitordefense.Rows.Add(rowString)
                        rowString = {vraw(83), vraw(84), vraw(143), vraw(85), vraw(86), vraw(87), ""}
                        visitordefense.Rows.Add(rowString)
                        rowString = {vraw(88), vraw(89), vraw(144), vraw(90), vraw(91), vraw(92), ""}
                        visitordefense.Rows.Add(rowString)
                        rowString = {vraw(93), vraw(94), vraw(145), vraw(95), vraw(96), vraw(97), ""}
                        visitordefense.Rows.Add(rowString)
                        rowString = {vraw(98), vraw(99), vraw(146), vraw(100), vraw(101), vraw(102), ""}
                        visitordefense.Rows.Add(rowString)
                        rowString = {vraw(103), vraw(104), vraw(147), vraw(105), vraw(106), vraw(107), ""}
                        visitordefense.Rows.Add(rowString)
                        rowString = {vraw(108), vraw(109), vraw(148), vraw(110), vraw(111), vraw(112), ""}
                        visitordefense.Rows.Add(rowString)
                        rowString = {vraw(113), vraw(114), vraw(149), vraw(115), vraw(116), vraw(117), ""}
                        visitordefense.Rows.Add(rowString)
                        rowString = {vraw(118), vraw(119), vraw(150), vraw(120), vraw(121), vraw(122), ""}
                        visitordefense.Rows.Add(rowString)
                    End If
                    ' noList is a separate counter, so linecount keeps the field count for the
                    ' goalie test further down.
                    Dim noList As Integer

                    noList = 0

                    ' Exactly 10 rows were just added to each skater grid, so rows 0 to 9 exist in
                    ' both. Each of their cells, including its selection colours, takes the name
                    ' label's colours read from fields 14 to 19.
                    Do While noList < 10

                        visitoroffense.Item(0, noList).Style.SelectionBackColor = visitorname.BackColor
                        visitoroffense.Item(1, noList).Style.SelectionBackColor = visitorname.BackColor
                        visitoroffense.Item(2, noList).Style.SelectionBackColor = visitorname.BackColor
                        visitoroffense.Item(3, noList).Style.SelectionBackColor = visitorname.BackColor
                        visitoroffense.Item(4, noList).Style.SelectionBackColor = visitorname.BackColor
                        visitoroffense.Item(5, noList).Style.SelectionBackColor = visitorname.BackColor
                        visitoroffense.Item(6, noList).Style.SelectionBackColor = visitorname.BackColor
                        visitoroffense.Item(0, noList).Style.BackColor = visitorname.BackColor
                        visitoroffense.Item(1, noList).Style.BackColor = visitorname.BackColor
                        visitoroffense.Item(2, noList).Style.BackColor = visitorname.BackColor
                        visitoroffense.Item(3, noList).Style.BackColor = visitorname.BackColor
                        visitoroffense.Item(4, noList).Style.BackColor = visitorname.BackColor
                        visitoroffense.Item(5, noList).Style.BackColor = visitorname.BackColor
                        visitoroffense.Item(6, noList).Style.BackColor = visitorname.BackColor
                        visitoroffense.Item(0, noList).Style.SelectionForeColor = visitorname.ForeColor
                        visitoroffense.Item(1, noList).Style.SelectionForeColor = visitorname.ForeColor
                        visitoroffense.Item(2, noList).Style.SelectionForeColor = visitorname.ForeColor
                        visitoroffense.Item(3, noList).Style.SelectionForeColor = visitorname.ForeColor
                        visitoroffense.Item(4, noList).Style.SelectionForeColor = visitorname.ForeColor
                        visitoroffense.Item(5, noList).Style.SelectionForeColor = visitorname.ForeColor
                        visitoroffense.Item(6, noList).Style.SelectionForeColor = visitorname.ForeColor
                        visitoroffense.Item(0, noList).Style.ForeColor = visitorname.ForeColor
                        visitoroffense.Item(1, noList).Style.ForeColor = visitorname.ForeColor
                        visitoroffense.Item(2, noList).Style.ForeColor = visitorname.ForeColor
                        visitoroffense.Item(3, noList).Style.ForeColor = visitorname.ForeColor
                        visitoroffense.Item(4, noList).Style.ForeColor = visitorname.ForeColor
                        visitoroffense.Item(5, noList).Style.ForeColor = visitorname.ForeColor
                        visitoroffense.Item(6, noList).Style.ForeColor = visitorname.ForeColor
                        visitordefense.Item(0, noList).Style.SelectionBackColor = visitorname.BackColor
                        visitordefense.Item(1, noList).Style.SelectionBackColor = visitorname.BackColor
                        visitordefense.Item(2, noList).Style.SelectionBackColor = visitorname.BackColor
                        visitordefense.Item(3, noList).Style.SelectionBackColor = visitorname.BackColor
                        visitordefense.Item(4, noList).Style.SelectionBackColor = visitorname.BackColor
                        visitordefense.Item(5, noList).Style.SelectionBackColor = visitorname.BackColor
                        visitordefense.Item(6, noList).Style.SelectionBackColor = visitorname.BackColor
                        visitordefense.Item(0, noList).Style.BackColor = visitorname.BackColor
                        visitordefense.Item(1, noList).Style.BackColor = visitorname.BackColor
                        visitordefense.Item(2, noList).Style.BackColor = visitorname.BackColor
                        visitordefense.Item(3, noList).Style.BackColor = visitorname.BackColor
                        visitordefense.Item(4, noList).Style.BackColor = visitorname.BackColor
                        visitordefense.Item(5, noList).Style.BackColor = visitorname.BackColor
                        visitordefense.Item(6, noList).Style.BackColor = visitorname.BackColor
                        visitordefense.Item(0, noList).Style.SelectionForeColor = visitorname.ForeColor
                        visitordefense.Item(1, noList).Style.SelectionForeColor = visitorname.ForeColor
                        visitordefense.Item(2, noList).Style.SelectionForeColor = visitorname.ForeColor
                        visitordefense.Item(3, noList).Style.SelectionForeColor = visitorname.ForeColor
                        visitordefense.Item(4, noList).Style.SelectionForeColor = visitorname.ForeColor
                        visitordefense.Item(5, noList).Style.SelectionForeColor = visitorname.ForeColor
                        visitordefense.Item(6, noList).Style.SelectionForeColor = visitorname.ForeColor
                        visitordefense.Item(0, noList).Style.ForeColor = visitorname.ForeColor
                        visitordefense.Item(1, noList).Style.ForeColor = visitorname.ForeColor
                        visitordefense.Item(2, noList).Style.ForeColor = visitorname.ForeColor
                        visitordefense.Item(3, noList).Style.ForeColor = visitorname.ForeColor
                        visitordefense.Item(4, noList).Style.ForeColor = visitorname.ForeColor
                        visitordefense.Item(5, noList).Style.ForeColor = visitorname.ForeColor
                        visitordefense.Item(6, noList).Style.ForeColor = visitorname.ForeColor

                        noList = noList + 1
                    Loop
                    visitorgoalie.ClearSelection()

                    ' This is the same field-count test as for the skaters; linecount has not
                    ' changed since then.
                    If linecount > 200 Then
                        ' Goalie j, from 0 to 2, reads field 123+2j, a literal G, then 151+j,
                        ' 124+2j and, for long files, 187+j. Goalie 1 therefore reads 125, G, 152,
                        ' 126 and 188.
                        rowString = {vraw(123), "G", vraw(151), vraw(124), vraw(187)}
                        visitorgoalie.Rows.Add(rowString)
                        rowString = {vraw(125), "G", vraw(152), vraw(126), vraw(188)}
                        visitorgoalie.Rows.Add(rowString)
                        rowString = {vraw(127), "G", vraw(153), vraw(128), vraw(189)}
                        visitorgoalie.Rows.Add(rowString)
                    Else
                        rowString = {vraw(123), "G", vraw(151), vraw(124), ""}
                        visitorgoalie.Rows.Add(rowString)
                        rowString = {vraw(125), "G", vraw(152), vraw(126), ""}
                        visitorgoalie.Rows.Add(rowString)
                        rowString = {vraw(127), "G", vraw(153), vraw(128), ""}
                        visitorgoalie.Rows.Add(rowString)
                    End If
                    noList = 0

                    ' Item takes the column first, so noList runs over columns 0 to 4 while the
                    ' row is fixed at 0, 1 and 2 in turn. This needs the five columns and three
                    ' rows just filled.
                    Do While noList < 5

                        visitorgoalie.Item(noList, 0).Style.SelectionForeColor = visitorname.ForeColor
                        visitorgoalie.Item(noList, 0).Style.SelectionBackColor = visitorname.BackColor
                        visitorgoalie.Item(noList, 1).Style.SelectionForeColor = visitorname.ForeColor
                        visitorgoalie.Item(noList, 1).Style.SelectionBackColor = visitorname.BackColor
                        visitorgoalie.Item(noList, 2).Style.SelectionForeColor = visitorname.ForeColor
                        visitorgoalie.Item(noList, 2).Style.SelectionBackColor = visitorname.BackColor
                        visitorgoalie.Item(noList, 0).Style.ForeColor = visitorname.ForeColor
                        visitorgoalie.Item(noList, 0).Style.BackColor = visitorname.BackColor
                        visitorgoalie.Item(noList, 1).Style.ForeColor = visitorname.ForeColor
                        visitorgoalie.Item(noList, 1).Style.BackColor = visitorname.BackColor
                        visitorgoalie.Item(noList, 2).Style.ForeColor = visitorname.ForeColor
                        visitorgoalie.Item(noList, 2).Style.BackColor = visitorname.BackColor

                        noList = noList + 1
                    Loop
                    ' When Button9 is enabled, the home-side grids are recoloured from the home
                    ' name label's colours, and the home trade state is reset the same way the
                    ' visitor state is reset below.
                    If Button9.Enabled = True Then
                        noList = 0

                        ' Walks every home goalie row and colours five columns, with selection
                        ' colours matching the normal ones.
                        Do Until noList + 1 > homegoalie.RowCount
                            homegoalie.Item(0, noList).Style.BackColor = homename.BackColor
                            homegoalie.Item(0, noList).Style.ForeColor = homename.ForeColor
                            homegoalie.Item(0, noList).Style.SelectionBackColor = homename.BackColor
                            homegoalie.Item(0, noList).Style.SelectionForeColor = homename.ForeColor
                            homegoalie.Item(1, noList).Style.ForeColor = homename.ForeColor
                            homegoalie.Item(1, noList).Style.BackColor = homename.BackColor
                            homegoalie.Item(1, noList).Style.SelectionBackColor = homename.BackColor
                            homegoalie.Item(1, noList).Style.SelectionForeColor = homename.ForeColor
                            homegoalie.Item(2, noList).Style.BackColor = homename.BackColor
                            homegoalie.Item(2, noList).Style.ForeColor = homename.ForeColor
                            homegoalie.Item(2, noList).Style.SelectionBackColor = homename.BackColor
                            homegoalie.Item(2, noList).Style.SelectionForeColor = homename.ForeColor
                            homegoalie.Item(3, noList).Style.BackColor = homename.BackColor
                            homegoalie.Item(3, noList).Style.ForeColor = homename.ForeColor
                            homegoalie.Item(3, noList).Style.SelectionBackColor = homename.BackColor
                            homegoalie.Item(3, noList).Style.SelectionForeColor = homename.ForeColor
                            homegoalie.Item(4, noList).Style.BackColor = homename.BackColor
                            homegoalie.Item(4, noList).Style.ForeColor = homename.ForeColor
                            homegoalie.Item(4, noList).Style.SelectionBackColor = homename.BackColor
                            homegoalie.Item(4, noList).Style.SelectionForeColor = homename.ForeColor


                            noList = noList + 1
                        Loop
                        noList = 0

                        ' Home skater rows get seven coloured columns, matching the visitor skater
                        ' layout.
                        Do Until noList + 1 > homeoffense.RowCount
                            homeoffense.Item(0, noList).Style.BackColor = homename.BackColor
                            homeoffense.Item(0, noList).Style.ForeColor = homename.ForeColor
                            homeoffense.Item(0, noList).Style.SelectionBackColor = homename.BackColor
                            homeoffense.Item(0, noList).Style.SelectionForeColor = homename.ForeColor
                            homeoffense.Item(1, noList).Style.ForeColor = homename.ForeColor
                            homeoffense.Item(1, noList).Style.BackColor = homename.BackColor
                            homeoffense.Item(1, noList).Style.SelectionBackColor = homename.BackColor
                            homeoffense.Item(1, noList).Style.SelectionForeColor = homename.ForeColor
                            homeoffense.Item(2, noList).Style.BackColor = homename.BackColor
                            homeoffense.Item(2, noList).Style.ForeColor = homename.ForeColor
                            homeoffense.Item(2, noList).Style.SelectionBackColor = homename.BackColor
                            homeoffense.Item(2, noList).Style.SelectionForeColor = homename.ForeColor
                            homeoffense.Item(3, noList).Style.ForeColor = homename.ForeColor
                            homeoffense.Item(3, noList).Style.BackColor = homename.BackColor
                            homeoffense.Item(3, noList).Style.SelectionBackColor = homename.BackColor
                            homeoffense.Item(3, noList).Style.SelectionForeColor = homename.ForeColor
                            homeoffense.Item(4, noList).Style.ForeColor = homename.ForeColor
                            homeoffense.Item(4, noList).Style.BackColor = homename.BackColor
                            homeoffense.Item(4, noList).Style.SelectionBackColor = homename.BackColor
                            homeoffense.Item(4, noList).Style.SelectionForeColor = homename.ForeColor
                            homeoffense.Item(5, noList).Style.ForeColor = homename.ForeColor
                            homeoffense.Item(5, noList).Style.BackColor = homename.BackColor
                            homeoffense.Item(5, noList).Style.SelectionBackColor = homename.BackColor
                            homeoffense.Item(5, noList).Style.SelectionForeColor = homename.ForeColor

                            homeoffense.Item(6, noList).Style.ForeColor = homename.ForeColor
                            homeoffense.Item(6, noList).Style.BackColor = homename.BackColor
                            homeoffense.Item(6, noList).Style.SelectionBackColor = homename.BackColor
                            homeoffense.Item(6, noList).Style.SelectionForeColor = homename.ForeColor


                            noList = noList + 1
                        Loop
                        noList = 0
                        ' The second home skater grid is coloured the same way, row by row up to
                        ' its RowCount.
                        Do Until noList + 1 > homedefense.RowCount
                            homedefense.Item(0, noList).Style.BackColor = homename.BackColor
                            homedefense.Item(0, noList).Style.ForeColor = homename.ForeColor
                            homedefense.Item(0, noList).Style.SelectionBackColor = homename.BackColor
                            homedefense.Item(0, noList).Style.SelectionForeColor = homename.ForeColor
                            homedefense.Item(1, noList).Style.ForeColor = homename.ForeColor
                            homedefense.Item(1, noList).Style.BackColor = homename.BackColor
                            homedefense.Item(1, noList).Style.SelectionBackColor = homename.BackColor
                            homedefense.Item(1, noList).Style.SelectionForeColor = homename.ForeColor
                            homedefense.Item(2, noList).Style.BackColor = homename.BackColor
                            homedefense.Item(2, noList).Style.ForeColor = homename.ForeColor
                            homedefense.Item(2, noList).Style.SelectionBackColor = homename.BackColor
                            homedefense.Item(2, noList).Style.SelectionForeColor = homename.ForeColor
                            homedefense.Item(3, noList).Style.ForeColor = homename.ForeColor
                            homedefense.Item(3, noList).Style.BackColor = homename.BackColor
                            homedefense.Item(3, noList).Style.SelectionBackColor = homename.BackColor
                            homedefense.Item(3, noList).Style.SelectionForeColor = homename.ForeColor
                            homedefense.Item(4, noList).Style.ForeColor = homename.ForeColor
                            homedefense.Item(4, noList).Style.BackColor = homename.BackColor
                            homedefense.Item(4, noList).Style.SelectionBackColor = homename.BackColor
                            homedefense.Item(4, noList).Style.SelectionForeColor = homename.ForeColor
                            homedefense.Item(5, noList).Style.ForeColor = homename.ForeColor
                            homedefense.Item(5, noList).Style.BackColor = homename.BackColor
                            homedefense.Item(5, noList).Style.SelectionBackColor = homename.BackColor
                            homedefense.Item(5, noList).Style.SelectionForeColor = homename.ForeColor
                            homedefense.Item(6, noList).Style.ForeColor = homename.ForeColor
                            homedefense.Item(6, noList).Style.BackColor = homename.BackColor
                            homedefense.Item(6, noList).Style.SelectionBackColor = homename.BackColor
                            homedefense.Item(6, noList).Style.SelectionForeColor = homename.ForeColor
                            noList = noList + 1
                        Loop
                        noList = 0
                        ' The home trade flags go false, hcopy, hcut and vpaste are disabled, and
                        ' the held home values become an empty name and the string "0" for each
                        ' number.
                        hTRADEgoalie = False
                        hTRADEplayer = False
                        hcopy.Enabled = False
                        hcut.Enabled = False
                        vpaste.Enabled = False
                        htradedplayer = ""
                        htradedPTS = CStr(0)
                        htradedG = CStr(0)
                        htradedPM = CStr(0)
                        htradedPIM = CStr(0)
                        htradedGP = CStr(0)
                        htradedADJ = CStr(0)
                    End If

                    ' Only this branch makes the name and the grids visible; an .xegf load keeps
                    ' the goalie grid hidden as set above.
                    visitorname.Visible = True
                    visitorlocale.Visible = True
                    visitordefense.Visible = True
                    visitorgoalie.Visible = True
                    visitoroffense.Visible = True
                End If

                Label3.Visible = True
                ' Field 4 fills the games label in both formats; for example, a field of 82 shows
                ' as "(82 games)".
                Label2.Text = "(" & vraw(4) & " games)"
                Label2.Visible = True
                ' Button8 is enabled and relabelled after a load of either format.
                Button8.Enabled = True
                ' The visitor trade flags, the vcopy, vcut and hpaste buttons and the held visitor
                ' values are reset, so each load starts with nothing picked on the visitor side.
                ' Numeric values are kept as the string "0", not as numbers.
                vTRADEgoalie = False
                vTRADEplayer = False
                vcopy.Enabled = False
                vcut.Enabled = False
                hpaste.Enabled = False
                vtradedplayer = ""
                vtradedPTS = CStr(0)
                vtradedG = CStr(0)
                vtradedPM = CStr(0)
                vtradedPIM = CStr(0)
                vtradedGP = CStr(0)
                vtradedADJ = CStr(0)
                Button8.Text = "SAVE TEAM"

            Else

            End If
        End If
    End Sub
End Class
