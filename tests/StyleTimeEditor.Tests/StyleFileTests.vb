Public Class StyleFileTests
    Implements IDisposable

    ' One folder for all tests: Mono's file dialog fails in a later test when the folder it last showed is gone.
    Private Shared ReadOnly folder As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName
    Private ReadOnly form As StyleTimeEditor.Form1

    ' One section, Main A, in 3/4 at 500000 microseconds per quarter note.
    Private Const MainAStyle As String = "00 FF 58 04 03 02 18 08  00 FF 51 03 07 A1 20  00 FF 06 06 'Main A'  " &
                                         "00 90 3C 64  83 60 80 3C 00  00 FF 2F 00"

    Public Sub New()
        form = ShowForm1()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    Private Function Open(ByVal name As String, ByVal content As Byte(), ByVal ParamArray more As Action(Of Form)()) As String
        Dim path As String = IO.Path.Combine(folder, name)
        IO.File.WriteAllBytes(path, content)
        ClickThrough(form, "OpenStyleToolStripMenuItem", {ChooseFile(path)}.Concat(more).ToArray())
        Return path
    End Function

    Private Function Save(ByVal name As String, ByVal ParamArray more As Action(Of Form)()) As String
        Dim path As String = IO.Path.Combine(folder, name)
        ClickThrough(form, "SaveStyleToolStripMenuItem", {ChooseFile(path)}.Concat(more).ToArray())
        Return path
    End Function

    Private Function Boxes() As Integer()
        Return form.Controls.OfType(Of ComboBox)().Select(Function(b) b.SelectedIndex).ToArray()
    End Function

    <Fact>
    Public Sub OpenShowsTheStyleTimeSignatureAndRefusesAFileThatIsNotMidi()
        Open("style.sty", Style(MainAStyle & "  00 FF 06 0A 'Fill In AA'"))
        Assert.Equal(Enumerable.Repeat(3, 17), Boxes())
        Dim shown As New List(Of String)
        Open("zeros.sty", New Byte(63) {}, ReadMessage(shown))
        Open("short.sty", New Byte(9) {}, ReadMessage(shown))
        Assert.Equal({"Opening error", "Opening error"}, shown)
        Assert.Equal(Enumerable.Repeat(3, 17), Boxes())
    End Sub

    <Fact>
    Public Sub SaveRewritesTheSectionTimingAndKeepsTheTrailingBlock()
        Open("style.sty", Style(MainAStyle))
        Dim saved As Byte() = IO.File.ReadAllBytes(Save("out4.sty"))
        Assert.Equal(Style("00 FF 58 04 03 02 18 08  00 FF 51 03 07 A1 20  8B 20 FF 06 06 'Main A'  00 FF 51 03 05 B8 D8  " &
                           "00 90 3C 64  85 00 80 3C 00  00 FF 2F 00"), saved)
        ' Saving again without reopening starts from the style as it was opened.
        ClickThrough(form, "ToolStripMenuItem4")
        saved = IO.File.ReadAllBytes(Save("out8.sty"))
        Assert.Equal(Style("00 FF 58 04 03 02 18 08  00 FF 51 03 07 A1 20  8B 20 FF 06 06 'Main A'  00 FF 51 03 02 DC 6C  " &
                           "00 90 3C 64  8A 00 80 3C 00  00 FF 2F 00"), saved)
        ' Fill In AB is timed from the Break BA box: 6/8 gives the same timing as 3/4.
        Open("ab.sty", Style(MainAStyle.Replace("06 06 'Main A'", "06 0A 'Fill In AB'")))
        CType(Member(form, "Combobox11"), ComboBox).SelectedIndex = 6
        saved = IO.File.ReadAllBytes(Save("outab.sty"))
        Assert.Equal(Style("00 FF 58 04 03 02 18 08  00 FF 51 03 07 A1 20  8B 20 FF 06 0A 'Fill In AB'  00 FF 51 03 05 B8 D8  " &
                           "00 90 3C 64  85 00 80 3C 00  00 FF 2F 00"), saved)
    End Sub

    <Fact>
    Public Sub SaveAsksForAStyleFirstAndNamesASectionWithoutAValidSelectionAndWritesNothing()
        Dim asked As New List(Of String)
        ClickThrough(form, "SaveStyleToolStripMenuItem", ReadMessage(asked))
        Assert.Equal({"Please open a style first."}, asked)
        Open("style.sty", Style(MainAStyle))
        For Each selection As Integer In {0, -1}
            CType(Member(form, "Combobox1"), ComboBox).SelectedIndex = selection
            Dim shown As New List(Of String)
            Dim path As String = Save("out" & selection & ".sty", ReadMessage(shown))
            Assert.Equal({"Invalid selection. Please correct the selection in Main A"}, shown)
            Assert.False(IO.File.Exists(path))
        Next
    End Sub

    <Fact>
    Public Sub SaveAlignsSectionsToBarsAndBeatsAndCarriesATempoSetAfterAMarker()
        ' Open takes the first tempo and the last time signature (3/4); Save writes only the first
        ' (4/4). The tempo after Main A is not copied: Fill In AA and Main B are timed from it.
        ' Fill In AA falls on a bar, Main B is padded to the next beat, and the other marker's delta is scaled like the notes'.
        Open("style.sty", Style("00 FF 58 04 04 02 18 08  00 FF 51 03 07 A1 20  00 FF 06 06 'Main A'  00 FF 51 03 09 27 C0  " &
                                "00 90 3C 64  88 38 80 3C 00  00 FF 06 0A 'Fill In AA'  00 90 3E 64  83 60 80 3E 00  " &
                                "64 FF 06 06 'Phrase'  00 FF 58 04 03 02 18 08  00 FF 06 06 'Main B'  00 FF 2F 00"))
        Assert.Equal(Enumerable.Repeat(3, 17), Boxes())
        Dim saved As Byte() = IO.File.ReadAllBytes(Save("out.sty"))
        Assert.Equal(Style("00 FF 58 04 04 02 18 08  00 FF 51 03 07 A1 20  8B 20 FF 06 06 'Main A'  00 FF 51 03 05 B8 D8  " &
                           "00 90 3C 64  8B 20 80 3C 00  00 FF 06 0A 'Fill In AA'  00 FF 51 03 08 3D 60  00 90 3E 64  " &
                           "84 15 80 3E 00  6F FF 06 06 'Phrase'  82 3C FF 06 06 'Main B'  00 FF 51 03 08 3D 60  00 FF 2F 00"), saved)
    End Sub

End Class
