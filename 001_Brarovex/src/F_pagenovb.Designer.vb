<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_pagenovb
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Button1 = New System.Windows.Forms.Button
        Me.RB_matome = New System.Windows.Forms.RadioButton
        Me.RB_bara = New System.Windows.Forms.RadioButton
        Me.L_cb = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RB_matome1 = New System.Windows.Forms.RadioButton
        Me.Button2 = New System.Windows.Forms.Button
        Me.B_dtdel = New System.Windows.Forms.Button
        Me.LB_dt = New System.Windows.Forms.ListBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.B_cbout = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(381, 202)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(67, 30)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "実行"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'RB_matome
        '
        Me.RB_matome.Checked = True
        Me.RB_matome.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RB_matome.Location = New System.Drawing.Point(15, 25)
        Me.RB_matome.Name = "RB_matome"
        Me.RB_matome.Size = New System.Drawing.Size(149, 44)
        Me.RB_matome.TabIndex = 1
        Me.RB_matome.TabStop = True
        Me.RB_matome.Text = "連続ページは、－" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(例　　1-5,7)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RB_matome.UseVisualStyleBackColor = True
        '
        'RB_bara
        '
        Me.RB_bara.AutoSize = True
        Me.RB_bara.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RB_bara.Location = New System.Drawing.Point(320, 30)
        Me.RB_bara.Name = "RB_bara"
        Me.RB_bara.Size = New System.Drawing.Size(110, 34)
        Me.RB_bara.TabIndex = 2
        Me.RB_bara.Text = "全てカンマ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(例　　1,2,3)"
        Me.RB_bara.UseVisualStyleBackColor = True
        '
        'L_cb
        '
        Me.L_cb.BackColor = System.Drawing.SystemColors.ControlLight
        Me.L_cb.Location = New System.Drawing.Point(10, 128)
        Me.L_cb.Name = "L_cb"
        Me.L_cb.Size = New System.Drawing.Size(438, 71)
        Me.L_cb.TabIndex = 3
        Me.L_cb.Text = "***"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 107)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(99, 12)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "クリップボードの内容"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RB_matome1)
        Me.GroupBox1.Controls.Add(Me.RB_matome)
        Me.GroupBox1.Controls.Add(Me.RB_bara)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(436, 80)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "モード"
        '
        'RB_matome1
        '
        Me.RB_matome1.AutoSize = True
        Me.RB_matome1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RB_matome1.Location = New System.Drawing.Point(170, 30)
        Me.RB_matome1.Name = "RB_matome1"
        Me.RB_matome1.Size = New System.Drawing.Size(144, 34)
        Me.RB_matome1.TabIndex = 3
        Me.RB_matome1.TabStop = True
        Me.RB_matome1.Text = "連続ページは、～" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(例　　1～5,7)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RB_matome1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(298, 202)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(67, 30)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "Help"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'B_dtdel
        '
        Me.B_dtdel.Location = New System.Drawing.Point(298, 399)
        Me.B_dtdel.Name = "B_dtdel"
        Me.B_dtdel.Size = New System.Drawing.Size(67, 28)
        Me.B_dtdel.TabIndex = 10
        Me.B_dtdel.Text = "削除"
        Me.ToolTip1.SetToolTip(Me.B_dtdel, "選択した項目を削除します。")
        Me.B_dtdel.UseVisualStyleBackColor = True
        '
        'LB_dt
        '
        Me.LB_dt.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_dt.FormattingEnabled = True
        Me.LB_dt.ItemHeight = 12
        Me.LB_dt.Location = New System.Drawing.Point(12, 278)
        Me.LB_dt.Name = "LB_dt"
        Me.LB_dt.Size = New System.Drawing.Size(436, 112)
        Me.LB_dt.TabIndex = 9
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(175, 396)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(59, 31)
        Me.Button3.TabIndex = 7
        Me.Button3.Text = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(46, 259)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 12)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Name"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(205, 260)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 12)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Data"
        '
        'B_cbout
        '
        Me.B_cbout.Location = New System.Drawing.Point(381, 400)
        Me.B_cbout.Name = "B_cbout"
        Me.B_cbout.Size = New System.Drawing.Size(67, 27)
        Me.B_cbout.TabIndex = 13
        Me.B_cbout.Text = "CBへ"
        Me.ToolTip1.SetToolTip(Me.B_cbout, "選択した項目をクリップボードに入れます。")
        Me.B_cbout.UseVisualStyleBackColor = True
        '
        'F_pagenovb
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(459, 438)
        Me.Controls.Add(Me.B_cbout)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.B_dtdel)
        Me.Controls.Add(Me.LB_dt)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.L_cb)
        Me.Controls.Add(Me.Button1)
        Me.Name = "F_pagenovb"
        Me.Text = "pageno ver. 1.0.0.1"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents RB_matome As System.Windows.Forms.RadioButton
    Friend WithEvents RB_bara As System.Windows.Forms.RadioButton
    Friend WithEvents L_cb As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents RB_matome1 As System.Windows.Forms.RadioButton
    Friend WithEvents B_dtdel As System.Windows.Forms.Button
    Friend WithEvents LB_dt As System.Windows.Forms.ListBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents B_cbout As System.Windows.Forms.Button

End Class
