''' <summary>
''' Edits the timing of the sections in a style file whose leading part is a standard MIDI file,
''' keeping the bytes after it unchanged. Opening reads track 0 through the Toub MIDI library. It
''' records each event's delta time, the time-signature numerator and the first tempo, and stores
''' the bytes after the first track in extra. Saving walks the same events again and stretches each
''' section by a factor from the timebase menu and that section's combo box. It inserts a
''' compensating tempo, writes a one-track file and appends extra. The form also scales its controls
''' and fonts in steps and remembers the step in an ini file.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Bytes of the opened file that follow the first MIDI track chunk; Save appends them unchanged
    ''' after the rewritten MIDI data.
    ''' </summary>
    Dim extra As Byte()
    Dim fname As String
    Public fil As IO.FileInfo
    Dim seq As Toub.Sound.Midi.MidiSequence
    Dim out_seq As Toub.Sound.Midi.MidiSequence
    Dim trk As Toub.Sound.Midi.MidiTrack
    ''' <summary>
    ''' The delta times of track 0 as opened. Save scales the events in place, so it starts each
    ''' event from these.
    ''' </summary>
    Dim deltas As Integer()
    Dim out_trk As Toub.Sound.Midi.MidiTrack
    ''' <summary>
    ''' Numerator of the section factor in Save; only selectTimebase changes it, and it also shows
    ''' the value as "/ n" beside each section's combo box.
    ''' </summary>
    Dim timebase As Integer = 4
    ''' <summary>
    ''' Ticks per quarter note of the opened sequence, reused for the saved sequence and for bar and
    ''' beat lengths in Save.
    ''' </summary>
    Dim div As Integer
    ''' <summary>
    ''' Time-signature numerator of track 0; one bar is div * beats ticks.
    ''' </summary>
    Dim beats As Integer
    ''' <summary>
    ''' First tempo of track 0 in microseconds per quarter note.
    ''' </summary>
    Dim def_tempo As Integer
    ''' <summary>
    ''' Marker texts that start a section; Save pads and rescales only at markers whose text matches
    ''' one of these exactly.
    ''' </summary>
    Dim stylepart_names As String() = {"Main A", "Main B", "Main C", "Main D", _
                                        "Intro A", "Intro B", "Intro C", "Intro D", _
                                        "Ending A", "Ending B", "Ending C", "Ending D", _
                                        "Fill In AA", "Fill In BB", "Fill In CC", "Fill In DD", _
                                        "Fill In BA", "Fill In AB"}
    ''' <summary>
    ''' Current UI scale factor, step_f raised to the chosen size step from 0 to 5.
    ''' </summary>
    Dim f As Single = 1
    Dim step_f As Single
    ''' <summary>
    ''' Form size at startup, the base against which mainScale measures every later scale.
    ''' </summary>
    Dim me_width As Integer
    Dim me_height As Integer
    Dim userFileFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\selverix"
    Dim userFileName As String
    Dim userFile As IO.FileInfo
    Dim hp As String = "http://www.musictools.example/yamaha/software/stytime"
    Dim mail As String = "mailto:support@musictools.example"
    Dim copyright As String
    Dim tech As String = "http://www.musictools.example/yamaha/articles/software_4.htm"

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        me_width = Me.Width
        me_height = Me.Height
        ' Fifth root of how many times the form fits in the working area, taking the smaller of
        ' width and height, so the largest step (five steps) fits the screen. Example: 1920 / 800
        ' = 2.4 gives about 1.19, which the cap below lowers to 1.148.
        Dim f1 As Single = (Screen.PrimaryScreen.WorkingArea.Width / Me.Width) ^ 0.2
        Dim f2 As Single = (Screen.PrimaryScreen.WorkingArea.Height / Me.Height) ^ 0.2
        If f1 > f2 Then
            step_f = f2
        Else
            step_f = f1
        End If
        If step_f > 1.148 Then
            step_f = 1.148
        End If
        Dim userDir As New IO.DirectoryInfo(userFileFolder)
        If Not userDir.Exists() Then
            userDir.Create()
        End If
        userFileName = userFileFolder & "\StyleTimeEditorUI.ini"
        userFile = New IO.FileInfo(userFileName)
        Dim oldUserFile As New IO.FileInfo(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\MusicFinderFileManagerData.ini")
        ' The old settings file is moved only when no new one exists, so the move happens at most
        ' once.
        If oldUserFile.Exists() And Not IO.File.Exists(userFileName) Then
            oldUserFile.MoveTo(userFileName)
        End If
        Dim size As Integer
        ' Each line is read as an integer step and the last one wins; an empty file leaves size 0
        ' and f 1. mainScale then rewrites the file with that step.
        If userFile.Exists() Then
            Dim srs As New IO.StreamReader(userFileName, True)
            While srs.Peek <> -1
                size = srs.ReadLine()
                f = step_f ^ size
            End While
            srs.Close()
            mainScale(f, size)
        End If
        Dim i As Integer
        ' Items 0 to 32 are added in order, so each box's SelectedIndex equals the number it
        ' shows; Open and getStatus rely on this.
        For i = 0 To 32
            Combobox1.Items.Add(i)
            ComboBox2.Items.Add(i)
            Combobox3.Items.Add(i)
            ComboBox4.Items.Add(i)
            Combobox5.Items.Add(i)
            Combobox7.Items.Add(i)
            Combobox11.Items.Add(i)
            Combobox13.Items.Add(i)
            Combobox15.Items.Add(i)
            Combobox17.Items.Add(i)
            Combobox19.Items.Add(i)
            Combobox25.Items.Add(i)
            Combobox27.Items.Add(i)
            Combobox29.Items.Add(i)
            Combobox35.Items.Add(i)
            Combobox37.Items.Add(i)
            Combobox39.Items.Add(i)
        Next
        Dim copyattr() As Object = System.Reflection.Assembly.GetExecutingAssembly().GetCustomAttributes(GetType(System.Reflection.AssemblyCopyrightAttribute), False)
        If copyattr.Length = 0 Then
            copyright = "© Style Software Author"
        Else
            copyright = (CType(copyattr(0), System.Reflection.AssemblyCopyrightAttribute)).Copyright
        End If
    End Sub


    Private Sub OpenStyleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenStyleToolStripMenuItem.Click
        'Load a Yamaha style (.sty) file
        OpenFileDialog1.Filter = YamahaCommon.validStyleExtensions
        OpenFileDialog1.Title = "Open Style File"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim b() As Byte
            Dim extra_s As Integer
            fname = OpenFileDialog1.FileName
            fil = New IO.FileInfo(fname)
            ' Clears attributes such as read-only on the chosen file.
            fil.Attributes = IO.FileAttributes.Normal
            ' The whole file is read into b so that the bytes after the MIDI track can be split
            ' off below.
            ReDim b(fil.Length - 1)
            Try
                Dim rdr As New IO.BinaryReader(New IO.FileStream(fname, IO.FileMode.Open))
                Dim i As Integer = 0
                For i = 0 To b.Length - 1
                    b(i) = rdr.ReadByte()
                Next
                rdr.Close()
            Catch
                MessageBox.Show("Opening error")
                Return
            End Try
            Try
                ' A standard MIDI file has a 14-byte header chunk and then an 8-byte track chunk
                ' header, so the first track's data starts at byte 22 and bytes 19 to 21 hold the
                ' low three bytes of its length. Example: length 256 gives extra_s 278, and
                ' everything from byte 278 on becomes extra. A file too short for these indexes
                ' lands in the Catch.
                extra_s = b(19) * 65536 + b(20) * 256 + b(21) + 22
                Dim b_tmp(b.Length - extra_s - 1) As Byte
                For i As Integer = extra_s To b.Length - 1
                    b_tmp(i - extra_s) = b(i)
                Next
                extra = b_tmp
                ' The library parses the same file again for the MIDI part; only track 0 is used
                ' below.
                seq = Toub.Sound.Midi.MidiSequence.Import(fname)
                div = seq.Division
            Catch
                MessageBox.Show("Opening error")
                Return
            End Try
            ' 500000 microseconds per quarter note is the MIDI default tempo, used when track 0
            ' has no Tempo event; beats likewise defaults to 4.
            def_tempo = 500000
            beats = 4
            Dim has_tempo As Boolean = False
            trk = seq.GetTracks(0)
            ' deltas is indexed like trk.Events, which Save walks in the same order.
            ReDim deltas(trk.Events.Count - 1)
            ' Only the first Tempo sets def_tempo, while each TimeSignature overwrites beats, so
            ' the last one wins.
            For i As Integer = 0 To trk.Events.Count - 1
                Dim e1 As Toub.Sound.Midi.MidiEvent = trk.Events(i)
                deltas(i) = e1.DeltaTime
                Dim ts As Toub.Sound.Midi.TimeSignature
                If TypeOf (e1) Is Toub.Sound.Midi.TimeSignature Then
                    ts = CType(e1, Toub.Sound.Midi.TimeSignature)
                    beats = ts.Numerator
                ElseIf TypeOf (e1) Is Toub.Sound.Midi.Tempo Then
                    If Not has_tempo Then
                        Dim tp As Toub.Sound.Midi.Tempo
                        tp = CType(e1, Toub.Sound.Midi.Tempo)
                        def_tempo = tp.Value
                        has_tempo = True
                    End If
                End If
            Next
            ' Every box starts at the numerator, so with the default timebase 4 and a 4/4 style a
            ' section left alone is saved with factor 1.
            Combobox1.SelectedIndex = beats
            ComboBox2.SelectedIndex = beats
            Combobox3.SelectedIndex = beats
            ComboBox4.SelectedIndex = beats
            Combobox5.SelectedIndex = beats
            Combobox7.SelectedIndex = beats
            Combobox11.SelectedIndex = beats
            Combobox13.SelectedIndex = beats
            Combobox15.SelectedIndex = beats
            Combobox17.SelectedIndex = beats
            Combobox19.SelectedIndex = beats
            Combobox25.SelectedIndex = beats
            Combobox27.SelectedIndex = beats
            Combobox29.SelectedIndex = beats
            Combobox35.SelectedIndex = beats
            Combobox37.SelectedIndex = beats
            Combobox39.SelectedIndex = beats
        End If
    End Sub

    ''' <summary>
    ''' Runs only after a style is open, since seq, deltas, div, beats and extra all come from the
    ''' open handler.
    ''' </summary>
    Private Sub SaveStyleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveStyleToolStripMenuItem.Click
        'Save to a Yamaha style (.sty) file
        If seq Is Nothing Then
            MessageBox.Show("Please open a style first.")
            Return
        End If
        SaveFileDialog1.Title = "Save Style File"
        SaveFileDialog1.FileName = fname
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            fname = SaveFileDialog1.FileName
            ' A new format-0 sequence with the opened division; the same event objects from track
            ' 0 are added to out_trk and altered in place.
            out_seq = New Toub.Sound.Midi.MidiSequence(0, div)
            out_trk = New Toub.Sound.Midi.MidiTrack
            trk = seq.GetTracks(0)
            ' barend counts ticks written to out_trk so far; run is True from a section marker
            ' until the next NoteOn; part_ts records that a time signature was written; tscale is
            ' the current section's factor, 1 before the first section.
            Dim barend As Integer
            Dim run As Boolean
            Dim part_ts As Boolean
            Dim tscale As Double = 1
            Dim nexttempo As Integer = def_tempo
            For i As Integer = 0 To trk.Events.Count - 1
                Dim e1 As Toub.Sound.Midi.MidiEvent = trk.Events(i)
                e1.DeltaTime = deltas(i)
                If TypeOf (e1) Is Toub.Sound.Midi.NoteOn Then
                    run = False
                End If
                ' A Tempo seen while run is True, after a section marker and before its first
                ' note, is not copied; its value is kept in nexttempo for the next section's
                ' factor, and the Tempo inserted below stands in for it.
                If TypeOf (e1) Is Toub.Sound.Midi.Tempo And run Then
                    nexttempo = CType(e1, Toub.Sound.Midi.Tempo).Value
                ElseIf TypeOf (e1) Is Toub.Sound.Midi.Marker Then
                    Dim mark As Toub.Sound.Midi.Marker = CType(e1, Toub.Sound.Midi.Marker)
                    If Array.IndexOf(stylepart_names, mark.Text) <> -1 Then
                        ' The first section marker gets a lead-in of one bar. Later ones get 0 on
                        ' a bar boundary, otherwise enough ticks to reach the next beat. Example:
                        ' div 480, beats 4, barend 1000: 1000 mod 1920 is not 0, so the delta is
                        ' 480 - 40 = 440 and barend becomes 1440, a beat boundary.
                        If barend = 0 Then
                            mark.DeltaTime = div * beats
                        Else
                            If barend Mod (div * beats) = 0 Then
                                mark.DeltaTime = 0
                            Else
                                mark.DeltaTime = div - (barend Mod div)
                            End If
                        End If
                    Else
                        mark.DeltaTime = tscale * mark.DeltaTime
                    End If
                    ' Section markers carry the padded delta set above. Other markers are scaled
                    ' like the notes around them.
                    out_trk.Events.Add(mark)
                    barend += mark.DeltaTime
                    If Array.IndexOf(stylepart_names, mark.Text) <> -1 Then
                        run = True
                        Dim status As Integer
                        Try
                            ' An exception from getStatus or from the Tempo setter ends Save
                            ' before out_seq.Save, so no file is written.
                            status = getStatus(mark.Text)
                        Catch
                            MessageBox.Show("Invalid selection. Please correct the selection in " & mark.Text)
                            Return
                        End Try
                        ' Timebase over the selected number, times def_tempo over the last
                        ' captured tempo, with floating-point division. Example: timebase 4,
                        ' selection 2, both tempos 500000 give 2. Deltas double and the inserted
                        ' tempo is 250000, so every event keeps its playing time in microseconds.
                        tscale = timebase / status * (def_tempo / nexttempo)
                        Dim te As New Toub.Sound.Midi.Tempo(0, 120)
                        Try
                            te.Value = nexttempo / tscale
                        Catch
                            MessageBox.Show("Invalid selection. Please correct the selection in " & mark.Text)
                            Return
                        End Try
                        out_trk.Events.Add(te)
                    End If
                ElseIf TypeOf (e1) Is Toub.Sound.Midi.TimeSignature Then
                    ' Only the first TimeSignature in the track is copied; later ones are dropped.
                    If Not part_ts Then
                        out_trk.Events.Add(e1)
                        barend += Math.Floor(tscale * e1.DeltaTime)
                        part_ts = True
                    End If
                Else
                    ' Every other event, including a Tempo outside a run, is stretched by tscale;
                    ' assigning the Double to the Integer delta rounds it to a whole tick.
                    e1.DeltaTime = tscale * e1.DeltaTime
                    out_trk.Events.Add(e1)
                    barend += e1.DeltaTime
                End If
            Next
            ' An EndOfTrack is added only if the copied events did not include one.
            If Not out_trk.HasEndOfTrack Then
                Dim eot As New Toub.Sound.Midi.EndOfTrack(0)
                out_trk.Events.Add(eot)
            End If
            out_seq.AddTrack(out_trk)
            ' The MIDI part is written first, then the file is reopened in append mode for extra,
            ' giving the same layout as the opened file. The Catch below covers only this append.
            out_seq.Save(fname)
            Try
                Dim wtr As New IO.BinaryWriter(New IO.FileStream(fname, IO.FileMode.Append))
                Dim i As Integer
                For i = 0 To extra.Length - 1
                    wtr.Write(extra(i))
                Next
                wtr.Close()
                wtr = Nothing
            Catch
                MessageBox.Show("Saving error")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Maps a section marker name to the combo box placed beside its label. "Fill In BA" and
    ''' "Fill In AB" read the box labelled "Break BA". It returns -1 when nothing is selected, and 0
    ''' for any other name.
    ''' </summary>
    Public Function getStatus(ByVal part As String) As Integer
        ' The value is a number from 0 to 32 as shown; Save divides timebase by it.
        Select Case part
            Case "Main A"
                Return Combobox1.SelectedIndex
            Case "Main B"
                Return Combobox3.SelectedIndex
            Case "Main C"
                Return Combobox5.SelectedIndex
            Case "Main D"
                Return Combobox7.SelectedIndex
            Case "Fill In AA"
                Return Combobox19.SelectedIndex
            Case "Fill In BB"
                Return Combobox17.SelectedIndex
            Case "Fill In CC"
                Return Combobox15.SelectedIndex
            Case "Fill In DD"
                Return Combobox13.SelectedIndex
            Case "Fill In BA", "Fill In AB"
                Return Combobox11.SelectedIndex
            Case "Intro A"
                Return Combobox29.SelectedIndex
            Case "Intro B"
                Return Combobox27.SelectedIndex
            Case "Intro C"
                Return Combobox25.SelectedIndex
            Case "Intro D"
                Return ComboBox2.SelectedIndex
            Case "Ending A"
                Return Combobox39.SelectedIndex
            Case "Ending B"
                Return Combobox37.SelectedIndex
            Case "Ending C"
                Return Combobox35.SelectedIndex
            Case "Ending D"
                Return ComboBox4.SelectedIndex
        End Select
    End Function

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        'set timebase to 1/2
        selectTimebase(2)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        'set timebase to 1/4
        selectTimebase(4)
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        'set timebase to 1/8
        selectTimebase(8)
    End Sub

    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        'set timebase to 1/16
        selectTimebase(16)
    End Sub

    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        'set timebase to 1/32
        selectTimebase(32)
    End Sub

    ''' <summary>
    ''' The labels beside each section's combo box show the new denominator. A value other than the
    ''' five handled below still changes the labels but leaves timebase as it was and every menu
    ''' item unchecked.
    ''' </summary>
    Private Sub selectTimebase(ByVal tb As Integer)
        'set timebase 
        'unselect all Timebase checkboxes
        ToolStripMenuItem2.Checked = False
        ToolStripMenuItem3.Checked = False
        ToolStripMenuItem4.Checked = False
        ToolStripMenuItem5.Checked = False
        ToolStripMenuItem6.Checked = False
        'set timing symbols
        Label2.Text = "/ " & tb
        Label7.Text = "/ " & tb
        Label9.Text = "/ " & tb
        Label11.Text = "/ " & tb
        Label13.Text = "/ " & tb
        Label26.Text = "/ " & tb
        Label21.Text = "/ " & tb
        Label19.Text = "/ " & tb
        Label17.Text = "/ " & tb
        Label15.Text = "/ " & tb
        Label24.Text = "/ " & tb
        Label39.Text = "/ " & tb
        Label34.Text = "/ " & tb
        Label32.Text = "/ " & tb
        Label52.Text = "/ " & tb
        Label47.Text = "/ " & tb
        Label45.Text = "/ " & tb
        'set the timebase
        Select Case tb
            Case 2
                timebase = 2
                ToolStripMenuItem2.Checked = True
            Case 4
                timebase = 4
                ToolStripMenuItem3.Checked = True
            Case 8
                timebase = 8
                ToolStripMenuItem4.Checked = True
            Case 16
                timebase = 16
                ToolStripMenuItem5.Checked = True
            Case 32
                timebase = 32
                ToolStripMenuItem6.Checked = True
        End Select
    End Sub


    ''' <summary>
    ''' Disposing the form closes it; the Exit menu item and Button1 share this handler.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click, Button1.Click
        'Exit the program
        Dispose()
    End Sub

    ''' <summary>
    ''' Process.Start hands each URL to the system's default handler.
    ''' </summary>
    Private Sub OnlineHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnlineHelpToolStripMenuItem.Click
        'Go to the home page with help information
        Process.Start(hp & "/help.htm")
    End Sub

    Private Sub HelpContentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpContentsToolStripMenuItem.Click
        'Open the .chm Help file
        Help.ShowHelp(Me, HelpProvider1.HelpNamespace)
    End Sub


    Private Sub HelpSearchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpSearchToolStripMenuItem.Click
        'Search the Help file(.chm)
        Help.ShowHelp(Me, HelpProvider1.HelpNamespace, HelpNavigator.Find, "")
    End Sub

    Private Sub TechnicalHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TechnicalHelpToolStripMenuItem.Click
        'Go to the web with advanced(technical) help information
        Process.Start(tech)
    End Sub

    ''' <summary>
    ''' The running version is sent as the URL fragment.
    ''' </summary>
    Private Sub CheckForNewVersionToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForNewVersionToolStripMenuItem1.Click
        'Check for a new version
        Process.Start(hp & "/index.htm#" & Application.ProductVersion)
    End Sub

    Private Sub RegistrationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegistrationToolStripMenuItem.Click
        'Register your shareware
        Dim regi As New Regis(f)
        regi.ShowDialog(Me)
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        'about this software
        Dim about As New About(Application.ProductVersion, copyright, mail, hp, f)
        about.ShowDialog(Me)
    End Sub

    Private Sub NormalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NormalToolStripMenuItem.Click
        ' Each size item sets f to step_f raised to its step and passes the step to mainScale,
        ' which saves it for the next start.
        f = 1.0
        mainScale(f, 0)
    End Sub

    Private Sub LargeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LargeToolStripMenuItem.Click
        f = 1.0 * step_f
        mainScale(f, 1)
    End Sub

    Private Sub LargerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LargerToolStripMenuItem.Click
        f = 1.0 * step_f * step_f
        mainScale(f, 2)
    End Sub

    Private Sub LargestToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LargestToolStripMenuItem.Click
        f = 1.0 * step_f * step_f * step_f
        mainScale(f, 3)
    End Sub

    Private Sub EvenLargerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EvenLargerToolStripMenuItem.Click
        f = 1.0 * step_f * step_f * step_f * step_f
        mainScale(f, 4)
    End Sub

    Private Sub SuperLargeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SuperLargeToolStripMenuItem.Click
        f = 1.0 * step_f * step_f * step_f * step_f * step_f
        mainScale(f, 5)
    End Sub

    Private Sub mainScale(ByVal f As Single, ByVal sze As Integer)
        'shows all fonts roughly magnified by f
        Dim sw As New IO.StreamWriter(userFileName, False)
        sw.Write(sze)
        sw.Close()
        ' Me.Scale multiplies the current size, so the factor is relative: target width f *
        ' me_width over current width. Example: start width 800, now 918 after one step; choosing
        ' Normal gives d = 800 / 918, about 0.87. The parameter f hides the field f here.
        Dim d As Single = f * me_width / Me.Width
        Dim s As New SizeF
        s.Width = d
        s.Height = d
        Me.Scale(s)
        ' Me.Scale moves and resizes controls; ScaleUI enlarges their fonts by the same d.
        ScaleUI(d)
    End Sub

    Private Sub ScaleUI(ByVal f As Single)
        'All fonts in control array is magnified by f
        Dim ctrl As Control
        ' Only direct children of the form are visited, and only the Bold style is carried into
        ' the new font.
        For Each ctrl In Me.Controls
            Dim fontName As String = ctrl.Font.Name
            Dim fsize As Single = ctrl.Font.Size
            If ctrl.Font.Bold Then
                ctrl.Font = New Font(fontName, f * fsize, FontStyle.Bold)
            Else
                ctrl.Font = New Font(fontName, f * fsize)
            End If
        Next
        'Position the form centrally
        Dim leftPos As Double = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
        Me.Left = leftPos
        Dim topPos As Double = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2
        Me.Top = topPos
        Refresh()
    End Sub

End Class
