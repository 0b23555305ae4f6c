' Builds a base-plate overlay and prepares a finished image for saving, all through Form1's
' controls. tbase is the one redraw path, called by the scroll bar, the colour button, the
' coordinate button, Button31 and ComboBox27. It checks the rectangle text boxes and clears
' PictureBox35 to a transparent 1920x1080 canvas. One base_n routine then paints the chosen shape
' from TextBox10 to TextBox13 in the colours of Button29 and Button30, tbase fades the result by
' the TextBox14 percentage, and it then calls DrawSoushoku. LRsave and SCRsave instead copy the
' non-transparent pixels of PictureBox4's image into PictureBox31 (and PictureBox32), relying on
' gazo_x and gazo_y matching that image.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub LRsave()
        ' The left half gets Int(gazo_x / 2) columns and the right half the rest, so a gazo_x of
        ' 1920 gives 960 and 960, and 1921 gives 960 and 961.
        PictureBox31.Width = Int(gazo_x / 2)
        PictureBox32.Width = gazo_x - Int(gazo_x / 2)
        PictureBox31.Height = gazo_y
        PictureBox32.Height = gazo_y

        Dim bmp0 As New Bitmap(PictureBox31.Width, PictureBox31.Height)

        'Canvasへの描画をオブジェクト化
        Dim g0 = Graphics.FromImage(bmp0)

        ' A black fill that MakeTransparent then keys out gives a fully transparent placeholder,
        ' shown in both boxes until the split halves replace it.
        g0.FillRectangle(Brushes.Black, 0, 0, bmp0.Width, bmp0.Height)
        bmp0.MakeTransparent(bmp0.GetPixel(0, 0))
        PictureBox31.Image = bmp0
        PictureBox32.Image = bmp0
        g0.Dispose()

        Dim Lbmp As New Bitmap(PictureBox31.Width, PictureBox31.Height)
        Dim Rbmp As New Bitmap(PictureBox32.Width, PictureBox32.Height)
        Dim x, y As Integer
        Dim rimg As Bitmap = PictureBox4.Image
        Dim newColor As Color
        ' One wrapper reads the source and two write the halves; GetPixel and SetPixel are only
        ' called between each wrapper's BeginAccess and EndAccess.
        Dim tmpL As New BitmapPlus(rimg)
        Dim tmpL2 As New BitmapPlus(Lbmp)
        Dim tmpR As New BitmapPlus(Rbmp)


        tmpL.BeginAccess()
        tmpL2.BeginAccess()
        tmpR.BeginAccess()
        ' The loop runs over the source image's own size, so it must be gazo_x by gazo_y. A wider
        ' or taller source would send SetPixel past the edges of Lbmp or Rbmp.
        For y = 0 To rimg.Height - 1
            For x = 0 To rimg.Width - 1
                If x < Int(rimg.Width / 2) Then
                    newColor = tmpL.GetPixel(x, y)
                    ' Alpha is tested as a Boolean, so any non-zero alpha copies the pixel. Fully
                    ' transparent source pixels are skipped and those target pixels stay as the
                    ' new bitmap created them.
                    If newColor.A Then
                        tmpL2.SetPixel(x, y, newColor)
                    End If
                Else
                    newColor = tmpL.GetPixel(x, y)
                    If newColor.A Then
                        ' Right-half pixels are shifted left by the split point, so with a source
                        ' width of 1921, source column 960 lands in column 0 of Rbmp and column
                        ' 1920 in column 960.
                        tmpR.SetPixel(x - Int(rimg.Width / 2), y, newColor)
                    End If
                End If
            Next x
        Next y
        tmpL.EndAccess()
        tmpL2.EndAccess()
        tmpR.EndAccess()

        PictureBox31.Image = Lbmp
        PictureBox32.Image = Rbmp
    End Sub
    Private Sub SCRsave()
        ' The canvas is twice the image width, so the copied image fills only the right half and
        ' the left half stays empty.
        PictureBox31.Width = gazo_x * 2
        PictureBox31.Height = gazo_y

        Dim bmp0 As New Bitmap(PictureBox31.Width, PictureBox31.Height)

        'Canvasへの描画をオブジェクト化
        Dim g0 = Graphics.FromImage(bmp0)

        g0.FillRectangle(Brushes.Black, 0, 0, bmp0.Width, bmp0.Height)
        bmp0.MakeTransparent(bmp0.GetPixel(0, 0))
        PictureBox31.Image = bmp0
        g0.Dispose()

        Dim bmp As New Bitmap(PictureBox31.Width, PictureBox31.Height)


        Dim x, y As Integer
        Dim rimg As Bitmap = PictureBox4.Image
        Dim newColor As Color
        Dim tmp As New BitmapPlus(rimg)
        Dim tmp2 As New BitmapPlus(bmp)
        tmp.BeginAccess()
        tmp2.BeginAccess()
        For y = 0 To rimg.Height - 1
            For x = 0 To rimg.Width - 1
                newColor = tmp.GetPixel(x, y)
                If newColor.A Then
                    ' Every copied pixel is shifted right by gazo_x. With gazo_x = 1920 the canvas
                    ' is 3840 wide and source column 0 lands at 1920; this needs the source to be
                    ' no wider than gazo_x.
                    tmp2.SetPixel(x + gazo_x, y, newColor)
                End If
            Next x
        Next y
        tmp.EndAccess()
        tmp2.EndAccess()

        PictureBox31.Image = bmp
    End Sub

    Private Sub HScrollBar2_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar2.Scroll
        ' TextBox14 is what tbase reads as the fade percentage, so the scroll value is copied
        ' there before redrawing. The Refresh calls repaint while the thumb is still being
        ' dragged.
        TextBox14.Text = HScrollBar2.Value
        tbase()
        PictureBox5.Refresh()
        TextBox14.Refresh()

    End Sub

    Private Sub Button31_Click(sender As Object, e As EventArgs) Handles Button31.Click
        tbase()
    End Sub

    Private Sub Button30_Click(sender As Object, e As EventArgs) Handles Button30.Click

        Dim cdl As New ColorDialog
        ' The dialog opens on Button1's colour, but a chosen colour goes to Button30, whose colour
        ' the base_n routines use for the second brush.
        cdl.Color = Button1.BackColor
        '新しい色を選択する前のデフォルトの色としてのカスタム色を設定する
        cdl.AllowFullOpen = True
        cdl.FullOpen = True
        cdl.AnyColor = True
        cdl.SolidColorOnly = True
        cdl.ShowHelp = True

        'カスタム色を復元するために起動するアプリケーションと同じ場所に保存する
        Dim s As New System.Xml.Serialization.XmlSerializer(GetType(Integer()))
        ' FileMode.Open needs colordialog.dat to exist already in the startup folder, or the
        ' FileStream constructor throws. The file holds the custom colours as an XML-serialized
        ' Integer array.
        Dim fs As New System.IO.FileStream(Application.StartupPath & "\colordialog.dat", System.IO.FileMode.Open)
        cdl.CustomColors = CType(s.Deserialize(fs), Integer())
        fs.Close()

        ' Only on OK are the custom colours written back, overwriting the file through
        ' FileMode.Create, and the plate redrawn. Cancel leaves the file, the button and the
        ' picture as they were.
        If cdl.ShowDialog() = DialogResult.OK Then
            Button30.BackColor = cdl.Color
            Dim fst As New System.IO.FileStream(Application.StartupPath & "\colordialog.dat", System.IO.FileMode.Create)
            s.Serialize(fst, cdl.CustomColors)
            fst.Close()
            tbase()
        End If

        cdl.Dispose()
    End Sub

    Private Sub tbase()
        ' If any of the five text boxes is not numeric, nothing is redrawn and PictureBox35 keeps
        ' its previous image.
        If Not IsNumeric(TextBox14.Text) Then
            Exit Sub
        End If
        If Not IsNumeric(TextBox10.Text) Or Not IsNumeric(TextBox11.Text) Or Not IsNumeric(TextBox12.Text) Or Not IsNumeric(TextBox13.Text) Then
            Exit Sub
        End If
        tbasetoumei()
        ' Unless CheckBox9 is checked, the right and bottom values are pushed out to at least 80
        ' beyond left and top. With left 100 and right 150, 100 >= 70 holds, so right becomes 180.
        ' The text-to-number conversions make these comparisons and sums numeric, and the 80
        ' minimum keeps the slanted shapes of base_3 and base_4 from crossing over.
        If CheckBox9.Checked = False Then
            If TextBox10.Text >= TextBox12.Text - 80 Then
                TextBox12.Text = TextBox10.Text + 80
            End If
            If TextBox11.Text >= TextBox13.Text - 80 Then
                TextBox13.Text = TextBox11.Text + 80
            End If
        End If

        ' Index 0 or no selection draws no shape, leaving the transparent canvas from tbasetoumei
        ' to be faded.
        Select Case ComboBox27.SelectedIndex
            Case 1
                base_1()
            Case 2
                base_2()
            Case 3
                base_3()
            Case 4
                base_4()
            Case 5
                base_5()
            Case 6
                base_6()
            Case 7
                base_7()
            Case 8
                base_8()
            Case 9
                base_9()
        End Select

        Dim bmp0 As New Bitmap(PictureBox35.Width, PictureBox35.Height)

        'Canvasへの描画をオブジェクト化
        Dim g = Graphics.FromImage(bmp0)

        Dim ia As New System.Drawing.Imaging.ImageAttributes

        Dim cm As New System.Drawing.Imaging.ColorMatrix
        ' Matrix33 scales alpha, so TextBox14 is a transparency percentage. A value of 30 gives
        ' 0.7, and 100 makes the plate fully invisible. The other matrix entries keep their
        ' default identity values.
        cm.Matrix33 = (100 - TextBox14.Text) * 0.01F
        ia.SetColorMatrix(cm)

        g.DrawImage(PictureBox35.Image, _
                        New Rectangle(New Point, PictureBox35.Size), _
                        0, 0, PictureBox35.Width, PictureBox35.Height, _
                        GraphicsUnit.Pixel, ia)

        ' The undimmed bitmap is disposed only after the faded copy replaces it, so the picture
        ' box never holds a disposed image. DrawImage has already finished reading it.
        Dim unfaded As Image = PictureBox35.Image
        PictureBox35.Image = bmp0
        unfaded.Dispose()

        DrawSoushoku()
        g.Dispose()
        ia.Dispose()
    End Sub
    Private Sub tbasetoumei()

        ' The canvas size is fixed at 1920x1080 whatever gazo_x and gazo_y are, and every base_n
        ' routine sizes its bitmap from these dimensions.
        PictureBox35.Width = 1920
        PictureBox35.Height = 1080

        Dim bmp0 As New Bitmap(PictureBox35.Width, PictureBox35.Height)

        'Canvasへの描画をオブジェクト化
        Dim g0 = Graphics.FromImage(bmp0)

        g0.Clear(Color.Transparent)
        PictureBox35.Image = bmp0
        g0.Dispose()
    End Sub
    Private Sub base_1()
        Dim bmp1 As New Bitmap(PictureBox35.Width, PictureBox35.Height)
        'Canvasへの描画をオブジェクト化
        Dim g = Graphics.FromImage(bmp1)
        Dim p1 As New Pen(Button29.BackColor, 20)


        Dim sb1 As New SolidBrush(Button29.BackColor)

        Dim p2 As New Pen(Button30.BackColor, 5) ' 線の色、太さを指定する
        Dim sb2 As New SolidBrush(Button30.BackColor)


        ' TextBox10 to TextBox13 hold left, top, right and bottom, so width and height are
        ' differences. With 100, 100, 400, 300 the plate is 300 by 200.
        Dim x As Integer = TextBox10.Text
        Dim w As Integer
        Dim y As Integer = TextBox11.Text
        Dim h As Integer
        w = TextBox12.Text - x
        h = TextBox13.Text - y

        g.FillRectangle(sb1, x, y, w, h)
        PictureBox35.Image = bmp1
        g.Dispose()

    End Sub
    Private Sub base_2()

        Dim bmp1 As New Bitmap(PictureBox35.Width, PictureBox35.Height)
        'Canvasへの描画をオブジェクト化
        Dim g = Graphics.FromImage(bmp1)
        Dim p1 As New Pen(Button29.BackColor, 20)
        Dim sb1 As New SolidBrush(Button29.BackColor)

        Dim p2 As New Pen(Button30.BackColor, 5) ' 線の色、太さを指定する
        Dim sb2 As New SolidBrush(Button30.BackColor)

        Dim x As Integer = TextBox10.Text
        Dim w As Integer
        Dim y As Integer = TextBox11.Text
        Dim h As Integer
        w = TextBox12.Text - x
        h = TextBox13.Text - y

        ' The corners are rounded by cutting them with an octagon inset by r = 20 and filling
        ' circles of diameter rr = 40 there. Each circle touches the two octagon edges that meet
        ' at its corner.
        Dim r As Integer
        Dim rr As Integer = 40
        r = rr / 2
        Dim c() As Point = {New Point(x + r, y),
         New Point(x + w - r, y),
         New Point(x + w, y + r),
         New Point(x + w, y + h - r),
         New Point(x + w - r, y + h),
         New Point(x + r, y + h),
         New Point(x, y + h - r),
         New Point(x, y + r)}
        g.FillPolygon(sb1, c, Drawing2D.FillMode.Alternate)

        g.FillEllipse(sb1, x, y, rr, rr)
        g.FillEllipse(sb1, x + w - rr, y, rr, rr)
        g.FillEllipse(sb1, x, y + h - rr, rr, rr)
        g.FillEllipse(sb1, x + w - rr, y + h - rr, rr, rr)

        ' Three nested layers are drawn: the outer shape in Button29's colour, the shape inset by
        ' 10 in Button30's colour, and the shape inset by 16 in Button29's colour again. Only a 6
        ' pixel ring of Button30's colour stays visible, lying 10 pixels inside the outer edge.
        Dim a As Integer = 10

        Dim c2() As Point = {New Point(x + r + a, y + a),
         New Point(x + w - r - a, y + a),
         New Point(x + w - a, y + r + a),
         New Point(x + w - a, y + h - r - a),
         New Point(x + w - r - a, y + h - a),
         New Point(x + r + a, y + h - a),
         New Point(x + a, y + h - r - a),
         New Point(x + a, y + r + a)}
        g.FillPolygon(sb2, c2, Drawing2D.FillMode.Alternate)

        g.FillEllipse(sb2, x + a, y + a, rr, rr)
        g.FillEllipse(sb2, x + w - rr - a, y + a, rr, rr)
        g.FillEllipse(sb2, x + a, y + h - rr - a, rr, rr)
        g.FillEllipse(sb2, x + w - rr - a, y + h - rr - a, rr, rr)

        a = 16
        Dim c3() As Point = {New Point(x + r + a, y + a),
                             New Point(x + w - r - a, y + a),
                             New Point(x + w - a, y + r + a),
                             New Point(x + w - a, y + h - r - a),
                             New Point(x + w - r - a, y + h - a),
                             New Point(x + r + a, y + h - a),
                             New Point(x + a, y + h - r - a),
                             New Point(x + a, y + r + a)}
        g.FillPolygon(sb1, c3, Drawing2D.FillMode.Alternate)

        g.FillEllipse(sb1, x + a, y + a, rr, rr)
        g.FillEllipse(sb1, x + w - rr - a, y + a, rr, rr)
        g.FillEllipse(sb1, x + a, y + h - rr - a, rr, rr)
        g.FillEllipse(sb1, x + w - rr - a, y + h - rr - a, rr, rr)

        PictureBox35.Image = bmp1

        g.Dispose()

    End Sub
    Private Sub base_3()
        Dim bmp1 As New Bitmap(PictureBox35.Width, PictureBox35.Height)
        'Canvasへの描画をオブジェクト化
        Dim g = Graphics.FromImage(bmp1)
        Dim p1 As New Pen(Button29.BackColor, 20)

        Dim sb1 As New SolidBrush(Button29.BackColor)

        Dim p2 As New Pen(Button30.BackColor, 5) ' 線の色、太さを指定する
        Dim sb2 As New SolidBrush(Button30.BackColor)

        Dim x As Integer = TextBox10.Text
        Dim w As Integer
        Dim y As Integer = TextBox11.Text
        Dim h As Integer
        w = TextBox12.Text - x
        h = TextBox13.Text - y

        ' This parallelogram slants by 80 pixels. Its top edge runs from x + 80 to the right edge,
        ' and its bottom edge runs from x to 80 short of the right edge.
        Dim c() As Point = {New Point(x + 80, y),
         New Point(x + w, y),
         New Point(x + w - 80, y + h),
         New Point(x, y + h)}
        g.FillPolygon(sb1, c, Drawing2D.FillMode.Alternate)

        Dim c2() As Point = {New Point(x + 50, y),
         New Point(x + w, y),
         New Point(x + w, y + h),
         New Point(x, y + h)}
        g.FillPolygon(sb1, c, Drawing2D.FillMode.Alternate)

        g.FillPolygon(sb1, c, Drawing2D.FillMode.Alternate)

        PictureBox35.Image = bmp1

        g.Dispose()

    End Sub
    Private Sub base_4()

        Dim bmp1 As New Bitmap(PictureBox35.Width, PictureBox35.Height)
        'Canvasへの描画をオブジェクト化
        Dim g = Graphics.FromImage(bmp1)
        Dim p1 As New Pen(Button29.BackColor, 20)

        Dim sb1 As New SolidBrush(Button29.BackColor)

        Dim p2 As New Pen(Button30.BackColor, 5) ' 線の色、太さを指定する
        Dim sb2 As New SolidBrush(Button30.BackColor)

        Dim x As Integer = TextBox10.Text
        Dim w As Integer
        Dim y As Integer = TextBox11.Text
        Dim h As Integer
        w = TextBox12.Text - x
        h = TextBox13.Text - y

        ' The main parallelogram is inset 50 at each side and slants 80, with its top left at x +
        ' 130 and its bottom left at x + 50.
        Dim c() As Point = {New Point(x + 130, y),
         New Point(x + w - 50, y),
         New Point(x + w - 130, y + h),
         New Point(x + 50, y + h)}
        g.FillPolygon(sb1, c, Drawing2D.FillMode.Alternate)

        ' Each 30-wide stripe has the same 80 slant and sits 20 pixels outside the main shape. The
        ' left stripe's right edge runs from x + 110 down to x + 30, while the main shape's left
        ' edge runs from x + 130 down to x + 50.
        Dim c2() As Point = {New Point(x + 80, y),
               New Point(x + 110, y),
               New Point(x + 30, y + h),
               New Point(x, y + h)}
        g.FillPolygon(sb2, c2, Drawing2D.FillMode.Alternate)

        ' The right stripe mirrors the left one against the main shape's right edge, again with a
        ' 20 pixel gap.
        Dim c3() As Point = {New Point(x + w - 30, y),
               New Point(x + w, y),
               New Point(x + w - 80, y + h),
               New Point(x + w - 110, y + h)}
        g.FillPolygon(sb2, c3, Drawing2D.FillMode.Alternate)


        PictureBox35.Image = bmp1

        g.Dispose()

    End Sub
    Private Sub base_5()

        Dim bmp1 As New Bitmap(PictureBox35.Width, PictureBox35.Height)
        'Canvasへの描画をオブジェクト化
        Dim g = Graphics.FromImage(bmp1)
        Dim p1 As New Pen(Button29.BackColor, 20)

        Dim sb1 As New SolidBrush(Button29.BackColor)

        Dim p2 As New Pen(Button30.BackColor, 5) ' 線の色、太さを指定する
        Dim sb2 As New SolidBrush(Button30.BackColor)

        Dim x As Integer = TextBox10.Text
        Dim w As Integer
        Dim y As Integer = TextBox11.Text
        Dim h As Integer
        w = TextBox12.Text - x
        h = TextBox13.Text - y

        ' The main block starts 50 pixels in, and a 30-wide bar in Button30's colour fills the
        ' left edge, leaving a 20 pixel transparent gap between them.
        g.FillRectangle(sb1, x + 50, y, w - 50, h)
        g.FillRectangle(sb2, x, y, 30, h)

        PictureBox35.Image = bmp1

        g.Dispose()
    End Sub
    Private Sub base_6()

        Dim bmp1 As New Bitmap(PictureBox35.Width, PictureBox35.Height)
        'Canvasへの描画をオブジェクト化
        Dim g = Graphics.FromImage(bmp1)
        Dim p1 As New Pen(Button29.BackColor, 20)

        Dim sb1 As New SolidBrush(Button29.BackColor)

        Dim p2 As New Pen(Button30.BackColor, 5) ' 線の色、太さを指定する
        Dim sb2 As New SolidBrush(Button30.BackColor)

        Dim x As Integer = TextBox10.Text
        Dim w As Integer
        Dim y As Integer = TextBox11.Text
        Dim h As Integer
        w = TextBox12.Text - x
        h = TextBox13.Text - y

        Dim a As Integer = 60

        ' The whole rectangle is first filled in Button30's colour, then covered from 60 pixels in
        ' and down to 10 above the bottom. With x = 100 and h = 200, the second colour shows as a
        ' band from 100 to 160 and a strip along the last 10 rows.
        g.FillRectangle(sb2, x, y, w, h)
        g.FillRectangle(sb1, x + a, y, w - a, h - 10)

        PictureBox35.Image = bmp1

        g.Dispose()

    End Sub

    ''' <summary>
    ''' Choosing a different shape redraws at once.
    ''' </summary>
    Private Sub ComboBox27_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox27.SelectedIndexChanged
        tbase()
    End Sub

    Private Sub base_7()

        Dim bmp1 As New Bitmap(PictureBox35.Width, PictureBox35.Height)
        'Canvasへの描画をオブジェクト化
        Dim g = Graphics.FromImage(bmp1)
        Dim p1 As New Pen(Button29.BackColor, 20)


        Dim sb1 As New SolidBrush(Button29.BackColor)

        Dim p2 As New Pen(Button30.BackColor, 5) ' 線の色、太さを指定する
        Dim sb2 As New SolidBrush(Button30.BackColor)

        Dim x As Integer = TextBox10.Text
        Dim w As Integer
        Dim y As Integer = TextBox11.Text
        Dim h As Integer
        w = TextBox12.Text - x
        h = TextBox13.Text - y

        Dim r As Integer
        Dim rr As Integer = 40
        r = rr / 2

        ' This uses the same rounded-corner geometry as base_2 but only two layers with the
        ' colours swapped, so a 10 pixel border in Button30's colour surrounds a fill in
        ' Button29's colour.
        Dim c() As Point = {New Point(x + r, y),
         New Point(x + w - r, y),
         New Point(x + w, y + r),
         New Point(x + w, y + h - r),
         New Point(x + w - r, y + h),
         New Point(x + r, y + h),
         New Point(x, y + h - r),
         New Point(x, y + r)}
        g.FillPolygon(sb2, c, Drawing2D.FillMode.Alternate)

        g.FillEllipse(sb2, x, y, rr, rr)
        g.FillEllipse(sb2, x + w - rr, y, rr, rr)
        g.FillEllipse(sb2, x, y + h - rr, rr, rr)
        g.FillEllipse(sb2, x + w - rr, y + h - rr, rr, rr)

        Dim a As Integer = 10

        Dim c2() As Point = {New Point(x + r + a, y + a),
         New Point(x + w - r - a, y + a),
         New Point(x + w - a, y + r + a),
         New Point(x + w - a, y + h - r - a),
         New Point(x + w - r - a, y + h - a),
         New Point(x + r + a, y + h - a),
         New Point(x + a, y + h - r - a),
         New Point(x + a, y + r + a)}
        g.FillPolygon(sb1, c2, Drawing2D.FillMode.Alternate)

        g.FillEllipse(sb1, x + a, y + a, rr, rr)
        g.FillEllipse(sb1, x + w - rr - a, y + a, rr, rr)
        g.FillEllipse(sb1, x + a, y + h - rr - a, rr, rr)
        g.FillEllipse(sb1, x + w - rr - a, y + h - rr - a, rr, rr)

        PictureBox35.Image = bmp1

        g.Dispose()
    End Sub
    Private Sub Button32_Click(sender As Object, e As EventArgs) Handles Button32.Click
        If Not IsNumeric(TextBox10.Text) Or Not IsNumeric(TextBox11.Text) Or Not IsNumeric(TextBox12.Text) Or Not IsNumeric(TextBox13.Text) Then
            Exit Sub
        End If
        ' The first click saves the current rectangle into bx1 to by2 and switches to the waiting
        ' label, but only while Button33 is not itself waiting. Any other click takes the else
        ' branch, which puts those saved values back into the text boxes and restores the label.
        If Button32.Text = "クリック座標入力" And Button33.Text <> "クリック待ち" Then
            Button32.Text = "クリック待ち"
            bx1 = TextBox10.Text
            by1 = TextBox11.Text
            bx2 = TextBox12.Text
            by2 = TextBox13.Text
        Else

            Button32.Text = "クリック座標入力"
            TextBox10.Text = bx1
            TextBox11.Text = by1
            TextBox12.Text = bx2
            TextBox13.Text = by2

        End If
        tbase()
    End Sub

    Private Sub base_8()
        Dim bmp1 As New Bitmap(PictureBox35.Width, PictureBox35.Height)
        'Canvasへの描画をオブジェクト化
        Dim g = Graphics.FromImage(bmp1)
        Dim p1 As New Pen(Button29.BackColor, 20)

        Dim sb1 As New SolidBrush(Button29.BackColor)

        Dim p2 As New Pen(Button30.BackColor, 5) ' 線の色、太さを指定する
        Dim sb2 As New SolidBrush(Button30.BackColor)

        Dim x As Integer = TextBox10.Text
        Dim w As Integer
        Dim y As Integer = TextBox11.Text
        Dim h As Integer
        w = TextBox12.Text - x
        h = TextBox13.Text - y

        ' After the full fill, 10-pixel bars in Button30's colour cover the top and bottom rows,
        ' so with h = 200 rows 0 to 9 and 190 to 199 take the second colour.
        g.FillRectangle(sb1, x, y, w, h)
        g.FillRectangle(sb2, x, y, w, 10)
        g.FillRectangle(sb2, x, y + h - 10, w, 10)

        PictureBox35.Image = bmp1

        g.Dispose()

    End Sub

    Private Sub base_9()

        Dim bmp1 As New Bitmap(PictureBox35.Width, PictureBox35.Height)
        'Canvasへの描画をオブジェクト化
        Dim g = Graphics.FromImage(bmp1)
        Dim p1 As New Pen(Button29.BackColor, 20)


        Dim sb1 As New SolidBrush(Button29.BackColor)

        Dim p2 As New Pen(Button30.BackColor, 5) ' 線の色、太さを指定する
        Dim sb2 As New SolidBrush(Button30.BackColor)

        Dim x As Integer = TextBox10.Text
        Dim w As Integer
        Dim y As Integer = TextBox11.Text
        Dim h As Integer
        w = TextBox12.Text - x
        h = TextBox13.Text - y

        g.FillRectangle(sb1, x, y, w, h)

        Dim a, aa As Integer
        ' Circles of diameter h are centred on the left and right edges and round off the ends
        ' into a stadium. With x = 200, right = 600 and h = 100, they span 150 to 250 and 550 to
        ' 650.
        a = x - Int(h / 2)
        aa = TextBox12.Text - Int(h / 2)

        g.FillEllipse(sb1, a, y, h, h)
        g.FillEllipse(sb1, aa, y, h, h)

        PictureBox35.Image = bmp1

        g.Dispose()

    End Sub

    Private Sub Label47_Click(sender As Object, e As EventArgs) Handles Label47.Click
    End Sub

    Private Sub Panel9_Paint(sender As Object, e As PaintEventArgs) Handles Panel9.Paint

    End Sub
End Class
