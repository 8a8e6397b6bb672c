<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_msgb
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.L_msg = New System.Windows.Forms.Label()
        Me.B_1 = New System.Windows.Forms.Button()
        Me.B_2 = New System.Windows.Forms.Button()
        Me.B_3 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'L_msg
        '
        Me.L_msg.Location = New System.Drawing.Point(12, 12)
        Me.L_msg.Name = "L_msg"
        Me.L_msg.Size = New System.Drawing.Size(396, 96)
        Me.L_msg.TabIndex = 3
        '
        'B_1
        '
        Me.B_1.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.B_1.Location = New System.Drawing.Point(141, 120)
        Me.B_1.Name = "B_1"
        Me.B_1.Size = New System.Drawing.Size(83, 28)
        Me.B_1.TabIndex = 0
        '
        'B_2
        '
        Me.B_2.DialogResult = System.Windows.Forms.DialogResult.No
        Me.B_2.Location = New System.Drawing.Point(233, 120)
        Me.B_2.Name = "B_2"
        Me.B_2.Size = New System.Drawing.Size(83, 28)
        Me.B_2.TabIndex = 1
        '
        'B_3
        '
        Me.B_3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.B_3.Location = New System.Drawing.Point(325, 120)
        Me.B_3.Name = "B_3"
        Me.B_3.Size = New System.Drawing.Size(83, 28)
        Me.B_3.TabIndex = 2
        '
        'F_msgb
        '
        Me.AcceptButton = Me.B_1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 160)
        Me.Controls.Add(Me.B_3)
        Me.Controls.Add(Me.B_2)
        Me.Controls.Add(Me.B_1)
        Me.Controls.Add(Me.L_msg)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_msgb"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents L_msg As System.Windows.Forms.Label
    Friend WithEvents B_1 As System.Windows.Forms.Button
    Friend WithEvents B_2 As System.Windows.Forms.Button
    Friend WithEvents B_3 As System.Windows.Forms.Button
End Class
