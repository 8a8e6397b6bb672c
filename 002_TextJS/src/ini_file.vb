' Reads and writes keyed text values in Windows INI files through the ANSI profile functions of
' KERNEL32. GetIni and PutIni take a section, a key and a file. The short wrappers fix the section
' and the file: Main and Data go in the assembly-named .ini beside the program, and Edit goes in a
' file under sys_path. Errors in the wrappers are ignored.
Option Strict Off
Option Explicit On
Module ini_file
    Public Declare Function WritePrivateProfileString Lib "KERNEL32.DLL" _
        Alias "WritePrivateProfileStringA" _
        (ByVal lpAppName As String, _
        ByVal lpKeyName As String, _
        ByVal lpString As String, _
        ByVal lpFileName As String) As Integer

    Public Declare Function GetPrivateProfileString Lib "KERNEL32.DLL" _
        Alias "GetPrivateProfileStringA" _
        (ByVal lpAppName As String, _
        ByVal lpKeyName As String, _
        ByVal lpDefault As String, _
        ByVal lpReturnedString As String, _
        ByVal nSize As Integer, _
        ByVal lpFileName As String) As Integer

    ' 初期化ファイルから文字列を読み込む
    ' パラメータ：
    ' ・ApName　：セクション名（[]）
    ' ・KeyName　：キー名（それぞれのセクションで一意の名前を指定）
    ' ・Defaults　：ファイルからデータがうまく読めなかった場合の初期値
    ' ・Filename：読み込む初期化ファイル名

    Public Function GetIni(ByVal ApName As String, _
                    ByVal KeyName As String, _
                    ByVal Defaults As String, _
                    ByVal Filename As String) As String


        Dim Ret As String
        ' The buffer of 255 spaces receives the value followed by a null character; at most 254
        ' characters fit, so longer values come back cut.
        Ret = Space(255)
        Call GetPrivateProfileString(ApName, KeyName, Defaults, Ret, Len(Ret), Filename)
        ' Only the part before the first null is kept: for "abc" the null is at 4 and Left takes 3
        ' characters.
        GetIni = Left(Ret, InStr(Ret, vbNullChar) - 1)
    End Function

    ' 初期化ファイルに文字列を書き込む
    ' パラメータ：
    ' ・ApName　：セクション名（[]）
    ' ・KeyName　：キー名（それぞれのセクションで一意の名前を指定）
    ' ・Param　：書き込む文字列
    ' ・Filename：初期化ファイル名
    Public Sub PutIni(ByVal ApName As String, _
                    ByVal KeyName As String, _
                    ByVal Param As String, _
                    ByVal Filename As String)
        Call WritePrivateProfileString(ApName, KeyName, Param, Filename)
    End Sub

    Public Sub puti(ByVal item As String, ByVal data As String)
        On Error Resume Next
        PutIni("Main", item, data, System.Windows.Forms.Application.StartupPath & "\" & My.Application.Info.AssemblyName & ".ini")

    End Sub
    Public Function geti(ByVal item As String)

        On Error Resume Next
        ' An empty default makes a missing key or file return "".
        geti = GetIni("Main", item, "", System.Windows.Forms.Application.StartupPath & "\" & My.Application.Info.AssemblyName & ".ini")

    End Function

    ''' <summary>
    ''' Writes a record under a numeric key in the Data section of the file puti uses.
    ''' </summary>
    Public Sub putt(ByVal key As Integer, ByVal data As String)
        On Error Resume Next
        ' The Integer key is passed where a String is expected and, with Option Strict off,
        ' becomes its digits, so key 5 is stored as "5".
        PutIni("Data", key, data, System.Windows.Forms.Application.StartupPath & "\" & My.Application.Info.AssemblyName & ".ini")
    End Sub
    ''' <summary>
    ''' Reads the record under a numeric key; "" when the key or the file is missing.
    ''' </summary>
    Public Function gett(ByVal key As Integer) As String
        On Error Resume Next
        gett = GetIni("Data", key, "", System.Windows.Forms.Application.StartupPath & "\" & My.Application.Info.AssemblyName & ".ini")
    End Function

    Public Sub puti_e(ByVal item As String, ByVal data As String)
        On Error Resume Next
        ' Unlike puti, this file lies under the fixed sys_path folder, not the program's folder.
        PutIni("Edit", item, data, sys_path & "\" & My.Application.Info.AssemblyName & ".ini")

    End Sub
    Public Function geti_e(ByVal item As String)

        On Error Resume Next
        geti_e = GetIni("Edit", item, "", sys_path & "\" & My.Application.Info.AssemblyName & ".ini")

    End Function
End Module
