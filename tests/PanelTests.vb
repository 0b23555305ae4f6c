Public Class PanelTests
    ''' <summary>Raises a control's event as the mouse does, through its protected On... method.</summary>
    Friend Shared Sub Raise(control As Control, name As String, e As EventArgs)
        GetType(Control).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {e})
    End Sub

    ''' <summary>Clicks the preview at an image pixel, the way the mouse does at the current zoom.</summary>
    Private Shared Sub ClickPreview(f As CybeVia.Form1, x As Integer, y As Integer)
        Dim zoom = CInt(f.Label16.Text.TrimEnd("%"c))
        Raise(f.PictureBox5, "OnClick", New MouseEventArgs(MouseButtons.Left, 1, x * zoom \ 100, y * zoom \ 100, 0))
    End Sub

    ''' <summary>Box around the pixels of the caption that have exactly colour c.</summary>
    Friend Shared Function BoxOf(b As Bitmap, c As Color) As Rectangle
        Dim l = b.Width, t = b.Height, r = -1, bt = -1
        For y = 0 To b.Height - 1
            For x = 0 To b.Width - 1
                If b.GetPixel(x, y).ToArgb() = c.ToArgb() Then
                    l = Math.Min(l, x) : t = Math.Min(t, y) : r = Math.Max(r, x) : bt = Math.Max(bt, y)
                End If
            Next
        Next
        Return Rectangle.FromLTRB(l, t, r, bt)
    End Function

    Private Shared ReadOnly White As Color = Color.FromArgb(255, 255, 255)

    ''' <summary>Draws "H" undecorated and picks its white with a click on the preview.</summary>
    Private Shared Function PickedCaption(f As CybeVia.Form1) As Bitmap
        DrawTests.SetRows(f)
        DrawTests.Draw(f, "H")
        ' Each fill starts from the caption as [装飾リセット] leaves it.
        f.Button14.PerformClick()
        Dim plain As New Bitmap(f.PictureBox5.Image)
        Dim box = BoxOf(plain, White)
        Dim y = box.Top + (box.Bottom - box.Top) \ 4 * 2
        Dim x = box.Left + 2 - box.Left Mod 2
        ClickPreview(f, x, y)
        Assert.Equal(White.ToArgb(), f.PictureBox17.BackColor.ToArgb())
        Return plain
    End Function

    ''' <summary>Pixels of any colour but the picked one are left as they were.</summary>
    Private Shared Sub OnlyPickedColourChanged(plain As Bitmap, result As Bitmap)
        For y = 0 To plain.Height - 1 Step 2
            For x = 0 To plain.Width - 1 Step 2
                Dim before = plain.GetPixel(x, y)
                If before.ToArgb() <> White.ToArgb() Then Assert.Equal(before.ToArgb(), result.GetPixel(x, y).ToArgb())
            Next
        Next
    End Sub

    <Fact>
    Public Sub Gradient_pattern_and_picture_replace_the_picked_colour_and_reset_undoes_them()
        Dim f = TestForm.Open()
        Try
            ' The gradient preview is drawn when the colour is picked.
            f.PictureBox26.BackColor = Color.FromArgb(255, 0, 0)
            f.TextBox8.Text = "0"
            Dim plain = PickedCaption(f)
            Dim box = BoxOf(plain, White)

            f.Button23.PerformClick()
            Dim graded As Bitmap = CType(f.PictureBox5.Image, Bitmap)
            OnlyPickedColourChanged(plain, graded)
            ' Single: the first colour holds over the left 15 % of the box, the picked one over the right.
            Assert.Equal(Color.FromArgb(255, 0, 0).ToArgb(), graded.GetPixel(box.Left, box.Top).ToArgb())
            Assert.Equal(White.ToArgb(), graded.GetPixel(box.Right, box.Top).ToArgb())

            f.Button14.PerformClick()
            Assert.Equal(White.ToArgb(), CType(f.PictureBox5.Image, Bitmap).GetPixel(box.Left, box.Top).ToArgb())
            ' An angle that is no number draws the gradient at 0 degrees.
            f.TextBox8.Text = "a"
            f.Button25.PerformClick()

            f.ComboBox23.SelectedIndex = 0
            f.ComboBox24.SelectedIndex = 1
            f.PictureBox27.BackColor = Color.FromArgb(0, 255, 0)
            f.PictureBox29.BackColor = Color.FromArgb(0, 255, 0)
            f.Button28.PerformClick()
            Dim patterned As Bitmap = CType(f.PictureBox5.Image, Bitmap)
            OnlyPickedColourChanged(plain, patterned)
            Dim changed = Rectangle.Empty
            For y = box.Top To box.Bottom
                For x = box.Left To box.Right
                    If plain.GetPixel(x, y).ToArgb() = White.ToArgb() AndAlso patterned.GetPixel(x, y).ToArgb() <> White.ToArgb() Then
                        Assert.True(y >= box.Top + (box.Bottom - box.Top) \ 2, "changed above the lower half at " & y)
                        changed = New Rectangle(x, y, 1, 1)
                    End If
                Next
            Next
            Assert.False(changed.IsEmpty)
            ' The pattern reaches the outline's last column and row.
            Assert.Equal(Color.FromArgb(0, 255, 0).ToArgb(), patterned.GetPixel(box.Right, box.Bottom).ToArgb())
            ' A colour that is not in the caption changes nothing.
            f.PictureBox17.BackColor = Color.FromArgb(1, 2, 3)
            f.Button28.PerformClick()
            Assert.True(FileTests.Same(patterned, f.PictureBox5.Image))
            f.PictureBox17.BackColor = White

            f.Button14.PerformClick()
            Using picture As New Bitmap(4, 4)
                Using g = Graphics.FromImage(picture)
                    g.Clear(Color.FromArgb(0, 0, 255))
                End Using
                f.PictureBox19.Image = New Bitmap(picture)
            End Using
            f.CheckBox8.Checked = True
            f.Button13.Enabled = True
            f.Button13.PerformClick()
            Dim pictured As Bitmap = CType(f.PictureBox5.Image, Bitmap)
            OnlyPickedColourChanged(plain, pictured)
            Assert.Equal(Color.FromArgb(0, 0, 255).ToArgb(), pictured.GetPixel(box.Left, box.Top).ToArgb())
            Assert.Equal(Color.FromArgb(0, 0, 255).ToArgb(), pictured.GetPixel(box.Right, box.Bottom).ToArgb())
        Finally
            TestForm.Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub Base_plates_fill_the_corners_at_the_set_opacity_and_corners_keep_80_pixels_apart()
        Dim f = TestForm.Open()
        Try
            DrawTests.SetRows(f)
            DrawTests.Draw(f, "H")
            f.CheckBox9.Checked = False
            f.TextBox14.Text = "40"
            f.TextBox10.Text = "200" : f.TextBox11.Text = "300" : f.TextBox12.Text = "900" : f.TextBox13.Text = "700"
            For plate = 1 To 9
                f.ComboBox27.SelectedIndex = plate
                Dim shown As Bitmap = CType(f.PictureBox35.Image, Bitmap)
                ' 60 % of 255, as libgdiplus rounds it.
                Assert.InRange(shown.GetPixel(550, 500).A, CByte(152), CByte(153))
                Assert.Equal(0, shown.GetPixel(100, 100).A)
                Assert.Equal(0, shown.GetPixel(1000, 800).A)
            Next
            f.Button35.PerformClick()
            Assert.Equal(0, CType(f.PictureBox35.Image, Bitmap).GetPixel(550, 500).A)

            f.Button32.PerformClick()
            ClickPreview(f, 880, 650)
            Assert.Equal({"820", "620"}, {f.TextBox10.Text, f.TextBox11.Text})
            f.Button33.PerformClick()
            ClickPreview(f, 830, 640)
            Assert.Equal({"900", "700"}, {f.TextBox12.Text, f.TextBox13.Text})
        Finally
            TestForm.Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub Automatic_plate_fits_the_drawn_text_with_its_margins()
        Dim f = TestForm.Open()
        Try
            DrawTests.SetRows(f)
            f.CheckBox9.Checked = True
            f.CheckBox10.Checked = False
            f.TextBox18.Text = "10" : f.TextBox17.Text = "20" : f.TextBox21.Text = "30" : f.TextBox20.Text = "40"
            DrawTests.Draw(f, "H")
            Assert.Equal(CStr(f.saishoXhozon - 10), f.TextBox10.Text)
            Assert.Equal(CStr(f.saishoYhozon - 20), f.TextBox11.Text)
            Assert.Equal(CStr(f.saigoXhozon + 30), f.TextBox12.Text)
            Assert.Equal(CStr(f.saigoYhozon + 40), f.TextBox13.Text)
            f.CheckBox10.Checked = True
            f.Button6.PerformClick()
            Assert.Equal(CStr(f.saigoYhozon - 20 + 40), f.TextBox11.Text)
        Finally
            TestForm.Close(f)
        End Try
    End Sub

    ''' <summary>Leftmost and rightmost ink of row y, and how many separate runs of ink it has.</summary>
    Private Shared Function Row(b As Bitmap, y As Integer) As Integer()
        Dim left = -1, right = -1, runs = 0, inside = False
        For x = 0 To b.Width - 1
            Dim ink = b.GetPixel(x, y).A > 128
            If ink AndAlso Not inside Then runs += 1
            If ink Then
                right = x
                If left < 0 Then left = x
            End If
            inside = ink
        Next
        Return {left, right, runs}
    End Function

    <Fact>
    Public Sub Warp_squeezes_the_text_inside_its_bounds()
        Dim f = TestForm.Open()
        Try
            DrawTests.SetRows(f)
            ' Three lines, so that the caption is taller than the warp's 101 strips.
            DrawTests.Draw(f, "Hello" & vbLf & "Hello" & vbLf & "Hello")
            Dim plain As New Bitmap(f.PictureBox5.Image)
            Dim top = f.saishoYhozon + 8, bottom = f.saigoYhozon - 8
            f.TextBox22.Text = "100"
            Dim warped As New Bitmap(f.PictureBox5.Image)
            ' A top row is squeezed towards the left edge, every letter still in it.
            Dim p = Row(plain, top), w = Row(warped, top)
            Assert.Equal(p(0), w(0))
            Assert.Equal(p(2), w(2))
            Assert.InRange(w(1), p(0) + (p(1) - p(0)) \ 4, p(1) - 10)
            ' 折り返し narrows the lower half again, so the width peaks in between.
            Dim unfolded = Row(warped, bottom)
            f.ComboBox32.SelectedIndex = 1
            Dim folded As New Bitmap(f.PictureBox5.Image)
            Assert.Equal(w, Row(folded, top))
            Assert.InRange(Row(folded, bottom)(1), 0, unfolded(1) - 10)
            Dim dir = Dialogs.NewFolder()
            Dialogs.AnswerFile(Path.Combine(dir, "w.png"))
            f.Button9.PerformClick()
            Using saved As New Bitmap(Path.Combine(dir, "w.png"))
                Assert.Equal(Row(folded, bottom), Row(saved, bottom))
            End Using
            ' A number below the slider's range is taken as its minimum.
            f.TextBox22.Text = "-5"
            Assert.Equal("0", f.TextBox22.Text)
        Finally
            TestForm.Close(f)
        End Try
    End Sub
End Class
