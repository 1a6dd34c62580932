''' <summary>
''' Checks that the application starts on the Intro menu, that the menu's buttons show their panels,
''' and that the free agent ager writes an aged copy of a loaded pool file. Each test runs its form
''' code through UI and queues dialog answers with Answer before the click that opens the dialog.
''' </summary>
Public Class IntroTests
    <Fact>
    Sub StartsOnTheMainMenuWhosePanelsOpen()
        UI(Sub()
               Dim app = Global.BrasaDex.My.MyProject.Application
               ' OnCreateMainForm is reached by name through reflection, and MainForm is then read
               ' back through its non-public property.
               Invoke(app, "OnCreateMainForm")
               Assert.IsType(Of Intro)(app.GetType().GetProperty("MainForm", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(app))
               Dim menu = Global.BrasaDex.My.MyProject.Forms.Intro
               menu.Show()
               Click(menu.Button1)
               Assert.True(menu.Panel1.Visible)
               Click(menu.Button3)
               Assert.True(menu.developmentPanel.Visible)
               Click(menu.ABOUTBUTTON)
               Assert.True(menu.Panel2.Visible)
               Assert.Contains("dice", menu.TextBox1.Text)
           End Sub)
    End Sub

    <Fact>
    Sub FreeAgentAgerSavesEveryPlayerOneYearOlder()
        Dim source = Path.Combine(Folder, "pool.xegf")
        Dim aged = Path.Combine(Folder, "pool-aged.xegf")
        File.Delete(aged)
        File.Delete(aged & "2")
        ' The pool holds one skater and one goalie, so every changed field can be checked line by
        ' line below.
        File.WriteAllLines(source, {"Free Agents,F~A~F,1,x,76,", "--SKATERS--,", "Joe Free,,40,8,5,20,24,FA,AHL,",
                                    "--GOALIES--,", "Sam Stop,G,40,0,35,FA,AHL,,,", "--END--,"})
        UI(Sub()
               Dim menu = Global.BrasaDex.My.MyProject.Forms.Intro
               menu.Show()
               Answer(source)
               Click(menu.LoadFaf)
               Assert.Contains("Free Agents", menu.FAFisLoaded.Text)
               ' The path answers the save dialog, and "OK" dismisses the message box that follows
               ' the save.
               Answer(aged, "OK")
               Click(menu.FAFAgerButton)
               ' Saved a second time without reloading, the file is aged from the loaded one again.
               Answer(aged & "2", "OK")
               Click(menu.FAFAgerButton)
           End Sub)
        ' Only three numbers are expected to change: the skater's 24 becomes 25, and the goalie's
        ' 0 and 35 become 1 and 36.
        Assert.Equal({"Free Agents,F~A~F,1,x,76,", "--SKATERS--,", "Joe Free,,40,8,5,20,25,FA,AHL,",
                      "--GOALIES--,", "Sam Stop,G,40,1,36,FA,AHL,,,", "--END--,"}, File.ReadAllLines(aged))
        ' If the second save aged the already aged data, the skater would read 26, so equal files
        ' show that both saves start from the loaded pool.
        Assert.Equal(File.ReadAllLines(aged), File.ReadAllLines(aged & "2"))
    End Sub
End Class
