''' <summary>
''' Tests Form1's batch captions, checking the .pngr files through SavedText, which loads one into a
''' throwaway RichTextBox and returns its plain text. The first test has Button42 read a text file
''' and split it into blocks at blank lines. It writes a numbered .png and .pngr pair for each
''' block, named from the TextBox19 prefix. The second test covers the edit mode opened by Button43:
''' Button44 renders every block, Button45 renders the block under the caret into RichTextBox3,
''' Button46 and Button47 save and load an .ikr file, and Button48 leaves the mode.
''' </summary>
Public Class BatchTests
    Private Shared Function SavedText(file As String) As String
        Using r As New RichTextBox()
            r.LoadFile(file, RichTextBoxStreamType.RichText)
            ' TrimEnd drops the line break the control may leave after the last line, so the text
            ' compares with the block as written.
            Return r.Text.TrimEnd()
        End Using
    End Function

    <Fact>
    Public Sub Batch_from_a_text_file_saves_one_numbered_caption_per_block()
        Dim f = TestForm.Open()
        Try
            DrawTests.SetRows(f)
            Dim dir = Dialogs.NewFolder()
            Dim txt = Path.Combine(dir, "list.txt")
            ' Three blocks: the double blank line before "Three" still counts as one separator,
            ' and the final line break adds no empty fourth block.
            File.WriteAllText(txt, "One" & vbCrLf & vbCrLf & "Two" & vbCrLf & "lines" & vbCrLf & vbCrLf & vbCrLf & "Three" & vbCrLf)
            f.TextBox19.Text = "c"
            ' The answer is queued before the click because the click opens the file dialog and
            ' waits on it.
            Dialogs.AnswerFile(txt)
            f.Button42.PerformClick()
            Assert.Equal("一括テロップ化により" & vbCrLf & "3個のテロップをつくりました", f.Label17.Text)
            Assert.Equal("One", SavedText(Path.Combine(dir, "c0001.pngr")))
            Assert.Equal({"Two", "lines"}, SavedText(Path.Combine(dir, "c0002.pngr")).Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries))
            Assert.Equal("Three", SavedText(Path.Combine(dir, "c0003.pngr")))
            Assert.False(File.Exists(Path.Combine(dir, "c0004.png")))
            ' Three different lengths show that each PNG holds a different image, not three copies
            ' of one.
            Dim sizes = {1, 2, 3}.Select(Function(n) New FileInfo(Path.Combine(dir, "c000" & n & ".png")).Length).ToArray()
            Assert.Equal(3, sizes.Distinct().Count())
        Finally
            TestForm.Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub Batch_edit_mode_draws_saves_loads_and_renders_the_blocks()
        Dim f = TestForm.Open()
        Try
            DrawTests.SetRows(f)
            f.Button43.PerformClick()
            Assert.True(f.Button44.Visible AndAlso f.Button45.Visible AndAlso f.Button46.Visible AndAlso f.Button47.Visible)
            Assert.False(f.Button34.Visible)
            ' Only vbLf is used here, with three line breaks between "One" and "Two", so the
            ' blocks are split on blank lines however many there are.
            f.RichTextBox1.Text = "One" & vbLf & vbLf & vbLf & "Two" & vbLf & "more" & vbLf & vbLf & "Three"
            f.RichTextBox1.SelectAll()
            f.RichTextBox1.SelectionColor = Color.FromArgb(255, 255, 255)

            ' Typed as a user does: no line break after the last block.
            Dim dir = Dialogs.NewFolder()
            ' With an empty prefix the files are numbered bare, 0001 onward.
            f.TextBox19.Text = ""
            ' The chosen path decides the folder the numbered files go to, and only those files
            ' are checked.
            Dialogs.AnswerFile(Path.Combine(dir, "render.ikr"))
            f.Button44.PerformClick()
            Assert.Equal("One", SavedText(Path.Combine(dir, "0001.pngr")))
            Assert.Equal({"Two", "more"}, SavedText(Path.Combine(dir, "0002.pngr")).Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries))
            Assert.Equal("Three", SavedText(Path.Combine(dir, "0003.pngr")))
            Assert.True(File.Exists(Path.Combine(dir, "0003.png")))
            Assert.False(File.Exists(Path.Combine(dir, "0004.png")))

            ' "One" plus three line breaks takes offsets 0 to 5, so offset 7 lies inside "Two",
            ' and Button45 renders that two-line block.
            f.RichTextBox1.Select(7, 0)
            f.Button45.PerformClick()
            Assert.Equal({"Two", "more"}, f.RichTextBox3.Text.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries))
            ' A nonzero saigoYhozon shows that the single block was actually drawn.
            Assert.NotEqual(0, f.saigoYhozon)
            ' A caret at the very end of the text gets the blank-line message instead of a
            ' drawing.
            f.RichTextBox1.Select(f.RichTextBox1.TextLength, 0)
            f.Button45.PerformClick()
            Assert.Equal("そこは空行やないかい！", f.Label17.Text)

            Dim ikr = Path.Combine(dir, "all.ikr")
            Dialogs.AnswerFile(ikr)
            ' Button46 saves the whole editor text to the .ikr file, and the text is then replaced
            ' with "x" so that loading it back with Button47 has something to undo.
            f.Button46.PerformClick()
            Dim written = f.RichTextBox1.Text
            f.RichTextBox1.SelectAll()
            f.RichTextBox1.SelectedText = "x"
            Dialogs.AnswerFile(ikr)
            f.Button47.PerformClick()
            ' Both sides are trimmed because the saved and reloaded text may differ only in
            ' trailing line breaks.
            Assert.Equal(written.TrimEnd(), f.RichTextBox1.Text.TrimEnd())

            ' An empty editor gets the same message as a blank line.
            f.RichTextBox1.Text = ""
            f.Button45.PerformClick()
            Assert.Equal("そこは空行やないかい！", f.Label17.Text)
            ' Blank lines after the last block hold no caption.
            f.RichTextBox1.Text = "One" & vbLf & vbLf & vbLf
            Dialogs.AnswerFile(Path.Combine(Dialogs.NewFolder(), "end.ikr"))
            f.Button44.PerformClick()
            ' Only one caption is counted, so the trailing blank lines made no empty captions.
            Assert.Equal("一括テロップ化により" & vbCrLf & "1個のテロップをつくりました", f.Label17.Text)

            ' Answering "No" to the confirmation still leaves the mode: Button43 shows again and
            ' Button45 is hidden.
            Dialogs.AnswerMessage("No")
            f.Button48.PerformClick()
            Assert.True(f.Button43.Visible)
            Assert.False(f.Button45.Visible)
        Finally
            TestForm.Close(f)
        End Try
    End Sub
End Class
