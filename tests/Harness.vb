Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs test code on one thread that owns every form (My.Forms default instances are kept per
''' thread), answers the modal dialogs the program opens, and writes the team files tests use.
''' </summary>
Friend Module Harness
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private uiThread As Thread
    Private ReadOnly replies As New Queue(Of String)
    Private answerer As Windows.Forms.Timer
    Friend ReadOnly Folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "pelnorix-tests")).FullName

    ''' <summary>Runs act on the UI thread and rethrows what it throws.</summary>
    Sub UI(act As Action)
        SyncLock work
            If uiThread Is Nothing Then
                uiThread = New Thread(Sub()
                                          For Each a In work.GetConsumingEnumerable()
                                              a()
                                          Next
                                      End Sub)
                uiThread.IsBackground = True
                uiThread.SetApartmentState(ApartmentState.STA)
                uiThread.Start()
            End If
        End SyncLock
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim()
            work.Add(Sub()
                         Try
                             act()
                         Catch ex As Exception
                             failure = ex
                         Finally
                             ' A game left on screen is abandoned through its BACK button, which
                             ' is how the program resets the game state before the next one.
                             For Each game In Application.OpenForms.OfType(Of GameScreen)().ToList()
                                 Answer("Yes")
                                 Click(game.Button2)
                             Next
                             replies.Clear()
                             For Each f In Application.OpenForms.Cast(Of Form).ToList()
                                 f.Dispose()
                             Next
                             done.Set()
                         End Try
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then
            If TypeOf failure Is TargetInvocationException Then failure = failure.InnerException
            Throw New Exception(failure.Message, failure)
        End If
    End Sub

    ''' <summary>
    ''' Queues the answers to the next modal dialogs, in order: a file path for a file dialog,
    ''' a button caption (such as "Yes" or "OK") for a message box.
    ''' </summary>
    Sub Answer(ParamArray answers() As String)
        For Each a In answers
            replies.Enqueue(a)
        Next
        If answerer Is Nothing Then
            answerer = New Windows.Forms.Timer With {.Interval = 50}
            AddHandler answerer.Tick, AddressOf AnswerOpenDialog
        End If
        answerer.Start()
    End Sub

    Private Sub AnswerOpenDialog(sender As Object, e As EventArgs)
        For Each f In Application.OpenForms.Cast(Of Form).Reverse().ToList()
            If Not f.Modal Or replies.Count = 0 Then Continue For
            Dim reply = replies.Dequeue()
            Dim owner = TryCast(Field(f, "owner"), FileDialog)
            Dim button As Button
            If owner IsNot Nothing Then
                CType(Field(owner, "fileNameComboBox"), ComboBox).Text = reply
                button = CType(Field(owner, "openSaveButton"), Button)
            Else
                button = Descendants(f).OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = reply)
            End If
            ' Clicked after this tick, so that a dialog the click opens is answered by a later one.
            f.BeginInvoke(New Action(AddressOf button.PerformClick))
            Exit For
        Next
    End Sub

    Private Function Field(o As Object, name As String) As Object
        Dim t = o.GetType()
        Do While t IsNot Nothing
            Dim fi = t.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance)
            If fi IsNot Nothing Then Return fi.GetValue(o)
            t = t.BaseType
        Loop
        Return Nothing
    End Function

    Function Descendants(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(Descendants(x)))
    End Function

    ''' <summary>Raises a control's Click event, as a user's click would, shown or not.</summary>
    Sub Click(c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Calls a form's private method, such as an event handler with no Handles clause.</summary>
    Function Invoke(o As Object, name As String, ParamArray args() As Object) As Object
        Return o.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(o, args)
    End Function

    ''' <summary>
    ''' Team select with both written teams loaded through its Load Visitor and Load Home buttons,
    ''' both sides under CPU control, 20-minute periods and the home side hosting.
    ''' </summary>
    Function TeamsPicked() As TeamSelect
        Dim pick = Global.BrasaDex.My.MyProject.Forms.TeamSelect
        pick.Show()
        Answer(TeamFile("visitors.pelnorix", "Visitors", "VIS"))
        Click(pick.Button1)
        Answer(TeamFile("home.pelnorix", "Homers", "HOM"))
        Click(pick.Button2)
        pick.vcontrol.SelectedIndex = 1
        pick.hcontrol.SelectedIndex = 1
        pick.ComboBox3.SelectedIndex = 0
        pick.ComboBox5.SelectedIndex = 0
        pick.Button9.Text = "HOME HOSTS"
        Return pick
    End Function

    ''' <summary>The game screen that ADVANCE then NEXT open on the picked teams.</summary>
    Function NewGame() As GameScreen
        Dim pick = TeamsPicked()
        Click(pick.showtime)
        Click(pick.Button8)
        Return Global.BrasaDex.My.MyProject.Forms.GameScreen
    End Function

    ''' <summary>A team file's fields, its lines joined as the program reads them.</summary>
    Function Fields(file As String) As String()
        Return String.Concat(IO.File.ReadAllLines(file)).Split(","c)
    End Function

    ''' <summary>Types one key into a box, as a keystroke would; True when the box refuses it.</summary>
    Function Refused(box As Control, key As Char) As Boolean
        Dim press As New KeyPressEventArgs(key)
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {press})
        Return press.Handled
    End Function

    ''' <summary>Double-clicks a grid cell, making its row the current one as a click does.</summary>
    Sub DoubleClick(grid As DataGridView, column As Integer, row As Integer)
        grid.CurrentCell = grid(column, row)
        GetType(DataGridView).GetMethod("OnCellDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(column, row)})
    End Sub

    ''' <summary>
    ''' Writes a valid 158-field team file: ten forwards and ten defence on four lines of five,
    ''' three goalies, every line ending with a comma.
    ''' </summary>
    Function TeamFile(fileName As String, team As String, abbr As String) As String
        Dim lines As New List(Of String) From {team & "," & abbr & ",TL," & team & " Arena,82,",
            "255,255,255,", "0,0,128,", "200,0,0,", "0,0,128,", "255,255,255,", "200,0,0,"}
        For k = 0 To 19
            lines.Add(abbr & " Skater" & k & "," & ((k Mod 10) \ 5) * 2 + 1 + k \ 10 & "," & (12 - k Mod 10) & ",0,10,")
        Next
        lines.Add(abbr & " GoalieA,-2,")
        lines.Add(abbr & " GoalieB,0,")
        lines.Add(abbr & " GoalieC,1,")
        lines.Add(team & ",5,")
        lines.AddRange({"20,21,22,23,24,", "25,26,27,28,29,", "30,31,32,33,34,", "35,36,37,38,39,", "30,30,22,", "12000,9000,", "0,"})
        Dim full = Path.Combine(Folder, fileName)
        File.WriteAllLines(full, lines)
        Return full
    End Function
End Module
