Public Class Regis
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The shareware registration dialog. f is the View size factor of the main window.
    ''' </summary>
    Public Sub New(ByVal f As Single)
        MyBase.New()
        Dim info As New Label
        info.Location = New Point(12, 12)
        info.Size = New Size(336, 84)
        info.Text = "Style Time Editor is shareware. If you keep using it, please register." & vbCrLf & vbCrLf & _
                    "To register, visit the home page (Help > Check for new Version) or write to the " & _
                    "support address shown in Help > About."
        Dim ok As New Button
        ok.Location = New Point(273, 104)
        ok.Size = New Size(75, 24)
        ok.Text = "OK"
        ok.DialogResult = DialogResult.OK
        Me.Controls.Add(info)
        Me.Controls.Add(ok)
        Me.AcceptButton = ok
        Me.ClientSize = New Size(360, 140)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Text = "Registration"
        About.ScaleDialog(Me, f)
    End Sub

End Class
