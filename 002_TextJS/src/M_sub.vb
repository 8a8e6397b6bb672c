Option Strict Off
Option Explicit On

Module M_sub


    ''' <summary>
    ''' ex_n 1 strips a trailing "\", as in "C:\tmp\" to "C:\tmp"; ex_n 2 adds one; other values
    ''' return the path unchanged. chk_y tells whether the input ended in "\".
    ''' </summary>
    Public Function path_chk(ByVal path As String, ByVal ex_n As Integer, ByRef chk_f As Boolean, ByRef chk_y As Boolean)

        'パスの終端に［\］がある場合は除去した文字列を返します。
        On Error GoTo L0
        Dim path_work As String
        path_chk = path
        If Right(path, 1) = "\" Then
            chk_y = True
            If ex_n = 1 Then
                path_chk = Left(path, Len(path) - 1)        '末尾の文字を除去
            End If
        Else
            chk_y = False
            If ex_n = 2 Then
                path_chk = path & "\"
            End If
        End If
        If Right(path, 1) = "\" Then
            path_work = Left(path, Len(path) - 1)        '末尾の文字を除去
        Else
            path_work = path
        End If
        ' The check always uses exactly one trailing "\", whatever form the input had.
        If System.IO.Directory.Exists(path_work & "\") Then
            chk_f = True
        Else
            chk_f = False
        End If

        Exit Function
L0:
        On Error Resume Next
    End Function
    ''' <summary>
    ''' Brings the running program with this process name (for example "EXCEL") to the front;
    ''' nothing happens when none runs.
    ''' </summary>
    Public Sub app_active(ByVal name As String)
        On Error Resume Next
        Dim procs() As System.Diagnostics.Process = System.Diagnostics.Process.GetProcessesByName(name)
        If procs.Length > 0 Then AppActivate(procs(0).Id)
    End Sub
    ''' <summary>
    ''' Sends Escape to the active program, so a spreadsheet leaves cell editing. Only on Windows:
    ''' Mono's SendKeys reaches no other program and can crash in X11's key lookup.
    ''' </summary>
    Public Sub put_esc()
        On Error Resume Next
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then SendKeys.SendWait("{ESC}")
    End Sub
    ''' <summary>
    ''' Sends Ctrl+V to the active program, which pastes the clipboard there; only on Windows, as
    ''' put_esc.
    ''' </summary>
    Public Sub put_cv()
        On Error Resume Next
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then SendKeys.SendWait("^v")
    End Sub

End Module
