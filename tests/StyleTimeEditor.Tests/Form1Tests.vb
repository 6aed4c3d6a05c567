Imports System.Reflection

Public Class Form1Tests

    ''' <summary>
    ''' Every combo box on the form, in control order; the tests take these to be the seventeen time
    ''' signature boxes.
    ''' </summary>
    Private Shared Function TimeSignatureBoxes(ByVal form As Form) As ComboBox()
        Return form.Controls.OfType(Of ComboBox)().ToArray()
    End Function

    <Fact>
    Public Sub StartOffersZeroToThirtyTwoAndOpensAtTheSavedSize()
        ' A settings file left under the old name does not stop the start or replace the current one.
        Dim oldFile As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "MusicFinderFileManagerData.ini")
        IO.File.WriteAllText(oldFile, "4")
        ' With level "2" in the settings file, the window should open at me_width times step_f
        ' squared.
        Dim form As StyleTimeEditor.Form1 = ShowForm1("2")
        Try
            Dim boxes As ComboBox() = TimeSignatureBoxes(form)
            Assert.Equal(17, boxes.Length)
            For Each box As ComboBox In boxes
                ' Each box lists the integers 0 through 32 in order, which is the 33 values that
                ' Enumerable.Range(0, 33) gives.
                Assert.Equal(Enumerable.Range(0, 33), box.Items.Cast(Of Integer)())
            Next
            Dim stepF As Single = Member(form, "step_f")
            Dim expected As Double = Member(form, "me_width") * stepF ^ 2
            Assert.True(stepF > 1)
            ' Two pixels either way allow for rounding. For example, with me_width 400 and step_f
            ' 1.1, the expected width is 484 and the form's width must fall between 482 and 486.
            Assert.InRange(form.Width, expected - 2, expected + 2)
        Finally
            form.Dispose()
            ' The old-name file is deleted even when an assertion fails, so it cannot reach later
            ' tests.
            IO.File.Delete(oldFile)
        End Try
    End Sub

    <Fact>
    Public Sub TimebaseChecksTheChosenItemAloneAndShowsItInEveryLabel()
        Dim form As StyleTimeEditor.Form1 = ShowForm1()
        Try
            ' Items 2 to 6 match, by index, the bases 2, 4, 8, 16 and 32.
            Dim items As String() = {"ToolStripMenuItem2", "ToolStripMenuItem3", "ToolStripMenuItem4", "ToolStripMenuItem5", "ToolStripMenuItem6"}
            Dim bases As Integer() = {2, 4, 8, 16, 32}
            ' Clicking in a mixed order proves that each click unchecks the item chosen before it.
            For Each i As Integer In {3, 0, 4, 1, 2}
                ClickThrough(form, items(i))
                For j As Integer = 0 To items.Length - 1
                    Assert.Equal(i = j, CType(Member(form, items(j)), ToolStripMenuItem).Checked)
                Next
                ' The labels that start with "/" show the denominator, so all 17 must read "/ "
                ' and the chosen base, for example "/ 16" after ToolStripMenuItem5.
                Dim labels As String() = form.Controls.OfType(Of Label)().Select(Function(l) l.Text).Where(Function(t) t.StartsWith("/")).ToArray()
                Assert.Equal(Enumerable.Repeat("/ " & bases(i), 17), labels)
            Next
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ViewGrowsWindowAndFontsByTheStepAndSavesTheLevel()
        Dim form As StyleTimeEditor.Form1 = ShowForm1()
        Try
            Dim items As String() = {"NormalToolStripMenuItem", "LargeToolStripMenuItem", "LargerToolStripMenuItem", "LargestToolStripMenuItem", "EvenLargerToolStripMenuItem", "SuperLargeToolStripMenuItem"}
            Dim baseWidth As Integer = Member(form, "me_width")
            ' The font size of "Main A" at level 0, with no settings file, is the base for every
            ' scaled size below.
            Dim baseFont As Single = form.Controls.OfType(Of Label)().First(Function(l) l.Text = "Main A").Font.Size
            Dim stepF As Single = Member(form, "step_f")
            ' The levels are visited out of order and back to 0, so each size must come from the
            ' base and not from the level before it.
            For Each level As Integer In {3, 1, 5, 0, 2, 4}
                ClickThrough(form, items(level))
                Dim factor As Double = stepF ^ level
                ' The width must be within one percent of the base width times step_f to the power
                ' of the level; level 3 with step_f 1.1 gives 1.331 times the base.
                Assert.InRange(form.Width, baseWidth * factor * 0.99, baseWidth * factor * 1.01)
                Dim font As Single = form.Controls.OfType(Of Label)().First(Function(l) l.Text = "Main A").Font.Size
                Assert.InRange(font, baseFont * factor - 0.3, baseFont * factor + 0.3)
                ' The whole text of the settings file must be the level's index.
                Assert.Equal(level.ToString(), IO.File.ReadAllText(SettingsFile))
            Next
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ExitFromTheMenuAndFromTheButtonClosesTheWindow()
        For Each item As String In {"ExitToolStripMenuItem", "Button1"}
            ' A new form is made for each item, because the first click disposes the window.
            Dim form As StyleTimeEditor.Form1 = ShowForm1()
            ClickThrough(form, item)
            Assert.True(form.IsDisposed)
        Next
    End Sub

    <Fact>
    Public Sub RegistrationOpensAndClosesWithOk()
        Dim form As StyleTimeEditor.Form1 = ShowForm1()
        Dim shown As Form = Nothing
        Try
            ' The answer runs while the dialog is modal. Clicking its OK button sets DialogResult
            ' to OK, which hides the dialog.
            ClickThrough(form, "RegistrationToolStripMenuItem",
                         Sub(dialog)
                             shown = dialog
                             dialog.AcceptButton.PerformClick()
                         End Sub)
            ' If no modal dialog appeared, shown stays Nothing and this check fails.
            Assert.IsType(Of StyleTimeEditor.Regis)(shown)
            Assert.Equal(DialogResult.OK, shown.DialogResult)
            Assert.False(shown.Visible)
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersionAndCopyrightThatForm1Passes()
        Dim form As StyleTimeEditor.Form1 = ShowForm1()
        Dim texts As String = Nothing
        Try
            ClickThrough(form, "AboutToolStripMenuItem",
                         Sub(dialog)
                             Assert.IsType(Of StyleTimeEditor.About)(dialog)
                             ' The text of every control, including the title, the info label and
                             ' OK, is kept for the checks made after the dialog closes.
                             texts = String.Join(vbLf, dialog.Controls.Cast(Of Control)().Select(Function(c) c.Text))
                             dialog.AcceptButton.PerformClick()
                         End Sub)
            Dim version As String = GetType(StyleTimeEditor.Form1).Assembly.GetCustomAttribute(Of AssemblyInformationalVersionAttribute)().InformationalVersion
            Assert.Matches("^[0-9.]+$", version)
            ' About follows the version line with vbCrLf.
            Assert.Contains("Version " & version & vbCrLf, texts)
            Assert.Contains(CStr(Member(form, "copyright")), texts)
        Finally
            form.Dispose()
        End Try
    End Sub

End Class
