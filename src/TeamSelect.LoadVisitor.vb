' Loads a visitor team from a comma-separated .pelnorix file the user picks and paints it onto
' this form. Button1_Click reads the whole file into one string and splits it into the form-level
' array vraw. It then fills three grids (offense, defense, goalies), the name and locale labels
' and the goalie labels from fixed positions in that array. The team's two colours are set on
' visitorname first, and every grid cell then copies them from there, so the colour lines must run
' before the styling passes. Last, it marks empty roster slots in vostatus, vdstatus and vgstatus
' and hides the visitor controls if the roster is too thin to play.
Imports System.IO
Imports System.Drawing.Imaging

Partial Public Class TeamSelect
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when Button1 is clicked. Every read of vraw below uses a fixed index with no length
    ''' check outside the third-jersey test. The highest such index is 130, so the file must supply
    ''' at least 131 comma-separated fields or an IndexOutOfRangeException ends the handler after
    ''' some controls have already changed. Besides the form's controls, it writes vraw,
    ''' vthirdjersey, the three status arrays and the InitialVisitor setting.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Starts empty because each line read below is appended to it.
        Dim myString As String = ""
        OpenFileDialog1.Title = "Please Select a Team"
        ' Clearing FileName matters here: if the user cancels, FileName stays empty, File.Exists
        ' returns False for it below, and the handler ends without touching the form.
        OpenFileDialog1.FileName = ""
        ' Opens in the folder of the last visitor team chosen; that folder is written back to this
        ' same setting once an existing file is picked.
        OpenFileDialog1.InitialDirectory = My.Settings.InitialVisitor
        OpenFileDialog1.Filter = "PELNORIX Hockey Team Files (.pelnorix) | *.pelnorix"
        ' The dialog's return value is not inspected; a cancel is caught instead by the empty
        ' FileName and the File.Exists test that follows.
        OpenFileDialog1.ShowDialog()
        Dim selectedFileName As String = OpenFileDialog1.FileName
        ' Only an existing file gets past this test, and everything below, including saving the
        ' start folder, depends on it.
        If File.Exists(selectedFileName) Then
            Dim extension As String = Path.GetExtension(selectedFileName).ToLowerInvariant()
            Dim folder As String = Path.GetDirectoryName(OpenFileDialog1.FileName)
            ' The folder is stored before the extension is checked, so a typed-in file with
            ' another extension still moves the dialog's start folder. Save writes the setting to
            ' the user settings store, so the next run of the program also opens there.
            My.Settings.InitialVisitor = folder
            My.Settings.Save()
            ' The extension is lowered first, matching the dialog filter, so a file ending in
            ' ".PELNORIX" loads the same as one ending in ".pelnorix".
            If extension = ".pelnorix" Then
                ' The reader reads the file to its end and is closed before any parsing starts, so
                ' all later steps work on the in-memory string only.
                Dim objReader1 As New System.IO.StreamReader(selectedFileName)

                If File.Exists(selectedFileName) Then

                    ' Peek returns -1 once the stream is exhausted. ReadLine drops each line break
                    ' and nothing is put in its place, so lines are glued together: a line ending
                    ' in "ab" followed by one starting "cd," yields the single field "abcd".
                    ' Commas alone separate fields, so a record spread over several lines needs
                    ' each line to end with a comma.
                    Do While objReader1.Peek() <> -1
                        myString = myString & objReader1.ReadLine()
                    Loop
                    ' Label1 shows the whole raw record as one joined string, line breaks removed.
                    Label1.Text = myString
                    objReader1.Close()
                Else
                    MsgBox("File Does Not Exist")
                End If
                Dim i As Integer = 0
                ' Clearing the grids first means loading a second team replaces the rows instead
                ' of appending ten more below the old ones, which would move every row index the
                ' status loops rely on.
                visitoroffense.Rows.Clear()
                visitorgoalie.Rows.Clear()
                visitordefense.Rows.Clear()

                Dim vteamfile As String
                vteamfile = myString
                ' vraw belongs to the form rather than this method, so the split fields outlive
                ' the handler. Splitting is on bare commas with no quoting or trimming: a comma
                ' inside a name shifts every later index by one, and a leading space stays part of
                ' its field. An empty file gives a single empty field, so the read of vraw(5)
                ' below throws because only index 0 exists.
                vraw = myString.Split(",")

                '====================================================================================================VISITOR VISUALS======================================================================================================================
                i = 0
                ' The loop body is empty; it only leaves i one past the last index, which equals
                ' the number of fields. For a 160-field file UBound is 159 and i ends at 160.
                For i = 0 To UBound(vraw)
                Next i
                ' The third-jersey field is index 157, and the test asks for more than 158 fields.
                ' With 160 fields i is 160, vraw(157) is examined, and any value other than "x"
                ' turns vthirdjersey on. With exactly 158 fields i is 158, the test is not met and
                ' vthirdjersey is False; shorter files also get False.
                If i > 158 Then
                    ' The comparison is against the exact string "x", so a value such as " x" with
                    ' a leading space does not match and counts as a third jersey.
                    If vraw(157) = "x" Then
                        vthirdjersey = False
                    Else
                        vthirdjersey = True
                    End If
                Else
                    vthirdjersey = False
                End If
                ' VJersey is shown as soon as a file is parsed; the roster check near the end
                ' hides it again if the team is rejected.
                Me.VJersey.Text = "V Jersey"
                Me.VJersey.Visible = True
                ' Field 0 is the team name and field 2 the locale; fields 1, 3 and 4 are not read
                ' by this handler, nor are 14 to 22.
                Me.visitorname.Text = vraw(0)
                Me.visitoroffense.Rows.Clear()
                Me.visitorgoalie.Rows.Clear()
                Me.visitordefense.Rows.Clear()
                ' Fields 5 to 7 give the foreground red, green and blue, and fields 8 to 10 the
                ' background. The strings are converted to Integer implicitly, so each must be a
                ' whole number from 0 to 255: "12","40","200" gives the colour (12, 40, 200),
                ' while "abc" throws in the conversion and "300" throws in FromArgb. These two
                ' colours on visitorname are the source every later styling line copies from.
                Me.visitorname.ForeColor = Color.FromArgb(vraw(5), vraw(6), vraw(7))
                Me.visitorname.BackColor = Color.FromArgb(vraw(8), vraw(9), vraw(10))
                ' Refresh repaints the label at once instead of waiting for the next paint cycle,
                ' so the new colours show while the rest of the handler is still running.
                Me.visitorname.Refresh()
                Me.visitorlocale.Text = vraw(2)
                ' Fields 11 to 13 give a third colour, used only as Label2's background and copied
                ' to Label16; no grid cell uses it.
                Me.Label2.BackColor = Color.FromArgb(vraw(11), vraw(12), vraw(13))
                Me.Label2.Refresh()
                Me.Label16.BackColor = Me.Label2.BackColor
                Me.visitorlocale.Refresh()

                ' Row height and sizing rules go on each grid's template before any Rows.Add call,
                ' since every new row is built from the template. Setting them after the adds
                ' would leave the rows just created at their former height.
                Me.visitoroffense.AllowUserToResizeRows = False
                Me.visitoroffense.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
                Me.visitoroffense.RowTemplate.Height = 15
                Me.visitordefense.AllowUserToResizeRows = False
                Me.visitordefense.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
                Me.visitordefense.RowTemplate.Height = 15
                Me.visitorgoalie.AllowUserToResizeRows = False
                Me.visitorgoalie.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
                Me.visitorgoalie.RowTemplate.Height = 15


                ' Five-slot buffer reused for every offense row. Row r takes fields 23+5r to
                ' 27+5r: row 0 takes 23 to 27, row 3 takes 38 to 42 and row 9 takes 68 to 72.
                ' Column 0 of each row is the value the out-status loop later tests for a blank.
                Dim visitortrial3(4) As String
                'offense table
                visitortrial3(0) = vraw(23)
                visitortrial3(1) = vraw(24)
                visitortrial3(2) = vraw(25)
                visitortrial3(3) = vraw(26)
                visitortrial3(4) = vraw(27)
                ' Each Rows.Add hands the buffer's five strings to a new row's cells in column
                ' order, after which the buffer is overwritten with the next row's fields.
                Me.visitoroffense.Rows.Add(visitortrial3)
                visitortrial3(0) = vraw(28)
                visitortrial3(1) = vraw(29)
                visitortrial3(2) = vraw(30)
                visitortrial3(3) = vraw(31)
                visitortrial3(4) = vraw(32)
                Me.visitoroffense.Rows.Add(visitortrial3)
                visitortrial3(0) = vraw(33)
                visitortrial3(1) = vraw(34)
                visitortrial3(2) = vraw(35)
                visitortrial3(3) = vraw(36)
                visitortrial3(4) = vraw(37)
                Me.visitoroffense.Rows.Add(visitortrial3)
                visitortrial3(0) = vraw(38)
                visitortrial3(1) = vraw(39)
                visitortrial3(2) = vraw(40)
                visitortrial3(3) = vraw(41)
                visitortrial3(4) = vraw(42)
                Me.visitoroffense.Rows.Add(visitortrial3)
                visitortrial3(0) = vraw(43)
                visitortrial3(1) = vraw(44)
                visitortrial3(2) = vraw(45)
                visitortrial3(3) = vraw(46)
                visitortrial3(4) = vraw(47)
                Me.visitoroffense.Rows.Add(visitortrial3)
                visitortrial3(0) = vraw(48)
                visitortrial3(1) = vraw(49)
                visitortrial3(2) = vraw(50)
                visitortrial3(3) = vraw(51)
                visitortrial3(4) = vraw(52)
                Me.visitoroffense.Rows.Add(visitortrial3)
                visitortrial3(0) = vraw(53)
                visitortrial3(1) = vraw(54)
                visitortrial3(2) = vraw(55)
                visitortrial3(3) = vraw(56)
                visitortrial3(4) = vraw(57)
                Me.visitoroffense.Rows.Add(visitortrial3)
                visitortrial3(0) = vraw(58)
                visitortrial3(1) = vraw(59)
                visitortrial3(2) = vraw(60)
                visitortrial3(3) = vraw(61)
                visitortrial3(4) = vraw(62)
                Me.visitoroffense.Rows.Add(visitortrial3)
                visitortrial3(0) = vraw(63)
                visitortrial3(1) = vraw(64)
                visitortrial3(2) = vraw(65)
                visitortrial3(3) = vraw(66)
                visitortrial3(4) = vraw(67)
                Me.visitoroffense.Rows.Add(visitortrial3)
                visitortrial3(0) = vraw(68)
                visitortrial3(1) = vraw(69)
                visitortrial3(2) = vraw(70)
                visitortrial3(3) = vraw(71)
                visitortrial3(4) = vraw(72)
                Me.visitoroffense.Rows.Add(visitortrial3)
                ' The grid indexer is (column, row), so (1, 0) is the second column of the first
                ' row. This first pass sets alternating cells: in even rows the even columns get
                ' the background and the odd columns the foreground, and odd rows flip that. On
                ' its own it would leave a checkerboard where each cell has only one of the two
                ' team colours.
                visitoroffense(0, 0).Style.BackColor = Me.visitorname.BackColor
                visitoroffense(1, 0).Style.ForeColor = Me.visitorname.ForeColor
                visitoroffense(2, 0).Style.BackColor = Me.visitorname.BackColor
                visitoroffense(3, 0).Style.ForeColor = Me.visitorname.ForeColor
                visitoroffense(4, 0).Style.BackColor = Me.visitorname.BackColor

                visitoroffense(0, 1).Style.ForeColor = Me.visitorname.ForeColor
                visitoroffense(1, 1).Style.BackColor = Me.visitorname.BackColor
                visitoroffense(2, 1).Style.ForeColor = Me.visitorname.ForeColor
                visitoroffense(3, 1).Style.BackColor = Me.visitorname.BackColor
                visitoroffense(4, 1).Style.ForeColor = Me.visitorname.ForeColor

                visitoroffense(0, 2).Style.BackColor = Me.visitorname.BackColor
                visitoroffense(1, 2).Style.ForeColor = Me.visitorname.ForeColor
                visitoroffense(2, 2).Style.BackColor = Me.visitorname.BackColor
                visitoroffense(3, 2).Style.ForeColor = Me.visitorname.ForeColor
                visitoroffense(4, 2).Style.BackColor = Me.visitorname.BackColor

                visitoroffense(0, 3).Style.ForeColor = Me.visitorname.ForeColor
                visitoroffense(1, 3).Style.BackColor = Me.visitorname.BackColor
                visitoroffense(2, 3).Style.ForeColor = Me.visitorname.ForeColor
                visitoroffense(3, 3).Style.BackColor = Me.visitorname.BackColor
                visitoroffense(4, 3).Style.ForeColor = Me.visitorname.ForeColor

                visitoroffense(0, 4).Style.BackColor = Me.visitorname.BackColor
                visitoroffense(1, 4).Style.ForeColor = Me.visitorname.ForeColor
                visitoroffense(2, 4).Style.BackColor = Me.visitorname.BackColor
                visitoroffense(3, 4).Style.ForeColor = Me.visitorname.ForeColor
                visitoroffense(4, 4).Style.BackColor = Me.visitorname.BackColor

                visitoroffense(0, 5).Style.ForeColor = Me.visitorname.ForeColor
                visitoroffense(1, 5).Style.BackColor = Me.visitorname.BackColor
                visitoroffense(2, 5).Style.ForeColor = Me.visitorname.ForeColor
                visitoroffense(3, 5).Style.BackColor = Me.visitorname.BackColor
                visitoroffense(4, 5).Style.ForeColor = Me.visitorname.ForeColor

                visitoroffense(0, 6).Style.BackColor = Me.visitorname.BackColor
                visitoroffense(1, 6).Style.ForeColor = Me.visitorname.ForeColor
                visitoroffense(2, 6).Style.BackColor = Me.visitorname.BackColor
                visitoroffense(3, 6).Style.ForeColor = Me.visitorname.ForeColor
                visitoroffense(4, 6).Style.BackColor = Me.visitorname.BackColor

                visitoroffense(0, 7).Style.ForeColor = Me.visitorname.ForeColor
                visitoroffense(1, 7).Style.BackColor = Me.visitorname.BackColor
                visitoroffense(2, 7).Style.ForeColor = Me.visitorname.ForeColor
                visitoroffense(3, 7).Style.BackColor = Me.visitorname.BackColor
                visitoroffense(4, 7).Style.ForeColor = Me.visitorname.ForeColor

                visitoroffense(0, 8).Style.BackColor = Me.visitorname.BackColor
                visitoroffense(1, 8).Style.ForeColor = Me.visitorname.ForeColor
                visitoroffense(2, 8).Style.BackColor = Me.visitorname.BackColor
                visitoroffense(3, 8).Style.ForeColor = Me.visitorname.ForeColor
                visitoroffense(4, 8).Style.BackColor = Me.visitorname.BackColor

                visitoroffense(0, 9).Style.ForeColor = Me.visitorname.ForeColor
                visitoroffense(1, 9).Style.BackColor = Me.visitorname.BackColor
                visitoroffense(2, 9).Style.ForeColor = Me.visitorname.ForeColor
                visitoroffense(3, 9).Style.BackColor = Me.visitorname.BackColor
                visitoroffense(4, 9).Style.ForeColor = Me.visitorname.ForeColor

                ' VISITOR STYLE
                visitoroffense(0, 0).Style.ForeColor = Me.visitorname.ForeColor
                ' This pass sets exactly the property each cell missed in the pass above, so after
                ' both passes every one of the 50 offense cells carries both team colours. For
                ' example cell (2, 3) got its foreground in the first pass and gets its background
                ' here. Removing either pass brings the checkerboard back.
                visitoroffense(1, 0).Style.BackColor = Me.visitorname.BackColor
                visitoroffense(2, 0).Style.ForeColor = Me.visitorname.ForeColor
                visitoroffense(3, 0).Style.BackColor = Me.visitorname.BackColor
                visitoroffense(4, 0).Style.ForeColor = Me.visitorname.ForeColor

                visitoroffense(0, 1).Style.BackColor = Me.visitorname.BackColor
                visitoroffense(1, 1).Style.ForeColor = Me.visitorname.ForeColor
                visitoroffense(2, 1).Style.BackColor = Me.visitorname.BackColor
                visitoroffense(3, 1).Style.ForeColor = Me.visitorname.ForeColor
                visitoroffense(4, 1).Style.BackColor = Me.visitorname.BackColor

                visitoroffense(0, 2).Style.ForeColor = Me.visitorname.ForeColor
                visitoroffense(1, 2).Style.BackColor = Me.visitorname.BackColor
                visitoroffense(2, 2).Style.ForeColor = Me.visitorname.ForeColor
                visitoroffense(3, 2).Style.BackColor = Me.visitorname.BackColor
                visitoroffense(4, 2).Style.ForeColor = Me.visitorname.ForeColor

                visitoroffense(0, 3).Style.BackColor = Me.visitorname.BackColor
                visitoroffense(1, 3).Style.ForeColor = Me.visitorname.ForeColor
                visitoroffense(2, 3).Style.BackColor = Me.visitorname.BackColor
                visitoroffense(3, 3).Style.ForeColor = Me.visitorname.ForeColor
                visitoroffense(4, 3).Style.BackColor = Me.visitorname.BackColor

                visitoroffense(0, 4).Style.ForeColor = Me.visitorname.ForeColor
                visitoroffense(1, 4).Style.BackColor = Me.visitorname.BackColor
                visitoroffense(2, 4).Style.ForeColor = Me.visitorname.ForeColor
                visitoroffense(3, 4).Style.BackColor = Me.visitorname.BackColor
                visitoroffense(4, 4).Style.ForeColor = Me.visitorname.ForeColor

                visitoroffense(0, 5).Style.BackColor = Me.visitorname.BackColor
                visitoroffense(1, 5).Style.ForeColor = Me.visitorname.ForeColor
                visitoroffense(2, 5).Style.BackColor = Me.visitorname.BackColor
                visitoroffense(3, 5).Style.ForeColor = Me.visitorname.ForeColor
                visitoroffense(4, 5).Style.BackColor = Me.visitorname.BackColor

                visitoroffense(0, 6).Style.ForeColor = Me.visitorname.ForeColor
                visitoroffense(1, 6).Style.BackColor = Me.visitorname.BackColor
                visitoroffense(2, 6).Style.ForeColor = Me.visitorname.ForeColor
                visitoroffense(3, 6).Style.BackColor = Me.visitorname.BackColor
                visitoroffense(4, 6).Style.ForeColor = Me.visitorname.ForeColor

                visitoroffense(0, 7).Style.BackColor = Me.visitorname.BackColor
                visitoroffense(1, 7).Style.ForeColor = Me.visitorname.ForeColor
                visitoroffense(2, 7).Style.BackColor = Me.visitorname.BackColor
                visitoroffense(3, 7).Style.ForeColor = Me.visitorname.ForeColor
                visitoroffense(4, 7).Style.BackColor = Me.visitorname.BackColor

                visitoroffense(0, 8).Style.ForeColor = Me.visitorname.ForeColor
                visitoroffense(1, 8).Style.BackColor = Me.visitorname.BackColor
                visitoroffense(2, 8).Style.ForeColor = Me.visitorname.ForeColor
                visitoroffense(3, 8).Style.BackColor = Me.visitorname.BackColor
                visitoroffense(4, 8).Style.ForeColor = Me.visitorname.ForeColor

                visitoroffense(0, 9).Style.BackColor = Me.visitorname.BackColor
                visitoroffense(1, 9).Style.ForeColor = Me.visitorname.ForeColor
                visitoroffense(2, 9).Style.BackColor = Me.visitorname.BackColor
                visitoroffense(3, 9).Style.ForeColor = Me.visitorname.ForeColor
                visitoroffense(4, 9).Style.BackColor = Me.visitorname.BackColor


                ' Selection colours follow the same two-pass pattern, again copied from
                ' visitorname. Because the selected foreground and background end up equal to the
                ' normal ones, a selected offense cell looks the same as an unselected one and
                ' shows no highlight.
                visitoroffense(0, 0).Style.SelectionBackColor = Me.visitorname.BackColor
                visitoroffense(1, 0).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitoroffense(2, 0).Style.SelectionBackColor = Me.visitorname.BackColor
                visitoroffense(3, 0).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitoroffense(4, 0).Style.SelectionBackColor = Me.visitorname.BackColor

                visitoroffense(0, 1).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitoroffense(1, 1).Style.SelectionBackColor = Me.visitorname.BackColor
                visitoroffense(2, 1).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitoroffense(3, 1).Style.SelectionBackColor = Me.visitorname.BackColor
                visitoroffense(4, 1).Style.SelectionForeColor = Me.visitorname.ForeColor

                visitoroffense(0, 2).Style.SelectionBackColor = Me.visitorname.BackColor
                visitoroffense(1, 2).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitoroffense(2, 2).Style.SelectionBackColor = Me.visitorname.BackColor
                visitoroffense(3, 2).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitoroffense(4, 2).Style.SelectionBackColor = Me.visitorname.BackColor

                visitoroffense(0, 3).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitoroffense(1, 3).Style.SelectionBackColor = Me.visitorname.BackColor
                visitoroffense(2, 3).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitoroffense(3, 3).Style.SelectionBackColor = Me.visitorname.BackColor
                visitoroffense(4, 3).Style.SelectionForeColor = Me.visitorname.ForeColor

                visitoroffense(0, 4).Style.SelectionBackColor = Me.visitorname.BackColor
                visitoroffense(1, 4).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitoroffense(2, 4).Style.SelectionBackColor = Me.visitorname.BackColor
                visitoroffense(3, 4).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitoroffense(4, 4).Style.SelectionBackColor = Me.visitorname.BackColor

                visitoroffense(0, 5).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitoroffense(1, 5).Style.SelectionBackColor = Me.visitorname.BackColor
                visitoroffense(2, 5).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitoroffense(3, 5).Style.SelectionBackColor = Me.visitorname.BackColor
                visitoroffense(4, 5).Style.SelectionForeColor = Me.visitorname.ForeColor

                visitoroffense(0, 6).Style.SelectionBackColor = Me.visitorname.BackColor
                visitoroffense(1, 6).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitoroffense(2, 6).Style.SelectionBackColor = Me.visitorname.BackColor
                visitoroffense(3, 6).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitoroffense(4, 6).Style.SelectionBackColor = Me.visitorname.BackColor

                visitoroffense(0, 7).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitoroffense(1, 7).Style.SelectionBackColor = Me.visitorname.BackColor
                visitoroffense(2, 7).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitoroffense(3, 7).Style.SelectionBackColor = Me.visitorname.BackColor
                visitoroffense(4, 7).Style.SelectionForeColor = Me.visitorname.ForeColor

                visitoroffense(0, 8).Style.SelectionBackColor = Me.visitorname.BackColor
                visitoroffense(1, 8).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitoroffense(2, 8).Style.SelectionBackColor = Me.visitorname.BackColor
                visitoroffense(3, 8).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitoroffense(4, 8).Style.SelectionBackColor = Me.visitorname.BackColor

                visitoroffense(0, 9).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitoroffense(1, 9).Style.SelectionBackColor = Me.visitorname.BackColor
                visitoroffense(2, 9).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitoroffense(3, 9).Style.SelectionBackColor = Me.visitorname.BackColor
                visitoroffense(4, 9).Style.SelectionForeColor = Me.visitorname.ForeColor

                ' VISITOR STYLE
                visitoroffense(0, 0).Style.SelectionForeColor = Me.visitorname.ForeColor
                ' Complements the selection pass above cell by cell, just as the second
                ' normal-colour pass did, so all 50 cells end with both selection colours.
                visitoroffense(1, 0).Style.SelectionBackColor = Me.visitorname.BackColor
                visitoroffense(2, 0).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitoroffense(3, 0).Style.SelectionBackColor = Me.visitorname.BackColor
                visitoroffense(4, 0).Style.SelectionForeColor = Me.visitorname.ForeColor

                visitoroffense(0, 1).Style.SelectionBackColor = Me.visitorname.BackColor
                visitoroffense(1, 1).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitoroffense(2, 1).Style.SelectionBackColor = Me.visitorname.BackColor
                visitoroffense(3, 1).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitoroffense(4, 1).Style.SelectionBackColor = Me.visitorname.BackColor

                visitoroffense(0, 2).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitoroffense(1, 2).Style.SelectionBackColor = Me.visitorname.BackColor
                visitoroffense(2, 2).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitoroffense(3, 2).Style.SelectionBackColor = Me.visitorname.BackColor
                visitoroffense(4, 2).Style.SelectionForeColor = Me.visitorname.ForeColor

                visitoroffense(0, 3).Style.SelectionBackColor = Me.visitorname.BackColor
                visitoroffense(1, 3).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitoroffense(2, 3).Style.SelectionBackColor = Me.visitorname.BackColor
                visitoroffense(3, 3).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitoroffense(4, 3).Style.SelectionBackColor = Me.visitorname.BackColor

                visitoroffense(0, 4).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitoroffense(1, 4).Style.SelectionBackColor = Me.visitorname.BackColor
                visitoroffense(2, 4).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitoroffense(3, 4).Style.SelectionBackColor = Me.visitorname.BackColor
                visitoroffense(4, 4).Style.SelectionForeColor = Me.visitorname.ForeColor

                visitoroffense(0, 5).Style.SelectionBackColor = Me.visitorname.BackColor
                visitoroffense(1, 5).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitoroffense(2, 5).Style.SelectionBackColor = Me.visitorname.BackColor
                visitoroffense(3, 5).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitoroffense(4, 5).Style.SelectionBackColor = Me.visitorname.BackColor

                visitoroffense(0, 6).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitoroffense(1, 6).Style.SelectionBackColor = Me.visitorname.BackColor
                visitoroffense(2, 6).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitoroffense(3, 6).Style.SelectionBackColor = Me.visitorname.BackColor
                visitoroffense(4, 6).Style.SelectionForeColor = Me.visitorname.ForeColor

                visitoroffense(0, 7).Style.SelectionBackColor = Me.visitorname.BackColor
                visitoroffense(1, 7).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitoroffense(2, 7).Style.SelectionBackColor = Me.visitorname.BackColor
                visitoroffense(3, 7).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitoroffense(4, 7).Style.SelectionBackColor = Me.visitorname.BackColor

                visitoroffense(0, 8).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitoroffense(1, 8).Style.SelectionBackColor = Me.visitorname.BackColor
                visitoroffense(2, 8).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitoroffense(3, 8).Style.SelectionBackColor = Me.visitorname.BackColor
                visitoroffense(4, 8).Style.SelectionForeColor = Me.visitorname.ForeColor

                visitoroffense(0, 9).Style.SelectionBackColor = Me.visitorname.BackColor
                visitoroffense(1, 9).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitoroffense(2, 9).Style.SelectionBackColor = Me.visitorname.BackColor
                visitoroffense(3, 9).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitoroffense(4, 9).Style.SelectionBackColor = Me.visitorname.BackColor
                '==============OFFENSE DEFENSE GOALIE STYLING======================
                Me.visitordefense.ClearSelection()
                Me.visitorgoalie.ClearSelection()
                ' Same layout as offense, continuing where it stopped: row r takes fields 73+5r to
                ' 77+5r, so row 0 takes 73 to 77 and row 9 takes 118 to 122. Column 0 again holds
                ' the value tested later for a blank slot.
                Dim visitortrial4(4) As String
                visitortrial4(0) = vraw(73)
                visitortrial4(1) = vraw(74)
                visitortrial4(2) = vraw(75)
                visitortrial4(3) = vraw(76)
                visitortrial4(4) = vraw(77)
                Me.visitordefense.Rows.Add(visitortrial4)
                visitortrial4(0) = vraw(78)
                visitortrial4(1) = vraw(79)
                visitortrial4(2) = vraw(80)
                visitortrial4(3) = vraw(81)
                visitortrial4(4) = vraw(82)
                Me.visitordefense.Rows.Add(visitortrial4)
                visitortrial4(0) = vraw(83)
                visitortrial4(1) = vraw(84)
                visitortrial4(2) = vraw(85)
                visitortrial4(3) = vraw(86)
                visitortrial4(4) = vraw(87)
                Me.visitordefense.Rows.Add(visitortrial4)
                visitortrial4(0) = vraw(88)
                visitortrial4(1) = vraw(89)
                visitortrial4(2) = vraw(90)
                visitortrial4(3) = vraw(91)
                visitortrial4(4) = vraw(92)
                Me.visitordefense.Rows.Add(visitortrial4)
                visitortrial4(0) = vraw(93)
                visitortrial4(1) = vraw(94)
                visitortrial4(2) = vraw(95)
                visitortrial4(3) = vraw(96)
                visitortrial4(4) = vraw(97)
                Me.visitordefense.Rows.Add(visitortrial4)
                visitortrial4(0) = vraw(98)
                visitortrial4(1) = vraw(99)
                visitortrial4(2) = vraw(100)
                visitortrial4(3) = vraw(101)
                visitortrial4(4) = vraw(102)
                Me.visitordefense.Rows.Add(visitortrial4)
                visitortrial4(0) = vraw(103)
                visitortrial4(1) = vraw(104)
                visitortrial4(2) = vraw(105)
                visitortrial4(3) = vraw(106)
                visitortrial4(4) = vraw(107)
                Me.visitordefense.Rows.Add(visitortrial4)
                visitortrial4(0) = vraw(108)
                visitortrial4(1) = vraw(109)
                visitortrial4(2) = vraw(110)
                visitortrial4(3) = vraw(111)
                visitortrial4(4) = vraw(112)
                Me.visitordefense.Rows.Add(visitortrial4)
                visitortrial4(0) = vraw(113)
                visitortrial4(1) = vraw(114)
                visitortrial4(2) = vraw(115)
                visitortrial4(3) = vraw(116)
                visitortrial4(4) = vraw(117)
                Me.visitordefense.Rows.Add(visitortrial4)
                visitortrial4(0) = vraw(118)
                visitortrial4(1) = vraw(119)
                visitortrial4(2) = vraw(120)
                visitortrial4(3) = vraw(121)
                visitortrial4(4) = vraw(122)
                Me.visitordefense.Rows.Add(visitortrial4)

                ' The defense grid gets the same four passes as offense: background and foreground
                ' in a checkerboard, then the complement, then the selection colours the same two
                ' ways, all copied from visitorname.
                visitordefense(0, 0).Style.BackColor = Me.visitorname.BackColor
                visitordefense(1, 0).Style.ForeColor = Me.visitorname.ForeColor
                visitordefense(2, 0).Style.BackColor = Me.visitorname.BackColor
                visitordefense(3, 0).Style.ForeColor = Me.visitorname.ForeColor
                visitordefense(4, 0).Style.BackColor = Me.visitorname.BackColor

                visitordefense(0, 1).Style.ForeColor = Me.visitorname.ForeColor
                visitordefense(1, 1).Style.BackColor = Me.visitorname.BackColor
                visitordefense(2, 1).Style.ForeColor = Me.visitorname.ForeColor
                visitordefense(3, 1).Style.BackColor = Me.visitorname.BackColor
                visitordefense(4, 1).Style.ForeColor = Me.visitorname.ForeColor

                visitordefense(0, 2).Style.BackColor = Me.visitorname.BackColor
                visitordefense(1, 2).Style.ForeColor = Me.visitorname.ForeColor
                visitordefense(2, 2).Style.BackColor = Me.visitorname.BackColor
                visitordefense(3, 2).Style.ForeColor = Me.visitorname.ForeColor
                visitordefense(4, 2).Style.BackColor = Me.visitorname.BackColor

                visitordefense(0, 3).Style.ForeColor = Me.visitorname.ForeColor
                visitordefense(1, 3).Style.BackColor = Me.visitorname.BackColor
                visitordefense(2, 3).Style.ForeColor = Me.visitorname.ForeColor
                visitordefense(3, 3).Style.BackColor = Me.visitorname.BackColor
                visitordefense(4, 3).Style.ForeColor = Me.visitorname.ForeColor

                visitordefense(0, 4).Style.BackColor = Me.visitorname.BackColor
                visitordefense(1, 4).Style.ForeColor = Me.visitorname.ForeColor
                visitordefense(2, 4).Style.BackColor = Me.visitorname.BackColor
                visitordefense(3, 4).Style.ForeColor = Me.visitorname.ForeColor
                visitordefense(4, 4).Style.BackColor = Me.visitorname.BackColor

                visitordefense(0, 5).Style.ForeColor = Me.visitorname.ForeColor
                visitordefense(1, 5).Style.BackColor = Me.visitorname.BackColor
                visitordefense(2, 5).Style.ForeColor = Me.visitorname.ForeColor
                visitordefense(3, 5).Style.BackColor = Me.visitorname.BackColor
                visitordefense(4, 5).Style.ForeColor = Me.visitorname.ForeColor

                visitordefense(0, 6).Style.BackColor = Me.visitorname.BackColor
                visitordefense(1, 6).Style.ForeColor = Me.visitorname.ForeColor
                visitordefense(2, 6).Style.BackColor = Me.visitorname.BackColor
                visitordefense(3, 6).Style.ForeColor = Me.visitorname.ForeColor
                visitordefense(4, 6).Style.BackColor = Me.visitorname.BackColor

                visitordefense(0, 7).Style.ForeColor = Me.visitorname.ForeColor
                visitordefense(1, 7).Style.BackColor = Me.visitorname.BackColor
                visitordefense(2, 7).Style.ForeColor = Me.visitorname.ForeColor
                visitordefense(3, 7).Style.BackColor = Me.visitorname.BackColor
                visitordefense(4, 7).Style.ForeColor = Me.visitorname.ForeColor

                visitordefense(0, 8).Style.BackColor = Me.visitorname.BackColor
                visitordefense(1, 8).Style.ForeColor = Me.visitorname.ForeColor
                visitordefense(2, 8).Style.BackColor = Me.visitorname.BackColor
                visitordefense(3, 8).Style.ForeColor = Me.visitorname.ForeColor
                visitordefense(4, 8).Style.BackColor = Me.visitorname.BackColor

                visitordefense(0, 9).Style.ForeColor = Me.visitorname.ForeColor
                visitordefense(1, 9).Style.BackColor = Me.visitorname.BackColor
                visitordefense(2, 9).Style.ForeColor = Me.visitorname.ForeColor
                visitordefense(3, 9).Style.BackColor = Me.visitorname.BackColor
                visitordefense(4, 9).Style.ForeColor = Me.visitorname.ForeColor


                ' VISITOR STYLE
                visitordefense(0, 0).Style.ForeColor = Me.visitorname.ForeColor
                ' Complement pass for defense: each cell now gets the colour property the first
                ' pass skipped; cell (4, 0), for instance, had its background set above and gets
                ' its foreground here.
                visitordefense(1, 0).Style.BackColor = Me.visitorname.BackColor
                visitordefense(2, 0).Style.ForeColor = Me.visitorname.ForeColor
                visitordefense(3, 0).Style.BackColor = Me.visitorname.BackColor
                visitordefense(4, 0).Style.ForeColor = Me.visitorname.ForeColor

                visitordefense(0, 1).Style.BackColor = Me.visitorname.BackColor
                visitordefense(1, 1).Style.ForeColor = Me.visitorname.ForeColor
                visitordefense(2, 1).Style.BackColor = Me.visitorname.BackColor
                visitordefense(3, 1).Style.ForeColor = Me.visitorname.ForeColor
                visitordefense(4, 1).Style.BackColor = Me.visitorname.BackColor

                visitordefense(0, 2).Style.ForeColor = Me.visitorname.ForeColor
                visitordefense(1, 2).Style.BackColor = Me.visitorname.BackColor
                visitordefense(2, 2).Style.ForeColor = Me.visitorname.ForeColor
                visitordefense(3, 2).Style.BackColor = Me.visitorname.BackColor
                visitordefense(4, 2).Style.ForeColor = Me.visitorname.ForeColor

                visitordefense(0, 3).Style.BackColor = Me.visitorname.BackColor
                visitordefense(1, 3).Style.ForeColor = Me.visitorname.ForeColor
                visitordefense(2, 3).Style.BackColor = Me.visitorname.BackColor
                visitordefense(3, 3).Style.ForeColor = Me.visitorname.ForeColor
                visitordefense(4, 3).Style.BackColor = Me.visitorname.BackColor

                visitordefense(0, 4).Style.ForeColor = Me.visitorname.ForeColor
                visitordefense(1, 4).Style.BackColor = Me.visitorname.BackColor
                visitordefense(2, 4).Style.ForeColor = Me.visitorname.ForeColor
                visitordefense(3, 4).Style.BackColor = Me.visitorname.BackColor
                visitordefense(4, 4).Style.ForeColor = Me.visitorname.ForeColor

                visitordefense(0, 5).Style.BackColor = Me.visitorname.BackColor
                visitordefense(1, 5).Style.ForeColor = Me.visitorname.ForeColor
                visitordefense(2, 5).Style.BackColor = Me.visitorname.BackColor
                visitordefense(3, 5).Style.ForeColor = Me.visitorname.ForeColor
                visitordefense(4, 5).Style.BackColor = Me.visitorname.BackColor

                visitordefense(0, 6).Style.ForeColor = Me.visitorname.ForeColor
                visitordefense(1, 6).Style.BackColor = Me.visitorname.BackColor
                visitordefense(2, 6).Style.ForeColor = Me.visitorname.ForeColor
                visitordefense(3, 6).Style.BackColor = Me.visitorname.BackColor
                visitordefense(4, 6).Style.ForeColor = Me.visitorname.ForeColor

                visitordefense(0, 7).Style.BackColor = Me.visitorname.BackColor
                visitordefense(1, 7).Style.ForeColor = Me.visitorname.ForeColor
                visitordefense(2, 7).Style.BackColor = Me.visitorname.BackColor
                visitordefense(3, 7).Style.ForeColor = Me.visitorname.ForeColor
                visitordefense(4, 7).Style.BackColor = Me.visitorname.BackColor

                visitordefense(0, 8).Style.ForeColor = Me.visitorname.ForeColor
                visitordefense(1, 8).Style.BackColor = Me.visitorname.BackColor
                visitordefense(2, 8).Style.ForeColor = Me.visitorname.ForeColor
                visitordefense(3, 8).Style.BackColor = Me.visitorname.BackColor
                visitordefense(4, 8).Style.ForeColor = Me.visitorname.ForeColor

                visitordefense(0, 9).Style.BackColor = Me.visitorname.BackColor
                visitordefense(1, 9).Style.ForeColor = Me.visitorname.ForeColor
                visitordefense(2, 9).Style.BackColor = Me.visitorname.BackColor
                visitordefense(3, 9).Style.ForeColor = Me.visitorname.ForeColor
                visitordefense(4, 9).Style.BackColor = Me.visitorname.BackColor


                ' First half of the defense selection checkerboard; together with the complement
                ' pass below it makes a selected defense cell look the same as the rest.
                visitordefense(0, 0).Style.SelectionBackColor = Me.visitorname.BackColor
                visitordefense(1, 0).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitordefense(2, 0).Style.SelectionBackColor = Me.visitorname.BackColor
                visitordefense(3, 0).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitordefense(4, 0).Style.SelectionBackColor = Me.visitorname.BackColor

                visitordefense(0, 1).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitordefense(1, 1).Style.SelectionBackColor = Me.visitorname.BackColor
                visitordefense(2, 1).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitordefense(3, 1).Style.SelectionBackColor = Me.visitorname.BackColor
                visitordefense(4, 1).Style.SelectionForeColor = Me.visitorname.ForeColor

                visitordefense(0, 2).Style.SelectionBackColor = Me.visitorname.BackColor
                visitordefense(1, 2).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitordefense(2, 2).Style.SelectionBackColor = Me.visitorname.BackColor
                visitordefense(3, 2).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitordefense(4, 2).Style.SelectionBackColor = Me.visitorname.BackColor

                visitordefense(0, 3).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitordefense(1, 3).Style.SelectionBackColor = Me.visitorname.BackColor
                visitordefense(2, 3).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitordefense(3, 3).Style.SelectionBackColor = Me.visitorname.BackColor
                visitordefense(4, 3).Style.SelectionForeColor = Me.visitorname.ForeColor

                visitordefense(0, 4).Style.SelectionBackColor = Me.visitorname.BackColor
                visitordefense(1, 4).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitordefense(2, 4).Style.SelectionBackColor = Me.visitorname.BackColor
                visitordefense(3, 4).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitordefense(4, 4).Style.SelectionBackColor = Me.visitorname.BackColor

                visitordefense(0, 5).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitordefense(1, 5).Style.SelectionBackColor = Me.visitorname.BackColor
                visitordefense(2, 5).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitordefense(3, 5).Style.SelectionBackColor = Me.visitorname.BackColor
                visitordefense(4, 5).Style.SelectionForeColor = Me.visitorname.ForeColor

                visitordefense(0, 6).Style.SelectionBackColor = Me.visitorname.BackColor
                visitordefense(1, 6).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitordefense(2, 6).Style.SelectionBackColor = Me.visitorname.BackColor
                visitordefense(3, 6).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitordefense(4, 6).Style.SelectionBackColor = Me.visitorname.BackColor

                visitordefense(0, 7).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitordefense(1, 7).Style.SelectionBackColor = Me.visitorname.BackColor
                visitordefense(2, 7).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitordefense(3, 7).Style.SelectionBackColor = Me.visitorname.BackColor
                visitordefense(4, 7).Style.SelectionForeColor = Me.visitorname.ForeColor

                visitordefense(0, 8).Style.SelectionBackColor = Me.visitorname.BackColor
                visitordefense(1, 8).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitordefense(2, 8).Style.SelectionBackColor = Me.visitorname.BackColor
                visitordefense(3, 8).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitordefense(4, 8).Style.SelectionBackColor = Me.visitorname.BackColor

                visitordefense(0, 9).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitordefense(1, 9).Style.SelectionBackColor = Me.visitorname.BackColor
                visitordefense(2, 9).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitordefense(3, 9).Style.SelectionBackColor = Me.visitorname.BackColor
                visitordefense(4, 9).Style.SelectionForeColor = Me.visitorname.ForeColor

                ' VISITOR STYLE
                visitordefense(0, 0).Style.SelectionForeColor = Me.visitorname.ForeColor
                ' Completes the defense selection colours, covering each cell the pass above left
                ' out.
                visitordefense(1, 0).Style.SelectionBackColor = Me.visitorname.BackColor
                visitordefense(2, 0).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitordefense(3, 0).Style.SelectionBackColor = Me.visitorname.BackColor
                visitordefense(4, 0).Style.SelectionForeColor = Me.visitorname.ForeColor

                visitordefense(0, 1).Style.SelectionBackColor = Me.visitorname.BackColor
                visitordefense(1, 1).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitordefense(2, 1).Style.SelectionBackColor = Me.visitorname.BackColor
                visitordefense(3, 1).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitordefense(4, 1).Style.SelectionBackColor = Me.visitorname.BackColor

                visitordefense(0, 2).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitordefense(1, 2).Style.SelectionBackColor = Me.visitorname.BackColor
                visitordefense(2, 2).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitordefense(3, 2).Style.SelectionBackColor = Me.visitorname.BackColor
                visitordefense(4, 2).Style.SelectionForeColor = Me.visitorname.ForeColor

                visitordefense(0, 3).Style.SelectionBackColor = Me.visitorname.BackColor
                visitordefense(1, 3).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitordefense(2, 3).Style.SelectionBackColor = Me.visitorname.BackColor
                visitordefense(3, 3).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitordefense(4, 3).Style.SelectionBackColor = Me.visitorname.BackColor

                visitordefense(0, 4).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitordefense(1, 4).Style.SelectionBackColor = Me.visitorname.BackColor
                visitordefense(2, 4).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitordefense(3, 4).Style.SelectionBackColor = Me.visitorname.BackColor
                visitordefense(4, 4).Style.SelectionForeColor = Me.visitorname.ForeColor

                visitordefense(0, 5).Style.SelectionBackColor = Me.visitorname.BackColor
                visitordefense(1, 5).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitordefense(2, 5).Style.SelectionBackColor = Me.visitorname.BackColor
                visitordefense(3, 5).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitordefense(4, 5).Style.SelectionBackColor = Me.visitorname.BackColor

                visitordefense(0, 6).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitordefense(1, 6).Style.SelectionBackColor = Me.visitorname.BackColor
                visitordefense(2, 6).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitordefense(3, 6).Style.SelectionBackColor = Me.visitorname.BackColor
                visitordefense(4, 6).Style.SelectionForeColor = Me.visitorname.ForeColor

                visitordefense(0, 7).Style.SelectionBackColor = Me.visitorname.BackColor
                visitordefense(1, 7).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitordefense(2, 7).Style.SelectionBackColor = Me.visitorname.BackColor
                visitordefense(3, 7).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitordefense(4, 7).Style.SelectionBackColor = Me.visitorname.BackColor

                visitordefense(0, 8).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitordefense(1, 8).Style.SelectionBackColor = Me.visitorname.BackColor
                visitordefense(2, 8).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitordefense(3, 8).Style.SelectionBackColor = Me.visitorname.BackColor
                visitordefense(4, 8).Style.SelectionForeColor = Me.visitorname.ForeColor

                visitordefense(0, 9).Style.SelectionBackColor = Me.visitorname.BackColor
                visitordefense(1, 9).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitordefense(2, 9).Style.SelectionBackColor = Me.visitorname.BackColor
                visitordefense(3, 9).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitordefense(4, 9).Style.SelectionBackColor = Me.visitorname.BackColor

                ' Clears the goalie grid's selection again, now after the defense rows exist and
                ' just before the goalie rows are added.
                Me.visitorgoalie.ClearSelection()
                ' Two-slot buffer for the goalie grid: three rows built from fields 123 to 128,
                ' row g taking fields 123+2g and 124+2g. The same six fields also feed the goalie
                ' labels further down, which read vraw directly rather than the grid.
                Dim visitortrial5(1) As String
                visitortrial5(0) = vraw(123)
                visitortrial5(1) = vraw(124)
                Me.visitorgoalie.Rows.Add(visitortrial5)
                visitortrial5(0) = vraw(125)
                visitortrial5(1) = vraw(126)
                Me.visitorgoalie.Rows.Add(visitortrial5)
                visitortrial5(0) = vraw(127)
                visitortrial5(1) = vraw(128)
                Me.visitorgoalie.Rows.Add(visitortrial5)
                'goalie
                'style
                visitorgoalie(0, 0).Style.SelectionForeColor = Me.visitorname.ForeColor
                ' With only six goalie cells, each gets both selection colours here and both
                ' normal colours below, with no checkerboard split; the row order inside this
                ' block has no effect on the result.
                visitorgoalie(0, 0).Style.SelectionBackColor = Me.visitorname.BackColor
                visitorgoalie(1, 0).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitorgoalie(1, 0).Style.SelectionBackColor = Me.visitorname.BackColor

                visitorgoalie(0, 2).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitorgoalie(0, 2).Style.SelectionBackColor = Me.visitorname.BackColor
                visitorgoalie(1, 2).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitorgoalie(1, 2).Style.SelectionBackColor = Me.visitorname.BackColor
                visitorgoalie(0, 1).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitorgoalie(0, 1).Style.SelectionBackColor = Me.visitorname.BackColor
                visitorgoalie(1, 1).Style.SelectionForeColor = Me.visitorname.ForeColor
                visitorgoalie(1, 1).Style.SelectionBackColor = Me.visitorname.BackColor

                visitorgoalie(0, 0).Style.ForeColor = Me.visitorname.ForeColor
                visitorgoalie(0, 0).Style.BackColor = Me.visitorname.BackColor
                visitorgoalie(1, 0).Style.ForeColor = Me.visitorname.ForeColor
                visitorgoalie(1, 0).Style.BackColor = Me.visitorname.BackColor

                visitorgoalie(0, 1).Style.ForeColor = Me.visitorname.ForeColor
                visitorgoalie(0, 1).Style.BackColor = Me.visitorname.BackColor
                visitorgoalie(1, 1).Style.ForeColor = Me.visitorname.ForeColor
                visitorgoalie(1, 1).Style.BackColor = Me.visitorname.BackColor

                visitorgoalie(0, 2).Style.ForeColor = Me.visitorname.ForeColor
                visitorgoalie(0, 2).Style.BackColor = Me.visitorname.BackColor
                visitorgoalie(1, 2).Style.ForeColor = Me.visitorname.ForeColor
                visitorgoalie(1, 2).Style.BackColor = Me.visitorname.BackColor
                'make visible
                Me.visitorname.Visible = True
                ' The visitor controls are shown here; the roster check below may hide most of
                ' them again before the handler ends.
                Me.visitorlocale.Visible = True
                Me.visitordefense.Visible = True
                Me.visitorgoalie.Visible = True
                Me.visitoroffense.Visible = True
                Me.vcontrolBUTT.Visible = True
                Me.Label3.Visible = True
                Me.Label2.Visible = True
                ' Field 130 is the highest index read without a guard, which sets the 131-field
                ' minimum; field 129 is not read here.
                Me.vppper.Text = vraw(130)
                Me.vppper.Visible = True
                Me.vpp0.Visible = True
                ' Label15 repeats the team name in the team's own foreground and background
                ' colours.
                Me.Label15.Text = Me.visitorname.Text
                Me.Label15.ForeColor = Me.visitorname.ForeColor
                Me.Label15.BackColor = Me.visitorname.BackColor
                ' The three goalie labels take the team colours. Their texts come from the first
                ' field of each goalie pair, and vg1adj, vg2adj and vg3adj take the second field
                ' of the same pair.
                Me.vgoalie1.ForeColor = Me.visitorname.ForeColor
                Me.vgoalie1.BackColor = Me.visitorname.BackColor
                Me.vgoalie2.ForeColor = Me.visitorname.ForeColor
                Me.vgoalie2.BackColor = Me.visitorname.BackColor
                Me.vgoalie3.ForeColor = Me.visitorname.ForeColor
                Me.vgoalie3.BackColor = Me.visitorname.BackColor
                Me.vgoalie1.Text = vraw(123)
                Me.vgoalie2.Text = vraw(125)
                Me.vgoalie3.Text = vraw(127)
                Me.vg1adj.Text = vraw(124)
                Me.vg2adj.Text = vraw(126)
                Me.vg3adj.Text = vraw(128)

                ' arr walks the grid rows, while vos, vds and vgs count blank slots on offense,
                ' defense and goalie respectively.
                Dim arr As Integer
                arr = 0
                Dim vos As Integer = 0
                Dim vds As Integer = 0
                Dim vgs As Integer = 0
                'VISITOR OUT STATUS
                While arr <> 10
                    ' A slot counts as empty when column 0 holds exactly "" or one to three
                    ' spaces; four spaces or a tab count as a player. Only column 0 is tested, so
                    ' a row with its other columns filled but a blank first field is still marked
                    ' OUT.
                    If Me.visitoroffense.Item(0, arr).Value = "" Or Me.visitoroffense.Item(0, arr).Value = " " Or Me.visitoroffense.Item(0, arr).Value = "  " Or Me.visitoroffense.Item(0, arr).Value = "   " Then
                        ' vostatus belongs to the form, so each offense row's "OUT" or empty
                        ' marker stays available after loading; it needs at least ten slots for
                        ' this loop.
                        vostatus(arr) = "OUT"
                        vos = vos + 1
                    Else
                        vostatus(arr) = ""
                    End If

                    ' Defense uses the same blank test on its own column 0 in the same row pass,
                    ' filling vdstatus and counting into vds.
                    If Me.visitordefense.Item(0, arr).Value = "" Or Me.visitordefense.Item(0, arr).Value = " " Or Me.visitordefense.Item(0, arr).Value = "  " Or Me.visitordefense.Item(0, arr).Value = "   " Then
                        vdstatus(arr) = "OUT"
                        vds = vds + 1
                    Else
                        vdstatus(arr) = ""
                    End If
                    arr = arr + 1
                End While
                arr = 0
                ' The goalie grid has three rows, so this loop stops at 3; vgstatus needs at least
                ' three slots.
                While arr <> 3
                    If Me.visitorgoalie.Item(0, arr).Value = "" Or Me.visitorgoalie.Item(0, arr).Value = " " Or Me.visitorgoalie.Item(0, arr).Value = "  " Or Me.visitorgoalie.Item(0, arr).Value = "   " Then
                        vgstatus(arr) = "OUT"
                        vgs = vgs + 1
                    Else
                        vgstatus(arr) = ""
                    End If
                    arr = arr + 1
                End While
                arr = 0
                ' More than five blank slots out of ten leaves fewer than five players. With six
                ' blank offense names only four remain and the team is rejected; with exactly five
                ' blank, five remain and it passes. Since the test uses Or, one short side is
                ' enough to reject.
                If vos > 5 Or vds > 5 Then
                    ' A rejected team has its name, grids, jersey, locale, Label2, vcontrolBUTT,
                    ' vppper and vpp0 hidden; vraw and the status arrays keep the rejected team's
                    ' values.
                    Me.visitorname.Visible = False
                    Me.visitoroffense.Visible = False
                    Me.visitordefense.Visible = False
                    Me.visitorgoalie.Visible = False
                    Me.vppper.Visible = False
                    Me.vpp0.Visible = False
                    Me.VJersey.Visible = False
                    Me.Label2.Visible = False
                    Me.visitorlocale.Visible = False
                    Me.vcontrolBUTT.Visible = False
                    ' The message box is modal, so the handler waits here until the user clicks
                    ' OK.
                    Dim vnottheme As MsgBoxResult = MsgBox("This team does not have enough skaters to play a game. You need at least 5 on offense and 5 on defense. Please add players in the Team Editor or Player Trader.", MsgBoxStyle.OkOnly, "PELNORIX Hockey")
                ElseIf vgs > 2 Then
                    ' Hides the same set of visitor controls as the skater rejection above.
                    Me.visitorname.Visible = False
                    Me.visitoroffense.Visible = False
                    Me.visitordefense.Visible = False
                    Me.visitorgoalie.Visible = False
                    Me.vppper.Visible = False
                    Me.vpp0.Visible = False
                    Me.VJersey.Visible = False
                    Me.Label2.Visible = False
                    Me.visitorlocale.Visible = False
                    Me.vcontrolBUTT.Visible = False
                    Dim vnottheme As MsgBoxResult = MsgBox("This team does not have any goalies and cannot play a game. Please add a goalie in the Team Editor or Player Trader.", MsgBoxStyle.OkOnly, "PELNORIX Hockey")
                End If
                ' The two name labels being visible is the sign that each team loaded and passed
                ' its checks. A rejected team has already hidden visitorname above. Showtime is
                ' disabled otherwise, so loading a rejected team after a good one turns it off.
                Me.showtime.Enabled = Me.visitorname.Visible And Me.homename.Visible

            Else
            End If
        End If

    End Sub
End Class
