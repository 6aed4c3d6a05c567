Public Class About
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the program's name, version, copyright, support mail address and home page. f is the
    ''' View size factor of the main window.
    ''' </summary>
    Public Sub New(ByVal version As String, ByVal copyright As String, ByVal mail As String, ByVal hp As String, ByVal f As Single)
        MyBase.New()
        Dim title As New Label
        title.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
        title.Location = New Point(12, 12)
        title.Size = New Size(336, 24)
        title.Text = "Style Time Editor"
        Dim info As New Label
        info.Location = New Point(12, 40)
        info.Size = New Size(336, 72)
        info.Text = "Version " & version & vbCrLf & copyright & vbCrLf & vbCrLf & _
                    mail.Replace("mailto:", "") & vbCrLf & hp
        Me.Controls.Add(title)
        Me.Controls.Add(info)
        LayOutDialog(Me, "About", New Size(360, 154), f)
    End Sub

    ''' <summary>
    ''' Gives a dialog its OK button in the lower right corner, a fixed frame and its title, then
    ''' scales it and the fonts of its controls by f, as Form1 scales itself.
    ''' </summary>
    Friend Shared Sub LayOutDialog(ByVal dialog As Form, ByVal title As String, ByVal size As Size, ByVal f As Single)
        Dim ok As New Button
        ok.Location = New Point(size.Width - 87, size.Height - 36)
        ok.Size = New Size(75, 24)
        ok.Text = "OK"
        ok.DialogResult = DialogResult.OK
        dialog.Controls.Add(ok)
        dialog.AcceptButton = ok
        dialog.ClientSize = size
        dialog.FormBorderStyle = FormBorderStyle.FixedDialog
        dialog.MaximizeBox = False
        dialog.MinimizeBox = False
        dialog.ShowInTaskbar = False
        dialog.StartPosition = FormStartPosition.CenterParent
        dialog.Text = title
        dialog.Scale(New SizeF(f, f))
        For Each ctrl As Control In dialog.Controls
            ctrl.Font = New Font(ctrl.Font.Name, f * ctrl.Font.Size, ctrl.Font.Style)
        Next
    End Sub

End Class
