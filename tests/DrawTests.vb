''' <summary>
''' Tests how Form1 draws a caption into PictureBox1 and decorates it into PictureBox2. Extent finds
''' the box of non-transparent pixels, and LeftOfInk picks a pixel a set distance left of the first
''' opaque one. SetRows first resets all five decoration rows (combo, colour button, width box) and
''' then applies triples of combo index, colour and width. Draw enters white text and clicks
''' Button20, while Button6 redraws only the decoration after rows change. Other tests cover
''' placement, line spacing, clamping, presets and zoom.
''' </summary>
Public Class DrawTests
    ''' <summary>First and last rows and columns that hold a pixel that is not fully transparent.</summary>
    Friend Shared Function Extent(img As Image) As Rectangle
        Dim b As Bitmap = CType(img, Bitmap)
        ' Start values make an empty image come back with Top -1, which the empty-canvas check
        ' relies on; left starts at the width so the first hit always lowers it.
        Dim top = -1, bottom = -1, left = b.Width, right = -1
        For y = 0 To b.Height - 1
            For x = 0 To b.Width - 1
                ' Any alpha above zero counts, so half-transparent edge pixels widen the box.
                If b.GetPixel(x, y).A <> 0 Then
                    ' Rows are scanned top-down, so the first hit fixes top while bottom is
                    ' overwritten by every later hit.
                    If top < 0 Then top = y
                    bottom = y
                    If x < left Then left = x
                    If x > right Then right = x
                End If
            Next
        Next
        ' Right and Bottom here are the last ink column and row, not one past them: ink at (3,5)
        ' and (7,9) gives Left 3, Top 5, Right 7, Bottom 9 and a Width of 4.
        Return Rectangle.FromLTRB(left, top, right, bottom)
    End Function

    ''' <summary>
    ''' Rows not covered by the arguments keep their reset values, so SetRows(f, 0, Red, 3) changes
    ''' row 0 only and leaves rows 1 to 4 at index 10 and width 1.
    ''' </summary>
    Friend Shared Sub SetRows(f As CybeVia.Form1, ParamArray rows As Object())
        Dim combos = {f.ComboBox1, f.ComboBox2, f.ComboBox3, f.ComboBox4, f.ComboBox5}
        Dim colours = {f.Button1, f.Button2, f.Button3, f.Button4, f.Button5}
        Dim widths = {f.TextBox1, f.TextBox2, f.TextBox3, f.TextBox4, f.TextBox5}
        For i = 0 To 4
            combos(i).SelectedIndex = 10
            widths(i).Text = "1"
        Next
        ' Integer division drops an unfinished triple at the end of the arguments.
        For i = 0 To rows.Length \ 3 - 1
            combos(i).SelectedIndex = CInt(rows(3 * i))
            colours(i).BackColor = CType(rows(3 * i + 1), Color)
            widths(i).Text = CStr(rows(3 * i + 2))
        Next
    End Sub

    Friend Shared Sub Draw(f As CybeVia.Form1, text As String)
        f.RichTextBox1.Text = text
        f.RichTextBox1.SelectAll()
        ' Pure white text is what lets the placement test expect every fully opaque pixel to be
        ' white.
        f.RichTextBox1.SelectionColor = Color.FromArgb(255, 255, 255)
        f.Button20.PerformClick()
    End Sub

    <Fact>
    Public Sub Draw_places_the_text_where_placement_and_offsets_say()
        Dim f = TestForm.Open()
        Try
            SetRows(f)
            f.ComboBox25.SelectedIndex = 0
            f.TextBox7.Text = "10"
            f.TextBox15.Text = "0"
            Draw(f, "Hello World")

            Dim top = Extent(f.PictureBox1.Image)
            ' Top: TextBox7 plus the five widths plus 1.
            Assert.Equal(10 + 5 + 1, top.Top)
            Dim b As Bitmap = CType(f.PictureBox1.Image, Bitmap)
            ' Requiring alpha 255 skips smoothed edge pixels, so only solid ink is compared with
            ' white.
            For y = top.Top To top.Bottom
                For x = 0 To b.Width - 1
                    Dim c = b.GetPixel(x, y)
                    If c.A = 255 Then Assert.Equal(Color.White.ToArgb(), c.ToArgb())
                Next
            Next

            ' TextBox15 moves the text sideways: an offset of 100 moves the left edge of the ink
            ' by exactly 100.
            f.TextBox15.Text = "100"
            Draw(f, "Hello World")
            Assert.Equal(top.Left + 100, Extent(f.PictureBox1.Image).Left)

            f.ComboBox25.SelectedIndex = 1
            Draw(f, "Hello World")
            Dim centre = Extent(f.PictureBox1.Image)
            ' Centred placement puts the ink's top at half of 1080 minus the ink height, plus 10;
            ' an ink height of 40 gives 520 + 10 = 530.
            Assert.Equal(CInt((1080 - (top.Bottom - top.Top)) / 2 + 10), centre.Top)

            f.ComboBox25.SelectedIndex = 2
            Draw(f, "Hello World")
            ' Bottom placement mirrors the top rule: 1070 less the offset 10 less the same 6 from
            ' the five widths plus 1, so the last ink row is 1054.
            Assert.Equal(1070 - 10 - 6, Extent(f.PictureBox1.Image).Bottom)

            f.RichTextBox1.Text = ""
            f.Button20.PerformClick()
            ' Empty text gets a message instead of a drawing.
            Assert.Equal("テキスト入ってないやないかい！", f.Label17.Text)
            ' Only line breaks: nothing to draw, and an empty canvas.
            Draw(f, vbLf & vbLf)
            ' Top -1 is Extent's start value, so no pixel at all has any alpha.
            Assert.Equal(-1, Extent(f.PictureBox1.Image).Top)
        Finally
            TestForm.Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub Line_spacing_moves_each_next_line_down()
        Dim f = TestForm.Open()
        Try
            SetRows(f)
            f.TextBox16.Text = "0"
            Draw(f, "H" & vbLf & "H")
            Dim tight = Extent(f.PictureBox1.Image)
            f.TextBox16.Text = "40"
            Draw(f, "H" & vbLf & "H")
            Dim loose = Extent(f.PictureBox1.Image)
            Assert.Equal(tight.Top, loose.Top)
            ' The top stays put while the bottom moves by the full 40, so the spacing is added
            ' below each line and not above the first.
            Assert.Equal(tight.Bottom + 40, loose.Bottom)
        Finally
            TestForm.Close(f)
        End Try
    End Sub

    Private Shared Function Decorated(f As CybeVia.Form1, p As Point) As Color
        Return CType(f.PictureBox2.Image, Bitmap).GetPixel(p.X, p.Y)
    End Function

    ''' <summary>A pixel of the plain caption's middle row, d pixels left of the first ink.</summary>
    Private Shared Function LeftOfInk(f As CybeVia.Form1, d As Integer) As Point
        Dim b As Bitmap = CType(f.PictureBox1.Image, Bitmap)
        Dim r = Extent(b)
        ' The middle ink row avoids rows the glyph leaves empty, and x stops at the first fully
        ' opaque pixel, so a positive d lands outside the glyph and a negative d lands inside it.
        Dim y = (r.Top + r.Bottom) \ 2
        Dim x = 0
        While b.GetPixel(x, y).A <> 255
            x += 1
        End While
        Return New Point(x - d, y)
    End Function

    <Fact>
    Public Sub Outline_rows_ring_the_glyphs_in_their_colour_and_opacity_and_row_0_ends_on_top()
        Dim f = TestForm.Open()
        Try
            ' Row 0 is red with width 3 and row 1 is blue with width 8, both with combo index 0.
            SetRows(f, 0, Color.FromArgb(255, 0, 0), 3, 0, Color.FromArgb(0, 0, 255), 8)
            Draw(f, "I")
            Dim near = LeftOfInk(f, 2)
            Dim far = LeftOfInk(f, 7)
            ' Two pixels out, both rings cover the point and red wins, so row 0 ends on top.
            Assert.Equal(Color.FromArgb(255, 255, 0, 0).ToArgb(), Decorated(f, near).ToArgb())
            ' Seven pixels out only the blue ring reaches.
            Assert.Equal(Color.FromArgb(255, 0, 0, 255).ToArgb(), Decorated(f, far).ToArgb())
            ' Inside the glyph the white text is still on top of both rings.
            Assert.Equal(Color.FromArgb(255, 255, 255, 255).ToArgb(), Decorated(f, LeftOfInk(f, -2)).ToArgb())
            Assert.Equal(0, Decorated(f, LeftOfInk(f, 20)).A)

            ' With its check box on, a row takes its colours from its picture instead.
            f.PictureBox11.Image = New Bitmap(4, 4)
            Using g = Graphics.FromImage(f.PictureBox11.Image)
                g.Clear(Color.FromArgb(0, 255, 0))
            End Using
            ' With CheckBox1 on, row 0's ring takes green from PictureBox11 in place of its red
            ' button colour.
            f.CheckBox1.Checked = True
            f.Button6.PerformClick()
            Assert.Equal(Color.FromArgb(255, 0, 255, 0).ToArgb(), Decorated(f, near).ToArgb())
            f.CheckBox1.Checked = False

            ' Combo index 1 draws the same red ring at about half opacity, which gives alpha 127.
            SetRows(f, 1, Color.FromArgb(255, 0, 0), 3)
            f.Button6.PerformClick()
            ' libgdiplus draws a half-transparent 255 back as 254.
            Dim half = Decorated(f, near)
            Assert.Equal({127, 0, 0}, {CInt(half.A), half.G, half.B})
            Assert.InRange(half.R, CByte(254), CByte(255))
        Finally
            TestForm.Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub Shadow_row_offsets_a_copy_by_its_width()
        Dim f = TestForm.Open()
        Try
            ' Combo index 5 with width 6 makes a green copy shifted 6 pixels right and down.
            SetRows(f, 5, Color.FromArgb(0, 255, 0), 6)
            Draw(f, "I")
            Dim r = Extent(f.PictureBox1.Image)
            ' Below the last ink row only the shadow remains, 1 to 6 rows further down.
            Assert.Equal(Color.FromArgb(255, 0, 255, 0).ToArgb(), Decorated(f, New Point(r.Left + 6, r.Bottom + 6)).ToArgb())
            Assert.Equal(0, Decorated(f, New Point(r.Left + 6, r.Bottom + 7)).A)
        Finally
            TestForm.Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub Decorate_clamps_widths_to_1_to_100()
        Dim f = TestForm.Open()
        Try
            SetRows(f)
            Draw(f, "I")
            ' Widths 0 and 500 are clamped to 1 and 100, and the clamped values are written back
            ' into the text boxes.
            SetRows(f, 10, Color.Black, 0, 10, Color.Black, 500)
            f.Button6.PerformClick()
            Assert.Equal("1", f.TextBox1.Text)
            Assert.Equal("100", f.TextBox2.Text)
        Finally
            TestForm.Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub A_saved_preset_comes_back_with_its_15_values()
        Dim f = TestForm.Open()
        Try
            SetRows(f, 2, Color.FromArgb(1, 2, 3), 7, 6, Color.FromArgb(4, 5, 6), 9, 9, Color.FromArgb(7, 8, 9), 4)
            f.TextBox9.Text = "mine"
            ' TextBox9 gives the preset its name and Button24 saves it; after the reset, picking
            ' that name in ComboBox6 restores all five combos, widths and colours, which are the
            ' 15 values.
            f.Button24.PerformClick()
            SetRows(f)
            f.ComboBox6.SelectedIndex = f.ComboBox6.Items.IndexOf("mine")
            Assert.Equal({2, 6, 9, 10, 10}, {f.ComboBox1, f.ComboBox2, f.ComboBox3, f.ComboBox4, f.ComboBox5}.Select(Function(c) c.SelectedIndex).ToArray())
            Assert.Equal({"7", "9", "4", "1", "1"}, {f.TextBox1, f.TextBox2, f.TextBox3, f.TextBox4, f.TextBox5}.Select(Function(t) t.Text).ToArray())
            ' Only the three colours that were set are compared.
            Assert.Equal({1, 2, 3, 4, 5, 6, 7, 8, 9}, {f.Button1, f.Button2, f.Button3}.SelectMany(Function(b) {CInt(b.BackColor.R), b.BackColor.G, b.BackColor.B}).ToArray())
        Finally
            TestForm.Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub Zoom_steps_by_50_between_50_and_500()
        Dim f = TestForm.Open()
        Try
            f.Button11.PerformClick()
            ' One click of Button11 lands on 50%, the lowest step.
            Assert.Equal("50%", f.Label16.Text)
            For i = 1 To 10
                f.Button12.PerformClick()
            Next
            ' Ten clicks of 50 from 50% would pass 500%, so reaching exactly 500% shows the
            ' ceiling.
            Assert.Equal("500%", f.Label16.Text)
            ' At 500% the picture is 1920 × 5 = 9600 pixels wide.
            Assert.Equal(1920 * 5, f.PictureBox5.Width)
            f.Button11.PerformClick()
            Assert.Equal("450%", f.Label16.Text)
            PanelTests.Raise(f.PictureBox5, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 900, 450, 0))
            ' At 450% the mouse position is divided by 4.5: 900 / 4.5 = 200 and 450 / 4.5 = 100.
            Assert.Equal("座標 200 : 100", f.Label47.Text)
        Finally
            ' Form1 is closed even when an assertion has failed.
            TestForm.Close(f)
        End Try
    End Sub
End Class
