' Handles goalie collisions: the attacking puck carrier is named for the penalty, the defending
' goalie in net is named as hurt, an injury flag is set, play is whistled and the play text is
' posted.
Partial Public Class GameScreen
    Inherits System.Windows.Forms.Form

    Public Sub collisionCheck()

        ' Clears infractor when the side without possession has its goalie hidden or has its
        ' no-goalie injury flag set.
        If (vpossession And hgk.Visible = False) Or (vpossession = False And vgk.Visible = False) Or (vpossession = False And vnogoalieinjury = True) Or (vpossession = True And hnogoalieinjury = True) Then
            infractor = ""
        Else

        End If
    End Sub
    Public Sub goaliehitaction()
        If vpossession = True Then
            vpenname = puckcarrier
            ' The goalie name is read from row 0, column 0 or 1 by which flag is set; when neither
            ' is set, column 2 is used.
            If hgoalie1in = True Then
                hurtgoalie = Homegoalie.Item(0, 0).Value
            ElseIf hgoalie2in = True Then
                hurtgoalie = Homegoalie.Item(0, 1).Value
            Else
                hurtgoalie = Homegoalie.Item(0, 2).Value
            End If
            vinjurytwo = True
        Else
            hpenname = puckcarrier
            If vgoalie1in = True Then
                hurtgoalie = visitorgoalie.Item(0, 0).Value
            ElseIf vgoalie2in = True Then
                hurtgoalie = visitorgoalie.Item(0, 1).Value
            Else
                hurtgoalie = visitorgoalie.Item(0, 2).Value
            End If
            hinjurytwo = True
        End If
        Hurtwhistle()
        pxp.Text = "OH NO! A HUGE collision! " + hurtgoalie + " came out to challenge " + puckcarrier + " and the two collided! Both are down on the ice hurt!"
        infractor = "postboom"
    End Sub
End Class
