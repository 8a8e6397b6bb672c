' Shows a message through shared module fields: a caller sets the title, the text, the button
' count (Eb_num) and Exact_mbs, calls Exact_msgbox, then reads the pressed button from Exact_msg
' as 1 yes/OK, 2 no, 3 cancel. Exact_mbs chooses between the F_msgb dialog and a standard
' MessageBox built by nomal_msgbox. Exact_msgbox ends both paths in para_clear, so the fields must
' be set again before each call.
Option Strict Off
Option Explicit On

Module M_msgb
    Public Etitle_n As String
    Public Eb_num As Integer            '１～２
    Public Eb_num_r As Integer
    Public Eb_n1 As String
    Public Eb_n2 As String
    Public Eb_n3 As String
    Public Emsg_t As String
    Public Exact_mbs As Boolean
    Public Exact_msg As Integer
    Public w1_size As Integer
    Public h1_size As Integer
    Public cl_stop As Boolean
    Public clpbn As Integer
    Public clk As Integer
    Public Sub Exact_msgbox()
        '引数をメッセージ、○○○にセットしてコールして下さい。
        's-boolはメッセージ表示を行うかを決定する
        'eb_numにはボタンのタイプをセット（１ or 2 or 3）
        '「はい」が選択された場合は「Exact_msg」に１がセットされる
        '「いいえ」が選択された場合は「Exact_msg」に２がセットされる
        '「キャンセル」が選択された場合は「Exact_msg」に３がセットされる
        '画面上に表示されるのは上部が■○○○、下部が▼○○○
        On Error GoTo L0
        Eb_num_r = 0                     '初期化
        ' Exact_mbs False, the value para_clear leaves, goes to the standard MessageBox instead.
        If Exact_mbs = True Then         'msgboxを表示する場合
            Dim msg_f As New F_msgb
            ' Only OK, No and Cancel are mapped; Exact_msg is not reset beforehand, so any other
            ' result leaves the previous call's value in it.
            Select Case msg_f.ShowDialog()
                Case DialogResult.OK
                    Exact_msg = 1
                Case DialogResult.No
                    Exact_msg = 2
                Case DialogResult.Cancel
                    Exact_msg = 3
            End Select
        Else
            nomal_msgbox()
        End If
        para_clear()
        Exit Sub
L0:
        On Error Resume Next
        para_clear()
        Eb_num_r = 0

    End Sub
    ''' <summary>
    ''' Sets the message fields from its arguments, shows the box through Exact_msgbox and hands
    ''' the pressed button back in clpbn, as Exact_msg (1 yes, 2 no, 3 cancel). The two Booleans,
    ''' the Integer and clk are taken as the callers pass them and are not used.
    ''' </summary>
    Public Sub Exact_msgc(ByVal title As String, ByVal msg As String, ByVal b_num As Integer, ByVal flag1 As Boolean, ByVal flag2 As Boolean, ByVal mbs As Boolean, ByVal number As Integer, ByVal name1 As String, ByVal name2 As String, ByVal name3 As String, ByRef clpbn As Integer, ByRef clk As Integer)
        Etitle_n = title
        Emsg_t = msg
        Eb_num = b_num
        Exact_mbs = mbs
        Eb_n1 = name1
        Eb_n2 = name2
        Eb_n3 = name3
        Exact_msgbox()
        ' By now para_clear has emptied the message fields, but Exact_msg still holds the answer.
        clpbn = Exact_msg
    End Sub
    Public Sub nomal_msgbox()
        On Error GoTo L0
        Dim i As Integer
        Dim Array() As String '行分割文字列（配列）
        ' Each comma starts a new line: "A,B" becomes "A", CR LF, "B", CR LF.
        Array = Emsg_t.Split(",")            'メッセージを配列に入れる
        Dim Etitle As String
        Dim out_msg_line As String
        Etitle = Nothing
        out_msg_line = Nothing
        For i = 0 To UBound(Array)          'メッセージを１行ごとに合成する
            out_msg_line = out_msg_line & Array(i) & vbCrLf
        Next
        If Etitle_n = "" Then
            Etitle = "Exact Msgbox"              'タイトルをセット
        Else
            Etitle = Etitle_n              'タイトルをセット
        End If

        ' Eb_num 1 shows OK only and leaves Exact_msg unchanged; 2 and 3 put the default on No
        ' (Button2); any other value shows nothing.
        Select Case Eb_num
            Case 1
                MessageBox.Show(out_msg_line, Etitle)
            Case 2
                Dim res As DialogResult = MessageBox.Show(out_msg_line, Etitle, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                If res = Windows.Forms.DialogResult.Yes Then
                    Exact_msg = 1
                    Console.WriteLine("「はい」が選択されました")
                ElseIf res = Windows.Forms.DialogResult.No Then
                    Exact_msg = 2
                    Console.WriteLine("「いいえ」が選択されました")
                End If
            Case 3
                Dim res As DialogResult = MessageBox.Show(out_msg_line, Etitle, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                If res = Windows.Forms.DialogResult.Yes Then
                    Exact_msg = 1
                    Console.WriteLine("「はい」が選択されました")
                ElseIf res = Windows.Forms.DialogResult.No Then
                    Exact_msg = 2
                    Console.WriteLine("「いいえ」が選択されました")
                ElseIf res = Windows.Forms.DialogResult.Cancel Then
                    Exact_msg = 3
                    Console.WriteLine("「キャンセル」が選択されました")
                End If
        End Select
        Exit Sub
L0:
        On Error Resume Next
    End Sub
    Public Sub para_clear()
        On Error Resume Next
        ' Resets to a one-button standard MessageBox with no text; Exact_msg and Eb_num_r are
        ' kept.
        Exact_mbs = False
        Etitle_n = ""
        Eb_num = 1
        Eb_n1 = ""
        Eb_n2 = ""
        Eb_n3 = ""
        Emsg_t = ""
    End Sub
End Module
