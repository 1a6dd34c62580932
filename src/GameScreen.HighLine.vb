' For each side, visitor and home, finds the column-1 value of the player named in vpenname or
' hpenname, searching the defense grid first and the offense grid only if the value is still 5. It
' then scans that side's offense grid, then its defense grid, for the eligible player with that
' column-1 value and the highest column-4 value, skipping rows marked "OUT", DELPENPLAYER and the
' four pen check names. The winners' names and column-4 values go into the HIGHLINE fields,
' tripled when fightorinjury is set and fightcount is below 4. Grids are read as Item(column, row)
' over rows 0 to 9.
Partial Public Class GameScreen
    Inherits System.Windows.Forms.Form

    Public Sub HighLine()

        ' 5 is the not-found marker tested below; it is also kept when the name is in neither
        ' grid, so the selection then matches rows whose column 1 equals 5.
        Dim vhighline As Integer = 5
        Dim vpnametext As String = ""
        Dim vcounter As Integer = 0

        While (vcounter <> 10)
            vpnametext = visitordefense.Item(0, vcounter).Value
            If (vpnametext = vpenname) Then
                vhighline = visitordefense.Item(1, vcounter).Value
                ' Setting the counter to 10 ends the loop at the first matching row, so a
                ' duplicate name further down the grid is ignored.
                vcounter = 10
            Else
                vcounter = vcounter + 1
            End If
        End While


        ' A defense match whose column 1 really is 5 also triggers this offense search, which
        ' overwrites the value if the name appears there too.
        If (vhighline = 5) Then
            vcounter = 0
            While (vcounter <> 10)
                vpnametext = visitoroffense.Item(0, vcounter).Value
                If (vpnametext = vpenname) Then
                    vhighline = visitoroffense.Item(1, vcounter).Value
                    vcounter = 10
                Else
                    vcounter = vcounter + 1
                End If
            End While
        End If


        Dim hhighline As Integer = 5
        Dim hpnametext As String = ""
        Dim hcounter As Integer = 0

        While (hcounter <> 10)
            hpnametext = Homedefense.Item(0, hcounter).Value
            If (hpnametext = hpenname) Then
                hhighline = Homedefense.Item(1, hcounter).Value
                hcounter = 10
            Else
                hcounter = hcounter + 1
            End If
        End While

        If (hhighline = 5) Then
            hcounter = 0
            While (hcounter <> 10)
                hpnametext = Homeoffense.Item(0, hcounter).Value
                If (hpnametext = hpenname) Then
                    hhighline = Homeoffense.Item(1, hcounter).Value
                    hcounter = 10
                Else
                    hcounter = hcounter + 1
                End If
            End While
        End If


        vcounter = 0
        ' Starting at -1 lets any row with a column-4 value of zero or more qualify; if no row
        ' qualifies, vstart stays -1.
        Dim vstart As Integer = -1
        While (vcounter <> 10)
            ' The >= makes a tie go to the later row: values of 6 in row 2 and row 7 select row 7.
            If (((visitoroffense.Item(4, vcounter).Value >= vstart) And (visitoroffense.Item(1, vcounter).Value = vhighline)) And (vostatus(vcounter) <> "OUT") _
                And (visitoroffense.Item(0, vcounter).Value <> DELPENPLAYER) _
                And (visitoroffense.Item(0, vcounter).Value <> vpen1check) _
                And (visitoroffense.Item(0, vcounter).Value <> vpen2check) _
                And (visitoroffense.Item(0, vcounter).Value <> vpen3check) _
                And (visitoroffense.Item(0, vcounter).Value <> vpen4check)) Then
                vpnametext = visitoroffense.Item(0, vcounter).Value
                vstart = visitoroffense.Item(4, vcounter).Value
            End If


            vcounter = vcounter + 1
        End While




        ' vstart is not reset, so a defense player must match or beat the best offense value; the
        ' result is the maximum across both grids, with defense winning ties.
        vcounter = 0
        While (vcounter <> 10)
            If (((visitordefense.Item(4, vcounter).Value >= vstart) And (visitordefense.Item(1, vcounter).Value = vhighline)) And (vdstatus(vcounter) <> "OUT") _
                And (visitordefense.Item(0, vcounter).Value <> DELPENPLAYER) _
                And (visitordefense.Item(0, vcounter).Value <> vpen1check) _
                And (visitordefense.Item(0, vcounter).Value <> vpen2check) _
                And (visitordefense.Item(0, vcounter).Value <> vpen3check) _
                And (visitordefense.Item(0, vcounter).Value <> vpen4check)) Then
                vpnametext = visitordefense.Item(0, vcounter).Value
                vstart = visitordefense.Item(4, vcounter).Value
            End If


            vcounter = vcounter + 1
        End While

        vcounter = 0

        hcounter = 0
        ' The home side repeats the same selection with the home grids, status arrays and check
        ' names.
        Dim hstart As Integer = -1
        While (hcounter <> 10)
            If (((Homeoffense.Item(4, hcounter).Value >= hstart) And (Homeoffense.Item(1, hcounter).Value = hhighline)) And (hostatus(hcounter) <> "OUT") _
                And (Homeoffense.Item(0, hcounter).Value <> DELPENPLAYER) _
                And (Homeoffense.Item(0, hcounter).Value <> hpen1check) _
                And (Homeoffense.Item(0, hcounter).Value <> hpen2check) _
                And (Homeoffense.Item(0, hcounter).Value <> hpen3check) _
                And (Homeoffense.Item(0, hcounter).Value <> hpen4check)) Then
                hpnametext = Homeoffense.Item(0, hcounter).Value
                hstart = Homeoffense.Item(4, hcounter).Value
            End If


            hcounter = hcounter + 1
        End While

        hcounter = 0

        While (hcounter <> 10)
            If (((Homedefense.Item(4, hcounter).Value >= hstart) And (Homedefense.Item(1, hcounter).Value = hhighline)) And (hdstatus(hcounter) <> "OUT") _
                And (Homedefense.Item(0, hcounter).Value <> DELPENPLAYER) _
                And (Homedefense.Item(0, hcounter).Value <> hpen1check) _
                And (Homedefense.Item(0, hcounter).Value <> hpen2check) _
                And (Homedefense.Item(0, hcounter).Value <> hpen3check) _
                And (Homedefense.Item(0, hcounter).Value <> hpen4check)) Then
                hpnametext = Homedefense.Item(0, hcounter).Value
                hstart = Homedefense.Item(4, hcounter).Value
            End If


            hcounter = hcounter + 1
        End While

        hcounter = 0

        ' Example: a selected value of 7 is stored as 21 while fightcount is 0 to 3; from 4 on,
        ' values are stored unscaled.
        If (fightorinjury = True And fightcount < 4) Then
            vstart = vstart * 3
            hstart = hstart * 3

        End If

        ' These four fields carry the result out of the method, which returns nothing.
        vpennameHIGHLINE = vpnametext
        hpennameHIGHLINE = hpnametext
        vpenratHIGHLINE = vstart
        hpenratHIGHLINE = hstart
    End Sub
End Class
