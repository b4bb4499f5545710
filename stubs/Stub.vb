''' <summary>
''' Stand-in for the programs that the menu starts and that can't be had here: measure.exe,
''' analyzer.exe, config.exe, the USB driver installer and Windows' control.exe. The build puts it
''' in the menu's folder under each of those names. Each start appends its file name and arguments
''' to started.log in its own folder. As config.exe it also asks for the language and writes
''' common.cfg there, the part of the settings program that the menu reads.
''' </summary>
Module Stub

    Sub Main(ByVal args As String())
        Dim path As String = Reflection.Assembly.GetEntryAssembly().Location
        Dim folder As String = IO.Path.GetDirectoryName(path)
        Dim name As String = IO.Path.GetFileName(path)
        IO.File.AppendAllText(IO.Path.Combine(folder, "started.log"), String.Join(" ", {name}.Concat(args)) & vbLf)
        If name = "config.exe" Then
            Dim result As DialogResult = MessageBox.Show("日本語で表示しますか？ (Japanese?)", "config", MessageBoxButtons.YesNo)
            IO.File.WriteAllText(IO.Path.Combine(folder, "common.cfg"), "language = " & If(result = DialogResult.Yes, "japanese", "english") & vbLf)
        End If
    End Sub
End Module
