''' <summary>
''' The message box that M_msgb.Exact_msgbox shows with ShowDialog when Exact_mbs is True. It shows
''' Emsg_t under the title Etitle_n with Eb_num buttons (1 to 3) captioned Eb_n1 to Eb_n3; the
''' first returns OK, the second No and the third Cancel.
''' </summary>
Public Class F_msgb
    Private Sub F_msgb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A blank title falls back to "Exact Msgbox", as in nomal_msgbox.
        If Etitle_n = "" Then
            Text = "Exact Msgbox"
        Else
            Text = Etitle_n
        End If
        L_msg.Text = Emsg_t
        ' A blank caption gets a plain default.
        If Eb_n1 <> "" Then
            B_1.Text = Eb_n1
        ElseIf Eb_num = 1 Then
            B_1.Text = "OK"
        Else
            B_1.Text = "はい"
        End If
        If Eb_n2 <> "" Then B_2.Text = Eb_n2 Else B_2.Text = "いいえ"
        If Eb_n3 <> "" Then B_3.Text = Eb_n3 Else B_3.Text = "キャンセル"
        B_2.Visible = Eb_num >= 2
        B_3.Visible = Eb_num >= 3
    End Sub
End Class
