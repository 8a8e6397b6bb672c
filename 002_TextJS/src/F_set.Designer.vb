<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_set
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_set))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.RB_non = New System.Windows.Forms.RadioButton
        Me.RB_apo = New System.Windows.Forms.RadioButton
        Me.RB_inyoufu = New System.Windows.Forms.RadioButton
        Me.B_oo_set = New System.Windows.Forms.Button
        Me.RB_odr = New System.Windows.Forms.RadioButton
        Me.RB_excel = New System.Windows.Forms.RadioButton
        Me.TB_odr = New System.Windows.Forms.TextBox
        Me.RB_csv = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.GB_show = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TB_tab = New System.Windows.Forms.TextBox
        Me.B_hz_def = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.TB_han = New System.Windows.Forms.TextBox
        Me.TB_zen = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.B_hz_set = New System.Windows.Forms.Button
        Me.CB_chikan = New System.Windows.Forms.CheckBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.RB_spmmf = New System.Windows.Forms.RadioButton
        Me.RB_spmmr = New System.Windows.Forms.RadioButton
        Me.RB_spm2 = New System.Windows.Forms.RadioButton
        Me.TB_spmn = New System.Windows.Forms.TextBox
        Me.B_spmm = New System.Windows.Forms.Button
        Me.B_spmn = New System.Windows.Forms.Button
        Me.TB_spmm = New System.Windows.Forms.TextBox
        Me.RB_spm3 = New System.Windows.Forms.RadioButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.RB_spm1 = New System.Windows.Forms.RadioButton
        Me.B_close = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.CB_Excel_auto = New System.Windows.Forms.CheckBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label6 = New System.Windows.Forms.Label
        Me.L_cbnow = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GB_show.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox7)
        Me.GroupBox1.Controls.Add(Me.B_oo_set)
        Me.GroupBox1.Controls.Add(Me.RB_odr)
        Me.GroupBox1.Controls.Add(Me.RB_excel)
        Me.GroupBox1.Controls.Add(Me.TB_odr)
        Me.GroupBox1.Controls.Add(Me.RB_csv)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 167)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(654, 117)
        Me.GroupBox1.TabIndex = 25
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "【出力タイプ】　区切り文字指定"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.RB_non)
        Me.GroupBox7.Controls.Add(Me.RB_apo)
        Me.GroupBox7.Controls.Add(Me.RB_inyoufu)
        Me.GroupBox7.Location = New System.Drawing.Point(52, 62)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(387, 49)
        Me.GroupBox7.TabIndex = 25
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "区分後データ処理"
        '
        'RB_non
        '
        Me.RB_non.AutoSize = True
        Me.RB_non.Location = New System.Drawing.Point(298, 20)
        Me.RB_non.Name = "RB_non"
        Me.RB_non.Size = New System.Drawing.Size(61, 17)
        Me.RB_non.TabIndex = 2
        Me.RB_non.TabStop = True
        Me.RB_non.Text = "無処理"
        Me.ToolTip1.SetToolTip(Me.RB_non, "分割後処理はありません")
        Me.RB_non.UseVisualStyleBackColor = True
        '
        'RB_apo
        '
        Me.RB_apo.AutoSize = True
        Me.RB_apo.Location = New System.Drawing.Point(134, 20)
        Me.RB_apo.Name = "RB_apo"
        Me.RB_apo.Size = New System.Drawing.Size(147, 17)
        Me.RB_apo.TabIndex = 1
        Me.RB_apo.TabStop = True
        Me.RB_apo.Text = "アポストロフィー　’　を付加"
        Me.ToolTip1.SetToolTip(Me.RB_apo, "分割後のデータの先頭にアポストロフィーを付加します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "注意！" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "この機能は、分割されたデータが数字である場" & _
                "合、しかも001の様に0で始まる数字のみ処理します")
        Me.RB_apo.UseVisualStyleBackColor = True
        '
        'RB_inyoufu
        '
        Me.RB_inyoufu.AutoSize = True
        Me.RB_inyoufu.Location = New System.Drawing.Point(16, 20)
        Me.RB_inyoufu.Name = "RB_inyoufu"
        Me.RB_inyoufu.Size = New System.Drawing.Size(112, 17)
        Me.RB_inyoufu.TabIndex = 0
        Me.RB_inyoufu.TabStop = True
        Me.RB_inyoufu.Text = "引用符 "" "" で囲む"
        Me.ToolTip1.SetToolTip(Me.RB_inyoufu, "分割後のデータを引用符で囲みます")
        Me.RB_inyoufu.UseVisualStyleBackColor = True
        '
        'B_oo_set
        '
        Me.B_oo_set.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_oo_set.Location = New System.Drawing.Point(338, 26)
        Me.B_oo_set.Name = "B_oo_set"
        Me.B_oo_set.Size = New System.Drawing.Size(38, 26)
        Me.B_oo_set.TabIndex = 13
        Me.B_oo_set.Text = "SET"
        Me.B_oo_set.UseVisualStyleBackColor = True
        '
        'RB_odr
        '
        Me.RB_odr.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RB_odr.Location = New System.Drawing.Point(206, 25)
        Me.RB_odr.Name = "RB_odr"
        Me.RB_odr.Size = New System.Drawing.Size(76, 27)
        Me.RB_odr.TabIndex = 21
        Me.RB_odr.TabStop = True
        Me.RB_odr.Text = "指定文字"
        Me.ToolTip1.SetToolTip(Me.RB_odr, "指定した文字で区切る場合に指定します。")
        Me.RB_odr.UseVisualStyleBackColor = True
        '
        'RB_excel
        '
        Me.RB_excel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RB_excel.Location = New System.Drawing.Point(10, 25)
        Me.RB_excel.Name = "RB_excel"
        Me.RB_excel.Size = New System.Drawing.Size(90, 27)
        Me.RB_excel.TabIndex = 19
        Me.RB_excel.TabStop = True
        Me.RB_excel.Text = "Excel (tab)"
        Me.ToolTip1.SetToolTip(Me.RB_excel, "処理結果をExcelに張り付ける場合に選択します。(tabコード区切り)")
        Me.RB_excel.UseVisualStyleBackColor = True
        '
        'TB_odr
        '
        Me.TB_odr.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_odr.Location = New System.Drawing.Point(287, 29)
        Me.TB_odr.Name = "TB_odr"
        Me.TB_odr.Size = New System.Drawing.Size(45, 19)
        Me.TB_odr.TabIndex = 22
        '
        'RB_csv
        '
        Me.RB_csv.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RB_csv.Location = New System.Drawing.Point(125, 25)
        Me.RB_csv.Name = "RB_csv"
        Me.RB_csv.Size = New System.Drawing.Size(66, 27)
        Me.RB_csv.TabIndex = 20
        Me.RB_csv.TabStop = True
        Me.RB_csv.Text = "csv"
        Me.ToolTip1.SetToolTip(Me.RB_csv, "カンマ区切りで出力する場合選択します。")
        Me.RB_csv.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button3)
        Me.GroupBox2.Controls.Add(Me.GB_show)
        Me.GroupBox2.Controls.Add(Me.CB_chikan)
        Me.GroupBox2.Location = New System.Drawing.Point(314, 19)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(331, 111)
        Me.GroupBox2.TabIndex = 24
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "【表示方法】　特殊文字の置換表示機能"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(16, 67)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(45, 20)
        Me.Button3.TabIndex = 16
        Me.Button3.Text = "Help"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'GB_show
        '
        Me.GB_show.Controls.Add(Me.Label3)
        Me.GB_show.Controls.Add(Me.TB_tab)
        Me.GB_show.Controls.Add(Me.B_hz_def)
        Me.GB_show.Controls.Add(Me.Label2)
        Me.GB_show.Controls.Add(Me.TB_han)
        Me.GB_show.Controls.Add(Me.TB_zen)
        Me.GB_show.Controls.Add(Me.Label1)
        Me.GB_show.Controls.Add(Me.B_hz_set)
        Me.GB_show.Location = New System.Drawing.Point(83, 19)
        Me.GB_show.Name = "GB_show"
        Me.GB_show.Size = New System.Drawing.Size(241, 81)
        Me.GB_show.TabIndex = 8
        Me.GB_show.TabStop = False
        Me.GB_show.Text = "詳細指定"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(52, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(22, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "tab"
        '
        'TB_tab
        '
        Me.TB_tab.Location = New System.Drawing.Point(6, 48)
        Me.TB_tab.Name = "TB_tab"
        Me.TB_tab.Size = New System.Drawing.Size(36, 20)
        Me.TB_tab.TabIndex = 11
        '
        'B_hz_def
        '
        Me.B_hz_def.Location = New System.Drawing.Point(192, 45)
        Me.B_hz_def.Name = "B_hz_def"
        Me.B_hz_def.Size = New System.Drawing.Size(38, 25)
        Me.B_hz_def.TabIndex = 10
        Me.B_hz_def.Text = "DEF"
        Me.B_hz_def.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(141, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "全角SP"
        '
        'TB_han
        '
        Me.TB_han.Location = New System.Drawing.Point(6, 19)
        Me.TB_han.Name = "TB_han"
        Me.TB_han.Size = New System.Drawing.Size(36, 20)
        Me.TB_han.TabIndex = 4
        '
        'TB_zen
        '
        Me.TB_zen.Location = New System.Drawing.Point(99, 19)
        Me.TB_zen.Name = "TB_zen"
        Me.TB_zen.Size = New System.Drawing.Size(36, 20)
        Me.TB_zen.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(48, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "半角SP"
        '
        'B_hz_set
        '
        Me.B_hz_set.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_hz_set.Location = New System.Drawing.Point(192, 19)
        Me.B_hz_set.Name = "B_hz_set"
        Me.B_hz_set.Size = New System.Drawing.Size(38, 24)
        Me.B_hz_set.TabIndex = 6
        Me.B_hz_set.Text = "SET"
        Me.B_hz_set.UseVisualStyleBackColor = True
        '
        'CB_chikan
        '
        Me.CB_chikan.Location = New System.Drawing.Point(15, 18)
        Me.CB_chikan.Name = "CB_chikan"
        Me.CB_chikan.Size = New System.Drawing.Size(71, 40)
        Me.CB_chikan.TabIndex = 15
        Me.CB_chikan.Text = "置換機能を使用"
        Me.CB_chikan.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Controls.Add(Me.RB_spm2)
        Me.GroupBox3.Controls.Add(Me.GroupBox2)
        Me.GroupBox3.Controls.Add(Me.TB_spmn)
        Me.GroupBox3.Controls.Add(Me.B_spmm)
        Me.GroupBox3.Controls.Add(Me.B_spmn)
        Me.GroupBox3.Controls.Add(Me.TB_spmm)
        Me.GroupBox3.Controls.Add(Me.RB_spm3)
        Me.GroupBox3.Controls.Add(Me.RB_spm1)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 24)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(654, 137)
        Me.GroupBox3.TabIndex = 32
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "【区切り条件】　文字を区切る条件の指定"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(182, 53)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(31, 13)
        Me.Label12.TabIndex = 34
        Me.Label12.Text = "文字"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RB_spmmf)
        Me.GroupBox4.Controls.Add(Me.RB_spmmr)
        Me.GroupBox4.Location = New System.Drawing.Point(200, 83)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(92, 47)
        Me.GroupBox4.TabIndex = 32
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "文字位置の"
        '
        'RB_spmmf
        '
        Me.RB_spmmf.AutoSize = True
        Me.RB_spmmf.Location = New System.Drawing.Point(6, 19)
        Me.RB_spmmf.Name = "RB_spmmf"
        Me.RB_spmmf.Size = New System.Drawing.Size(37, 17)
        Me.RB_spmmf.TabIndex = 29
        Me.RB_spmmf.TabStop = True
        Me.RB_spmmf.Text = "前"
        Me.RB_spmmf.UseVisualStyleBackColor = True
        '
        'RB_spmmr
        '
        Me.RB_spmmr.AutoSize = True
        Me.RB_spmmr.Location = New System.Drawing.Point(49, 20)
        Me.RB_spmmr.Name = "RB_spmmr"
        Me.RB_spmmr.Size = New System.Drawing.Size(37, 17)
        Me.RB_spmmr.TabIndex = 30
        Me.RB_spmmr.TabStop = True
        Me.RB_spmmr.Text = "後"
        Me.RB_spmmr.UseVisualStyleBackColor = True
        '
        'RB_spm2
        '
        Me.RB_spm2.AutoSize = True
        Me.RB_spm2.Location = New System.Drawing.Point(12, 53)
        Me.RB_spm2.Name = "RB_spm2"
        Me.RB_spm2.Size = New System.Drawing.Size(125, 17)
        Me.RB_spm2.TabIndex = 24
        Me.RB_spm2.TabStop = True
        Me.RB_spm2.Text = "文字数  　　先頭から"
        Me.RB_spm2.UseVisualStyleBackColor = True
        '
        'TB_spmn
        '
        Me.TB_spmn.Location = New System.Drawing.Point(139, 50)
        Me.TB_spmn.Name = "TB_spmn"
        Me.TB_spmn.Size = New System.Drawing.Size(37, 20)
        Me.TB_spmn.TabIndex = 25
        '
        'B_spmm
        '
        Me.B_spmm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_spmm.Location = New System.Drawing.Point(139, 106)
        Me.B_spmm.Name = "B_spmm"
        Me.B_spmm.Size = New System.Drawing.Size(38, 24)
        Me.B_spmm.TabIndex = 27
        Me.B_spmm.Text = "SET"
        Me.B_spmm.UseVisualStyleBackColor = True
        '
        'B_spmn
        '
        Me.B_spmn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_spmn.Location = New System.Drawing.Point(219, 49)
        Me.B_spmn.Name = "B_spmn"
        Me.B_spmn.Size = New System.Drawing.Size(38, 24)
        Me.B_spmn.TabIndex = 23
        Me.B_spmn.Text = "SET"
        Me.B_spmn.UseVisualStyleBackColor = True
        '
        'TB_spmm
        '
        Me.TB_spmm.Location = New System.Drawing.Point(31, 111)
        Me.TB_spmm.Name = "TB_spmm"
        Me.TB_spmm.Size = New System.Drawing.Size(102, 20)
        Me.TB_spmm.TabIndex = 28
        '
        'RB_spm3
        '
        Me.RB_spm3.AutoSize = True
        Me.RB_spm3.Location = New System.Drawing.Point(12, 85)
        Me.RB_spm3.Name = "RB_spm3"
        Me.RB_spm3.Size = New System.Drawing.Size(73, 17)
        Me.RB_spm3.TabIndex = 26
        Me.RB_spm3.TabStop = True
        Me.RB_spm3.Text = "指定文字"
        Me.RB_spm3.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(79, 89)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 13)
        Me.Label4.TabIndex = 33
        Me.Label4.Text = "--------------------------------->"
        '
        'RB_spm1
        '
        Me.RB_spm1.Location = New System.Drawing.Point(12, 19)
        Me.RB_spm1.Name = "RB_spm1"
        Me.RB_spm1.Size = New System.Drawing.Size(103, 17)
        Me.RB_spm1.TabIndex = 31
        Me.RB_spm1.TabStop = True
        Me.RB_spm1.Text = "個別任意指定-------------------------------------------------------------->"
        Me.RB_spm1.UseVisualStyleBackColor = True
        '
        'B_close
        '
        Me.B_close.Location = New System.Drawing.Point(5, 510)
        Me.B_close.Name = "B_close"
        Me.B_close.Size = New System.Drawing.Size(685, 27)
        Me.B_close.TabIndex = 33
        Me.B_close.Text = "とじる"
        Me.B_close.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.GroupBox3)
        Me.GroupBox6.Controls.Add(Me.GroupBox1)
        Me.GroupBox6.Location = New System.Drawing.Point(5, 186)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(685, 295)
        Me.GroupBox6.TabIndex = 35
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "【分割設定】"
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.GroupBox5.Controls.Add(Me.Button1)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Controls.Add(Me.Button6)
        Me.GroupBox5.Controls.Add(Me.Button5)
        Me.GroupBox5.Controls.Add(Me.Button4)
        Me.GroupBox5.Controls.Add(Me.Button2)
        Me.GroupBox5.Controls.Add(Me.Button9)
        Me.GroupBox5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox5.Location = New System.Drawing.Point(5, 88)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(685, 82)
        Me.GroupBox5.TabIndex = 37
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "【実行選択】"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Button1.Location = New System.Drawing.Point(623, 43)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(47, 27)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "Help"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(544, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "(Excel専用)"
        '
        'Label11
        '
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(415, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(141, 24)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "【　文 字 結 合　】"
        '
        'Label10
        '
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(108, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(194, 24)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "【　文　 字　 分　 割　】"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(498, 43)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(116, 27)
        Me.Button6.TabIndex = 7
        Me.Button6.Text = "文字結合(行)"
        Me.ToolTip1.SetToolTip(Me.Button6, "文字を行単位で結合します")
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(378, 43)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(116, 27)
        Me.Button5.TabIndex = 6
        Me.Button5.Text = "文字結合(全)"
        Me.ToolTip1.SetToolTip(Me.Button5, "文字を全て結合します")
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(247, 43)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(116, 27)
        Me.Button4.TabIndex = 2
        Me.Button4.Text = "指定文字"
        Me.ToolTip1.SetToolTip(Me.Button4, "指定した文字で分割処理実行します")
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(128, 43)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(115, 27)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "文字数"
        Me.ToolTip1.SetToolTip(Me.Button2, "設定した文字数で分割処理実行します")
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(10, 43)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(115, 27)
        Me.Button9.TabIndex = 0
        Me.Button9.Text = "個別任意指定"
        Me.ToolTip1.SetToolTip(Me.Button9, "分割位置をマウスで指定します")
        Me.Button9.UseVisualStyleBackColor = True
        '
        'CB_Excel_auto
        '
        Me.CB_Excel_auto.AutoSize = True
        Me.CB_Excel_auto.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.CB_Excel_auto.Location = New System.Drawing.Point(21, 487)
        Me.CB_Excel_auto.Name = "CB_Excel_auto"
        Me.CB_Excel_auto.Size = New System.Drawing.Size(100, 17)
        Me.CB_Excel_auto.TabIndex = 39
        Me.CB_Excel_auto.Text = "Excel自動処理"
        Me.CB_Excel_auto.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(12, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(663, 19)
        Me.Label6.TabIndex = 40
        Me.Label6.Text = "まだクリップボードに取り込んでいなければ、このフォームを表示したまま、クリップボード" & _
            "に入れて下さい。"
        '
        'L_cbnow
        '
        Me.L_cbnow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_cbnow.ForeColor = System.Drawing.SystemColors.Desktop
        Me.L_cbnow.Location = New System.Drawing.Point(6, 16)
        Me.L_cbnow.Name = "L_cbnow"
        Me.L_cbnow.Size = New System.Drawing.Size(657, 32)
        Me.L_cbnow.TabIndex = 41
        Me.L_cbnow.Text = "***"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.L_cbnow)
        Me.GroupBox8.Location = New System.Drawing.Point(5, 31)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(685, 51)
        Me.GroupBox8.TabIndex = 43
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "【現在のクリップボードの内容】(参考表示)"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(115, 21)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(187, 13)
        Me.Label7.TabIndex = 33
        Me.Label7.Text = "---------------------------------------------------------->"
        '
        'F_set
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(692, 545)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.CB_Excel_auto)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.B_close)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "F_set"
        Me.Text = "設定"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GB_show.ResumeLayout(False)
        Me.GB_show.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents B_oo_set As System.Windows.Forms.Button
    Friend WithEvents RB_odr As System.Windows.Forms.RadioButton
    Friend WithEvents RB_excel As System.Windows.Forms.RadioButton
    Friend WithEvents TB_odr As System.Windows.Forms.TextBox
    Friend WithEvents RB_csv As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GB_show As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TB_tab As System.Windows.Forms.TextBox
    Friend WithEvents B_hz_def As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TB_han As System.Windows.Forms.TextBox
    Friend WithEvents TB_zen As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents B_hz_set As System.Windows.Forms.Button
    Friend WithEvents CB_chikan As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents RB_spm1 As System.Windows.Forms.RadioButton
    Friend WithEvents RB_spmmf As System.Windows.Forms.RadioButton
    Friend WithEvents RB_spmmr As System.Windows.Forms.RadioButton
    Friend WithEvents RB_spm2 As System.Windows.Forms.RadioButton
    Friend WithEvents TB_spmn As System.Windows.Forms.TextBox
    Friend WithEvents B_spmm As System.Windows.Forms.Button
    Friend WithEvents B_spmn As System.Windows.Forms.Button
    Friend WithEvents TB_spmm As System.Windows.Forms.TextBox
    Friend WithEvents RB_spm3 As System.Windows.Forms.RadioButton
    Friend WithEvents B_close As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents CB_Excel_auto As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents RB_apo As System.Windows.Forms.RadioButton
    Friend WithEvents RB_inyoufu As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents L_cbnow As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents RB_non As System.Windows.Forms.RadioButton
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
