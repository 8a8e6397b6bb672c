''' <summary>
''' F_pagenovb : ページ№を纏めたり、分けたりする
''' </summary>
''' <remarks>
''' </remarks>
Public Class F_pagenovb

    ''' <summary>
    ''' Holds the clipboard text most recently read by print_exd; print_exd overwrites it on each
    ''' run.
    ''' </summary>
    Public cb_d As String
    ''' <summary>
    ''' data_get and data_chk compare the name part of a record with this value, and B_dtdel_Click
    ''' writes it over a record. The value has no comma, so splitting at the last comma leaves it
    ''' whole in Sp(0).
    ''' </summary>
    Public delete_cd As String = "*tabledatadelete*"
    '削除用暗号
    Public td_no(10000) As Integer
    'インクリメント番号
    Public end_dno As Integer
    '最後の抽出番号　　　

    Private Sub F_pagenovb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next

        ' Fills LB_dt and sets td_no and end_dno, which the save, delete and copy buttons need
        ' before they run.
        data_get()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim er_f As Boolean
        Dim print_ex As String
        On Error GoTo err_head
        Dim name_d As String = String.Empty
        Dim data_d As String = String.Empty

        ' print_exd reads the clipboard and builds the joined or range text; er_f comes back True
        ' on any rejection, and nothing is copied or saved then.
        Call print_exd(er_f, print_ex)
        If er_f = False Then

            Call z_M_msgb.Exact_msgc("", "結果をｸﾘｯﾌﾟﾎﾞｰﾄﾞに入れました。", 1, False, False, z_M_msgb.Exact_mbs, 0, "", "", "", z_M_msgb.clpbn, z_M_msgb.clk)
            Clipboard.SetDataObject(print_ex, True)


            ' Exact_msgc leaves the user's choice in z_M_msgb.clpbn; 1 means yes here, and 2 means
            ' no in the retry prompt below.
            Call z_M_msgb.Exact_msgc("", "結果を保存しますか？", 2, False, False, z_M_msgb.Exact_mbs, 0, "", "", "", z_M_msgb.clpbn, z_M_msgb.clk)
            If z_M_msgb.clpbn = 1 Then
                ' Asks for a name until it is new, the input is left empty, or the user declines
                ' to retry.
                Do

                    name_d = InputBox("名前を入力してください")

                    If name_d = "" Then
                        Call z_M_msgb.Exact_msgc("", "保存しません。", 1, False, False, z_M_msgb.Exact_mbs, 0, "", "", "", z_M_msgb.clpbn, z_M_msgb.clk)
                        Exit Sub

                    Else

                        ' data_chk also leaves end_dno at the first empty key, so putt appends the
                        ' record after the last stored one.
                        If data_chk(name_d) Then
                            ' Stored records separate name and data with a comma, so commas in the
                            ' result are kept as "_". B_cbout_Click turns them back. Records are split
                            ' at their last comma, so the name may hold commas.
                            data_d = Replace(print_ex, ",", "_")

                            Call z_M_ini_file.putt(end_dno, name_d & "," & data_d)
                            ' Reloads the list so td_no includes the new key.
                            Call data_get()

                            MsgBox("【" & name_d & "】【" & data_d & "】として保存しました。")
                            Exit Do
                        Else
                            Call z_M_msgb.Exact_msgc("", "この名前は既に使用されています。設定しなおしますか？", 2, False, False, z_M_msgb.Exact_mbs, 0, "", "", "", z_M_msgb.clpbn, z_M_msgb.clk)
                            If z_M_msgb.clpbn = 2 Then Exit Sub
                        End If
                    End If
                Loop

            Else

            End If
        Else

        End If

        Exit Sub
err_head:
        On Error Resume Next

        Debug.Print("Error! ")


    End Sub

    ''' <summary>
    ''' Lines must each hold an integer; after the numbers are sorted, RB_bara joins them with
    ''' commas, and RB_matome or RB_matome1 turn runs of three or more into a range with "-" or "～".
    ''' For example, 4, 5, 6, 8 gives "4-6,8", while 5, 6, 8 stays "5,6,8".
    ''' </summary>
    Sub print_exd(ByRef er_f As Boolean, ByRef print_ex As String)
        '分けたり、まとめたりする
        ' er_f - true :クリップボードにデータ無し、false:rp作成完了

        Dim ti As Integer
        On Error GoTo err_head

        Dim bl_td(10000) As String
        If Clipboard.ContainsText Then

            cb_d = Clipboard.GetText()

        Else
            Call z_M_msgb.Exact_msgc("", "クリップボードにデータがありません。", 1, False, False, z_M_msgb.Exact_mbs, 0, "", "", "", z_M_msgb.clpbn, z_M_msgb.clk)
            er_f = True
            Exit Sub
        End If

        Dim ni As Double
        Dim n As Integer

        ' Blank lines, including the one left by a trailing newline, are skipped in the loop
        ' below.
        Dim verid() As String = Split(cb_d, Environment.NewLine)

        Dim verid_n(10000) As Integer
        '数字を入れておく数値

        Array.Sort(verid)

        '数値以外を納める(ソートして一番下にあるはずなので)
        For n = 0 To UBound(verid)
            If verid(n) <> "" Then
                ' A comma or period rejects the line before parsing, so "1,000" and "2.0" count as
                ' not numbers.
                If Not verid(n).Contains(",") And Not verid(n).Contains(".") Then
                    ' A line that passes Double.TryParse but does not fit Integer.Parse, such as
                    ' "1e3", raises an error and reaches err_head.
                    If Double.TryParse(verid(n), ni) Then

                        'OK
                        verid_n(ti) = Integer.Parse(verid(n))
                        ti += 1
                    Else
                        MsgBox("【" & verid(n) & "】　は、数値ではありません。")
                        er_f = True
                        Exit Sub
                    End If
                Else
                    MsgBox("【" & verid(n) & "】　は、数値ではありません。")
                    er_f = True
                    Exit Sub
                End If

            End If
        Next n

        '重複があったら抜ける
        Array.Sort(verid_n)

        Dim i As Integer
        Dim f_r As Boolean
        Dim f_l As Boolean
        Dim f_lr As Boolean
        Dim f_ra As Boolean
        Dim f_lrc As Integer

        ' verid_n keeps its unused zero slots after sorting, so every zero is dropped, including a
        ' real 0 from the input. Negative numbers sort before the zeros and are kept.
        For n = 0 To UBound(verid_n)

            If verid_n(n) = 0 Then
                '何もしない

            Else
                If i >= 10000 Then
                    Call z_M_msgb.Exact_msgc("", "データ数が多すぎます。", 1, False, False, z_M_msgb.Exact_mbs, 0, "", "", "", z_M_msgb.clpbn, z_M_msgb.clk)
                    er_f = True
                    Exit Sub
                End If


                'バグチェック
                If n = 0 Then
                    'スルー
                Else

                    ' The array is sorted, so equal values sit next to each other and one
                    ' comparison with the previous entry finds any duplicate.
                    If (verid_n(n - 1) = verid_n(n)) Then

                        MsgBox("【" & verid_n(n) & "】　は、同一数値が二個以上あります。")
                        er_f = True
                        Exit Sub

                    End If
                End If

                bl_td(i) = verid_n(n)
                i = i + 1

            End If


        Next n

        print_ex = ""

        If RB_bara.Checked Then
            For n = 0 To i - 2

                print_ex = print_ex & bl_td(n) & ","

            Next n
            print_ex = print_ex & bl_td(n)
        End If


        '連続処理
        If RB_matome.Checked Or RB_matome1.Checked Then
            For n = 0 To i - 1

                If (n = 0) Then
                    print_ex = print_ex & bl_td(n)

                Else

                    '条件の設定
                    If (CDbl(bl_td(n - 1))) = (CDbl(bl_td(n)) - 1) Then
                        f_l = True
                    Else
                        f_l = False
                    End If

                    '次の行が前の行と一致していた場合
                    If (CDbl(bl_td(n + 1))) = (CDbl(bl_td(n)) + 1) Then
                        f_r = True
                    Else
                        f_r = False
                    End If
                    ' f_lrc = -1 records that a range is open, so the last value of a run still
                    ' counts as inside it even though f_r is now False.
                    If (f_r) Or (f_lrc = -1) Then
                        f_lr = True
                    Else
                        f_lr = False
                    End If

                    ' Trace for 4, 5, 6, 8. At 5, f_l and f_r are both True, so "-" is written
                    ' once and f_ra blocks a second one. At 6, f_r is False but f_lrc is -1, so
                    ' "6" closes the range. At 8, f_l is False, so ",8" follows. For 5, 6, 8, the
                    ' value 6 has f_r False and no open range, so it is written as ",6".
                    If f_l And f_lr Then
                        f_lrc = -1
                        If f_ra = False Then
                            '"-"開始　未
                            If RB_matome.Checked Then
                                print_ex = print_ex & "-"
                            Else
                                print_ex = print_ex & "～"
                            End If
                            f_ra = True
                        End If

                        If f_r Then
                            'まとめ開始中　なにもしない

                        Else
                            f_lrc = 0
                            print_ex = print_ex & bl_td(n)
                        End If
                    Else
                        f_ra = False

                        print_ex = print_ex & "," & bl_td(n)

                    End If

                End If

            Next n

        End If

        Exit Sub
' Any runtime error during parsing or building ends here with er_f set, so Button1_Click neither
' copies nor saves.
err_head:
        On Error Resume Next
        Debug.Print("Error! ")
        er_f = True
        Call z_M_msgb.Exact_msgc("", "エラー!数字をコピーして再実行して下さい。", 1, False, False, z_M_msgb.Exact_mbs, 0, "", "", "", z_M_msgb.clpbn, z_M_msgb.clk)

        Exit Sub


    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' 表示
        On Error Resume Next

        ' Runs on every tick, so the label follows clipboard changes made in other programs.
        L_cb.Text = Clipboard.GetText()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        On Error Resume Next
        F_help.Show()

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        On Error Resume Next
        data_put()
    End Sub
    Sub data_put()

        ' Writes six sample records at keys 10000 to 10005, replacing any saved records stored
        ' under those keys.
        Call z_M_ini_file.putt(10000, "テスト0,a")
        Call z_M_ini_file.putt(10001, "テスト1,b")
        Call z_M_ini_file.putt(10002, "テスト2,c")
        Call z_M_ini_file.putt(10003, "テスト3,d")
        Call z_M_ini_file.putt(10004, "テスト4,e")
        Call z_M_ini_file.putt(10005, "テスト5,f")

    End Sub
    Sub data_get()

        Dim t_ti As Integer
        On Error GoTo err_head

        Dim it As String
        ' Saved records use consecutive keys from 10000, and the scan stops at the first empty
        ' value.
        Dim i As Integer = 10000
        LB_dt.Items.Clear()

        '保存してある情報を取得し表示
        Do
            it = z_M_ini_file.gett(i)
            If it = "" Then
                Exit Do
            Else
                ' The split is at the last comma only, so a name may contain commas while the
                ' stored data, whose commas became "_", stays in Sp(1).
                Dim Sp As String() = System.Text.RegularExpressions.Regex.Split(it, ",(?=[^,]*$)")
                If Sp(0) = delete_cd Then
                    '削除レコードは飛ばす
                Else
                    ' td_no maps each visible list position to its stored key; deleted records
                    ' take no position, so list index and key can differ.
                    td_no(t_ti) = i
                    t_ti += 1

                    Dim n1 As String = z_M_main.fStrCut(Sp(0), 20)
                    Dim n2 As String = z_M_main.fStrCut(Sp(1), 40)
                    LB_dt.Items.Add("【" & n1 & "】" & "【" & n2 & "】")

                End If
            End If

            i += 1
        Loop
        ' end_dno is the first empty key, where the next save will be written.
        end_dno = i

        Exit Sub
        'エラー処理

err_head:
        On Error Resume Next

        Debug.Print("Error! ")


    End Sub
    ''' <summary>
    ''' Returns True when no stored record, deleted or not, has this name. An error also returns
    ''' False, so Button1_Click treats it as a name already in use.
    ''' </summary>
    Function data_chk(ByVal cmp_d As String)

        '全くの同じデータがあったらFalse
        On Error GoTo err_head

        Dim it As String
        Dim i As Integer = 10000
        data_chk = True

        '保存してある情報をチェック
        Do
            it = z_M_ini_file.gett(i)
            If it = "" Then
                Exit Do
            Else
                Dim Sp As String() = System.Text.RegularExpressions.Regex.Split(it, ",(?=[^,]*$)")
                If Sp(0) = cmp_d Then
                    data_chk = False
                    Exit Function
                Else

                End If
            End If
            i += 1
        Loop

        end_dno = i
        Exit Function

err_head:
        On Error Resume Next

        Debug.Print("Error! ")
        data_chk = False


    End Function

    Private Sub B_dtdel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_dtdel.Click
        On Error GoTo err_head
        'エラー処理

        '選択されてなかった場合
        If LB_dt.SelectedIndex = -1 Then
            Call z_M_msgb.Exact_msgc("", "削除する項目を選択して下さい。", 1, False, False, z_M_msgb.Exact_mbs, 0, "", "", "", z_M_msgb.clpbn, z_M_msgb.clk)
            Exit Sub
        Else

            Call z_M_msgb.Exact_msgc("", LB_dt.SelectedItem & "を削除しますか？", 2, False, False, z_M_msgb.Exact_mbs, 0, "", "", "", z_M_msgb.clpbn, z_M_msgb.clk)
            If z_M_msgb.clpbn = 1 Then
                ' The record is overwritten rather than emptied, so later keys stay reachable by
                ' the scan that stops at the first empty value.
                Call z_M_ini_file.putt(td_no(LB_dt.SelectedIndex), delete_cd)


            End If
            ' Reloads even when deletion was declined, rebuilding td_no and the list either way.
            Call data_get()
        End If


        Exit Sub

err_head:
        On Error Resume Next

        Debug.Print("Error! ")

    End Sub

    Private Sub B_cbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_cbout.Click
        'クリップボードに転送
        On Error GoTo err_head
        'エラー処理

        Dim svd_l As String = String.Empty
        '選択されてなかった場合
        If LB_dt.SelectedIndex = -1 Then
            Call z_M_msgb.Exact_msgc("", "クリップボードへコピーする項目を選択して下さい。", 1, False, False, z_M_msgb.Exact_mbs, 0, "", "", "", z_M_msgb.clpbn, z_M_msgb.clk)
            Exit Sub
        Else
            '取り込み
            svd_l = z_M_ini_file.gett(td_no(LB_dt.SelectedIndex))

            Dim p As String() = System.Text.RegularExpressions.Regex.Split(svd_l, ",(?=[^,]*$)")
            ' Turns the "_" written at save time back into commas before the data goes to the
            ' clipboard.
            svd_l = Replace(p(1), "_", ",")
            Clipboard.SetDataObject(svd_l, True)
            Call z_M_msgb.Exact_msgc("", "クリップボードに入れました。", 1, False, False, z_M_msgb.Exact_mbs, 0, "", "", "", z_M_msgb.clpbn, z_M_msgb.clk)

        End If

        Exit Sub

err_head:
        On Error Resume Next

        Debug.Print("Error! ")

    End Sub
End Class
