' Turns typed red, green and blue numbers into live colour previews for three groups of settings,
' the R, H and T boxes. Each text box's TextChanged handler parses its own channel, clamps it and
' stores it in a form-level FINAL field. It then rebuilds a colour from that field and the two
' sibling fields of the same trio and applies it to one preview control. The sweat trios set
' BackColor and the color trios set ForeColor of the same control (roadcolors, homecolors,
' thirdcolors), while the accent trios set BackColor of a separate accent control. Because the
' FINAL fields hold the shared state, each preview shows the last stored value of all three
' channels, whichever box changed most recently, and the handlers can fire in any order.
Partial Public Class Creator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the green channel of the roadcolors background. The 25 handlers below follow the
    ''' same three-branch pattern and differ only in the box read, the field written and the preview
    ''' property set.
    ''' </summary>
    Private Sub RsweatG_TextChanged(sender As Object, e As EventArgs) Handles RsweatG.TextChanged
        ' An empty box, such as one the user has just cleared before typing a new number, counts
        ' as 0 and is not passed to CInt, which cannot convert an empty string.
        If RsweatG.Text = "" Then
            RsweatGFINAL = 0
        ElseIf CInt(RsweatG.Text) > 255 Then
            ' Values above 255 are pinned to 255 because Color.FromArgb accepts 0 to 255 per
            ' channel, so typing 300 stores 255.
            RsweatGFINAL = 255
        Else
            ' CInt rounds text with a fraction to the nearest integer and sends halves to the even
            ' number, so "12.5" stores 12 and "13.5" stores 14.
            RsweatGFINAL = CInt(RsweatG.Text)
        End If

        ' The colour is rebuilt from all three stored fields, not just this box, so red and blue
        ' keep their last stored values. For example, entering 40 here with red 200 and blue 10
        ' already stored yields RGB(200, 40, 10).
        roadcolors.BackColor = Color.FromArgb(RsweatRFINAL, RsweatGFINAL, RsweatBFINAL)
        ' Refresh repaints the preview at once instead of waiting for the next paint cycle, so the
        ' swatch follows every keystroke.
        roadcolors.Refresh()
    End Sub

    ''' <summary>
    ''' Same steps for the blue channel of the roadcolors background, sharing RsweatRFINAL and
    ''' RsweatGFINAL with the green handler above.
    ''' </summary>
    Private Sub RsweatB_TextChanged(sender As Object, e As EventArgs) Handles RsweatB.TextChanged
        If RsweatB.Text = "" Then
            RsweatBFINAL = 0
        ElseIf CInt(RsweatB.Text) > 255 Then
            RsweatBFINAL = 255
        Else
            RsweatBFINAL = CInt(RsweatB.Text)
        End If

        roadcolors.BackColor = Color.FromArgb(RsweatRFINAL, RsweatGFINAL, RsweatBFINAL)
        roadcolors.Refresh()
    End Sub

    ''' <summary>
    ''' The color trio drives ForeColor of the same roadcolors control whose BackColor the sweat
    ''' trio sets, so text and background are previewed together.
    ''' </summary>
    Private Sub RcolorR_TextChanged(sender As Object, e As EventArgs) Handles RcolorR.TextChanged
        If RcolorR.Text = "" Then
            RcolorRFINAL = 0
        ElseIf CInt(RcolorR.Text) > 255 Then
            RcolorRFINAL = 255
        Else
            RcolorRFINAL = CInt(RcolorR.Text)
        End If

        ' Only the Rcolor fields are read here, so changing the foreground leaves the background
        ' from the sweat handlers untouched.
        roadcolors.ForeColor = Color.FromArgb(RcolorRFINAL, RcolorGFINAL, RcolorBFINAL)
        roadcolors.Refresh()
    End Sub

    Private Sub RcolorG_TextChanged(sender As Object, e As EventArgs) Handles RcolorG.TextChanged
        If RcolorG.Text = "" Then
            RcolorGFINAL = 0
        ElseIf CInt(RcolorG.Text) > 255 Then
            RcolorGFINAL = 255
        Else
            RcolorGFINAL = CInt(RcolorG.Text)
        End If

        roadcolors.ForeColor = Color.FromArgb(RcolorRFINAL, RcolorGFINAL, RcolorBFINAL)
        roadcolors.Refresh()
    End Sub

    Private Sub RcolorB_TextChanged(sender As Object, e As EventArgs) Handles RcolorB.TextChanged
        If RcolorB.Text = "" Then
            RcolorBFINAL = 0
        ElseIf CInt(RcolorB.Text) > 255 Then
            RcolorBFINAL = 255
        Else
            RcolorBFINAL = CInt(RcolorB.Text)
        End If

        roadcolors.ForeColor = Color.FromArgb(RcolorRFINAL, RcolorGFINAL, RcolorBFINAL)
        roadcolors.Refresh()
    End Sub

    ''' <summary>
    ''' Accent values go to roadaccent, a separate control, and only its BackColor is set.
    ''' </summary>
    Private Sub RaccentR_TextChanged(sender As Object, e As EventArgs) Handles RaccentR.TextChanged
        If RaccentR.Text = "" Then
            ' Clearing this box resets only red, so an accent of RGB(90, 90, 90) becomes RGB(0,
            ' 90, 90).
            RaccentRFINAL = 0
        ElseIf CInt(RaccentR.Text) > 255 Then
            RaccentRFINAL = 255
        Else
            RaccentRFINAL = CInt(RaccentR.Text)
        End If

        roadaccent.BackColor = Color.FromArgb(RaccentRFINAL, RaccentGFINAL, RaccentBFINAL)
        roadaccent.Refresh()
    End Sub

    Private Sub RaccentG_TextChanged(sender As Object, e As EventArgs) Handles RaccentG.TextChanged
        If RaccentG.Text = "" Then
            RaccentGFINAL = 0
        ElseIf CInt(RaccentG.Text) > 255 Then
            RaccentGFINAL = 255
        Else
            RaccentGFINAL = CInt(RaccentG.Text)
        End If

        roadaccent.BackColor = Color.FromArgb(RaccentRFINAL, RaccentGFINAL, RaccentBFINAL)
        roadaccent.Refresh()
    End Sub

    Private Sub RaccentB_TextChanged(sender As Object, e As EventArgs) Handles RaccentB.TextChanged
        If RaccentB.Text = "" Then
            RaccentBFINAL = 0
        ElseIf CInt(RaccentB.Text) > 255 Then
            RaccentBFINAL = 255
        Else
            RaccentBFINAL = CInt(RaccentB.Text)
        End If

        roadaccent.BackColor = Color.FromArgb(RaccentRFINAL, RaccentGFINAL, RaccentBFINAL)
        roadaccent.Refresh()
    End Sub

    ''' <summary>
    ''' The home group mirrors the road group with the H-prefixed boxes and fields, previewing on
    ''' homecolors and homeaccent.
    ''' </summary>
    Private Sub HsweatR_TextChanged(sender As Object, e As EventArgs) Handles HsweatR.TextChanged
        If HsweatR.Text = "" Then
            HsweatRFINAL = 0
        ElseIf CInt(HsweatR.Text) > 255 Then
            HsweatRFINAL = 255
        Else
            HsweatRFINAL = CInt(HsweatR.Text)
        End If

        homecolors.BackColor = Color.FromArgb(HsweatRFINAL, HsweatGFINAL, HsweatBFINAL)
        homecolors.Refresh()
    End Sub

    Private Sub HsweatG_TextChanged(sender As Object, e As EventArgs) Handles HsweatG.TextChanged
        If HsweatG.Text = "" Then
            HsweatGFINAL = 0
        ElseIf CInt(HsweatG.Text) > 255 Then
            HsweatGFINAL = 255
        Else
            HsweatGFINAL = CInt(HsweatG.Text)
        End If

        homecolors.BackColor = Color.FromArgb(HsweatRFINAL, HsweatGFINAL, HsweatBFINAL)
        homecolors.Refresh()
    End Sub

    Private Sub HsweatB_TextChanged(sender As Object, e As EventArgs) Handles HsweatB.TextChanged
        If HsweatB.Text = "" Then
            HsweatBFINAL = 0
        ElseIf CInt(HsweatB.Text) > 255 Then
            HsweatBFINAL = 255
        Else
            HsweatBFINAL = CInt(HsweatB.Text)
        End If

        homecolors.BackColor = Color.FromArgb(HsweatRFINAL, HsweatGFINAL, HsweatBFINAL)
        homecolors.Refresh()
    End Sub

    ''' <summary>
    ''' The home color trio writes ForeColor of homecolors, paired with the BackColor set by the
    ''' home sweat trio.
    ''' </summary>
    Private Sub HcolorR_TextChanged(sender As Object, e As EventArgs) Handles HcolorR.TextChanged
        If HcolorR.Text = "" Then
            HcolorRFINAL = 0
        ElseIf CInt(HcolorR.Text) > 255 Then
            HcolorRFINAL = 255
        Else
            HcolorRFINAL = CInt(HcolorR.Text)
        End If

        homecolors.ForeColor = Color.FromArgb(HcolorRFINAL, HcolorGFINAL, HcolorBFINAL)
        homecolors.Refresh()
    End Sub

    Private Sub HcolorG_TextChanged(sender As Object, e As EventArgs) Handles HcolorG.TextChanged
        If HcolorG.Text = "" Then
            HcolorGFINAL = 0
        ElseIf CInt(HcolorG.Text) > 255 Then
            HcolorGFINAL = 255
        Else
            HcolorGFINAL = CInt(HcolorG.Text)
        End If

        homecolors.ForeColor = Color.FromArgb(HcolorRFINAL, HcolorGFINAL, HcolorBFINAL)
        homecolors.Refresh()
    End Sub

    Private Sub HcolorB_TextChanged(sender As Object, e As EventArgs) Handles HcolorB.TextChanged
        If HcolorB.Text = "" Then
            HcolorBFINAL = 0
        ElseIf CInt(HcolorB.Text) > 255 Then
            HcolorBFINAL = 255
        Else
            HcolorBFINAL = CInt(HcolorB.Text)
        End If

        homecolors.ForeColor = Color.FromArgb(HcolorRFINAL, HcolorGFINAL, HcolorBFINAL)
        homecolors.Refresh()
    End Sub

    ''' <summary>
    ''' The home accent trio drives only the BackColor of homeaccent.
    ''' </summary>
    Private Sub HaccentR_TextChanged(sender As Object, e As EventArgs) Handles HaccentR.TextChanged
        If HaccentR.Text = "" Then
            HaccentRFINAL = 0
        ElseIf CInt(HaccentR.Text) > 255 Then
            HaccentRFINAL = 255
        Else
            HaccentRFINAL = CInt(HaccentR.Text)
        End If

        homeaccent.BackColor = Color.FromArgb(HaccentRFINAL, HaccentGFINAL, HaccentBFINAL)
        homeaccent.Refresh()
    End Sub

    Private Sub HaccentG_TextChanged(sender As Object, e As EventArgs) Handles HaccentG.TextChanged
        If HaccentG.Text = "" Then
            HaccentGFINAL = 0
        ElseIf CInt(HaccentG.Text) > 255 Then
            HaccentGFINAL = 255
        Else
            HaccentGFINAL = CInt(HaccentG.Text)
        End If

        homeaccent.BackColor = Color.FromArgb(HaccentRFINAL, HaccentGFINAL, HaccentBFINAL)
        homeaccent.Refresh()
    End Sub

    Private Sub HaccentB_TextChanged(sender As Object, e As EventArgs) Handles HaccentB.TextChanged
        If HaccentB.Text = "" Then
            HaccentBFINAL = 0
        ElseIf CInt(HaccentB.Text) > 255 Then
            HaccentBFINAL = 255
        Else
            HaccentBFINAL = CInt(HaccentB.Text)
        End If

        homeaccent.BackColor = Color.FromArgb(HaccentRFINAL, HaccentGFINAL, HaccentBFINAL)
        homeaccent.Refresh()
    End Sub

    ''' <summary>
    ''' The third group repeats the pattern with T-prefixed boxes and fields, previewing on
    ''' thirdcolors and thirdaccent.
    ''' </summary>
    Private Sub TsweatR_TextChanged(sender As Object, e As EventArgs) Handles TsweatR.TextChanged
        If TsweatR.Text = "" Then
            TsweatRFINAL = 0
        ElseIf CInt(TsweatR.Text) > 255 Then
            ' For example, "999" stores 255, the channel's full intensity.
            TsweatRFINAL = 255
        Else
            TsweatRFINAL = CInt(TsweatR.Text)
        End If

        thirdcolors.BackColor = Color.FromArgb(TsweatRFINAL, TsweatGFINAL, TsweatBFINAL)
        thirdcolors.Refresh()
    End Sub

    Private Sub TsweatG_TextChanged(sender As Object, e As EventArgs) Handles TsweatG.TextChanged
        If TsweatG.Text = "" Then
            TsweatGFINAL = 0
        ElseIf CInt(TsweatG.Text) > 255 Then
            TsweatGFINAL = 255
        Else
            TsweatGFINAL = CInt(TsweatG.Text)
        End If

        thirdcolors.BackColor = Color.FromArgb(TsweatRFINAL, TsweatGFINAL, TsweatBFINAL)
        thirdcolors.Refresh()
    End Sub

    Private Sub TsweatB_TextChanged(sender As Object, e As EventArgs) Handles TsweatB.TextChanged
        If TsweatB.Text = "" Then
            TsweatBFINAL = 0
        ElseIf CInt(TsweatB.Text) > 255 Then
            TsweatBFINAL = 255
        Else
            TsweatBFINAL = CInt(TsweatB.Text)
        End If

        thirdcolors.BackColor = Color.FromArgb(TsweatRFINAL, TsweatGFINAL, TsweatBFINAL)
        thirdcolors.Refresh()
    End Sub

    ''' <summary>
    ''' The third color trio sets ForeColor of thirdcolors alongside the sweat trio's BackColor.
    ''' </summary>
    Private Sub TcolorR_TextChanged(sender As Object, e As EventArgs) Handles TcolorR.TextChanged
        If TcolorR.Text = "" Then
            TcolorRFINAL = 0
        ElseIf CInt(TcolorR.Text) > 255 Then
            TcolorRFINAL = 255
        Else
            TcolorRFINAL = CInt(TcolorR.Text)
        End If

        thirdcolors.ForeColor = Color.FromArgb(TcolorRFINAL, TcolorGFINAL, TcolorBFINAL)
        thirdcolors.Refresh()
    End Sub

    Private Sub TcolorG_TextChanged(sender As Object, e As EventArgs) Handles TcolorG.TextChanged
        If TcolorG.Text = "" Then
            TcolorGFINAL = 0
        ElseIf CInt(TcolorG.Text) > 255 Then
            TcolorGFINAL = 255
        Else
            TcolorGFINAL = CInt(TcolorG.Text)
        End If

        thirdcolors.ForeColor = Color.FromArgb(TcolorRFINAL, TcolorGFINAL, TcolorBFINAL)
        thirdcolors.Refresh()
    End Sub

    Private Sub TcolorB_TextChanged(sender As Object, e As EventArgs) Handles TcolorB.TextChanged
        If TcolorB.Text = "" Then
            TcolorBFINAL = 0
        ElseIf CInt(TcolorB.Text) > 255 Then
            TcolorBFINAL = 255
        Else
            TcolorBFINAL = CInt(TcolorB.Text)
        End If

        thirdcolors.ForeColor = Color.FromArgb(TcolorRFINAL, TcolorGFINAL, TcolorBFINAL)
        thirdcolors.Refresh()
    End Sub

    ''' <summary>
    ''' The last trio sets only the BackColor of thirdaccent.
    ''' </summary>
    Private Sub TaccentR_TextChanged(sender As Object, e As EventArgs) Handles TaccentR.TextChanged
        If TaccentR.Text = "" Then
            TaccentRFINAL = 0
        ElseIf CInt(TaccentR.Text) > 255 Then
            TaccentRFINAL = 255
        Else
            TaccentRFINAL = CInt(TaccentR.Text)
        End If

        thirdaccent.BackColor = Color.FromArgb(TaccentRFINAL, TaccentGFINAL, TaccentBFINAL)
        thirdaccent.Refresh()
    End Sub

    Private Sub TaccentG_TextChanged(sender As Object, e As EventArgs) Handles TaccentG.TextChanged
        If TaccentG.Text = "" Then
            TaccentGFINAL = 0
        ElseIf CInt(TaccentG.Text) > 255 Then
            TaccentGFINAL = 255
        Else
            TaccentGFINAL = CInt(TaccentG.Text)
        End If

        thirdaccent.BackColor = Color.FromArgb(TaccentRFINAL, TaccentGFINAL, TaccentBFINAL)
        thirdaccent.Refresh()
    End Sub

    Private Sub TaccentB_TextChanged(sender As Object, e As EventArgs) Handles TaccentB.TextChanged
        If TaccentB.Text = "" Then
            TaccentBFINAL = 0
        ElseIf CInt(TaccentB.Text) > 255 Then
            TaccentBFINAL = 255
        Else
            TaccentBFINAL = CInt(TaccentB.Text)
        End If

        ' As in every handler, the new field is stored before the trio is read, so the preview
        ' matches the stored state even when the boxes are edited out of order.
        thirdaccent.BackColor = Color.FromArgb(TaccentRFINAL, TaccentGFINAL, TaccentBFINAL)
        thirdaccent.Refresh()
    End Sub

End Class
