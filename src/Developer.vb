Partial Public Class Developer
    Inherits System.Windows.Forms.Form

    'this button is for editing an existing team
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' This is cleared on every click before the dialog opens, so a cancelled pick still leaves
        ' it empty.
        Hiddendatagrid.Rows.Clear()
        ' Starts empty and grows by one line of the file on each pass of the read loop below. It
        ' is then copied into file_text and split. If the inner existence check fails, nothing is
        ' read and it stays empty, so the split below gets no text at all. The steps after the
        ' split still run, because they sit outside that inner check.
        Dim line As String = ""
        ' The title only changes the dialog's caption. The filter set below narrows what the
        ' dialog lists. The extension test after the dialog closes is what decides whether the
        ' picked file is parsed at all.
        OpenFileDialog1.Title = "Please Select a Team"
        ' Clearing FileName first means a cancelled dialog leaves it empty. File.Exists then
        ' returns False and nothing inside the check runs. The dialog's result is not otherwise
        ' looked at.
        OpenFileDialog1.FileName = ""
        ' In a dialog filter, the text before the bar is the label the user sees and the text
        ' after it is the match pattern. The filter only narrows what is listed, and a user can
        ' still type any name in the dialog. That is why the extension is tested again after the
        ' dialog closes, before anything is read.
        OpenFileDialog1.Filter = "PELNORIX Hockey Team Files (.pelnorix) | *.pelnorix"
        ' ShowDialog is modal, so the handler waits here until the user picks a file or closes the
        ' dialog. The FileName property is read only after that.
        OpenFileDialog1.ShowDialog()
        Dim FileName = OpenFileDialog1.FileName
        ' Everything down to the final End If sits inside this check and the extension check
        ' nested in it: reading, splitting, building the grids and updating the labels. When
        ' either check fails, control falls through to CheckForBlanks. The three visible grids
        ' then keep whatever rows an earlier load put there, because their Rows.Clear calls are
        ' inside the block too.
        If System.IO.File.Exists(FileName) = True Then
                Dim Extension As String

                ' GetExtension returns the last dot and what follows it. A pick named
                ' Team.PELNORIX gives ".PELNORIX", which ToLowerInvariant turns into ".pelnorix",
                ' so it passes the test below. The invariant culture keeps the lowering from
                ' depending on the user's language settings. A name with no extension gives
                ' nothing that could match, and the file is skipped.
                Extension = System.IO.Path.GetExtension(FileName).ToLowerInvariant()


            ' The extension is lowered first, so a file whose extension differs only in case is
            ' still loaded.
            If Extension = ".pelnorix" Then

                ' StreamReader opened from a path decodes as UTF-8 by default and switches
                ' encoding if the file starts with a byte-order mark. The reader is opened here,
                ' before the inner existence check, and closed after the read loop inside that
                ' check's True branch.
                Dim objReader As New System.IO.StreamReader(FileName)


                ' The outer check has already passed for the same path just above. So this branch
                ' is taken unless the file disappears between the two checks, and the message in
                ' the Else belongs to that case.
                If System.IO.File.Exists(FileName) = True Then

                    ' Peek returns -1 at the end of the stream, so an empty file skips the loop
                    ' and line stays "".
                    Do While objReader.Peek() <> -1

                        ' ReadLine drops each line break and nothing is put in its place, so the
                        ' file's lines are joined end to end. A line that does not end with a
                        ' comma merges its last field with the first field of the next line, and
                        ' every later index shifts by one.
                        line = line & objReader.ReadLine


                    Loop
                    ' Label19 gets the whole joined file text, commas included.
                    Label19.Text = line
                    ' Closing here releases the file handle once the loop has reached the end of
                    ' the stream. This happens before any parsing, so the file is not held open
                    ' during the long grid and label work that follows.
                    objReader.Close()
                Else
                    ' Shown only when the second existence test fails. line then stays empty, and
                    ' the parsing after the inner If still runs on that empty text.
                    MsgBox("File Does Not Exist")
                End If


        ' Set from line further down and used only as the input to Split. It carries the whole
        ' file as one string, with no line breaks left in it.
        Dim file_text As String


        ' Reused for more than one job. The For loop below leaves the field count in it. That
        ' count then feeds totalFileCount, the HasThirdDeveloper test, and the 200-field test that
        ' decides whether the last grid column gets data.
        Dim num_lines As Integer = 0
        ' Rows.Add appends to what is already in a grid, so these grids have to be empty before
        ' the new team's rows go in. Otherwise Rows(0) to Rows(9) in the styling and name-label
        ' code below would still point at the previous team's rows. The new rows would then sit
        ' unstyled underneath them.
        visitoroffense.Rows.Clear()
        visitorgoalie.Rows.Clear()
        visitordefense.Rows.Clear()
        ' When both checks passed and the file was read, this is the file's full text with its
        ' lines joined end to end.
        file_text = line


        ' Split keeps empty fields, so two commas in a row still take up an index, and every
        ' position read below depends on that. An empty file gives a single empty field, and
        ' vraw(14) then throws. vraw is not declared in this handler, so the split fields stay on
        ' it after the handler returns.
        vraw = file_text.Split(",")

        num_lines = 0


        ' The empty loop only counts. When it ends, num_lines is one past UBound, which is the
        ' number of fields. A file of 190 fields has UBound 189 and leaves num_lines at 190.
        For num_lines = 0 To UBound(vraw)
        Next
        ' This holds the field count, not a line count, because the file's line breaks are already
        ' gone at this point.
        totalFileCount = num_lines
        ' A file of 158 fields leaves this False, and one of 159 fields makes it True.
        If num_lines > 158 Then
            ' HasThirdDeveloper and totalFileCount are not declared in this handler, so their
            ' values stay on the form after it returns. Both are set here, before any field is
            ' read, so a load that later stops on a too-short file still leaves them updated. For
            ' example, a 120-field file sets the count to 120 and the flag to False before the
            ' first index error.
            HasThirdDeveloper = True
        Else
            ' The flag is set to False explicitly because it outlives the handler. If a 190-field
            ' team is loaded and then a 154-field one, this line drops the earlier True.
            HasThirdDeveloper = False
        End If


        ' Field 0 becomes the team name label. If the joined text held no comma at all, Split
        ' returns it as a single field, so the whole text lands here. The colour lines just below
        ' then stop at index 14.
        visitorname.Text = vraw(0)

        visitoroffense.Rows.Clear()
        visitorgoalie.Rows.Clear()
        visitordefense.Rows.Clear()
        ' The grid colours below are all copied from visitorname, so these lines have to run
        ' before the styling blocks. Each field goes through an implicit string-to-Integer
        ' conversion. A non-numeric field throws, and a number outside 0 to 255 makes FromArgb
        ' throw.
        visitorname.ForeColor = Color.FromArgb(vraw(14), vraw(15), vraw(16))
        ' FromArgb with three arguments builds a fully opaque colour from red, green and blue.
        ' Example: fields 17 to 19 reading "0", "0" and "128" give a back colour with no red or
        ' green and blue at 128. The cell BackColor and SelectionBackColor values set in the
        ' styling below are copied from this property, not read from the fields again.
        visitorname.BackColor = Color.FromArgb(vraw(17), vraw(18), vraw(19))
        ' Panel1's colour comes from its own three fields, 20 to 22. It is not copied anywhere
        ' else in this handler, so the panel can differ from both team colours used in the grids.
        Panel1.BackColor = Color.FromArgb(vraw(20), vraw(21), vraw(22))
        Panel1.Visible = True
        ' Refresh repaints the label straight away, instead of only after the rest of this long
        ' handler has finished on the UI thread.
        visitorname.Refresh()
        ' vraw(2) goes to the locale label. Fields 1, 3 and 5 to 13 are not read by this handler.
        visitorlocale.Text = vraw(2)
        ' The same immediate repaint as for the name label. Without it, the locale text would not
        ' be drawn until the handler returned.
        visitorlocale.Refresh()


        ' Turning off user row resizing keeps the user from dragging rows away from the 15-pixel
        ' height set below. The same three settings are repeated for the defence and goalie grids.
        visitoroffense.AllowUserToResizeRows = False
        visitoroffense.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        ' RowTemplate only affects rows added after it is set, so the height must be set before
        ' the Rows.Add calls. AutoSizeRowsMode None keeps the 15 from being replaced by a
        ' content-based height.
        visitoroffense.RowTemplate.Height = 15
        ' The defence grid gets the same settings, again ahead of its own Rows.Add calls further
        ' down, so its rows are created at height 15.
        visitordefense.AllowUserToResizeRows = False
        visitordefense.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        visitordefense.RowTemplate.Height = 15
        ' The goalie grid is set up the same way. Its three rows are added near the end of the
        ' handler, well after this point, so they also pick up the 15-pixel template.
        visitorgoalie.AllowUserToResizeRows = False
        visitorgoalie.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        visitorgoalie.RowTemplate.Height = 15
        ' Each cbMio starts as an empty string rather than Nothing. So when the file is too short
        ' for the last column, Rows.Add still gets a full set of values and the cell shows blank
        ' text. cbMio0 to cbMio9 feed forward rows 0 to 9. cbMio10 to cbMio19 feed defence rows 0
        ' to 9. cbMio20 to cbMio22 feed goalie rows 0 to 2.
        Dim cbMio0 As String = ""
        Dim cbMio1 As String = ""
        Dim cbMio2 As String = ""
        Dim cbMio3 As String = ""
        Dim cbMio4 As String = ""
        Dim cbMio5 As String = ""
        Dim cbMio6 As String = ""
        Dim cbMio7 As String = ""
        Dim cbMio8 As String = ""
        Dim cbMio9 As String = ""
        Dim cbMio10 As String = ""
        Dim cbMio11 As String = ""
        Dim cbMio12 As String = ""
        Dim cbMio13 As String = ""
        Dim cbMio14 As String = ""
        Dim cbMio15 As String = ""
        Dim cbMio16 As String = ""
        Dim cbMio17 As String = ""
        Dim cbMio18 As String = ""
        Dim cbMio19 As String = ""
        Dim cbMio20 As String = ""
        Dim cbMio21 As String = ""
        Dim cbMio22 As String = ""




        ' Column 6 of each grid comes from fields 167 to 189 only when the file has 200 or more
        ' fields. Shorter files leave every cbMio at an empty string and that column blank.
        If num_lines < 200 Then


        Else

            ' Field 167 goes to cbMio0, and the run continues in step: cbMio k is field 167 + k,
            ' ending with cbMio22 at field 189. Reaching field 189 needs 190 fields, but the test
            ' above asks for 200. Files of 190 to 199 fields therefore also leave the last column
            ' blank, while 200 or more fill it.
            cbMio0 = vraw(167)
            cbMio1 = vraw(168)
            cbMio2 = vraw(169)
            cbMio3 = vraw(170)
            cbMio4 = vraw(171)
            cbMio5 = vraw(172)
            cbMio6 = vraw(173)
            cbMio7 = vraw(174)
            cbMio8 = vraw(175)
            cbMio9 = vraw(176)
            cbMio10 = vraw(177)
            cbMio11 = vraw(178)
            cbMio12 = vraw(179)
            cbMio13 = vraw(180)
            cbMio14 = vraw(181)
            cbMio15 = vraw(182)
            cbMio16 = vraw(183)
            cbMio17 = vraw(184)
            cbMio18 = vraw(185)
            cbMio19 = vraw(186)
            cbMio20 = vraw(187)
            cbMio21 = vraw(188)
            ' The last assignment of the run. Fields 190 and beyond are never read by this
            ' handler, however long the file is.
            cbMio22 = vraw(189)

        End If



        ' Fields up to index 153 are read whatever the count, so a file needs at least 154 fields.
        ' With fewer, the handler stops with an index error partway through, after the grids have
        ' already been cleared. Forward row i takes its cells from 23 + 5*i and 23 + 5*i + 1, then
        ' 131 + i, then 23 + 5*i + 2 to 23 + 5*i + 4, then cbMio i. Row 3 reads 38, 39, 134, 40,
        ' 41, 42. The third column comes from a separate block of fields, not from the row's own
        ' run of five.
        Dim object0() As String = New String() {
        vraw(23), vraw(24), vraw(131), vraw(25), vraw(26), vraw(27), cbMio0}
        ' Rows.Add takes the array as cell values in column order. The styling below goes up to
        ' Cells(6), so each skater grid needs at least seven columns; the goalie grid goes up to
        ' Cells(4) and needs five.
        visitoroffense.Rows.Add(object0)

        ' Forward row 1 takes fields 28, 29, 132, 30, 31 and 32, then cbMio1. That is the formula
        ' with i = 1: 23 + 5 = 28 for the first cell and 131 + 1 = 132 for the third.
        Dim object1() As String = New String() {
        vraw(28), vraw(29), vraw(132), vraw(30), vraw(31), vraw(32), cbMio1}
        visitoroffense.Rows.Add(object1)

        Dim object2() As String = New String() {
        vraw(33), vraw(34), vraw(133), vraw(35), vraw(36), vraw(37), cbMio2}
        visitoroffense.Rows.Add(object2)

        Dim object3() As String = New String() {
        vraw(38), vraw(39), vraw(134), vraw(40), vraw(41), vraw(42), cbMio3}
        visitoroffense.Rows.Add(object3)

        ' Row 4 starts at 23 + 5*4 = 43, and its third cell is field 131 + 4 = 135. These match
        ' the values in this array.
        Dim object4() As String = New String() {
        vraw(43), vraw(44), vraw(135), vraw(45), vraw(46), vraw(47), cbMio4}
        visitoroffense.Rows.Add(object4)

        Dim object5() As String = New String() {
        vraw(48), vraw(49), vraw(136), vraw(50), vraw(51), vraw(52), cbMio5}
        visitoroffense.Rows.Add(object5)

        Dim object6() As String = New String() {
        vraw(53), vraw(54), vraw(137), vraw(55), vraw(56), vraw(57), cbMio6}
        visitoroffense.Rows.Add(object6)

        ' Row 7 starts at 23 + 5*7 = 58, with the third cell from field 138.
        Dim object7() As String = New String() {
        vraw(58), vraw(59), vraw(138), vraw(60), vraw(61), vraw(62), cbMio7}
        visitoroffense.Rows.Add(object7)

        Dim object8() As String = New String() {
        vraw(63), vraw(64), vraw(139), vraw(65), vraw(66), vraw(67), cbMio8}
        visitoroffense.Rows.Add(object8)

        Dim object9() As String = New String() {
        vraw(68), vraw(69), vraw(140), vraw(70), vraw(71), vraw(72), cbMio9}
        ' The last forward row uses fields 68 to 72 and 140. Forward data therefore covers fields
        ' 23 to 72 and 131 to 140. After this add the grid holds exactly ten new rows, and the
        ' styling below addresses them directly as Rows(0) to Rows(9).
        visitoroffense.Rows.Add(object9)
        ' This block and the one after it each set only one of ForeColor or BackColor per cell, in
        ' a checkerboard. Only together do columns 0 to 4 of every row end up with both team
        ' colours. The two selection-colour blocks further down work the same way. Removing any
        ' one of the four leaves alternate cells in the grid's default colours.
        visitoroffense.Rows(0).Cells(0).Style.BackColor = visitorname.BackColor

        ' In this first pass, row 0 gives the back colour to even columns and the fore colour to
        ' odd ones. Row 1 flips that, and the pattern alternates down to row 9. For example, row 0
        ' Cells(2) gets BackColor here and ForeColor in the second pass. Row 1 Cells(2) gets
        ' ForeColor here and BackColor in the second pass.
        visitoroffense.Rows(0).Cells(1).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(0).Cells(2).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(0).Cells(3).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(0).Cells(4).Style.BackColor = visitorname.BackColor

        visitoroffense.Rows(1).Cells(0).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(1).Cells(1).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(1).Cells(2).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(1).Cells(3).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(1).Cells(4).Style.ForeColor = visitorname.ForeColor

        visitoroffense.Rows(2).Cells(0).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(2).Cells(1).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(2).Cells(2).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(2).Cells(3).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(2).Cells(4).Style.BackColor = visitorname.BackColor

        visitoroffense.Rows(3).Cells(0).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(3).Cells(1).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(3).Cells(2).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(3).Cells(3).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(3).Cells(4).Style.ForeColor = visitorname.ForeColor

        visitoroffense.Rows(4).Cells(0).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(4).Cells(1).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(4).Cells(2).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(4).Cells(3).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(4).Cells(4).Style.BackColor = visitorname.BackColor

        visitoroffense.Rows(5).Cells(0).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(5).Cells(1).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(5).Cells(2).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(5).Cells(3).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(5).Cells(4).Style.ForeColor = visitorname.ForeColor

        visitoroffense.Rows(6).Cells(0).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(6).Cells(1).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(6).Cells(2).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(6).Cells(3).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(6).Cells(4).Style.BackColor = visitorname.BackColor

        visitoroffense.Rows(7).Cells(0).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(7).Cells(1).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(7).Cells(2).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(7).Cells(3).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(7).Cells(4).Style.ForeColor = visitorname.ForeColor

        visitoroffense.Rows(8).Cells(0).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(8).Cells(1).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(8).Cells(2).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(8).Cells(3).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(8).Cells(4).Style.BackColor = visitorname.BackColor

        visitoroffense.Rows(9).Cells(0).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(9).Cells(1).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(9).Cells(2).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(9).Cells(3).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(9).Cells(4).Style.ForeColor = visitorname.ForeColor

        '############################################################################################################

        visitoroffense.Rows(0).Cells(0).Style.ForeColor = visitorname.ForeColor
        ' This second pass is the exact inverse of the first: row 0 now gets the fore colour on
        ' even columns and the back colour on odd ones. Each assignment sets a property the first
        ' pass left alone, so neither pass overwrites the other and the two could be run in either
        ' order.
        visitoroffense.Rows(0).Cells(1).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(0).Cells(2).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(0).Cells(3).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(0).Cells(4).Style.ForeColor = visitorname.ForeColor

        visitoroffense.Rows(1).Cells(0).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(1).Cells(1).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(1).Cells(2).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(1).Cells(3).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(1).Cells(4).Style.BackColor = visitorname.BackColor

        visitoroffense.Rows(2).Cells(0).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(2).Cells(1).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(2).Cells(2).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(2).Cells(3).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(2).Cells(4).Style.ForeColor = visitorname.ForeColor

        visitoroffense.Rows(3).Cells(0).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(3).Cells(1).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(3).Cells(2).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(3).Cells(3).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(3).Cells(4).Style.BackColor = visitorname.BackColor

        visitoroffense.Rows(4).Cells(0).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(4).Cells(1).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(4).Cells(2).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(4).Cells(3).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(4).Cells(4).Style.ForeColor = visitorname.ForeColor

        visitoroffense.Rows(5).Cells(0).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(5).Cells(1).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(5).Cells(2).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(5).Cells(3).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(5).Cells(4).Style.BackColor = visitorname.BackColor

        visitoroffense.Rows(6).Cells(0).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(6).Cells(1).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(6).Cells(2).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(6).Cells(3).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(6).Cells(4).Style.ForeColor = visitorname.ForeColor

        visitoroffense.Rows(7).Cells(0).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(7).Cells(1).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(7).Cells(2).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(7).Cells(3).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(7).Cells(4).Style.BackColor = visitorname.BackColor

        visitoroffense.Rows(8).Cells(0).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(8).Cells(1).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(8).Cells(2).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(8).Cells(3).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(8).Cells(4).Style.ForeColor = visitorname.ForeColor

        visitoroffense.Rows(9).Cells(0).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(9).Cells(1).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(9).Cells(2).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(9).Cells(3).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(9).Cells(4).Style.BackColor = visitorname.BackColor


        ''++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

        visitoroffense.Rows(0).Cells(0).Style.SelectionBackColor = visitorname.BackColor
        ' Selection colours replace the normal ones while a cell is selected. This pass and the
        ' next mirror the two normal-colour passes. Together they give every cell in columns 0 to
        ' 4 both selection properties, so a selected cell keeps the team colours instead of the
        ' grid's default highlight.
        visitoroffense.Rows(0).Cells(1).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(0).Cells(2).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(0).Cells(3).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(0).Cells(4).Style.SelectionBackColor = visitorname.BackColor

        visitoroffense.Rows(1).Cells(0).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(1).Cells(1).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(1).Cells(2).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(1).Cells(3).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(1).Cells(4).Style.SelectionForeColor = visitorname.ForeColor

        visitoroffense.Rows(2).Cells(0).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(2).Cells(1).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(2).Cells(2).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(2).Cells(3).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(2).Cells(4).Style.SelectionBackColor = visitorname.BackColor

        visitoroffense.Rows(3).Cells(0).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(3).Cells(1).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(3).Cells(2).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(3).Cells(3).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(3).Cells(4).Style.SelectionForeColor = visitorname.ForeColor

        visitoroffense.Rows(4).Cells(0).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(4).Cells(1).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(4).Cells(2).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(4).Cells(3).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(4).Cells(4).Style.SelectionBackColor = visitorname.BackColor

        visitoroffense.Rows(5).Cells(0).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(5).Cells(1).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(5).Cells(2).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(5).Cells(3).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(5).Cells(4).Style.SelectionForeColor = visitorname.ForeColor

        visitoroffense.Rows(6).Cells(0).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(6).Cells(1).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(6).Cells(2).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(6).Cells(3).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(6).Cells(4).Style.SelectionBackColor = visitorname.BackColor

        visitoroffense.Rows(7).Cells(0).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(7).Cells(1).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(7).Cells(2).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(7).Cells(3).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(7).Cells(4).Style.SelectionForeColor = visitorname.ForeColor

        visitoroffense.Rows(8).Cells(0).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(8).Cells(1).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(8).Cells(2).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(8).Cells(3).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(8).Cells(4).Style.SelectionBackColor = visitorname.BackColor

        visitoroffense.Rows(9).Cells(0).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(9).Cells(1).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(9).Cells(2).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(9).Cells(3).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(9).Cells(4).Style.SelectionForeColor = visitorname.ForeColor

        ' The second selection pass, the inverse of the first. Row 0 Cells(0) gets
        ' SelectionForeColor here after getting SelectionBackColor in the pass just above. Row 1
        ' Cells(0) gets SelectionBackColor here after getting SelectionForeColor above.
        visitoroffense.Rows(0).Cells(0).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(0).Cells(1).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(0).Cells(2).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(0).Cells(3).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(0).Cells(4).Style.SelectionForeColor = visitorname.ForeColor

        visitoroffense.Rows(1).Cells(0).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(1).Cells(1).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(1).Cells(2).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(1).Cells(3).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(1).Cells(4).Style.SelectionBackColor = visitorname.BackColor

        visitoroffense.Rows(2).Cells(0).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(2).Cells(1).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(2).Cells(2).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(2).Cells(3).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(2).Cells(4).Style.SelectionForeColor = visitorname.ForeColor

        visitoroffense.Rows(3).Cells(0).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(3).Cells(1).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(3).Cells(2).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(3).Cells(3).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(3).Cells(4).Style.SelectionBackColor = visitorname.BackColor

        visitoroffense.Rows(4).Cells(0).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(4).Cells(1).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(4).Cells(2).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(4).Cells(3).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(4).Cells(4).Style.SelectionForeColor = visitorname.ForeColor

        visitoroffense.Rows(5).Cells(0).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(5).Cells(1).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(5).Cells(2).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(5).Cells(3).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(5).Cells(4).Style.SelectionBackColor = visitorname.BackColor

        visitoroffense.Rows(6).Cells(0).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(6).Cells(1).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(6).Cells(2).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(6).Cells(3).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(6).Cells(4).Style.SelectionForeColor = visitorname.ForeColor

        visitoroffense.Rows(7).Cells(0).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(7).Cells(1).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(7).Cells(2).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(7).Cells(3).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(7).Cells(4).Style.SelectionBackColor = visitorname.BackColor

        visitoroffense.Rows(8).Cells(0).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(8).Cells(1).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(8).Cells(2).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(8).Cells(3).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(8).Cells(4).Style.SelectionForeColor = visitorname.ForeColor

        visitoroffense.Rows(9).Cells(0).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(9).Cells(1).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(9).Cells(2).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(9).Cells(3).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(9).Cells(4).Style.SelectionBackColor = visitorname.BackColor


        visitordefense.ClearSelection()
        visitorgoalie.ClearSelection()
        ' Defence rows follow the same pattern from 73 + 5*i, with the third cell taken from 141 +
        ' i. Row 9 reads 118, 119, 150, 120, 121, 122.
        Dim object10() As String = New String() {
        vraw(73), vraw(74), vraw(141), vraw(75), vraw(76), vraw(77), cbMio10}
        ' Defence row 0 takes fields 73, 74, 141, 75, 76 and 77, then cbMio10. Defence rows draw
        ' on cbMio10 to cbMio19, so in a file of 200 or more fields, the defence grid's last
        ' column comes from fields 177 to 186.
        visitordefense.Rows.Add(object10)
        Dim object11() As String = New String() {
       vraw(78), vraw(79), vraw(142), vraw(80), vraw(81), vraw(82), cbMio11}
        ' Row 1 follows the formula with i = 1: 73 + 5 = 78 for the first cell and 141 + 1 = 142
        ' for the third.
        visitordefense.Rows.Add(object11)
        Dim object12() As String = New String() {
        vraw(83), vraw(84), vraw(143), vraw(85), vraw(86), vraw(87), cbMio12}
        visitordefense.Rows.Add(object12)
        Dim object13() As String = New String() {
        vraw(88), vraw(89), vraw(144), vraw(90), vraw(91), vraw(92), cbMio13}
        visitordefense.Rows.Add(object13)
        Dim object14() As String = New String() {
       vraw(93), vraw(94), vraw(145), vraw(95), vraw(96), vraw(97), cbMio14}
        visitordefense.Rows.Add(object14)


        Dim object15() As String = New String() {
       vraw(98), vraw(99), vraw(146), vraw(100), vraw(101), vraw(102), cbMio15}
        ' Row 5 starts at 73 + 5*5 = 98, and its third cell is 141 + 5 = 146. Both match this
        ' array.
        visitordefense.Rows.Add(object15)


        Dim object16() As String = New String() {
     vraw(103), vraw(104), vraw(147), vraw(105), vraw(106), vraw(107), cbMio16}
        visitordefense.Rows.Add(object16)


        Dim object17() As String = New String() {
       vraw(108), vraw(109), vraw(148), vraw(110), vraw(111), vraw(112), cbMio17}
        ' Row 7 starts at 73 + 35 = 108, with the third cell from field 148 and the last cell from
        ' cbMio17.
        visitordefense.Rows.Add(object17)


        Dim object18() As String = New String() {
    vraw(113), vraw(114), vraw(149), vraw(115), vraw(116), vraw(117), cbMio18}
        visitordefense.Rows.Add(object18)


        Dim object19() As String = New String() {
    vraw(118), vraw(119), vraw(150), vraw(120), vraw(121), vraw(122), cbMio19}
        ' After this tenth add the defence grid has rows 0 to 9. The styling passes and the vdname
        ' labels below index into those rows directly. Defence data covers fields 73 to 122 and
        ' 141 to 150, so it sits right after the forward block in both runs.
        visitordefense.Rows.Add(object19)

        ' The same four checkerboard blocks are used for the defence grid, and all four are needed
        ' for every cell in columns 0 to 4 to get both normal and selection colours.
        visitordefense.Rows(0).Cells(0).Style.BackColor = visitorname.BackColor
        ' The first normal-colour pass on the defence grid uses the same alternation as the
        ' forward grid. Row 0 starts with the back colour on column 0, row 1 starts with the fore
        ' colour, and so on down to row 9.
        visitordefense.Rows(0).Cells(1).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(0).Cells(2).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(0).Cells(3).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(0).Cells(4).Style.BackColor = visitorname.BackColor

        visitordefense.Rows(1).Cells(0).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(1).Cells(1).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(1).Cells(2).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(1).Cells(3).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(1).Cells(4).Style.ForeColor = visitorname.ForeColor

        visitordefense.Rows(2).Cells(0).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(2).Cells(1).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(2).Cells(2).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(2).Cells(3).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(2).Cells(4).Style.BackColor = visitorname.BackColor

        visitordefense.Rows(3).Cells(0).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(3).Cells(1).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(3).Cells(2).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(3).Cells(3).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(3).Cells(4).Style.ForeColor = visitorname.ForeColor

        visitordefense.Rows(4).Cells(0).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(4).Cells(1).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(4).Cells(2).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(4).Cells(3).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(4).Cells(4).Style.BackColor = visitorname.BackColor

        visitordefense.Rows(5).Cells(0).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(5).Cells(1).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(5).Cells(2).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(5).Cells(3).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(5).Cells(4).Style.ForeColor = visitorname.ForeColor

        visitordefense.Rows(6).Cells(0).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(6).Cells(1).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(6).Cells(2).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(6).Cells(3).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(6).Cells(4).Style.BackColor = visitorname.BackColor

        visitordefense.Rows(7).Cells(0).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(7).Cells(1).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(7).Cells(2).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(7).Cells(3).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(7).Cells(4).Style.ForeColor = visitorname.ForeColor

        visitordefense.Rows(8).Cells(0).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(8).Cells(1).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(8).Cells(2).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(8).Cells(3).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(8).Cells(4).Style.BackColor = visitorname.BackColor


        visitordefense.Rows(9).Cells(0).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(9).Cells(1).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(9).Cells(2).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(9).Cells(3).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(9).Cells(4).Style.ForeColor = visitorname.ForeColor

        ' The inverse pass for the defence grid. Each of its assignments sets the property the
        ' pass above left unset on that cell, so after both passes every column 0 to 4 cell has
        ' both colours.
        visitordefense.Rows(0).Cells(0).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(0).Cells(1).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(0).Cells(2).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(0).Cells(3).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(0).Cells(4).Style.ForeColor = visitorname.ForeColor

        visitordefense.Rows(1).Cells(0).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(1).Cells(1).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(1).Cells(2).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(1).Cells(3).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(1).Cells(4).Style.BackColor = visitorname.BackColor

        visitordefense.Rows(2).Cells(0).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(2).Cells(1).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(2).Cells(2).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(2).Cells(3).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(2).Cells(4).Style.ForeColor = visitorname.ForeColor

        visitordefense.Rows(3).Cells(0).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(3).Cells(1).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(3).Cells(2).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(3).Cells(3).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(3).Cells(4).Style.BackColor = visitorname.BackColor

        visitordefense.Rows(4).Cells(0).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(4).Cells(1).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(4).Cells(2).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(4).Cells(3).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(4).Cells(4).Style.ForeColor = visitorname.ForeColor

        visitordefense.Rows(5).Cells(0).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(5).Cells(1).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(5).Cells(2).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(5).Cells(3).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(5).Cells(4).Style.BackColor = visitorname.BackColor

        visitordefense.Rows(6).Cells(0).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(6).Cells(1).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(6).Cells(2).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(6).Cells(3).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(6).Cells(4).Style.ForeColor = visitorname.ForeColor

        visitordefense.Rows(7).Cells(0).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(7).Cells(1).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(7).Cells(2).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(7).Cells(3).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(7).Cells(4).Style.BackColor = visitorname.BackColor

        visitordefense.Rows(8).Cells(0).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(8).Cells(1).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(8).Cells(2).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(8).Cells(3).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(8).Cells(4).Style.ForeColor = visitorname.ForeColor

        visitordefense.Rows(9).Cells(0).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(9).Cells(1).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(9).Cells(2).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(9).Cells(3).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(9).Cells(4).Style.BackColor = visitorname.BackColor
        '--------------------------------------------------------------------------------------------------------------------
        visitordefense.Rows(0).Cells(0).Style.SelectionBackColor = visitorname.BackColor
        ' The selection pass that mirrors the first defence normal-colour pass, with the same
        ' checkerboard starting point on row 0.
        visitordefense.Rows(0).Cells(1).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(0).Cells(2).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(0).Cells(3).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(0).Cells(4).Style.SelectionBackColor = visitorname.BackColor

        visitordefense.Rows(1).Cells(0).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(1).Cells(1).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(1).Cells(2).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(1).Cells(3).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(1).Cells(4).Style.SelectionForeColor = visitorname.ForeColor

        visitordefense.Rows(2).Cells(0).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(2).Cells(1).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(2).Cells(2).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(2).Cells(3).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(2).Cells(4).Style.SelectionBackColor = visitorname.BackColor

        visitordefense.Rows(3).Cells(0).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(3).Cells(1).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(3).Cells(2).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(3).Cells(3).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(3).Cells(4).Style.SelectionForeColor = visitorname.ForeColor

        visitordefense.Rows(4).Cells(0).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(4).Cells(1).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(4).Cells(2).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(4).Cells(3).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(4).Cells(4).Style.SelectionBackColor = visitorname.BackColor

        visitordefense.Rows(5).Cells(0).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(5).Cells(1).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(5).Cells(2).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(5).Cells(3).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(5).Cells(4).Style.SelectionForeColor = visitorname.ForeColor

        visitordefense.Rows(6).Cells(0).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(6).Cells(1).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(6).Cells(2).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(6).Cells(3).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(6).Cells(4).Style.SelectionBackColor = visitorname.BackColor

        visitordefense.Rows(7).Cells(0).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(7).Cells(1).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(7).Cells(2).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(7).Cells(3).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(7).Cells(4).Style.SelectionForeColor = visitorname.ForeColor

        visitordefense.Rows(8).Cells(0).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(8).Cells(1).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(8).Cells(2).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(8).Cells(3).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(8).Cells(4).Style.SelectionBackColor = visitorname.BackColor

        visitordefense.Rows(9).Cells(0).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(9).Cells(1).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(9).Cells(2).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(9).Cells(3).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(9).Cells(4).Style.SelectionForeColor = visitorname.ForeColor

        ' The inverse selection pass for defence. After it, every defence cell in columns 0 to 4
        ' has both SelectionForeColor and SelectionBackColor set.
        visitordefense.Rows(0).Cells(0).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(0).Cells(1).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(0).Cells(2).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(0).Cells(3).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(0).Cells(4).Style.SelectionForeColor = visitorname.ForeColor

        visitordefense.Rows(1).Cells(0).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(1).Cells(1).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(1).Cells(2).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(1).Cells(3).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(1).Cells(4).Style.SelectionBackColor = visitorname.BackColor

        visitordefense.Rows(2).Cells(0).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(2).Cells(1).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(2).Cells(2).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(2).Cells(3).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(2).Cells(4).Style.SelectionForeColor = visitorname.ForeColor

        visitordefense.Rows(3).Cells(0).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(3).Cells(1).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(3).Cells(2).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(3).Cells(3).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(3).Cells(4).Style.SelectionBackColor = visitorname.BackColor

        visitordefense.Rows(4).Cells(0).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(4).Cells(1).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(4).Cells(2).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(4).Cells(3).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(4).Cells(4).Style.SelectionForeColor = visitorname.ForeColor

        visitordefense.Rows(5).Cells(0).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(5).Cells(1).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(5).Cells(2).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(5).Cells(3).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(5).Cells(4).Style.SelectionBackColor = visitorname.BackColor

        visitordefense.Rows(6).Cells(0).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(6).Cells(1).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(6).Cells(2).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(6).Cells(3).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(6).Cells(4).Style.SelectionForeColor = visitorname.ForeColor

        visitordefense.Rows(7).Cells(0).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(7).Cells(1).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(7).Cells(2).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(7).Cells(3).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(7).Cells(4).Style.SelectionBackColor = visitorname.BackColor

        visitordefense.Rows(8).Cells(0).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(8).Cells(1).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(8).Cells(2).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(8).Cells(3).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(8).Cells(4).Style.SelectionForeColor = visitorname.ForeColor

        visitordefense.Rows(9).Cells(0).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(9).Cells(1).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(9).Cells(2).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(9).Cells(3).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(9).Cells(4).Style.SelectionBackColor = visitorname.BackColor


        ' Columns 5 and 6 are not part of the checkerboard blocks. They get all four colour
        ' properties in single passes, here and again for the forward grid below.
        visitordefense.Rows(0).Cells(5).Style.SelectionBackColor = visitorname.BackColor
        ' Each of the four runs for this column sets a different property, so their order does not
        ' matter. Removing one leaves that property at the grid's default for column 5 on all ten
        ' rows.
        visitordefense.Rows(1).Cells(5).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(2).Cells(5).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(3).Cells(5).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(4).Cells(5).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(5).Cells(5).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(6).Cells(5).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(7).Cells(5).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(8).Cells(5).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(9).Cells(5).Style.SelectionBackColor = visitorname.BackColor

        visitordefense.Rows(0).Cells(5).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(1).Cells(5).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(2).Cells(5).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(3).Cells(5).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(4).Cells(5).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(5).Cells(5).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(6).Cells(5).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(7).Cells(5).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(8).Cells(5).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(9).Cells(5).Style.SelectionForeColor = visitorname.ForeColor

        visitordefense.Rows(0).Cells(5).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(1).Cells(5).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(2).Cells(5).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(3).Cells(5).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(4).Cells(5).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(5).Cells(5).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(6).Cells(5).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(7).Cells(5).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(8).Cells(5).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(9).Cells(5).Style.BackColor = visitorname.BackColor

        visitordefense.Rows(0).Cells(5).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(1).Cells(5).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(2).Cells(5).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(3).Cells(5).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(4).Cells(5).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(5).Cells(5).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(6).Cells(5).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(7).Cells(5).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(8).Cells(5).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(9).Cells(5).Style.ForeColor = visitorname.ForeColor

        ' Column 6 holds the cbMio values. It is styled even when those values are empty strings,
        ' so a file with fewer than 200 fields still shows this column in the team colours, just
        ' with no text.
        visitordefense.Rows(0).Cells(6).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(1).Cells(6).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(2).Cells(6).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(3).Cells(6).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(4).Cells(6).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(5).Cells(6).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(6).Cells(6).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(7).Cells(6).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(8).Cells(6).Style.SelectionBackColor = visitorname.BackColor
        visitordefense.Rows(9).Cells(6).Style.SelectionBackColor = visitorname.BackColor

        visitordefense.Rows(0).Cells(6).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(1).Cells(6).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(2).Cells(6).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(3).Cells(6).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(4).Cells(6).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(5).Cells(6).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(6).Cells(6).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(7).Cells(6).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(8).Cells(6).Style.SelectionForeColor = visitorname.ForeColor
        visitordefense.Rows(9).Cells(6).Style.SelectionForeColor = visitorname.ForeColor


        visitordefense.Rows(0).Cells(6).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(1).Cells(6).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(2).Cells(6).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(3).Cells(6).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(4).Cells(6).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(5).Cells(6).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(6).Cells(6).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(7).Cells(6).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(8).Cells(6).Style.BackColor = visitorname.BackColor
        visitordefense.Rows(9).Cells(6).Style.BackColor = visitorname.BackColor

        visitordefense.Rows(0).Cells(6).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(1).Cells(6).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(2).Cells(6).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(3).Cells(6).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(4).Cells(6).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(5).Cells(6).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(6).Cells(6).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(7).Cells(6).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(8).Cells(6).Style.ForeColor = visitorname.ForeColor
        visitordefense.Rows(9).Cells(6).Style.ForeColor = visitorname.ForeColor
        '++++++++++++++++++++++++++++++++++++++================++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

        visitoroffense.Rows(0).Cells(5).Style.SelectionBackColor = visitorname.BackColor
        ' Forward column 5 gets the same four per-column runs as the defence grid above. These
        ' assignments need the forward rows to exist already, and they do, since the forward
        ' Rows.Add calls ran before the defence grid was built.
        visitoroffense.Rows(1).Cells(5).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(2).Cells(5).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(3).Cells(5).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(4).Cells(5).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(5).Cells(5).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(6).Cells(5).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(7).Cells(5).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(8).Cells(5).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(9).Cells(5).Style.SelectionBackColor = visitorname.BackColor

        visitoroffense.Rows(0).Cells(5).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(1).Cells(5).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(2).Cells(5).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(3).Cells(5).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(4).Cells(5).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(5).Cells(5).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(6).Cells(5).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(7).Cells(5).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(8).Cells(5).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(9).Cells(5).Style.SelectionForeColor = visitorname.ForeColor

        visitoroffense.Rows(0).Cells(5).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(1).Cells(5).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(2).Cells(5).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(3).Cells(5).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(4).Cells(5).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(5).Cells(5).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(6).Cells(5).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(7).Cells(5).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(8).Cells(5).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(9).Cells(5).Style.BackColor = visitorname.BackColor

        visitoroffense.Rows(0).Cells(5).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(1).Cells(5).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(2).Cells(5).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(3).Cells(5).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(4).Cells(5).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(5).Cells(5).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(6).Cells(5).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(7).Cells(5).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(8).Cells(5).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(9).Cells(5).Style.ForeColor = visitorname.ForeColor

        ' Forward column 6 holds cbMio0 to cbMio9, which come from fields 167 to 176 when the file
        ' has 200 or more fields. Below that count they are empty, but they get the same four
        ' colour properties as column 5.
        visitoroffense.Rows(0).Cells(6).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(1).Cells(6).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(2).Cells(6).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(3).Cells(6).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(4).Cells(6).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(5).Cells(6).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(6).Cells(6).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(7).Cells(6).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(8).Cells(6).Style.SelectionBackColor = visitorname.BackColor
        visitoroffense.Rows(9).Cells(6).Style.SelectionBackColor = visitorname.BackColor

        visitoroffense.Rows(0).Cells(6).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(1).Cells(6).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(2).Cells(6).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(3).Cells(6).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(4).Cells(6).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(5).Cells(6).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(6).Cells(6).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(7).Cells(6).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(8).Cells(6).Style.SelectionForeColor = visitorname.ForeColor
        visitoroffense.Rows(9).Cells(6).Style.SelectionForeColor = visitorname.ForeColor

        visitoroffense.Rows(0).Cells(6).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(1).Cells(6).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(2).Cells(6).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(3).Cells(6).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(4).Cells(6).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(5).Cells(6).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(6).Cells(6).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(7).Cells(6).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(8).Cells(6).Style.BackColor = visitorname.BackColor
        visitoroffense.Rows(9).Cells(6).Style.BackColor = visitorname.BackColor

        visitoroffense.Rows(0).Cells(6).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(1).Cells(6).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(2).Cells(6).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(3).Cells(6).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(4).Cells(6).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(5).Cells(6).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(6).Cells(6).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(7).Cells(6).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(8).Cells(6).Style.ForeColor = visitorname.ForeColor
        visitoroffense.Rows(9).Cells(6).Style.ForeColor = visitorname.ForeColor

        visitorgoalie.ClearSelection()


        ' Goalie row i reads 123 + 2*i, then the fixed "G", then 151 + i, then 124 + 2*i, then
        ' cbMio(20 + i). Fields 129, 130 and 154 to 166 are not read by this handler.
        Dim object20() As String = New String() {
        vraw(123), "G", vraw(151), vraw(124), cbMio20}
        ' Goalie row 0 holds field 123, the literal "G", field 151, field 124 and cbMio20, which
        ' is field 187 in a long file. The "G" is the same text in all three goalie rows and never
        ' comes from the file.
        visitorgoalie.Rows.Add(object20)


        Dim object21() As String = New String() {
        vraw(125), "G", vraw(152), vraw(126), cbMio21}
        ' Row 1 uses the formula with i = 1: 123 + 2 = 125 for the first cell, 151 + 1 = 152 for
        ' the third, 124 + 2 = 126 for the fourth, then cbMio21.
        visitorgoalie.Rows.Add(object21)

        Dim object22() As String = New String() {
        vraw(127), "G", vraw(153), vraw(128), cbMio22}
        ' Row 2 ends the goalie data with fields 127, 128 and 153 and cbMio22, which is field 189
        ' in a long file. Goalie data covers fields 123 to 128 and 151 to 153. Only these three
        ' rows are added, so the styling below stops at Rows(2).
        visitorgoalie.Rows.Add(object22)
        ' The goalie grid gets all four colour properties set directly for columns 0 to 4, with no
        ' checkerboard pass.
        visitorgoalie.Rows(0).Cells(0).Style.SelectionForeColor = visitorname.ForeColor
        ' Columns 0 and 1 are styled cell by cell, with all four colour properties set on each.
        ' Column 1 is the fixed "G" cell, so it is coloured like the data cells around it.
        visitorgoalie.Rows(0).Cells(0).Style.SelectionBackColor = visitorname.BackColor
        visitorgoalie.Rows(0).Cells(1).Style.SelectionForeColor = visitorname.ForeColor
        visitorgoalie.Rows(0).Cells(1).Style.SelectionBackColor = visitorname.BackColor
        visitorgoalie.Rows(2).Cells(0).Style.SelectionForeColor = visitorname.ForeColor
        visitorgoalie.Rows(2).Cells(0).Style.SelectionBackColor = visitorname.BackColor
        visitorgoalie.Rows(2).Cells(1).Style.SelectionForeColor = visitorname.ForeColor
        visitorgoalie.Rows(2).Cells(1).Style.SelectionBackColor = visitorname.BackColor
        visitorgoalie.Rows(1).Cells(0).Style.SelectionForeColor = visitorname.ForeColor
        visitorgoalie.Rows(1).Cells(0).Style.SelectionBackColor = visitorname.BackColor
        visitorgoalie.Rows(1).Cells(1).Style.SelectionForeColor = visitorname.ForeColor
        visitorgoalie.Rows(1).Cells(1).Style.SelectionBackColor = visitorname.BackColor
        visitorgoalie.Rows(0).Cells(0).Style.ForeColor = visitorname.ForeColor
        visitorgoalie.Rows(0).Cells(0).Style.BackColor = visitorname.BackColor
        visitorgoalie.Rows(0).Cells(1).Style.ForeColor = visitorname.ForeColor
        visitorgoalie.Rows(0).Cells(1).Style.BackColor = visitorname.BackColor
        visitorgoalie.Rows(1).Cells(0).Style.ForeColor = visitorname.ForeColor
        visitorgoalie.Rows(1).Cells(0).Style.BackColor = visitorname.BackColor
        visitorgoalie.Rows(1).Cells(1).Style.ForeColor = visitorname.ForeColor
        visitorgoalie.Rows(1).Cells(1).Style.BackColor = visitorname.BackColor
        visitorgoalie.Rows(2).Cells(0).Style.ForeColor = visitorname.ForeColor
        visitorgoalie.Rows(2).Cells(0).Style.BackColor = visitorname.BackColor
        visitorgoalie.Rows(2).Cells(1).Style.ForeColor = visitorname.ForeColor
        visitorgoalie.Rows(2).Cells(1).Style.BackColor = visitorname.BackColor
        ' From column 2 on, the styling goes property by property, each one set on rows 2, 1 and 0
        ' in that order. No assignment here reads a value another one writes, so the order within
        ' the column makes no difference to the result.
        visitorgoalie.Rows(2).Cells(2).Style.BackColor = visitorname.BackColor
        visitorgoalie.Rows(1).Cells(2).Style.BackColor = visitorname.BackColor
        visitorgoalie.Rows(0).Cells(2).Style.BackColor = visitorname.BackColor
        visitorgoalie.Rows(2).Cells(2).Style.ForeColor = visitorname.ForeColor
        visitorgoalie.Rows(1).Cells(2).Style.ForeColor = visitorname.ForeColor
        visitorgoalie.Rows(0).Cells(2).Style.ForeColor = visitorname.ForeColor
        visitorgoalie.Rows(2).Cells(2).Style.SelectionBackColor = visitorname.BackColor
        visitorgoalie.Rows(1).Cells(2).Style.SelectionBackColor = visitorname.BackColor
        visitorgoalie.Rows(0).Cells(2).Style.SelectionBackColor = visitorname.BackColor
        visitorgoalie.Rows(2).Cells(2).Style.SelectionForeColor = visitorname.ForeColor
        visitorgoalie.Rows(1).Cells(2).Style.SelectionForeColor = visitorname.ForeColor
        visitorgoalie.Rows(0).Cells(2).Style.SelectionForeColor = visitorname.ForeColor
        ' Column 3 holds fields 124, 126 and 128, one per goalie. It gets the same four properties
        ' as column 2.
        visitorgoalie.Rows(2).Cells(3).Style.BackColor = visitorname.BackColor
        visitorgoalie.Rows(1).Cells(3).Style.BackColor = visitorname.BackColor
        visitorgoalie.Rows(0).Cells(3).Style.BackColor = visitorname.BackColor
        visitorgoalie.Rows(2).Cells(3).Style.ForeColor = visitorname.ForeColor
        visitorgoalie.Rows(1).Cells(3).Style.ForeColor = visitorname.ForeColor
        visitorgoalie.Rows(0).Cells(3).Style.ForeColor = visitorname.ForeColor
        visitorgoalie.Rows(2).Cells(3).Style.SelectionBackColor = visitorname.BackColor
        visitorgoalie.Rows(1).Cells(3).Style.SelectionBackColor = visitorname.BackColor
        visitorgoalie.Rows(0).Cells(3).Style.SelectionBackColor = visitorname.BackColor
        visitorgoalie.Rows(2).Cells(3).Style.SelectionForeColor = visitorname.ForeColor
        visitorgoalie.Rows(1).Cells(3).Style.SelectionForeColor = visitorname.ForeColor
        visitorgoalie.Rows(0).Cells(3).Style.SelectionForeColor = visitorname.ForeColor
        ' Column 4 holds cbMio20 to cbMio22 and is the last goalie column. It gets the four colour
        ' properties in the same way as columns 5 and 6 of the skater grids, so it is coloured
        ' even when a short file leaves it blank.
        visitorgoalie.Rows(2).Cells(4).Style.BackColor = visitorname.BackColor
        visitorgoalie.Rows(1).Cells(4).Style.BackColor = visitorname.BackColor
        visitorgoalie.Rows(0).Cells(4).Style.BackColor = visitorname.BackColor
        visitorgoalie.Rows(2).Cells(4).Style.ForeColor = visitorname.ForeColor
        visitorgoalie.Rows(1).Cells(4).Style.ForeColor = visitorname.ForeColor
        visitorgoalie.Rows(0).Cells(4).Style.ForeColor = visitorname.ForeColor
        visitorgoalie.Rows(2).Cells(4).Style.SelectionBackColor = visitorname.BackColor
        visitorgoalie.Rows(1).Cells(4).Style.SelectionBackColor = visitorname.BackColor
        visitorgoalie.Rows(0).Cells(4).Style.SelectionBackColor = visitorname.BackColor
        visitorgoalie.Rows(2).Cells(4).Style.SelectionForeColor = visitorname.ForeColor
        visitorgoalie.Rows(1).Cells(4).Style.SelectionForeColor = visitorname.ForeColor
        visitorgoalie.Rows(0).Cells(4).Style.SelectionForeColor = visitorname.ForeColor
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        visitorname.Visible = True
        ' These Visible settings come after every row and style is in place. If a field index
        ' throws earlier, for a file of fewer than 154 fields, these lines are not reached.
        visitorlocale.Visible = True

        visitordefense.Visible = True
        visitorgoalie.Visible = True
        visitoroffense.Visible = True
        ' Label3 is made visible here, but this handler never changes its text.
        Label3.Visible = True
        ' vraw(4) is shown as it stands, with no check that it is a number.
        Label2.Text = "(" & vraw(4) & " games)"
        ' Field 4 is joined into the text as it stands. For example, a field reading "82" makes
        ' the label show "(82 games)".
        Label2.Visible = True
        ' The names are read back from column 0 of the rows just added, so they match fields 23 +
        ' 5*i, 73 + 5*i and 123 + 2*i. Rows 0 to 9 exist only because ten rows were added to each
        ' skater grid above.
        voname0.Text = visitoroffense.Rows(0).Cells(0).Value
        ' A cell's Value is an Object holding the string placed in the row array. Assigning it to
        ' Text relies on implicit conversion to String, which Visual Basic allows only with Option
        ' Strict off. voname1 therefore shows field 28, the first cell of forward row 1.
        voname1.Text = visitoroffense.Rows(1).Cells(0).Value
        voname2.Text = visitoroffense.Rows(2).Cells(0).Value
        voname3.Text = visitoroffense.Rows(3).Cells(0).Value
        voname4.Text = visitoroffense.Rows(4).Cells(0).Value
        voname5.Text = visitoroffense.Rows(5).Cells(0).Value
        voname6.Text = visitoroffense.Rows(6).Cells(0).Value
        voname7.Text = visitoroffense.Rows(7).Cells(0).Value
        voname8.Text = visitoroffense.Rows(8).Cells(0).Value
        voname9.Text = visitoroffense.Rows(9).Cells(0).Value
        ' Defence names come from fields 73, 78 and so on up to 118, one every five fields.
        ' vdname0 shows field 73.
        vdname0.Text = visitordefense.Rows(0).Cells(0).Value
        vdname1.Text = visitordefense.Rows(1).Cells(0).Value
        vdname2.Text = visitordefense.Rows(2).Cells(0).Value
        vdname3.Text = visitordefense.Rows(3).Cells(0).Value
        vdname4.Text = visitordefense.Rows(4).Cells(0).Value
        vdname5.Text = visitordefense.Rows(5).Cells(0).Value
        vdname6.Text = visitordefense.Rows(6).Cells(0).Value
        vdname7.Text = visitordefense.Rows(7).Cells(0).Value
        vdname8.Text = visitordefense.Rows(8).Cells(0).Value
        vdname9.Text = visitordefense.Rows(9).Cells(0).Value
        ' Goalie names come from fields 123, 125 and 127, the first cell of each goalie row.
        vgname0.Text = visitorgoalie.Rows(0).Cells(0).Value
        vgname1.Text = visitorgoalie.Rows(1).Cells(0).Value
        vgname2.Text = visitorgoalie.Rows(2).Cells(0).Value
        ' These labels are reused from one load to the next. Blanking them keeps stats from a team
        ' shown earlier from sitting next to the new names.
        voGP0.Text = ""
        ' Forward rows are blanked with a fixed pattern of six labels each: GP, G, PIM, PLUS, PTS
        ' and SH, for rows 0 to 9. The handler never fills these labels, so after a load they stay
        ' empty until other code sets them.
        voG0.Text = ""
        voPIM0.Text = ""
        voPLUS0.Text = ""
        voPTS0.Text = ""
        voSH0.Text = ""
        ' Row 1 gets the same six labels as row 0. The pattern repeats unchanged through row 9.
        voGP1.Text = ""
        voG1.Text = ""
        voPIM1.Text = ""
        voPLUS1.Text = ""
        voPTS1.Text = ""
        voSH1.Text = ""
        voGP2.Text = ""
        voG2.Text = ""
        voPIM2.Text = ""
        voPLUS2.Text = ""
        voPTS2.Text = ""
        voSH2.Text = ""
        voGP3.Text = ""
        voG3.Text = ""
        voPIM3.Text = ""
        voPLUS3.Text = ""
        voPTS3.Text = ""
        voSH3.Text = ""
        voGP4.Text = ""
        voG4.Text = ""
        voPIM4.Text = ""
        voPLUS4.Text = ""
        voPTS4.Text = ""
        voSH4.Text = ""
        voGP5.Text = ""
        voG5.Text = ""
        voPIM5.Text = ""
        voPLUS5.Text = ""
        voPTS5.Text = ""
        voSH5.Text = ""
        voGP6.Text = ""
        voG6.Text = ""
        voPIM6.Text = ""
        voPLUS6.Text = ""
        voPTS6.Text = ""
        voSH6.Text = ""
        voGP7.Text = ""
        voG7.Text = ""
        voPIM7.Text = ""
        voPLUS7.Text = ""
        voPTS7.Text = ""
        voSH7.Text = ""
        voGP8.Text = ""
        voG8.Text = ""
        voPIM8.Text = ""
        voPLUS8.Text = ""
        voPTS8.Text = ""
        voSH8.Text = ""
        voGP9.Text = ""
        voG9.Text = ""
        voPIM9.Text = ""
        voPLUS9.Text = ""
        voPTS9.Text = ""
        voSH9.Text = ""

        ' Defence rows use the same six labels for rows 0 to 9, with the vd prefix in place of vo.
        vdGP0.Text = ""
        vdG0.Text = ""
        vdPIM0.Text = ""
        vdPLUS0.Text = ""
        vdPTS0.Text = ""
        vdSH0.Text = ""
        vdGP1.Text = ""
        vdG1.Text = ""
        vdPIM1.Text = ""
        vdPLUS1.Text = ""
        vdPTS1.Text = ""
        vdSH1.Text = ""
        vdGP2.Text = ""
        vdG2.Text = ""
        vdPIM2.Text = ""
        vdPLUS2.Text = ""
        vdPTS2.Text = ""
        vdSH2.Text = ""
        vdGP3.Text = ""
        vdG3.Text = ""
        vdPIM3.Text = ""
        vdPLUS3.Text = ""
        vdPTS3.Text = ""
        vdSH3.Text = ""
        vdGP4.Text = ""
        vdG4.Text = ""
        vdPIM4.Text = ""
        vdPLUS4.Text = ""
        vdPTS4.Text = ""
        vdSH4.Text = ""
        vdGP5.Text = ""
        vdG5.Text = ""
        vdPIM5.Text = ""
        vdPLUS5.Text = ""
        vdPTS5.Text = ""
        vdSH5.Text = ""
        vdGP6.Text = ""
        vdG6.Text = ""
        vdPIM6.Text = ""
        vdPLUS6.Text = ""
        vdPTS6.Text = ""
        vdSH6.Text = ""
        vdGP7.Text = ""
        vdG7.Text = ""
        vdPIM7.Text = ""
        vdPLUS7.Text = ""
        vdPTS7.Text = ""
        vdSH7.Text = ""
        vdGP8.Text = ""
        vdG8.Text = ""
        vdPIM8.Text = ""
        vdPLUS8.Text = ""
        vdPTS8.Text = ""
        vdSH8.Text = ""
        vdGP9.Text = ""
        vdG9.Text = ""
        vdPIM9.Text = ""
        vdPLUS9.Text = ""
        vdPTS9.Text = ""
        vdSH9.Text = ""
        ' Goalie rows get three labels each, SV, GP and SH, for rows 0 to 2. That matches the
        ' three rows in the goalie grid.
        vgSV0.Text = ""
        vgGP0.Text = ""
        vgSH0.Text = ""
        vgSV1.Text = ""
        vgGP1.Text = ""
        vgSH1.Text = ""
        vgSV2.Text = ""
        vgGP2.Text = ""
        vgSH2.Text = ""

        ' Panel2 and Panel3 are hidden at the end of each load that gets this far. Nothing in this
        ' handler shows them again.
        Panel2.Visible = False
        Panel3.Visible = False

            Else
            End If


        End If
        ' This call sits outside both checks, so it also runs when the dialog is cancelled or the
        ' file is skipped.
        CheckForBlanks()
    End Sub

End Class
