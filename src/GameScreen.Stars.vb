Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports System.ComponentModel
Partial Public Class GameScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rates every visiting and home skater and goalie who played, sorts the ratings in the hidden
    ''' starmaker grid, and shows the top three rows as the game's stars with their team colours and
    ''' a rating tooltip.
    ''' </summary>
    Public Sub Calculatestars()
        ' Clearing first keeps rows from an earlier call out of the ranking, since every block
        ' below only appends.
        starmaker.Rows.Clear()

        'enter stats into hidden table
        Dim row As String()

        ' Only players with games played get a row, so a player who sat out can never be picked as
        ' a star. Skater example: 4 shots, 1 goal, 1 assist, 1 game-winner and no shootout goals
        ' give 0.4 + 2 + 0.9 + 2.3 = 5.6.
        If v1gp <> 0 Then 'if no games played, do not add a number in the table to avoid divide by 0
            'fw
            Dim v1g1 As Decimal = (v1sh * 0.1) + (v1g * 2) + (v1a * 0.9) + (v1gwg * 2.3) + v1shootoutG
            ' The rating is stored in the row as text; capping it below 10 keeps a single digit
            ' before the decimal point.
            If v1g1 >= 10 Then
                v1g1 = (999 / 100)
            End If
            ' Row layout used by the sort and the star display: column 0 is the side flag "V" or
            ' "H", column 1 the team from vraw(1), column 2 the player name from the grid cell,
            ' and column 3 the rating.
            row = New String() {"V", vraw(1), visitoroffense(0, 0).Value, v1g1}
            starmaker.Rows.Add(row)
        End If
        If v2gp <> 0 Then 'if no games played, do not add a number in the table to avoid divide by 0
            'fw
            Dim v2g2 As Decimal = (v2sh * 0.1) + (v2g * 2) + (v2a * 0.9) + (v2gwg * 2.3) + v2shootoutG
            If v2g2 >= 10 Then
                v2g2 = (999 / 100)
            End If
            row = New String() {"V", vraw(1), visitoroffense(0, 1).Value, v2g2}
            starmaker.Rows.Add(row)
        End If
        If v3gp <> 0 Then 'if no games played, do not add a number in the table to avoid divide by 0
            'fw
            Dim v3g3 As Decimal = (v3sh * 0.1) + (v3g * 2) + (v3a * 0.9) + (v3gwg * 2.3) + v3shootoutG
            If v3g3 >= 10 Then
                v3g3 = (999 / 100)
            End If
            row = New String() {"V", vraw(1), visitoroffense(0, 2).Value, v3g3}
            starmaker.Rows.Add(row)
        End If
        If v4gp <> 0 Then 'if no games played, do not add a number in the table to avoid divide by 0
            'fw
            Dim v4g4 As Decimal = (v4sh * 0.1) + (v4g * 2) + (v4a * 0.9) + (v4gwg * 2.3) + v4shootoutG
            If v4g4 >= 10 Then
                v4g4 = (999 / 100)
            End If
            row = New String() {"V", vraw(1), visitoroffense(0, 3).Value, v4g4}
            starmaker.Rows.Add(row)
        End If
        If v5gp <> 0 Then 'if no games played, do not add a number in the table to avoid divide by 0
            'fw
            Dim v5g5 As Decimal = (v5sh * 0.1) + (v5g * 2) + (v5a * 0.9) + (v5gwg * 2.3) + v5shootoutG
            If v5g5 >= 10 Then
                v5g5 = (999 / 100)
            End If
            row = New String() {"V", vraw(1), visitoroffense(0, 4).Value, v5g5}
            starmaker.Rows.Add(row)
        End If
        If v6gp <> 0 Then 'if no games played, do not add a number in the table to avoid divide by 0
            'fw
            Dim v6g6 As Decimal = (v6sh * 0.1) + (v6g * 2) + (v6a * 0.9) + (v6gwg * 2.3) + v6shootoutG
            If v6g6 >= 10 Then
                v6g6 = (999 / 100)
            End If
            row = New String() {"V", vraw(1), visitoroffense(0, 5).Value, v6g6}
            starmaker.Rows.Add(row)
        End If
        If v7gp <> 0 Then 'if no games played, do not add a number in the table to avoid divide by 0
            'fw
            Dim v7g7 As Decimal = (v7sh * 0.1) + (v7g * 2) + (v7a * 0.9) + (v7gwg * 2.3) + v7shootoutG
            If v7g7 >= 10 Then
                v7g7 = (999 / 100)
            End If
            row = New String() {"V", vraw(1), visitoroffense(0, 6).Value, v7g7}
            starmaker.Rows.Add(row)
        End If
        If v8gp <> 0 Then 'if no games played, do not add a number in the table to avoid divide by 0
            'fw
            Dim v8g8 As Decimal = (v8sh * 0.1) + (v8g * 2) + (v8a * 0.9) + (v8gwg * 2.3) + v8shootoutG
            If v8g8 >= 10 Then
                v8g8 = (999 / 100)
            End If
            row = New String() {"V", vraw(1), visitoroffense(0, 7).Value, v8g8}
            starmaker.Rows.Add(row)
        End If
        If v9gp <> 0 Then 'if no games played, do not add a number in the table to avoid divide by 0
            'fw
            Dim v9g9 As Decimal = (v9sh * 0.1) + (v9g * 2) + (v9a * 0.9) + (v9gwg * 2.3) + v9shootoutG
            If v9g9 >= 10 Then
                v9g9 = (999 / 100)
            End If
            row = New String() {"V", vraw(1), visitoroffense(0, 8).Value, v9g9}
            starmaker.Rows.Add(row)
        End If
        If v10gp <> 0 Then 'if no games played, do not add a number in the table to avoid divide by 0
            'fw
            Dim v10g10 As Decimal = (v10sh * 0.1) + (v10g * 2) + (v10a * 0.9) + (v10gwg * 2.3) + v10shootoutG
            If v10g10 >= 10 Then
                v10g10 = (999 / 100)
            End If
            row = New String() {"V", vraw(1), visitoroffense(0, 9).Value, v10g10}
            starmaker.Rows.Add(row)
        End If
        ' The defence rows use the same weights as the offence rows but have no shootout goal
        ' term.
        If v11gp <> 0 Then 'if no games played, do not add a number in the table to avoid divide by 0
            'fw
            Dim v11g11 As Decimal = (v11sh * 0.1) + (v11g * 2) + (v11a * 0.9) + (v11gwg * 2.3)
            If v11g11 >= 10 Then
                v11g11 = (999 / 100)
            End If
            row = New String() {"V", vraw(1), visitordefense(0, 0).Value, v11g11}
            starmaker.Rows.Add(row)
        End If
        If v12gp <> 0 Then 'if no games played, do not add a number in the table to avoid divide by 0
            'fw
            Dim v12g12 As Decimal = (v12sh * 0.1) + (v12g * 2) + (v12a * 0.9) + (v12gwg * 2.3)
            If v12g12 >= 10 Then
                v12g12 = (999 / 100)
            End If
            row = New String() {"V", vraw(1), visitordefense(0, 1).Value, v12g12}
            starmaker.Rows.Add(row)
        End If
        If v13gp <> 0 Then 'if no games played, do not add a number in the table to avoid divide by 0
            'fw
            Dim v13g13 As Decimal = (v13sh * 0.1) + (v13g * 2) + (v13a * 0.9) + (v13gwg * 2.3)
            If v13g13 >= 10 Then
                v13g13 = (999 / 100)
            End If
            row = New String() {"V", vraw(1), visitordefense(0, 2).Value, v13g13}
            starmaker.Rows.Add(row)
        End If
        If v14gp <> 0 Then 'if no games played, do not add a number in the table to avoid divide by 0
            'fw
            Dim v14g14 As Decimal = (v14sh * 0.1) + (v14g * 2) + (v14a * 0.9) + (v14gwg * 2.3)
            If v14g14 >= 10 Then
                v14g14 = (999 / 100)
            End If
            row = New String() {"V", vraw(1), visitordefense(0, 3).Value, v14g14}
            starmaker.Rows.Add(row)
        End If
        If v15gp <> 0 Then 'if no games played, do not add a number in the table to avoid divide by 0
            'fw
            Dim v15g15 As Decimal = (v15sh * 0.1) + (v15g * 2) + (v15a * 0.9) + (v15gwg * 2.3)
            If v15g15 >= 10 Then
                v15g15 = (999 / 100)
            End If
            row = New String() {"V", vraw(1), visitordefense(0, 4).Value, v15g15}
            starmaker.Rows.Add(row)
        End If
        If v16gp <> 0 Then 'if no games played, do not add a number in the table to avoid divide by 0
            'fw
            Dim v16g16 As Decimal = (v16sh * 0.1) + (v16g * 2) + (v16a * 0.9) + (v16gwg * 2.3)
            If v16g16 >= 10 Then
                v16g16 = (999 / 100)
            End If
            row = New String() {"V", vraw(1), visitordefense(0, 5).Value, v16g16}
            starmaker.Rows.Add(row)
        End If
        If v17gp <> 0 Then 'if no games played, do not add a number in the table to avoid divide by 0
            'fw
            Dim v17g17 As Decimal = (v17sh * 0.1) + (v17g * 2) + (v17a * 0.9) + (v17gwg * 2.3)
            If v17g17 >= 10 Then
                v17g17 = (999 / 100)
            End If
            row = New String() {"V", vraw(1), visitordefense(0, 6).Value, v17g17}
            starmaker.Rows.Add(row)
        End If
        If v18gp <> 0 Then 'if no games played, do not add a number in the table to avoid divide by 0
            'fw
            Dim v18g18 As Decimal = (v18sh * 0.1) + (v18g * 2) + (v18a * 0.9) + (v18gwg * 2.3)
            If v18g18 >= 10 Then
                v18g18 = (999 / 100)
            End If
            row = New String() {"V", vraw(1), visitordefense(0, 7).Value, v18g18}
            starmaker.Rows.Add(row)
        End If
        If v19gp <> 0 Then 'if no games played, do not add a number in the table to avoid divide by 0
            'fw
            Dim v19g19 As Decimal = (v19sh * 0.1) + (v19g * 2) + (v19a * 0.9) + (v19gwg * 2.3)
            If v19g19 >= 10 Then
                v19g19 = (999 / 100)
            End If
            row = New String() {"V", vraw(1), visitordefense(0, 8).Value, v19g19}
            starmaker.Rows.Add(row)
        End If
        If v20gp <> 0 Then 'if no games played, do not add a number in the table to avoid divide by 0
            'fw
            Dim v20g20 As Decimal = (v20sh * 0.1) + (v20g * 2) + (v20a * 0.9) + (v20gwg * 2.3)
            If v20g20 >= 10 Then
                v20g20 = (999 / 100)
            End If
            row = New String() {"V", vraw(1), visitordefense(0, 9).Value, v20g20}
            starmaker.Rows.Add(row)
        End If
        ''visitor goalies
        If vg1gp <> 0 Then
            ' Goalie rating starts from vg1sh plus shootout saves divided by 5, and Int drops the
            ' fraction. For example, 32 + 0 gives Int(6.4) = 6.
            Dim vg1ga1 As Decimal
            vg1ga1 = Int((vg1sh + vg1shootoutSV) / 5)
            ' A shutout adds 2. One to three goals against costs 2 each, and every goal past three
            ' costs 3 more. With 6 from above, 2 against gives 6 - 4 = 2, while 5 against takes
            ' away 6 + 6 = 12, giving -6.
            Select Case vg1ga
                Case = 0
                    vg1ga1 += 2
                Case 1 To 3
                    vg1ga1 -= (vg1ga * 2)
                Case Else
                    vg1ga1 -= 6 + ((vg1ga - 3) * 3)
            End Select
            ' The 0.8 penalty applies only to a loss. A tied score leaves the rating alone.
            If vscore < hscore Then
                vg1ga1 -= 0.8
            End If
            ' The floor at 0 keeps a text rating from starting with a minus sign and sorting out
            ' of place. The cap of 9.98 sits just under the skater cap of 9.99, so a capped skater
            ' still ranks above a capped goalie.
            If vg1ga1 < 0 Then
                vg1ga1 = 0
            ElseIf vg1ga1 >= 10 Then
                vg1ga1 = (998 / 100)
            End If
            row = New String() {"V", vraw(1), visitorgoalie(0, 0).Value, vg1ga1}
            starmaker.Rows.Add(row)
        End If
        Dim vg2ga2 As Decimal = 0
        If vg2gp <> 0 Then
            vg2ga2 = Int((vg2sh + vg2shootoutSV) / 5)
            Select Case vg2ga
                Case = 0
                    vg2ga2 += 2
                Case 1 To 3
                    vg2ga2 -= (vg2ga * 2)
                Case Else
                    vg2ga2 -= 6 + ((vg2ga - 3) * 3)
            End Select
            If vscore < hscore Then
                vg2ga2 -= 0.8
            End If
            If vg2ga2 < 0 Then
                vg2ga2 = 0
            ElseIf vg2ga2 >= 10 Then
                vg2ga2 = (998 / 100)
            End If
            row = New String() {"V", vraw(1), visitorgoalie(0, 1).Value, vg2ga2}
            starmaker.Rows.Add(row)
        End If
        Dim vg3ga3 As Decimal = 0
        If vg3gp <> 0 Then
            vg3ga3 = Int((vg3sh + vg3shootoutSV) / 5)
            Select Case vg3ga
                Case = 0
                    vg3ga3 += 2
                Case 1 To 3
                    vg3ga3 -= (vg3ga * 2)
                Case Else
                    vg3ga3 -= 6 + ((vg3ga - 3) * 3)
            End Select
            If vscore < hscore Then
                vg3ga3 -= 0.8
            End If
            If vg3ga3 < 0 Then
                vg3ga3 = 0
            ElseIf vg3ga3 >= 10 Then
                vg3ga3 = (998 / 100)
            End If
            row = New String() {"V", vraw(1), visitorgoalie(0, 2).Value, vg3ga3}
            starmaker.Rows.Add(row)
        End If
        'home team , 300/1000 of a star extra
        If h1gp <> 0 Then 'if no games played, do not add a number in the table to avoid divide by 0
            'fw
            Dim h1g1 As Decimal = (h1sh * 0.1) + (h1g * 2) + (h1a * 0.9) + (h1gwg * 2.3) + h1shootoutG + (3 / 10)
            ' The 0.3 home bonus is added before the cap, so a home skater who reaches the cap
            ' ends at 9.99 like a visitor and loses the bonus. Example: the 5.6 skater above
            ' playing at home rates 5.9.
            If h1g1 >= 10 Then
                h1g1 = (999 / 100)
            End If
            row = New String() {"H", hraw(1), Homeoffense(0, 0).Value, h1g1}
            starmaker.Rows.Add(row)
        End If
        Dim h2g2 As Decimal = 0
        If h2gp <> 0 Then 'if no games played, do not add a number in the table to avoid divide by 0
            'fw
            h2g2 = (h2sh * 0.1) + (h2g * 2) + (h2a * 0.9) + (h2gwg * 2.3) + h2shootoutG + (3 / 10)
            If h2g2 >= 10 Then
                h2g2 = (999 / 100)
            End If
            row = New String() {"H", hraw(1), Homeoffense(0, 1).Value, h2g2}
            starmaker.Rows.Add(row)
        End If
        Dim h3g3 As Decimal = 0
        If h3gp <> 0 Then 'if no games played, do not add a number in the table to avoid divide by 0
            'fw
            h3g3 = (h3sh * 0.1) + (h3g * 2) + (h3a * 0.9) + (h3gwg * 2.3) + h3shootoutG + (3 / 10)
            If h3g3 >= 10 Then
                h3g3 = (999 / 100)
            End If
            row = New String() {"H", hraw(1), Homeoffense(0, 2).Value, h3g3}
            starmaker.Rows.Add(row)
        End If
        Dim h4g4 As Decimal = 0
        If h4gp <> 0 Then 'if no games played, do not add a number in the table to avoid divide by 0
            'fw
            h4g4 = (h4sh * 0.1) + (h4g * 2) + (h4a * 0.9) + (h4gwg * 2.3) + h4shootoutG + (3 / 10)
            If h4g4 >= 10 Then
                h4g4 = (999 / 100)
            End If
            row = New String() {"H", hraw(1), Homeoffense(0, 3).Value, h4g4}
            starmaker.Rows.Add(row)
        End If
        Dim h5g5 As Decimal = 0
        If h5gp <> 0 Then 'if no games played, do not add a number in the table to avoid divide by 0
            'fw
            h5g5 = (h5sh * 0.1) + (h5g * 2) + (h5a * 0.9) + (h5gwg * 2.3) + h5shootoutG + (3 / 10)
            If h5g5 >= 10 Then
                h5g5 = (999 / 100)
            End If
            row = New String() {"H", hraw(1), Homeoffense(0, 4).Value, h5g5}
            starmaker.Rows.Add(row)
        End If
        Dim h6g6 As Decimal = 0
        If h6gp <> 0 Then 'if no games played, do not add a number in the table to avoid divide by 0
            'fw
            h6g6 = (h6sh * 0.1) + (h6g * 2) + (h6a * 0.9) + (h6gwg * 2.3) + h6shootoutG + (3 / 10)
            If h6g6 >= 10 Then
                h6g6 = (999 / 100)
            End If
            row = New String() {"H", hraw(1), Homeoffense(0, 5).Value, h6g6}
            starmaker.Rows.Add(row)
        End If
        Dim h7g7 As Decimal = 0
        If h7gp <> 0 Then 'if no games played, do not add a number in the table to avoid divide by 0
            'fw
            h7g7 = (h7sh * 0.1) + (h7g * 2) + (h7a * 0.9) + (h7gwg * 2.3) + h7shootoutG + (3 / 10)
            If h7g7 >= 10 Then
                h7g7 = (999 / 100)
            End If
            row = New String() {"H", hraw(1), Homeoffense(0, 6).Value, h7g7}
            starmaker.Rows.Add(row)
        End If
        Dim h8g8 As Decimal = 0
        If h8gp <> 0 Then 'if no games played, do not add a number in the table to avoid divide by 0
            'fw
            h8g8 = (h8sh * 0.1) + (h8g * 2) + (h8a * 0.9) + (h8gwg * 2.3) + h8shootoutG + (3 / 10)
            If h8g8 >= 10 Then
                h8g8 = (999 / 100)
            End If
            row = New String() {"H", hraw(1), Homeoffense(0, 7).Value, h8g8}
            starmaker.Rows.Add(row)
        End If
        Dim h9g9 As Decimal = 0
        If h9gp <> 0 Then 'if no games played, do not add a number in the table to avoid divide by 0
            'fw
            h9g9 = (h9sh * 0.1) + (h9g * 2) + (h9a * 0.9) + (h9gwg * 2.3) + h9shootoutG + (3 / 10)
            If h9g9 >= 10 Then
                h9g9 = (999 / 100)
            End If
            row = New String() {"H", hraw(1), Homeoffense(0, 8).Value, h9g9}
            starmaker.Rows.Add(row)
        End If
        Dim h10g10 As Decimal = 0
        If h10gp <> 0 Then 'if no games played, do not add a number in the table to avoid divide by 0
            'fw
            h10g10 = (h10sh * 0.1) + (h10g * 2) + (h10a * 0.9) + (h10gwg * 2.3) + h10shootoutG + (3 / 10)
            If h10g10 >= 10 Then
                h10g10 = (999 / 100)
            End If
            row = New String() {"H", hraw(1), Homeoffense(0, 9).Value, h10g10}
            starmaker.Rows.Add(row)
        End If
        ' Home defence rows have no shootout goal term either. They get only the 0.3 bonus on top
        ' of the visitor formula.
        Dim h11g11 As Decimal = 0
        If h11gp <> 0 Then 'if no games played, do not add a number in the table to avoid divide by 0
            'fw
            h11g11 = (h11sh * 0.1) + (h11g * 2) + (h11a * 0.9) + (h11gwg * 2.3) + (3 / 10)
            If h11g11 >= 10 Then
                h11g11 = (999 / 100)
            End If
            row = New String() {"H", hraw(1), Homedefense(0, 0).Value, h11g11}
            starmaker.Rows.Add(row)
        End If
        Dim h12g12 As Decimal = 0
        If h12gp <> 0 Then 'if no games played, do not add a number in the table to avoid divide by 0
            'fw
            h12g12 = (h12sh * 0.1) + (h12g * 2) + (h12a * 0.9) + (h12gwg * 2.3) + (3 / 10)
            If h12g12 >= 10 Then
                h12g12 = (999 / 100)
            End If
            row = New String() {"H", hraw(1), Homedefense(0, 1).Value, h12g12}
            starmaker.Rows.Add(row)
        End If
        Dim h13g13 As Decimal = 0
        If h13gp <> 0 Then 'if no games played, do not add a number in the table to avoid divide by 0
            'fw
            h13g13 = (h13sh * 0.1) + (h13g * 2) + (h13a * 0.9) + (h13gwg * 2.3) + (3 / 10)
            If h13g13 >= 10 Then
                h13g13 = (999 / 100)
            End If
            row = New String() {"H", hraw(1), Homedefense(0, 2).Value, h13g13}
            starmaker.Rows.Add(row)
        End If
        Dim h14g14 As Decimal = 0
        If h14gp <> 0 Then 'if no games played, do not add a number in the table to avoid divide by 0
            'fw
            h14g14 = (h14sh * 0.1) + (h14g * 2) + (h14a * 0.9) + (h14gwg * 2.3) + (3 / 10)
            If h14g14 >= 10 Then
                h14g14 = (999 / 100)
            End If
            row = New String() {"H", hraw(1), Homedefense(0, 3).Value, h14g14}
            starmaker.Rows.Add(row)
        End If
        Dim h15g15 As Decimal = 0
        If h15gp <> 0 Then 'if no games played, do not add a number in the table to avoid divide by 0
            'fw
            h15g15 = (h15sh * 0.1) + (h15g * 2) + (h15a * 0.9) + (h15gwg * 2.3) + (3 / 10)
            If h15g15 >= 10 Then
                h15g15 = (999 / 100)
            End If
            row = New String() {"H", hraw(1), Homedefense(0, 4).Value, h15g15}
            starmaker.Rows.Add(row)
        End If
        Dim h16g16 As Decimal = 0
        If h16gp <> 0 Then 'if no games played, do not add a number in the table to avoid divide by 0
            'fw
            h16g16 = (h16sh * 0.1) + (h16g * 2) + (h16a * 0.9) + (h16gwg * 2.3) + (3 / 10)
            If h16g16 >= 10 Then
                h16g16 = (999 / 100)
            End If
            row = New String() {"H", hraw(1), Homedefense(0, 5).Value, h16g16}
            starmaker.Rows.Add(row)
        End If
        Dim h17g17 As Decimal = 0
        If h17gp <> 0 Then 'if no games played, do not add a number in the table to avoid divide by 0
            'fw
            h17g17 = (h17sh * 0.1) + (h17g * 2) + (h17a * 0.9) + (h17gwg * 2.3) + (3 / 10)
            If h17g17 >= 10 Then
                h17g17 = (999 / 100)
            End If
            row = New String() {"H", hraw(1), Homedefense(0, 6).Value, h17g17}
            starmaker.Rows.Add(row)
        End If
        Dim h18g18 As Decimal = 0
        If h18gp <> 0 Then 'if no games played, do not add a number in the table to avoid divide by 0
            'fw
            h18g18 = (h18sh * 0.1) + (h18g * 2) + (h18a * 0.9) + (h18gwg * 2.3) + (3 / 10)
            If h18g18 >= 10 Then
                h18g18 = (999 / 100)
            End If
            row = New String() {"H", hraw(1), Homedefense(0, 7).Value, h18g18}
            starmaker.Rows.Add(row)
        End If
        Dim h19g19 As Decimal = 0
        If h19gp <> 0 Then 'if no games played, do not add a number in the table to avoid divide by 0
            'fw
            h19g19 = (h19sh * 0.1) + (h19g * 2) + (h19a * 0.9) + (h19gwg * 2.3) + (3 / 10)
            If h19g19 >= 10 Then
                h19g19 = (999 / 100)
            End If
            row = New String() {"H", hraw(1), Homedefense(0, 8).Value, h19g19}
            starmaker.Rows.Add(row)
        End If
        Dim h20g20 As Decimal = 0
        If h20gp <> 0 Then 'if no games played, do not add a number in the table to avoid divide by 0
            'fw
            h20g20 = (h20sh * 0.1) + (h20g * 2) + (h20a * 0.9) + (h20gwg * 2.3) + (3 / 10)
            If h20g20 >= 10 Then
                h20g20 = (999 / 100)
            End If
            row = New String() {"H", hraw(1), Homedefense(0, 9).Value, h20g20}
            starmaker.Rows.Add(row)
        End If

        Dim hg1ga1 As Decimal = 0
        If hg1gp <> 0 Then
            ' The home bonus is added before the goals-against deductions and the floor, so a
            ' heavily scored-on home goalie can lose it entirely at 0. Example: 32 shots and 2
            ' against give 6.3 - 4 = 2.3.
            hg1ga1 = Int((hg1sh + hg1shootoutSV) / 5) + (3 / 10)
            Select Case hg1ga
                Case = 0
                    hg1ga1 += 2
                Case 1 To 3
                    hg1ga1 -= (hg1ga * 2)
                Case Else
                    hg1ga1 -= 6 + ((hg1ga - 3) * 3)
            End Select
            ' This mirrors the visitor check with the scores swapped. Only a home loss costs the
            ' 0.8.
            If hscore < vscore Then
                hg1ga1 -= 0.8
            End If
            If hg1ga1 < 0 Then
                hg1ga1 = 0
            ElseIf hg1ga1 >= 10 Then
                hg1ga1 = (998 / 100)
            End If
            row = New String() {"H", hraw(1), Homegoalie(0, 0).Value, hg1ga1}
            starmaker.Rows.Add(row)
        End If
        Dim hg2ga2 As Decimal = 0
        If hg2gp <> 0 Then
            hg2ga2 = Int((hg2sh + hg2shootoutSV) / 5) + (3 / 10)
            Select Case hg2ga
                Case = 0
                    hg2ga2 += 2
                Case 1 To 3
                    hg2ga2 -= (hg2ga * 2)
                Case Else
                    hg2ga2 -= 6 + ((hg2ga - 3) * 3)
            End Select
            If hscore < vscore Then
                hg2ga2 -= 0.8
            End If
            If hg2ga2 < 0 Then
                hg2ga2 = 0
            ElseIf hg2ga2 >= 10 Then
                hg2ga2 = (998 / 100)
            End If
            row = New String() {"H", hraw(1), Homegoalie(0, 1).Value, hg2ga2}
            starmaker.Rows.Add(row)
        End If
        Dim hg3ga3 As Decimal = 0
        If hg3gp <> 0 Then
            hg3ga3 = Int((hg3sh + hg3shootoutSV) / 5) + (3 / 10)
            Select Case hg3ga
                Case = 0
                    hg3ga3 += 2
                Case 1 To 3
                    hg3ga3 -= (hg3ga * 2)
                Case Else
                    hg3ga3 -= 6 + ((hg3ga - 3) * 3)
            End Select
            If hscore < vscore Then
                hg3ga3 -= 0.8
            End If
            If hg3ga3 < 0 Then
                hg3ga3 = 0
            ElseIf hg3ga3 >= 10 Then
                hg3ga3 = (998 / 100)
            End If
            row = New String() {"H", hraw(1), Homegoalie(0, 2).Value, hg3ga3}
            starmaker.Rows.Add(row)
        End If
        ' sort descending (by the rating's value: Mono's column sort leaves ratings such as "6.3"
        ' and "7.1" out of order)
        starmaker.Sort(New Starorder())

        ' check if stars are home team or visitor
        star1TM.Text = starmaker.Item(1, 0).Value
        ' After the descending sort on column 3, rows 0 to 2 hold the three best ratings. These
        ' reads need at least three players with games played, because fewer rows leave an index
        ' out of range.
        star2TM.Text = starmaker.Item(1, 1).Value
        star3TM.Text = starmaker.Item(1, 2).Value
        star1player.Text = starmaker.Item(2, 0).Value
        star2player.Text = starmaker.Item(2, 1).Value
        star3player.Text = starmaker.Item(2, 2).Value

        ' The tooltip shows the rating exactly as the text was stored in column 3, including any
        ' 9.99 or 9.98 cap.
        ToolTip1.SetToolTip(star1player, starmaker.Item(3, 0).Value & " star rating")
        ToolTip1.SetToolTip(star2player, starmaker.Item(3, 1).Value & " star rating")
        ToolTip1.SetToolTip(star3player, starmaker.Item(3, 2).Value & " star rating")


        ' Colours follow the side flag in column 0. Anything other than "V" is treated as home, so
        ' the flags written above must stay exactly "V" and "H".
        If starmaker.Item(0, 0).Value = "V" Then
            star1TM.ForeColor = visitorname.ForeColor
            star1TM.BackColor = visitorname.BackColor
            star1player.ForeColor = visitorname.ForeColor
            star1player.BackColor = visitorname.BackColor
        Else
            star1TM.ForeColor = homename.ForeColor
            star1TM.BackColor = homename.BackColor
            star1player.ForeColor = homename.ForeColor
            star1player.BackColor = homename.BackColor
        End If
        If starmaker.Item(0, 1).Value = "V" Then
            star2TM.ForeColor = visitorname.ForeColor
            star2TM.BackColor = visitorname.BackColor
            star2player.ForeColor = visitorname.ForeColor
            star2player.BackColor = visitorname.BackColor
        Else
            star2TM.ForeColor = homename.ForeColor
            star2TM.BackColor = homename.BackColor
            star2player.ForeColor = homename.ForeColor
            star2player.BackColor = homename.BackColor
        End If
        If starmaker.Item(0, 2).Value = "V" Then
            star3TM.ForeColor = visitorname.ForeColor
            star3TM.BackColor = visitorname.BackColor
            star3player.ForeColor = visitorname.ForeColor
            star3player.BackColor = visitorname.BackColor
        Else
            star3TM.ForeColor = homename.ForeColor
            star3TM.BackColor = homename.BackColor
            star3player.ForeColor = homename.ForeColor
            star3player.BackColor = homename.BackColor
        End If


    End Sub

    ''' <summary>Orders starmaker rows by the rating in column 3, highest first.</summary>
    Private Class Starorder
        Implements IComparer
        Public Function Compare(x As Object, y As Object) As Integer Implements IComparer.Compare
            Return CDec(y.Cells(3).Value).CompareTo(CDec(x.Cells(3).Value))
        End Function
    End Class
End Class
