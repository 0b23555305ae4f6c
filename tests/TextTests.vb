''' <summary>
''' Tests how RichTextBox1 edits change per-character size, colour and alignment, and checks the
''' result by selecting characters and reading SelectionFont, SelectionColor or SelectionAlignment
''' back. Sizes reads one size per character by moving the selection, so a test that clicks again
''' afterwards sets its selection first. Mono's own RichTextBox quirks shape some steps, as the
''' comments in the tests note. The font-settings test closes the form once with plain Close so its
''' saved files reach the next Open, and TestForm.Close restores them afterwards.
''' </summary>
Public Class TextTests
    ''' <summary>
    ''' Selects each character in turn to read its size, leaving the selection on the last one.
    ''' Empty text gives an empty array, since the upper bound is then -1.
    ''' </summary>
    Private Shared Function Sizes(r As RichTextBox) As Single()
        Dim result(r.TextLength - 1) As Single
        For i = 0 To r.TextLength - 1
            r.Select(i, 1)
            result(i) = r.SelectionFont.Size
        Next
        Return result
    End Function

    <Fact>
    Public Sub Size_buttons_step_every_selected_character_by_one_point()
        Dim f = TestForm.Open()
        Try
            ' Mono keeps no font set on the last character alone, so the second size runs to the end.
            f.RichTextBox1.Text = "ABC"
            f.RichTextBox1.Select(0, 1)
            f.RichTextBox1.SelectionFont = New Font(f.RichTextBox1.Font.FontFamily, 20)
            f.RichTextBox1.Select(1, 2)
            f.RichTextBox1.SelectionFont = New Font(f.RichTextBox1.Font.FontFamily, 30)
            f.RichTextBox1.SelectAll()
            ' Five Button16 clicks and two Button17 clicks give a net step of +3 per character: 20
            ' becomes 23 and 30 becomes 33, so each character keeps its own size instead of all
            ' taking one common size.
            For i = 1 To 5
                f.Button16.PerformClick()
            Next
            f.Button17.PerformClick()
            f.Button17.PerformClick()
            Assert.Equal({23.0F, 33.0F, 33.0F}, Sizes(f.RichTextBox1))
            Assert.Equal("33", f.TextBox6.Text)
            ' Shrinking stops at 1 point.
            f.RichTextBox1.SelectAll()
            f.RichTextBox1.SelectionFont = New Font(f.RichTextBox1.Font.FontFamily, 2)
            ' From 2 points, the first click gives 1; the second would give 0 but is held at 1.
            f.Button17.PerformClick()
            f.Button17.PerformClick()
            Assert.Equal({1.0F, 1.0F, 1.0F}, Sizes(f.RichTextBox1))
        Finally
            TestForm.Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub Hiragana_buttons_change_hiragana_only()
        Dim f = TestForm.Open()
        Try
            f.RichTextBox1.Text = "AB"
            f.RichTextBox1.SelectAll()
            f.RichTextBox1.SelectionFont = New Font(f.RichTextBox1.Font.FontFamily, 20)
            ' AB has no hiragana, so Button7 leaves both characters at 20.
            f.Button7.PerformClick()
            Assert.Equal({20.0F, 20.0F}, Sizes(f.RichTextBox1))
            ' Mono's RichTextBox misplaces a font set on a character after one it has just split,
            ' so only the first character is read back.
            f.RichTextBox1.Text = "あA"
            f.RichTextBox1.SelectAll()
            f.RichTextBox1.SelectionFont = New Font(f.RichTextBox1.Font.FontFamily, 20)
            f.Button7.PerformClick()
            ' One Button7 click takes あ from 20 to 22, a 2-point step, and Button8 brings it back
            ' to 20.
            Assert.Equal(22.0F, Sizes(f.RichTextBox1)(0))
            f.Button8.PerformClick()
            Assert.Equal(20.0F, Sizes(f.RichTextBox1)(0))
        Finally
            TestForm.Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub Size_box_caps_at_340()
        Dim f = TestForm.Open()
        Try
            f.RichTextBox1.Text = "A"
            f.RichTextBox1.SelectAll()
            ' 500 is above the limit, so the box is expected to rewrite itself to 340 and apply
            ' 340 to the selected text.
            f.TextBox6.Text = "500"
            Assert.Equal("340", f.TextBox6.Text)
            Assert.Equal(340.0F, f.RichTextBox1.SelectionFont.Size)
        Finally
            TestForm.Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub Alignment_applies_to_every_paragraph()
        Dim f = TestForm.Open()
        Try
            f.RichTextBox1.Text = "A" & vbLf & "B" & vbLf & "C"
            ' Only the caret is in place, yet index 2 must right-align all three paragraphs.
            ' Starts 0, 2 and 4 are A, B and C, because each vbLf takes one index.
            f.ComboBox22.SelectedIndex = 2
            For Each start In {0, 2, 4}
                f.RichTextBox1.Select(start, 1)
                Assert.Equal(HorizontalAlignment.Right, f.RichTextBox1.SelectionAlignment)
            Next
        Finally
            TestForm.Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub Palette_left_click_colours_the_selection()
        Dim f = TestForm.Open()
        Try
            f.RichTextBox1.Text = "ABC"
            f.Button38.BackColor = Color.FromArgb(10, 200, 30)
            f.RichTextBox1.Select(1, 1)
            ' Mono raises the mouse click itself with plain EventArgs.
            f.Button38.PerformClick()
            ' The left-button MouseUp is raised directly with MouseEventArgs, which the click
            ' above does not supply.
            PanelTests.Raise(f.Button38, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
            f.RichTextBox1.Select(1, 1)
            Assert.Equal(Color.FromArgb(10, 200, 30).ToArgb(), f.RichTextBox1.SelectionColor.ToArgb())
            f.RichTextBox1.Select(0, 1)
            ' Character 0 lies outside the selection, so it must not take the palette colour.
            Assert.NotEqual(Color.FromArgb(10, 200, 30).ToArgb(), f.RichTextBox1.SelectionColor.ToArgb())
        Finally
            TestForm.Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub Context_menu_undoes_and_deletes_all()
        Dim f = TestForm.Open()
        Try
            f.RichTextBox1.Text = "Hello"
            f.RichTextBox1.Select(5, 0)
            ' The text is added through SelectedText as a single edit, which the menu's undo is
            ' expected to take back to Hello.
            f.RichTextBox1.SelectedText = " world"
            f.戻るZToolStripMenuItem.PerformClick()
            Assert.Equal("Hello", f.RichTextBox1.Text)
            f.RichTextBox1.SelectAll()
            f.RichTextBox1.SelectionFont = New Font(f.RichTextBox1.Font.FontFamily, 20)
            f.全削除ToolStripMenuItem.PerformClick()
            Assert.Equal("", f.RichTextBox1.Text)
            ' After delete-all, the selection font is expected back at the box's own Font size,
            ' not the 20 set just before.
            Assert.Equal(f.RichTextBox1.Font.Size, f.RichTextBox1.SelectionFont.Size)
        Finally
            TestForm.Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub Saved_font_settings_come_back_at_the_next_start()
        Dim f = TestForm.Open()
        Try
            f.RichTextBox1.SelectAll()
            f.RichTextBox1.SelectionFont = New Font(f.RichTextBox1.Font.FontFamily, 30, FontStyle.Bold)
            f.RichTextBox1.SelectionColor = Color.FromArgb(255, 0, 0)
            f.RichTextBox1.BackColor = Color.FromArgb(0, 0, 255)
            f.ComboBox22.SelectedIndex = 2
            f.RichTextBox1.SelectAll()
            ' Button22 stores the settings. Plain f.Close lets the next Open start from them, and
            ' TestForm.Close restores the shipped files in the Finally.
            f.Button22.PerformClick()
            f.Close()
            f = TestForm.Open()
            f.RichTextBox1.SelectAll()
            Assert.Equal(30.0F, f.RichTextBox1.SelectionFont.Size)
            Assert.Equal(FontStyle.Bold, f.RichTextBox1.SelectionFont.Style)
            Assert.Equal(Color.FromArgb(255, 0, 0).ToArgb(), f.RichTextBox1.SelectionColor.ToArgb())
            Assert.Equal(Color.FromArgb(0, 0, 255).ToArgb(), f.RichTextBox1.BackColor.ToArgb())
            Assert.Equal(2, f.ComboBox22.SelectedIndex)
        Finally
            TestForm.Close(f)
        End Try
    End Sub
End Class
