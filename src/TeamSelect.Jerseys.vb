' Cycles the home team's jersey colours and repaints the home roster display to match. Each click
' reads the jersey button's caption to pick the next colour set, loads that set's text, fill and
' accent colours from the hraw array onto homename and Label7, and then copies them to the
' offence, defence and goalie grids and the related labels. homename holds the chosen colours for
' the rest of the method, so its branch has to run before any repainting.
Partial Public Class TeamSelect
    Inherits System.Windows.Forms.Form

    Private Sub HJersey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HJersey.Click
        ' Cleared on every click, whichever colour set is picked.
        hlineswapNOW = False
        ' The caption names the set being applied. "V Jersey" changes to "H Jersey". "3 Jersey"
        ' changes to "V Jersey". "H Jersey" changes to "3 Jersey" only when hthirdjersey is True,
        ' otherwise to "V Jersey". Any other caption also lands in the Else branch.
        If HJersey.Text = "V Jersey" Then
            HJersey.Text = "H Jersey"
            ' Each set takes nine hraw entries read as three RGB triples: text colour, fill
            ' colour, accent colour. This set uses 14–22. Color.FromArgb throws if any value is
            ' outside 0–255.
            homename.ForeColor = Color.FromArgb(hraw(14), hraw(15), hraw(16))
            homename.BackColor = Color.FromArgb(hraw(17), hraw(18), hraw(19))
            Label7.BackColor = Color.FromArgb(hraw(20), hraw(21), hraw(22))
        ElseIf HJersey.Text = "3 Jersey" Or (HJersey.Text = "H Jersey" And hthirdjersey = False) Then
            HJersey.Text = "V Jersey"
            homename.ForeColor = Color.FromArgb(hraw(5), hraw(6), hraw(7))
            homename.BackColor = Color.FromArgb(hraw(8), hraw(9), hraw(10))
            Label7.BackColor = Color.FromArgb(hraw(11), hraw(12), hraw(13))
        Else
            ' Reached for "H Jersey" when hthirdjersey is True. The third set uses hraw 157–165.
            HJersey.Text = "3 Jersey"
            homename.ForeColor = Color.FromArgb(hraw(157), hraw(158), hraw(159))
            homename.BackColor = Color.FromArgb(hraw(160), hraw(161), hraw(162))
            Label7.BackColor = Color.FromArgb(hraw(163), hraw(164), hraw(165))
        End If

        ' This loop is hard-coded to 10 rows and 5 columns. homeoffense and Homedefense must each
        ' have at least that many, or Item throws. The selection colours are set equal to the
        ' normal colours, so a selected cell looks the same as an unselected one.
        Dim row As Integer = 0
        Do While row < 10
            homeoffense.Item(0, row).Style.BackColor = homename.BackColor
            homeoffense.Item(1, row).Style.BackColor = homename.BackColor
            homeoffense.Item(2, row).Style.BackColor = homename.BackColor
            homeoffense.Item(3, row).Style.BackColor = homename.BackColor
            homeoffense.Item(4, row).Style.BackColor = homename.BackColor

            homeoffense.Item(0, row).Style.ForeColor = homename.ForeColor
            homeoffense.Item(1, row).Style.ForeColor = homename.ForeColor
            homeoffense.Item(2, row).Style.ForeColor = homename.ForeColor
            homeoffense.Item(3, row).Style.ForeColor = homename.ForeColor
            homeoffense.Item(4, row).Style.ForeColor = homename.ForeColor

            homeoffense.Item(0, row).Style.SelectionBackColor = homename.BackColor
            homeoffense.Item(1, row).Style.SelectionBackColor = homename.BackColor
            homeoffense.Item(2, row).Style.SelectionBackColor = homename.BackColor
            homeoffense.Item(3, row).Style.SelectionBackColor = homename.BackColor
            homeoffense.Item(4, row).Style.SelectionBackColor = homename.BackColor

            homeoffense.Item(0, row).Style.SelectionForeColor = homename.ForeColor
            homeoffense.Item(1, row).Style.SelectionForeColor = homename.ForeColor
            homeoffense.Item(2, row).Style.SelectionForeColor = homename.ForeColor
            homeoffense.Item(3, row).Style.SelectionForeColor = homename.ForeColor
            homeoffense.Item(4, row).Style.SelectionForeColor = homename.ForeColor

            Homedefense.Item(0, row).Style.BackColor = homename.BackColor
            Homedefense.Item(1, row).Style.BackColor = homename.BackColor
            Homedefense.Item(2, row).Style.BackColor = homename.BackColor
            Homedefense.Item(3, row).Style.BackColor = homename.BackColor
            Homedefense.Item(4, row).Style.BackColor = homename.BackColor

            Homedefense.Item(0, row).Style.ForeColor = homename.ForeColor
            Homedefense.Item(1, row).Style.ForeColor = homename.ForeColor
            Homedefense.Item(2, row).Style.ForeColor = homename.ForeColor
            Homedefense.Item(3, row).Style.ForeColor = homename.ForeColor
            Homedefense.Item(4, row).Style.ForeColor = homename.ForeColor

            Homedefense.Item(0, row).Style.SelectionBackColor = homename.BackColor
            Homedefense.Item(1, row).Style.SelectionBackColor = homename.BackColor
            Homedefense.Item(2, row).Style.SelectionBackColor = homename.BackColor
            Homedefense.Item(3, row).Style.SelectionBackColor = homename.BackColor
            Homedefense.Item(4, row).Style.SelectionBackColor = homename.BackColor

            Homedefense.Item(0, row).Style.SelectionForeColor = homename.ForeColor
            Homedefense.Item(1, row).Style.SelectionForeColor = homename.ForeColor
            Homedefense.Item(2, row).Style.SelectionForeColor = homename.ForeColor
            Homedefense.Item(3, row).Style.SelectionForeColor = homename.ForeColor
            Homedefense.Item(4, row).Style.SelectionForeColor = homename.ForeColor
            row += 1
        Loop

        ' The goalie grid gets the same treatment over a fixed 3 rows and 2 columns, so it needs
        ' at least that size.
        Dim gg As Integer = 0
        Do While gg < 3
            homegoalie.Item(0, gg).Style.SelectionForeColor = homename.ForeColor
            homegoalie.Item(0, gg).Style.SelectionBackColor = homename.BackColor
            homegoalie.Item(1, gg).Style.SelectionForeColor = homename.ForeColor
            homegoalie.Item(1, gg).Style.SelectionBackColor = homename.BackColor
            homegoalie.Item(0, gg).Style.ForeColor = homename.ForeColor
            homegoalie.Item(0, gg).Style.BackColor = homename.BackColor
            homegoalie.Item(1, gg).Style.ForeColor = homename.ForeColor
            homegoalie.Item(1, gg).Style.BackColor = homename.BackColor
            gg += 1
        Loop

        ' Label13 takes the name colours. Label14 copies the accent from Label7, which was set in
        ' the branch above.
        Label13.ForeColor = homename.ForeColor
        Label13.BackColor = homename.BackColor
        Label14.BackColor = Label7.BackColor

        ' The three goalie controls take the same colours as homename, so they match the goalie
        ' grid.
        hgoalie1.ForeColor = homename.ForeColor
        hgoalie1.BackColor = homename.BackColor
        hgoalie2.ForeColor = homename.ForeColor
        hgoalie2.BackColor = homename.BackColor
        hgoalie3.ForeColor = homename.ForeColor
        hgoalie3.BackColor = homename.BackColor
    End Sub

End Class
