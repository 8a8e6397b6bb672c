''' <summary>
''' Explains the apostrophe option of 区分後データ処理; F_set opens it when RB_apo is checked.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class F_apo_excel_help
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.L_help = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'L_help
        '
        Me.L_help.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L_help.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_help.Name = "L_help"
        Me.L_help.Text = "【アポストロフィー　’　を付加】" & vbCrLf & vbCrLf & _
            "Excelは 001 の様に0で始まる数字を 1 に変えてしまいます。" & vbCrLf & _
            "分割したデータの先頭にアポストロフィー ' を付けると、Excelは数字を文字として、0を残したまま貼付します。" & vbCrLf & vbCrLf & _
            "注意！" & vbCrLf & _
            "Excel (tab) 出力専用です。出力タイプが csv または指定文字の場合は使えません（無処理になります）。"
        '
        'F_apo_excel_help
        '
        Me.ClientSize = New System.Drawing.Size(520, 240)
        Me.Controls.Add(Me.L_help)
        Me.Name = "F_apo_excel_help"
        Me.Text = "アポストロフィー　’　を付加"
        Me.ResumeLayout(False)

    End Sub
    ''' <summary>
    ''' Fills the form and shows the apostrophe note in bold 12-point.
    ''' </summary>
    Friend WithEvents L_help As System.Windows.Forms.Label
End Class
