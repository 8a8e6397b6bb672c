<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_main
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_main))
        Me.LB_main = New System.Windows.Forms.ListBox()
        Me.B_max = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.B_reread = New System.Windows.Forms.Button()
        Me.L_outm = New System.Windows.Forms.Label()
        Me.L_shom = New System.Windows.Forms.Label()
        Me.L_sepm = New System.Windows.Forms.Label()
        Me.B_set = New System.Windows.Forms.Button()
        Me.B_close = New System.Windows.Forms.Button()
        Me.L_f = New System.Windows.Forms.Label()
        Me.L_b = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_end = New System.Windows.Forms.Timer(Me.components)
        Me.T_bcolor = New System.Windows.Forms.Timer(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'LB_main
        '
        Me.LB_main.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LB_main.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_main.FormattingEnabled = True
        Me.LB_main.ItemHeight = 11
        Me.LB_main.Location = New System.Drawing.Point(37, 100)
        Me.LB_main.Name = "LB_main"
        Me.LB_main.Size = New System.Drawing.Size(945, 334)
        Me.LB_main.TabIndex = 1
        '
        'B_max
        '
        Me.B_max.Location = New System.Drawing.Point(1, 169)
        Me.B_max.Name = "B_max"
        Me.B_max.Size = New System.Drawing.Size(27, 64)
        Me.B_max.TabIndex = 3
        Me.B_max.Text = "最大化"
        Me.ToolTip1.SetToolTip(Me.B_max, "フォームを最大化表示します")
        Me.B_max.UseVisualStyleBackColor = True
        '
        'B_reread
        '
        Me.B_reread.Location = New System.Drawing.Point(1, 99)
        Me.B_reread.Name = "B_reread"
        Me.B_reread.Size = New System.Drawing.Size(27, 64)
        Me.B_reread.TabIndex = 14
        Me.B_reread.Text = "CB再読"
        Me.ToolTip1.SetToolTip(Me.B_reread, "クリップボードの内容を再度読み込みます")
        Me.B_reread.UseVisualStyleBackColor = True
        '
        'L_outm
        '
        Me.L_outm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_outm.ForeColor = System.Drawing.SystemColors.Desktop
        Me.L_outm.Location = New System.Drawing.Point(189, 27)
        Me.L_outm.Name = "L_outm"
        Me.L_outm.Size = New System.Drawing.Size(104, 26)
        Me.L_outm.TabIndex = 18
        Me.L_outm.Text = "***"
        Me.ToolTip1.SetToolTip(Me.L_outm, "詳細情報、設定は設定ボタンで行って下さい")
        '
        'L_shom
        '
        Me.L_shom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_shom.ForeColor = System.Drawing.SystemColors.Desktop
        Me.L_shom.Location = New System.Drawing.Point(384, 28)
        Me.L_shom.Name = "L_shom"
        Me.L_shom.Size = New System.Drawing.Size(119, 26)
        Me.L_shom.TabIndex = 20
        Me.L_shom.Text = "***"
        Me.ToolTip1.SetToolTip(Me.L_shom, "詳細情報、設定は設定ボタンで行って下さい")
        '
        'L_sepm
        '
        Me.L_sepm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_sepm.ForeColor = System.Drawing.SystemColors.Desktop
        Me.L_sepm.Location = New System.Drawing.Point(599, 28)
        Me.L_sepm.Name = "L_sepm"
        Me.L_sepm.Size = New System.Drawing.Size(137, 26)
        Me.L_sepm.TabIndex = 22
        Me.L_sepm.Text = "***"
        Me.ToolTip1.SetToolTip(Me.L_sepm, "詳細情報、設定は設定ボタンで行って下さい")
        '
        'B_set
        '
        Me.B_set.Location = New System.Drawing.Point(1, 30)
        Me.B_set.Name = "B_set"
        Me.B_set.Size = New System.Drawing.Size(27, 64)
        Me.B_set.TabIndex = 25
        Me.B_set.Text = "設定"
        Me.ToolTip1.SetToolTip(Me.B_set, "クリップボードの内容を再度読み込みます")
        Me.B_set.UseVisualStyleBackColor = True
        '
        'B_close
        '
        Me.B_close.Location = New System.Drawing.Point(1, 239)
        Me.B_close.Name = "B_close"
        Me.B_close.Size = New System.Drawing.Size(27, 194)
        Me.B_close.TabIndex = 9
        Me.B_close.Text = "とじる"
        Me.B_close.UseVisualStyleBackColor = True
        '
        'L_f
        '
        Me.L_f.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L_f.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_f.Location = New System.Drawing.Point(92, 59)
        Me.L_f.Name = "L_f"
        Me.L_f.Size = New System.Drawing.Size(864, 18)
        Me.L_f.TabIndex = 10
        Me.L_f.Text = "***"
        '
        'L_b
        '
        Me.L_b.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L_b.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_b.Location = New System.Drawing.Point(92, 77)
        Me.L_b.Name = "L_b"
        Me.L_b.Size = New System.Drawing.Size(864, 19)
        Me.L_b.TabIndex = 11
        Me.L_b.Text = "***"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(38, 59)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(31, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "【前】"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(38, 77)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(31, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "【後】"
        '
        'T_end
        '
        Me.T_end.Interval = 5000
        '
        'T_bcolor
        '
        Me.T_bcolor.Interval = 1000
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(117, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 13)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "【出力タイプ】："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(316, 30)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 13)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "【表示方法】："
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(522, 30)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(81, 13)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "【区切り条件】："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(44, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 13)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "設定状況-->"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(44, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(456, 13)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "このフォームを表示したまま、再度クリップボードに入れて、【CB再読】ボタンで再実行が可能です。"
        '
        'F_main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(979, 453)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.B_set)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.L_sepm)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.L_shom)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.L_outm)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.B_reread)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.L_b)
        Me.Controls.Add(Me.L_f)
        Me.Controls.Add(Me.B_close)
        Me.Controls.Add(Me.B_max)
        Me.Controls.Add(Me.LB_main)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "F_main"
        Me.Text = "任意指定（マウス）　：　マウスクリック位置で文字分割処理"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LB_main As System.Windows.Forms.ListBox
    Friend WithEvents B_max As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents B_close As System.Windows.Forms.Button
    Friend WithEvents L_f As System.Windows.Forms.Label
    Friend WithEvents L_b As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents B_reread As System.Windows.Forms.Button
    Friend WithEvents T_end As System.Windows.Forms.Timer
    Friend WithEvents T_bcolor As System.Windows.Forms.Timer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents L_outm As System.Windows.Forms.Label
    Friend WithEvents L_shom As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents L_sepm As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents B_set As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
