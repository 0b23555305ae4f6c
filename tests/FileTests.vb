''' <summary>
''' Tests saving, loading and background images on the main form by clicking its buttons, with file
''' and message answers set through Dialogs before each click. Each test opens the form with
''' TestForm.Open and closes it in a Finally, so the settings files are restored even when an
''' assertion fails. SaveWith draws text, picks a ComboBox26 mode and saves into a fresh folder.
''' Load reads the written PNGs back, so their pixels can be compared with the preview or with each
''' other. Same is a sampled pixel comparison that PanelTests also calls.
''' </summary>
Public Class FileTests
    ''' <summary>
    ''' Compares two images of equal size on a grid of every 7th row and every 3rd column, so a
    ''' difference that falls only between sampled pixels goes unnoticed. Both images must be
    ''' Bitmaps, or the casts throw.
    ''' </summary>
    Friend Shared Function Same(a As Image, b As Image) As Boolean
        Dim x As Bitmap = CType(a, Bitmap), y As Bitmap = CType(b, Bitmap)
        ' Different sizes return False before any pixel is read, so GetPixel never reads past the
        ' edge of the smaller image.
        If x.Size <> y.Size Then Return False
        For j = 0 To x.Height - 1 Step 7
            For i = 0 To x.Width - 1 Step 3
                ' ToArgb compares the packed values, so alpha counts as well, and two colours
                ' built differently from the same channels still count as equal.
                If x.GetPixel(i, j).ToArgb() <> y.GetPixel(i, j).ToArgb() Then Return False
            Next
        Next
        Return True
    End Function

    Private Shared Function Load(file As String) As Bitmap
        Using fs As New FileStream(file, FileMode.Open, FileAccess.Read)
            Return New Bitmap(fs)
        End Using
    End Function

    <Fact>
    Public Sub Save_writes_the_decorated_caption_and_its_text_with_the_prefix()
        Dim f = TestForm.Open()
        Try
            Dim dir = Dialogs.NewFolder()
            DrawTests.Draw(f, "Hello")
            f.TextBox19.Text = "p_"
            ' New Bitmap copies the preview, so the saved file is compared with what was shown
            ' before Button9 ran, whatever the save does to PictureBox5 afterwards.
            Dim decorated As New Bitmap(f.PictureBox5.Image)
            ' The answer must be in place before the click, since the save asks for the file name
            ' during PerformClick.
            Dialogs.AnswerFile(Path.Combine(dir, "a.png"))
            f.Button9.PerformClick()
            ' With p_ in TextBox19, the answered name a.png is expected to be written as p_a.png
            ' in the same folder.
            Dim png = Path.Combine(dir, "p_a.png")
            ' The failure message is the folder's listing, which shows what name was written
            ' instead.
            Assert.True(File.Exists(png), String.Join(",", Directory.GetFiles(dir)))
            Dim saved = Load(png)
            Assert.Equal(New Size(1920, 1080), saved.Size)
            Assert.True(Same(saved, decorated))
            ' A second file is expected beside the PNG, named with r after the full PNG name
            ' (p_a.pngr).
            Assert.True(File.Exists(png & "r"))
            ' Label60.Tag is expected to hold the full path of the PNG just saved.
            Assert.Equal(png, f.Label60.Tag)

            ' Saved again under the offered name, which holds the prefix: it keeps it once.
            File.Delete(png)
            ' This answer is a bare name that already holds the prefix, with no folder; the
            ' asserts below expect dir\p_a.png again and no doubled prefix.
            Dialogs.AnswerFile("p_a.png")
            f.Button9.PerformClick()
            Assert.True(File.Exists(png))
            Assert.False(File.Exists(Path.Combine(dir, "p_p_a.png")))
            ' a.png becomes the existing p_a.png, which is asked about; No writes nothing.
            File.Delete(png & "r")
            Dialogs.AnswerFile(Path.Combine(dir, "a.png"))
            ' The No answer is set before the click, so it is ready when the overwrite question
            ' comes up.
            Dialogs.AnswerMessage("No")
            f.Button9.PerformClick()
            Assert.False(File.Exists(png & "r"))
        Finally
            TestForm.Close(f)
        End Try
    End Sub

    ''' <summary>Draws text, saves it as dir\a.png with ComboBox26 at mode and returns dir\a.</summary>
    Private Shared Function SaveWith(f As CybeVia.Form1, mode As Integer, Optional text As String = "Hi") As String
        Dim dir = Dialogs.NewFolder()
        DrawTests.Draw(f, text)
        ' An empty prefix keeps the saved names a.png, a_1.png and so on, which callers build from
        ' the returned path.
        f.TextBox19.Text = ""
        f.ComboBox26.SelectedIndex = mode
        Dialogs.AnswerFile(Path.Combine(dir, "a.png"))
        f.Button9.PerformClick()
        ' The path is returned without an extension, so callers can append .png, _1.png or
        ' _001.png.
        Return Path.Combine(dir, "a")
    End Function

    <Fact>
    Public Sub Extra_images_split_shift_and_fill_the_caption()
        Dim f = TestForm.Open()
        Try
            ' Mode 1 splits the ink by rows. _1 may have ink only where y mod 10 is below 5, and
            ' _2 only where it is 5 or more; for example, row 12 (12 mod 10 = 2) belongs to _1 and
            ' row 17 to _2.
            Dim name = SaveWith(f, 1)
            Dim caption = Load(name & ".png")
            Dim one = Load(name & "_1.png"), two = Load(name & "_2.png")
            For y = 0 To 1079
                ' Only every second column is scanned; odd columns are not checked.
                For x = 0 To 1919 Step 2
                    Dim inOne = one.GetPixel(x, y).A <> 0, inTwo = two.GetPixel(x, y).A <> 0
                    Assert.False(inOne AndAlso y Mod 10 >= 5)
                    Assert.False(inTwo AndAlso y Mod 10 < 5)
                    ' Together the two files cover exactly the caption's ink: a pixel is opaque in
                    ' the caption if and only if it is opaque in _1 or in _2.
                    Assert.Equal(caption.GetPixel(x, y).A <> 0, inOne OrElse inTwo)
                Next
            Next

            Dim beforeSplit = caption
            name = SaveWith(f, 2)
            caption = Load(name & ".png")
            ' The split save's hidden _1/_2 boxes stay out of the next drawing.
            Assert.True(Same(beforeSplit, caption))
            one = Load(name & "_1.png") : two = Load(name & "_2.png")
            ' Mode 2 halves the 1920-wide caption: _1 holds columns 0 to 959 and _2 the rest, so
            ' pixel (x, y) of _2 must equal pixel (x + 960, y) of the caption.
            Assert.Equal(960, one.Width)
            For y = 0 To 1079 Step 3
                For x = 0 To 959 Step 3
                    Assert.Equal(caption.GetPixel(x, y).ToArgb(), one.GetPixel(x, y).ToArgb())
                    Assert.Equal(caption.GetPixel(x + 960, y).ToArgb(), two.GetPixel(x, y).ToArgb())
                Next
            Next

            name = SaveWith(f, 3)
            caption = Load(name & ".png")
            one = Load(name & "_1.png")
            ' Mode 3 writes an image twice as wide: its left 1920 columns stay transparent and the
            ' caption sits in the right half, so caption (x, y) appears at (x + 1920, y).
            Assert.Equal(3840, one.Width)
            For y = 0 To 1079 Step 3
                For x = 0 To 1919 Step 3
                    Assert.Equal(0, one.GetPixel(x, y).A)
                    Assert.Equal(caption.GetPixel(x, y).ToArgb(), one.GetPixel(x + 1920, y).ToArgb())
                Next
            Next

            name = SaveWith(f, 4)
            caption = Load(name & ".png")
            one = Load(name & "_1.png")
            ' Mode 4 fills the space around the ink. Where the caption is transparent, _1 takes
            ' RichTextBox1's back colour; where the caption has ink, _1 is transparent.
            Dim back = f.RichTextBox1.BackColor.ToArgb()
            For y = 0 To 1079 Step 3
                For x = 0 To 1919 Step 3
                    If caption.GetPixel(x, y).A = 0 Then
                        Assert.Equal(back, one.GetPixel(x, y).ToArgb())
                    Else
                        Assert.Equal(0, one.GetPixel(x, y).A)
                    End If
                Next
            Next
        Finally
            TestForm.Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub Per_character_mode_writes_one_numbered_image_a_character()
        Dim f = TestForm.Open()
        Try
            DrawTests.SetRows(f)
            Dim name = SaveWith(f, 5, "ABC")
            ' ABC gives _001 to _003, and no fourth file may exist, so numbering stops at the
            ' character count; the _00n names built below only work for fewer than ten characters.
            Assert.False(File.Exists(name & "_004.png"))
            ' Each file holds one letter: their inks lie side by side, left to right, across the caption's.
            Dim whole = DrawTests.Extent(Load(name & ".png"))
            Dim letters = {1, 2, 3}.Select(Function(n) DrawTests.Extent(Load(name & "_00" & n & ".png"))).ToArray()
            Assert.Equal(whole.Left, letters(0).Left)
            Assert.Equal(whole.Right, letters(2).Right)
            ' Each letter's ink must start after the previous one ends and no later than its own
            ' right edge, so the inks neither overlap nor come out empty.
            Assert.InRange(letters(1).Left, letters(0).Right + 1, letters(1).Right)
            Assert.InRange(letters(2).Left, letters(1).Right + 1, letters(2).Right)
        Finally
            TestForm.Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub Loading_a_saved_caption_brings_back_its_text_font_and_colour()
        Dim f = TestForm.Open()
        Try
            ' After a plain mode 0 save, the box is changed to other text at 12 points in green.
            ' Button34 then loads the PNG, so the asserts pass only if the load brings back what
            ' was there when it was saved.
            Dim name = SaveWith(f, 0)
            f.RichTextBox1.Text = "other"
            f.RichTextBox1.SelectAll()
            f.RichTextBox1.SelectionFont = New Font(f.RichTextBox1.Font.FontFamily, 12)
            f.RichTextBox1.SelectionColor = Color.FromArgb(0, 128, 0)
            Dialogs.AnswerFile(name & ".png")
            f.Button34.PerformClick()
            Assert.Equal("Hi", f.RichTextBox1.Text.TrimEnd())
            f.RichTextBox1.Select(0, 1)
            Assert.Equal(48.0F, f.RichTextBox1.SelectionFont.Size)
            Assert.Equal(Color.FromArgb(255, 255, 255).ToArgb(), f.RichTextBox1.SelectionColor.ToArgb())
        Finally
            TestForm.Close(f)
        End Try
    End Sub

    ''' <summary>
    ''' Writes a PNG of the given size, cleared to fill with a red square on it, into its own new
    ''' folder and returns its path; Rectangle.Empty draws no square.
    ''' </summary>
    Private Shared Function WritePng(size As Size, fill As Color, square As Rectangle) As String
        Dim file = Path.Combine(Dialogs.NewFolder(), "in.png")
        Using b As New Bitmap(size.Width, size.Height), g = Graphics.FromImage(b)
            g.Clear(fill)
            g.FillRectangle(Brushes.Red, square)
            b.Save(file, Imaging.ImageFormat.Png)
        End Using
        Return file
    End Function

    <Fact>
    Public Sub An_opened_png_becomes_the_canvas_at_100_percent_and_gets_outlined()
        Dim f = TestForm.Open()
        Try
            DrawTests.SetRows(f, 0, Color.FromArgb(0, 0, 255), 4)
            Dialogs.AnswerFile(WritePng(New Size(301, 200), Color.Transparent, New Rectangle(100, 50, 100, 100)))
            f.Button10.PerformClick()
            ' An opened image is expected to be shown at 100% and to become PictureBox1's image at
            ' its own size.
            Assert.Equal("100%", f.Label16.Text)
            Assert.Equal(New Size(301, 200), f.PictureBox1.Image.Size)
            f.Button6.PerformClick()
            Dim result As Bitmap = CType(f.PictureBox2.Image, Bitmap)
            Assert.Equal(New Size(301, 200), result.Size)
            ' The square covers x 100 to 199, so x 97 lies just left of it and is expected to take
            ' the blue given to SetRows. X 150 is inside the square and stays red, and x 20 is
            ' away from both and stays transparent.
            Assert.Equal(Color.FromArgb(0, 0, 255).ToArgb(), result.GetPixel(97, 100).ToArgb())
            Assert.Equal(Color.Red.ToArgb(), result.GetPixel(150, 100).ToArgb())
            Assert.Equal(0, result.GetPixel(20, 100).A)
            ' Halves of an odd width: the right one takes the extra column.
            Dim dir = Dialogs.NewFolder()
            f.TextBox19.Text = ""
            f.ComboBox26.SelectedIndex = 2
            Dialogs.AnswerFile(Path.Combine(dir, "o.png"))
            f.Button9.PerformClick()
            ' 301 \ 2 = 150 goes to o_1, and the remaining 151 columns go to o_2.
            Assert.Equal({150, 151}, {Load(Path.Combine(dir, "o_1.png")).Width, Load(Path.Combine(dir, "o_2.png")).Width})
        Finally
            TestForm.Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub A_background_image_goes_behind_the_caption_until_removed()
        Dim f = TestForm.Open()
        Try
            DrawTests.Draw(f, "Hi")
            Dialogs.AnswerFile(WritePng(New Size(1920, 1080), Color.FromArgb(0, 0, 255), Rectangle.Empty))
            f.Button26.PerformClick()
            Dim shown As Bitmap = CType(f.PictureBox5.Image, Bitmap)
            ' Pixel (5, 1075) is near the bottom-left corner and has no caption ink, so it shows
            ' the blue background.
            Assert.Equal(Color.FromArgb(0, 0, 255).ToArgb(), shown.GetPixel(5, 1075).ToArgb())
            f.Button27.PerformClick()
            ' After Button27 the same pixel is transparent again, so the removed background leaves
            ' nothing behind in the preview.
            Assert.Equal(0, CType(f.PictureBox5.Image, Bitmap).GetPixel(5, 1075).A)
        Finally
            TestForm.Close(f)
        End Try
    End Sub
End Class
