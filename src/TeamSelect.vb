' Loads a home team from a comma-separated team file that the user picks, and lays it out on the
' selection form. One click handler does the work in order. It picks the file, remembers its
' folder, joins the file's lines into one string, splits that on commas into the hraw array held
' outside this method, then fills the name, locale and colour labels and three grids from fixed
' field positions. The grids hold ten offense rows, ten defense rows and three goalie rows, and
' their cells are painted in the team's colours for both normal and selected display. Last, it
' marks blank roster slots as OUT in the status arrays, hides the home display with a message when
' too few skaters or no goalies remain, and enables showtime when a visitor team is also showing.
Imports System.IO
Partial Public Class TeamSelect
    Inherits Form

    ''' <summary>
    ''' Runs the whole home-team load for Button2. Nothing is parsed unless the chosen path exists
    ''' and ends in .pelnorix in any letter case. The file must give at least 131 comma-separated
    ''' fields, because index 130 is the highest read on every successful path. The grids are
    ''' cleared before any field is read, so a shorter file leaves them empty or partly filled when
    ''' the index lookup throws.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Holds the whole file as one string. It starts as "" so that a file that is never read
        ' leaves it empty.
        Dim Line As String = ""
        OpenFileDialog2.Title = "Please Select a Team"
        ' Emptying FileName first matters when the user cancels the dialog. FileName then stays
        ' "", File.Exists("") returns False, and the handler does nothing instead of reloading
        ' whatever file was picked last time.
        OpenFileDialog2.FileName = ""
        ' Opens the dialog in the folder saved by the last successful pick, which is written back
        ' to settings a few lines below.
        OpenFileDialog2.InitialDirectory = My.Settings.InitialHome
        ' The filter only narrows the listing; the user can still type any file name, which is why
        ' the extension is tested again after the pick.
        OpenFileDialog2.Filter = "PELNORIX Hockey Team Files (.pelnorix) | *.pelnorix"
        ' The dialog result is not inspected; a cancel is handled by the emptied FileName and the
        ' existence test that follows.
        OpenFileDialog2.ShowDialog()
        Dim Fn As String = OpenFileDialog2.FileName
        If IO.File.Exists(Fn) Then
            ' The extension is lowered once here so that the later comparison with ".pelnorix"
            ' ignores case.
            Dim strFileExt As String = Path.GetExtension(Fn).ToLowerInvariant()
            ' Takes the folder from the chosen path so the next dialog can start there.
            Dim strDirectory As String = Path.GetDirectoryName(OpenFileDialog2.FileName)
            ' The folder is stored and saved before the extension test, so even a non-team file
            ' moves the dialog's starting folder for next time.
            My.Settings.InitialHome = strDirectory
            My.Settings.Save()
            ' The extension is lowered above, so a file ending in ".PELNORIX" loads too.
            If strFileExt = ".pelnorix" Then
                ' The reader is opened before the second existence test and is closed inside the
                ' reading branch.
                Dim reader As New StreamReader(Fn)
                ' When this test fails, a message is shown and Line stays "", and the steps below
                ' then run on that empty text.
                If File.Exists(Fn) Then
                    ' Peek returns -1 at end of stream, so the loop keeps reading until every line
                    ' has been consumed.
                    While reader.Peek <> -1 'Loops thru and loads all rows till EOF
                        ' Lines are joined with no separator, so the comma layout has to carry
                        ' across line ends. For example, the lines "A,B" and "C,D" become
                        ' "A,BC,D", which splits into three fields and not four.
                        Line = Line & reader.ReadLine()
                    End While
                    ' Label4 shows the raw joined text, exactly as it will be split.
                    Label4.Text = Line
                    reader.Close()
                Else
                    ' Style 0 gives a plain OK-only box.
                    MsgBox("File Does Not Exist", 0, Nothing)
                End If
                Dim c As String = Nothing
                Dim i As Integer = 0
                ' Emptying all three grids first makes a second load replace the previous team
                ' instead of appending to it. It also makes the fixed row indexes 0–9 and 0–2 used
                ' below refer to this file's rows.
                homeoffense.Rows.Clear()
                Homedefense.Rows.Clear()
                homegoalie.Rows.Clear()
                c = Line
                ' hraw(k) is the k-th field counting from zero. Values are not trimmed, so spaces
                ' next to a comma stay in the field, which matters for the blank-slot tests near
                ' the end.
                hraw = Line.Split(",")
                ' One array variable is reused for each row; each assignment builds a fresh array
                ' before it is handed to Rows.Add.
                Dim base() As String
                i = 0
                ' The loop body is empty, so the only effect is on i. When For..Next ends, i is
                ' one past UBound, which is the field count. For example, 159 fields give UBound
                ' 158, and i ends at 159.
                For i = 0 To UBound(hraw)
                Next i
                ' i > 158 means there are at least 159 fields, so index 157 exists. Shorter files
                ' get hthirdjersey = False without that field being read. Field 157 equal to
                ' exactly "x" also gives False, and any other value gives True.
                If i > 158 Then
                    If hraw(157) = "x" Then
                        hthirdjersey = False
                    Else : hthirdjersey = True
                    End If
                Else : hthirdjersey = False
                End If
                ' The home jersey control is labelled and shown as soon as a team file has been
                ' parsed; a rejection below hides it again.
                HJersey.Text = "H Jersey"
                HJersey.Visible = True
                ' Field 0 is the team name; field 1 is not read here.
                homename.Text = hraw(0)
                ' Fields 14–16 are the red, green and blue of the team's text colour, and fields
                ' 17–19 are its background. The strings rely on implicit conversion to Integer, so
                ' each must be numeric and within 0–255 or FromArgb throws. For example,
                ' "255","0","0" gives red.
                homename.ForeColor = Color.FromArgb(hraw(14), hraw(15), hraw(16))
                homename.BackColor = Color.FromArgb(hraw(17), hraw(18), hraw(19))
                ' Refresh repaints the label at once instead of waiting for the form's next paint.
                homename.Refresh()
                ' Field 2 is the locale text.
                Homelocale.Text = hraw(2)
                ' Fields 20–22 give a third colour, used by Label7 and copied to Label14 on the
                ' next lines.
                Label7.BackColor = Color.FromArgb(hraw(20), hraw(21), hraw(22))
                Label7.Refresh()
                Label14.BackColor = Label7.BackColor
                Homelocale.Refresh()
                ' Row sizing for all three grids is fixed before any rows are added, because
                ' RowTemplate applies to rows added afterward. Turning AutoSizeRowsMode off keeps
                ' the 15-pixel height from being recomputed from cell content, and disabling
                ' resize stops the user dragging rows.
                homeoffense.AllowUserToResizeRows = False
                homeoffense.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
                homeoffense.RowTemplate.Height = 15
                Homedefense.AllowUserToResizeRows = False
                Homedefense.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
                Homedefense.RowTemplate.Height = 15
                homegoalie.AllowUserToResizeRows = False
                homegoalie.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
                homegoalie.RowTemplate.Height = 15

                ' Offense rows take five consecutive fields each from 23 through 72, with row n
                ' (from zero) starting at field 23 + 5n. For example, row 3 starts at field 38.
                ' The grid needs at least five columns to accept five values per row.
                base = {hraw(23), hraw(24), hraw(25), hraw(26), hraw(27)}
                homeoffense.Rows.Add(base)
                ' Second offense row, fields 28–32.
                base = {hraw(28), hraw(29), hraw(30), hraw(31), hraw(32)}
                homeoffense.Rows.Add(base)

                base = {hraw(33), hraw(34), hraw(35), hraw(36), hraw(37)}
                homeoffense.Rows.Add(base)

                base = {hraw(38), hraw(39), hraw(40), hraw(41), hraw(42)}
                homeoffense.Rows.Add(base)

                ' Row 4, fields 43–47; the middle of the ten offense slots.
                base = {hraw(43), hraw(44), hraw(45), hraw(46), hraw(47)}
                homeoffense.Rows.Add(base)

                base = {hraw(48), hraw(49), hraw(50), hraw(51), hraw(52)}
                homeoffense.Rows.Add(base)

                base = {hraw(53), hraw(54), hraw(55), hraw(56), hraw(57)}
                homeoffense.Rows.Add(base)

                base = {hraw(58), hraw(59), hraw(60), hraw(61), hraw(62)}
                homeoffense.Rows.Add(base)

                base = {hraw(63), hraw(64), hraw(65), hraw(66), hraw(67)}
                homeoffense.Rows.Add(base)

                ' Last offense row, fields 68–72. After this, homeoffense has rows 0–9, which
                ' every colour pass below indexes directly.
                base = {hraw(68), hraw(69), hraw(70), hraw(71), hraw(72)}
                homeoffense.Rows.Add(base)

                ' Item takes column then row. This first pass alternates properties: rows 0, 2, 4,
                ' 6 and 8 set BackColor in columns 0, 2 and 4 and ForeColor in columns 1 and 3,
                ' and odd rows do the reverse.
                homeoffense.Item(0, 0).Style.BackColor = homename.BackColor
                homeoffense.Item(1, 0).Style.ForeColor = homename.ForeColor
                homeoffense.Item(2, 0).Style.BackColor = homename.BackColor
                homeoffense.Item(3, 0).Style.ForeColor = homename.ForeColor
                homeoffense.Item(4, 0).Style.BackColor = homename.BackColor

                homeoffense.Item(0, 1).Style.ForeColor = homename.ForeColor
                homeoffense.Item(1, 1).Style.BackColor = homename.BackColor
                homeoffense.Item(2, 1).Style.ForeColor = homename.ForeColor
                homeoffense.Item(3, 1).Style.BackColor = homename.BackColor
                homeoffense.Item(4, 1).Style.ForeColor = homename.ForeColor

                homeoffense.Item(0, 2).Style.BackColor = homename.BackColor
                homeoffense.Item(1, 2).Style.ForeColor = homename.ForeColor
                homeoffense.Item(2, 2).Style.BackColor = homename.BackColor
                homeoffense.Item(3, 2).Style.ForeColor = homename.ForeColor
                homeoffense.Item(4, 2).Style.BackColor = homename.BackColor

                homeoffense.Item(0, 3).Style.ForeColor = homename.ForeColor
                homeoffense.Item(1, 3).Style.BackColor = homename.BackColor
                homeoffense.Item(2, 3).Style.ForeColor = homename.ForeColor
                homeoffense.Item(3, 3).Style.BackColor = homename.BackColor
                homeoffense.Item(4, 3).Style.ForeColor = homename.ForeColor

                ' Row 4 of the first pass; same alternation, starting with BackColor in column 0.
                homeoffense.Item(0, 4).Style.BackColor = homename.BackColor
                homeoffense.Item(1, 4).Style.ForeColor = homename.ForeColor
                homeoffense.Item(2, 4).Style.BackColor = homename.BackColor
                homeoffense.Item(3, 4).Style.ForeColor = homename.ForeColor
                homeoffense.Item(4, 4).Style.BackColor = homename.BackColor

                homeoffense.Item(0, 5).Style.ForeColor = homename.ForeColor
                homeoffense.Item(1, 5).Style.BackColor = homename.BackColor
                homeoffense.Item(2, 5).Style.ForeColor = homename.ForeColor
                homeoffense.Item(3, 5).Style.BackColor = homename.BackColor
                homeoffense.Item(4, 5).Style.ForeColor = homename.ForeColor

                homeoffense.Item(0, 6).Style.BackColor = homename.BackColor
                homeoffense.Item(1, 6).Style.ForeColor = homename.ForeColor
                homeoffense.Item(2, 6).Style.BackColor = homename.BackColor
                homeoffense.Item(3, 6).Style.ForeColor = homename.ForeColor
                homeoffense.Item(4, 6).Style.BackColor = homename.BackColor

                homeoffense.Item(0, 7).Style.ForeColor = homename.ForeColor
                homeoffense.Item(1, 7).Style.BackColor = homename.BackColor
                homeoffense.Item(2, 7).Style.ForeColor = homename.ForeColor
                homeoffense.Item(3, 7).Style.BackColor = homename.BackColor
                homeoffense.Item(4, 7).Style.ForeColor = homename.ForeColor

                homeoffense.Item(0, 8).Style.BackColor = homename.BackColor
                homeoffense.Item(1, 8).Style.ForeColor = homename.ForeColor
                homeoffense.Item(2, 8).Style.BackColor = homename.BackColor
                homeoffense.Item(3, 8).Style.ForeColor = homename.ForeColor
                homeoffense.Item(4, 8).Style.BackColor = homename.BackColor

                ' Ends the first pass at row 9; half the properties of the 5×10 block are set so
                ' far.
                homeoffense.Item(0, 9).Style.ForeColor = homename.ForeColor
                homeoffense.Item(1, 9).Style.BackColor = homename.BackColor
                homeoffense.Item(2, 9).Style.ForeColor = homename.ForeColor
                homeoffense.Item(3, 9).Style.BackColor = homename.BackColor
                homeoffense.Item(4, 9).Style.ForeColor = homename.ForeColor

                ' The second pass sets the opposite property on each cell. After both passes,
                ' every cell in the 5×10 offense block has both the team ForeColor and BackColor.
                ' The passes touch different properties, so their order does not change the
                ' result.
                homeoffense.Item(0, 0).Style.ForeColor = homename.ForeColor
                homeoffense.Item(1, 0).Style.BackColor = homename.BackColor
                homeoffense.Item(2, 0).Style.ForeColor = homename.ForeColor
                homeoffense.Item(3, 0).Style.BackColor = homename.BackColor
                homeoffense.Item(4, 0).Style.ForeColor = homename.ForeColor

                homeoffense.Item(0, 1).Style.BackColor = homename.BackColor
                homeoffense.Item(1, 1).Style.ForeColor = homename.ForeColor
                homeoffense.Item(2, 1).Style.BackColor = homename.BackColor
                homeoffense.Item(3, 1).Style.ForeColor = homename.ForeColor
                homeoffense.Item(4, 1).Style.BackColor = homename.BackColor

                homeoffense.Item(0, 2).Style.ForeColor = homename.ForeColor
                homeoffense.Item(1, 2).Style.BackColor = homename.BackColor
                homeoffense.Item(2, 2).Style.ForeColor = homename.ForeColor
                homeoffense.Item(3, 2).Style.BackColor = homename.BackColor
                homeoffense.Item(4, 2).Style.ForeColor = homename.ForeColor

                homeoffense.Item(0, 3).Style.BackColor = homename.BackColor
                homeoffense.Item(1, 3).Style.ForeColor = homename.ForeColor
                homeoffense.Item(2, 3).Style.BackColor = homename.BackColor
                homeoffense.Item(3, 3).Style.ForeColor = homename.ForeColor
                homeoffense.Item(4, 3).Style.BackColor = homename.BackColor

                homeoffense.Item(0, 4).Style.ForeColor = homename.ForeColor
                homeoffense.Item(1, 4).Style.BackColor = homename.BackColor
                homeoffense.Item(2, 4).Style.ForeColor = homename.ForeColor
                homeoffense.Item(3, 4).Style.BackColor = homename.BackColor
                homeoffense.Item(4, 4).Style.ForeColor = homename.ForeColor

                homeoffense.Item(0, 5).Style.BackColor = homename.BackColor
                homeoffense.Item(1, 5).Style.ForeColor = homename.ForeColor
                homeoffense.Item(2, 5).Style.BackColor = homename.BackColor
                homeoffense.Item(3, 5).Style.ForeColor = homename.ForeColor
                homeoffense.Item(4, 5).Style.BackColor = homename.BackColor

                homeoffense.Item(0, 6).Style.ForeColor = homename.ForeColor
                homeoffense.Item(1, 6).Style.BackColor = homename.BackColor
                homeoffense.Item(2, 6).Style.ForeColor = homename.ForeColor
                homeoffense.Item(3, 6).Style.BackColor = homename.BackColor
                homeoffense.Item(4, 6).Style.ForeColor = homename.ForeColor

                homeoffense.Item(0, 7).Style.BackColor = homename.BackColor
                homeoffense.Item(1, 7).Style.ForeColor = homename.ForeColor
                homeoffense.Item(2, 7).Style.BackColor = homename.BackColor
                homeoffense.Item(3, 7).Style.ForeColor = homename.ForeColor
                homeoffense.Item(4, 7).Style.BackColor = homename.BackColor

                homeoffense.Item(0, 8).Style.ForeColor = homename.ForeColor
                homeoffense.Item(1, 8).Style.BackColor = homename.BackColor
                homeoffense.Item(2, 8).Style.ForeColor = homename.ForeColor
                homeoffense.Item(3, 8).Style.BackColor = homename.BackColor
                homeoffense.Item(4, 8).Style.ForeColor = homename.ForeColor

                ' Final row of the second pass; together with the first pass, row 9 now has both
                ' colours in all five columns.
                homeoffense.Item(0, 9).Style.BackColor = homename.BackColor
                homeoffense.Item(1, 9).Style.ForeColor = homename.ForeColor
                homeoffense.Item(2, 9).Style.BackColor = homename.BackColor
                homeoffense.Item(3, 9).Style.ForeColor = homename.ForeColor
                homeoffense.Item(4, 9).Style.BackColor = homename.BackColor

                ' The same two-pass pattern now fills SelectionBackColor and SelectionForeColor. A
                ' selected cell therefore shows the team colours instead of the grid's default
                ' highlight.
                homeoffense.Item(0, 0).Style.SelectionBackColor = homename.BackColor
                homeoffense.Item(1, 0).Style.SelectionForeColor = homename.ForeColor
                homeoffense.Item(2, 0).Style.SelectionBackColor = homename.BackColor
                homeoffense.Item(3, 0).Style.SelectionForeColor = homename.ForeColor
                homeoffense.Item(4, 0).Style.SelectionBackColor = homename.BackColor

                homeoffense.Item(0, 1).Style.SelectionForeColor = homename.ForeColor
                homeoffense.Item(1, 1).Style.SelectionBackColor = homename.BackColor
                homeoffense.Item(2, 1).Style.SelectionForeColor = homename.ForeColor
                homeoffense.Item(3, 1).Style.SelectionBackColor = homename.BackColor
                homeoffense.Item(4, 1).Style.SelectionForeColor = homename.ForeColor

                homeoffense.Item(0, 2).Style.SelectionBackColor = homename.BackColor
                homeoffense.Item(1, 2).Style.SelectionForeColor = homename.ForeColor
                homeoffense.Item(2, 2).Style.SelectionBackColor = homename.BackColor
                homeoffense.Item(3, 2).Style.SelectionForeColor = homename.ForeColor
                homeoffense.Item(4, 2).Style.SelectionBackColor = homename.BackColor

                homeoffense.Item(0, 3).Style.SelectionForeColor = homename.ForeColor
                homeoffense.Item(1, 3).Style.SelectionBackColor = homename.BackColor
                homeoffense.Item(2, 3).Style.SelectionForeColor = homename.ForeColor
                homeoffense.Item(3, 3).Style.SelectionBackColor = homename.BackColor
                homeoffense.Item(4, 3).Style.SelectionForeColor = homename.ForeColor

                homeoffense.Item(0, 4).Style.SelectionBackColor = homename.BackColor
                homeoffense.Item(1, 4).Style.SelectionForeColor = homename.ForeColor
                homeoffense.Item(2, 4).Style.SelectionBackColor = homename.BackColor
                homeoffense.Item(3, 4).Style.SelectionForeColor = homename.ForeColor
                homeoffense.Item(4, 4).Style.SelectionBackColor = homename.BackColor

                homeoffense.Item(0, 5).Style.SelectionForeColor = homename.ForeColor
                homeoffense.Item(1, 5).Style.SelectionBackColor = homename.BackColor
                homeoffense.Item(2, 5).Style.SelectionForeColor = homename.ForeColor
                homeoffense.Item(3, 5).Style.SelectionBackColor = homename.BackColor
                homeoffense.Item(4, 5).Style.SelectionForeColor = homename.ForeColor

                homeoffense.Item(0, 6).Style.SelectionBackColor = homename.BackColor
                homeoffense.Item(1, 6).Style.SelectionForeColor = homename.ForeColor
                homeoffense.Item(2, 6).Style.SelectionBackColor = homename.BackColor
                homeoffense.Item(3, 6).Style.SelectionForeColor = homename.ForeColor
                homeoffense.Item(4, 6).Style.SelectionBackColor = homename.BackColor

                homeoffense.Item(0, 7).Style.SelectionForeColor = homename.ForeColor
                homeoffense.Item(1, 7).Style.SelectionBackColor = homename.BackColor
                homeoffense.Item(2, 7).Style.SelectionForeColor = homename.ForeColor
                homeoffense.Item(3, 7).Style.SelectionBackColor = homename.BackColor
                homeoffense.Item(4, 7).Style.SelectionForeColor = homename.ForeColor

                homeoffense.Item(0, 8).Style.SelectionBackColor = homename.BackColor
                homeoffense.Item(1, 8).Style.SelectionForeColor = homename.ForeColor
                homeoffense.Item(2, 8).Style.SelectionBackColor = homename.BackColor
                homeoffense.Item(3, 8).Style.SelectionForeColor = homename.ForeColor
                homeoffense.Item(4, 8).Style.SelectionBackColor = homename.BackColor

                homeoffense.Item(0, 9).Style.SelectionForeColor = homename.ForeColor
                homeoffense.Item(1, 9).Style.SelectionBackColor = homename.BackColor
                homeoffense.Item(2, 9).Style.SelectionForeColor = homename.ForeColor
                homeoffense.Item(3, 9).Style.SelectionBackColor = homename.BackColor
                homeoffense.Item(4, 9).Style.SelectionForeColor = homename.ForeColor

                ' Second selection pass, setting the opposite selection property on each cell so
                ' that both are set across the offense block.
                homeoffense.Item(0, 0).Style.SelectionForeColor = homename.ForeColor
                homeoffense.Item(1, 0).Style.SelectionBackColor = homename.BackColor
                homeoffense.Item(2, 0).Style.SelectionForeColor = homename.ForeColor
                homeoffense.Item(3, 0).Style.SelectionBackColor = homename.BackColor
                homeoffense.Item(4, 0).Style.SelectionForeColor = homename.ForeColor

                homeoffense.Item(0, 1).Style.SelectionBackColor = homename.BackColor
                homeoffense.Item(1, 1).Style.SelectionForeColor = homename.ForeColor
                homeoffense.Item(2, 1).Style.SelectionBackColor = homename.BackColor
                homeoffense.Item(3, 1).Style.SelectionForeColor = homename.ForeColor
                homeoffense.Item(4, 1).Style.SelectionBackColor = homename.BackColor

                homeoffense.Item(0, 2).Style.SelectionForeColor = homename.ForeColor
                homeoffense.Item(1, 2).Style.SelectionBackColor = homename.BackColor
                homeoffense.Item(2, 2).Style.SelectionForeColor = homename.ForeColor
                homeoffense.Item(3, 2).Style.SelectionBackColor = homename.BackColor
                homeoffense.Item(4, 2).Style.SelectionForeColor = homename.ForeColor

                homeoffense.Item(0, 3).Style.SelectionBackColor = homename.BackColor
                homeoffense.Item(1, 3).Style.SelectionForeColor = homename.ForeColor
                homeoffense.Item(2, 3).Style.SelectionBackColor = homename.BackColor
                homeoffense.Item(3, 3).Style.SelectionForeColor = homename.ForeColor
                homeoffense.Item(4, 3).Style.SelectionBackColor = homename.BackColor

                homeoffense.Item(0, 4).Style.SelectionForeColor = homename.ForeColor
                homeoffense.Item(1, 4).Style.SelectionBackColor = homename.BackColor
                homeoffense.Item(2, 4).Style.SelectionForeColor = homename.ForeColor
                homeoffense.Item(3, 4).Style.SelectionBackColor = homename.BackColor
                homeoffense.Item(4, 4).Style.SelectionForeColor = homename.ForeColor

                homeoffense.Item(0, 5).Style.SelectionBackColor = homename.BackColor
                homeoffense.Item(1, 5).Style.SelectionForeColor = homename.ForeColor
                homeoffense.Item(2, 5).Style.SelectionBackColor = homename.BackColor
                homeoffense.Item(3, 5).Style.SelectionForeColor = homename.ForeColor
                homeoffense.Item(4, 5).Style.SelectionBackColor = homename.BackColor

                homeoffense.Item(0, 6).Style.SelectionForeColor = homename.ForeColor
                homeoffense.Item(1, 6).Style.SelectionBackColor = homename.BackColor
                homeoffense.Item(2, 6).Style.SelectionForeColor = homename.ForeColor
                homeoffense.Item(3, 6).Style.SelectionBackColor = homename.BackColor
                homeoffense.Item(4, 6).Style.SelectionForeColor = homename.ForeColor

                homeoffense.Item(0, 7).Style.SelectionBackColor = homename.BackColor
                homeoffense.Item(1, 7).Style.SelectionForeColor = homename.ForeColor
                homeoffense.Item(2, 7).Style.SelectionBackColor = homename.BackColor
                homeoffense.Item(3, 7).Style.SelectionForeColor = homename.ForeColor
                homeoffense.Item(4, 7).Style.SelectionBackColor = homename.BackColor

                homeoffense.Item(0, 8).Style.SelectionForeColor = homename.ForeColor
                homeoffense.Item(1, 8).Style.SelectionBackColor = homename.BackColor
                homeoffense.Item(2, 8).Style.SelectionForeColor = homename.ForeColor
                homeoffense.Item(3, 8).Style.SelectionBackColor = homename.BackColor
                homeoffense.Item(4, 8).Style.SelectionForeColor = homename.ForeColor

                ' Completes the offense selection colours at row 9.
                homeoffense.Item(0, 9).Style.SelectionBackColor = homename.BackColor
                homeoffense.Item(1, 9).Style.SelectionForeColor = homename.ForeColor
                homeoffense.Item(2, 9).Style.SelectionBackColor = homename.BackColor
                homeoffense.Item(3, 9).Style.SelectionForeColor = homename.ForeColor
                homeoffense.Item(4, 9).Style.SelectionBackColor = homename.BackColor

                ' Clears any selection in the defense and goalie grids before their rows are
                ' added.
                Homedefense.ClearSelection()
                homegoalie.ClearSelection()
                ' Defense rows take five fields each from 73 through 122, with row n starting at
                ' 73 + 5n. For example, row 9 starts at field 118.
                base = {hraw(73), hraw(74), hraw(75), hraw(76), hraw(77)}
                Homedefense.Rows.Add(base)
                base = {hraw(78), hraw(79), hraw(80), hraw(81), hraw(82)}
                Homedefense.Rows.Add(base)

                base = {hraw(83), hraw(84), hraw(85), hraw(86), hraw(87)}
                Homedefense.Rows.Add(base)

                base = {hraw(88), hraw(89), hraw(90), hraw(91), hraw(92)}
                Homedefense.Rows.Add(base)

                base = {hraw(93), hraw(94), hraw(95), hraw(96), hraw(97)}
                Homedefense.Rows.Add(base)

                ' Defense row 5, fields 98–102.
                base = {hraw(98), hraw(99), hraw(100), hraw(101), hraw(102)}
                Homedefense.Rows.Add(base)

                base = {hraw(103), hraw(104), hraw(105), hraw(106), hraw(107)}
                Homedefense.Rows.Add(base)

                base = {hraw(108), hraw(109), hraw(110), hraw(111), hraw(112)}
                Homedefense.Rows.Add(base)

                base = {hraw(113), hraw(114), hraw(115), hraw(116), hraw(117)}
                Homedefense.Rows.Add(base)

                ' Last defense row, fields 118–122, giving the defense grid rows 0–9 for the
                ' colouring below.
                base = {hraw(118), hraw(119), hraw(120), hraw(121), hraw(122)}
                Homedefense.Rows.Add(base)


                ' Defense colouring repeats the offense scheme: an alternating first pass, then an
                ' opposite second pass, so each cell ends with both team colours.
                Homedefense.Item(0, 0).Style.BackColor = homename.BackColor
                Homedefense.Item(1, 0).Style.ForeColor = homename.ForeColor
                Homedefense.Item(2, 0).Style.BackColor = homename.BackColor
                Homedefense.Item(3, 0).Style.ForeColor = homename.ForeColor
                Homedefense.Item(4, 0).Style.BackColor = homename.BackColor


                Homedefense.Item(0, 1).Style.ForeColor = homename.ForeColor
                Homedefense.Item(1, 1).Style.BackColor = homename.BackColor
                Homedefense.Item(2, 1).Style.ForeColor = homename.ForeColor
                Homedefense.Item(3, 1).Style.BackColor = homename.BackColor
                Homedefense.Item(4, 1).Style.ForeColor = homename.ForeColor

                Homedefense.Item(0, 2).Style.BackColor = homename.BackColor
                Homedefense.Item(1, 2).Style.ForeColor = homename.ForeColor
                Homedefense.Item(2, 2).Style.BackColor = homename.BackColor
                Homedefense.Item(3, 2).Style.ForeColor = homename.ForeColor
                Homedefense.Item(4, 2).Style.BackColor = homename.BackColor

                Homedefense.Item(0, 3).Style.ForeColor = homename.ForeColor
                Homedefense.Item(1, 3).Style.BackColor = homename.BackColor
                Homedefense.Item(2, 3).Style.ForeColor = homename.ForeColor
                Homedefense.Item(3, 3).Style.BackColor = homename.BackColor
                Homedefense.Item(4, 3).Style.ForeColor = homename.ForeColor

                Homedefense.Item(0, 4).Style.BackColor = homename.BackColor
                Homedefense.Item(1, 4).Style.ForeColor = homename.ForeColor
                Homedefense.Item(2, 4).Style.BackColor = homename.BackColor
                Homedefense.Item(3, 4).Style.ForeColor = homename.ForeColor
                Homedefense.Item(4, 4).Style.BackColor = homename.BackColor

                Homedefense.Item(0, 5).Style.ForeColor = homename.ForeColor
                Homedefense.Item(1, 5).Style.BackColor = homename.BackColor
                Homedefense.Item(2, 5).Style.ForeColor = homename.ForeColor
                Homedefense.Item(3, 5).Style.BackColor = homename.BackColor
                Homedefense.Item(4, 5).Style.ForeColor = homename.ForeColor

                Homedefense.Item(0, 6).Style.BackColor = homename.BackColor
                Homedefense.Item(1, 6).Style.ForeColor = homename.ForeColor
                Homedefense.Item(2, 6).Style.BackColor = homename.BackColor
                Homedefense.Item(3, 6).Style.ForeColor = homename.ForeColor
                Homedefense.Item(4, 6).Style.BackColor = homename.BackColor

                Homedefense.Item(0, 7).Style.ForeColor = homename.ForeColor
                Homedefense.Item(1, 7).Style.BackColor = homename.BackColor
                Homedefense.Item(2, 7).Style.ForeColor = homename.ForeColor
                Homedefense.Item(3, 7).Style.BackColor = homename.BackColor
                Homedefense.Item(4, 7).Style.ForeColor = homename.ForeColor

                Homedefense.Item(0, 8).Style.BackColor = homename.BackColor
                Homedefense.Item(1, 8).Style.ForeColor = homename.ForeColor
                Homedefense.Item(2, 8).Style.BackColor = homename.BackColor
                Homedefense.Item(3, 8).Style.ForeColor = homename.ForeColor
                Homedefense.Item(4, 8).Style.BackColor = homename.BackColor

                Homedefense.Item(0, 9).Style.ForeColor = homename.ForeColor
                Homedefense.Item(1, 9).Style.BackColor = homename.BackColor
                Homedefense.Item(2, 9).Style.ForeColor = homename.ForeColor
                Homedefense.Item(3, 9).Style.BackColor = homename.BackColor
                Homedefense.Item(4, 9).Style.ForeColor = homename.ForeColor

                ' Second defense pass; each cell now gets the colour property that the first pass
                ' left unset.
                Homedefense.Item(0, 0).Style.ForeColor = homename.ForeColor
                Homedefense.Item(1, 0).Style.BackColor = homename.BackColor
                Homedefense.Item(2, 0).Style.ForeColor = homename.ForeColor
                Homedefense.Item(3, 0).Style.BackColor = homename.BackColor
                Homedefense.Item(4, 0).Style.ForeColor = homename.ForeColor

                Homedefense.Item(0, 1).Style.BackColor = homename.BackColor
                Homedefense.Item(1, 1).Style.ForeColor = homename.ForeColor
                Homedefense.Item(2, 1).Style.BackColor = homename.BackColor
                Homedefense.Item(3, 1).Style.ForeColor = homename.ForeColor
                Homedefense.Item(4, 1).Style.BackColor = homename.BackColor

                Homedefense.Item(0, 2).Style.ForeColor = homename.ForeColor
                Homedefense.Item(1, 2).Style.BackColor = homename.BackColor
                Homedefense.Item(2, 2).Style.ForeColor = homename.ForeColor
                Homedefense.Item(3, 2).Style.BackColor = homename.BackColor
                Homedefense.Item(4, 2).Style.ForeColor = homename.ForeColor

                Homedefense.Item(0, 3).Style.BackColor = homename.BackColor
                Homedefense.Item(1, 3).Style.ForeColor = homename.ForeColor
                Homedefense.Item(2, 3).Style.BackColor = homename.BackColor
                Homedefense.Item(3, 3).Style.ForeColor = homename.ForeColor
                Homedefense.Item(4, 3).Style.BackColor = homename.BackColor

                Homedefense.Item(0, 4).Style.ForeColor = homename.ForeColor
                Homedefense.Item(1, 4).Style.BackColor = homename.BackColor
                Homedefense.Item(2, 4).Style.ForeColor = homename.ForeColor
                Homedefense.Item(3, 4).Style.BackColor = homename.BackColor
                Homedefense.Item(4, 4).Style.ForeColor = homename.ForeColor

                Homedefense.Item(0, 5).Style.BackColor = homename.BackColor
                Homedefense.Item(1, 5).Style.ForeColor = homename.ForeColor
                Homedefense.Item(2, 5).Style.BackColor = homename.BackColor
                Homedefense.Item(3, 5).Style.ForeColor = homename.ForeColor
                Homedefense.Item(4, 5).Style.BackColor = homename.BackColor

                Homedefense.Item(0, 6).Style.ForeColor = homename.ForeColor
                Homedefense.Item(1, 6).Style.BackColor = homename.BackColor
                Homedefense.Item(2, 6).Style.ForeColor = homename.ForeColor
                Homedefense.Item(3, 6).Style.BackColor = homename.BackColor
                Homedefense.Item(4, 6).Style.ForeColor = homename.ForeColor

                Homedefense.Item(0, 7).Style.BackColor = homename.BackColor
                Homedefense.Item(1, 7).Style.ForeColor = homename.ForeColor
                Homedefense.Item(2, 7).Style.BackColor = homename.BackColor
                Homedefense.Item(3, 7).Style.ForeColor = homename.ForeColor
                Homedefense.Item(4, 7).Style.BackColor = homename.BackColor

                Homedefense.Item(0, 8).Style.ForeColor = homename.ForeColor
                Homedefense.Item(1, 8).Style.BackColor = homename.BackColor
                Homedefense.Item(2, 8).Style.ForeColor = homename.ForeColor
                Homedefense.Item(3, 8).Style.BackColor = homename.BackColor
                Homedefense.Item(4, 8).Style.ForeColor = homename.ForeColor

                ' Last row of the second defense pass; the 5×10 defense block now carries both
                ' colours throughout.
                Homedefense.Item(0, 9).Style.BackColor = homename.BackColor
                Homedefense.Item(1, 9).Style.ForeColor = homename.ForeColor
                Homedefense.Item(2, 9).Style.BackColor = homename.BackColor
                Homedefense.Item(3, 9).Style.ForeColor = homename.ForeColor
                Homedefense.Item(4, 9).Style.BackColor = homename.BackColor

                'SELECTEDSELECTED SELECTED SELECTED SELECTED SELECTED SELECTED SELECTED SELECTED SELECTED SELECTED SELECTED SELECTED '
                'SELECTEDSELECTED SELECTED SELECTED SELECTED SELECTED SELECTED SELECTED SELECTED SELECTED SELECTED SELECTED SELECTED '
                Homedefense.Item(0, 0).Style.SelectionBackColor = homename.BackColor
                Homedefense.Item(1, 0).Style.SelectionForeColor = homename.ForeColor
                Homedefense.Item(2, 0).Style.SelectionBackColor = homename.BackColor
                Homedefense.Item(3, 0).Style.SelectionForeColor = homename.ForeColor
                Homedefense.Item(4, 0).Style.SelectionBackColor = homename.BackColor

                Homedefense.Item(0, 1).Style.SelectionForeColor = homename.ForeColor
                Homedefense.Item(1, 1).Style.SelectionBackColor = homename.BackColor
                Homedefense.Item(2, 1).Style.SelectionForeColor = homename.ForeColor
                Homedefense.Item(3, 1).Style.SelectionBackColor = homename.BackColor
                Homedefense.Item(4, 1).Style.SelectionForeColor = homename.ForeColor

                Homedefense.Item(0, 2).Style.SelectionBackColor = homename.BackColor
                Homedefense.Item(1, 2).Style.SelectionForeColor = homename.ForeColor
                Homedefense.Item(2, 2).Style.SelectionBackColor = homename.BackColor
                Homedefense.Item(3, 2).Style.SelectionForeColor = homename.ForeColor
                Homedefense.Item(4, 2).Style.SelectionBackColor = homename.BackColor

                Homedefense.Item(0, 3).Style.SelectionForeColor = homename.ForeColor
                Homedefense.Item(1, 3).Style.SelectionBackColor = homename.BackColor
                Homedefense.Item(2, 3).Style.SelectionForeColor = homename.ForeColor
                Homedefense.Item(3, 3).Style.SelectionBackColor = homename.BackColor
                Homedefense.Item(4, 3).Style.SelectionForeColor = homename.ForeColor

                Homedefense.Item(0, 4).Style.SelectionBackColor = homename.BackColor
                Homedefense.Item(1, 4).Style.SelectionForeColor = homename.ForeColor
                Homedefense.Item(2, 4).Style.SelectionBackColor = homename.BackColor
                Homedefense.Item(3, 4).Style.SelectionForeColor = homename.ForeColor
                Homedefense.Item(4, 4).Style.SelectionBackColor = homename.BackColor

                Homedefense.Item(0, 5).Style.SelectionForeColor = homename.ForeColor
                Homedefense.Item(1, 5).Style.SelectionBackColor = homename.BackColor
                Homedefense.Item(2, 5).Style.SelectionForeColor = homename.ForeColor
                Homedefense.Item(3, 5).Style.SelectionBackColor = homename.BackColor
                Homedefense.Item(4, 5).Style.SelectionForeColor = homename.ForeColor

                Homedefense.Item(0, 6).Style.SelectionBackColor = homename.BackColor
                Homedefense.Item(1, 6).Style.SelectionForeColor = homename.ForeColor
                Homedefense.Item(2, 6).Style.SelectionBackColor = homename.BackColor
                Homedefense.Item(3, 6).Style.SelectionForeColor = homename.ForeColor
                Homedefense.Item(4, 6).Style.SelectionBackColor = homename.BackColor

                Homedefense.Item(0, 7).Style.SelectionForeColor = homename.ForeColor
                Homedefense.Item(1, 7).Style.SelectionBackColor = homename.BackColor
                Homedefense.Item(2, 7).Style.SelectionForeColor = homename.ForeColor
                Homedefense.Item(3, 7).Style.SelectionBackColor = homename.BackColor
                Homedefense.Item(4, 7).Style.SelectionForeColor = homename.ForeColor

                Homedefense.Item(0, 8).Style.SelectionBackColor = homename.BackColor
                Homedefense.Item(1, 8).Style.SelectionForeColor = homename.ForeColor
                Homedefense.Item(2, 8).Style.SelectionBackColor = homename.BackColor
                Homedefense.Item(3, 8).Style.SelectionForeColor = homename.ForeColor
                Homedefense.Item(4, 8).Style.SelectionBackColor = homename.BackColor

                Homedefense.Item(0, 9).Style.SelectionForeColor = homename.ForeColor
                Homedefense.Item(1, 9).Style.SelectionBackColor = homename.BackColor
                Homedefense.Item(2, 9).Style.SelectionForeColor = homename.ForeColor
                Homedefense.Item(3, 9).Style.SelectionBackColor = homename.BackColor
                Homedefense.Item(4, 9).Style.SelectionForeColor = homename.ForeColor

                ' Second defense selection pass, filling the remaining selection property in each
                ' cell.
                Homedefense.Item(0, 0).Style.SelectionForeColor = homename.ForeColor
                Homedefense.Item(1, 0).Style.SelectionBackColor = homename.BackColor
                Homedefense.Item(2, 0).Style.SelectionForeColor = homename.ForeColor
                Homedefense.Item(3, 0).Style.SelectionBackColor = homename.BackColor
                Homedefense.Item(4, 0).Style.SelectionForeColor = homename.ForeColor

                Homedefense.Item(0, 1).Style.SelectionBackColor = homename.BackColor
                Homedefense.Item(1, 1).Style.SelectionForeColor = homename.ForeColor
                Homedefense.Item(2, 1).Style.SelectionBackColor = homename.BackColor
                Homedefense.Item(3, 1).Style.SelectionForeColor = homename.ForeColor
                Homedefense.Item(4, 1).Style.SelectionBackColor = homename.BackColor

                Homedefense.Item(0, 2).Style.SelectionForeColor = homename.ForeColor
                Homedefense.Item(1, 2).Style.SelectionBackColor = homename.BackColor
                Homedefense.Item(2, 2).Style.SelectionForeColor = homename.ForeColor
                Homedefense.Item(3, 2).Style.SelectionBackColor = homename.BackColor
                Homedefense.Item(4, 2).Style.SelectionForeColor = homename.ForeColor

                Homedefense.Item(0, 3).Style.SelectionBackColor = homename.BackColor
                Homedefense.Item(1, 3).Style.SelectionForeColor = homename.ForeColor
                Homedefense.Item(2, 3).Style.SelectionBackColor = homename.BackColor
                Homedefense.Item(3, 3).Style.SelectionForeColor = homename.ForeColor
                Homedefense.Item(4, 3).Style.SelectionBackColor = homename.BackColor

                Homedefense.Item(0, 4).Style.SelectionForeColor = homename.ForeColor
                Homedefense.Item(1, 4).Style.SelectionBackColor = homename.BackColor
                Homedefense.Item(2, 4).Style.SelectionForeColor = homename.ForeColor
                Homedefense.Item(3, 4).Style.SelectionBackColor = homename.BackColor
                Homedefense.Item(4, 4).Style.SelectionForeColor = homename.ForeColor

                Homedefense.Item(0, 5).Style.SelectionBackColor = homename.BackColor
                Homedefense.Item(1, 5).Style.SelectionForeColor = homename.ForeColor
                Homedefense.Item(2, 5).Style.SelectionBackColor = homename.BackColor
                Homedefense.Item(3, 5).Style.SelectionForeColor = homename.ForeColor
                Homedefense.Item(4, 5).Style.SelectionBackColor = homename.BackColor

                Homedefense.Item(0, 6).Style.SelectionForeColor = homename.ForeColor
                Homedefense.Item(1, 6).Style.SelectionBackColor = homename.BackColor
                Homedefense.Item(2, 6).Style.SelectionForeColor = homename.ForeColor
                Homedefense.Item(3, 6).Style.SelectionBackColor = homename.BackColor
                Homedefense.Item(4, 6).Style.SelectionForeColor = homename.ForeColor

                Homedefense.Item(0, 7).Style.SelectionBackColor = homename.BackColor
                Homedefense.Item(1, 7).Style.SelectionForeColor = homename.ForeColor
                Homedefense.Item(2, 7).Style.SelectionBackColor = homename.BackColor
                Homedefense.Item(3, 7).Style.SelectionForeColor = homename.ForeColor
                Homedefense.Item(4, 7).Style.SelectionBackColor = homename.BackColor

                Homedefense.Item(0, 8).Style.SelectionForeColor = homename.ForeColor
                Homedefense.Item(1, 8).Style.SelectionBackColor = homename.BackColor
                Homedefense.Item(2, 8).Style.SelectionForeColor = homename.ForeColor
                Homedefense.Item(3, 8).Style.SelectionBackColor = homename.BackColor
                Homedefense.Item(4, 8).Style.SelectionForeColor = homename.ForeColor

                ' Final defense selection row.
                Homedefense.Item(0, 9).Style.SelectionBackColor = homename.BackColor
                Homedefense.Item(1, 9).Style.SelectionForeColor = homename.ForeColor
                Homedefense.Item(2, 9).Style.SelectionBackColor = homename.BackColor
                Homedefense.Item(3, 9).Style.SelectionForeColor = homename.ForeColor
                Homedefense.Item(4, 9).Style.SelectionBackColor = homename.BackColor

                ' Clears any selection in the goalie grid before its three rows go in.
                homegoalie.ClearSelection()
                ''GOALIESGOALIESGOALIES GOALIESGOALIESGOALIES GOALIESGOALIESGOALIES
                base = {hraw(123), hraw(124)}
                ' The goalie grid needs at least two columns for these two-value rows.
                homegoalie.Rows.Add(base)
                base = {hraw(125), hraw(126)}
                homegoalie.Rows.Add(base)
                base = {hraw(127), hraw(128)}
                homegoalie.Rows.Add(base)

                ' Goalie cells get both selection colours set directly on each cell, with no
                ' alternation, across the 2×3 block.
                homegoalie.Item(0, 0).Style.SelectionForeColor = homename.ForeColor
                homegoalie.Item(0, 0).Style.SelectionBackColor = homename.BackColor

                homegoalie.Item(1, 0).Style.SelectionForeColor = homename.ForeColor
                homegoalie.Item(1, 0).Style.SelectionBackColor = homename.BackColor

                homegoalie.Item(0, 2).Style.SelectionForeColor = homename.ForeColor
                homegoalie.Item(0, 2).Style.SelectionBackColor = homename.BackColor

                homegoalie.Item(1, 2).Style.SelectionForeColor = homename.ForeColor
                homegoalie.Item(1, 2).Style.SelectionBackColor = homename.BackColor

                homegoalie.Item(0, 1).Style.SelectionForeColor = homename.ForeColor
                homegoalie.Item(0, 1).Style.SelectionBackColor = homename.BackColor

                homegoalie.Item(1, 1).Style.SelectionForeColor = homename.ForeColor
                homegoalie.Item(1, 1).Style.SelectionBackColor = homename.BackColor


                ' Normal foreground and background are set the same way on all six goalie cells.
                homegoalie.Item(0, 0).Style.ForeColor = homename.ForeColor
                homegoalie.Item(0, 0).Style.BackColor = homename.BackColor
                homegoalie.Item(1, 0).Style.ForeColor = homename.ForeColor
                homegoalie.Item(1, 0).Style.BackColor = homename.BackColor
                homegoalie.Item(0, 1).Style.ForeColor = homename.ForeColor
                homegoalie.Item(0, 1).Style.BackColor = homename.BackColor
                homegoalie.Item(1, 1).Style.ForeColor = homename.ForeColor
                homegoalie.Item(1, 1).Style.BackColor = homename.BackColor
                homegoalie.Item(0, 2).Style.ForeColor = homename.ForeColor
                homegoalie.Item(0, 2).Style.BackColor = homename.BackColor
                homegoalie.Item(1, 2).Style.ForeColor = homename.ForeColor
                homegoalie.Item(1, 2).Style.BackColor = homename.BackColor
                ' Reveals the home display. The skater and goalie checks below may hide these
                ' controls again.
                homename.Visible = True
                Homelocale.Visible = True
                Homedefense.Visible = True
                homegoalie.Visible = True
                homeoffense.Visible = True
                hcontrolBUTT.Visible = True
                Label3.Visible = True
                Label7.Visible = True
                ' Label13 mirrors the team name in the team colours.
                Label13.BackColor = homename.BackColor
                Label13.ForeColor = homename.ForeColor
                Label13.Text = homename.Text
                ' The three goalie labels take the team colours so they match the grid.
                hgoalie1.ForeColor = homename.ForeColor
                hgoalie1.BackColor = homename.BackColor
                hgoalie2.ForeColor = homename.ForeColor
                hgoalie2.BackColor = homename.BackColor
                hgoalie3.ForeColor = homename.ForeColor
                hgoalie3.BackColor = homename.BackColor
                ' Field 130 fills hppper; it is the highest index read on every successful load.
                hppper.Text = hraw(130)
                hppper.Visible = True
                hpp1.Visible = True
                ' The goalie labels repeat grid column 0 of rows 0–2, and the adjustment labels
                ' repeat column 1.
                hgoalie1.Text = hraw(123)
                hgoalie2.Text = hraw(125)
                hgoalie3.Text = hraw(127)
                hg1adj.Text = hraw(124)
                hg2adj.Text = hraw(126)
                hg3adj.Text = hraw(128)
                ' Each counter counts blank slots, not players: cnt for offense, hdskaters for
                ' defense and hgoalies for goalies.
                Dim cg As Integer = 0
                Dim cnt As Integer = 0
                Dim hdskaters As Integer = 0
                Dim hgoalies As Integer = 0
                ' Tests column 0 of rows 0–9 in both skater grids. A value of "" or one to three
                ' spaces counts as blank and sets the slot's status to "OUT". Anything else,
                ' including four spaces, sets it to "". Each index 0–9 is written, so marks from
                ' an earlier load are overwritten.
                For cg = 0 To 9
                    If homeoffense.Item(0, cg).Value = "" Or homeoffense.Item(0, cg).Value = " " Or homeoffense.Item(0, cg).Value = "  " Or homeoffense.Item(0, cg).Value = "   " Then
                        hostatus(cg) = "OUT"
                        cnt = cnt + 1
                    Else : hostatus(cg) = ""
                    End If
                    ' Same blank test on the defense grid, counted separately so each side is
                    ' judged on its own.
                    If Homedefense.Item(0, cg).Value = "" Or Homedefense.Item(0, cg).Value = " " Or Homedefense.Item(0, cg).Value = "  " Or Homedefense.Item(0, cg).Value = "   " Then
                        hdstatus(cg) = "OUT"
                        hdskaters = hdskaters + 1
                    Else : hdstatus(cg) = ""
                    End If
                Next
                cg = 0
                ' The same blank test runs over the three goalie rows and writes status indexes
                ' 0–2.
                For cg = 0 To 2
                    If homegoalie.Item(0, cg).Value = "" Or homegoalie.Item(0, cg).Value = " " Or homegoalie.Item(0, cg).Value = "  " Or homegoalie.Item(0, cg).Value = "   " Then
                        hgstatus(cg) = "OUT"
                        hgoalies = hgoalies + 1
                    Else : hgstatus(cg) = ""
                    End If
                Next
                cg = 0
                ' More than five blanks out of ten means fewer than five filled slots. For
                ' example, 4 filled and 6 blank is rejected, while 5 filled and 5 blank passes;
                ' the rule applies to each side. The skater check comes first, so the goalie
                ' message appears only when both skater sides pass.
                If cnt > 5 Or hdskaters > 5 Then
                    ' Hiding homename here also clears the visibility that the showtime test below
                    ' reads.
                    homename.Visible = False
                    homeoffense.Visible = False
                    Homedefense.Visible = False
                    homegoalie.Visible = False
                    hppper.Visible = False
                    hpp1.Visible = False
                    HJersey.Visible = False
                    Label7.Visible = False
                    Homelocale.Visible = False
                    hcontrolBUTT.Visible = False
                    ' MsgBox is modal, so the handler continues only after the user presses OK.
                    Dim erreur As Integer = MsgBox("This team does not have enough skaters to play a game. You need at least 5 on offense and 5 on defense. Please add players in the Team Editor or Player Trader.", MsgBoxStyle.OkOnly, "PELNORIX Hockey")
                ElseIf hgoalies > 2 Then
                    ' The same set of controls is hidden as in the skater rejection, so both
                    ' failures leave the home display in the same state.
                    homename.Visible = False
                    homeoffense.Visible = False
                    Homedefense.Visible = False
                    homegoalie.Visible = False
                    hppper.Visible = False
                    hpp1.Visible = False
                    HJersey.Visible = False
                    Label7.Visible = False
                    Homelocale.Visible = False
                    hcontrolBUTT.Visible = False
                    Dim erreur As Integer = MsgBox("This team does not have any goalies and cannot play a game. Please add a goalie in the Team Editor or Player Trader.", MsgBoxStyle.OkOnly, "PELNORIX Hockey")
                End If
                ' homename.Visible acts as the sign that a valid home team is loaded. The
                ' rejection branches clear it, so showtime is enabled only when both the home and
                ' the visitor names are showing. A rejected load disables showtime even if it
                ' was already on.
                showtime.Enabled = visitorname.Visible And homename.Visible

            Else
                ' A file with another extension ends the handler with no message; the folder
                ' setting has already been saved by then.
                Exit Sub
            End If
        End If
    End Sub

End Class
