''' <summary>
''' The menu's jobs, through Form1 as My.Application creates and shows it. The program's folder is
''' this test's output folder, where the build puts menu.exe.
''' </summary>
Public Class MenuTests
    ReadOnly folder As String = IO.Path.GetDirectoryName(GetType(menu.Form1).Assembly.Location)
    ''' <summary>
    ''' Each modal window that Answer has set a result on. Keeping them stops a window being
    ''' answered twice and lets a test count or inspect them after the click returns. Because xUnit
    ''' runs each Fact on a new instance, the list starts empty for every test.
    ''' </summary>
    ReadOnly answered As New List(Of Form)

    'Writes common.cfg (Nothing: no file), clears started.log and shows a new menu window.
    Private Function Open(config As String) As menu.Form1
        ' Both files are removed first so that a log or config left by an earlier test can't
        ' change this one. File.Delete doesn't throw when the file is absent.
        IO.File.Delete(IO.Path.Combine(folder, "started.log"))
        IO.File.Delete(IO.Path.Combine(folder, "common.cfg"))
        ' Nothing means no common.cfg at all, while "" writes an empty one.
        ' LabelsFollowTheLanguageInCommonCfg expects Japanese texts for the first and English for
        ' the second.
        If config IsNot Nothing Then IO.File.WriteAllText(IO.Path.Combine(folder, "common.cfg"), config)
        Dim form As New menu.Form1()
        form.Show()
        Return form
    End Function

    'Answers the next modal windows (message boxes or Form2) with the given results, and keeps them.
    Private Sub Answer(ParamArray results() As DialogResult)
        ' A WinForms Timer ticks through the message loop, so it still fires while the modal loop
        ' of a dialog runs inside the click that opened it. It checks for that dialog every 100
        ' ms.
        Dim timer As New Timer With {.Interval = 100}
        Dim index = 0
        AddHandler timer.Tick,
            Sub()
                ' The newest open form is the one checked. One that isn't modal, or has already
                ' been answered, is left for a later tick.
                Dim shown As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                If shown.Modal AndAlso Not answered.Contains(shown) Then
                    answered.Add(shown)
                    ' Setting DialogResult closes the modal form and makes ShowDialog return that
                    ' value. For example, with (Yes, OK) the first dialog gets Yes and the next
                    ' gets OK, and then the timer stops.
                    shown.DialogResult = results(index)
                    index += 1
                    If index = results.Length Then timer.Stop()
                End If
            End Sub
        timer.Start()
    End Sub

    'Answers Yes (Japanese) to the config.exe stand-in's question, by a key sent to its window.
    Private Shared Sub AnswerConfigYes()
        ' This runs alongside the test. It waits for a window titled exactly "config", then after
        ' one second sends Return, which presses Yes, the default button of a Yes/No box.
        Process.Start("xdotool", "search --sync --name ^config$ sleep 1 key --window %1 Return")
    End Sub

    'Lets the menu window run until the condition holds, 30 s at most.
    Private Shared Sub WaitFor(condition As Func(Of Boolean))
        ' If the deadline passes it returns with the condition still false, so the caller's
        ' assertions after it report the failure.
        Dim last = Now.AddSeconds(30)
        Do Until condition() OrElse Now > last
            ' Pumping messages lets the menu handle events while the test waits, such as the exit
            ' of the program it started.
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
    End Sub

    Private Function Log() As String()
        Dim path = IO.Path.Combine(folder, "started.log")
        ' A missing log means nothing was started, so it reads as an empty array.
        Return If(IO.File.Exists(path), IO.File.ReadAllLines(path), New String() {})
    End Function

    'Starts each way in turn, waits for the started process to end, and returns started.log.
    Private Function Launch(started As Process, ParamArray starts() As Action) As String()
        For Each start In starts
            start()
            ' Waiting here keeps each start finished before the next, so three starts leave
            ' exactly three log lines, in order.
            started.WaitForExit()
        Next
        Return Log()
    End Function

    Private Shared Sub Raise(control As Control, name As String)
        ' The protected On* method of Control is called by reflection, so its event is raised the
        ' same way a mouse would raise it.
        GetType(Control).GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(control, {EventArgs.Empty})
    End Sub

    'A label and a menu's text, which follow the language together.
    Private Shared Function Texts(form As menu.Form1) As String
        ' The two texts are joined with "|" so one comparison checks both.
        Return form.Label1.Text & "|" & form.開始ToolStripMenuItem.Text
    End Function

    Private Function Labels(config As String) As String
        Using form = Open(config)
            Return Texts(form)
        End Using
    End Function

    <Fact>
    Public Sub LabelsFollowTheLanguageInCommonCfg()
        ' The expected texts fit a reader that matches only the exact lowercase line "language =
        ' english". The capitalised and unspaced lines in the last case, like an empty file, give
        ' English.
        Assert.Equal("  記  録  |開始", Labels(Nothing))
        Assert.Equal("  記  録  |開始", Labels("color = 1" & vbCrLf & "language = japanese" & vbCrLf))
        Assert.Equal("measure|Start", Labels(""))
        Assert.Equal("measure|Start", Labels("language = Japanese" & vbCrLf & "language =japanese"))
    End Sub

    <Fact>
    Public Sub PicturesRiseFivePixelsUnderTheMouse()
        Using form = Open(Nothing)
            For Each picture In {form.Measure_PictureBox1, form.analysis_PictureBox2, form.PictureBox4}
                Dim left = picture.Left, top = picture.Top
                Raise(picture, "OnMouseEnter")
                Assert.Equal(New Drawing.Point(left, top - 5), picture.Location)
                Raise(picture, "OnMouseLeave")
                Assert.Equal(New Drawing.Point(left, top), picture.Location)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub RecordingStartsMeasureExe()
        Using form = Open(Nothing)
            Assert.Equal(Enumerable.Repeat("measure.exe", 3), Launch(form.Process1,
                Sub() form.Button1.PerformClick(), Sub() form.記録ToolStripMenuItem.PerformClick(), Sub() Raise(form.Measure_PictureBox1, "OnClick")))
        End Using
    End Sub

    <Fact>
    Public Sub AnalysisStartsAnalyzerExe()
        Using form = Open(Nothing)
            Assert.Equal(Enumerable.Repeat("analyzer.exe", 3), Launch(form.Process2,
                Sub() form.Button2.PerformClick(), Sub() form.解析ToolStripMenuItem.PerformClick(), Sub() Raise(form.analysis_PictureBox2, "OnClick")))
        End Using
    End Sub

    <Fact>
    Public Sub SettingsStartConfigExeAndTheLabelsFollowItWhenItExits()
        For way = 1 To 2
            Using form = Open("language = english")
                AnswerConfigYes()
                If way = 1 Then form.Button3.PerformClick() Else form.表示設定ToolStripMenuItem.PerformClick()
                ' The texts change only after config.exe has written Japanese and exited, so the
                ' test polls instead of asserting at once.
                WaitFor(Function() Texts(form) = "  記  録  |開始")
                Assert.Equal("  記  録  |開始", Texts(form))
                Assert.Equal({"config.exe"}, Log())
            End Using
        Next
    End Sub

    <Fact>
    Public Sub ResetDeletesCommonCfgOnYesOnly()
        Dim config = IO.Path.Combine(folder, "common.cfg")
        Using form = Open("language = english")
            For Each reset As Action In {Sub() form.Button5.PerformClick(), Sub() form.初期化ToolStripMenuItem.PerformClick()}
                ' The file is recreated on each pass because the previous Yes deleted it.
                IO.File.WriteAllText(config, "")
                Answer(DialogResult.No)
                reset()
                Assert.True(IO.File.Exists(config))
                Answer(DialogResult.Yes, DialogResult.OK)
                reset()
                Assert.False(IO.File.Exists(config))
            Next
            ' Each reset answers three dialogs (No, then Yes and OK), so two resets give 6.
            Assert.Equal(6, answered.Count)
        End Using
    End Sub

    <Fact>
    Public Sub DeviceManagerStartsControlExe()
        Using form = Open(Nothing)
            Answer(DialogResult.OK)
            form.Button6.PerformClick()
            WaitFor(Function() Log().Length = 1)
            form.デバイスマネージャを開くToolStripMenuItem.PerformClick()
            WaitFor(Function() Log().Length = 2)
            Assert.Equal(Enumerable.Repeat("control.exe /name Microsoft.DeviceManager", 2), Log())
            ' Only one modal window was answered across both ways of opening the device manager.
            Assert.Single(answered)
        End Using
    End Sub

    <Fact>
    Public Sub DriverInstallStartsTheInstallerOnYesOnly()
        For Each config In {Nothing, "language = english"}
            Using form = Open(config)
                ' After No, nothing is logged, so the single line Launch returns comes from the
                ' Yes click.
                Answer(DialogResult.No)
                form.SKNSMNSeriesToolStripMenuItem.PerformClick()
                Answer(DialogResult.Yes)
                Assert.Equal({"CDM212364_Setup.exe"}, Launch(form.Process4, Sub() form.SKNSMNSeriesToolStripMenuItem.PerformClick()))
            End Using
        Next
    End Sub

    <Fact>
    Public Sub VersionItemShowsForm2OwnedByTheMenu()
        Using form = Open(Nothing)
            Answer(DialogResult.OK)
            form.バージョン情報ToolStripMenuItem.PerformClick()
            ' The version click returns only after Form2 is answered, so the list holds it by
            ' then.
            Assert.IsType(Of menu.Form2)(answered.Single())
            Assert.Same(form, answered.Single().Owner)
        End Using
    End Sub

    <Fact>
    Public Sub Button4AndTheExitPictureCloseTheWindow()
        Dim form = Open(Nothing)
        form.Button4.PerformClick()
        ' Closing a form shown without ShowDialog disposes it.
        Assert.True(form.IsDisposed)
        form = Open(Nothing)
        Raise(form.PictureBox4, "OnClick")
        Assert.True(form.IsDisposed)
    End Sub
End Class
