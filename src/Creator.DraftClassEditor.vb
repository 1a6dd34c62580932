' Edits a draft class shown in two grids, one for skaters and one for goalies. Clicking a goalie
' row loads its name, games played, adjustment and age into editor controls. The change handlers
' then write each edited value back by scanning the grid for the first row whose first column
' equals the name label. The text of keyPTSgp picks the grid: "PTS" means skaters, and any other
' text means goalies. Goalie edits re-sort by adjustment only while ComboBoxGadj is visible. The
' rest of the file handles a faded center-ice logo and an age range whose low end is kept below
' its high end.
Option Explicit On
Imports System.IO
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Security.Cryptography
Imports BrasaDex.modGlobals

Partial Public Class Creator
    Inherits System.Windows.Forms.Form

    Private Sub goalieClassTable_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles goalieClassTable.CellClick
        Dim row As Integer = goalieClassTable.CurrentRow.Index
        keyPTSgp.Text = "GP"
        ' Clicking the goalie already in the editor works as a toggle: the selection is cleared
        ' and every editor control is hidden.
        If (DCPlayerName.Visible = True) And (DCPlayerName.Text = goalieClassTable.Item(0, row).Value) Then
            goalieClassTable.ClearSelection()
            DCPlayerName.Visible = False
            DCrandomizeName.Visible = False
            DCrandomizeStats.Visible = False
            DCrandomizer.Visible = False
            keyPTSgp.Visible = False 'test
            keyGadj.Visible = False
            keyPM.Visible = False
            keyPIM.Visible = False
            keyage.Visible = False
            ComboBoxAge.Visible = False
            fieldPTSgp.Visible = False 'test
            FieldPIM.Visible = False
            ComboBoxPM.Visible = False
            ComboBoxGadj.Visible = False
        Else
            skaterClassTable.ClearSelection()
            Dim gadj As Integer = 0
            goalieClassTable.ClearSelection()
            goalieClassTable.Rows(row).Selected = True
            DCPlayerName.Text = goalieClassTable.Item(0, row).Value.ToString
            DCPlayerName.Visible = True
            DCrandomizeName.Visible = True
            DCrandomizeStats.Visible = True
            DCrandomizer.Visible = True
            ' Setting keyPTSgp to "GP" earlier in this handler is what sends the Age and Gadj
            ' handlers into their goalie branch.
            keyPTSgp.Visible = True
            keyGadj.Text = "ADJ"
            keyGadj.Visible = True
            keyPM.Visible = False
            keyPIM.Visible = False
            keyage.Visible = True
            ' Hidden while SelectedItem is set here and below, because the Gadj and Age handlers
            ' only re-sort the goalie table when ComboBoxGadj is visible. This stops a row load
            ' from reordering the grid.
            ComboBoxGadj.Visible = False
            ' Setting SelectedItem fires ComboBoxAge_SelectedIndexChanged, which writes the same
            ' age back into column 3 of this row.
            ComboBoxAge.SelectedItem = goalieClassTable.Item(3, row).Value
            ComboBoxAge.Visible = True
            fieldPTSgp.Text = CStr(goalieClassTable.Item(1, row).Value)
            fieldPTSgp.Visible = True
            FieldPIM.Visible = False
            ComboBoxPM.Visible = False
            ' Clearing the list resets its selection. The 11 adjustment values -8 through 2 are
            ' added as Integers, so the Integer read from column 2 can match one by equality.
            ComboBoxGadj.Items.Clear()
            gadj = -8
            Do Until gadj > 2
                ComboBoxGadj.Items.Add(gadj)
                gadj = gadj + 1
            Loop
            Dim gadjnumber As Integer = CInt(goalieClassTable.Item(2, row).Value)
            ' This fires ComboBoxGadj_SelectedIndexChanged, which rewrites column 2 with its own
            ' value and skips the sort while the box is hidden.
            ComboBoxGadj.SelectedItem = gadjnumber
            ' Made visible only after the row is loaded, so later user picks do re-sort the goalie
            ' grid.
            ComboBoxGadj.Visible = True
        End If
    End Sub


    Private Sub ComboBoxAge_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxAge.SelectedIndexChanged
        Dim rowcounter As Integer = 0
        Dim removeskatercounter As Integer = 0
        ' Skater age goes in column 5 and goalie age in column 3. CInt turns an empty selection
        ' (Nothing) into 0.
        If keyPTSgp.Text = "PTS" Then 'skater portion
            rowcounter = 0
            ' A linear search by name: only the first row with a matching name is edited, and
            ' nothing is written if no name matches. Setting rowcounter to RowCount ends the loop.
            Do Until rowcounter + 1 > skaterClassTable.RowCount
                If skaterClassTable.Item(0, rowcounter).Value = DCPlayerName.Text Then
                    skaterClassTable.Rows(rowcounter).Selected = True
                    skaterClassTable.CurrentCell = skaterClassTable.Rows(rowcounter).Cells(0)
                    skaterClassTable.Item(5, rowcounter).Value = CInt(ComboBoxAge.SelectedItem)
                    rowcounter = skaterClassTable.RowCount 'end loop
                Else
                    rowcounter = rowcounter + 1
                End If
            Loop
        Else 'goalie portion
            Do Until rowcounter + 1 > goalieClassTable.RowCount
                If goalieClassTable.Item(0, rowcounter).Value = DCPlayerName.Text Then
                    goalieClassTable.Rows(rowcounter).Selected = True
                    goalieClassTable.CurrentCell = goalieClassTable.Rows(rowcounter).Cells(0)
                    goalieClassTable.Item(3, rowcounter).Value = Convert.ToInt32(CInt(ComboBoxAge.SelectedItem))
                    rowcounter = goalieClassTable.RowCount 'end loop
                Else
                    rowcounter = rowcounter + 1
                End If
            Loop
            rowcounter = 0
            If ComboBoxGadj.Visible = True Then
                ' Sorting by column 2 ascending can move the edited row. For example, a goalie at
                ' row 0 with ADJ -8 moves to the bottom after an edit to 2. The second search
                ' finds the row again and makes it current.
                goalieClassTable.Sort(goalieClassTable.Columns(2), System.ComponentModel.ListSortDirection.Ascending)
                Do Until rowcounter + 1 > goalieClassTable.RowCount
                    If goalieClassTable.Item(0, rowcounter).Value = DCPlayerName.Text Then
                        goalieClassTable.Rows(rowcounter).Selected = True
                        goalieClassTable.CurrentCell = goalieClassTable.Rows(rowcounter).Cells(0)
                        rowcounter = goalieClassTable.RowCount 'end loop
                    Else
                        rowcounter = rowcounter + 1
                    End If
                Loop
            End If
        End If
    End Sub

    Private Sub ComboBoxGadj_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxGadj.SelectedIndexChanged
        Dim rowcounter As Integer = 0
        Dim removeskatercounter As Integer = 0
        ' Adjustment lives in column 2 of both grids. Only the goalie branch re-sorts afterwards.
        If keyPTSgp.Text = "PTS" Then 'skater portion
            rowcounter = 0
            Do Until rowcounter + 1 > skaterClassTable.RowCount
                If skaterClassTable.Item(0, rowcounter).Value = DCPlayerName.Text Then
                    skaterClassTable.Rows(rowcounter).Selected = True
                    skaterClassTable.CurrentCell = skaterClassTable.Rows(rowcounter).Cells(0)
                    skaterClassTable.Item(2, rowcounter).Value = CInt(ComboBoxGadj.SelectedItem)
                    rowcounter = skaterClassTable.RowCount 'end loop
                Else
                    rowcounter = rowcounter + 1
                End If
            Loop
        Else 'goalie portion
            Do Until rowcounter + 1 > goalieClassTable.RowCount
                If goalieClassTable.Item(0, rowcounter).Value = DCPlayerName.Text Then
                    goalieClassTable.Rows(rowcounter).Selected = True
                    goalieClassTable.CurrentCell = goalieClassTable.Rows(rowcounter).Cells(0)
                    goalieClassTable.Item(2, rowcounter).Value = Convert.ToInt32(CInt(ComboBoxGadj.SelectedItem))
                    rowcounter = goalieClassTable.RowCount 'end loop
                Else
                    rowcounter = rowcounter + 1
                End If
            Loop
            rowcounter = 0
            ' Re-sorts after a goalie's adjustment changes, then searches by name again so the
            ' edited row stays selected wherever it lands.
            If ComboBoxGadj.Visible = True Then
                goalieClassTable.Sort(goalieClassTable.Columns(2), System.ComponentModel.ListSortDirection.Ascending)
                Do Until rowcounter + 1 > goalieClassTable.RowCount
                    If goalieClassTable.Item(0, rowcounter).Value = DCPlayerName.Text Then
                        goalieClassTable.Rows(rowcounter).Selected = True
                        goalieClassTable.CurrentCell = goalieClassTable.Rows(rowcounter).Cells(0)
                        rowcounter = goalieClassTable.RowCount 'end loop
                    Else
                        rowcounter = rowcounter + 1
                    End If
                Loop
            End If
        End If
    End Sub

    ''' <summary>
    ''' Plus-minus is skater-only and goes in column 3 of the first row whose name matches the
    ''' label.
    ''' </summary>
    Private Sub ComboBoxPM_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxPM.SelectedIndexChanged
        Dim rowcounter As Integer = 0
        Dim removeskatercounter As Integer = 0
        rowcounter = 0
        Do Until rowcounter + 1 > skaterClassTable.RowCount
            If skaterClassTable.Item(0, rowcounter).Value = DCPlayerName.Text Then
                skaterClassTable.Rows(rowcounter).Selected = True
                skaterClassTable.CurrentCell = skaterClassTable.Rows(rowcounter).Cells(0)
                skaterClassTable.Item(3, rowcounter).Value = CInt(ComboBoxPM.SelectedItem)
                rowcounter = skaterClassTable.RowCount 'end loop
            Else
                rowcounter = rowcounter + 1
            End If
        Loop
    End Sub


    Private Sub fieldPIM_TextChanged(sender As Object, e As EventArgs) Handles FieldPIM.TextChanged
        Dim rowcounter As Integer = 0
        Dim removeskatercounter As Integer = 0
        Do Until rowcounter + 1 > skaterClassTable.RowCount
            If skaterClassTable.Item(0, rowcounter).Value = DCPlayerName.Text Then
                skaterClassTable.Rows(rowcounter).Selected = True
                skaterClassTable.CurrentCell = skaterClassTable.Rows(rowcounter).Cells(0)
                ' An empty box stores 0 in column 4. Any other text goes through CInt, so text it
                ' cannot convert raises InvalidCastException here.
                If FieldPIM.Text = "" Then
                    skaterClassTable.Item(4, rowcounter).Value = 0
                Else
                    skaterClassTable.Item(4, rowcounter).Value = CInt(FieldPIM.Text)
                End If
                rowcounter = skaterClassTable.RowCount 'end loop
            Else
                rowcounter = rowcounter + 1
            End If
        Loop
    End Sub


    ''' <summary>
    ''' Hides the whole editor and clears the selection. Hiding ComboBoxGadj also stops the goalie
    ''' re-sort until a row is clicked again.
    ''' </summary>
    Sub skaterClassTable_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles skaterClassTable.ColumnHeaderMouseClick
        skaterClassTable.ClearSelection()
        DCPlayerName.Visible = False
        DCrandomizeName.Visible = False
        DCrandomizeStats.Visible = False
        DCrandomizer.Visible = False
        keyPTSgp.Visible = False 'test
        keyGadj.Visible = False
        keyPM.Visible = False
        keyPIM.Visible = False
        keyage.Visible = False
        ComboBoxAge.Visible = False
        fieldPTSgp.Visible = False 'test
        FieldPIM.Visible = False
        ComboBoxPM.Visible = False
        ComboBoxGadj.Visible = False
    End Sub

    ''' <summary>
    ''' Same reset as the skater header click, applied after a goalie header is clicked.
    ''' </summary>
    Sub goalieClassTable_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles goalieClassTable.ColumnHeaderMouseClick
        goalieClassTable.ClearSelection()
        DCPlayerName.Visible = False
        DCrandomizeName.Visible = False
        DCrandomizeStats.Visible = False
        DCrandomizer.Visible = False
        keyPTSgp.Visible = False 'test
        keyGadj.Visible = False
        keyPM.Visible = False
        keyPIM.Visible = False
        keyage.Visible = False
        ComboBoxAge.Visible = False
        fieldPTSgp.Visible = False 'test
        FieldPIM.Visible = False
        ComboBoxPM.Visible = False
        ComboBoxGadj.Visible = False
    End Sub

    Private Sub DCrandomizer_Click(sender As Object, e As EventArgs) Handles DCrandomizer.Click
        'The randomizer will call the .randomizer.Button and use the RNG to create the class of players!
        If DCrandomizeName.Checked = True Then
            'population data for name selection.
            DCPlayerName.Text = firstname(Dice.Next(0, jcrew - 1)) + " " + lastname(Dice.Next(0, LN - 1))
        End If


        ' Every value is pushed through the editor controls, so their change handlers copy the
        ' values into the matching grid row.
        If DCrandomizeStats.Checked = True Then
            If keyPTSgp.Text = "PTS" Then
                'PIM is scaled from the selected season length to an 82 game season.
                'RNG is used to create diversity in draft class, much the way it is used in character create in video games.
                randomplayerratings()
                ' The inner CInt rounds the scaled value first, so the outer Math.Round receives a
                ' whole number. For example, 40 PIM over a 41-game season gives 40 * (82 / 41) =
                ' 80.
                randomPIMnumber = CInt(Math.Round(CInt(randomPIMnumber * (82 / CInt(DraftClassSeasonLength.SelectedItem))), 0, MidpointRounding.AwayFromZero))
                ' This assignment fires fieldPIM_TextChanged, which stores the number in column 4
                ' of the skater row.
                FieldPIM.Text = randomPIMnumber.ToString
                fieldPTSgp.Text = randomPnumber.ToString
                ComboBoxGadj.SelectedItem = randomSHnumber
                ComboBoxPM.SelectedItem = randomPMnumber.ToString
            Else
                randomgoalieratings()
                Dim z = 2
                ' Maps save percentage to an adjustment, one step down per point above 86. At 86
                ' or below the result is 2, 90 gives -2, and 96 or above gives -8. The result
                ' always stays within the -8 to 2 list loaded on a goalie click.
                Select Case randomSVnumber
                    Case -9999 To 86
                        z = 2
                    Case 87
                        z = 1
                    Case 88
                        z = 0
                    Case 89
                        z = -1
                    Case 90
                        z = -2
                    Case 91
                        z = -3
                    Case 92
                        z = -4
                    Case 93
                        z = -5
                    Case 94
                        z = -6
                    Case 95
                        z = -7
                    Case 96 To 9999
                        z = -8
                End Select
                fieldPTSgp.Text = randomGPnumber.ToString
                ' z is an Integer, so it matches the Integer items added in
                ' goalieClassTable_CellClick. This fires the Gadj handler, which writes column 2
                ' and re-sorts.
                ComboBoxGadj.SelectedItem = z
            End If
        End If

    End Sub

    Private Sub Button4_Click_1(sender As Object, e As EventArgs) Handles Button4.Click 'center ice selector
        ' Places the center-ice panel at a fixed spot at the left edge of the form before showing
        ' it.
        centericepanel.Location = New Point(-1, 130)
        centericepanel.Visible = True
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click 'closer panel
        centericepanel.Visible = False
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click 'search ice button
        OpenFileDialog1.Filter = "All Image Types | *.bmp;*.jpg;*.jpeg;*.gif;*.png"
        OpenFileDialog1.Title = "Please Select a center ice logo"
        OpenFileDialog1.FileName = ""

        If (OpenFileDialog1.ShowDialog(Me) = DialogResult.OK) Then
            'our name and our path
            centericelogoforsaving = Path.GetFileName(OpenFileDialog1.FileName)
            'Load image from our name and path
            Dim original As New Bitmap(OpenFileDialog1.FileName)
            Dim trans As New Bitmap(original.Width, original.Height)
            Dim rect As New Rectangle(0, 0, trans.Width, trans.Height)
            'opacity level 0-1, smaller number, more transparency.
            Dim opacity As Single = 0.45F
            ' The colour rows are left unchanged and the alpha row is scaled by the opacity. A
            ' fully opaque pixel with alpha 255 therefore drawn at about 115. The zero-filled
            ' fifth row adds no offset.
            Dim matrix As New Imaging.ColorMatrix(New Single()() _
                {New Single() {1, 0, 0, 0, 0},
                 New Single() {0, 1, 0, 0, 0},
                 New Single() {0, 0, 1, 0, 0},
                 New Single() {0, 0, 0, opacity, 0},
                 New Single(4) {}})
            Dim attributes As New Imaging.ImageAttributes()
            'Makethe logo transparent
            attributes.SetColorMatrix(matrix)
            ' The Graphics object is disposed after drawing, while the faded bitmap stays assigned
            ' to the picture box.
            Using gr As Graphics = Graphics.FromImage(trans)
                gr.DrawImage(original, rect, 0, 0, original.Width, original.Height, GraphicsUnit.Pixel, attributes)
                centerIceImage.Image = trans
            End Using
            centerIceImage.Visible = True
        Else
            ' Cancelling the dialog clears any logo already loaded, the same way the remove button
            ' does.
            centerIceImage.Image = Nothing
            centerIceImage.Visible = False
            centericelogoforsaving = "x"
        End If
        centerIceImage.Refresh()
    End Sub

    ''' <summary>
    ''' Clears the logo and resets the saved name to the "x" no-logo marker.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click 'remove image
        centerIceImage.Image = Nothing
        centerIceImage.Visible = False
        centerIceImage.Refresh()
        centericelogoforsaving = "x"
    End Sub

    ''' <summary>
    ''' The range combos and their labels are shown only while the age box is checked.
    ''' </summary>
    Private Sub Agecheck_CheckedChanged(sender As Object, e As EventArgs) Handles Agecheck.CheckedChanged
        If Agecheck.Checked = True Then
            lowAge.Visible = True
            hiAge.Visible = True
            ToLabel.Visible = True
            Agerange.Visible = True
        Else
            lowAge.Visible = False
            hiAge.Visible = False
            ToLabel.Visible = False
            Agerange.Visible = False
        End If
    End Sub

    Private Sub lowAge_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lowAge.SelectedIndexChanged
        ' Keeps low strictly below high. When low is 15, high is raised to "16". Otherwise low
        ' drops to one below high; for example, low 20 with high 18 becomes low 17. Setting
        ' SelectedItem re-fires this handler, which then finds the range valid and stops.
        If CInt(lowAge.SelectedItem) >= CInt(hiAge.SelectedItem) Then
            If CInt(lowAge.SelectedItem) = 15 Then
                hiAge.SelectedItem = "16"
            Else
                lowAge.SelectedItem = (CInt(hiAge.SelectedItem) - 1).ToString
            End If
        End If
    End Sub

    Private Sub hiAge_SelectedIndexChanged(sender As Object, e As EventArgs) Handles hiAge.SelectedIndexChanged
        ' Same rule as the low-age handler, so moving either box settles on the same range. For
        ' example, dropping high to 15 while low is 15 sets high back to 16.
        If CInt(lowAge.SelectedItem) >= CInt(hiAge.SelectedItem) Then
            If CInt(lowAge.SelectedItem) = 15 Then
                hiAge.SelectedItem = "16"
            Else
                lowAge.SelectedItem = (CInt(hiAge.SelectedItem) - 1).ToString
            End If
        End If

    End Sub


End Class
