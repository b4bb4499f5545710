<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Process1 = New System.Diagnostics.Process()
        Me.Process2 = New System.Diagnostics.Process()
        Me.Process3 = New System.Diagnostics.Process()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.開始ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.記録ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.解析ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.表示設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.初期化ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ハードウェアToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.デバイスマネージャを開くToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ドライバToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.バージョン情報ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.analysis_PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Measure_PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.SKNSMNSeriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Process4 = New System.Diagnostics.Process()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.analysis_PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Measure_PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("ＭＳ 明朝", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.Location = New System.Drawing.Point(481, 46)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(177, 45)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "記　録"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("ＭＳ 明朝", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button2.Location = New System.Drawing.Point(481, 106)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(177, 45)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "解　析"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("ＭＳ 明朝", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button3.Location = New System.Drawing.Point(420, 174)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(177, 39)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "設　定"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button4.Location = New System.Drawing.Point(203, 203)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(161, 42)
        Me.Button4.TabIndex = 3
        Me.Button4.Text = "終　了"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Process1
        '
        Me.Process1.StartInfo.Domain = ""
        Me.Process1.StartInfo.LoadUserProfile = False
        Me.Process1.StartInfo.Password = Nothing
        Me.Process1.StartInfo.StandardErrorEncoding = Nothing
        Me.Process1.StartInfo.StandardOutputEncoding = Nothing
        Me.Process1.StartInfo.UserName = ""
        Me.Process1.SynchronizingObject = Me
        '
        'Process2
        '
        Me.Process2.StartInfo.Domain = ""
        Me.Process2.StartInfo.LoadUserProfile = False
        Me.Process2.StartInfo.Password = Nothing
        Me.Process2.StartInfo.StandardErrorEncoding = Nothing
        Me.Process2.StartInfo.StandardOutputEncoding = Nothing
        Me.Process2.StartInfo.UserName = ""
        Me.Process2.SynchronizingObject = Me
        '
        'Process3
        '
        Me.Process3.StartInfo.Domain = ""
        Me.Process3.StartInfo.LoadUserProfile = False
        Me.Process3.StartInfo.Password = Nothing
        Me.Process3.StartInfo.StandardErrorEncoding = Nothing
        Me.Process3.StartInfo.StandardOutputEncoding = Nothing
        Me.Process3.StartInfo.UserName = ""
        Me.Process3.SynchronizingObject = Me
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(420, 219)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(177, 41)
        Me.Button5.TabIndex = 8
        Me.Button5.Text = "初期化"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(504, 316)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(114, 41)
        Me.Button6.TabIndex = 9
        Me.Button6.Text = "デバイスマネージャ"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.開始ToolStripMenuItem, Me.設定ToolStripMenuItem, Me.ハードウェアToolStripMenuItem, Me.バージョン情報ToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(362, 26)
        Me.MenuStrip1.TabIndex = 10
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        '開始ToolStripMenuItem
        '
        Me.開始ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.記録ToolStripMenuItem, Me.解析ToolStripMenuItem})
        Me.開始ToolStripMenuItem.Name = "開始ToolStripMenuItem"
        Me.開始ToolStripMenuItem.Size = New System.Drawing.Size(44, 22)
        Me.開始ToolStripMenuItem.Text = "開始"
        '
        '記録ToolStripMenuItem
        '
        Me.記録ToolStripMenuItem.Name = "記録ToolStripMenuItem"
        Me.記録ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.記録ToolStripMenuItem.Text = "記録を開始"
        '
        '解析ToolStripMenuItem
        '
        Me.解析ToolStripMenuItem.Name = "解析ToolStripMenuItem"
        Me.解析ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.解析ToolStripMenuItem.Text = "解析を開始"
        '
        '設定ToolStripMenuItem
        '
        Me.設定ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.表示設定ToolStripMenuItem, Me.初期化ToolStripMenuItem})
        Me.設定ToolStripMenuItem.Name = "設定ToolStripMenuItem"
        Me.設定ToolStripMenuItem.Size = New System.Drawing.Size(44, 22)
        Me.設定ToolStripMenuItem.Text = "設定"
        '
        '表示設定ToolStripMenuItem
        '
        Me.表示設定ToolStripMenuItem.Name = "表示設定ToolStripMenuItem"
        Me.表示設定ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.表示設定ToolStripMenuItem.Text = "表示設定"
        '
        '初期化ToolStripMenuItem
        '
        Me.初期化ToolStripMenuItem.Name = "初期化ToolStripMenuItem"
        Me.初期化ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.初期化ToolStripMenuItem.Text = "初期化"
        '
        'ハードウェアToolStripMenuItem
        '
        Me.ハードウェアToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.デバイスマネージャを開くToolStripMenuItem, Me.ドライバToolStripMenuItem})
        Me.ハードウェアToolStripMenuItem.Name = "ハードウェアToolStripMenuItem"
        Me.ハードウェアToolStripMenuItem.Size = New System.Drawing.Size(92, 22)
        Me.ハードウェアToolStripMenuItem.Text = "ハードウェア"
        '
        'デバイスマネージャを開くToolStripMenuItem
        '
        Me.デバイスマネージャを開くToolStripMenuItem.Name = "デバイスマネージャを開くToolStripMenuItem"
        Me.デバイスマネージャを開くToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.デバイスマネージャを開くToolStripMenuItem.Text = "接続ポートの確認"
        '
        'ドライバToolStripMenuItem
        '
        Me.ドライバToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SKNSMNSeriesToolStripMenuItem})
        Me.ドライバToolStripMenuItem.Name = "ドライバToolStripMenuItem"
        Me.ドライバToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.ドライバToolStripMenuItem.Text = "ドライバのインストール"
        '
        'バージョン情報ToolStripMenuItem
        '
        Me.バージョン情報ToolStripMenuItem.Name = "バージョン情報ToolStripMenuItem"
        Me.バージョン情報ToolStripMenuItem.Size = New System.Drawing.Size(104, 22)
        Me.バージョン情報ToolStripMenuItem.Text = "バージョン情報"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(28, 113)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "  記  録  "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(111, 113)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "  解  析  "
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(303, 113)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 12)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "終 了"
        '
        'PictureBox5
        '
        Me.PictureBox5.Location = New System.Drawing.Point(375, 32)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(70, 70)
        Me.PictureBox5.TabIndex = 17
        Me.PictureBox5.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = My.Resources.Resources.as3
        Me.PictureBox4.Location = New System.Drawing.Point(284, 38)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(70, 70)
        Me.PictureBox4.TabIndex = 16
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(188, 37)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(70, 70)
        Me.PictureBox3.TabIndex = 15
        Me.PictureBox3.TabStop = False
        '
        'analysis_PictureBox2
        '
        Me.analysis_PictureBox2.Image = My.Resources.Resources.as2
        Me.analysis_PictureBox2.Location = New System.Drawing.Point(109, 38)
        Me.analysis_PictureBox2.Name = "analysis_PictureBox2"
        Me.analysis_PictureBox2.Size = New System.Drawing.Size(57, 70)
        Me.analysis_PictureBox2.TabIndex = 14
        Me.analysis_PictureBox2.TabStop = False
        '
        'Measure_PictureBox1
        '
        Me.Measure_PictureBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Measure_PictureBox1.Image = My.Resources.Resources.as1
        Me.Measure_PictureBox1.Location = New System.Drawing.Point(22, 38)
        Me.Measure_PictureBox1.Name = "Measure_PictureBox1"
        Me.Measure_PictureBox1.Size = New System.Drawing.Size(62, 71)
        Me.Measure_PictureBox1.TabIndex = 13
        Me.Measure_PictureBox1.TabStop = False
        '
        'SKNSMNSeriesToolStripMenuItem
        '
        Me.SKNSMNSeriesToolStripMenuItem.Name = "SKNSMNSeriesToolStripMenuItem"
        Me.SKNSMNSeriesToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.SKNSMNSeriesToolStripMenuItem.Text = "SKN/SMN Series"
        '
        'Process4
        '
        Me.Process4.StartInfo.Domain = ""
        Me.Process4.StartInfo.LoadUserProfile = False
        Me.Process4.StartInfo.Password = Nothing
        Me.Process4.StartInfo.StandardErrorEncoding = Nothing
        Me.Process4.StartInfo.StandardOutputEncoding = Nothing
        Me.Process4.StartInfo.UserName = ""
        Me.Process4.SynchronizingObject = Me
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(362, 134)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.analysis_PictureBox2)
        Me.Controls.Add(Me.Measure_PictureBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "SELMELIX MOD-002　menu"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.analysis_PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Measure_PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Process1 As System.Diagnostics.Process
    Friend WithEvents Process2 As System.Diagnostics.Process
    Friend WithEvents Process3 As System.Diagnostics.Process
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents 開始ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 記録ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 解析ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 設定ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 表示設定ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 初期化ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ハードウェアToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ドライバToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents デバイスマネージャを開くToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents バージョン情報ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents analysis_PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Measure_PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents SKNSMNSeriesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Process4 As System.Diagnostics.Process

End Class
