''' <summary>
''' TextJS's jobs, run through F_set's default instance as M_main.main starts it, with text put on
''' the clipboard first.
''' </summary>
Public Class TextJSTests
    Implements IDisposable

    ''' <summary>
    ''' Joins the lines put on the clipboard.
    ''' </summary>
    Private ReadOnly NL As String = Environment.NewLine
    ''' <summary>
    ''' F_set's default instance; once it is disposed, reading it again from My.Forms gives a new
    ''' form, which the restart test relies on.
    ''' </summary>
    Private fset As F_set

    ''' <summary>
    ''' Each test opens F_set over a fresh settings file and an empty clipboard.
    ''' </summary>
    Public Sub New()
        Reset()
        fset = Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Reset()
    End Sub

    ''' <summary>
    ''' Shows the default instance as the program's start does, then pumps 300 ms so its Load has
    ''' run.
    ''' </summary>
    Private Function Start() As F_set
        Dim f As F_set = Text_JS.My.MyProject.Forms.F_set
        f.Show()
        Pump(300)
        Return f
    End Function

    ''' <summary>Puts the text on the clipboard, presses the button and closes its message.</summary>
    Private Function Run(ByVal text As String, ByVal button As Button) As String
        ' Each job here must open exactly one box, closed with OK; the clipboard the job leaves is
        ' returned.
        Clipboard.SetText(text)
        Assert.Single(Answer(AddressOf button.PerformClick, "OK"))
        Return Clipboard.GetText()
    End Function

    ''' <summary>
    ''' Choosing csv while 引用符 is on forces 無処理 through a box; the choices are stored as out_odr_m
    ''' 2, spm 2 and TB_spmn 3, and a new instance shows them again.
    ''' </summary>
    <Fact>
    Public Sub ChangedOptionsAreWrittenAndShownAtTheNextStart()
        fset.RB_inyoufu.PerformClick()
        Assert.Contains("無処理を強制選択します。", Assert.Single(Answer(AddressOf fset.RB_csv.PerformClick, "OK")))
        fset.RB_spm2.PerformClick()
        fset.TB_spmn.Text = "3"
        fset.B_spmn.PerformClick()
        Assert.Equal("2 2 3", String.Join(" ", ini_file.geti("out_odr_m"), ini_file.geti("spm"), ini_file.geti("TB_spmn")))

        ' Disposing lets the default instance be rebuilt, so Load reads the stored options again.
        fset.Dispose()
        fset = Start()
        Assert.True(fset.RB_csv.Checked)
        Assert.True(fset.RB_spm2.Checked)
        Assert.Equal("3", fset.TB_spmn.Text)
    End Sub

    ''' <summary>
    ''' With count 3, ABCDEF becomes ABC, tab, DEF; the result begins with a line break, and the
    ''' close button then reads 終了.
    ''' </summary>
    <Fact>
    Public Sub CountSplitPutsEachLineSplitAfterTheCountOnTheClipboard()
        Clipboard.SetText("ABCDEF" & NL & "GHIJKL")
        fset.TB_spmn.Text = "3"
        Dim shown As List(Of String) = Answer(AddressOf fset.Button2.PerformClick, "OK")
        Assert.Contains("分割処理終了しました。", Assert.Single(shown))
        Assert.Equal(NL & "ABC" & vbTab & "DEF" & NL & "GHI" & vbTab & "JKL", Clipboard.GetText())
        Assert.Equal("終了", fset.B_close.Text)

        ' A line with fewer characters than the count than keeps them all before the tab, an empty
        ' line gives a lone tab, and EF gets an empty after-part.
        Assert.Equal(NL & "ABC" & vbTab & "D" & NL & vbTab & NL & "EF" & vbTab, Run("ABCD" & NL & NL & "EF", fset.Button2))
        ' 1500 four-digit lines, 1000 to 2499, must each come back split after three digits and in
        ' order, e.g. 1000 as 100, tab, 0.
        Dim many As IEnumerable(Of String) = Enumerable.Range(1000, 1500).Select(Function(n) CStr(n))
        Assert.Equal(NL & String.Join(NL, many.Select(Function(x) x.Insert(3, vbTab))), Run(String.Join(NL, many), fset.Button2))
    End Sub

    ''' <summary>
    ''' Count 3 splits 001234 into 001 and 234: 指定文字 joins the halves with /, csv quotes both and
    ''' joins with a comma, the apostrophe goes only before the digit halves here, and quoting wraps
    ''' every half.
    ''' </summary>
    <Fact>
    Public Sub OutputTypeAndPostProcessingShapeEachRow()
        Dim lines As String = "001234" & NL & "あいう　えお"
        fset.TB_spmn.Text = "3"
        fset.RB_odr.PerformClick()
        fset.TB_odr.Text = "/"
        Assert.Equal(NL & "001/234" & NL & "あいう/　えお", Run(lines, fset.Button2))
        fset.RB_csv.PerformClick()
        Assert.Equal(NL & """001"",""234""" & NL & """あいう"",""　えお""", Run(lines, fset.Button2))
        fset.RB_excel.PerformClick()
        fset.RB_apo.PerformClick()
        Assert.Equal(NL & "'001" & vbTab & "'234" & NL & "あいう" & vbTab & "　えお", Run(lines, fset.Button2))
        fset.RB_inyoufu.PerformClick()
        Assert.Equal(NL & """001""" & vbTab & """234""" & NL & """あいう""" & vbTab & """　えお""", Run(lines, fset.Button2))
    End Sub

    ''' <summary>
    ''' The first comma decides the cut: by default it starts the after-part, with RB_spmmr it ends
    ''' the before-part, and a line without one gets an empty after-part.
    ''' </summary>
    <Fact>
    Public Sub DelimiterSplitCutsAtTheFirstMatchBeforeOrAfterIt()
        Dim lines As String = "AB,CD,E" & NL & "XYZ"
        fset.RB_spm3.PerformClick()
        fset.TB_spmm.Text = ","
        Assert.Equal(NL & "AB" & vbTab & ",CD,E" & NL & "XYZ" & vbTab, Run(lines, fset.Button4))
        fset.RB_spmmr.PerformClick()
        Assert.Equal(NL & "AB," & vbTab & "CD,E" & NL & "XYZ" & vbTab, Run(lines, fset.Button4))
    End Sub

    ''' <summary>
    ''' Both the tabs and the CRLFs are dropped, leaving abcd; the single box mentions pasting into
    ''' Excel.
    ''' </summary>
    <Fact>
    Public Sub JoinAllRemovesTabsAndLineBreaksAfterItsMessage()
        Clipboard.SetText("a" & vbTab & "b" & vbCrLf & "c" & vbTab & "d")
        Dim shown As List(Of String) = Answer(AddressOf fset.Button5.PerformClick, "OK")
        Assert.Contains("Excelに貼付可能です", Assert.Single(shown))
        Assert.Equal("abcd", Clipboard.GetText())
    End Sub

    ''' <summary>
    ''' Only the tabs are dropped; the CRLF between the lines stays.
    ''' </summary>
    <Fact>
    Public Sub JoinLinesRemovesTabsAndKeepsLineBreaks()
        Assert.Equal("ab" & vbCrLf & "cd", Run("a" & vbTab & "b" & vbCrLf & "c" & vbTab & "d", fset.Button6))
    End Sub

    <Fact>
    Public Sub MouseSplitListsPrefixesAndSplitsWherePicked()
        fset.CB_chikan.Checked = True
        Clipboard.SetText("ab　cd" & NL & "ef")
        fset.Button9.PerformClick()
        Pump(300)
        Dim fm As F_main = Open(Of F_main)()
        Assert.Equal({"a", "ab", "ab■", "ab■c", "ab■cd"}, fm.LB_main.Items.Cast(Of String)())

        fm.LB_main.SelectedIndex = 1
        Pump(100)
        Assert.Equal("ab" & vbTab & "　cd", Clipboard.GetText())
        Assert.Equal("ab　　cd", fm.L_f.Text & "　" & fm.L_b.Text)
        Assert.Equal({"e", "ef"}, fm.LB_main.Items.Cast(Of String)())

        ' A right-button release adds the rest of the line whole after a CRLF, and since ef was
        ' the last line, the close button reads 終了.
        Mouse(fm.LB_main, "OnMouseUp", MouseButtons.Right)
        Assert.Equal("ab" & vbTab & "　cd" & vbCrLf & "ef", Clipboard.GetText())
        Assert.Equal("終了", fm.B_close.Text)
    End Sub

    ''' <summary>
    ''' Moving the pointer over B_reread reads the clipboard again, so the list holds the prefixes
    ''' of xy.
    ''' </summary>
    <Fact>
    Public Sub MouseSplitFormRereadsMaximisesAndGoesBackToTheSettings()
        Clipboard.SetText("abc")
        fset.Button9.PerformClick()
        Pump(300)
        Dim fm As F_main = Open(Of F_main)()
        Clipboard.SetText("xy")
        Mouse(fm.B_reread, "OnMouseMove", MouseButtons.None)
        Assert.Equal({"x", "xy"}, fm.LB_main.Items.Cast(Of String)())
        ' The window manager that the tests run under sizes a maximised form to the screen.
        fm.B_max.PerformClick()
        Pump(500)
        Assert.True(fm.Width >= Screen.PrimaryScreen.WorkingArea.Width)

        ' The real pointer: its queued moves still reach the form after B_set has closed it.
        Cursor.Position = fm.B_set.PointToScreen(New Drawing.Point(5, 5))
        Pump(500)
        ' Moving the pointer away afterwards leaves F_main disposed while F_set stays open.
        Cursor.Position = New Drawing.Point(Screen.PrimaryScreen.Bounds.Right - 1, Screen.PrimaryScreen.Bounds.Bottom - 1)
        Pump(300)
        Assert.True(fm.IsDisposed)
        Assert.False(fset.IsDisposed)

        ' Closing F_set then asks whether to go on splitting, and OK opens F_main again.
        Dim shown As List(Of String) = Answer(AddressOf fset.B_close.PerformClick, "OK")
        Assert.Contains("文字分割を引き続き処理しますか？", Assert.Single(shown))
        Assert.NotNull(Open(Of F_main)())
    End Sub

    ''' <summary>
    ''' Button3's explanation comes as a box titled MSG; Button1 opens F_help, and checking RB_apo
    ''' opens the apostrophe note and stores add as 2.
    ''' </summary>
    <Fact>
    Public Sub HelpAndExplanationsOpen()
        Dim shown As List(Of String) = Answer(AddressOf fset.Button3.PerformClick, "OK")
        Assert.StartsWith("MSG|", Assert.Single(shown))
        Assert.Contains("【文字分割の個別任意指定モード】", shown(0))
        fset.Button1.PerformClick()
        Assert.NotNull(Open(Of F_help)())
        fset.RB_apo.PerformClick()
        Assert.NotNull(Open(Of F_apo_excel_help)())
        Assert.Equal("2", ini_file.geti("add"))
    End Sub

    ''' <summary>
    ''' An empty clipboard shows its own message instead of text.
    ''' </summary>
    <Fact>
    Public Sub ClipboardTextIsShownEachSecond()
        Clipboard.SetText("hello")
        Pump(1200)
        Assert.Equal("hello", fset.L_cbnow.Text)
        Clipboard.Clear()
        Pump(1200)
        Assert.Equal("クリップボードに何もありません。", fset.L_cbnow.Text)
    End Sub

    ''' <summary>
    ''' An empty clipboard gives the no-text box yet still opens F_main; a count of 0 is raised to
    ''' 1, both in the box and in the INI.
    ''' </summary>
    <Fact>
    Public Sub MistakesTheCodeChecksAreHarmless()
        ' Under Mono, F_main's Load runs twice (setting ShowInTaskbar makes a new window), and so
        ' does its message.
        Dim shown As List(Of String) = Answer(AddressOf fset.Button9.PerformClick, "OK", "OK")
        Assert.Contains("クリップボードに表示出来る文字がありません。", shown(0))
        Assert.NotNull(Open(Of F_main)())

        fset.RB_spm2.PerformClick()
        fset.TB_spmn.Text = "0"
        fset.B_spmn.PerformClick()
        Assert.Equal("1", fset.TB_spmn.Text)
        Assert.Equal("1", ini_file.geti("TB_spmn"))
    End Sub
End Class
