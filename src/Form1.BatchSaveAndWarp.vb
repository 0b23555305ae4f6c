' Turns the editor text into a batch of rendered captions and builds a warped preview of an image.
' Button44_Click splits RichTextBox1 into blocks separated by blank lines. It renders each block
' by clicking Button20, waits in a message loop until the shared flag ikc goes False, and then
' saves PictureBox5's image and the block's RTF as numbered files. henkei1 squeezes the region
' bounded by the saisho/saigo fields of PictureBox2's image in two strip passes, driven by combo
' boxes and two scroll bar and text box pairs, and shows the result in PictureBox5. The remaining
' handlers mirror and clamp those inputs or forward menu commands to the editor and other buttons.
Imports System.Drawing.Drawing2D

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the whole source text first, then walks it block by block. num counts the blocks and
    ''' also numbers the output files, so it starts at 0 for every batch.
    ''' </summary>
    Private Sub Button44_Click(sender As Object, e As EventArgs) Handles Button44.Click
        Dim num, hh As Integer
        If RichTextBox1.Text <> "" Then
            ' When the last line has text, a line feed leaves an empty final entry in Lines. The
            ' block scan below then meets an empty line before it can index past the end of Lines.
            If RichTextBox1.Lines(RichTextBox1.Lines.Length - 1) <> "" Then RichTextBox1.AppendText(vbLf)
            Dim SFDIalog As New SaveFileDialog()
            Dim savefname As String
            If savename = "" Then
                SFDIalog.FileName = "新しいファイル.ikr"
            Else
                SFDIalog.FileName = savename
            End If
            SFDIalog.Filter = "一括テロップファイル(*.ikr)|*.ikr"
            'ファイル名フィルタを設定する。
            SFDIalog.Title = "保存先のファイルを選択してください"
            'タイトルバーに表示するタイトル
            SFDIalog.OverwritePrompt = True
            'ファイルが存在している場合に警告メッセージを表示するかどうか
            SFDIalog.CheckPathExists = True
            'ファイルのパス部分が存在しない場合に警告メッセージを表示するかどうか
            SFDIalog.InitialDirectory = hdir
            If SFDIalog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Dim chosen As String = WithPrefix(SFDIalog.FileName)
                ' A Nothing from WithPrefix ends the batch before any file is written.
                If chosen Is Nothing Then Exit Sub
                SFDIalog.FileName = chosen
                ' The untouched source text is kept as RTF under the chosen name. The per-block
                ' files go into the same folder.
                RichTextBox1.SaveFile(SFDIalog.FileName, RichTextBoxStreamType.RichText)
                hdir = System.IO.Path.GetDirectoryName(SFDIalog.FileName) _
                     & "\"
            Else
                Exit Sub
            End If
            ' DoEvents in the wait loop lets clicks through, so the button stays disabled until
            ' the batch ends.
            Button44.Enabled = False
            RichTextBox1.SelectionLength = 0
            ' GetLineFromCharIndex counts displayed lines, while Lines counts text lines. With
            ' wrapping off the two indexes agree.
            RichTextBox1.WordWrap = False
            RichTextBox1.Refresh()
            Form2.Show()
            RichTextBox1.SelectionStart = 0
            ' Example with lines "A", "BC", "", "D", "": the first block selects 5 characters from
            ' index 0, and the next start is 5 on the blank line. The skip moves to 6, the second
            ' block selects 2, and the next start is 8 on the last line, which ends the outer
            ' loop.
            Do
                Dim scm, lll As Integer
                hh = 0
                scm = 0
                ' Blank lines before a block are skipped, so each block starts at its first line
                ' of text. Blank lines at the end of the text hold no block.
                While RichTextBox1.Lines(RichTextBox1.GetLineFromCharIndex(RichTextBox1.SelectionStart)).Length = 0 And RichTextBox1.GetLineFromCharIndex(RichTextBox1.SelectionStart) < RichTextBox1.Lines.Length - 1
                    RichTextBox1.SelectionStart = RichTextBox1.SelectionStart + 1
                End While
                ' Reached only when every line from here to the end is blank, so no further block
                ' exists.
                If RichTextBox1.Lines(RichTextBox1.GetLineFromCharIndex(RichTextBox1.SelectionStart)).Length = 0 Then Exit Do
                Do
                    ' The +1 counts each line's line break, so the selection ends at the start of
                    ' the line that follows the block.
                    scm = scm + RichTextBox1.Lines(RichTextBox1.GetLineFromCharIndex(RichTextBox1.SelectionStart) + hh).Length + 1
                    hh = hh + 1
                Loop Until RichTextBox1.Lines(RichTextBox1.GetLineFromCharIndex(RichTextBox1.SelectionStart) + hh).Length = 0 Or RichTextBox1.GetLineFromCharIndex(RichTextBox1.SelectionStart) >= RichTextBox1.Lines.Length - 1
                RichTextBox1.SelectionLength = scm
                ' Copying SelectedRtf rather than Text keeps the block's fonts and colours for
                ' rendering.
                RichTextBox3.Rtf = RichTextBox1.SelectedRtf
                num = num + 1
                lll = RichTextBox1.SelectionStart
                Form2.Label2.Text = RichTextBox3.Text
                Form2.Label3.Text = Str(num)
                ' ikc is set before the click and must be cleared elsewhere before the image below
                ' is saved.
                ikc = True
                Button20.Enabled = True
                ' PerformClick raises Click only on an enabled button, so Button20 is enabled just
                ' around the call.
                Button20.PerformClick()
                Button20.Enabled = False
                lll = lll + scm
                ' Select: Mono's RichTextBox loses a length set after moving the start of a selection.
                RichTextBox1.Select(lll, 0)
                ''''''保存処理''''''
                Do While ikc = True
                    ' Pumps messages so rendering can finish and clear ikc while this handler is
                    ' still on the stack.
                    Application.DoEvents()
                Loop
                '既存のファイル名指定部分
                hdir = System.IO.Path.GetDirectoryName(SFDIalog.FileName) _
                     & "\"
                ' Four-digit suffix: num 7 gives Str " 7", Trim "7", "00007", and Right(…, 4)
                ' gives "0007". From 10000 on, only the last four digits remain.
                savefname = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(SFDIalog.FileName), TextBox19.Text + Strings.Right("0000" + Trim(Str(num)), 4))
                '画像を指定したフォーマットで保存
                PictureBox5.Image.Save(savefname + ".png", System.Drawing.Imaging.ImageFormat.Png)
                RichTextBox3.SaveFile(savefname + ".pngr", RichTextBoxStreamType.RichText)
            Loop While RichTextBox1.GetLineFromCharIndex(RichTextBox1.SelectionStart) < RichTextBox1.Lines.Length - 1
            ' Word wrap is turned back on for editing once line indexes no longer matter.
            RichTextBox1.WordWrap = True
            RichTextBox1.AutoWordSelection = False
            Form2.Close()
            Label17.Text = "一括テロップ化により" + vbCrLf + CStr(num) + "個のテロップをつくりました"
            Button44.Enabled = True
        End If
    End Sub

    Private Sub ComboBox25_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox25.SelectedIndexChanged
        RichTextBox1.Focus()
    End Sub

    ''' <summary>
    ''' Asks whether to save before the batch text is discarded. Cancel is the default button, and
    ''' it leaves the mode unchanged.
    ''' </summary>
    Private Sub Button48_Click(sender As Object, e As EventArgs) Handles Button48.Click
        Dim ret As DialogResult

        ret = MessageBox.Show("通常モードに戻る際にテキストボックスを初期化します" + Chr(13) + _
                          "テキストを保存しますか？", _
                          "一括編集モード終了確認", _
                          MessageBoxButtons.YesNoCancel, _
                          MessageBoxIcon.Exclamation, _
                          MessageBoxDefaultButton.Button3)

        'テキストボックスの内容の保存
        If ret = System.Windows.Forms.DialogResult.Yes Then Button46.PerformClick()

        '閉じずに戻る
        If ret = System.Windows.Forms.DialogResult.Cancel Then
            RichTextBox1.Focus()
            Exit Sub
        End If

        If ret = System.Windows.Forms.DialogResult.Yes Or System.Windows.Forms.DialogResult.No Then
            ' Clears the text and swaps the batch-mode buttons for the normal ones, then
            ' re-enables the controls the batch mode disabled.
            RichTextBox1.Clear()
            Button48.Visible = False
            Button43.Visible = True
            Button34.Visible = True
            Label55.Visible = True
            Button44.Visible = False
            Button45.Visible = False
            Button46.Visible = False
            Button47.Visible = False
            Button20.Enabled = True
            Button42.Enabled = True
            cmbset()
        End If
        RichTextBox1.Focus()
    End Sub

    Private Sub コピーCToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles コピーCToolStripMenuItem.Click
        RichTextBox1.Copy()
    End Sub

    Private Sub 左寄せToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 左寄せToolStripMenuItem.Click
        ' Setting SelectedIndex raises ComboBox22's SelectedIndexChanged when the index changes,
        ' so these menu items reuse that combo's handling.
        ComboBox22.SelectedIndex = 0
    End Sub

    Private Sub 中央寄せToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 中央寄せToolStripMenuItem.Click
        ComboBox22.SelectedIndex = 1
    End Sub

    Private Sub 右寄せToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 右寄せToolStripMenuItem.Click
        ComboBox22.SelectedIndex = 2
    End Sub

    Private Sub 貼り付けVToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 貼り付けVToolStripMenuItem.Click
        RichTextBox1.Paste()
    End Sub

    Private Sub 全選択AToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 全選択AToolStripMenuItem.Click
        RichTextBox1.SelectAll()
    End Sub


    ''' <summary>
    ''' Button43 is visible only in normal mode, so the draw command renders through Button20 there
    ''' and through Button45 in batch mode.
    ''' </summary>
    Private Sub 描画ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 描画ToolStripMenuItem.Click
        '通常ならば
        If Button43.Visible = True Then
            Button20.PerformClick()
            'セーブ画面ならば
        Else
            Button45.PerformClick()
        End If
    End Sub

    Private Sub 戻るZToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 戻るZToolStripMenuItem.Click
        ' Focus comes first so the undo acts on the editor the user sees.
        RichTextBox1.Focus()
        RichTextBox1.Undo()
    End Sub

    Private Sub 進むYToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 進むYToolStripMenuItem.Click
        RichTextBox1.Redo()
    End Sub

    Private Sub 全削除ToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles 全削除ToolStripMenuItem.Click
        ' Selects everything and replaces it with an empty string to delete the whole text.
        RichTextBox1.SelectAll()
        RichTextBox1.Focus()
        RichTextBox1.SelectedText = ""
    End Sub


    Private Sub TextBox21_Enter(sender As Object, e As EventArgs) Handles TextBox21.Enter
        TextBox21.SelectAll()
    End Sub

    ''' <summary>
    ''' Click also selects all, because the click that gives focus would otherwise place the caret
    ''' after Enter's SelectAll.
    ''' </summary>
    Private Sub TextBox21_Click(sender As Object, e As EventArgs) Handles TextBox21.Click
        TextBox21.SelectAll()
    End Sub

    Private Sub HScrollBar3_ValueChanged(sender As Object, e As EventArgs) Handles HScrollBar3.ValueChanged
        ' Writing the text raises TextBox22_TextChanged, which sets the same Value back. That
        ' raises no second ValueChanged.
        TextBox22.Text = HScrollBar3.Value
        TextBox22.Refresh()
        ' The warp redraws only while the box is enabled.
        If TextBox22.Enabled = True Then
            henkei1()
        End If
    End Sub

    Private Sub ComboBox28_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox28.SelectedIndexChanged
        henkei1()
    End Sub

    Private Sub ComboBox29_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox29.SelectedIndexChanged
        henkei1()
    End Sub

    Private Sub ComboBox30_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox30.SelectedIndexChanged
        henkei1()
    End Sub

    Private Sub ComboBox31_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox31.SelectedIndexChanged
        henkei1()
    End Sub

    Private Sub TextBox22_TextChanged(sender As Object, e As EventArgs) Handles TextBox22.TextChanged
        Dim brrr As Integer
        ' Val returns 0 for text that is not a number, so empty or non-numeric input falls to
        ' Minimum when Minimum is above 0.
        brrr = Val(TextBox22.Text)
        ' A typed value above the scroll bar's Maximum is replaced by Maximum, and one below its
        ' Minimum by Minimum, both here and in the box.
        If brrr > HScrollBar3.Maximum Then
            brrr = HScrollBar3.Maximum
            TextBox22.Text = brrr
        End If
        If brrr < HScrollBar3.Minimum Then
            brrr = HScrollBar3.Minimum
            TextBox22.Text = brrr
        End If
        HScrollBar3.Value = brrr
    End Sub

    Private Sub TextBox23_TextChanged(sender As Object, e As EventArgs) Handles TextBox23.TextChanged
        Dim brrr As Integer
        ' Same clamping as TextBox22, against HScrollBar4's range.
        brrr = Val(TextBox23.Text)
        If brrr > HScrollBar4.Maximum Then
            brrr = HScrollBar4.Maximum
            TextBox23.Text = brrr
        End If
        If brrr < HScrollBar4.Minimum Then
            brrr = HScrollBar4.Minimum
            TextBox23.Text = brrr
        End If
        HScrollBar4.Value = brrr
    End Sub

    Private Sub TextBox21_TextChanged(sender As Object, e As EventArgs) Handles TextBox21.TextChanged

    End Sub

    ''' <summary>
    ''' First pass: cuts the region into horizontal strips and narrows each one. Second pass: cuts
    ''' that result into vertical strips and shortens each one. The output bitmap holds only the
    ''' drawn strips, so everything outside the region is left transparent.
    ''' </summary>
    Private Sub henkei1()
        Dim bmp As New Bitmap(PictureBox4.Width, PictureBox4.Height)
        Dim bmp1 As New Bitmap(PictureBox4.Width, PictureBox4.Height)
        Dim gr As Graphics = Graphics.FromImage(bmp)
        Dim newImage As Image
        '画像取得
        newImage = PictureBox2.Image
        Dim shoX As Integer
        Dim shoY As Integer
        ' Region size from the saved corner coordinates, e.g. 300 by 100 pixels.
        shoX = saigoXhozon - saishoXhozon
        shoY = saigoYhozon - saishoYhozon
        Dim h As Integer
        Dim im As Integer
        ' h is both the number of steps and the largest narrowing in pixels. TextBox22 = 9 gives h
        ' = 10, and with shoY = 100, im = Int(100 / 10) + 1 = 11.
        h = Val(TextBox22.Text) + 1
        im = Int(shoY / h) + 1
        Dim bh As Integer
        Dim bw As Integer
        ' h + 1 strips, here at offsets 0, 11, …, 110. Strip i loses bh pixels of width, so with
        ' index 0 and no reversal the top strip is 10 pixels narrower and the bottom strip keeps
        ' its full width.
        For i As Integer = 0 To h
            Dim ps1 As Rectangle
            Dim ps As Rectangle
            ' Index 0 keeps each strip's left edge, 1 moves it in by half the narrowing so the
            ' strip stays centred, and 2 moves it in by the full amount so the right edge stays
            ' put. ComboBox30 index 1 narrows lower strips more; any other index narrows upper
            ' strips more. ComboBox32 index 1 turns that round past the midpoint, as ComboBox33 does
            ' in the second pass.
            Select Case ComboBox28.SelectedIndex
                Case 0
                    bw = 0
                    If (ComboBox30.SelectedIndex = 1) <> (ComboBox32.SelectedIndex = 1 And i > h / 2) Then
                        bh = i
                    Else
                        bh = h - i
                    End If
                Case 1
                    If (ComboBox30.SelectedIndex = 1) <> (ComboBox32.SelectedIndex = 1 And i > h / 2) Then
                        ' Assigning i / 2 to an Integer rounds halves to even, so i = 1, 3, 5
                        ' gives 0, 2, 2.
                        bw = i / 2
                        bh = i
                    Else
                        bw = h / 2 - i / 2
                        bh = h - i
                    End If
                Case 2
                    If (ComboBox30.SelectedIndex = 1) <> (ComboBox32.SelectedIndex = 1 And i > h / 2) Then
                        bw = i
                        bh = i
                    Else
                        bw = h - i
                        bh = h - i
                    End If
            End Select
            ps1 = New Rectangle(saishoXhozon, saishoYhozon + i * im, shoX, im)
            ' The source strip keeps full width, and the destination is shifted right by bw and
            ' made bh narrower. DrawImagePart scales the one into the other.
            ps = New Rectangle(saishoXhozon + bw, saishoYhozon + i * im, shoX - bh, im) '新しい座標
            gr.InterpolationMode = InterpolationMode.HighQualityBicubic
            DrawImagePart(gr, newImage, ps, ps1)
        Next
        Dim grr As Graphics = Graphics.FromImage(bmp1)
        ' The second pass reads from the first pass's bitmap, not from PictureBox2.
        Dim newImage1 As Image = bmp
        ' Same stepping across the width: TextBox23 = 9 and shoX = 300 give h = 10 and columns im
        ' = 31 pixels wide.
        h = Val(TextBox23.Text) + 1
        im = Int(shoX / h) + 1
        For i As Integer = 0 To h
            Dim ps1 As Rectangle
            Dim ps As Rectangle
            Select Case ComboBox29.SelectedIndex
                Case 0
                    bw = 0
                    ' ComboBox31 index 1 shortens right-hand columns more, and any other index
                    ' shortens left-hand columns more. ComboBox33 index 1 swaps that past the
                    ' midpoint.
                    If ComboBox31.SelectedIndex = 1 Then
                        If ComboBox33.SelectedIndex = 1 And i > h / 2 Then
                            bh = h - i
                        Else
                            bh = i
                        End If
                    Else
                        If ComboBox33.SelectedIndex = 1 And i > h / 2 Then
                            bh = i
                        Else
                            bh = h - i
                        End If
                    End If

                Case 1
                    If ComboBox31.SelectedIndex = 1 Then
                        If ComboBox33.SelectedIndex = 1 And i > h / 2 Then
                            bw = h / 2 - i / 2
                            bh = h - i
                        Else
                            bw = i / 2
                            bh = i
                        End If
                    Else
                        If ComboBox33.SelectedIndex = 1 And i > h / 2 Then
                            bw = i / 2
                            bh = i
                        Else
                            bw = h / 2 - i / 2
                            bh = h - i
                        End If
                    End If
                Case 2
                    If ComboBox31.SelectedIndex = 1 Then
                        If ComboBox33.SelectedIndex = 1 And i > h / 2 Then
                            bw = h - i
                            bh = h - i
                        Else
                            bw = i
                            bh = i
                        End If
                    Else
                        If ComboBox33.SelectedIndex = 1 And i > h / 2 Then
                            bw = i
                            bh = i
                        Else
                            bw = h - i
                            bh = h - i
                        End If
                    End If
            End Select
            ps1 = New Rectangle(saishoXhozon + i * im, saishoYhozon, im, shoY)
            ' In this pass bw moves a column down and bh takes height away, so index 1 keeps
            ' columns centred vertically.
            ps = New Rectangle(saishoXhozon + i * im, saishoYhozon + bw, im, shoY - bh)
            grr.InterpolationMode = InterpolationMode.HighQualityBicubic
            DrawImagePart(grr, newImage1, ps, ps1)

        Next
        ' bmp1 goes to the picture box and is not disposed here. The intermediate bmp is disposed
        ' only after the second pass has drawn from it.
        PictureBox5.Image = bmp1
        gr.Dispose()
        grr.Dispose()
        bmp.Dispose()

        PictureBox5.Refresh()
        TextBox22.Refresh()
    End Sub
    ''' <summary>
    ''' Draws the src part of img scaled into dst. libgdiplus ignores the scale of
    ''' DrawImage(image, dstRect, srcRect, unit) along a side whose length is unchanged, so the
    ''' part is copied 1:1 into a bitmap of its own and that bitmap is drawn whole.
    ''' </summary>
    Friend Shared Sub DrawImagePart(g As Graphics, img As Image, dst As Rectangle, src As Rectangle)
        ' An empty part draws nothing, as DrawImage does (the stretch preview starts at width 0).
        If src.Width <= 0 Or src.Height <= 0 Then Exit Sub
        ' The part bitmap is exactly the source size, so the copy below is 1:1. All scaling
        ' happens in the single DrawImage into dst.
        Using part As New Bitmap(src.Width, src.Height)
            Using gp As Graphics = Graphics.FromImage(part)
                gp.DrawImage(img, New Rectangle(0, 0, src.Width, src.Height), src, GraphicsUnit.Pixel)
            End Using
            ' Drawing the whole bitmap into a rectangle scales it along both sides. The Using
            ' block releases the temporary bitmap afterwards.
            g.DrawImage(part, dst)
        End Using
    End Sub
    ''' <summary>
    ''' Resamples PictureBox5's image by shrinking it one pixel in each direction and stretching it
    ''' back, e.g. 640×360 to 639×359 and back to 640×360, with bicubic interpolation both times.
    ''' </summary>
    Private Sub ae1()
        Dim bmp As New Bitmap(PictureBox4.Width, PictureBox4.Height)
        Dim gr As Graphics = Graphics.FromImage(bmp)
        Dim newImage As Image = PictureBox5.Image
        Dim ps1 As New Rectangle(0, 0, bmp.Width, bmp.Height) '拡大前の座標
        Dim ps As New Rectangle(0, 0, bmp.Width - 1, bmp.Height - 1) '新しい座標
        gr.InterpolationMode = InterpolationMode.HighQualityBicubic
        gr.DrawImage(newImage, ps, ps1, GraphicsUnit.Pixel)
        Dim bmp1 As New Bitmap(bmp.Width, bmp.Height)
        Dim grr As Graphics = Graphics.FromImage(bmp1)
        Dim newImage1 As Image = bmp
        Dim ps11 As New Rectangle(0, 0, bmp.Width - 1, bmp.Height - 1) '拡大前の座標
        Dim ps1r As New Rectangle(0, 0, bmp.Width, bmp.Height)
        grr.InterpolationMode = InterpolationMode.HighQualityBicubic
        grr.DrawImage(newImage1, ps1r, ps11, GraphicsUnit.Pixel)
        PictureBox5.Image = bmp1
        gr.Dispose()
        grr.Dispose()
        PictureBox5.Refresh()
    End Sub

    Private Sub HScrollBar4_ValueChanged(sender As Object, e As EventArgs) Handles HScrollBar4.ValueChanged
        ' Writing the text raises TextBox23_TextChanged, which clamps it and writes the same Value
        ' back.
        TextBox23.Text = HScrollBar4.Value
        TextBox23.Refresh()
        If TextBox23.Enabled = True Then
            henkei1()
        End If
    End Sub

    Private Sub TextBox22_Enter(sender As Object, e As EventArgs) Handles TextBox22.Enter
        TextBox22.SelectAll()

    End Sub

    Private Sub TextBox23_Enter(sender As Object, e As EventArgs) Handles TextBox23.Enter
        TextBox23.SelectAll()
    End Sub

    Private Sub ComboBox33_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox33.SelectedIndexChanged
        henkei1()
    End Sub

    Private Sub ComboBox32_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox32.SelectedIndexChanged
        henkei1()
    End Sub

    Private Sub HScrollBar5_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar5.Scroll
        ' Only Scroll updates TextBox24, so a Value set in code is not shown in the box.
        TextBox24.Text = HScrollBar5.Value
    End Sub

    Private Sub Button49_Click(sender As Object, e As EventArgs) Handles Button49.Click
        Form3.Show()
        ' Both picture boxes on Form3 get the same Image object, so the image is shared rather
        ' than copied.
        Form3.PictureBox2.Image = PictureBox5.Image
        Form3.PictureBox1.Image = PictureBox5.Image

    End Sub

    Private Sub TextBox22_Click(sender As Object, e As EventArgs) Handles TextBox22.Click
        TextBox22.SelectAll()
    End Sub

    Private Sub TextBox23_Click(sender As Object, e As EventArgs) Handles TextBox23.Click
        TextBox23.SelectAll()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base class is disposed even if disposing the components
        ' throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
