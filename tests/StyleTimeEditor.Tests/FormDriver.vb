Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives Form1 as a user would: shows it, clicks its items and answers the modal dialogs they open.
''' </summary>
Friend Module FormDriver

    Private Const AnyInstance As BindingFlags = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance

    ''' <summary>
    ''' The settings file that Form1_Load reads (MONO_IOMAP=all maps its backslashes).
    ''' </summary>
    Public ReadOnly SettingsFile As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "selverix", "StyleTimeEditorUI.ini")

    ''' <summary>
    ''' A private field, or the property behind a WithEvents field.
    ''' </summary>
    Public Function Member(ByVal target As Object, ByVal name As String) As Object
        Dim t As Type = target.GetType()
        While t IsNot Nothing
            Dim field As FieldInfo = t.GetField(name, AnyInstance)
            If field IsNot Nothing Then Return field.GetValue(target)
            Dim prop As PropertyInfo = t.GetProperty(name, AnyInstance)
            If prop IsNot Nothing Then Return prop.GetValue(target, Nothing)
            t = t.BaseType
        End While
        Throw New MissingMemberException(target.GetType().Name, name)
    End Function

    ''' <summary>
    ''' Shows a new Form1 whose settings file holds level, or that has no settings file.
    ''' </summary>
    Public Function ShowForm1(Optional ByVal level As String = Nothing) As StyleTimeEditor.Form1
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(SettingsFile))
        If level Is Nothing Then
            IO.File.Delete(SettingsFile)
        Else
            IO.File.WriteAllText(SettingsFile, level)
        End If
        Dim form As New StyleTimeEditor.Form1
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>
    ''' Clicks a menu item or button of form, answering each modal dialog it opens with the next answer.
    ''' </summary>
    Public Sub ClickThrough(ByVal form As Form, ByVal name As String, ByVal ParamArray answers As Action(Of Form)())
        Dim pending As New Queue(Of Action(Of Form))(answers)
        Dim answered As Form = Nothing
        Dim failure As Exception = Nothing
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                Dim dialog As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso f IsNot answered)
                If dialog Is Nothing OrElse pending.Count = 0 Then Return
                answered = dialog
                Try
                    pending.Dequeue()(dialog)
                Catch ex As Exception
                    failure = ex
                    dialog.DialogResult = DialogResult.Cancel
                End Try
            End Sub
        timer.Start()
        Member(form, name).PerformClick()
        timer.Dispose()
        If failure IsNot Nothing Then Throw failure
        Assert.Empty(pending)
    End Sub

    ''' <summary>
    ''' Answers Mono's file dialog with path.
    ''' </summary>
    Public Function ChooseFile(ByVal path As String) As Action(Of Form)
        Return Sub(dialog)
                   CType(Member(Member(dialog, "owner"), "fileNameComboBox"), Control).Text = path
                   dialog.AcceptButton.PerformClick()
               End Sub
    End Function

    ''' <summary>
    ''' Answers Mono's message box with OK, adding its text to shown.
    ''' </summary>
    Public Function ReadMessage(ByVal shown As List(Of String)) As Action(Of Form)
        Return Sub(dialog)
                   shown.Add(CStr(Member(dialog, "msgbox_text")))
                   dialog.DialogResult = DialogResult.OK
               End Sub
    End Function

    ''' <summary>
    ''' Bytes written as hex pairs, text in quotes taken as ASCII: "00 FF 06 06 'Main A'".
    ''' </summary>
    Public Function Bytes(ByVal spec As String) As Byte()
        Dim result As New List(Of Byte)
        Dim parts As String() = spec.Split("'"c)
        For i As Integer = 0 To parts.Length - 1
            If i Mod 2 = 1 Then
                result.AddRange(Text.Encoding.ASCII.GetBytes(parts(i)))
            Else
                For Each pair As String In parts(i).Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                    result.Add(Convert.ToByte(pair, 16))
                Next
            End If
        Next
        Return result.ToArray()
    End Function

    ''' <summary>
    ''' A style: a format 0 MIDI file with division 480 holding track, then a trailing CASM block.
    ''' </summary>
    Public Function Style(ByVal track As String) As Byte()
        Dim body As Byte() = Bytes(track)
        Dim size As String = (body.Length >> 8).ToString("X2") & " " & (body.Length And &HFF).ToString("X2")
        Return Bytes("'MThd' 00 00 00 06 00 00 00 01 01 E0 'MTrk' 00 00 " & size).Concat(body).Concat(CasmBlock).ToArray()
    End Function

    Public ReadOnly CasmBlock As Byte() = Bytes("'CASM' 00 00 00 08 01 02 03 04 05 06 07 08")

End Module
