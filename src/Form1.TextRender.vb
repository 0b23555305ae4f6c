' Renders the rich text as a transparent overlay bitmap, and offers colour picking, frame filling
' and text formatting around it. Button20 copies each line of RichTextBox3 (filled from
' RichTextBox1 unless Button45 is shown) into RichTextBox2, captures Panel4 twice with
' CaptureControl, and stacks the lines onto the bitmap PictureBox4 holds. It then shifts the
' result by TextBox15 and the ComboBox25 placement, shares it among several PictureBoxes, and runs
' henkei1 and Button6. Button13 needs that run first, because it checks Button6. It fills pixels
' of PictureBox17's colour, picked by clicking PictureBox5, with the PictureBox19 image. Closing
' the form writes the settings to several Shift_JIS files.
Imports System.Text.RegularExpressions
Imports System.Xml.Serialization
Imports System.IO


Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    '画像の座標を取得
    Private Sub PictureBox5_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.Click

        Dim x As Integer
        Dim y As Integer

        ' Click positions are divided by kakudai over 100, so with kakudai 200 a click at e.X =
        ' 150 gives x = 75.
        x = CInt(Int(e.X * 100 / kakudai))
        y = CInt(Int(e.Y * 100 / kakudai))

        ' While Button32 shows "クリック待ち", the click sets the first corner in TextBox10/11. That
        ' corner is kept at least 80 short of the other corner: with TextBox12 = 500 and x = 450,
        ' TextBox10 becomes 420. Exit Sub stops the click from also picking a colour.
        If Button32.Text = "クリック待ち" Then
            TextBox10.Text = x
            TextBox11.Text = y
            If x > CDbl(TextBox12.Text) - 80 Then
                TextBox10.Text = CStr(CDbl(TextBox12.Text) - 80)
            End If
            If y > CDbl(TextBox13.Text) - 80 Then
                TextBox11.Text = CStr(CDbl(TextBox13.Text) - 80)
            End If
            Button32.Text = "クリック座標入力"
            tbase()
            Exit Sub
        End If
        ' The second corner, in TextBox12/13, is kept at least 80 past the first: with TextBox10 =
        ' 100 and x = 150, TextBox12 becomes 180.
        If Button33.Text = "クリック待ち" Then
            TextBox12.Text = x
            TextBox13.Text = y
            If x < CDbl(TextBox10.Text) + 80 Then
                TextBox12.Text = CStr(CDbl(TextBox10.Text) + 80)
            End If
            If y < CDbl(TextBox11.Text) + 80 Then
                TextBox13.Text = CStr(CDbl(TextBox11.Text) + 80)
            End If
            Button33.Text = "クリック座標入力"
            tbase()
            Exit Sub
        End If

        ' In all other cases the click picks the pixel colour. GetPixel throws if the scaled point
        ' lies outside the bitmap. PictureBox17's colour becomes the key colour that Button13
        ' matches.
        Dim col = CType(PictureBox5.Image, Bitmap).GetPixel(x, y)

        PictureBox17.BackColor = col

        PictureBox25.BackColor = col
        PictureBox29.BackColor = col

        grade() : pattern()


    End Sub

    Private Sub PictureBox19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox19.Click


        ' The chosen image becomes the fill source for Button13, which is enabled only once an
        ' image is loaded.
        Dim ofd As New OpenFileDialog()
        ofd.Title = "縁になる画像を選択してください"
        ofd.InitialDirectory = sgazou

        If ofd.ShowDialog() = DialogResult.OK Then
            ' The folder is kept with a trailing backslash and saved to directory.dat when the
            ' form closes.
            sgazou = System.IO.Path.GetDirectoryName(ofd.FileName) & "\"
            Dim fs As New IO.FileStream( _
                ofd.FileName, _
                IO.FileMode.Open, _
                IO.FileAccess.Read)
            ' Copying into a new Bitmap makes the image independent of the stream, so the file can
            ' be closed at once.
            Dim img As Image = New Bitmap(Image.FromStream(fs))
            fs.Close()
            PictureBox19.Image = img



            Button13.Enabled = True
        End If

    End Sub

    Private Sub Button13_Click_1(sender As Object, e As EventArgs) Handles Button13.Click
        ' Button6 is enabled only after a Button20 render. If soushoku is set, Button14 first
        ' restores PictureBox5/18 from PictureBox1.
        If Button6.Enabled = False Then Exit Sub
        If soushoku = True Then Button14.PerformClick()

        Button13.Text = "変換中"
        ' Refresh paints the busy text now, because the pixel loops below block the UI thread.
        Button13.Refresh()

        PictureBox20.Image = PictureBox19.Image
        ' PictureBox20 is sized to the frame image, so its Width and Height are the source sizes
        ' that the mapping below uses.
        PictureBox20.Width = PictureBox20.Image.Width
        PictureBox20.Height = PictureBox20.Image.Height

        Dim i As Integer, j As Integer
        Dim bmp1 As Bitmap = CType(PictureBox18.Image, Bitmap)
        Dim bmp2 As Bitmap = CType(PictureBox20.Image, Bitmap)
        Dim bmp3 As New Bitmap(bmp1.Width, bmp1.Height)

        Dim bmpP1 As New BitmapPlus(bmp1)
        Dim bmpP3 As New BitmapPlus(bmp3)
        Dim bmpP2 As New BitmapPlus(bmp2)

        Dim col1 As Color
        Dim col2 As Color

        Dim SurroundLeft, SurroundTop, SurroundRight, SurroundBottom As Integer

        Dim SurroundFlag As Boolean = False

        bmpP1.BeginAccess() : bmpP3.BeginAccess() : bmpP2.BeginAccess()

        ' The first pass copies every pixel into bmp3. It also finds the bounding box of pixels
        ' that are not fully transparent and whose RGB equals PictureBox17's colour. If nothing
        ' matches, the box stays at (0,0) and nothing is replaced.
        For j = 0 To bmp1.Height - 1
            For i = 0 To bmp1.Width - 1
                col1 = bmpP1.GetPixel(i, j) : bmpP3.SetPixel(i, j, col1)

                If col1.A <> 0 And col1.R = PictureBox17.BackColor.R And col1.G = PictureBox17.BackColor.G And col1.B = PictureBox17.BackColor.B Then
                    If Not SurroundFlag Then : SurroundFlag = True : SurroundLeft = i : SurroundTop = j : SurroundRight = i : SurroundBottom = j : End If
                    If SurroundLeft > i Then SurroundLeft = i
                    If SurroundTop > j Then SurroundTop = j
                    If SurroundRight < i Then SurroundRight = i
                    If SurroundBottom < j Then SurroundBottom = j
                End If
            Next i
        Next j

        Dim xx, yy As Integer

        For j = SurroundTop To SurroundBottom
            For i = SurroundLeft To SurroundRight
                col1 = bmpP1.GetPixel(i, j)
                If col1.A <> 0 And col1.R = PictureBox17.BackColor.R And col1.G = PictureBox17.BackColor.G And col1.B = PictureBox17.BackColor.B Then
                    ' In stretch mode the box is scaled onto the whole frame image. With a frame
                    ' 200 wide and a box spanning 0..99, offset 99 gives 200/99*99 = 200, which is
                    ' clamped to 199. Math.Max keeps the divisor at least 1 for a box one pixel
                    ' wide.
                    xx = CInt(Int(PictureBox20.Width / Math.Max(1, SurroundRight - SurroundLeft) * (i - SurroundLeft)))
                    yy = CInt(Int(PictureBox20.Height / Math.Max(1, SurroundBottom - SurroundTop) * (j - SurroundTop)))
                    If xx > PictureBox20.Width - 1 Then xx = PictureBox20.Width - 1
                    If yy > PictureBox20.Height - 1 Then yy = PictureBox20.Height - 1
                    If xx < 0 Then xx = 1
                    If yy < 0 Then yy = 1
                    ' CheckBox8 selects stretching; otherwise the frame image is tiled from the
                    ' box's top-left corner.
                    If CheckBox8.Checked Then
                        col2 = bmpP2.GetPixel(xx, yy)
                    Else
                        Dim xx2 = i - SurroundLeft
                        Dim yy2 = j - SurroundTop
                        ' In tile mode the offset is used directly and wraps with Mod near the
                        ' edge: with a width of 100, offset 250 reads column 50.
                        If i - SurroundLeft >= PictureBox20.Width - 1 Then xx2 = (i - SurroundLeft) Mod PictureBox20.Width
                        If j - SurroundTop >= PictureBox20.Height - 1 Then yy2 = (j - SurroundTop) Mod PictureBox20.Height
                        col2 = bmpP2.GetPixel(xx2, yy2)
                    End If
                    bmpP3.SetPixel(i, j, col2)
                End If
            Next i
        Next j

        ' Both boxes get the filled image, so a second Button13 run starts from this result
        ' through PictureBox18.
        PictureBox5.Image = bmp3
        PictureBox18.Image = bmp3

        bmpP1.EndAccess() : bmpP3.EndAccess() : bmpP2.EndAccess()
        Button13.Text = "変換"
    End Sub

    Private Sub Button14_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button14.Click

        ' The clean render in PictureBox1 is redrawn onto a fresh gazo_x by gazo_y bitmap, which
        ' discards earlier Button13 fills.
        soushoku = False

        PictureBox2.Width = gazo_x
        PictureBox2.Height = gazo_y
        Dim bmp As New Bitmap(PictureBox2.Width, PictureBox2.Height)
        Dim g As Graphics = Graphics.FromImage(bmp)
        Dim img As Image = PictureBox1.Image
        g.DrawImage(img, 0, 0, img.Width, img.Height)
        PictureBox5.Image = bmp
        PictureBox18.Image = bmp
        g.Dispose()
    End Sub

    Private Sub Button15_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button15.Click
        Dim cd As New ColorDialog

        ' The dialog starts from Button1's colour, not from the current text colour.
        cd.Color = Button1.BackColor
        cd.AllowFullOpen = True
        cd.FullOpen = True
        cd.AnyColor = True
        cd.SolidColorOnly = True
        cd.ShowHelp = True

        Dim cdxml As New XmlSerializer(GetType(Integer()))

        ' FileMode.Open needs colordialog.dat to exist; otherwise the constructor throws before
        ' the dialog appears. The file holds the custom colours as an XML-serialized Integer
        ' array.
        Dim fcd2 As New System.IO.FileStream( _
        System.Windows.Forms.Application.StartupPath & "\" & "colordialog.dat", System.IO.FileMode.Open)


        cd.CustomColors = DirectCast(cdxml.Deserialize(fcd2), Integer())
        fcd2.Close()

        If cd.ShowDialog() = Windows.Forms.DialogResult.OK Then

            ' The colour goes to the selection in both branches. With no selection, Button15 also
            ' keeps it, and TextChanged reapplies it once the box is emptied.
            If RichTextBox1.SelectedText <> "" Then
                RichTextBox1.SelectionColor = cd.Color
            Else
                RichTextBox1.SelectionColor = cd.Color
                Button15.BackColor = cd.Color
            End If

            ' The custom colours are written back only on OK. FileMode.Create overwrites the file.
            Dim fcd As New System.IO.FileStream( _
            System.Windows.Forms.Application.StartupPath & "\" & "colordialog.dat", System.IO.FileMode.Create)


            cdxml.Serialize(fcd, cd.CustomColors)
            fcd.Close()


        End If
        cd.Dispose()
    End Sub

    Private Sub RichTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichTextBox1.TextChanged
        If RichTextBox1.Text = "" Then
            ' Once the box is emptied, new typing starts again with the base font and the Button15
            ' colour. (Mono's Undo to an empty box leaves the caret where the text was.)
            RichTextBox1.Select(0, 0)
            RichTextBox1.SelectionFont = RichTextBox1.Font
            ' Setting TextBox6 raises its TextChanged, and fsizechange then applies that size to
            ' the empty selection.
            TextBox6.Text = CStr(RichTextBox1.Font.Size)

            RichTextBox1.SelectionColor = Button15.BackColor

        End If

    End Sub

    Private Sub ComboBox22_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button18_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button18.Click

        ' Focus first, so that SelectionFont reflects the live selection that the dialog starts
        ' from.
        RichTextBox1.Focus()

        Using fd As FontDialog = New FontDialog()
            With fd
                ' 最初に選択されているフォントを設定
                .Font = RichTextBox1.SelectionFont
                .ShowColor = False
                .ShowEffects = False
                ' ヘルプボタンの表示
                .ShowHelp = False

                If .ShowDialog() = DialogResult.OK Then
                    RichTextBox1.SelectionFont = .Font
                    ' Writing the size to TextBox6 runs fsizechange again, with the same size.
                    TextBox6.Text = CStr(RichTextBox1.SelectionFont.Size)
                End If

            End With
        End Using


    End Sub

    Private Sub Button19_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button19.Click
        Dim cd As New ColorDialog

        cd.Color = Button1.BackColor
        cd.AllowFullOpen = True
        cd.FullOpen = True
        cd.AnyColor = True
        cd.SolidColorOnly = True
        cd.ShowHelp = True

        Dim cdxml As New XmlSerializer(GetType(Integer()))

        Dim fcd2 As New System.IO.FileStream( _
        System.Windows.Forms.Application.StartupPath & "\" & "colordialog.dat", System.IO.FileMode.Open)


        cd.CustomColors = DirectCast(cdxml.Deserialize(fcd2), Integer())
        fcd2.Close()

        If cd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Pure white is stored as (254,254,254); every other colour is used as picked.
            If cd.Color.R = 255 And cd.Color.G = 255 And cd.Color.B = 255 Then
                RichTextBox1.BackColor = Color.FromArgb(254, 254, 254)
            Else
                RichTextBox1.BackColor = cd.Color
            End If
            ' PictureBox22 mirrors the background. Button20 copies RichTextBox1.BackColor into
            ' RichTextBox2 and Panel4 before the first capture of each line.
            PictureBox22.BackColor = RichTextBox1.BackColor

            Dim fcd As New System.IO.FileStream( _
            System.Windows.Forms.Application.StartupPath & "\" & "colordialog.dat", System.IO.FileMode.Create)


            cdxml.Serialize(fcd, cd.CustomColors)
            fcd.Close()


        End If
        cd.Dispose()

    End Sub

    Private Sub Button17_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        ' One tick's work on RichTextBox1 itself: Mono's RichTextBox does not keep fonts through
        ' an Rtf copy to RichTextBox2 and back.
        Timer2_Tick(sender, e)
    End Sub

    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        ' Any height other than 146 switches back to 146.
        If RichTextBox1.Height = 146 Then
            RichTextBox1.Height = 540
            PictureBox22.Height = 540
            Button21.Text = "↑"
        Else
            RichTextBox1.Height = 146
            PictureBox22.Height = 146
            Button21.Text = "↓"
        End If
        RichTextBox1.Focus()

    End Sub

    Private Sub rt1to2()

    End Sub

    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click

        ' An empty TextBox7 becomes "0" so the CInt near the end of this method can parse it.
        If TextBox7.Text = "" Then TextBox7.Text = "0" : TextBox7.Refresh()

        Button20.Text = "描画中"
        ' The button is disabled for the whole run, because the DoEvents in the line loop would
        ' otherwise let a second click start again.
        Button20.Enabled = False
        Button20.Refresh()

        '画像の設定
        PictureBox1.Width = gazo_x
        PictureBox1.Height = gazo_y
        ' The cleared, transparent bmp1 is the canvas. Inside the loop, bmp5 is read back from
        ' PictureBox4, so every line lands on this same bitmap.
        Dim bmp1 As New Bitmap(PictureBox1.Width, PictureBox1.Height)
        Dim g As Graphics = Graphics.FromImage(bmp1)

        '画像をクリア
        g.Clear(Color.Transparent)
        PictureBox4.Image = bmp1
        PictureBox58.Image = bmp1
        PictureBox18.Image = bmp1
        g.Dispose()


        Dim k As Integer

        ' The canvas is cleared even when the run is abandoned here.
        If RichTextBox1.Text = "" Then
            Label17.Text = "テキスト入ってないやないかい！"
            Button20.Text = "描画"
            Button20.Enabled = True
            Exit Sub
        End If

        ' When Button45 is shown, RichTextBox3 is used as it stands and is not refilled from
        ' RichTextBox1.
        If Button45.Visible = True And RichTextBox3.Text = "" Then
            Label17.Text = "そこは空行やないかい！"
            Button20.Text = "描画"
            Button20.Enabled = True
            Exit Sub
        End If


        ' Both capture targets take Panel4's size, because CaptureControl returns Panel4-sized
        ' bitmaps and the scans below loop over these sizes.
        PictureBox21.Width = Panel4.Width
        PictureBox21.Height = Panel4.Height
        PictureBox21.Image = bmp1

        PictureBox34.Width = Panel4.Width
        PictureBox34.Height = Panel4.Height
        PictureBox34.Image = bmp1


        If Button45.Visible = False Then
            RichTextBox3.Rtf = RichTextBox1.Rtf
        End If

        Dim i As Integer, j As Integer
        ' Stays the cleared canvas when every line is empty.
        Dim bmp5 As Bitmap = bmp1
        Dim bmp3 As Bitmap
        Dim bmp3P As BitmapPlus
        Dim col2 As Color
        Dim col3 As Color
        Dim saishoY, saigoY, saishoX, saigoX As Integer
        Dim y_pointer, lineTop As Integer

        '4ページ目RichtextBox3をRichTextBox2に行ごとにコピーし、レイヤーごとに合成
        For k = 0 To RichTextBox3.Lines.Length - 1
            ' y_pointer is the character offset where line k starts in RichTextBox3, advancing by
            ' each line's length plus 1 for the line break. For the lines "ab", "" and "cde" it
            ' takes the values 0, 3 and 4.
            Label17.Text = k + 1 & "行目 テキスト描画中"
            Label17.Refresh()
            '改行ごとに別レイヤーに描画
            '新しいRichTextBox

            RichTextBox2.Text = ""
            RichTextBox2.BackColor = RichTextBox1.BackColor
            Panel4.BackColor = RichTextBox1.BackColor
            RichTextBox2.ZoomFactor = 1

            RichTextBox3.SelectionStart = y_pointer
            RichTextBox3.SelectionLength = RichTextBox3.Lines(k).Length : y_pointer = y_pointer + RichTextBox3.Lines(k).Length + 1
            If RichTextBox3.Lines(k).Length <> 0 Then
                ' SelectedRtf carries the line's own fonts and colours into RichTextBox2.
                RichTextBox2.Rtf = RichTextBox3.SelectedRtf

                RichTextBox3.SelectionStart = 0
                ' Mono leaves the caret after the trailing paragraphs of the new Rtf.
                RichTextBox2.SelectionStart = 0

                ' Alignment is applied per line from ComboBox22; any other index leaves
                ' RichTextBox2's alignment unchanged.
                Select Case ComboBox22.SelectedIndex
                    Case 0
                        RichTextBox2.SelectionAlignment = HorizontalAlignment.Left
                    Case 1
                        RichTextBox2.SelectionAlignment = HorizontalAlignment.Center
                    Case 2
                        RichTextBox2.SelectionAlignment = HorizontalAlignment.Right
                End Select

                RichTextBox3.SelectionLength = 0

                ' The line is captured at double zoom. Empty lines later advance by twice
                ' TextBox6's size, the same factor.
                RichTextBox2.ZoomFactor = 2

                'RichTextBox2にPictureBox21に出力
                PictureBox21.Image = CaptureControl(Me.Panel4)

                ' Mono can leave this selection empty unless the old one is let go first.
                RichTextBox2.SelectionLength = 0
                RichTextBox2.SelectionStart = 0
                ' Selecting all lets the whole line be recoloured for the mask capture.
                RichTextBox2.SelectionLength = RichTextBox2.TextLength

                ' The second capture is a mask: white text on black. If oneL > 0, all text turns
                ' black except the character at oneI - 1, so only that character becomes ink.
                Panel4.BackColor = Color.FromArgb(0, 0, 0)
                RichTextBox2.BackColor = Color.FromArgb(0, 0, 0)
                RichTextBox2.SelectionColor = Color.FromArgb(255, 255, 255)

                If oneL > 0 Then
                    RichTextBox2.SelectionColor = Color.FromArgb(0, 0, 0)
                    RichTextBox2.SelectionStart = oneI - 1
                    RichTextBox2.SelectionLength = 1
                    RichTextBox2.SelectionColor = Color.FromArgb(255, 255, 255)
                End If

                PictureBox34.Image = CaptureControl(Me.Panel4)

                '合成
                bmp5 = CType(PictureBox4.Image, Bitmap)
                ' BeginAccess and EndAccess bracket every GetPixel and SetPixel on each wrapper in
                ' this pass.
                Dim bmp5P As New BitmapPlus(bmp5) : bmp5P.BeginAccess()

                Dim bmp2 As Bitmap = CType(PictureBox34.Image, Bitmap)

                Dim bmp2P As New BitmapPlus(bmp2) : bmp2P.BeginAccess()

                bmp3 = CType(PictureBox21.Image, Bitmap)
                bmp3P = New BitmapPlus(bmp3)

                bmp3P.BeginAccess()
                saishoY = 0
                saishoX = 0
                saigoY = 0
                saigoX = 0

                ' A mask pixel counts as ink only when all three channels are non-zero. saishoY
                ' records the first ink row and saigoY the last.
                For j = 0 To bmp2.Height - 1
                    For i = 0 To bmp2.Width - 1
                        col2 = bmp2P.GetPixel(i, j)
                        If col2.R <> 0 And col2.G <> 0 And col2.B <> 0 Then
                            If saishoY = 0 Then saishoY = j
                            saigoY = j
                            col3 = bmp3P.GetPixel(i, j)


                            ' Solid white mask pixels keep the colour capture's own alpha.
                            ' Anti-aliased edges get alpha R/1.5, so R = 150 gives 100. When
                            ' CheckBox12 is checked, those edge pixels become fully transparent
                            ' instead.
                            If col2.R <> 255 Or col2.G <> 255 Or col2.B <> 255 Then
                                If CheckBox12.Checked = False Then
                                    col3 = Color.FromArgb(CInt(Int(col2.R / 1.5)), col3.R, col3.G, col3.B)
                                Else
                                    col3 = Color.FromArgb(0, col3.R, col3.G, col3.B)
                                End If
                            End If
                            ' Each line is moved up by its own first ink row (saishoY), then
                            ' placed below the earlier lines (lineTop) plus TextBox16 times the
                            ' line index. Rows that would land at PictureBox1.Height - 1 or below
                            ' are dropped.
                            If j - saishoY + lineTop + (CDbl(TextBox16.Text) * k) < PictureBox1.Height - 1 Then
                                ' With saishoY = 10, lineTop = 40, TextBox16 = 5, k = 2 and j =
                                ' 12, the pixel goes to row 12 - 10 + 40 + 10 = 52. The column is
                                ' unchanged.
                                bmp5P.SetPixel(i, CInt(j - saishoY + lineTop + (CDbl(TextBox16.Text) * k)), col3)
                            End If
                        End If
                    Next i
                Next j
                ' lineTop grows by this line's ink height: ink in rows 10..45 adds 35.
                lineTop = lineTop + (saigoY - saishoY)

                bmp3P.EndAccess()
                bmp2P.EndAccess()
                bmp5P.EndAccess()

            Else
                ' An empty line advances by twice TextBox6's size: 24 gives 48. CDbl throws if
                ' TextBox6 is not numeric.
                lineTop = CInt(lineTop + (CDbl(TextBox6.Text) * 2))
            End If

            ' DoEvents lets the Label17 progress text paint between lines.
            System.Windows.Forms.Application.DoEvents()
        Next

        PictureBox1.Image = bmp5 : PictureBox21.Image = bmp5

        bmp3 = CType(PictureBox21.Image, Bitmap)
        bmp3P = New BitmapPlus(bmp3)
        bmp3P.BeginAccess()

        ' -1 until a row is found: the first line is composited from row 0 on.
        saishoY = -1

        ' The finished composite is scanned for its vertical extent: saishoY is the first row with
        ' any non-zero alpha and saigoY the last.
        For j = 0 To PictureBox21.Height - 1
            For i = 0 To PictureBox21.Width - 1
                col2 = bmp3P.GetPixel(i, j)
                If col2.A <> 0 Then
                    If saishoY = -1 Then saishoY = j
                    saigoY = j
                End If
            Next i
        Next j
        If saishoY = -1 Then saishoY = 0
        bmp3P.EndAccess()

        ' The extents are kept in the *hozon fields. The scroll bar maxima below use the Y pair.
        saishoXhozon = saishoX
        saishoYhozon = saishoY

        saigoXhozon = saigoX
        saigoYhozon = saigoY

        ' The margin is the sum of TextBox1..TextBox5 plus 1. Val reads non-numeric text as 0, so
        ' 3, 2, 0, 0 and 1 give 7.
        Dim decorationMargin = CInt(Val(TextBox1.Text) + Val(TextBox2.Text) + Val(TextBox3.Text) + Val(TextBox4.Text) + Val(TextBox5.Text) + 1)
        Dim drawY = CInt(TextBox7.Text)

        ' A negative offset is clamped to 0 and written back to TextBox7.
        If drawY < 0 Then drawY = 0
        TextBox7.Text = CStr(drawY) : TextBox7.Refresh()

        ' Index 0 places the first ink row at TextBox7 + margin. Index 1 centres the ink in 1080
        ' rows and shifts it by TextBox7: an ink height of 200 gives 440 + TextBox7. Index 2 puts
        ' the last ink row at 1070 - TextBox7 - margin. With height 200, saishoY 30, TextBox7 10
        ' and margin 7, drawY = 823, so the ink spans rows 853..1053. Any other index uses
        ' TextBox7 unchanged.
        Select Case ComboBox25.SelectedIndex
            Case 0
                drawY = drawY + decorationMargin - saishoY
            Case 1
                drawY = CInt((1080 - (saigoY - saishoY)) / 2 + drawY)
            Case 2
                drawY = 1070 - (saigoY - saishoY) - drawY - decorationMargin - saishoY
        End Select

        Dim drawX As Integer = CInt(TextBox15.Text)

        ' The composite is redrawn, offset by drawX and drawY, onto a fresh bitmap of the same
        ' size; anything pushed past the edges is clipped.
        Dim bmp9 As New Bitmap(PictureBox1.Width, PictureBox1.Height)
        Dim g9 As Graphics = Graphics.FromImage(bmp9)
        Dim imgx As Image = PictureBox1.Image

        g9.DrawImage(imgx, drawX, drawY, imgx.Width, imgx.Height)

        PictureBox1.Image = bmp9
        PictureBox2.Image = bmp9
        PictureBox4.Image = bmp9
        PictureBox18.Image = bmp9

        PictureBox5.Image = bmp9
        ' The five rowLayerPictures share the same bitmap. Form1_Closed saves the matching five
        ' rows.
        For i4 As Integer = 0 To 4
            rowLayerPictures(i4).Image = bmp9
        Next

        g.Dispose()
        g9.Dispose()

        Button6.Enabled = True
        Label17.Text = ""
        Button20.Text = "描画"
        Button20.Enabled = True

        ikc = False


        ' Each Value is lowered before its Maximum shrinks, because a Value above the new Maximum
        ' makes the ScrollBar throw.
        If HScrollBar3.Value > saigoYhozon - saishoYhozon Then HScrollBar3.Value = saigoYhozon - saishoYhozon
        HScrollBar3.Maximum = saigoYhozon - saishoYhozon


        If HScrollBar4.Value > saigoYhozon - saishoYhozon Then HScrollBar4.Value = saigoYhozon - saishoYhozon
        HScrollBar4.Maximum = saigoYhozon - saishoYhozon

        henkei1()

        ' Button6 must be enabled for PerformClick to raise its Click. Its state also gates
        ' Button13.
        Button6.Enabled = True
        Button6.PerformClick()

        RichTextBox1.Focus()

    End Sub


    ''' <summary>
    ''' Returns a new bitmap the size of the control, with its painted contents. Button20 calls it
    ''' twice per text line, and the caller keeps the bitmap as a PictureBox image.
    ''' </summary>
    Function CaptureControl(ctrl As Control) As Bitmap
        Dim bmpDesktop As New Bitmap(ctrl.Width, ctrl.Height)
        Dim g As Graphics = Graphics.FromImage(bmpDesktop)

        Dim hdc As IntPtr = g.GetHdc()
        Dim printed As Boolean = False
        Try
            ' A zero flag asks PrintWindow for the whole window. A False result, or a missing
            ' entry point, falls through to the DrawToBitmap path.
            printed = PrintWindow(ctrl.Handle, hdc, 0)
        Catch ex As EntryPointNotFoundException
        End Try
        ' The HDC is released before the Graphics is disposed and before the DrawToBitmap path
        ' writes into the same bitmap.
        g.ReleaseHdc(hdc)
        g.Dispose()
        ' Without User32 (Mono), the control draws itself and then each shown child, since
        ' DrawToBitmap there leaves out the children; like PrintWindow, hidden ones stay out.
        If Not printed Then
            ctrl.DrawToBitmap(bmpDesktop, New Rectangle(0, 0, ctrl.Width, ctrl.Height))
            For Each child As Control In ctrl.Controls
                If child.Visible Then child.DrawToBitmap(bmpDesktop, child.Bounds)
            Next
        End If

        Return bmpDesktop
    End Function


    Private Sub TextBox7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TextBox6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox6.TextChanged
        ' Val reads the leading number, so "abc" gives 0 and skips fsizechange. "500" is capped:
        ' the box is rewritten to "340", which runs this handler once more with 340.
        Dim cff As Integer = CInt(Val(TextBox6.Text))
        If cff > 340 Then
            cff = 340
            TextBox6.Text = "340"
        End If
        If cff >= 1 Then
            fsizechange()
        End If
    End Sub

    Private Sub fsizechange()
        Dim flciked As Single

        ' Mono's RichTextBox gives no SelectionFont for a selection that mixes sizes.
        If Single.TryParse(CStr(CInt(TextBox6.Text)), flciked) = True And RichTextBox1.SelectionFont IsNot Nothing Then

            ' The size is rounded through CInt first, so "24.6" applies 25. The family and style
            ' of the selection's font are kept.
            Dim fnt As Font = New Font(RichTextBox1.SelectionFont.FontFamily, flciked, RichTextBox1.SelectionFont.Style)

            RichTextBox1.SelectionFont = fnt

        End If

    End Sub


    Private Sub Label11_Click(sender As Object, e As EventArgs) Handles Label11.Click

    End Sub

    ''' <summary>
    ''' Each file is overwritten, not appended, and is written in Shift_JIS. Code that reads them
    ''' must expect the same line order.
    ''' </summary>
    Private Sub Form1_Closed(sender As Object, e As EventArgs) Handles Me.Closed

        '落ちる前にtxt1_1からtxt2,txt3,txt4　及び基本設定とタブ2～4の設定の保存
        Dim sw As StreamWriter
        Dim enc As System.Text.Encoding
        enc = System.Text.Encoding.GetEncoding("Shift_JIS") 'Shift JISで書き込む
        '文字を書き込むテキストファイルを開く
        '第２引数をtrueにすると、追記書き込み
        sw = New StreamWriter(Application.StartupPath & "\" & "lasttime.dat", False, enc)
        '内容を１行書き込む
        ' There are 3 lines per entry for 5 entries: combo index, HTML colour, then text.
        For i As Integer = 0 To 4
            ' lasttime.dat therefore holds 15 lines. ColorTranslator.ToHtml writes known colours
            ' by name and the others as #RRGGBB.
            sw.WriteLine(rowTypeCombos(i).SelectedIndex)
            sw.WriteLine(ColorTranslator.ToHtml(rowColorButtons(i).BackColor))
            sw.WriteLine(rowWidthTexts(i).Text)
        Next
        '閉じる
        sw.Close()

        Dim sw2 As StreamWriter
        sw2 = New StreamWriter(Application.StartupPath & "\" & "directory.dat", False, enc)
        '内容を１行書き込む
        sw2.WriteLine(hdir)
        ' directory.dat holds, in order, hdir, ugazou and sgazou, which are the remembered
        ' folders.
        sw2.WriteLine(ugazou)
        sw2.WriteLine(sgazou)
        '閉じる
        sw2.Close()

        Dim sw3 As StreamWriter
        sw3 = New StreamWriter(Application.StartupPath & "\" & "pallet.dat", False, enc)
        '内容を１行書き込む
        sw3.WriteLine(ColorTranslator.ToHtml(Button36.BackColor))
        ' pallet.dat holds six colours, Button36 through Button41 in that order.
        sw3.WriteLine(ColorTranslator.ToHtml(Button37.BackColor))
        sw3.WriteLine(ColorTranslator.ToHtml(Button38.BackColor))
        sw3.WriteLine(ColorTranslator.ToHtml(Button39.BackColor))
        sw3.WriteLine(ColorTranslator.ToHtml(Button40.BackColor))
        sw3.WriteLine(ColorTranslator.ToHtml(Button41.BackColor))
        '閉じる
        sw3.Close()

        'その他
        Dim sw4 As StreamWriter
        sw4 = New StreamWriter(Application.StartupPath & "\" & "andmore.dat", False, enc)
        '内容を１行書き込む
        sw4.WriteLine(TextBox8.Text) : HScrollBar1.Value = Val(TextBox8.Text)
        ' Besides saving TextBox8, the line before this one also pushes that value into
        ' HScrollBar1. HScrollBar2 gets the same treatment from TextBox14 below.
        sw4.WriteLine(Button25.Text)

        sw4.WriteLine(ColorTranslator.ToHtml(PictureBox26.BackColor))
        sw4.WriteLine(ColorTranslator.ToHtml(PictureBox27.BackColor))

        sw4.WriteLine(TextBox14.Text) : HScrollBar2.Value = CInt(TextBox14.Text)
        sw4.WriteLine(ColorTranslator.ToHtml(Button29.BackColor))
        sw4.WriteLine(ColorTranslator.ToHtml(Button30.BackColor))
        sw4.WriteLine(TextBox17.Text)
        sw4.WriteLine(TextBox18.Text)
        sw4.WriteLine(TextBox20.Text)
        sw4.WriteLine(TextBox21.Text)
        sw4.Close()

        'その他2
        Dim sw5 As StreamWriter
        sw5 = New StreamWriter(Application.StartupPath & "\" & "andmore2.dat", False, enc)
        ' andmore2.dat starts with the two combo indexes (alignment, then vertical placement) and
        ' the two offsets, followed by TextBox16's line spacing.
        sw5.WriteLine(ComboBox22.SelectedIndex)
        sw5.WriteLine(ComboBox25.SelectedIndex)
        sw5.WriteLine(TextBox15.Text)
        sw5.WriteLine(TextBox7.Text)
        sw5.WriteLine(TextBox16.Text)

        Dim n As Integer

        ' The check boxes are written as 1 or 0.
        If CheckBox9.Checked Then
            n = 1
        Else
            n = 0
        End If
        sw5.WriteLine(n)

        If CheckBox10.Checked Then
            n = 1
        Else
            n = 0
        End If
        sw5.WriteLine(n)

        sw5.Close()


        '保存しないと次回も更新チェック
        Dim sw6 As StreamWriter
        sw6 = New StreamWriter(Application.StartupPath & "\" & "updatecheck.dat", False, enc)
        ' The Boolean is written as "True" or "False".
        sw6.WriteLine(CheckBox13.Checked)
        sw6.Close()

    End Sub

    Private Sub TextBox7_Click(sender As Object, e As EventArgs) Handles TextBox7.Click


        ' Selecting all on click or on entry lets a new value replace the old one.
        TextBox7.SelectAll()


    End Sub

    Private Sub TextBox7_Enter(sender As Object, e As EventArgs) Handles TextBox7.Enter
        TextBox7.SelectAll()
    End Sub


    Private Sub ComboBox22_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles ComboBox22.SelectedIndexChanged
        cmbset()
        RichTextBox1.Focus()
    End Sub

    Private Sub cmbset()
        ' The caret is saved because alignment is set on the current selection. Selecting
        ' everything aligns every paragraph, and the caret is then restored with an empty
        ' selection.
        Dim rt As Integer = RichTextBox1.SelectionStart

        RichTextBox1.SelectAll()

        Select Case ComboBox22.SelectedIndex
            Case 0
                RichTextBox1.SelectionAlignment = HorizontalAlignment.Left
                ' RichTextBox2 gets the same alignment, but only for its own current selection.
                RichTextBox2.SelectionAlignment = HorizontalAlignment.Left
            Case 1
                RichTextBox1.SelectionAlignment = HorizontalAlignment.Center
                RichTextBox2.SelectionAlignment = HorizontalAlignment.Center
            Case 2
                RichTextBox1.SelectionAlignment = HorizontalAlignment.Right
                RichTextBox2.SelectionAlignment = HorizontalAlignment.Right
        End Select
        RichTextBox2.Refresh()

        RichTextBox1.SelectionStart = rt : RichTextBox1.SelectionLength = 0


    End Sub

    Private Sub Label18_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click


        '文字を大きくに変更
        For i As Integer = 0 To RichTextBox1.Text.Length - 1

            RichTextBox1.Select(i, 1)

            If Regex.IsMatch(RichTextBox1.SelectedText, "^\p{IsHiragana}+$") Then
                RichTextBox1.SelectionFont = New System.Drawing.Font(RichTextBox1.SelectionFont.FontFamily, RichTextBox1.SelectionFont.Size + 2, RichTextBox1.SelectionFont.Style)
                ' Each TextBox6 update runs fsizechange on the same one-character selection, with
                ' the size just set.
                TextBox6.Text = CStr(RichTextBox1.SelectionFont.Size)
            End If

        Next
        ' The selection is collapsed, leaving the caret at the last character examined.
        RichTextBox1.SelectionLength = 0
    End Sub

End Class
