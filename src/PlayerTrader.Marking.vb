' Lets the user mark one row per team in the offense, defense and goalie grids, and copy a marked
' visitor row's values for a trade between the two teams. A row is marked only by its column-0
' colours: they are swapped to the team name box's ForeColor and BackColor. The handlers and
' vcopy_Click find a mark by testing that colour, and vClearColors and hClearColors erase it by
' repainting every cell. Four flags record whether each side's mark is a player or a goalie. The
' double-click handlers use these flags to enable SWAPPLAYERS when both marks are the same kind.
' Each side's paste button is enabled only when the other side has exactly one of its copy and cut
' buttons enabled, so the order is: mark, then copy on one side, then mark on the other.
Partial Public Class PlayerTrader
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Repaints every cell of the three visitor grids with visitorname's colours, in both normal
    ''' and selected states, so no row still carries the inverted mark colours. The double-click
    ''' handlers call it before marking a new row, which keeps at most one visitor row marked across
    ''' all three grids.
    ''' </summary>
    Sub vClearColors()
        Dim p1 As Integer = 0
        '--------------------------------------------------------------------------------------------------------------------------------------
        '---	VISITOR ___________________________________________________________________________________________________________________________
        '-------------------------------------------------------------------------------------------------------------------------------------------
        p1 = 0
        ' Runs p1 from 0 to RowCount - 1. For example, RowCount 3 gives p1 = 0, 1, 2 and stops
        ' when 3 + 1 > 3, and an empty grid skips the loop. Columns 0 to 6 are styled, so the grid
        ' needs at least seven columns.
        Do Until p1 + 1 > Me.visitoroffense.RowCount
            ' After this, the cell's SelectionBackColor equals visitorname.BackColor rather than
            ' its ForeColor, which is exactly what makes the handlers and vcopy_Click treat the
            ' row as unmarked.
            Me.visitoroffense.Item(0, p1).Style.BackColor = Me.visitorname.BackColor
            Me.visitoroffense.Item(0, p1).Style.ForeColor = Me.visitorname.ForeColor
            Me.visitoroffense.Item(0, p1).Style.SelectionBackColor = Me.visitorname.BackColor
            Me.visitoroffense.Item(0, p1).Style.SelectionForeColor = Me.visitorname.ForeColor
            Me.visitoroffense.Item(1, p1).Style.ForeColor = Me.visitorname.ForeColor
            Me.visitoroffense.Item(1, p1).Style.BackColor = Me.visitorname.BackColor
            Me.visitoroffense.Item(1, p1).Style.SelectionBackColor = Me.visitorname.BackColor
            Me.visitoroffense.Item(1, p1).Style.SelectionForeColor = Me.visitorname.ForeColor
            Me.visitoroffense.Item(2, p1).Style.BackColor = Me.visitorname.BackColor
            Me.visitoroffense.Item(2, p1).Style.ForeColor = Me.visitorname.ForeColor
            Me.visitoroffense.Item(2, p1).Style.SelectionBackColor = Me.visitorname.BackColor
            Me.visitoroffense.Item(2, p1).Style.SelectionForeColor = Me.visitorname.ForeColor
            Me.visitoroffense.Item(3, p1).Style.ForeColor = Me.visitorname.ForeColor
            Me.visitoroffense.Item(3, p1).Style.BackColor = Me.visitorname.BackColor
            Me.visitoroffense.Item(3, p1).Style.SelectionBackColor = Me.visitorname.BackColor
            Me.visitoroffense.Item(3, p1).Style.SelectionForeColor = Me.visitorname.ForeColor
            Me.visitoroffense.Item(4, p1).Style.BackColor = Me.visitorname.BackColor
            Me.visitoroffense.Item(4, p1).Style.ForeColor = Me.visitorname.ForeColor
            Me.visitoroffense.Item(4, p1).Style.SelectionBackColor = Me.visitorname.BackColor
            Me.visitoroffense.Item(4, p1).Style.SelectionForeColor = Me.visitorname.ForeColor
            Me.visitoroffense.Item(5, p1).Style.BackColor = Me.visitorname.BackColor
            Me.visitoroffense.Item(5, p1).Style.ForeColor = Me.visitorname.ForeColor
            Me.visitoroffense.Item(5, p1).Style.SelectionBackColor = Me.visitorname.BackColor
            Me.visitoroffense.Item(5, p1).Style.SelectionForeColor = Me.visitorname.ForeColor
            Me.visitoroffense.Item(6, p1).Style.BackColor = Me.visitorname.BackColor
            Me.visitoroffense.Item(6, p1).Style.ForeColor = Me.visitorname.ForeColor
            Me.visitoroffense.Item(6, p1).Style.SelectionBackColor = Me.visitorname.BackColor
            Me.visitoroffense.Item(6, p1).Style.SelectionForeColor = Me.visitorname.ForeColor
            p1 += 1
        Loop
        ' The selection is cleared on the defense and goalie grids here, not on the offense grid.
        Me.visitordefense.ClearSelection()
        Me.visitorgoalie.ClearSelection()
        p1 = 0
        ' Same bound as the offense loop, also over seven columns per row.
        Do Until p1 + 1 > Me.visitordefense.RowCount
            Me.visitordefense.Item(0, p1).Style.BackColor = Me.visitorname.BackColor
            Me.visitordefense.Item(0, p1).Style.ForeColor = Me.visitorname.ForeColor
            Me.visitordefense.Item(0, p1).Style.SelectionBackColor = Me.visitorname.BackColor
            Me.visitordefense.Item(0, p1).Style.SelectionForeColor = Me.visitorname.ForeColor
            Me.visitordefense.Item(1, p1).Style.ForeColor = Me.visitorname.ForeColor
            Me.visitordefense.Item(1, p1).Style.BackColor = Me.visitorname.BackColor
            Me.visitordefense.Item(1, p1).Style.SelectionBackColor = Me.visitorname.BackColor
            Me.visitordefense.Item(1, p1).Style.SelectionForeColor = Me.visitorname.ForeColor
            Me.visitordefense.Item(2, p1).Style.BackColor = Me.visitorname.BackColor
            Me.visitordefense.Item(2, p1).Style.ForeColor = Me.visitorname.ForeColor
            Me.visitordefense.Item(2, p1).Style.SelectionBackColor = Me.visitorname.BackColor
            Me.visitordefense.Item(2, p1).Style.SelectionForeColor = Me.visitorname.ForeColor
            Me.visitordefense.Item(3, p1).Style.ForeColor = Me.visitorname.ForeColor
            Me.visitordefense.Item(3, p1).Style.BackColor = Me.visitorname.BackColor
            Me.visitordefense.Item(3, p1).Style.SelectionBackColor = Me.visitorname.BackColor
            Me.visitordefense.Item(3, p1).Style.SelectionForeColor = Me.visitorname.ForeColor
            Me.visitordefense.Item(4, p1).Style.BackColor = Me.visitorname.BackColor
            Me.visitordefense.Item(4, p1).Style.ForeColor = Me.visitorname.ForeColor
            Me.visitordefense.Item(4, p1).Style.SelectionBackColor = Me.visitorname.BackColor
            Me.visitordefense.Item(4, p1).Style.SelectionForeColor = Me.visitorname.ForeColor
            Me.visitordefense.Item(5, p1).Style.BackColor = Me.visitorname.BackColor
            Me.visitordefense.Item(5, p1).Style.ForeColor = Me.visitorname.ForeColor
            Me.visitordefense.Item(5, p1).Style.SelectionBackColor = Me.visitorname.BackColor
            Me.visitordefense.Item(5, p1).Style.SelectionForeColor = Me.visitorname.ForeColor
            Me.visitordefense.Item(6, p1).Style.BackColor = Me.visitorname.BackColor
            Me.visitordefense.Item(6, p1).Style.ForeColor = Me.visitorname.ForeColor
            Me.visitordefense.Item(6, p1).Style.SelectionBackColor = Me.visitorname.BackColor
            Me.visitordefense.Item(6, p1).Style.SelectionForeColor = Me.visitorname.ForeColor
            p1 += 1
        Loop
        Me.visitorgoalie.ClearSelection()
        p1 = 0
        ' The goalie grid is styled over columns 0 to 4 only, so it needs five columns, not seven.
        Do Until p1 + 1 > Me.visitorgoalie.RowCount
            Me.visitorgoalie.Item(0, p1).Style.BackColor = Me.visitorname.BackColor
            Me.visitorgoalie.Item(0, p1).Style.ForeColor = Me.visitorname.ForeColor
            Me.visitorgoalie.Item(0, p1).Style.SelectionBackColor = Me.visitorname.BackColor
            Me.visitorgoalie.Item(0, p1).Style.SelectionForeColor = Me.visitorname.ForeColor
            Me.visitorgoalie.Item(1, p1).Style.ForeColor = Me.visitorname.ForeColor
            Me.visitorgoalie.Item(1, p1).Style.BackColor = Me.visitorname.BackColor
            Me.visitorgoalie.Item(1, p1).Style.SelectionBackColor = Me.visitorname.BackColor
            Me.visitorgoalie.Item(1, p1).Style.SelectionForeColor = Me.visitorname.ForeColor
            Me.visitorgoalie.Item(2, p1).Style.BackColor = Me.visitorname.BackColor
            Me.visitorgoalie.Item(2, p1).Style.ForeColor = Me.visitorname.ForeColor
            Me.visitorgoalie.Item(2, p1).Style.SelectionBackColor = Me.visitorname.BackColor
            Me.visitorgoalie.Item(2, p1).Style.SelectionForeColor = Me.visitorname.ForeColor
            Me.visitorgoalie.Item(3, p1).Style.BackColor = Me.visitorname.BackColor
            Me.visitorgoalie.Item(3, p1).Style.ForeColor = Me.visitorname.ForeColor
            Me.visitorgoalie.Item(3, p1).Style.SelectionBackColor = Me.visitorname.BackColor
            Me.visitorgoalie.Item(3, p1).Style.SelectionForeColor = Me.visitorname.ForeColor
            Me.visitorgoalie.Item(4, p1).Style.BackColor = Me.visitorname.BackColor
            Me.visitorgoalie.Item(4, p1).Style.ForeColor = Me.visitorname.ForeColor
            Me.visitorgoalie.Item(4, p1).Style.SelectionBackColor = Me.visitorname.BackColor
            Me.visitorgoalie.Item(4, p1).Style.SelectionForeColor = Me.visitorname.ForeColor
            p1 += 1
        Loop
    End Sub
    ''' <summary>
    ''' Does the same for the three home grids using homename's colours. The home double-click
    ''' handlers call it before marking, so the home side also holds at most one mark.
    ''' </summary>
    Sub hClearColors()
        Dim p1 As Integer = 0
        '--------------------------------------------------------------------------------------------------------------------------------------
        '---	HOME ___________________________________________________________________________________________________________________________
        '-------------------------------------------------------------------------------------------------------------------------------------------
        p1 = 0
        ' Same bound as the visitor loops: one pass per row, none for an empty grid.
        Do Until p1 + 1 > Me.homeoffense.RowCount
            Me.homeoffense.Item(0, p1).Style.BackColor = Me.homename.BackColor
            Me.homeoffense.Item(0, p1).Style.ForeColor = Me.homename.ForeColor
            Me.homeoffense.Item(0, p1).Style.SelectionBackColor = Me.homename.BackColor
            Me.homeoffense.Item(0, p1).Style.SelectionForeColor = Me.homename.ForeColor
            Me.homeoffense.Item(1, p1).Style.ForeColor = Me.homename.ForeColor
            Me.homeoffense.Item(1, p1).Style.BackColor = Me.homename.BackColor
            Me.homeoffense.Item(1, p1).Style.SelectionBackColor = Me.homename.BackColor
            Me.homeoffense.Item(1, p1).Style.SelectionForeColor = Me.homename.ForeColor
            Me.homeoffense.Item(2, p1).Style.BackColor = Me.homename.BackColor
            Me.homeoffense.Item(2, p1).Style.ForeColor = Me.homename.ForeColor
            Me.homeoffense.Item(2, p1).Style.SelectionBackColor = Me.homename.BackColor
            Me.homeoffense.Item(2, p1).Style.SelectionForeColor = Me.homename.ForeColor
            Me.homeoffense.Item(3, p1).Style.ForeColor = Me.homename.ForeColor
            Me.homeoffense.Item(3, p1).Style.BackColor = Me.homename.BackColor
            Me.homeoffense.Item(3, p1).Style.SelectionBackColor = Me.homename.BackColor
            Me.homeoffense.Item(3, p1).Style.SelectionForeColor = Me.homename.ForeColor
            Me.homeoffense.Item(4, p1).Style.BackColor = Me.homename.BackColor
            Me.homeoffense.Item(4, p1).Style.ForeColor = Me.homename.ForeColor
            Me.homeoffense.Item(4, p1).Style.SelectionBackColor = Me.homename.BackColor
            Me.homeoffense.Item(4, p1).Style.SelectionForeColor = Me.homename.ForeColor
            Me.homeoffense.Item(5, p1).Style.BackColor = Me.homename.BackColor
            Me.homeoffense.Item(5, p1).Style.ForeColor = Me.homename.ForeColor
            Me.homeoffense.Item(5, p1).Style.SelectionBackColor = Me.homename.BackColor
            Me.homeoffense.Item(5, p1).Style.SelectionForeColor = Me.homename.ForeColor
            Me.homeoffense.Item(6, p1).Style.BackColor = Me.homename.BackColor
            Me.homeoffense.Item(6, p1).Style.ForeColor = Me.homename.ForeColor
            Me.homeoffense.Item(6, p1).Style.SelectionBackColor = Me.homename.BackColor
            Me.homeoffense.Item(6, p1).Style.SelectionForeColor = Me.homename.ForeColor
            p1 += 1
        Loop
        Me.homedefense.ClearSelection()
        Me.homegoalie.ClearSelection()
        p1 = 0
        ' Seven columns per home defense row, as on the visitor side.
        Do Until p1 + 1 > Me.homedefense.RowCount
            Me.homedefense.Item(0, p1).Style.BackColor = Me.homename.BackColor
            Me.homedefense.Item(0, p1).Style.ForeColor = Me.homename.ForeColor
            Me.homedefense.Item(0, p1).Style.SelectionBackColor = Me.homename.BackColor
            Me.homedefense.Item(0, p1).Style.SelectionForeColor = Me.homename.ForeColor
            Me.homedefense.Item(1, p1).Style.ForeColor = Me.homename.ForeColor
            Me.homedefense.Item(1, p1).Style.BackColor = Me.homename.BackColor
            Me.homedefense.Item(1, p1).Style.SelectionBackColor = Me.homename.BackColor
            Me.homedefense.Item(1, p1).Style.SelectionForeColor = Me.homename.ForeColor
            Me.homedefense.Item(2, p1).Style.BackColor = Me.homename.BackColor
            Me.homedefense.Item(2, p1).Style.ForeColor = Me.homename.ForeColor
            Me.homedefense.Item(2, p1).Style.SelectionBackColor = Me.homename.BackColor
            Me.homedefense.Item(2, p1).Style.SelectionForeColor = Me.homename.ForeColor
            Me.homedefense.Item(3, p1).Style.ForeColor = Me.homename.ForeColor
            Me.homedefense.Item(3, p1).Style.BackColor = Me.homename.BackColor
            Me.homedefense.Item(3, p1).Style.SelectionBackColor = Me.homename.BackColor
            Me.homedefense.Item(3, p1).Style.SelectionForeColor = Me.homename.ForeColor
            Me.homedefense.Item(4, p1).Style.BackColor = Me.homename.BackColor
            Me.homedefense.Item(4, p1).Style.ForeColor = Me.homename.ForeColor
            Me.homedefense.Item(4, p1).Style.SelectionBackColor = Me.homename.BackColor
            Me.homedefense.Item(4, p1).Style.SelectionForeColor = Me.homename.ForeColor
            Me.homedefense.Item(5, p1).Style.BackColor = Me.homename.BackColor
            Me.homedefense.Item(5, p1).Style.ForeColor = Me.homename.ForeColor
            Me.homedefense.Item(5, p1).Style.SelectionBackColor = Me.homename.BackColor
            Me.homedefense.Item(5, p1).Style.SelectionForeColor = Me.homename.ForeColor
            Me.homedefense.Item(6, p1).Style.BackColor = Me.homename.BackColor
            Me.homedefense.Item(6, p1).Style.ForeColor = Me.homename.ForeColor
            Me.homedefense.Item(6, p1).Style.SelectionBackColor = Me.homename.BackColor
            Me.homedefense.Item(6, p1).Style.SelectionForeColor = Me.homename.ForeColor
            p1 += 1
        Loop
        Me.homegoalie.ClearSelection()
        p1 = 0
        ' Five columns per home goalie row.
        Do Until p1 + 1 > Me.homegoalie.RowCount
            Me.homegoalie.Item(0, p1).Style.BackColor = Me.homename.BackColor
            Me.homegoalie.Item(0, p1).Style.ForeColor = Me.homename.ForeColor
            Me.homegoalie.Item(0, p1).Style.SelectionBackColor = Me.homename.BackColor
            Me.homegoalie.Item(0, p1).Style.SelectionForeColor = Me.homename.ForeColor
            Me.homegoalie.Item(1, p1).Style.ForeColor = Me.homename.ForeColor
            Me.homegoalie.Item(1, p1).Style.BackColor = Me.homename.BackColor
            Me.homegoalie.Item(1, p1).Style.SelectionBackColor = Me.homename.BackColor
            Me.homegoalie.Item(1, p1).Style.SelectionForeColor = Me.homename.ForeColor
            Me.homegoalie.Item(2, p1).Style.BackColor = Me.homename.BackColor
            Me.homegoalie.Item(2, p1).Style.ForeColor = Me.homename.ForeColor
            Me.homegoalie.Item(2, p1).Style.SelectionBackColor = Me.homename.BackColor
            Me.homegoalie.Item(2, p1).Style.SelectionForeColor = Me.homename.ForeColor
            Me.homegoalie.Item(3, p1).Style.BackColor = Me.homename.BackColor
            Me.homegoalie.Item(3, p1).Style.ForeColor = Me.homename.ForeColor
            Me.homegoalie.Item(3, p1).Style.SelectionBackColor = Me.homename.BackColor
            Me.homegoalie.Item(3, p1).Style.SelectionForeColor = Me.homename.ForeColor
            Me.homegoalie.Item(4, p1).Style.BackColor = Me.homename.BackColor
            Me.homegoalie.Item(4, p1).Style.ForeColor = Me.homename.ForeColor
            Me.homegoalie.Item(4, p1).Style.SelectionBackColor = Me.homename.BackColor
            Me.homegoalie.Item(4, p1).Style.SelectionForeColor = Me.homename.ForeColor
            p1 += 1
        Loop
    End Sub
    ''' <summary>
    ''' Toggles the mark on a visitor offense row. Double-clicking a marked row unmarks it and
    ''' resets the visitor buttons and flags. Double-clicking any other row moves the visitor mark
    ''' there and flags it as a player.
    ''' </summary>
    Private Sub visitoroffense_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles visitoroffense.CellDoubleClick
        ' A double-click on the column header gives RowIndex -1, so nothing is toggled.
        If e.RowIndex < 0 Then Exit Sub
        ' The row is taken from CurrentRow, not from e.RowIndex.
        Dim x As Integer = Me.visitoroffense.CurrentRow.Index
        ' A row counts as marked when column 0's SelectionBackColor equals visitorname.ForeColor.
        ' This relies on visitorname's ForeColor differing from its BackColor, since a cleared
        ' cell's SelectionBackColor is the BackColor.
        If Me.visitoroffense.Item(0, x).Style.SelectionBackColor = Me.visitorname.ForeColor Then
            ' Unmark branch: the visitor copy and cut buttons, swap, both paste buttons and both
            ' visitor flags all return to the nothing-marked state.
            vClearColors()
            Me.vcopy.Enabled = False
            Me.vcut.Enabled = False
            Me.SWAPPLAYERS.Enabled = False
            vTRADEplayer = False : vTRADEgoalie = False
            Me.hpaste.Enabled = False
            Me.vpaste.Enabled = False
        Else
            ' Clearing first removes any mark in the defense or goalie grid too, so moving the
            ' mark never leaves two visitor rows marked.
            vClearColors()
            ' Marks the row by inverting the name box's colours on column 0 only. The normal and
            ' selected colours are set alike, so the mark shows whether or not the row is
            ' selected.
            Me.visitoroffense.Item(0, x).Style.SelectionBackColor = Me.visitorname.ForeColor
            Me.visitoroffense.Item(0, x).Style.BackColor = Me.visitorname.ForeColor
            Me.visitoroffense.Item(0, x).Style.SelectionForeColor = Me.visitorname.BackColor
            Me.visitoroffense.Item(0, x).Style.ForeColor = Me.visitorname.BackColor
            ' Copy and cut both enabled means "marked, nothing taken yet". The home side's paste
            ' test needs exactly one of them enabled, so this state on its own never enables
            ' hpaste.
            Me.vcopy.Enabled = True
            Me.vcut.Enabled = True
            ' An offense row always counts as a player, never a goalie.
            vTRADEgoalie = False : vTRADEplayer = True
            ' hpaste goes off because vcopy is enabled again. vcopy_Click turns hpaste back on
            ' after it captures this row's values.
            Me.hpaste.Enabled = False
            ' Swapping needs both marks to be players.
            If vTRADEplayer And hTRADEplayer Then Me.SWAPPLAYERS.Enabled = True
            ' Example: home marked a player and used hcopy, leaving hcopy off, hcut on and
            ' hTRADEplayer true, so the first group holds and vpaste turns on. If home only marked
            ' a row, both buttons are on and neither group holds.
            If (hcopy.Enabled = False And hcut.Enabled = True And hTRADEplayer = True) Or (hcopy.Enabled = True And hcut.Enabled = False And hTRADEplayer = True) Then Me.vpaste.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Same toggle for the visitor defense grid. The mark's kind depends on visitorlocale: with the
    ''' text "F~A~F" the row counts as a goalie, otherwise as a player.
    ''' </summary>
    Private Sub visitordefense_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles visitordefense.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        Dim x As Integer = Me.visitordefense.CurrentRow.Index
        ' Marked-row test, as in the offense handler.
        If Me.visitordefense.Item(0, x).Style.SelectionBackColor = Me.visitorname.ForeColor Then
            vClearColors()
            Me.vcopy.Enabled = False
            Me.vcut.Enabled = False
            Me.SWAPPLAYERS.Enabled = False
            vTRADEgoalie = False : vTRADEplayer = False
            Me.hpaste.Enabled = False
            Me.vpaste.Enabled = False
        Else
            vClearColors()
            Me.visitordefense.Item(0, x).Style.SelectionBackColor = Me.visitorname.ForeColor
            Me.visitordefense.Item(0, x).Style.BackColor = Me.visitorname.ForeColor
            Me.visitordefense.Item(0, x).Style.SelectionForeColor = Me.visitorname.BackColor
            Me.visitordefense.Item(0, x).Style.ForeColor = Me.visitorname.BackColor
            Me.vcopy.Enabled = True
            Me.vcut.Enabled = True
            ' With this locale value vcopy_Click reads GP, ADJ and AGE from the defense grid, so a
            ' defense mark is matched against home goalies for swapping.
            If Me.visitorlocale.Text = "F~A~F" Then
                vTRADEgoalie = True : vTRADEplayer = False
                If vTRADEgoalie And hTRADEgoalie Then Me.SWAPPLAYERS.Enabled = True
            Else
                vTRADEgoalie = False : vTRADEplayer = True
                If vTRADEplayer And hTRADEplayer Then Me.SWAPPLAYERS.Enabled = True
            End If
            Me.hpaste.Enabled = False
            ' Unlike the offense and goalie handlers, this paste check accepts a home mark of
            ' either kind, as long as exactly one of hcopy and hcut is enabled.
            If (hcopy.Enabled = False And hcut.Enabled = True And (hTRADEplayer = True Or hTRADEgoalie = True)) Or (hcopy.Enabled = True And hcut.Enabled = False And (hTRADEplayer = True Or hTRADEgoalie = True)) Then Me.vpaste.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Same toggle for the visitor goalie grid, where a mark always counts as a goalie. Swapping
    ''' and pasting then need the home mark to be a goalie as well.
    ''' </summary>
    Private Sub visitorgoalie_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles visitorgoalie.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        Dim x As Integer = Me.visitorgoalie.CurrentRow.Index
        ' Marked-row test, as in the other visitor handlers.
        If Me.visitorgoalie.Item(0, x).Style.SelectionBackColor = Me.visitorname.ForeColor Then
            vClearColors()
            Me.vcopy.Enabled = False
            Me.vcut.Enabled = False
            Me.SWAPPLAYERS.Enabled = False
            vTRADEgoalie = False : vTRADEplayer = False
            Me.hpaste.Enabled = False
            Me.vpaste.Enabled = False
        Else
            vClearColors()
            Me.visitorgoalie.Item(0, x).Style.SelectionBackColor = Me.visitorname.ForeColor
            Me.visitorgoalie.Item(0, x).Style.BackColor = Me.visitorname.ForeColor
            Me.visitorgoalie.Item(0, x).Style.SelectionForeColor = Me.visitorname.BackColor
            Me.visitorgoalie.Item(0, x).Style.ForeColor = Me.visitorname.BackColor
            Me.vcopy.Enabled = True
            Me.vcut.Enabled = True
            ' A goalie mark clears vTRADEplayer, so a goalie can never match a home player for
            ' SWAPPLAYERS.
            vTRADEgoalie = True : vTRADEplayer = False
            If vTRADEgoalie And hTRADEgoalie Then Me.SWAPPLAYERS.Enabled = True
            Me.hpaste.Enabled = False
            ' Example: home marked a goalie and used hcopy, so hcopy is off, hcut is on and
            ' hTRADEgoalie is true, and vpaste turns on. A home player mark leaves vpaste off.
            If (hcopy.Enabled = False And hcut.Enabled = True And hTRADEgoalie = True) Or (hcopy.Enabled = True And hcut.Enabled = False And hTRADEgoalie = True) Then Me.vpaste.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Mirror of the visitor offense handler for the home side. It uses homename colours and
    ''' hClearColors, sets the h flags, turns vpaste off, and enables hpaste when the visitor side
    ''' has copied or cut a player.
    ''' </summary>
    Private Sub homeoffense_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles homeoffense.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        Dim x As Integer = Me.homeoffense.CurrentRow.Index
        ' Marked-row test against homename.ForeColor.
        If Me.homeoffense.Item(0, x).Style.SelectionBackColor = Me.homename.ForeColor Then
            hClearColors()
            Me.hcopy.Enabled = False
            Me.hcut.Enabled = False
            Me.SWAPPLAYERS.Enabled = False
            hTRADEplayer = False : hTRADEgoalie = False
            ' Unmarking a home row disables both paste buttons, since each one depends on a home
            ' mark or a home copy.
            Me.vpaste.Enabled = False
            Me.hpaste.Enabled = False
        Else
            hClearColors()
            Me.homeoffense.Item(0, x).Style.SelectionBackColor = Me.homename.ForeColor
            Me.homeoffense.Item(0, x).Style.BackColor = Me.homename.ForeColor
            Me.homeoffense.Item(0, x).Style.SelectionForeColor = Me.homename.BackColor
            Me.homeoffense.Item(0, x).Style.ForeColor = Me.homename.BackColor
            Me.hcopy.Enabled = True
            Me.hcut.Enabled = True
            hTRADEgoalie = False : hTRADEplayer = True
            ' Swapping needs both marks to be players.
            If vTRADEplayer And hTRADEplayer Then Me.SWAPPLAYERS.Enabled = True
            Me.vpaste.Enabled = False
            ' Example: the visitor marked an offense row and clicked vcopy, leaving vcopy off,
            ' vcut on and vTRADEplayer true. The first group holds, so hpaste turns on.
            If (vcopy.Enabled = False And vcut.Enabled = True And vTRADEplayer = True) Or (vcopy.Enabled = True And vcut.Enabled = False And vTRADEplayer = True) Then Me.hpaste.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Home defense mirror. homelocale decides whether the mark is a goalie (text "F~A~F") or a
    ''' player.
    ''' </summary>
    Private Sub homedefense_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles homedefense.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        Dim x As Integer = Me.homedefense.CurrentRow.Index
        If Me.homedefense.Item(0, x).Style.SelectionBackColor = Me.homename.ForeColor Then
            hClearColors()
            Me.hcopy.Enabled = False
            Me.hcut.Enabled = False
            Me.SWAPPLAYERS.Enabled = False
            hTRADEgoalie = False : hTRADEplayer = False
            Me.vpaste.Enabled = False
            Me.hpaste.Enabled = False
        Else
            hClearColors()
            Me.homedefense.Item(0, x).Style.SelectionBackColor = Me.homename.ForeColor
            Me.homedefense.Item(0, x).Style.BackColor = Me.homename.ForeColor
            Me.homedefense.Item(0, x).Style.SelectionForeColor = Me.homename.BackColor
            Me.homedefense.Item(0, x).Style.ForeColor = Me.homename.BackColor
            Me.hcopy.Enabled = True
            Me.hcut.Enabled = True
            ' The same locale text that makes visitor defense rows goalies applies to the home
            ' grid through homelocale.
            If Me.homelocale.Text = "F~A~F" Then
                hTRADEgoalie = True : hTRADEplayer = False
                If vTRADEgoalie And hTRADEgoalie Then Me.SWAPPLAYERS.Enabled = True
            Else
                hTRADEgoalie = False : hTRADEplayer = True
                If vTRADEplayer And hTRADEplayer Then Me.SWAPPLAYERS.Enabled = True
            End If
            Me.vpaste.Enabled = False
            ' Accepts either visitor mark kind, matching the visitor defense handler's check.
            If (vcopy.Enabled = False And vcut.Enabled = True And (vTRADEplayer = True Or vTRADEgoalie = True)) Or (vcopy.Enabled = True And vcut.Enabled = False And (vTRADEplayer = True Or vTRADEgoalie = True)) Then Me.hpaste.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Home goalie mirror: a mark always counts as a goalie, and swap or paste need a visitor
    ''' goalie mark.
    ''' </summary>
    Private Sub homegoalie_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles homegoalie.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        Dim x As Integer = Me.homegoalie.CurrentRow.Index
        If Me.homegoalie.Item(0, x).Style.SelectionBackColor = Me.homename.ForeColor Then
            hClearColors()
            Me.hcopy.Enabled = False
            Me.hcut.Enabled = False
            Me.SWAPPLAYERS.Enabled = False
            hTRADEgoalie = False : hTRADEplayer = False
            Me.vpaste.Enabled = False
            Me.hpaste.Enabled = False
        Else
            hClearColors()
            Me.homegoalie.Item(0, x).Style.SelectionBackColor = Me.homename.ForeColor
            Me.homegoalie.Item(0, x).Style.BackColor = Me.homename.ForeColor
            Me.homegoalie.Item(0, x).Style.SelectionForeColor = Me.homename.BackColor
            Me.homegoalie.Item(0, x).Style.ForeColor = Me.homename.BackColor
            Me.hcopy.Enabled = True
            Me.hcut.Enabled = True
            ' A goalie mark clears hTRADEplayer, so it can only match a visitor goalie for
            ' SWAPPLAYERS.
            hTRADEgoalie = True : hTRADEplayer = False
            If vTRADEgoalie And hTRADEgoalie Then Me.SWAPPLAYERS.Enabled = True
            Me.vpaste.Enabled = False
            ' Example: the visitor marked a goalie and clicked vcopy, leaving vcopy off, vcut on
            ' and vTRADEgoalie true, so hpaste turns on.
            If (vcopy.Enabled = False And vcut.Enabled = True And vTRADEgoalie = True) Or (vcopy.Enabled = True And vcut.Enabled = False And vTRADEgoalie = True) Then Me.hpaste.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Starts with no mark flags set and the captured-value fields empty, so neither side's copy,
    ''' swap or paste logic sees a mark or values that were never captured.
    ''' </summary>
    Private Sub PlayerTrader_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        hTRADEgoalie = False : hTRADEplayer = False : vTRADEgoalie = False : vTRADEplayer = False : vtradedplayer = ""
        vtradedPTS = "" : vtradedG = "" : vtradedPM = "" : vtradedPIM = "" : vtradedGP = "" : vtradedADJ = "" : htradedplayer = "" : htradedPTS = "" : htradedG = ""
        htradedPM = "" : htradedPIM = "" : htradedGP = "" : htradedADJ = ""
    End Sub

    ''' <summary>
    ''' Copies the marked visitor row's name and statistics into the vtraded fields. It then sets
    ''' vcopy off and vcut on, the state the home double-click handlers test for, and may enable
    ''' hpaste straight away.
    ''' </summary>
    Private Sub vcopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vcopy.Click
        Dim p1 As Integer = 0
        ' The branch is chosen by the flags the double-click handlers set with the mark. If
        ' neither flag is set, nothing is captured, but the hpaste check and vcut still run.
        If vTRADEplayer = True Then
            Me.vcopy.Enabled = False
            ' Clears the previous name before the scan fills it again.
            vtradedplayer = ""
            p1 = 0
            Dim test As Boolean = False
            If Me.visitorlocale.Text = "F~A~F" Then
                ' With this locale value only the offense grid holds player marks, because defense
                ' rows count as goalies. The loop has no row limit and depends on a marked row
                ' existing whenever vTRADEplayer is set; the handlers set that flag only together
                ' with a mark.
                Do Until test = True
                    If Me.visitoroffense.Item(0, p1).Style.SelectionBackColor = Me.visitorname.ForeColor Then
                        test = True
                        ' Column 0 gives the name and columns 2 to 6 give the statistics; column 1
                        ' is not captured.
                        vtradedplayer = Me.visitoroffense.Item(0, p1).Value
                        vtradedPTS = Me.visitoroffense.Item(2, p1).Value
                        vtradedG = Me.visitoroffense.Item(3, p1).Value
                        vtradedPM = Me.visitoroffense.Item(4, p1).Value
                        vtradedPIM = Me.visitoroffense.Item(5, p1).Value
                        vtradedAGE = Me.visitoroffense.Item(6, p1).Value
                    End If
                    p1 += 1
                Loop
            Else
                ' Offense and defense are scanned together with the same index, checking offense
                ' first at each index. Example: if defense row 2 is marked, p1 = 0 and 1 match
                ' neither grid, and at p1 = 2 offense row 2 fails and defense row 2 matches. Both
                ' grids must have a row at every index up to the marked one.
                Do Until test = True
                    If Me.visitoroffense.Item(0, p1).Style.SelectionBackColor = Me.visitorname.ForeColor Then
                        test = True
                        vtradedplayer = Me.visitoroffense.Item(0, p1).Value
                        vtradedPTS = Me.visitoroffense.Item(2, p1).Value
                        vtradedG = Me.visitoroffense.Item(3, p1).Value
                        vtradedPM = Me.visitoroffense.Item(4, p1).Value
                        vtradedPIM = Me.visitoroffense.Item(5, p1).Value
                        vtradedAGE = Me.visitoroffense.Item(6, p1).Value
                    ElseIf Me.visitordefense.Item(0, p1).Style.SelectionBackColor = Me.visitorname.ForeColor Then
                        test = True
                        vtradedplayer = Me.visitordefense.Item(0, p1).Value
                        vtradedPTS = Me.visitordefense.Item(2, p1).Value
                        vtradedG = Me.visitordefense.Item(3, p1).Value
                        vtradedPM = Me.visitordefense.Item(4, p1).Value
                        vtradedPIM = Me.visitordefense.Item(5, p1).Value
                        vtradedAGE = Me.visitordefense.Item(6, p1).Value
                    End If
                    p1 += 1
                Loop
            End If
            test = False
            p1 = 0
        ElseIf vTRADEgoalie = True Then
            Me.vcopy.Enabled = False
            vtradedplayer = ""
            p1 = 0
            Dim test As Boolean = False
            ' The locale test inside the loop picks the defense grid in "F~A~F" mode and the
            ' goalie grid otherwise. As above, the loop ends only on finding the marked row.
            Do Until test = True
                If Me.visitorlocale.Text = "F~A~F" Then
                    If Me.visitordefense.Item(0, p1).Style.SelectionBackColor = Me.visitorname.ForeColor Then
                        test = True
                        vtradedplayer = Me.visitordefense.Item(0, p1).Value
                        vtradedGP = Me.visitordefense.Item(2, p1).Value
                        vtradedADJ = Me.visitordefense.Item(3, p1).Value
                        vtradedAGE = Me.visitordefense.Item(4, p1).Value
                    End If
                    p1 += 1
                Else
                    If Me.visitorgoalie.Item(0, p1).Style.SelectionBackColor = Me.visitorname.ForeColor Then
                        test = True
                        vtradedplayer = Me.visitorgoalie.Item(0, p1).Value
                        vtradedGP = Me.visitorgoalie.Item(2, p1).Value
                        vtradedADJ = Me.visitorgoalie.Item(3, p1).Value
                        vtradedAGE = Me.visitorgoalie.Item(4, p1).Value
                    End If
                    p1 += 1
                End If
            Loop
            test = False
            p1 = 0
        End If
        ' hpaste turns on when both sides hold the same kind of mark, or whenever homelocale has
        ' the "F~A~F" text, whatever the kinds. Example: vTRADEgoalie and hTRADEgoalie both true
        ' turns it on, while a visitor player and a home goalie under another homelocale leave
        ' hpaste unchanged here.
        If hTRADEgoalie = True And vTRADEgoalie = True Then
            Me.hpaste.Enabled = True
        ElseIf hTRADEplayer = True And vTRADEplayer = True Then
            Me.hpaste.Enabled = True
        ElseIf Me.homelocale.Text = "F~A~F" Then
            Me.hpaste.Enabled = True
        End If
        ' Together with vcopy being off, this gives the copied state. A home row marked later then
        ' gets hpaste through the home handler's "vcopy off and vcut on" test.
        Me.vcut.Enabled = True
    End Sub

End Class
