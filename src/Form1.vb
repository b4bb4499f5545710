' A launcher window that starts helper programs from the application's own folder and shows its
' labels and menus in Japanese or English. The Language field is shared state: change_Language
' sets it when the form loads and again when the config.exe process exits, and the dialog handlers
' pick their message text from it. Buttons, menu items and picture boxes share the same Process
' components, so each helper has one launch path whichever control is clicked. The reset handlers
' delete common.cfg, which makes the next language read fall back to Japanese.
Option Strict On
Public Class Form1
    'language J(japanese) or E
    Dim Language As String = "J"

    'lang setting load
    Private Sub change_Language()
        Dim sr As System.IO.StreamReader
        Dim strBuffer As String
        ' A missing file means Japanese. An existing file means English unless some line equals
        ' exactly "language = japanese". The match is case- and space-sensitive, so a line
        ' "language=japanese" still gives English.
        If System.IO.File.Exists( _
        My.Application.Info.DirectoryPath & "\common.cfg") Then
            sr = New System.IO.StreamReader( _
            My.Application.Info.DirectoryPath & "\common.cfg")
            ' English is the default once the file exists, so a file with no matching line (for
            ' example one holding only colour settings) selects English.
            Language = "E"
            ' Peek returns -1 at end of stream, so every line is read. A match on any line sets
            ' Japanese, and later lines cannot switch it back.
            Do While sr.Peek() > -1
                strBuffer = sr.ReadLine()
                If (strBuffer = "language = japanese") Then
                    Language = "J"
                End If
            Loop
            sr.Close()
        Else
            Language = "J"
        End If
        ' Texts are rewritten in full on each call, so calling this again after the config tool
        ' exits replaces whatever language was shown before.
        If Language = "J" Then
            Label1.Text = "  記  録  "
            Label2.Text = "  解  析  "
            Label3.Text = "終 了"
            開始ToolStripMenuItem.Text = "開始"
            記録ToolStripMenuItem.Text = "記録を開始"
            解析ToolStripMenuItem.Text = "解析を開始"
            設定ToolStripMenuItem.Text = "設定"
            表示設定ToolStripMenuItem.Text = "表示設定"
            初期化ToolStripMenuItem.Text = "初期化"
            ハードウェアToolStripMenuItem.Text = "ハードウェア"
            デバイスマネージャを開くToolStripMenuItem.Text = "接続ポートの確認"
            ドライバToolStripMenuItem.Text = "ドライバのインストール"
            バージョン情報ToolStripMenuItem.Text = "バージョン情報"
        Else
            Label1.Text = "measure"
            Label2.Text = "analysis"
            Label3.Text = "exit"
            開始ToolStripMenuItem.Text = "Start"
            記録ToolStripMenuItem.Text = "Start recording"
            解析ToolStripMenuItem.Text = "Start analysis"
            設定ToolStripMenuItem.Text = "Setting"
            表示設定ToolStripMenuItem.Text = "Color/Language"
            初期化ToolStripMenuItem.Text = "Reset"
            ハードウェアToolStripMenuItem.Text = "Hardware"
            デバイスマネージャを開くToolStripMenuItem.Text = "Device Manager"
            ドライバToolStripMenuItem.Text = "Driver install"
            バージョン情報ToolStripMenuItem.Text = "Infomation"
        End If
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Process1 is reused on every click. The start info is set again each time, and Start
        ' launches the same executable from the application directory.
        Process1.StartInfo.FileName = My.Application.Info.DirectoryPath & "\measure.exe"
        Process1.EnableRaisingEvents = True
        Process1.Start()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Process2.StartInfo.FileName = My.Application.Info.DirectoryPath & "\analyzer.exe"
        Process2.EnableRaisingEvents = True
        Process2.Start()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        change_Language()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Process3.StartInfo.FileName = My.Application.Info.DirectoryPath & "\config.exe"
        ' EnableRaisingEvents is what makes Process3_Exited fire, and that handler reloads the
        ' language once config.exe closes. Without it, changes made in the config tool would show
        ' only after a restart.
        Process3.EnableRaisingEvents = True
        Process3.Start()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub


    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' This prompt is always Japanese whatever Language holds, unlike the menu version of the
        ' same reset.
        Dim result As DialogResult = MessageBox.Show("グラフ色などの設定を初期化しますか？", "Check", MessageBoxButtons.YesNoCancel)
        ' Only Yes deletes the file; No, Cancel and closing the box leave it untouched.
        If result = Windows.Forms.DialogResult.Yes Then
            ' File.Delete raises no error when the file is already absent. The labels on screen
            ' keep their current language until change_Language runs again.
            System.IO.File.Delete(My.Application.Info.DirectoryPath & "\common.cfg")
            MessageBox.Show("初期化しました。")
        End If
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Opens Device Manager through the Control Panel canonical name, without any message
        ' first.
        Diagnostics.Process.Start("control.exe", "/name Microsoft.DeviceManager")
    End Sub

    Private Sub 記録ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 記録ToolStripMenuItem.Click
        Process1.StartInfo.FileName = My.Application.Info.DirectoryPath & "\measure.exe"
        Process1.EnableRaisingEvents = True
        Process1.Start()
    End Sub

    Private Sub 解析ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 解析ToolStripMenuItem.Click
        Process2.StartInfo.FileName = My.Application.Info.DirectoryPath & "\analyzer.exe"
        Process2.EnableRaisingEvents = True
        Process2.Start()
    End Sub

    Private Sub Measure_PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Measure_PictureBox1.Click
        Process1.StartInfo.FileName = My.Application.Info.DirectoryPath & "\measure.exe"
        Process1.EnableRaisingEvents = True
        Process1.Start()
    End Sub

    Private Sub analysis_PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles analysis_PictureBox2.Click
        Process2.StartInfo.FileName = My.Application.Info.DirectoryPath & "\analyzer.exe"
        Process2.EnableRaisingEvents = True
        Process2.Start()
    End Sub

    Private Sub 表示設定ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 表示設定ToolStripMenuItem.Click
        Process3.StartInfo.FileName = My.Application.Info.DirectoryPath & "\config.exe"
        Process3.EnableRaisingEvents = True
        Process3.Start()
    End Sub

    Private Sub 初期化ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 初期化ToolStripMenuItem.Click
        Dim message As String
        Dim ok_message As String

        ' Message and confirmation texts follow the language last loaded by change_Language, not
        ' the file as it is now.
        If (Language = "J") Then
            message = "グラフ色などの設定を初期化しますか？"
            ok_message = "初期化しました。"
        Else
            message = "Do you want to reset setting such as graph color?"
            ok_message = "Reset."
        End If

        Dim result As DialogResult = MessageBox.Show(message, "check", MessageBoxButtons.YesNoCancel)
        If result = Windows.Forms.DialogResult.Yes Then
            System.IO.File.Delete(My.Application.Info.DirectoryPath & "\common.cfg")
            MessageBox.Show(ok_message)
        End If
    End Sub

    Private Sub ドライバToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ドライバToolStripMenuItem.Click

    End Sub

    Private Sub デバイスマネージャを開くToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles デバイスマネージャを開くToolStripMenuItem.Click
        Dim message As String

        If (Language = "J") Then
            message = "「COMとLPT」を展開し、接続ポートがCOM1～4のいずれかであることを確認してください。"
        Else
            message = "Check COM port. Must be one of COM1 to COM4."
        End If

        ' The box is modal, so Device Manager opens only after the user presses OK.
        MessageBox.Show(message, "check", MessageBoxButtons.OK)
        Diagnostics.Process.Start("control.exe", "/name Microsoft.DeviceManager")
    End Sub

    Private Sub バージョン情報ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles バージョン情報ToolStripMenuItem.Click
        ' Form2 is shown modally with this form as owner, so the launcher is blocked until it
        ' closes.
        Form2.ShowDialog(Me)
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        Me.Close()
    End Sub

    Private Sub Process3_Exited(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Process3.Exited
        'language load (reload setting)
        change_Language()
    End Sub

    Private Sub SKNSMNSeriesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SKNSMNSeriesToolStripMenuItem.Click
        ' The Japanese branch shows a seven-line checklist joined with vbCrLf. The English branch
        ' asks a single question. Both launch the same installer, and only on Yes.
        If Language = "J" Then
            Dim mes1 As String = "対象機種：SKN-2000M,SMN-1000"
            Dim mes2 As String = "USBドライバのインストーラを起動します。次の事項をご確認ください。"
            Dim mes3 As String = "１）機器はドライバをインストール後に接続してください。"
            Dim mes4 As String = "２）画面の指示に従いインストールを完了し、機器を接続してください。"
            Dim mes5 As String = "３）機器接続後、「接続ポートの確認」からCOMポートの番号を確認してください。"
            Dim mes6 As String = "４）COMポート番号はCOM1-4のいずれかに設定してください。"
            Dim mes7 As String = "ドライバのインストールを継続しますか？"
            Dim result As DialogResult = MessageBox.Show(mes1 & vbCrLf & mes2 & vbCrLf & mes3 & vbCrLf & mes4 & vbCrLf _
                                                         & mes5 & vbCrLf & mes6 & vbCrLf & mes7, "Check", MessageBoxButtons.YesNoCancel)

            If result = Windows.Forms.DialogResult.Yes Then
                ' Process4 gets events enabled, but no Exited handler for it appears in this
                ' class.
                Process4.StartInfo.FileName = My.Application.Info.DirectoryPath & "\CDM212364_Setup.exe"
                Process4.EnableRaisingEvents = True
                Process4.Start()

            End If
        Else
            Dim result As DialogResult = MessageBox.Show("Dou you want to start the installer ?", "Check", MessageBoxButtons.YesNoCancel)
            If result = Windows.Forms.DialogResult.Yes Then
                Process4.StartInfo.FileName = My.Application.Info.DirectoryPath & "\CDM212364_Setup.exe"
                Process4.EnableRaisingEvents = True
                Process4.Start()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hover effect lifts the picture 5 px, and the MouseLeave handler puts it back, wherever the
    ''' form's scaling has placed it.
    ''' </summary>
    Private Sub Measure_PictureBox1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Measure_PictureBox1.MouseEnter
        Me.Measure_PictureBox1.Top -= 5
    End Sub

    Private Sub Measure_PictureBox1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Measure_PictureBox1.MouseLeave
        Me.Measure_PictureBox1.Top += 5
    End Sub

    Private Sub analysis_PictureBox2_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles analysis_PictureBox2.MouseEnter
        ' Same 5 px lift as the measure picture. It relies on each MouseEnter being matched by a
        ' MouseLeave, so that Top returns to where it started.
        Me.analysis_PictureBox2.Top -= 5
    End Sub

    Private Sub analysis_PictureBox2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles analysis_PictureBox2.MouseLeave

        ' Restores the lift, for example Top 120 becomes 115 on enter and 120 again on leave.
        Me.analysis_PictureBox2.Top += 5
    End Sub


    Private Sub PictureBox4_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.MouseEnter
        ' The exit picture gets the same lift. If enter and leave ever fire unevenly, the picture
        ' drifts 5 px per unmatched event.
        Me.PictureBox4.Top -= 5
    End Sub

    Private Sub PictureBox4_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.MouseLeave
        ' Moves the exit picture back down by the same 5 px, keeping enter and leave balanced.
        Me.PictureBox4.Top += 5
    End Sub
End Class
