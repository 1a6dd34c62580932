' Runs the main menu form, whose buttons either open another form (TeamSelect, Creator,
' PlayerTrader, Developer) and hide this one, or show and hide overlay panels on the form. Free
' agent aging takes two steps. LoadFaf reads a .xegf file into the shared vraw array and only then
' reveals FAFAgerButton, which writes those fields, with some numeric columns raised by one, to a
' file the user picks. FAFAgerButton indexes vraw directly, so LoadFaf must have run first on a
' file with the expected layout.
Imports System.IO

Public Class Intro
    ''' <summary>
    ''' Panel1 is hidden along with the form so the submenu is not left open behind it.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles PLAYBUTTON.Click
        TeamSelect.Show()
        Me.Hide()
        Panel1.Visible = False
    End Sub

    Friend Sub Button5_Click(sender As Object, e As EventArgs) Handles EXITBUTTON.Click
        ' Close runs only on a Yes answer; No leaves the menu unchanged.
        If MessageBox.Show("Are you sure you want to exit PELNORIX Hockey?", "PELNORIX Hockey", MessageBoxButtons.YesNo) = DialogResult.Yes Then Close()
    End Sub

    Private Sub CREATORBUTTON_Click(sender As Object, e As EventArgs) Handles CREATORBUTTON.Click
        ' The shared isDraftClass flag is set to False before Creator opens; Button7 opens the
        ' same form with it set to True, and that flag is the only difference between the two
        ' buttons.
        isDraftClass = False
        Creator.Show()
        Me.Hide()
        Panel1.Visible = False
    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        ' Panel1, developmentPanel and FAFager all sit at (96, 100); the handlers that open one of
        ' them hide the panel the user came from.
        Panel1.Location = New Point(96, 100)
        Panel1.Visible = True
        Panel1.Focus()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Panel1.Visible = False
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        PlayerTrader.Show()
        Me.Hide()
        Panel1.Visible = False
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        developmentPanel.Location = New Point(96, 100)
        developmentPanel.Visible = True
        developmentPanel.Focus()
        Panel1.Visible = False
    End Sub

    Private Sub ABOUTBUTTON_Click(sender As Object, e As EventArgs) Handles ABOUTBUTTON.Click
        ' Panel2 is placed at (1, 0), and Button5_Click_1 hides it again.
        Panel2.Location = New Point(1, 0)
        Panel2.Visible = True
        Panel2.Focus()
    End Sub

    Private Sub DONATEBUTTON_Click(sender As Object, e As EventArgs) Handles DONATEBUTTON.Click
        System.Diagnostics.Process.Start("https://www.paypal.com/cgi-bin/webscr?cmd=_donations&business=donations%40example%2ecom&lc=US&item_name=PELNORIX%20Hockey&currency_code=USD&bn=PP%2dDonationsBF%3abtn_donateCC_LG%2egif%3aNonHosted")
    End Sub

    Private Sub Button5_Click_1(sender As Object, e As EventArgs) Handles Button5.Click
        Panel2.Visible = False
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        System.Diagnostics.Process.Start("https://docdro.id/XIT8mUj")
    End Sub

    Private Sub Intro_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        isDraftClass = True
        Creator.Show()
        Me.Hide()
        Panel1.Visible = False
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Developer.Show()
        Me.Hide()
        ' Both panels are hidden so the menu is closed while this form is hidden.
        developmentPanel.Visible = False
        Panel1.Visible = False
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        ' Returns from developmentPanel to Panel1.
        Panel1.Visible = True
        developmentPanel.Visible = False
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        FAFager.Location = New Point(96, 100)
        FAFager.Visible = True
        developmentPanel.Visible = False
        FAFager.Focus()
        Panel1.Visible = False
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        ' The aging button and status label are hidden with the panel, so a later visit must load
        ' a file before aging is offered again, though vraw keeps its last contents.
        FAFager.Visible = False
        FAFAgerButton.Visible = False
        FAFisLoaded.Visible = False
    End Sub

    Private Sub LoadFaf_Click(sender As Object, e As EventArgs) Handles LoadFaf.Click
        Dim raw As String = ""

        OpenFileDialog1.Title = "Please Select a Free Agent File"
        ' Clearing FileName first means a cancelled dialog leaves an empty path, which File.Exists
        ' rejects, so nothing is read.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "PELNORIX Free Agent Files (.xegf) | *.xegf"
        OpenFileDialog1.ShowDialog()
        Dim ImportFILE As String = OpenFileDialog1.FileName
        If IO.File.Exists(ImportFILE) Then
            Dim FileEXT = IO.Path.GetExtension(ImportFILE).ToLowerInvariant()
            ' .pelnorix is accepted here although the filter lists only .xegf; any other extension
            ' falls through to the empty Else.
            If FileEXT = ".pelnorix" Or FileEXT = ".xegf" Then
                Dim READER As StreamReader = New StreamReader(ImportFILE)
                If IO.File.Exists(ImportFILE) Then
                    ' ReadLine drops line breaks, so the lines are joined end to end. The format
                    ' ends each line with a comma, as the save handler writes, which keeps fields
                    ' apart: lines 'a,b,' and 'c,' become 'a,b,c,'.
                    Do While READER.Peek <> -1
                        raw += READER.ReadLine
                    Loop
                    Label4.Text = raw
                    READER.Close()
                Else
                    MsgBox("File Does Not Exist")
                End If
                'Lets split the free agent file for proper readability
                Dim rawT As String
                Dim A As Integer = 0
                rawT = raw
                ' A trailing comma leaves a final empty element in vraw.
                vraw = raw.Split(","c)
                A = 0
                For A = 0 To UBound(vraw)

                Next
                FAFisLoaded.Text = "'" + vraw(0) + "'" + vbCr + "File loaded and ready"
                FAFisLoaded.Visible = True
                FAFAgerButton.Visible = True
            Else

            End If

        End If
    End Sub

    Private Sub FAFAgerButton_Click(sender As Object, e As EventArgs) Handles FAFAgerButton.Click

        'The following code is general for saving pelnorix files    
        Dim SaveFileDialog1 As New SaveFileDialog
        ' The first field is also used as the suggested file name.
        SaveFileDialog1.FileName = vraw(0)
        SaveFileDialog1.FilterIndex = 2
        SaveFileDialog1.RestoreDirectory = True
        SaveFileDialog1.Filter = "PELNORIX Free agent files (*.xegf)|*.xegf"
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            'Saving file information
            Using sw As StreamWriter = New StreamWriter(SaveFileDialog1.FileName, False)
                ' The header keeps fields 0, 2, 3 and 4 and writes F~A~F in place of field 1;
                ' field 5 is not copied because records start at index 6.
                sw.WriteLine(vraw(0) + ",F~A~F," + vraw(2) + "," + vraw(3) + "," + vraw(4) + ",")

                Dim i As Integer = 6

                sw.WriteLine("--SKATERS--,")
                ' Skater records are nine fields each starting at index 6, so i runs 6, 15, 24 and
                ' so on, and the loop relies on the --GOALIES-- marker falling on one of those
                ' positions.
                Do Until vraw(i) = "--GOALIES--"

                    ' A blank seventh field (i + 6) is copied unchanged; otherwise it is written
                    ' one higher, so 24 becomes 25.
                    If vraw(i + 6) = "" Then
                        sw.WriteLine(vraw(i) + "," + vraw(i + 1) + "," + vraw(i + 2) + "," + vraw(i + 3) + "," + vraw(i + 4) + "," + vraw(i + 5) + "," + vraw(i + 6) + "," + vraw(i + 7) + "," + vraw(i + 8) + ",")
                    Else
                        sw.WriteLine(vraw(i) + "," + vraw(i + 1) + "," + vraw(i + 2) + "," + vraw(i + 3) + "," + vraw(i + 4) + "," + vraw(i + 5) + "," + CStr(CInt(vraw(i + 6)) + 1) + "," + vraw(i + 7) + "," + vraw(i + 8) + ",")
                    End If
                    i += 9
                Loop
                sw.WriteLine("--GOALIES--,")
                ' Steps past the --GOALIES-- marker so i points at the first goalie field.
                i += 1
                Do Until vraw(i) = "--END--"

                    ' A goalie whose fifth field (i + 4) is blank is copied unchanged.
                    If vraw(i + 4) = "" Then
                        sw.WriteLine(vraw(i) + "," + vraw(i + 1) + "," + vraw(i + 2) + "," + vraw(i + 3) + "," + vraw(i + 4) + "," + vraw(i + 5) + "," + vraw(i + 6) + "," + vraw(i + 7) + "," + vraw(i + 8) + ",")
                    Else
                        Dim field3 As String = vraw(i + 3)
                        ' Field i + 3 rises only when field i + 4 is above 34, and it is capped at
                        ' 2. With 1 and 35 the output is 2 and 36; with 2 and 35 it stays 2 and
                        ' 36; with 1 and 30 it stays 1 and the fifth field becomes 31.
                        If CInt(vraw(i + 4)) > 34 Then
                            ' This works on a copy, so vraw keeps the loaded value of field 3.
                            field3 = CStr(CInt(vraw(i + 3)) + 1)
                            If CInt(field3) > 2 Then
                                field3 = CStr(2)
                            End If
                        End If
                        sw.WriteLine(vraw(i) + "," + vraw(i + 1) + "," + vraw(i + 2) + "," + field3 + "," + CStr(CInt(vraw(i + 4)) + 1) + "," + vraw(i + 5) + "," + vraw(i + 6) + "," + vraw(i + 7) + "," + vraw(i + 8) + ",")
                    End If

                    i += 9
                Loop

                ' The end marker closes the file, and leaving the Using block disposes the writer
                ' before the confirmation appears.
                sw.WriteLine("--END--,")

            End Using
            MessageBox.Show("The free agent file has been aged up and saved.", "PELNORIX Hockey")
        End If
    End Sub
End Class
