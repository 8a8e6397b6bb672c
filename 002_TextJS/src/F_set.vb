''' <summary>
''' Settings window of the text split and join tool: each radio button, check box and SET button
''' writes its choice to ini_file under a fixed key (out_odr_m, add, spm, spmm, TB_odr, TB_spmn,
''' TB_spmm, hankaku_d, zenkaku_d, tab_d, CB_chikan, Excel_auto), and sw_ini reads those keys back
''' at load. The flag ini_f is True while loading, so handlers fired by restoring values skip their
''' dialogs. The subs odr_ms, chikan_m, spm2_put and spm3_put enable or disable the controls tied to
''' the selected mode. Run buttons call sep_exe or marge_exe, mark B_close as 終了, and hand off to
''' F_main or the shared message box.
''' </summary>
Public Class F_set
    ''' <summary>
    ''' Runs once at load: ini_exe comes first, then sw_ini restores the saved switches. The four
    ''' mode subs are then called directly because CheckedChanged fires only when a value actually
    ''' changes, so a restored value equal to the designer default would otherwise leave its
    ''' controls in the wrong enabled state. odr_ms, spm2_put and spm3_put also write the selected
    ''' mode back to ini_file.
    ''' </summary>
    Private Sub F_set_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '***********************************
        '**************************************************
        '                   初期処理サブ
        '**************************************************
        '***********************************
        On Error GoTo E99
        ' While ini_f is True, RB_apo_CheckedChanged returns at once and
        ' CB_Excel_auto_CheckedChanged skips its prompt and save, so restoring those values in
        ' sw_ini opens no help window and asks nothing.
        ini_f = True
        ' The caption joins the fixed title with the executable name and the four-part version
        ' number of the running assembly.
        Text = "文字分割　結合 " & My.Application.Info.AssemblyName & ".exe Ver." & _
            System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.ToString
        ' The Excel auto check box is hidden, but sw_ini still restores its checked state from the
        ' Excel_auto key, and the MouseLeave handler acts on that state.
        CB_Excel_auto.Visible = False           'Excel自動処理CB　非表示 
        ini_exe()                               '----------初期設定
        ' Not inverts whatever ControlBox value the designer set, so the title-bar buttons end up
        ' in the opposite state from the design.
        ControlBox = Not (ControlBox)           'フォーム上部の操作ボタンの制御
        '*******************************

        sw_ini()                                'スイッチ項目初期表示  
        ' These calls come after sw_ini so they see the restored radio and check box states;
        ' chikan_m depends on both RB_spm1 and CB_chikan.
        odr_ms()                                '指定文字モードsub
        chikan_m()                              '置換機能sub call
        spm2_put()                              '文字数sub call
        spm3_put()                              '個別sub call

        '*******************************
        ini_f = False
        ' Exit Sub keeps the normal path out of E99; an error anywhere above jumps there and the
        ' load ends without running the remaining steps.
        Exit Sub
E99:
        On Error Resume Next
    End Sub
    ''' <summary>
    ''' Saves output type 1 only on the check event; the uncheck event raised on the previously
    ''' selected button writes nothing here. Excel output allows every 区分後 option, so no check
    ''' against RB_inyoufu or RB_apo is made.
    ''' </summary>
    Private Sub RB_excel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_excel.CheckedChanged
        '***********************************
        '**************************************************
        '        処理選択　ラジオボタンイベント
        '　testファイル　002_Excel選択
        '**************************************************
        '***********************************
        On Error Resume Next
        If RB_excel.Checked = True Then
            ini_file.puti("out_odr_m", 1)
        End If
    End Sub
    Private Sub RB_csv_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_csv.CheckedChanged
        '***********************************
        '**************************************************
        '        処理選択　ラジオボタンイベント
        '　testファイル　003_csv選択　004-2_操作確認
        '**************************************************
        '***********************************
        On Error Resume Next
        If RB_csv.Checked = True Then
            ' out_odr_m is written before the check below, so the csv choice is kept even when the
            ' 区分後 option is forced back.
            ini_file.puti("out_odr_m", 2)
            ' csv and 指定文字 output allow no quoting or apostrophe. If one is set, RB_non is forced
            ' and its handler saves add as "0".
            If RB_inyoufu.Checked = True Or RB_apo.Checked = True Then
                MsgBox("区分後データ処理は、無処理を強制選択します。")
                RB_non.Checked = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Handles both check and uncheck of RB_odr; only the checked case saves anything or enforces
    ''' the 区分後 rule.
    ''' </summary>
    Private Sub RB_odr_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_odr.CheckedChanged
        '***********************************
        '**************************************************
        '        処理選択　ラジオボタンイベント
        '　testファイル　002-3_指定文字　004-2_操作確認
        '**************************************************
        '***********************************
        On Error Resume Next
        ' odr_ms runs on both events, so TB_odr and B_oo_set are disabled as soon as another
        ' output type is chosen. When RB_odr is checked, odr_ms has already saved out_odr_m as 3,
        ' so that value is stored even on the branch that forces RB_non.
        odr_ms()                                '指定文字モードsub
        If RB_odr.Checked = True Then
            If RB_inyoufu.Checked = True Or RB_apo.Checked = True Then
                MsgBox("区分後データ処理は、無処理を強制選択します。")
                RB_non.Checked = True
            Else
                ' Repeats the value odr_ms has just saved.
                ini_file.puti("out_odr_m", 3)
            End If
        End If
    End Sub
    Private Sub RB_inyoufu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_inyoufu.CheckedChanged
        '***********************************
        '**************************************************
        '　区分後データ処理　ラジオボタンイベント
        '　testファイル　004_EXce規定　004-2_操作確認
        '**************************************************
        '***********************************
        On Error Resume Next
        ' Mirror of the output type rule: quoting is refused while csv or 指定文字 output is selected.
        ' Forcing RB_non runs its handler, which stores add as "0", so "1" is saved only together
        ' with Excel output.
        If RB_inyoufu.Checked = True Then
            If RB_csv.Checked = True Or RB_odr.Checked = True Then
                MsgBox("出力タイプモードが、csvまたは、指定文字の場合は、無処理となります。")
                RB_non.Checked = True
            Else
                ini_file.puti("add", "1")
            End If
        End If
    End Sub
    Private Sub RB_apo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_apo.CheckedChanged
        '***********************************
        '**************************************************
        '　区分後データ処理　ラジオボタンイベント
        '　testファイル　004_2Excel規定　004_3操作確認
        '　処理に制約があるため目立つと思い大きなメッセージ
        '  を表示
        '**************************************************
        '***********************************
        On Error Resume Next
        ' Returns early during load, so restoring add = "2" neither opens the help window nor runs
        ' the output type check; the stored value stays as it was.
        If ini_f = True Then
            Exit Sub
        End If                    'フォーム初期ロード時は、見せない
        If RB_apo.Checked = True Then
            ' The help window opens before the output type check, so it appears on every manual
            ' selection, even when the choice is then refused.
            F_apo_excel_help.Show()                 '起動時、一度表示
            If RB_csv.Checked = True Or RB_odr.Checked = True Then
                MsgBox("出力タイプモードが、csvまたは、指定文字の場合は、無処理となります。")
                RB_non.Checked = True
            Else
                ' add is stored as text, and sw_ini matches it against the strings "0", "1" and
                ' "2".
                ini_file.puti("add", "2")
            End If
        End If
    End Sub
    Private Sub RB_non_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_non.CheckedChanged
        '***********************************
        '**************************************************
        '　区分後データ処理　ラジオボタンイベント
        '　testファイル　004-4_区分後　004-5_区分後操作
        '**************************************************
        '***********************************
        On Error Resume Next
        ' Every forced fallback above ends here, so add becomes "0" whenever RB_non turns checked,
        ' whether by the user or by code, including sw_ini at load.
        If RB_non.Checked = True Then
            ini_file.puti("add", "0")
        End If
    End Sub
    Private Sub B_oo_set_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_oo_set.Click
        '***********************************
        '**************************************************
        '            SETボタンイベント　指定文字
        '　testファイル　002-3_指定文字
        '**************************************************
        '***********************************
        On Error Resume Next
        ' TB_odr text is saved exactly as typed, including an empty string; sw_ini treats an empty
        ' stored value as missing and restores "," instead.
        ini_file.puti("TB_odr", TB_odr.Text)
    End Sub
    Private Sub CB_chikan_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_chikan.CheckedChanged
        '***********************************
        '**************************************************
        '            CBチェックイベント　置換表示機能
        '　testファイル　003_csv選択　004-2_操作確認
        '**************************************************
        '***********************************
        On Error GoTo L90
        ' The Boolean is written straight to ini_file, and sw_ini reads it back with CType(...,
        ' Boolean).
        ini_file.puti("CB_chikan", CB_chikan.Checked)
        chikan_m()                              '置換機能の設定 
        ' When the clipboard holds text, M_main.ini_exe runs again after the new setting has been
        ' saved and applied to the controls. Clipboard.GetText returns an empty string when the
        ' clipboard has no text, so that case skips the call.
        If Clipboard.GetText <> "" Then M_main.ini_exe()
        Exit Sub
' Any error above jumps here, and the handler exits without further action.
L90:
        On Error Resume Next
        Exit Sub
    End Sub
    Private Sub B_hz_set_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_hz_set.Click
        '***********************************
        '**************************************************
        '            SETボタンイベント　置換機能
        '　testファイル　003_csv選択　004-2_操作確認
        '**************************************************
        '***********************************
        On Error GoTo L99
        ' Saves the replacement marks for half-width space, full-width space and tab as typed; an
        ' empty box is stored empty, and sw_ini then falls back to ◆, ■ or ▼ at the next load.
        ini_file.puti("hankaku_d", TB_han.Text)                 '半角スペースの置き換え文字
        ini_file.puti("zenkaku_d", TB_zen.Text)                 '全角スペースの置き換え文字
        ini_file.puti("tab_d", TB_tab.Text)                     'タブキーの置き換え文字
        Exit Sub
L99:
        On Error Resume Next
        Exit Sub
    End Sub
    Private Sub B_hz_def_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_hz_def.Click
        '***********************************
        '**************************************************
        '            DEFボタンイベント　置換機能
        '**************************************************
        '***********************************
        On Error GoTo L99
        ' DefaultButton2 makes Cancel the default, so pressing Enter leaves the settings
        ' untouched.
        If MsgBox("設定を初期化します！よろしいですか？", MsgBoxStyle.OkCancel + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "確認") = MsgBoxResult.Cancel Then Exit Sub
        ' These defaults match the fallbacks used in sw_ini.
        TB_han.Text = "◆"                                       '半角スペースの置き換え文字
        TB_zen.Text = "■"                                       '全角スペースの置き換え文字
        TB_tab.Text = "▼"                                       'タブキーの置き換え文字
        ini_file.puti("hankaku_d", TB_han.Text)                 '半角スペースの置き換え文字
        ini_file.puti("zenkaku_d", TB_zen.Text)                 '全角スペースの置き換え文字
        ini_file.puti("tab_d", TB_tab.Text)                     'タブキーの置き換え文字
        Exit Sub
L99:
        On Error Resume Next
        Exit Sub
    End Sub
    Sub odr_ms()
        '***********************************
        '**************************************************
        '            指定文字モードsub
        '　ボタン使用不可とボタン使用可
        '**************************************************
        '***********************************
        On Error GoTo L99
        ' Called at load and from RB_odr_CheckedChanged. The 指定文字 text box and its SET button are
        ' usable only in 指定文字 mode, and selecting that mode saves out_odr_m as 3 here as well.
        If RB_odr.Checked = True Then
            TB_odr.Enabled = True
            B_oo_set.Enabled = True
            ini_file.puti("out_odr_m", 3)                       '指定文字モード選択
        Else
            TB_odr.Enabled = False
            B_oo_set.Enabled = False
        End If
        Exit Sub
L99:
        On Error Resume Next
        Exit Sub
    End Sub
    Sub chikan_m()
        '***********************************
        '**************************************************
        '　置換機能　文字分割モード指定を個別任意指定の場合
        '　　　に表示
        '**************************************************
        '***********************************
        On Error GoTo L99
        ' The replacement display is offered only in the individual mode (RB_spm1): outside it
        ' CB_chikan itself is disabled, and inside it the group, the three text boxes, labels and
        ' buttons follow CB_chikan. For example, spm1 checked with CB_chikan unchecked gives an
        ' enabled CB_chikan with everything else disabled.
        If RB_spm1.Checked = True Then
            CB_chikan.Enabled = True
            If CB_chikan.Checked = True Then
                GB_show.Enabled = True
                TB_han.Enabled = True
                TB_zen.Enabled = True
                TB_tab.Enabled = True
                Label1.Enabled = True
                Label2.Enabled = True
                Label3.Enabled = True
                B_hz_set.Enabled = True
                B_hz_def.Enabled = True
            Else
                GB_show.Enabled = False
                TB_han.Enabled = False
                TB_zen.Enabled = False
                TB_tab.Enabled = False
                Label1.Enabled = False
                Label2.Enabled = False
                Label3.Enabled = False
                B_hz_set.Enabled = False
                B_hz_def.Enabled = False
            End If
        Else
            CB_chikan.Enabled = False
            GB_show.Enabled = False
            TB_han.Enabled = False
            TB_zen.Enabled = False
            TB_tab.Enabled = False
            Label1.Enabled = False
            Label2.Enabled = False
            Label3.Enabled = False
            B_hz_set.Enabled = False
            B_hz_def.Enabled = False
        End If
        Exit Sub
L99:
        On Error Resume Next
        Exit Sub
    End Sub
    Sub sw_ini()
        '***********************************
        '**************************************************
        '            初期スイッチ設定sub
        '**************************************************
        '***********************************
        '*****************************************
        '                       置換機能の文字
        '*****************************************
        On Error GoTo L99
        ' Each key is read from ini_file, and an empty result counts as not set, falling back to
        ' the default in the Else branch. Assigning Checked here raises CheckedChanged, so the
        ' saving handlers above run during load and write these values back.
        Dim ini_txt As String
        ini_txt = ini_file.geti("hankaku_d")                    '半角文字
        If ini_txt <> "" Then
            TB_han.Text = ini_txt
        Else
            TB_han.Text = "◆"
        End If
        ini_txt = ini_file.geti("zenkaku_d")                    '全角文字
        If ini_txt <> "" Then
            TB_zen.Text = ini_txt
        Else
            TB_zen.Text = "■"
        End If
        ini_txt = ini_file.geti("tab_d")                         'タブ文字
        If ini_txt <> "" Then
            TB_tab.Text = ini_txt
        Else
            TB_tab.Text = "▼"
        End If
        '*****************************************
        '                       置換機能ボックス
        '*****************************************
        ini_txt = ini_file.geti("CB_chikan")                    '置換機能CBボックス
        If ini_txt <> "" Then
            ' CType turns the stored text back into a Boolean; text it cannot convert raises an
            ' error that jumps to L99, skipping every setting restored after this point.
            CB_chikan.Checked = CType(ini_txt, Boolean)
        Else
            CB_chikan.Checked = False
        End If
        '*****************************************
        '                           出力ファイルタイプ
        '*****************************************
        ini_txt = ini_file.geti("out_odr_m")                     '出力ファイルタイプ
        If ini_txt <> "" Then
            ' ini_txt is a String matched against Integer cases, so it is converted to a number
            ' for the comparison: "2" selects RB_csv. A number outside 1 to 3 checks nothing and
            ' leaves the designer's choice, while non-numeric text raises an error that jumps to
            ' L99.
            Select Case ini_txt
                Case 1
                    RB_excel.Checked = True
                Case 2
                    ' Checking RB_csv here runs its handler, which tests the 区分後 buttons before
                    ' add is restored below, so it sees their design-time state.
                    RB_csv.Checked = True
                Case 3
                    RB_odr.Checked = True
            End Select
        Else
            RB_excel.Checked = True
        End If
        ini_txt = ini_file.geti("TB_odr")                       '指定文字の内容
        If ini_txt <> "" Then
            TB_odr.Text = ini_txt
        Else
            ' With no stored 指定文字, the separator defaults to a comma.
            TB_odr.Text = ","
        End If
        '*****************************************
        '                       区分モード　　操作選択
        '*****************************************
        ini_txt = ini_file.geti("spm")                           '文字区分け条件方法
        If ini_txt <> "" Then
            ' Same numeric matching as out_odr_m, with RB_spm1 as the default.
            Select Case ini_txt
                Case 1
                    RB_spm1.Checked = True
                Case 2
                    RB_spm2.Checked = True
                Case 3
                    RB_spm3.Checked = True
            End Select
        Else
            RB_spm1.Checked = True
        End If
        ini_txt = ini_file.geti("TB_spmn")                          '操作選択文字数
        If ini_txt <> "" Then
            TB_spmn.Text = ini_txt
        Else
            ' The character count defaults to 1, the lowest value B_spmn_Click accepts.
            TB_spmn.Text = "1"
        End If
        ini_txt = ini_file.geti("TB_spmm")                          '操作選択指定文字
        If ini_txt <> "" Then
            TB_spmm.Text = ini_txt
        Else
            TB_spmm.Text = ""
        End If
        ini_txt = ini_file.geti("spmm")                              '指定文字前後スイッチ
        If ini_txt <> "" Then
            Select Case ini_txt
                Case 1
                    RB_spmmf.Checked = True
                Case 2
                    RB_spmmr.Checked = True
            End Select
        Else
            ' With no stored value, the split falls before the character (spmm 1).
            RB_spmmf.Checked = True
        End If
        '*****************************************
        '                           タイマースイッチ
        '*****************************************
        ini_txt = ini_file.geti("Excel_auto")       'タイマースイッチ
        If ini_txt <> "" Then
            CB_Excel_auto.Checked = CType(ini_txt, Boolean)
        Else
            CB_Excel_auto.Checked = False
        End If
        '*****************************************
        '                       区分後　　操作選択
        '*****************************************
        ini_txt = ini_file.geti("add")                           '区分後データ処理
        ' add is compared as text, unlike the numeric keys above, so only exactly "0", "1" or "2"
        ' match. The output type is already restored, so checking RB_inyoufu here under csv or
        ' 指定文字 output makes its handler show its message and fall back to RB_non. A stored "2"
        ' stays checked, because RB_apo's handler returns early during load.
        If ini_txt <> "" Then
            Select Case ini_txt
                Case "0"
                    RB_non.Checked = True
                Case "1"
                    RB_inyoufu.Checked = True
                Case "2"
                    RB_apo.Checked = True
            End Select
        Else
            RB_non.Checked = True
        End If
        Exit Sub
L99:
        On Error Resume Next
        Exit Sub
    End Sub
#Region "文字区分け条件"

    Private Sub RB_spm1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_spm1.CheckedChanged
        '***********************************
        '**************************************************
        '            スイッチ１選択
        '　testファイル　005_2個別指定　
        '    置換機能を使わないと見づらい為、個別選択される
        '　時に置換機能の設定を表示
        '**************************************************
        '***********************************
        On Error Resume Next
        ' Saves spm 1 only when checked, but chikan_m runs on both events, so the replacement
        ' controls are disabled as soon as another split mode is chosen and become usable again
        ' when this one returns.
        If RB_spm1.Checked = True Then
            ini_file.puti("spm", 1)                              '操作選択初期
        End If
        chikan_m()                                              '置換機能設定
    End Sub
    Private Sub RB_spm2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_spm2.CheckedChanged
        '***********************************
        '**************************************************
        '            スイッチ２選択
        '　testファイル　002-1文字数　005_3文字数
        '**************************************************
        '***********************************
        On Error Resume Next
        ' spm2_put runs on both check and uncheck, so the count box is enabled and disabled in
        ' step with the selection.
        spm2_put()
    End Sub
    Sub spm2_put()
        '***********************************
        '**************************************************
        '            スイッチ２選択
        '　testファイル　002-1文字数　005_3文字数
        '**************************************************
        '***********************************
        On Error GoTo L99
        ' Shared by the handler and form load: the count box and its SET button are usable only in
        ' mode 2, which is also saved as spm 2.
        If RB_spm2.Checked = True Then
            TB_spmn.Enabled = True
            B_spmn.Enabled = True
            ini_file.puti("spm", 2)                              '操作選択初期
        Else
            TB_spmn.Enabled = False
            B_spmn.Enabled = False
        End If
        Exit Sub
L99:
        On Error Resume Next
        Exit Sub
    End Sub
    Private Sub B_spmn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_spmn.Click
        '***********************************
        '**************************************************
        '            SETボタンイベント文字数
        '　testファイル　002_Excel選択
        '**************************************************
        '***********************************
        On Error Resume Next
        ' Values below 1 are raised to 1 before saving; for example, "0" or "-3" becomes "1". Text
        ' that is not a whole number makes Convert.ToInt32 raise an error, On Error Resume Next
        ' moves on, and the text is saved unchanged.
        If Convert.ToInt32(TB_spmn.Text) < 1 Then TB_spmn.Text = "1"
        ini_file.puti("TB_spmn", TB_spmn.Text)                 '指定文字数
    End Sub
    Private Sub RB_spm3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_spm3.CheckedChanged
        '***********************************
        '**************************************************
        '        区分条件　スイッチ３　指定文字
        '　testファイル　002_Excel選択
        '**************************************************
        '***********************************
        On Error Resume Next
        spm3_put()
    End Sub
    Sub spm3_put()
        '***********************************
        '**************************************************
        '            スイッチ３選択　指定文字
        '　testファイル　005-4_指定文字　005-5_文字位置
        '**************************************************
        '***********************************
        On Error Resume Next
        ' In mode 3 the 指定文字 box, its SET button and the before/after choice (RB_spmmf, RB_spmmr,
        ' GroupBox4) become usable and spm 3 is saved; other modes disable them all. Errors here
        ' are passed over line by line rather than ending the sub as in spm2_put.
        If RB_spm3.Checked = True Then
            TB_spmm.Enabled = True
            B_spmm.Enabled = True
            RB_spmmf.Enabled = True
            RB_spmmr.Enabled = True
            GroupBox4.Enabled = True
            ini_file.puti("spm", 3)                              '操作選択初期
        Else
            TB_spmm.Enabled = False
            B_spmm.Enabled = False
            RB_spmmf.Enabled = False
            RB_spmmr.Enabled = False
            GroupBox4.Enabled = False
        End If
    End Sub
    Private Sub B_spmm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_spmm.Click
        '***********************************
        '**************************************************
        '        区分条件　スイッチ３　指定文字SETボタン
        '　testファイル　005-4_指定文字　
        '**************************************************
        '***********************************
        On Error Resume Next
        ' Saved as typed; an empty value is restored as empty by sw_ini.
        ini_file.puti("TB_spmm", TB_spmm.Text)                  '指定文字指定区分けスイッチ
    End Sub
    Private Sub RB_spmmf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_spmmf.CheckedChanged
        '***********************************
        '**************************************************
        '   区分条件　スイッチ３　指定文字　より前
        '　testファイル　005_初期確認
        '**************************************************
        '***********************************
        On Error Resume Next
        ' Only the newly checked button writes, so spmm holds 1 for "before" and 2 for "after".
        If RB_spmmf.Checked = True Then
            ini_file.puti("spmm", 1)                        '指定文字より前
        End If
    End Sub
    Private Sub RB_spmmr_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_spmmr.CheckedChanged
        '***********************************
        '**************************************************
        '  区分条件　スイッチ３　指定文字　より後
        '　testファイル　005_初期確認
        '**************************************************
        '***********************************
        On Error Resume Next
        If RB_spmmr.Checked = True Then
            ini_file.puti("spmm", 2)                        '指定文字より後
        End If
    End Sub
#End Region
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        '***********************************
        '**************************************************
        '            区分実行ボタン　個別指定
        '**************************************************
        '***********************************
        On Error Resume Next
        ' B_close is reset first so it reads とじる again. Clearing set_show and checking RB_spm1,
        ' whose handler saves spm 1, set up the individual mode before F_main is shown. Opacity 0
        ' makes this form invisible while it stays open.
        B_CLOSE_RET()                                       'B_closeボタン
        set_show = False
        RB_spm1.Checked = True                              '個別選択
        F_main.Show()
        Me.Opacity = 0
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        '***********************************
        '**************************************************
        '            区分実行ボタン　文字数
        '　testファイル　005_3_文字数選択　005_4指定文字選択
        '　　005_5文字位置選択
        '          006_3文字数
        '**************************************************
        '***********************************
        On Error Resume Next
        ' Splits by character count: RB_spm2 is checked before the run, so its handler stores spm
        ' 2 before sep_exe(1) runs. Then B_close turns into a green 終了 button and the completion
        ' message is shown.
        B_CLOSE_RET()                                               'B_closeボタン
        M_main.set_show = False
        RB_spm2.Checked = True
        sep_exe(1)                                                  '区分処理実行1外5区分どれか
        B_close.Text = "終了"
        B_close.BackColor = Color.Green
        ' All message fields are assigned right before Exact_msgbox, overwriting whatever an
        ' earlier message left in them; the button names are cleared and one button is requested.
        Exact_mbs = True                                                      '厳密なメッセージボックス
        Etitle_n = ""                                                   'メッセージタイトル
        Eb_num = 1                                                      'メッセージボタンの数
        Eb_n1 = ""                                                     'メッセージボタンの名前１
        Eb_n2 = ""                                                      'メッセージボタンの名前２
        Eb_n3 = ""
        Emsg_t = "分割処理終了しました。" & vbCrLf & "結果をクリップボードに入れました。"   'メッセージ本文
        Exact_msgbox()                                                  '実行
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        '***********************************
        '**************************************************
        '        　　区分実行ボタン　指定文字
        '　testファイル　006_4指定文字
        '**************************************************
        '***********************************
        On Error Resume Next
        B_CLOSE_RET()                                               'B_closeボタン
        M_main.set_show = False
        ' Same sequence as Button2 for 指定文字 splitting: checking RB_spm3 saves spm 3, and sep_exe
        ' is called with 2.
        RB_spm3.Checked = True
        sep_exe(2)
        B_close.Text = "終了"
        B_close.BackColor = Color.Green
        Exact_mbs = True                                                      '厳密なメッセージボックス
        Etitle_n = ""                                                   'メッセージタイトル
        Eb_num = 1                                                      'メッセージボタンの数
        Eb_n1 = ""                                                     'メッセージボタンの名前１
        Eb_n2 = ""                                                      'メッセージボタンの名前２
        Eb_n3 = ""
        Emsg_t = "分割処理終了しました。" & vbCrLf & "結果をクリップボードに入れました。"   'メッセージ本文
        Exact_msgbox()                                                  '実行
    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        '***********************************
        '**************************************************
        '        　　区分実行ボタン　文字結合
        '　testファイル　007_2文字結合
        '**************************************************
        '***********************************
        On Error Resume Next
        B_CLOSE_RET()                                               'B_closeボタン
        M_main.set_show = False
        ' Joining calls marge_exe(2) without touching the split mode, and it shows no completion
        ' message, only the 終了 marking of B_close.
        marge_exe(2)
        B_close.Text = "終了"
        B_close.BackColor = Color.Green
    End Sub
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        '***********************************
        '**************************************************
        '        　　区分実行ボタン　文字結合
        '　testファイル　007_2文字結合
        '**************************************************
        '***********************************
        On Error Resume Next
        B_CLOSE_RET()                                               'B_closeボタン
        M_main.set_show = False
        ' Same as Button5, but with marge_exe(1).
        marge_exe(1)
        B_close.Text = "終了"
        B_close.BackColor = Color.Green
    End Sub
    Private Sub F_set_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseLeave
        '***********************************
        '**************************************************
        '       Excel自動処理にて、マウスが外に出たら
        ' 　　　　　　EXCELをアクティブ
        '　testファイル　009_自動
        '**************************************************
        '***********************************
        On Error Resume Next
        ' Only while Excel auto processing is on, leaving the form calls app_active with "EXCEL",
        ' so focus returns to Excel instead of staying here.
        If CB_Excel_auto.Checked = True Then
            app_active("EXCEL")
        End If
    End Sub
    Private Sub F_set_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        '***********************************
        '**************************************************
        '       マウスが来たらこのウィンドウをアクティブ
        '**************************************************
        '***********************************
        On Error Resume Next
        ' Any mouse movement over the form activates it; together with MouseLeave, focus follows
        ' the pointer when Excel auto processing is on.
        Activate()
    End Sub
    Sub excel_cv()
        '***********************************
        '**************************************************
        '       Excel自動処理にて、クリップボードへのアップ
        ' 　　　　　　EXCELをアクティブ
        '　testファイル　009_自動
        '**************************************************
        '***********************************
        On Error Resume Next
        ' app_active comes before put_cv, so Excel is brought forward before the result is put on
        ' the clipboard.
        app_active("EXCEL")
        put_cv()                                        '処理結果をクリップボードへ
    End Sub
    Private Sub CB_Excel_auto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Excel_auto.CheckedChanged
        '***********************************
        '**************************************************
        '                Excel自動処理
        '　testファイル　009_自動
        'Excelの選択されているセルに直張りする
        '文字分割の結果　　に限定
        '**************************************************
        '***********************************
        On Error GoTo L90
        ' During load the state is only restored: no prompt and no save.
        If Not ini_f Then
            If CB_Excel_auto.Checked = True Then
                Dim msgtitle As String                              '確認メッセージ
                msgtitle = "注意！　Excel自動処理とは！" & vbCrLf _
                           & "処理結果を自動的にExcelの現在選択されているセルに貼付します。" & vbCrLf _
                           & "有効にしてよろしいですか？"
                ' DefaultButton2 makes Cancel the default. Cancelling unchecks the box, which
                ' re-enters this handler with Checked False; that nested call saves False, and
                ' this call saves it again below.
                If MsgBox(msgtitle, MsgBoxStyle.OkCancel + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "確認") = MsgBoxResult.Cancel Then
                    CB_Excel_auto.Checked = False                   'キャンセルを選択されたらチェックをオフ
                Else
                    MsgBox("間違って張り付いた場合は、Excelの通常操作の元に戻すを行って下さい。")
                End If
            End If
            ' Saved after the prompt, so a cancelled activation is stored as False; unchecking is
            ' saved with no prompt at all.
            ini_file.puti("Excel_auto", CB_Excel_auto.Checked)
        End If
        Exit Sub
L90:
        On Error Resume Next
        Exit Sub
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '***********************************
        '**************************************************
        '                       　　helpボタン
        '**************************************************
        '***********************************
        On Error Resume Next
        F_help.Show()
    End Sub
    ''' <summary>
    ''' The body is empty, so moving over B_close does not activate the form, unlike the run buttons
    ''' below.
    ''' </summary>
    Private Sub B_close_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles B_close.MouseMove
        '***********************************
        '**************************************************
        '　　　　　　　このフォームのアクティブ化
        '  但し、自動処理選択時は、このフォームのアクティブ化
        '　は、Excel処理を遅らせる為なし
        '**************************************************
        '***********************************
    End Sub
    Private Sub B_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_close.Click
        '***********************************
        '**************************************************
        '       メイン画面がある場合は、メイン画面へ戻る
        '**************************************************
        '***********************************
        On Error Resume Next                                    'エラーの場合次の行
        ' set_show decides how closing works: when True the user may go back to F_main; otherwise
        ' End stops the whole application at once, without raising form closing events.
        If set_show = True Then
            ' Cancel is the default button and ends the application; OK selects RB_spm1, shows
            ' F_main and hides this form with Opacity 0, as Button9 does.
            If MsgBox("文字分割を引き続き処理しますか？（キャンセル　は全終了です。）", MsgBoxStyle.OkCancel + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "確認") = MsgBoxResult.Cancel Then
                End
            Else
                RB_spm1.Checked = True
                F_main.Show()
                Me.Opacity = 0
            End If
        Else
            End
        End If
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        '***********************************
        '**************************************************
        '           クリップボードの表示
        '**************************************************
        '***********************************
        On Error Resume Next
        ' Clipboard.GetText returns an empty string when the clipboard holds no text, so non-text
        ' content also shows the "nothing on the clipboard" message.
        If Clipboard.GetText <> "" Then
            L_cbnow.Text = Clipboard.GetText
        Else
            L_cbnow.Text = "クリップボードに何もありません。"
        End If
    End Sub
    Sub B_CLOSE_RET()
        '***********************************
        '**************************************************
        '           Bclose ボタンを元へ戻す
        '**************************************************
        '***********************************
        B_close.Text = "とじる"
        ' Each run button calls this before working, so B_close reads とじる in the system colour
        ' until the run finishes and marks it 終了.
        B_close.BackColor = SystemColors.Control
    End Sub

    ''' <summary>
    ''' Brings the form to the front when the pointer reaches Button2; the other run buttons and
    ''' GroupBox5 do the same below.
    ''' </summary>
    Private Sub Button2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button2.MouseMove
        '***********************************
        '**************************************************
        '               マウスが来たらフォームをアクティブ
        '**************************************************
        '***********************************
        Activate()
    End Sub
    Private Sub Button4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button4.MouseMove
        '***********************************
        '**************************************************
        '               マウスが来たらフォームをアクティブ
        '**************************************************
        '***********************************
        Activate()
    End Sub
    Private Sub Button5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button5.MouseMove
        '***********************************
        '**************************************************
        '               マウスが来たらフォームをアクティブ
        '**************************************************
        '***********************************
        Activate()
    End Sub
    Private Sub Button6_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button6.MouseMove
        '***********************************
        '**************************************************
        '               マウスが来たらフォームをアクティブ
        '**************************************************
        '***********************************
        Activate()
    End Sub
    Private Sub Button9_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button9.MouseMove
        '***********************************
        '**************************************************
        '               マウスが来たらフォームをアクティブ
        '**************************************************
        '***********************************
        Activate()
    End Sub
    Private Sub GroupBox5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox5.MouseMove
        '***********************************
        '**************************************************
        '               マウスが来たらフォームをアクティブ
        '**************************************************
        '***********************************
        Activate()
    End Sub
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        '***********************************
        '**************************************************
        '          個別任意指定の解説表示
        '**************************************************
        '***********************************
        Exact_mbs = True                                              '厳密なメッセージボックス
        ' Only the title, button count and text are set here; the button-name fields keep whatever
        ' an earlier message assigned.
        Etitle_n = "MSG"                                    'メッセージタイトル
        Eb_num = 1                                                  'ボタン数
        Emsg_t = "【文字分割の個別任意指定モード】" & vbLf _
                 & "文字列にスペース、タブ等が入ってる場合に" _
                 & "区切り指定をマウスで行う時。" & vbLf _
                 & "これらを別の置き換え文字で表示した方が" _
                 & "より指定しやすくなります。"                  'メッセージ本文
        Exact_msgbox()
    End Sub
End Class
