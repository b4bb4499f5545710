''' <summary>
''' The menu's jobs, through Form1 as My.Application creates and shows it. The program's folder is
''' this test's output folder, where the build puts menu.exe.
''' </summary>
Public Class MenuTests
    ReadOnly folder As String = IO.Path.GetDirectoryName(GetType(menu.Form1).Assembly.Location)
    ReadOnly answered As New List(Of Form)

    'Writes common.cfg (Nothing: no file) and shows a new menu window.
    Private Function Open(config As String) As menu.Form1
        IO.File.Delete(IO.Path.Combine(folder, "common.cfg"))
        If config IsNot Nothing Then IO.File.WriteAllText(IO.Path.Combine(folder, "common.cfg"), config)
        Dim form As New menu.Form1()
        form.Show()
        Return form
    End Function

    'Answers the next modal window (a message box or Form2) with the given result, and keeps it.
    Private Sub Answer(result As DialogResult)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                Dim shown As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                If shown.Modal Then
                    timer.Stop()
                    answered.Add(shown)
                    shown.DialogResult = result
                End If
            End Sub
        timer.Start()
    End Sub

    Private Shared Sub Raise(control As Control, name As String)
        GetType(Control).GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(control, {EventArgs.Empty})
    End Sub

    Private Function Labels(config As String) As String
        Using form = Open(config)
            Return form.Label1.Text & "|" & form.開始ToolStripMenuItem.Text
        End Using
    End Function

    <Fact>
    Public Sub LabelsFollowTheLanguageInCommonCfg()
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
    Public Sub VersionItemShowsForm2OwnedByTheMenu()
        Using form = Open(Nothing)
            Answer(DialogResult.OK)
            form.バージョン情報ToolStripMenuItem.PerformClick()
            Assert.IsType(Of menu.Form2)(answered.Single())
            Assert.Same(form, answered.Single().Owner)
        End Using
    End Sub

    <Fact>
    Public Sub Button4AndTheExitPictureCloseTheWindow()
        Dim form = Open(Nothing)
        form.Button4.PerformClick()
        Assert.True(form.IsDisposed)
        form = Open(Nothing)
        Raise(form.PictureBox4, "OnClick")
        Assert.True(form.IsDisposed)
    End Sub
End Class
