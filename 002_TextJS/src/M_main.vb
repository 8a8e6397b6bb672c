' Loads the clipboard text, line by line, into cb_data by way of a Shift_JIS file beside the
' program, then rewrites the clipboard. sep_exe splits each line in two at a column or a separator
' taken from F_set, and joins the halves in the chosen format. marge_exe strips tabs or line
' breaks and confirms through the M_msgb box first. ini_exe must run before cb_data or cb_max is
' used.
Option Strict Off
Option Explicit On

Imports System
Imports System.Windows.Forms
Imports System.IO


Module M_main
    Public Const sys_path As String = "c:\exact\"
    Public Const han_inid As String = "◆"
    Public Const zen_inid As String = "■"
    Public Const tab_inid As String = "▼"

    Public cb_data(1000) As String
    Public clk_count As Integer
    Public cb_max As Integer
    Public cb_reread As Boolean
    Public cb_ex_f As Boolean
    Public Const cb_eerror As String = "クリップボードに表示出来る文字がありません。" & vbCrLf & _
                                                        vbCrLf & _
                                        "フォームを表示したまま、クリップボードに取り込み、CB再読込ボタンを実行して下さい。"
    Public sc_f As Boolean
    Public reread_one As Boolean
    Public ini_f As Boolean
    Public set_show As Boolean


    Public Sub main()
        Using f As F_set = F_set
            Application.Run(f)
        End Using
    End Sub
    ''' <summary>
    ''' The text cut to n places as a fixed-width font shows it, a full-width character taking two.
    ''' </summary>
    Public Function fStrCut(ByVal text As String, ByVal n As Integer) As String
        Dim sjis As System.Text.Encoding = System.Text.Encoding.GetEncoding("shift_jis")
        Dim i As Integer
        Dim width As Integer = 0
        For i = 0 To Len(text) - 1
            ' The Shift_JIS byte count serves as the width, 1 for half-width and 2 for full-width:
            ' "aあb" with n = 2 adds up 1 then 3, so "a" is returned.
            width = width + sjis.GetByteCount(text.Substring(i, 1))
            If width > n Then Return text.Substring(0, i)
        Next
        Return text
    End Function
    Public Sub ini_exe()
        On Error GoTo L0
        ' Deleting first means that when the clipboard holds no text and out_txt_ini writes
        ' nothing, cb_1read finds no file and clears cb_ex_f instead of rereading an older
        ' capture.
        System.IO.File.Delete(System.Windows.Forms.Application.StartupPath & "\" & My.Application.Info.AssemblyName & "_cb.txt")
        out_txt_ini()
        cb_1read()
        Exit Sub
L0:
        On Error Resume Next
    End Sub
    Public Sub out_txt_ini()
        On Error GoTo L0
        Dim out_w As String
        If Clipboard.ContainsText Then
            out_w = Clipboard.GetText()
        Else
            Exit Sub
        End If
        ' Written in Shift_JIS, the encoding cb_1read reads it back in.
        Dim fouts As New System.IO.StreamWriter(System.Windows.Forms.Application.StartupPath & "\" & My.Application.Info.AssemblyName & "_cb.txt", False, System.Text.Encoding.GetEncoding("shift_jis"))
        fouts.Write(out_w)
        fouts.Close()
        Exit Sub
L0:
        On Error Resume Next
    End Sub
    Public Sub cb_1read()
        On Error GoTo L0
        Dim i As Integer
        Dim r As System.IO.StreamReader = Nothing
        System.Array.Clear(cb_data, 0, UBound(cb_data))
        cb_max = 0

        If System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\" & My.Application.Info.AssemblyName & "_cb.txt") Then
            r = New System.IO.StreamReader(System.Windows.Forms.Application.StartupPath & "\" & My.Application.Info.AssemblyName & "_cb.txt", System.Text.Encoding.GetEncoding("shift_jis"))


            While r.Peek() >= 0

                ' Grown before it fills, so the entry after the last line always exists.
                If i >= UBound(cb_data) Then ReDim Preserve cb_data(2 * i)
                cb_data(i) = r.ReadLine()
                i = i + 1

            End While

            ' Three lines give cb_max 2 and an empty file gives -1, so loops from 0 To cb_max then
            ' run no times; with no file cb_max stays 0.
            cb_max = i - 1
            r.Close()
            cb_ex_f = True
        Else
            cb_ex_f = False
        End If
        Exit Sub
L0:
        On Error Resume Next
        If r IsNot Nothing Then r.Close()
    End Sub
    Public Sub sep_exe(ByVal sep_m As Integer)
        On Error GoTo L0
        ini_exe()               'クリップボード取り込み

        Dim i As Integer        'クリップボード個数カウンター
        Dim data_line As String     '設定開始位置での分離文字列
        Dim data_line_0 As String = ""
        Dim data_line_1 As String = ""
        Dim bara_win As Integer     '設定された分離文字列の長さ
        Dim out_head As String
        Dim out_w As String
        Dim idx As String
        Dim c_sep As String
        bara_win = Len(F_set.TB_spmm.Text)
        c_sep = F_set.TB_spmm.Text
        For i = 0 To cb_max
            data_line = cb_data(i)
            Select Case sep_m
                Case 1
                    If F_set.TB_spmn.Text = "0" Or F_set.TB_spmn.Text = "" Then    '数字が未入力もしくは[0]の場合
                        data_line_0 = data_line
                        data_line_1 = ""
                    Else                                            '数字が入力文字数の場合
                        data_line_0 = Left(data_line, CInt(F_set.TB_spmn.Text))    '左側分割文字列
                        ' With TB_spmn "3", "abcdef" gives "abc" and "def": with Option Strict off
                        ' the text "3" + 1 becomes the number 4, where Mid starts.
                        data_line_1 = Mid(data_line, CInt(F_set.TB_spmn.Text + 1), Len(data_line)) '右側分割文字列
                    End If
                Case 2
                    ' idx keeps the zero-based position as text, "-1" when the separator is
                    ' absent, and the arithmetic below turns it back into a number.
                    idx = data_line.IndexOf(c_sep)    '分割文字列[+idx+]
                    If idx = "-1" Then              '該当文字なしの場合
                        data_line_0 = data_line
                        data_line_1 = ""
                    Else
                        If F_set.RB_spmmf.Checked = True Then   '該当文字列を最初に発見した時点で分割の場合
                            ' The separator goes with the right half: "ab,cd" split at "," gives
                            ' idx 2, left "ab" and, from position 3, ",cd".
                            data_line_0 = Left(data_line, CInt(idx))                    '左側分割文字列
                            data_line_1 = Mid(data_line, CInt(idx + 1), Len(data_line)) '右側分割文字列
                        Else
                            ' Here the separator stays on the left: Left takes idx + bara_win
                            ' characters and Mid starts just after them, so "ab,cd" gives "ab,"
                            ' and "cd".
                            data_line_0 = Left(data_line, CInt(idx + 1 + (bara_win - 1)))                    '左側分割文字列
                            data_line_1 = Mid(data_line, CInt(idx + 2 + (bara_win - 1)), Len(data_line)) '右側分割文字列
                        End If
                    End If
            End Select

            If F_set.RB_apo.Checked Then
                If IsNumeric(data_line_0) = True Then           'アポロファイル用設定か確認
                    data_line_0 = "'" & data_line_0
                End If
                If IsNumeric(data_line_1) = True Then           'アポロファイル用設定か確認
                    data_line_1 = "'" & data_line_1
                End If
            End If
            If F_set.RB_inyoufu.Checked Then
                data_line_0 = Chr(&H22) & data_line_0 & Chr(&H22)           '引用符
                data_line_1 = Chr(&H22) & data_line_1 & Chr(&H22)
            End If
            ' The format options are tested one by one, so every checked one appends its own
            ' record; each record begins with a line break, and in CSV the halves are quoted again
            ' over any quotes added above.
            If F_set.RB_excel.Checked Then
                out_w = out_w & System.Environment.NewLine & data_line_0 & vbTab & data_line_1
            End If
            If F_set.RB_csv.Checked Then
                out_w = out_w & System.Environment.NewLine & Chr(&H22) & data_line_0 & Chr(&H22) & Chr(&H2C) & Chr(&H22) & data_line_1 & Chr(&H22)
            End If
            If F_set.RB_odr.Checked Then
                out_w = out_w & System.Environment.NewLine & data_line_0 & F_set.TB_odr.Text & data_line_1
            End If

            ' The clipboard is set after every line with all records so far, so after the last
            ' line it holds the whole result.
            If out_head <> "" Then
                System.Windows.Forms.Clipboard.SetDataObject(out_head & vbCrLf & out_w, True)
            Else
                System.Windows.Forms.Clipboard.SetDataObject(out_w, True)
            End If
        Next
        Exit Sub
L0:
        MsgBox("分割処理でエラーが発生しました。" & vbCrLf & Err.Description)
        On Error Resume Next
    End Sub
    Public Sub marge_exe(ByVal mode_n As Integer)


        'クリップボードの中をタブを抜いたものに置き換え

        Dim data_line As String = Clipboard.GetText()

        ' Mode 1 only drops tabs; mode 2 also drops CR and LF, making one line; any other mode
        ' keeps the text as it is.
        Select Case mode_n
            Case 1 '単項目分離併合
                data_line = data_line.Replace(vbTab, "")
            Case 2 '複数項目分離併合
                data_line = data_line.Replace(vbTab, "")
                data_line = data_line.Replace(vbCr, "")
                data_line = data_line.Replace(vbLf, "")
        End Select


        ''表示中のアプリケーションを取得
        app_active("EXCEL")

        ' Before the box, app_active brings a running EXCEL process forward and put_esc sends it
        ' Escape; the clipboard is replaced only after the box closes.
        put_esc()                   'ビジー状態でないことを確認

        Exact_mbs = True
        Etitle_n = ""
        Eb_num = 1
        Eb_n1 = ""
        Eb_n2 = ""
        Eb_n3 = ""
        Emsg_t = "Excelに貼付可能です"
        Exact_msgbox()

        System.Windows.Forms.Clipboard.SetDataObject(data_line, True)
    End Sub
End Module
