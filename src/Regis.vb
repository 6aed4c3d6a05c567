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
        Me.Controls.Add(info)
        About.LayOutDialog(Me, "Registration", New Size(360, 140), f)
    End Sub

End Class
