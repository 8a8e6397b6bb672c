''' <summary>
''' pageno's jobs, run through F_pagenovb as the program starts it, with page numbers on the
''' clipboard and records in the INI file beside the program.
''' </summary>
Public Class PagenoTests
    Implements IDisposable

    ''' <summary>
    ''' The value a deleted record's INI entry is overwritten with; the form leaves such records out
    ''' of LB_dt, as the first and the delete tests check.
    ''' </summary>
    Private Const Deleted As String = "*tabledatadelete*"
    ''' <summary>
    ''' Joins the page-number lines that are put on the clipboard.
    ''' </summary>
    Private ReadOnly NL As String = Environment.NewLine
    ''' <summary>
    ''' Made anew by Start in each test; Reset disposes it afterwards through Application.OpenForms.
    ''' </summary>
    Private form As Brarovex.F_pagenovb

    ''' <summary>
    ''' Each test starts with no settings file, no open forms and an empty clipboard.
    ''' </summary>
    Public Sub New()
        Reset()
    End Sub

    ''' <summary>
    ''' Clears everything again, so one test leaves nothing behind for the next.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Reset()
    End Sub

    ''' <summary>
    ''' The tests write their INI records before calling this, because the list they check is
    ''' already there once the form has shown; the 300 ms pump lets showing finish.
    ''' </summary>
    Private Sub Start()
        form = New Brarovex.F_pagenovb()
        form.Show()
        Pump(300)
    End Sub

    ''' <summary>
    ''' LB_dt entries in list order, each shaped like 【前】【1】.
    ''' </summary>
    Private Function Items() As String()
        Return form.LB_dt.Items.Cast(Of String)().ToArray()
    End Function

    ''' <summary>Presses 実行 with the page numbers on the clipboard, answering the boxes it opens.</summary>
    Private Function Run(ByVal pages As String, ByVal ParamArray replies() As String) As List(Of String)
        ' An empty string clears the clipboard so the no-data box can be reached; Answer presses
        ' Button1 (実行) and gives each box the next reply in order.
        If pages = "" Then Clipboard.Clear() Else Clipboard.SetText(pages)
        Return Answer(AddressOf form.Button1.PerformClick, replies)
    End Function

    ''' <summary>
    ''' Key 10000 is the first record read, 10001 holds the marker and is skipped, and the
    ''' fifteen-character name is listed cut to its first ten.
    ''' </summary>
    <Fact>
    Public Sub StartListsTheSavedRecordsLeavingOutDeletedOnes()
        ini_file.putt(10000, "第一章,1-3_5")
        ini_file.putt(10001, Deleted)
        ini_file.putt(10002, "あいうえおかきくけこさしすせそ,1_2")
        Start()
        Assert.Equal({"【第一章】【1-3_5】", "【あいうえおかきくけこ】【1_2】"}, Items())
    End Sub

    ''' <summary>
    ''' Unsorted 5,1,2,3 gives 1-3,5: the run 1,2,3 is joined with the mode's sign and 5 stays
    ''' alone; OK closes the done box and No refuses saving.
    ''' </summary>
    <Fact>
    Public Sub RunPutsTheRangesOrCommasOnTheClipboard()
        Start()
        Dim pages As String = "5" & NL & "1" & NL & "2" & NL & "3"
        Dim shown As List(Of String) = Run(pages, "OK", "No")
        Assert.Contains("結果をｸﾘｯﾌﾟﾎﾞｰﾄﾞに入れました。", shown(0))
        Assert.Contains("結果を保存しますか？", shown(1))
        Assert.Equal("1-3,5", Clipboard.GetText())
        form.RB_matome1.PerformClick()
        Run(pages, "OK", "No")
        Assert.Equal("1～3,5", Clipboard.GetText())
        form.RB_bara.PerformClick()
        Run(pages, "OK", "No")
        Assert.Equal("1,2,3,5", Clipboard.GetText())
    End Sub

    ''' <summary>
    ''' A non-number, a repeated number and an empty clipboard each open a single box; after the
    ''' repeat, the clipboard still holds the input.
    ''' </summary>
    <Fact>
    Public Sub RunRefusesWhatIsNotAListOfPages()
        Start()
        Assert.Contains("【a】　は、数値ではありません。", Assert.Single(Run("1" & NL & "a", "OK")))
        Assert.Contains("【2】　は、同一数値が二個以上あります。", Assert.Single(Run("2" & NL & "2", "OK")))
        Assert.Equal("2" & NL & "2", Clipboard.GetText())
        Assert.Contains("クリップボードにデータがありません。", Assert.Single(Run("", "OK")))
    End Sub

    ''' <summary>
    ''' The result goes to 10001, right after the one record, with its comma stored as an
    ''' underscore; the fourth box confirms the save.
    ''' </summary>
    <Fact>
    Public Sub SaveAddsTheResultAfterTheLastRecord()
        ini_file.putt(10000, "前,1")
        Start()
        Dim shown As List(Of String) = Run("3" & NL & "1" & NL & "2" & NL & "5", "OK", "Yes", "第一章|OK", "OK")
        Assert.Contains("【第一章】【1-3_5】として保存しました。", shown(3))
        Assert.Equal("第一章,1-3_5", ini_file.gett(10001))
        Assert.Equal({"【前】【1】", "【第一章】【1-3_5】"}, Items())
    End Sub

    ''' <summary>
    ''' An empty name saves nothing and leaves 10001 empty; a name in use asks again, Yes lets a new
    ''' name be typed, and that one is stored.
    ''' </summary>
    <Fact>
    Public Sub SaveTakesNoEmptyNameAndAsksAgainForANameInUse()
        ini_file.putt(10000, "前,1")
        Start()
        Assert.Contains("保存しません。", Run("1", "OK", "Yes", "|OK", "OK")(3))
        Assert.Equal("", ini_file.gett(10001))
        Dim shown As List(Of String) = Run("1", "OK", "Yes", "前|OK", "Yes", "次|OK", "OK")
        Assert.Contains("この名前は既に使用されています。", shown(3))
        Assert.Equal("次,1", ini_file.gett(10001))

        ' A name holding a comma is saved and listed whole; refusing the repeat with No saves
        ' nothing, and copying entry 2 still returns its data 2.
        Run("2", "OK", "Yes", "上,下|OK", "OK")
        Assert.Equal("【上,下】【2】", Items().Last())
        Assert.Contains("この名前は既に使用されています。", Run("3", "OK", "Yes", "上,下|OK", "No")(3))
        form.LB_dt.SelectedIndex = 2
        Answer(AddressOf form.B_cbout.PerformClick, "OK")
        Assert.Equal("2", Clipboard.GetText())
    End Sub

    ''' <summary>
    ''' With nothing selected, the copy asks for a selection; with entry 0, the stored underscore
    ''' comes back as a comma.
    ''' </summary>
    <Fact>
    Public Sub CopyPutsTheSelectedDataBackWithItsCommas()
        ini_file.putt(10000, "第一章,1-3_5")
        Start()
        Assert.Contains("クリップボードへコピーする項目を選択して下さい。", Assert.Single(Answer(AddressOf form.B_cbout.PerformClick, "OK")))
        form.LB_dt.SelectedIndex = 0
        Assert.Contains("クリップボードに入れました。", Assert.Single(Answer(AddressOf form.B_cbout.PerformClick, "OK")))
        Assert.Equal("1-3,5", Clipboard.GetText())
    End Sub

    ''' <summary>
    ''' No keeps B,2 in the INI; Yes overwrites it with the marker, and the list then holds only A.
    ''' </summary>
    <Fact>
    Public Sub DeleteMarksTheSelectedRecordOnlyWhenConfirmed()
        ini_file.putt(10000, "A,1")
        ini_file.putt(10001, "B,2")
        Start()
        Assert.Contains("削除する項目を選択して下さい。", Assert.Single(Answer(AddressOf form.B_dtdel.PerformClick, "OK")))
        form.LB_dt.SelectedIndex = 1
        Assert.Contains("【B】【2】を削除しますか？", Assert.Single(Answer(AddressOf form.B_dtdel.PerformClick, "No")))
        Assert.Equal("B,2", ini_file.gett(10001))
        form.LB_dt.SelectedIndex = 1
        Answer(AddressOf form.B_dtdel.PerformClick, "Yes")
        Assert.Equal(Deleted, ini_file.gett(10001))
        Assert.Equal({"【A】【1】"}, Items())
    End Sub

    ''' <summary>
    ''' Waiting 1.2 s lets L_cb pick up the new clipboard text.
    ''' </summary>
    <Fact>
    Public Sub ClipboardTextIsShownEachSecond()
        Start()
        Clipboard.SetText("7" & NL & "8")
        Pump(1200)
        Assert.Equal("7" & NL & "8", form.L_cb.Text)
    End Sub

    ''' <summary>
    ''' Button2 opens F_help, which is then found among the open forms.
    ''' </summary>
    <Fact>
    Public Sub HelpOpens()
        Start()
        form.Button2.PerformClick()
        Assert.NotNull(Open(Of Brarovex.F_help)())
    End Sub
End Class
