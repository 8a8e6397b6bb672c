''' <summary>
''' pageno's help: how to use it.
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
        Me.L_help.Text = "【pageno】" & vbCrLf & _
            "ページ№を纏めたり、分けたりします。" & vbCrLf & vbCrLf & _
            "1. ページ№を一行に一つずつクリップボードに入れます（順不同）。" & vbCrLf & _
            "2. モードを選びます。" & vbCrLf & _
            "　・連続ページは、－　　例　1-5,7" & vbCrLf & _
            "　・連続ページは、～　　例　1～5,7" & vbCrLf & _
            "　・全てカンマ　　　　　例　1,2,3" & vbCrLf & _
            "　（三つ以上続くページが纏められます。）" & vbCrLf & _
            "3. 実行を押すと、結果がクリップボードに入ります。" & vbCrLf & _
            "　数値でない行や、同じ数値が二つ以上ある場合は、メッセージが出ます。" & vbCrLf & _
            "4. 結果を保存する場合は、はい（Yes）を選び名前を入力します。" & vbCrLf & _
            "　保存した結果は、下の一覧に【Name】【Data】で表示されます。" & vbCrLf & vbCrLf & _
            "・CBへ：一覧で選択した項目のDataをクリップボードに入れます。" & vbCrLf & _
            "・削除：一覧で選択した項目を削除します。"
        '
        'F_help
        '
        Me.ClientSize = New System.Drawing.Size(480, 340)
        Me.Controls.Add(Me.L_help)
        Me.Name = "F_help"
        Me.Text = "Help"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    ''' <summary>
    ''' The one label, docked to fill the form, carries every help line.
    ''' </summary>
    Friend WithEvents L_help As System.Windows.Forms.Label
End Class
