Imports System.Diagnostics

''' <summary>The start, the menu and the end of the program.</summary>
Public Class StartTests

    <Fact>
    Public Sub Start_MakesForm2TheMainWindowWithItsWallet()
        Dim app = Global.kaipoj1.My.MyProject.Application
        Dim main As Form = Nothing
        Dim wallet = 0
        ' Idle fires many times. The guard acts once, after the message loop has started and the
        ' main form exists.
        Dim look As EventHandler = Sub()
                                       If main IsNot Nothing Then Return
                                       main = app.ApplicationContext.MainForm
                                       Dim f = CType(main, kaipoj1.Form2)
                                       ' Counts the pictures that are placed on PictureBox1 at
                                       ' startup.
                                       wallet = f.mon.pic.Cast(Of PictureBox).Concat(f.mon.pic2.Cast(Of PictureBox)).Count(Function(p) p IsNot Nothing AndAlso p.Parent Is f.PictureBox1)
                                       main.Close()
                                   End Sub
        AddHandler Application.Idle, look
        ' Blocks until the main form closes.
        app.Run(New String() {})
        RemoveHandler Application.Idle, look

        Assert.IsType(Of kaipoj1.Form2)(main)
        Assert.Same(main, kaipoj1.mainForm)
        ' 36 pictures: 4 of each of the 6 coins and 4 of each of the 3 notes.
        Assert.Equal(6 * 4 + 3 * 4, wallet)
    End Sub

    <Fact>
    Public Sub PrintMenu_OpensThePrintWindow()
        ' A new Form1 is assigned, so the menu shows this instance.
        kaipoj1.printForm = New kaipoj1.Form1
        Using f = MainWindow()
            f.MenuItem2.PerformClick()
            Assert.True(kaipoj1.printForm.Visible)
            Assert.Equal("買い物支払い練習　プリント作成", kaipoj1.printForm.Text)
            ' Even after Close, the menu must show printForm again.
            kaipoj1.printForm.Close()
            f.MenuItem2.PerformClick()
            Assert.True(kaipoj1.printForm.Visible)
            kaipoj1.printForm.Hide()
        End Using
    End Sub

    <Fact>
    Public Sub Program_OpensItsWindowAndEndsOnItsExitMenu()
        Dim exe = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "kaipoj1.exe")
        ' Starts the built program under mono as a process of its own.
        Dim p = Process.Start(New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False})
        Try
            Dim w = ""
            For n = 1 To 60
                ' Prints the id of any window with exactly this title. The loop retries for up to
                ' 30 s.
                w = Sh("for w in $(xdotool search --name . 2>/dev/null); do [ ""$(xdotool getwindowname $w 2>/dev/null)"" = お金のはらいかたを練習しよう ] && echo $w; done")
                If w <> "" Then Exit For
                Threading.Thread.Sleep(500)
            Next
            Assert.NotEqual("", w)
            Threading.Thread.Sleep(1000)
            ' A press and release at (15,9) in the window must end the program with exit code 0
            ' within 15 s.
            Sh("xdotool mousemove --window " & w & " 15 9 mousedown 1 sleep 0.2 mouseup 1")
            Assert.True(p.WaitForExit(15000))
            Assert.Equal(0, p.ExitCode)
        Finally
            ' Kills a process still running, so that no window stays open after a failed check.
            If Not p.HasExited Then p.Kill()
        End Try
    End Sub

End Class
