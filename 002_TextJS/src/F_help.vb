''' <summary>
''' The program's help: how the modes and buttons of F_set and F_main work.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class F_help
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.L_help = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'L_help
        '
        Me.L_help.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L_help.Name = "L_help"
        Me.L_help.Text = "【文字分割　結合】" & vbCrLf & _
            "クリップボードの文字列を一行ずつ二つに分割し、または結合して、結果をクリップボードに入れます。" & _
            "先に文字列をクリップボードに入れてから、ボタンを押して下さい。" & vbCrLf & vbCrLf & _
            "【出力タイプ】" & vbCrLf & _
            "・Excel (tab)：分割した前と後をタブで区切ります。" & vbCrLf & _
            "・csv：前と後を "" "" で囲み、カンマで区切ります。" & vbCrLf & _
            "・指定文字：前と後を入力した文字で区切ります（SETで保存）。" & vbCrLf & _
            "【区分後データ処理】（Excel専用）" & vbCrLf & _
            "・無処理／引用符 "" "" で囲む／アポストロフィー ' を付加（数字を文字として貼付）。" & vbCrLf & _
            "【区切り条件】" & vbCrLf & _
            "・個別任意指定：区切る位置をマウスで指定します。" & vbCrLf & _
            "・文字数：先頭から入力した文字数で区切ります（SETで保存、1未満は1）。" & vbCrLf & _
            "・指定文字：入力した文字で区切ります。前はその文字から後ろ、後はその文字までを前にします。" & vbCrLf & _
            "【表示方法】" & vbCrLf & _
            "・置換機能を使用：個別任意指定で、半角SP、全角SP、tabを置き換え文字で表示します（SETで保存、DEFで初期値）。" & vbCrLf & vbCrLf & _
            "【実行選択】" & vbCrLf & _
            "・文字数／指定文字：全行を分割し、結果をクリップボードに入れます。" & vbCrLf & _
            "・文字結合(全)：タブと改行を取り除き、一つに結合します。" & vbCrLf & _
            "・文字結合(行)：タブを取り除き、行ごとに結合します。" & vbCrLf & _
            "・個別任意指定：任意指定の画面を開きます。" & vbCrLf & _
            "・とじる：終了します。" & vbCrLf & vbCrLf & _
            "【任意指定の画面】" & vbCrLf & _
            "一覧の区切る位置をクリックすると、分割した行がクリップボードに追加され、次の行が表示されます。" & _
            "右クリックは行全体をそのまま追加します。最後の行の後、とじるボタンは緑の終了になります。" & vbCrLf & _
            "・CB再読：クリップボードを読み直します。　・最大化：画面を最大化します。" & vbCrLf & _
            "・設定：設定の画面に戻ります。　・とじる：終了します。"
        '
        'F_help
        '
        Me.ClientSize = New System.Drawing.Size(640, 520)
        Me.Controls.Add(Me.L_help)
        Me.Name = "F_help"
        Me.Text = "Help"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    ''' <summary>
    ''' Docked to fill the form; every help section is one string.
    ''' </summary>
    Friend WithEvents L_help As System.Windows.Forms.Label
End Class
