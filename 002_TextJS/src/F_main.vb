''' <summary>
''' Splits clipboard text entries at a point the user picks and puts the two halves, joined for
''' Excel, CSV or a custom separator, on the clipboard. f_ini fills LB_main with every prefix of the
''' current entry cb_data(clk_count) and then advances clk_count, so bunkatu_ex splits the entry
''' just shown, at index clk_count - 1, and then loads the next one. fini_exe resets the shared
''' counter and the sc_f flag so the run starts again from entry 0; the Load, Activated and re-read
''' paths all call it before f_ini. Buttons act on mouse hover, and B_max also on click.
''' </summary>
Public Class F_main

    Private Sub F_main_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Each time the form becomes active, the counter and clipboard-clearing flag are reset and
        ' the list is rebuilt from the first entry, so a split sequence restarts whenever focus
        ' returns.
        On Error GoTo err_head
        fini_exe()

        f_ini()

        Exit Sub
err_head:
        On Error Resume Next
    End Sub

    Private Sub F_main_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        On Error Resume Next
    End Sub

    Private Sub F_main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        On Error GoTo err_head

        ' The form stays off the taskbar and is pinned to the top-left corner; StartPosition must
        ' be Manual for Location to take effect.
        ShowInTaskbar = False
        StartPosition = FormStartPosition.Manual
        Location = New Point(0, 0)

        ' This only warns and loading continues, so the user can fill the clipboard later and
        ' re-read it through B_reread.
        If Clipboard.GetText = "" Then
            MsgBox("クリップボードに表示出来る文字がありません。" & vbCrLf & vbCrLf & _
                   "フォームを表示したまま、クリップボードに取り込み、CB再読込ボタンを実行して下さい。")
        Else
        End If

        fini_exe()
        f_ini()
        mode_put()
        Exit Sub
err_head:
        On Error Resume Next
    End Sub

    Public Sub fini_exe()
        On Error GoTo err_head
        ' Back to entry 0; sc_f set to False makes the next split clear the clipboard before
        ' writing.
        clk_count = 0
        sc_f = False

        Call ini_exe()
        LB_main.HorizontalScrollbar = True

        Call form_ini()

        Exit Sub
err_head:
        On Error Resume Next
    End Sub


    Public Sub f_ini()
        On Error GoTo err_head

        LB_main.Items.Clear()

        Dim strA As String

        Dim i As Integer

        Dim t_d As String

        ' After this call clk_count points one past strA's index, which bunkatu_ex relies on to
        ' find the entry being shown.
        strA = cb_data(clk_count)


        ' Item i-1 holds the first i characters, so SelectedIndex + 1 is the prefix length; "AB1"
        ' gives "A", "AB", "AB1", and an empty entry gives an empty list.
        For i = 1 To Len(strA)
            t_d = Strings.Left(strA, i)
            ' Substitution only changes the displayed text; splitting uses the item index on the
            ' unmodified entry, so a replacement of any length leaves the split position correct.
            If F_set.CB_chikan.Checked Then
                t_d = t_d.Replace(" ", F_set.TB_han.Text)
                t_d = t_d.Replace("　", F_set.TB_zen.Text)
                t_d = t_d.Replace(vbTab, F_set.TB_tab.Text)

                LB_main.Items.Add(t_d)
            Else
                LB_main.Items.Add(t_d)
            End If
        Next

        clk_count = clk_count + 1

        Exit Sub
err_head:
        On Error Resume Next
    End Sub

    Private Sub LB_main_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LB_main.MouseUp
        On Error GoTo err_head

        ' Only right-click has an action here: it copies the whole entry without splitting, while
        ' a left-click selection goes through SelectedIndexChanged.
        Select Case e.Button
            Case System.Windows.Forms.MouseButtons.Left

            Case System.Windows.Forms.MouseButtons.Right
                Call bunkatu_ex(False)
            Case System.Windows.Forms.MouseButtons.Middle

            Case System.Windows.Forms.MouseButtons.XButton1

            Case System.Windows.Forms.MouseButtons.XButton2

        End Select

        Exit Sub
err_head:
        On Error Resume Next
    End Sub

    Private Sub LB_main_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LB_main.SelectedIndexChanged
        On Error Resume Next
        Call bunkatu_ex(True)
    End Sub

    Public Sub bunkatu_ex(ByVal ex_f As Boolean)
        On Error GoTo err_head
        ' With cb_ex_f off, the jump reaches err_head with Err.Number still 0, so the method
        ' returns without a message.
        If cb_ex_f = False Then GoTo err_head

        Dim t_cb As String = ""
        Dim t_clip As String
        Dim str1, str2 As String
        Dim strto As String = ""

        ' The first split after fini_exe clears the clipboard, so output replaces what was there;
        ' later splits append to it.
        If sc_f = False Then
            sc_f = True
            Call Clipboard.Clear()
        End If


        '前
        t_cb = cb_data(clk_count - 1)
        ' t_cb comes from clk_count - 1 because f_ini advanced the counter after showing that
        ' entry; t_clip holds earlier output so each new row goes on its own line.
        t_clip = Clipboard.GetText


        If ex_f Then
            '開始
            '後
            str1 = Strings.Left(t_cb, LB_main.SelectedIndex + 1)
            ' Example: t_cb "AB012" with item "AB" selected (index 1) gives str1 "AB" and str2
            ' "012"; with RB_apo checked str2 becomes "'012", and Excel mode yields "AB", a tab,
            ' then "'012".
            str2 = Strings.Mid(t_cb, LB_main.SelectedIndex + 2, Len(t_cb))

            '文字種別処理
            If F_set.RB_apo.Checked Then
                str1 = num_chk(str1)
                str2 = num_chk(str2)
            End If
            If F_set.RB_inyoufu.Checked Then
                str1 = """" & str1 & """"
                str2 = """" & str2 & """"
            End If


            ' If none of the three output options is checked, strto stays empty.
            If F_set.RB_excel.Checked Then strto = str1 & vbTab & str2

            If F_set.RB_csv.Checked Then strto = str1 & "," & str2

            If F_set.RB_odr.Checked Then strto = str1 & F_set.TB_odr.Text & str2

        Else
            ' Unsplit copy: the whole entry forms one column and L_b is cleared.
            strto = t_cb
            str1 = t_cb
            str2 = ""
        End If

        If t_clip <> "" Then
            ' Passing True keeps the text on the clipboard after the program exits.
            Clipboard.SetDataObject(t_clip & vbCrLf & strto, True)
        Else
            Clipboard.SetDataObject(strto, True)
        End If


        L_f.Text = str1
        L_b.Text = str2


        ' Shows the next entry and advances clk_count, so the list moves on after every copy.
        Call f_ini()

        'Form設定
        If clk_count = cb_max + 2 Then
            Call form_end()
        End If

        Exit Sub
err_head:
        If Err.Number <> 0 Then MsgBox("分割処理でエラーが発生しました。" & vbCrLf & Err.Description)
        On Error Resume Next
    End Sub

    ''' <summary>
    ''' Adds an apostrophe when the text, after full-width characters are narrowed, is numeric and
    ''' starts with 0, such as "012" or "０１２", so a spreadsheet keeps the leading zero; the
    ''' apostrophe precedes the unconverted text.
    ''' </summary>
    Public Function num_chk(ByVal t_d As String)
        Dim b1, b2 As Boolean
        Dim t_d2 As String

        t_d2 = StrConv(t_d, VbStrConv.Narrow)

        b1 = Information.IsNumeric(t_d2)
        If Strings.Left(t_d2, 1) = "0" Then
            b2 = True
        Else
            b2 = False
        End If

        If b1 And b2 Then
            num_chk = "'" & t_d
        Else
            num_chk = t_d
        End If

    End Function

    ''' <summary>
    ''' Marks completion; T_end later calls form_ini to restore the button.
    ''' </summary>
    Public Sub form_end()
        On Error Resume Next
        B_close.Text = "終了"
        B_close.BackColor = Color.Green
        T_end.Enabled = True
    End Sub

    Public Sub form_ini()
        On Error GoTo err_head
        B_close.Text = "とじる"
        B_close.BackColor = Color.FromKnownColor(KnownColor.Control)
        L_f.Text = ""
        L_b.Text = ""

        cb_reread = False

        Exit Sub
err_head:
        On Error Resume Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim t_s5 As String
        t_s5 = InputBox("パスを入力して下さい。")
        Dim bb1, bb2 As Boolean
        Dim bb3 As Integer

        MsgBox(path_chk(t_s5, bb3, bb1, bb2))
        MsgBox("フォルダがあるか＝" & bb1)
        MsgBox("￥があるか＝" & bb2)

    End Sub

    Private Sub B_close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_close.Click

    End Sub

    Private Sub B_close_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles B_close.MouseMove
        On Error Resume Next
        ' Hovering B_close shows a completion message through the shared Exact_msgbox settings,
        ' then End stops the program at once.
        Exact_mbs = True
        Etitle_n = ""
        Eb_num = 1
        Eb_n1 = ""
        Eb_n2 = ""
        Eb_n3 = ""
        Emsg_t = "分割処理終了しました。" & vbCrLf & "結果をクリップボードに入れました。"
        Call Exact_msgbox()
        End
    End Sub

    Private Sub B_max_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_max.Click
        On Error GoTo err_head
        ' Both click and hover maximize the form; T_bcolor later restores the green back color.
        B_max.BackColor = Color.Green
        WindowState = FormWindowState.Maximized
        T_bcolor.Enabled = True

        Exit Sub
err_head:
        On Error Resume Next
    End Sub

    Private Sub B_max_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles B_max.MouseMove
        On Error GoTo err_head
        B_max.BackColor = Color.Green
        WindowState = FormWindowState.Maximized
        T_bcolor.Enabled = True

        Exit Sub
err_head:
        On Error Resume Next
    End Sub

    Private Sub B_reread_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_reread.Click
    End Sub

    Private Sub B_reread_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles B_reread.MouseMove
        On Error GoTo err_head
        B_reread.BackColor = Color.Green
        ' reread_one limits re-reading to once per hover; MouseLeave clears it, so pointing at the
        ' button again re-reads again.
        If reread_one = False Then
            reread_one = True
            Call fini_exe()
            f_ini()
        End If
        T_bcolor.Enabled = True
        Exit Sub
err_head:
        On Error Resume Next
    End Sub
    Private Sub B_reread_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_reread.MouseLeave
        reread_one = False
    End Sub

    Private Sub T_end_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_end.Tick
        On Error Resume Next
        ' The timer disables itself before resetting the close button, so it fires once per
        ' form_end.
        T_end.Enabled = False
        Call form_ini()


    End Sub

    Private Sub T_bcolor_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_bcolor.Tick
        On Error Resume Next
        ' Restores the default color of both hover buttons turned green above.
        B_reread.BackColor = Color.FromKnownColor(KnownColor.Control)
        B_max.BackColor = Color.FromKnownColor(KnownColor.Control)

    End Sub

    Public Sub mode_put()
        On Error GoTo err_head
        ' Mirrors the F_set choices in the status labels; only Load calls this here.
        If F_set.RB_excel.Checked Then L_outm.Text = "Excel (tab)"
        If F_set.RB_csv.Checked Then L_outm.Text = "csv"
        If F_set.RB_odr.Checked Then L_outm.Text = "csv 指定文字"

        If F_set.CB_chikan.Checked Then
            L_shom.Text = "特殊文字置換実行"
        Else
            L_shom.Text = "特殊文字置換しない"
        End If

        If F_set.RB_spm1.Checked Then L_sepm.Text = "任意指定（マウス指定）"
        If F_set.RB_spm2.Checked Then L_sepm.Text = "文字数"
        If F_set.RB_spm3.Checked Then L_sepm.Text = "指定文字"

        Exit Sub
err_head:
        On Error Resume Next
    End Sub


    Private Sub B_set_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_set.Click

    End Sub

    Private Sub B_set_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles B_set.MouseMove
        ' Hovering B_set flags set_show, makes F_set fully opaque and closes this form.
        set_show = True
        F_set.Opacity = 100
        Me.Close()
    End Sub

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' Under Mono, mouse messages queued for this form still arrive after B_set has closed and
        ' disposed it; handling them would raise ObjectDisposedException and end the program.
        If IsDisposed Then Exit Sub
        MyBase.WndProc(m)
    End Sub


End Class
