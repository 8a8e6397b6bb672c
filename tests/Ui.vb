''' <summary>
''' Drives the real forms from a test: pumps their messages, raises the mouse events a user's
''' pointer raises, and answers the modal boxes a job opens.
''' </summary>
Module Ui
    ''' <summary>
    ''' The programs keep their settings beside the entry program, the console runner in the
    ''' build's own folder.
    ''' </summary>
    Public ReadOnly IniPath As String = IO.Path.Combine(Application.StartupPath, Reflection.Assembly.GetEntryAssembly().GetName().Name & ".ini")

    ''' <summary>Closes every form, removes the settings and clears the clipboard.</summary>
    Sub Reset()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            f.Dispose()
        Next
        IO.File.Delete(IniPath)
        Clipboard.Clear()
    End Sub

    Sub Pump(ByVal ms As Integer)
        Dim watch As Diagnostics.Stopwatch = Diagnostics.Stopwatch.StartNew()
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While watch.ElapsedMilliseconds < ms
    End Sub

    Function Open(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) Not f.IsDisposed)
    End Function

    ''' <summary>Raises OnMouseMove, OnMouseUp ... of a control, as the pointer does.</summary>
    Sub Mouse(ByVal c As Control, ByVal onEvent As String, ByVal button As MouseButtons)
        GetType(Control).GetMethod(onEvent, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {New MouseEventArgs(button, 1, 2, 2, 0)})
        Pump(100)
    End Sub

    ''' <summary>
    ''' Runs the action and answers each modal box it opens with the next reply: the caption of the
    ''' button to press, or "text|caption" to type the text first. Returns the title and the texts
    ''' of each box, one string a box.
    ''' </summary>
    Function Answer(ByVal action As Action, ByVal ParamArray replies() As String) As List(Of String)
        Dim left As New Queue(Of String)(replies)
        Dim shown As New List(Of String)
        Dim seen As New HashSet(Of Form)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                    If f.Modal AndAlso f.Visible AndAlso seen.Add(f) Then
                        shown.Add(f.Text & "|" & String.Join("|", Texts(f)))
                        Dim reply() As String = If(left.Count > 0, left.Dequeue(), "").Split("|"c)
                        If reply.Length = 2 Then Controls(f).OfType(Of TextBox)().First().Text = reply(0)
                        Dim pressed As Button = Controls(f).OfType(Of Button)().FirstOrDefault(Function(b) b.Text = reply.Last())
                        If pressed Is Nothing Then f.Close() Else pressed.PerformClick()
                    End If
                Next
            End Sub
        timer.Start()
        Try
            action()
            Pump(200)
        Finally
            timer.Dispose()
        End Try
        Return shown
    End Function

    Private Function Controls(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(Controls(x)))
    End Function

    ''' <summary>The texts of the box's controls, and its own string fields for a painted message.</summary>
    Private Function Texts(ByVal f As Form) As IEnumerable(Of String)
        Dim fields = f.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Where(Function(x) x.FieldType Is GetType(String))
        Return Controls(f).Select(Function(c) c.Text).Concat(fields.Select(Function(x) CStr(x.GetValue(f))))
    End Function
End Module
