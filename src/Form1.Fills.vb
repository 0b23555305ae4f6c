' Event handlers for a telop editor's font-size, gradient, pattern and backdrop tools. Holding
' Button16 or Button17 drives Timer1 or Timer2 to grow or shrink RichTextBox1's text one point per
' tick. grade() and pattern() draw previews into PictureBox24 and PictureBox28 from colours held
' in PictureBox25, 26, 27 and 29. Button23 and Button28 then find the pixels of PictureBox18's
' image that match a key colour and repaint them from a gradient or a pattern, putting the result
' in PictureBox5 and PictureBox18. The colour dialogs share one custom-colour file,
' colordialog.dat, reading it before the dialog opens and rewriting it only on OK.
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Text

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shrinks every hiragana character in RichTextBox1 by 2 points, testing one character at a
    ''' time so that mixed text can be handled. Each character keeps its own family and style.
    ''' TextBox6 ends up showing the size of the last hiragana character changed.
    ''' </summary>
    Private Sub Button8_Click_1(sender As Object, e As EventArgs) Handles Button8.Click
        Dim i As Integer
        For i = 0 To RichTextBox1.Text.Length - 1
            RichTextBox1.Select(i, 1)
            If System.Text.RegularExpressions.Regex.IsMatch(RichTextBox1.SelectedText, "^\p{IsHiragana}+$") Then
                RichTextBox1.SelectionFont = New Font(RichTextBox1.SelectionFont.FontFamily, RichTextBox1.SelectionFont.Size - 2, RichTextBox1.SelectionFont.Style)
                TextBox6.Text = RichTextBox1.SelectionFont.Size
            End If
        Next
        ' Collapses the selection so that the last character tested does not stay highlighted.
        RichTextBox1.SelectionLength = 0
    End Sub

    Private Sub Label25_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click
        '詳細設定保存
        ' A selection of mixed fonts has no SelectionFont; the font at its start is saved.
        If RichTextBox1.SelectionFont Is Nothing Then RichTextBox1.SelectionLength = 0
        ' The file is deleted first because the writer below opens in append mode, so each save
        ' starts from an empty file. The six lines written are the font name, size, style, text
        ' colour, back colour and the ComboBox22 index.
        File.Delete(Application.StartupPath & "\fontset.dat")
        Dim enc As Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")
        Dim sw As StreamWriter = New StreamWriter(Application.StartupPath & "\fontset.dat", True, enc)
        sw.WriteLine(RichTextBox1.SelectionFont.Name)
        sw.WriteLine(RichTextBox1.SelectionFont.Size)
        sw.WriteLine(RichTextBox1.SelectionFont.Style)
        ' Colours are stored as HTML strings so they can be read back with
        ' ColorTranslator.FromHtml.
        sw.WriteLine(ColorTranslator.ToHtml(RichTextBox1.SelectionColor))
        sw.WriteLine(ColorTranslator.ToHtml(RichTextBox1.BackColor))
        sw.WriteLine(ComboBox22.SelectedIndex)
        sw.Close()
    End Sub
    Private Sub TextBox6_Click(sender As Object, e As EventArgs) Handles TextBox6.Click
        TextBox6.SelectAll()
    End Sub
    ''' <summary>
    ''' Grows every character in the selection by 1 point, or every character in the box when
    ''' nothing is selected. The work goes one character at a time because a selection of mixed
    ''' fonts has no SelectionFont to read a size from.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If RichTextBox1.SelectionLength = 0 Then
            RichTextBox1.SelectAll()
        End If
        Dim sst As Integer = RichTextBox1.SelectionStart
        Dim ssl As Integer = RichTextBox1.SelectionLength
        Dim ai As Integer
        ' For example, with sst = 4 and ssl = 3 the loop visits characters 4, 5 and 6, and each
        ' one keeps its own family and style.
        For ai = sst To sst + ssl - 1
            RichTextBox1.Select(ai, 1)
            RichTextBox1.SelectionFont = New Font(RichTextBox1.SelectionFont.FontFamily, RichTextBox1.SelectionFont.Size + 1, RichTextBox1.SelectionFont.Style)
        Next
        ' At this point only the last character is selected, so TextBox6 shows that character's
        ' new size. If the text is empty, the loop does not run and the box shows the font at the
        ' caret.
        TextBox6.Text = RichTextBox1.SelectionFont.Size
        ' Restores the range the user had before the per-character selections moved it.
        RichTextBox1.Select(sst, ssl)
        RichTextBox1.Focus()
    End Sub
    Private Sub TextBox6_Enter(sender As Object, e As EventArgs) Handles TextBox6.Enter
        TextBox6.SelectAll()
    End Sub
    ''' <summary>
    ''' Shrinking counterpart of Timer1_Tick, enabled while Button17 is held. Each tick takes 1
    ''' point from every character, and Font needs the result to stay above zero, so a character
    ''' at 1 point stays there.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        If RichTextBox1.SelectionLength = 0 Then
            RichTextBox1.SelectAll()
        End If
        Dim sst As Integer = RichTextBox1.SelectionStart
        Dim ssl As Integer = RichTextBox1.SelectionLength
        Dim ai As Integer
        For ai = sst To sst + ssl - 1
            RichTextBox1.Select(ai, 1)
            If RichTextBox1.SelectionFont.Size > 1 Then RichTextBox1.SelectionFont = New Font(RichTextBox1.SelectionFont.FontFamily, RichTextBox1.SelectionFont.Size - 1, RichTextBox1.SelectionFont.Style)
        Next
        ' As in Timer1_Tick, this shows the size of the last character in the range.
        TextBox6.Text = RichTextBox1.SelectionFont.Size
        RichTextBox1.Select(sst, ssl)
        RichTextBox1.Focus()
    End Sub
    Private Sub Button16_MouseDown(sender As Object, e As MouseEventArgs) Handles Button16.MouseDown
        ' While the button is held, Timer1 repeats the 1-point growth on every tick until MouseUp
        ' turns it off. The Click that follows the release adds one more step.
        Timer1.Enabled = True
    End Sub
    Private Sub Button16_MouseUp(sender As Object, e As MouseEventArgs) Handles Button16.MouseUp
        Timer1.Enabled = False
    End Sub
    Private Sub Button16_Click_1(sender As Object, e As EventArgs) Handles Button16.Click
        ' One tick's work on RichTextBox1 itself: Mono's RichTextBox does not keep fonts through
        ' an Rtf copy to RichTextBox2 and back.
        Timer1_Tick(sender, e)
    End Sub
    Private Sub PictureBox26_Click(sender As Object, e As EventArgs) Handles PictureBox26.Click
        ' Lets the user pick the gradient's start colour, shown in PictureBox26. The dialog opens
        ' on Button1's colour, not on the current one.
        Dim myDialog As New ColorDialog
        ''最初に選択されている色を設定
        myDialog.Color = Button1.BackColor

        ''ユーザーがカスタム色を作成できるようにする
        myDialog.AllowFullOpen = True
        ''カスタム色の作成部分を開いた状態で表示する
        myDialog.FullOpen = True
        ''任意の色を選択できるようにする
        myDialog.AnyColor = True
        ''純色のみを選択できるようにする
        myDialog.SolidColorOnly = True
        'ヘルプボタンを表示する
        myDialog.ShowHelp = True
        Dim fs As System.IO.FileStream
        Dim xmls As New _
        System.Xml.Serialization.XmlSerializer(GetType(Integer()))

        ' colordialog.dat must already exist, because FileMode.Open does not create the file. It
        ' holds the custom colours as an XML-serialised Integer array.
        fs = New System.IO.FileStream( _
            Application.StartupPath & "\colordialog.dat", _
            System.IO.FileMode.Open)

        myDialog.CustomColors = CType(xmls.Deserialize(fs), Integer())
        fs.Close()
        If myDialog.ShowDialog() = DialogResult.OK Then

            PictureBox26.BackColor = myDialog.Color

            ' FileMode.Create truncates the file, so only the dialog's current custom colours are
            ' kept.
            fs = New System.IO.FileStream(Application.StartupPath & "\colordialog.dat", System.IO.FileMode.Create)

            xmls.Serialize(fs, myDialog.CustomColors)
            fs.Close()

            ' Redraws the gradient preview with the new start colour.
            grade()

        End If
        myDialog.Dispose()

    End Sub
    ''' <summary>
    ''' Draws the gradient preview into a new bitmap the size of PictureBox24. The blend runs from
    ''' PictureBox26's colour to PictureBox25's colour at the angle typed in TextBox8. Button23
    ''' later samples this image as its colour source.
    ''' </summary>
    Private Sub grade()
        Dim bmp As New Bitmap(PictureBox24.Width, PictureBox24.Height)
        Dim g As Graphics = Graphics.FromImage(bmp)

        Dim deg As Single
        If TextBox8.Text <> "" Then
            ' Text that is no number counts as 0, as an empty box does.
            Single.TryParse(TextBox8.Text, deg)
        Else
            deg = 0
        End If
        ' Only angles above 360 are clamped. Writing "360" back into the box also raises
        ' TextBox8_TextChanged, which calls grade() again.
        If deg > 360 Then
            deg = 360
            TextBox8.Text = "360"
        End If
        Dim lgb As New LinearGradientBrush( _
                g.VisibleClipBounds, _
                PictureBox26.BackColor, _
                PictureBox25.BackColor, _
                deg)
        ' In Single mode each end colour is held flat over 15% of the length. With a 200-pixel
        ' width at 0 degrees, pixels 0 to 30 are the start colour, 30 to 170 blend, and 170 to 200
        ' are the end colour.
        If Button25.Text = "Single" Then
            Dim cb As New ColorBlend()
            cb.Colors = New Color() {PictureBox26.BackColor, PictureBox26.BackColor, _
                                PictureBox25.BackColor, PictureBox25.BackColor}
            cb.Positions = New Single() {0.0F, 0.15F, 0.85F, 1.0F}
            lgb.InterpolationColors = cb
        End If
        ' In Double mode the gradient goes start to end and back again, with a flat end-colour
        ' band from 35% to 65%.
        If Button25.Text = "Double" Then
            Dim cb As New ColorBlend()
            cb.Colors = New Color() {PictureBox26.BackColor, PictureBox25.BackColor, _
                                PictureBox25.BackColor, PictureBox26.BackColor}
            cb.Positions = New Single() {0.0F, 0.35F, 0.65F, 1.0F}
            lgb.InterpolationColors = cb
        End If

        ' In Little mode the start colour is held only for the first 5%. The blend reaches the end
        ' colour at 40%, and the end colour fills the remaining 60%.
        If Button25.Text = "Little" Then
            Dim cb As New ColorBlend()
            cb.Colors = New Color() {PictureBox26.BackColor, PictureBox26.BackColor, _
                                            PictureBox25.BackColor, PictureBox25.BackColor}
            cb.Positions = New Single() {0.0F, 0.05F, 0.4F, 1.0F}
            lgb.InterpolationColors = cb
        End If
        ' In Half Cut mode two stops share the 0.5 position, which gives a hard edge with no
        ' blending. If Button25 shows any other text, no blend is set and the brush stays a plain
        ' two-colour gradient.
        If Button25.Text = "Half Cut" Then
            Dim cb As New ColorBlend()
            cb.Colors = New Color() {PictureBox26.BackColor, PictureBox26.BackColor, _
                                                        PictureBox25.BackColor, PictureBox25.BackColor}
            cb.Positions = New Single() {0.0F, 0.5F, 0.5F, 1.0F}
            lgb.InterpolationColors = cb
        End If
        ' Gamma correction follows CheckBox7, whose handler redraws the preview whenever it
        ' changes.
        lgb.GammaCorrection = CheckBox7.Checked
        g.FillRectangle(lgb, g.VisibleClipBounds)
        lgb.Dispose()

        g.Dispose()

        PictureBox24.Image = bmp

    End Sub
    ''' <summary>
    ''' Repaints the pixels of PictureBox18's image that match PictureBox25's colour with the
    ''' gradient from PictureBox24. The gradient is stretched over the bounding box of those pixels.
    ''' </summary>
    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click
        If IsNumeric(TextBox8.Text) Then
            If soushoku Then
                Button14.PerformClick()
            End If
            Button23.Text = "変換中"
            Button23.Refresh()
            Dim x As Integer
            Dim y As Integer
            ' PictureBox20 takes the gradient image and its exact size. The scaling below reads
            ' its Width and Height as the sample grid.
            PictureBox20.Image = PictureBox24.Image
            PictureBox20.Width = PictureBox20.Image.Width
            PictureBox20.Height = PictureBox20.Image.Height
            '元画像
            Dim sbmp As System.Drawing.Bitmap
            sbmp = PictureBox18.Image
            Dim sbmp1 As System.Drawing.Bitmap
            sbmp1 = PictureBox20.Image
            ' The result goes into a new bitmap, so the source image is only read while it is
            ' being scanned.
            Dim sbmp2 As New Bitmap(sbmp.Width, sbmp.Height)
            Dim c As Color
            Dim c2 As Color
            Dim EdgeSurround As BitmapPlus
            Dim GradeGuide As BitmapPlus
            Dim TempSurround As BitmapPlus
            Dim SurroundFlag As Boolean
            Dim SurroundLeft, SurroundRight, SurroundTop, SurroundBottom As Integer
            EdgeSurround = New BitmapPlus(sbmp)
            TempSurround = New BitmapPlus(sbmp2)
            GradeGuide = New BitmapPlus(sbmp1)
            SurroundFlag = False
            EdgeSurround.BeginAccess()
            TempSurround.BeginAccess()
            GradeGuide.BeginAccess()
            Dim scale_x As Integer
            Dim scale_y As Integer
            'ボーダーの外枠測定
            For y = 0 To sbmp.Height - 1
                For x = 0 To sbmp.Width - 1
                    c = EdgeSurround.GetPixel(x, y)
                    TempSurround.SetPixel(x, y, c)
                    If c.A <> 0 And c.R = PictureBox25.BackColor.R And c.G = PictureBox25.BackColor.G And c.B = PictureBox25.BackColor.B Then
                        ' The first match starts all four edges at that pixel. Later matches widen
                        ' them.
                        If SurroundFlag = False Then
                            SurroundFlag = True
                            SurroundLeft = x
                            SurroundTop = y
                            SurroundRight = x
                            SurroundBottom = y
                        End If
                        If SurroundLeft > x Then
                            SurroundLeft = x
                        End If
                        If SurroundTop > y Then
                            SurroundTop = y
                        End If
                        If SurroundRight < x Then
                            SurroundRight = x
                        End If
                        If SurroundBottom < y Then
                            SurroundBottom = y
                        End If
                    End If
                Next
            Next
            '拡縮処理
            For y = SurroundTop To SurroundBottom
                For x = SurroundLeft To SurroundRight
                    c = EdgeSurround.GetPixel(x, y)
                    If c.A <> 0 And c.R = PictureBox25.BackColor.R And c.G = PictureBox25.BackColor.G And c.B = PictureBox25.BackColor.B Then
                        ' Maps the pixel's offset in the box onto the gradient. For example, with
                        ' left 10, right 110 and a gradient 200 wide, x = 60 gives Int(200 / 100 *
                        ' 50) = 100. Math.Max keeps a one-column box from dividing by zero.
                        scale_x = Int(PictureBox20.Width / Math.Max(1, SurroundRight - SurroundLeft) * (x - SurroundLeft))
                        scale_y = Int(PictureBox20.Height / Math.Max(1, SurroundBottom - SurroundTop) * (y - SurroundTop))
                        ' The right and bottom edges of the box scale to exactly the gradient's
                        ' width or height, which is one past the last pixel. For example, x = 110
                        ' above gives 200, and it is pulled back to 199.
                        If scale_x > PictureBox20.Width - 1 Then
                            scale_x = PictureBox20.Width - 1
                        End If
                        If scale_y > PictureBox20.Height - 1 Then
                            scale_y = PictureBox20.Height - 1
                        End If
                        If scale_x < 0 Then
                            scale_x = 1
                        End If
                        If scale_y < 0 Then
                            scale_y = 1
                        End If
                        c2 = GradeGuide.GetPixel(scale_x, scale_y)
                        TempSurround.SetPixel(x, y, c2)
                    End If
                Next
            Next
            ' The recoloured bitmap replaces both PictureBox5's and PictureBox18's images, so a
            ' second run works on the already-converted picture.
            PictureBox5.Image = sbmp2

            PictureBox18.Image = sbmp2
            ' The pixel accessors are closed only after both passes. All GetPixel and SetPixel
            ' calls fall between BeginAccess and EndAccess.
            EdgeSurround.EndAccess()
            TempSurround.EndAccess()
            GradeGuide.EndAccess()
            Button23.Text = "変換"
        End If
    End Sub
    Private Sub PictureBox25_Click(sender As Object, e As EventArgs) Handles PictureBox25.Click
    End Sub
    ''' <summary>
    ''' Cycles the blend mode that grade() reads, in the order Single, Double, Little, Half Cut and
    ''' back to Single. Any other text is left unchanged, but the preview is still redrawn.
    ''' </summary>
    Private Sub Button25_Click(sender As Object, e As EventArgs) Handles Button25.Click
        Select Case Button25.Text
            Case "Single"
                Button25.Text = "Double"
            Case "Double"
                Button25.Text = "Little"
            Case "Little"
                Button25.Text = "Half Cut"
            Case "Half Cut"
                Button25.Text = "Single"
        End Select
        grade()
    End Sub
    Private Sub CheckBox7_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox7.CheckedChanged
        grade()
    End Sub
    Private Sub PictureBox29_Click(sender As Object, e As EventArgs) Handles PictureBox29.Click
    End Sub
    Private Sub PictureBox27_Click(sender As Object, e As EventArgs) Handles PictureBox27.Click
        ' Picks the pattern's second colour, shown in PictureBox27. It is the hatch background and
        ' the glyph colour in pattern().
        Dim myDialog As New ColorDialog
        ''最初に選択されている色を設定
        myDialog.Color = Button1.BackColor

        ''ユーザーがカスタム色を作成できるようにする
        myDialog.AllowFullOpen = True
        ''カスタム色の作成部分を開いた状態で表示する
        myDialog.FullOpen = True
        ''任意の色を選択できるようにする
        myDialog.AnyColor = True
        ''純色のみを選択できるようにする
        myDialog.SolidColorOnly = True
        'ヘルプボタンを表示する
        myDialog.ShowHelp = True
        Dim fs As System.IO.FileStream
        Dim xmls As New _
        System.Xml.Serialization.XmlSerializer(GetType(Integer()))

        fs = New System.IO.FileStream( _
            Application.StartupPath & "\colordialog.dat", _
            System.IO.FileMode.Open)

        myDialog.CustomColors = CType(xmls.Deserialize(fs), Integer())
        fs.Close()
        If myDialog.ShowDialog() = DialogResult.OK Then

            PictureBox27.BackColor = myDialog.Color

            fs = New System.IO.FileStream(Application.StartupPath & "\colordialog.dat", System.IO.FileMode.Create)

            xmls.Serialize(fs, myDialog.CustomColors)
            fs.Close()

            ' Redraws the pattern preview with the new colour.
            pattern()

        End If
        myDialog.Dispose()

    End Sub
    ''' <summary>
    ''' Draws the pattern preview for PictureBox28. Indices 0 to 9 of ComboBox23 are hatch styles
    ''' drawn with PictureBox29's colour over PictureBox27's colour. Indices 10 and 11 tile a single
    ''' glyph instead.
    ''' </summary>
    Private Sub pattern()
        Dim bmp As New Bitmap(PictureBox28.Width, PictureBox28.Height)
        Dim g As Graphics = Graphics.FromImage(bmp)

        Dim rect As New Rectangle(0, 0, bmp.Width, bmp.Height)
        Dim hatchStyle1 As String
        Dim hatchStyle2 As System.Drawing.Drawing2D.HatchStyle
        Dim hatchBrush1 As HatchBrush

        If ComboBox23.SelectedIndex <= 9 Then

            If ComboBox23.SelectedIndex = 0 Then
                hatchStyle1 = "DarkHorizontal"
            End If
            If ComboBox23.SelectedIndex = 1 Then
                hatchStyle1 = "DarkVertical"
            End If
            If ComboBox23.SelectedIndex = 2 Then
                hatchStyle1 = "LargeCheckerBoard"
            End If
            If ComboBox23.SelectedIndex = 3 Then
                hatchStyle1 = "SolidDiamond"
            End If
            If ComboBox23.SelectedIndex = 4 Then
                hatchStyle1 = "WideDownwardDiagonal"
            End If
            If ComboBox23.SelectedIndex = 5 Then
                hatchStyle1 = "WideUpwardDiagonal"
            End If
            If ComboBox23.SelectedIndex = 6 Then
                hatchStyle1 = "Percent75"
            End If
            If ComboBox23.SelectedIndex = 7 Then
                hatchStyle1 = "Percent80"
            End If
            If ComboBox23.SelectedIndex = 8 Then
                hatchStyle1 = "Percent90"
            End If
            If ComboBox23.SelectedIndex = 9 Then
                hatchStyle1 = "LargeGrid"
            End If
            ' The hatch name is turned into a HatchStyle value by Enum.Parse, so each string above
            ' must match an enum member name exactly.
            hatchStyle2 = CType([Enum].Parse(GetType(System.Drawing.Drawing2D.HatchStyle), hatchStyle1), System.Drawing.Drawing2D.HatchStyle)

            hatchBrush1 = New System.Drawing.Drawing2D.HatchBrush(hatchStyle2, Me.PictureBox29.BackColor, Me.PictureBox27.BackColor)
            g.FillRectangle(hatchBrush1, rect)

            hatchBrush1.Dispose()
        Else

            If ComboBox23.SelectedIndex = 10 Then
                hatchStyle1 = "●"
            End If
            If ComboBox23.SelectedIndex = 11 Then
                hatchStyle1 = "★"
            End If
            ' For glyph patterns, PictureBox30 holds the tile: PictureBox29's colour as background
            ' with the glyph drawn in PictureBox27's colour at its top-left corner. Button28
            ' reuses this tile, so pattern() has to run before a glyph pattern is applied.
            PictureBox30.BackColor = PictureBox29.BackColor

            Dim org_bmp As New System.Drawing.Bitmap(PictureBox30.Width, PictureBox30.Height)
            Dim g2 As Graphics
            g2 = Graphics.FromImage(org_bmp)

            Dim solidBrush As SolidBrush = New SolidBrush(PictureBox30.BackColor)

            g2.FillRectangle(solidBrush, 0, 0, org_bmp.Width, org_bmp.Height)
            Dim myfont As New Font("MS UI Gothic", 10)
            '文字列を描く
            g2.DrawString(hatchStyle1, myfont, New SolidBrush(PictureBox27.BackColor), 0, 0)
            myfont.Dispose()

            g2.Dispose()
            PictureBox30.Image = org_bmp
            '塗りつぶし(透過)

            g.FillRectangle(New TextureBrush(PictureBox30.Image), g.VisibleClipBounds)
        End If

        ' The finished pattern becomes PictureBox28's image.
        PictureBox28.Image = bmp
        g.Dispose()
    End Sub

    ''' <summary>
    ''' Each change of pattern choice redraws the preview and, for glyphs, rebuilds the PictureBox30
    ''' tile.
    ''' </summary>
    Private Sub ComboBox23_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox23.SelectedIndexChanged
        pattern()
    End Sub
    ''' <summary>
    ''' Fills the pixels of PictureBox18's image that match PictureBox17's colour with the selected
    ''' pattern. The pattern is anchored at the top-left corner of their bounding box. Nothing
    ''' happens while Button6 is disabled.
    ''' </summary>
    Private Sub Button28_Click(sender As Object, e As EventArgs) Handles Button28.Click
        If Button6.Enabled = True Then

            If soushoku Then
                Button14.PerformClick()
            End If
            Button28.Text = "変換中"
            Button28.Refresh()
            Dim x As Integer
            Dim y As Integer
            '元画像
            Dim sbmp As System.Drawing.Bitmap
            Dim result_bmp As System.Drawing.Bitmap
            Dim c As Color
            Dim c2 As Color
            Dim EdgeSurround As BitmapPlus
            Dim TempSurround As BitmapPlus
            Dim SurroundFlag As Boolean
            Dim SurroundLeft, SurroundRight, SurroundTop, SurroundBottom As Integer
            sbmp = PictureBox18.Image
            result_bmp = New Bitmap(sbmp.Width, sbmp.Height)
            EdgeSurround = New BitmapPlus(sbmp)
            TempSurround = New BitmapPlus(result_bmp)
            SurroundFlag = False
            EdgeSurround.BeginAccess()
            TempSurround.BeginAccess()
            ' This is the same copy-and-measure pass as in Button23_Click, keyed on PictureBox17's
            ' colour this time.
            For y = 0 To sbmp.Height - 1
                For x = 0 To sbmp.Width - 1
                    c = EdgeSurround.GetPixel(x, y)
                    TempSurround.SetPixel(x, y, c)
                    If c.A <> 0 And c.R = PictureBox17.BackColor.R And c.G = PictureBox17.BackColor.G And c.B = PictureBox17.BackColor.B Then
                        If SurroundFlag = False Then
                            SurroundFlag = True
                            SurroundLeft = x
                            SurroundTop = y
                            SurroundRight = x
                            SurroundBottom = y
                        End If
                        If SurroundLeft > x Then
                            SurroundLeft = x
                        End If
                        If SurroundTop > y Then
                            SurroundTop = y
                        End If
                        If SurroundRight < x Then
                            SurroundRight = x
                        End If
                        If SurroundBottom < y Then
                            SurroundBottom = y
                        End If
                    End If
                Next
            Next

            ' The pattern bitmap is exactly as large as the bounding box, so every offset inside
            ' the box has a pattern pixel. For example, a box from x = 10 to 59 gives a width of
            ' 50.
            PictureBox20.Width = SurroundRight - SurroundLeft + 1
            PictureBox20.Height = SurroundBottom - SurroundTop + 1

            'ここから一旦PictureBox20作成

            Dim bmp As New Bitmap(PictureBox20.Width, PictureBox20.Height)
            Dim g As Graphics = Graphics.FromImage(bmp)

            Dim rect As New Rectangle(0, 0, bmp.Width, bmp.Height)
            Dim hatchStyle1 As String
            Dim hatchStyle2 As System.Drawing.Drawing2D.HatchStyle
            Dim hatchBrush1 As HatchBrush

            ' The hatch choice repeats the one in pattern(), drawn at the box size instead of the
            ' preview size.
            If ComboBox23.SelectedIndex <= 9 Then

                If ComboBox23.SelectedIndex = 0 Then
                    hatchStyle1 = "DarkHorizontal"
                End If
                If ComboBox23.SelectedIndex = 1 Then
                    hatchStyle1 = "DarkVertical"
                End If
                If ComboBox23.SelectedIndex = 2 Then
                    hatchStyle1 = "LargeCheckerBoard"
                End If
                If ComboBox23.SelectedIndex = 3 Then
                    hatchStyle1 = "SolidDiamond"
                End If
                If ComboBox23.SelectedIndex = 4 Then
                    hatchStyle1 = "WideDownwardDiagonal"
                End If
                If ComboBox23.SelectedIndex = 5 Then
                    hatchStyle1 = "WideUpwardDiagonal"
                End If
                If ComboBox23.SelectedIndex = 6 Then
                    hatchStyle1 = "Percent75"
                End If
                If ComboBox23.SelectedIndex = 7 Then
                    hatchStyle1 = "Percent80"
                End If
                If ComboBox23.SelectedIndex = 8 Then
                    hatchStyle1 = "Percent90"
                End If
                If ComboBox23.SelectedIndex = 9 Then
                    hatchStyle1 = "LargeGrid"
                End If
                hatchStyle2 = CType([Enum].Parse(GetType(System.Drawing.Drawing2D.HatchStyle), hatchStyle1), System.Drawing.Drawing2D.HatchStyle)

                hatchBrush1 = New System.Drawing.Drawing2D.HatchBrush(hatchStyle2, Me.PictureBox29.BackColor, Me.PictureBox27.BackColor)
                g.FillRectangle(hatchBrush1, rect)

                hatchBrush1.Dispose()
            Else

                If ComboBox23.SelectedIndex = 10 Then
                    hatchStyle1 = "●"
                End If
                If ComboBox23.SelectedIndex = 11 Then
                    hatchStyle1 = "★"
                End If
                '塗りつぶし(透過)

                g.FillRectangle(New TextureBrush(PictureBox30.Image), g.VisibleClipBounds)
            End If
            PictureBox20.Image = bmp
            PictureBox20.Refresh()
            g.Dispose()
            '生成済み
            '転写する画像
            Dim spbmp As System.Drawing.Bitmap
            spbmp = PictureBox20.Image
            Dim BackGuide As BitmapPlus
            BackGuide = New BitmapPlus(spbmp)
            BackGuide.BeginAccess()

            ' ComboBox24 limits the fill to the lower part of the box. For example, with top 20
            ' and bottom 80, index 1 gives 20 + Int(60 / 2) = 50, and index 2 gives 20 + Int(60 /
            ' 3) * 2 = 60. Matching pixels above the new top keep their original colour.
            If ComboBox24.SelectedIndex = 1 Then
                SurroundTop = SurroundTop + Int((SurroundBottom - SurroundTop) / 2)
            End If
            If ComboBox24.SelectedIndex = 2 Then
                SurroundTop = SurroundTop + Int((SurroundBottom - SurroundTop) / 3) * 2
            End If

            'ボーダーに置き換え

            For y = SurroundTop To SurroundBottom
                For x = SurroundLeft To SurroundRight
                    c = EdgeSurround.GetPixel(x, y)
                    If c.A <> 0 And c.R = PictureBox17.BackColor.R And c.G = PictureBox17.BackColor.G And c.B = PictureBox17.BackColor.B Then
                        ' The pattern is read from its own top-left corner, measured from the
                        ' possibly lowered top. Because of this, a lowered fill still starts at
                        ' the pattern's first row.
                        c2 = BackGuide.GetPixel(x - SurroundLeft, y - SurroundTop)
                        TempSurround.SetPixel(x, y, c2)
                    End If
                Next
            Next

            ' As in Button23_Click, the result replaces both PictureBox5's and PictureBox18's
            ' images.
            PictureBox5.Image = result_bmp
            PictureBox18.Image = result_bmp
            EdgeSurround.EndAccess()
            TempSurround.EndAccess()
            BackGuide.EndAccess()
            Button28.Text = "変換"

        End If
    End Sub
    ''' <summary>
    ''' Accepts only whole-box values from 0 to 360. It then moves the scroll bar and redraws the
    ''' gradient; any other text leaves both unchanged.
    ''' </summary>
    Private Sub TextBox8_TextChanged(sender As Object, e As EventArgs) Handles TextBox8.TextChanged
        Dim i As Integer
        If IsNumeric(TextBox8.Text) Then
            If TextBox8.Text <> "" Then

                i = TextBox8.Text
                If i >= 0 And i <= 360 Then
                    HScrollBar1.Value = TextBox8.Text
                    grade()
                End If
            End If
        End If

    End Sub
    Private Sub HScrollBar1_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar1.Scroll
        ' Writing the scroll value into the text box raises TextBox8_TextChanged, which keeps the
        ' two in step and calls grade().
        TextBox8.Text = HScrollBar1.Value
    End Sub
    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles Button24.Click
        ' Appends one preset made of 16 lines: the name from TextBox9, then three lines for each
        ' of five rows (type index, colour as HTML, width text). Nothing is saved when the name is
        ' empty.
        If TextBox9.Text <> "" Then
            Dim enc As Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")
            Dim sw As StreamWriter = New StreamWriter(Application.StartupPath & "\preset.dat", True, enc)
            Dim i As Integer
            sw.WriteLine(TextBox9.Text)
            For i = 0 To 4
                sw.WriteLine(rowTypeCombos(i).SelectedIndex)
                sw.WriteLine(ColorTranslator.ToHtml(rowColorButtons(i).BackColor))
                sw.WriteLine(rowWidthTexts(i).Text)
            Next i
            sw.Close()
            Dim sr As StreamReader = New StreamReader(Application.StartupPath & "\preset.dat", enc)
            ComboBox6.Items.Clear()
            ' After saving, the whole file is reloaded into the lists. Data line l of a preset
            ' goes to presetCombos(l), so group i fills presetCombos(3i), presetCombos(3i+1) and
            ' presetCombos(3i+2).
            For j As Integer = 0 To 14
                Me.presetCombos(j).Items.Clear()
            Next
            ' At most 20 presets are loaded, so any preset saved after the 20th stays in the file
            ' but is not listed.
            For k As Integer = 0 To 19
                Dim str As String = ""
                str = sr.ReadLine()
                ' In Visual Basic, comparing a string to Nothing is also true for an empty string,
                ' so a blank line ends the read just as end of file does.
                If str = Nothing Then
                    Exit For
                End If
                Me.ComboBox6.Items.Add(str)
                For l As Integer = 0 To 14
                    str = sr.ReadLine()
                    presetCombos(l).Items.Add(str)
                Next
            Next
            sr.Close()
            TextBox9.Text = ""
        End If
    End Sub
    Private Sub Label17_Click(sender As Object, e As EventArgs) Handles Label17.Click
    End Sub

    Private Sub Button17_MouseDown(sender As Object, e As MouseEventArgs) Handles Button17.MouseDown
        ' Holding Button17 runs Timer2's 1-point shrink on every tick until the button is
        ' released.
        Timer2.Enabled = True
    End Sub

    Private Sub Button17_MouseUp(sender As Object, e As MouseEventArgs) Handles Button17.MouseUp
        Timer2.Enabled = False
    End Sub
    Private Sub Button26_Click(sender As Object, e As EventArgs) Handles Button26.Click
        Dim ofd As New OpenFileDialog
        ofd.Title = "テロップの裏に置く画像を選択してください"
        ofd.InitialDirectory = ugazou

        If ofd.ShowDialog() = DialogResult.OK Then
            '開いているディレクトリのパスを返します
            ugazou = System.IO.Path.GetDirectoryName(ofd.FileName) & "\"
            Dim stream As New FileStream(ofd.FileName, FileMode.Open, FileAccess.Read)
            ' The loaded image is copied into a new Bitmap so the stream can be closed right away.
            ' Image.FromStream needs its stream kept open for the image's lifetime.
            Dim Bmp As Image = New Bitmap(Image.FromStream(stream))
            stream.Close()
            PictureBox33.Image = Bmp
            ' Redraws the decorated preview over the new backdrop.
            DrawSoushoku()
        End If

    End Sub

    Private Sub Button27_Click(sender As Object, e As EventArgs) Handles Button27.Click
        Dim bmp As New Bitmap(PictureBox33.Width, PictureBox33.Height)
        Dim g As Graphics = Graphics.FromImage(bmp)
        ' Clears the backdrop. Filling with black and then making the colour of pixel (0,0)
        ' transparent leaves every pixel fully transparent.
        g.FillRectangle(Brushes.Black, 0, 0, bmp.Width, bmp.Height)
        bmp.MakeTransparent(bmp.GetPixel(0, 0))
        PictureBox33.Image = bmp
        g.Dispose()
        DrawSoushoku()
    End Sub
    ''' <summary>
    ''' Splits PictureBox4's image into alternating 5-row bands. Rows where y Mod 10 is 0 to 4 go to
    ''' PictureBox31, and rows where it is 5 to 9 go to PictureBox32; for example, row 13 goes to
    ''' the first and row 17 to the second.
    ''' </summary>
    Private Sub LINEsave()
        PictureBox31.Width = gazo_x
        PictureBox32.Width = gazo_x

        PictureBox31.Height = gazo_y
        PictureBox32.Height = gazo_y
        Dim bmp As New Bitmap(PictureBox31.Width, PictureBox31.Height)
        Dim g As Graphics = Graphics.FromImage(bmp)

        g.FillRectangle(Brushes.Black, 0, 0, bmp.Width, bmp.Height)
        bmp.MakeTransparent(bmp.GetPixel(0, 0))
        PictureBox31.Image = bmp
        PictureBox32.Image = bmp
        g.Dispose()

        ' Both band bitmaps are sized gazo_x by gazo_y, while the loop runs over PictureBox4's
        ' image. That image must therefore be no larger than this size.
        Dim CopyBit1 As New Bitmap(PictureBox31.Width, PictureBox31.Height)
        Dim CopyBit2 As New Bitmap(PictureBox32.Width, PictureBox32.Height)
        Dim x As Integer
        Dim y As Integer
        Dim sbmp As Bitmap
        sbmp = PictureBox4.Image
        Dim CopyBitPlus As BitmapPlus
        CopyBitPlus = New BitmapPlus(sbmp)
        Dim CopyBitPlus1 As BitmapPlus
        CopyBitPlus1 = New BitmapPlus(CopyBit1)
        Dim CopyBitPlus2 As BitmapPlus
        CopyBitPlus2 = New BitmapPlus(CopyBit2)
        CopyBitPlus.BeginAccess()
        CopyBitPlus1.BeginAccess()
        CopyBitPlus2.BeginAccess()
        Dim c As Color
        For y = 0 To sbmp.Height - 1
            For x = 0 To sbmp.Width - 1

                If y Mod 10 < 5 Then
                    c = CopyBitPlus.GetPixel(x, y)
                    ' Only pixels that are not fully transparent are copied. Skipped pixels keep
                    ' the new bitmap's initial transparent value, so each band image shows only
                    ' its own rows.
                    If c.A <> 0 Then

                        CopyBitPlus1.SetPixel(x, y, c)

                    End If
                Else
                    c = CopyBitPlus.GetPixel(x, y)
                    If c.A <> 0 Then
                        CopyBitPlus2.SetPixel(x, y, c)
                    End If
                End If

            Next
        Next
        CopyBitPlus.EndAccess()
        CopyBitPlus1.EndAccess()
        CopyBitPlus2.EndAccess()
        PictureBox31.Image = CopyBit1
        PictureBox32.Image = CopyBit2
    End Sub

    ''' <summary>
    ''' Picks a colour for Button29 through the shared custom-colour file, then rebuilds the base
    ''' through tbase().
    ''' </summary>
    Private Sub Button29_Click(sender As Object, e As EventArgs) Handles Button29.Click
        Dim myDialog As New ColorDialog
        ''最初に選択されている色を設定
        myDialog.Color = Button1.BackColor

        ''ユーザーがカスタム色を作成できるようにする
        myDialog.AllowFullOpen = True
        ''カスタム色の作成部分を開いた状態で表示する
        myDialog.FullOpen = True
        ''任意の色を選択できるようにする
        myDialog.AnyColor = True
        ''純色のみを選択できるようにする
        myDialog.SolidColorOnly = True
        'ヘルプボタンを表示する
        myDialog.ShowHelp = True
        Dim fs As System.IO.FileStream
        Dim xmls As New _
        System.Xml.Serialization.XmlSerializer(GetType(Integer()))

        fs = New System.IO.FileStream( _
            Application.StartupPath & "\colordialog.dat", _
            System.IO.FileMode.Open)

        myDialog.CustomColors = CType(xmls.Deserialize(fs), Integer())
        fs.Close()
        If myDialog.ShowDialog() = DialogResult.OK Then

            Button29.BackColor = myDialog.Color

            fs = New System.IO.FileStream(Application.StartupPath & "\colordialog.dat", System.IO.FileMode.Create)

            xmls.Serialize(fs, myDialog.CustomColors)
            fs.Close()

            tbase()

        End If
        myDialog.Dispose()
    End Sub
End Class
