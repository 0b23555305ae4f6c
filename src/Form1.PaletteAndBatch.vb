' Event handlers of Form1 that set a rectangle on the preview with the mouse, choose a background
' through ComboBox27, manage six palette buttons whose colours go to the selected text of
' RichTextBox1, and turn text into caption images. Captions are produced by clicking Button20 in
' code. Button42 and SECsave set ikc to True first and then pump messages until it turns False,
' and only then read PictureBox4.Image. The folder in hdir and the file name in savename are
' shared by the open and save handlers. Batch export writes a .png and a matching .pngr rich-text
' file for each caption, and Button34 reads that .pngr back.
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.Threading, System.Diagnostics
Imports System.Media
Imports System.IO
Imports System.Xml
Imports System.Xml.Serialization

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Mouse entry of the second corner (TextBox12/TextBox13) is armed only when all four boxes
    ''' hold numbers and Button32 is not already waiting, so just one corner follows the mouse at a
    ''' time. Arming copies the four boxes into bx1–by2. The other branch runs on the second click
    ''' or while Button32 is waiting, and it writes bx1–by2 back into the boxes.
    ''' </summary>
    Private Sub Button33_Click(sender As Object, e As EventArgs) Handles Button33.Click
        ' If any box is not numeric, the captions, the boxes and the fields are left as they are,
        ' and tbase is not called.
        If Not IsNumeric(TextBox10.Text) Or Not IsNumeric(TextBox11.Text) Or Not IsNumeric(TextBox12.Text) Or Not IsNumeric(TextBox13.Text) Then
            Exit Sub
        End If
        If Button33.Text = "クリック座標入力" And Button32.Text <> "クリック待ち" Then
            Button33.Text = "クリック待ち"
            bx1 = CInt(TextBox10.Text)
            by1 = CInt(TextBox11.Text)
            bx2 = CInt(TextBox12.Text)
            by2 = CInt(TextBox13.Text)
        Else
            Button33.Text = "クリック座標入力"
            TextBox10.Text = CStr(bx1)
            TextBox11.Text = CStr(by1)
            TextBox12.Text = CStr(bx2)
            TextBox13.Text = CStr(by2)
        End If
        tbase()
    End Sub

    Private Sub TextBox14_TextChanged(sender As Object, e As EventArgs) Handles TextBox14.TextChanged
        ' Setting Text to empty re-enters this handler, which meets the empty check again and
        ' returns. A lone minus sign is cleared, so a negative value cannot be typed.
        If TextBox14.Text = "" Or TextBox14.Text = "-" Then TextBox14.Text = "" : Exit Sub
        ' Values above 98 are clamped. Writing "98" re-enters this handler, so the scroll bar
        ' update and tbase can run twice for one keystroke.
        If CDbl(TextBox14.Text) > 98 Then TextBox14.Text = "98"
        HScrollBar2.Value = CInt(TextBox14.Text)
        ' tbase runs here only once fl is True and ComboBox27 is off index 0. Index 0 is the entry
        ' Button35 selects before it calls tbase directly.
        If fl = True AndAlso ComboBox27.SelectedIndex <> 0 Then tbase()
    End Sub

    ''' <summary>
    ''' PictureBox36 through PictureBox57 each select one ComboBox27 entry from 1 to 9. Indices 5 to
    ''' 8 come from PictureBox43, 42, 41 and 40 in that order, so the mapping does not follow
    ''' control numbers.
    ''' </summary>
    Private Sub PictureBox36_Click(sender As Object, e As EventArgs) Handles PictureBox36.Click
        ComboBox27.SelectedIndex = 1
    End Sub

    Private Sub PictureBox37_Click(sender As Object, e As EventArgs) Handles PictureBox37.Click
        ComboBox27.SelectedIndex = 2
    End Sub

    Private Sub PictureBox38_Click(sender As Object, e As EventArgs) Handles PictureBox38.Click
        ComboBox27.SelectedIndex = 3
    End Sub

    Private Sub PictureBox39_Click(sender As Object, e As EventArgs) Handles PictureBox39.Click
        ComboBox27.SelectedIndex = 4
    End Sub

    Private Sub PictureBox43_Click(sender As Object, e As EventArgs) Handles PictureBox43.Click
        ComboBox27.SelectedIndex = 5
    End Sub

    Private Sub PictureBox42_Click(sender As Object, e As EventArgs) Handles PictureBox42.Click
        ComboBox27.SelectedIndex = 6
    End Sub

    Private Sub PictureBox41_Click(sender As Object, e As EventArgs) Handles PictureBox41.Click
        ComboBox27.SelectedIndex = 7
    End Sub

    Private Sub PictureBox40_Click(sender As Object, e As EventArgs) Handles PictureBox40.Click
        ComboBox27.SelectedIndex = 8
    End Sub

    Private Sub PictureBox57_Click(sender As Object, e As EventArgs) Handles PictureBox57.Click
        ComboBox27.SelectedIndex = 9
    End Sub

    Private Sub Button34_Click(sender As Object, e As EventArgs) Handles Button34.Click
        Dim OpenFile1 As OpenFileDialog = New OpenFileDialog

        OpenFile1.Filter = "テロップ画像ファイル(*.png)|*.png"

        OpenFile1.Title = "判太ふちどりん制作のテロップ画像ファイルを選択してください"

        OpenFile1.RestoreDirectory = True

        OpenFile1.InitialDirectory = hdir

        If OpenFile1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Only the rich text is loaded, from the chosen PNG's name plus "r". For example,
            ' cap0001.png gives cap0001.pngr, the sidecar Button42 writes beside each image.
            ' savename and hdir change only when that sidecar exists.
            If File.Exists(OpenFile1.FileName & "r") Then
                RichTextBox1.LoadFile(OpenFile1.FileName & "r", RichTextBoxStreamType.RichText)
                savename = Path.GetFileName(OpenFile1.FileName)
                Label17.Text = "デキストデータを読み込みました"
                hdir = System.IO.Path.GetDirectoryName(OpenFile1.FileName) & "\"
            Else
                Label17.Text = "テキストデータがありません"
            End If
        End If
        RichTextBox1.Focus()
    End Sub

    Private Sub Button35_Click(sender As Object, e As EventArgs) Handles Button35.Click
        ComboBox27.SelectedIndex = 0
        tbase()
    End Sub

    Private Sub TextBox10_TextChanged(sender As Object, e As EventArgs) Handles TextBox10.TextChanged
    End Sub

    Private Sub TextBox15_TextChanged(sender As Object, e As EventArgs) Handles TextBox15.TextChanged

    End Sub

    Private Sub PictureBox5_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox5.MouseMove
        Dim ix, iy As Integer
        ' Control pixels are scaled by 100 / kakudai: with kakudai 200, e.X 150 gives 75. Int
        ' truncates the fraction before CInt converts.
        ix = CInt(Int((e.X * 100) / kakudai))
        iy = CInt(Int((e.Y * 100) / kakudai))
        Label47.Text = "座標 " & ix & " : " & iy
        ' While Button32 waits, the first corner follows the mouse but stays at least 80 left of
        ' and above the second. With TextBox12 at 500, ix 450 becomes 420.
        If Button32.Text = "クリック待ち" Then
            TextBox10.Text = CStr(ix)
            TextBox11.Text = CStr(iy)
            If ix > CDbl(TextBox12.Text) - 80 Then TextBox10.Text = CStr(CDbl(TextBox12.Text) - 80)
            If iy > CDbl(TextBox13.Text) - 80 Then TextBox11.Text = CStr(CDbl(TextBox13.Text) - 80)
            tbase()
            ' Refresh paints at once instead of waiting for queued paint messages, so the preview,
            ' coordinates and boxes keep up with the mouse.
            PictureBox5.Refresh()
            Label47.Refresh()
            TextBox10.Refresh()
            TextBox11.Refresh()
        End If
        ' While Button33 waits, the second corner follows the mouse but stays at least 80 right of
        ' and below the first. With TextBox10 at 100, ix 150 becomes 180.
        If Button33.Text = "クリック待ち" Then
            TextBox12.Text = CStr(ix)
            TextBox13.Text = CStr(iy)
            If ix < CDbl(TextBox10.Text) + 80 Then TextBox12.Text = CStr(CDbl(TextBox10.Text) + 80)
            If iy < CDbl(TextBox11.Text) + 80 Then TextBox13.Text = CStr(CDbl(TextBox11.Text) + 80)
            tbase()
            PictureBox5.Refresh()
            Label47.Refresh()
            TextBox12.Refresh()
            TextBox13.Refresh()
        End If
    End Sub

    Private Sub PictureBox5_ClientSizeChanged(sender As Object, e As EventArgs) Handles PictureBox5.ClientSizeChanged
    End Sub

    Private Sub ComboBox4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox4.SelectedIndexChanged
    End Sub

    Private Sub Label57_Click(sender As Object, e As EventArgs) Handles Label57.Click
    End Sub

    ''' <summary>
    ''' Handles MouseUp only: the left button applies the colour, the right one opens the picker.
    ''' (Mono raises a mouse Click with plain EventArgs, which this signature cannot take.)
    ''' </summary>
    Private Sub Button36_MouseUp(sender As Object, e As MouseEventArgs) Handles Button36.MouseUp
        If e.Button = MouseButtons.Left Then
            ' With nothing selected, SelectionColor sets the colour for text typed next at the
            ' caret.
            RichTextBox1.SelectionColor = Button36.BackColor
        Else
            Dim Colorcf As ColorDialog = New ColorDialog
            Colorcf.Color = Button1.BackColor
            Colorcf.AllowFullOpen = True
            Colorcf.FullOpen = True
            Colorcf.AnyColor = True
            Colorcf.SolidColorOnly = True
            Colorcf.ShowHelp = True
            ' Custom colours persist as an XML-serialized Integer array in colordialog.dat in the
            ' startup folder. The file is shared by all six palette buttons, so a colour saved
            ' from one appears in the others.
            Dim xs As System.Xml.Serialization.XmlSerializer = New System.Xml.Serialization.XmlSerializer(GetType(Integer()))
            '読み込むファイルを開く
            Dim fs As New System.IO.FileStream(
                Application.StartupPath & "\colordialog.dat", System.IO.FileMode.Open)
            '配列を取得
            Colorcf.CustomColors =
                CType(xs.Deserialize(fs), Integer())
            '閉じる
            fs.Close()
            ' Only OK stores the colour and rewrites the file. FileMode.Create truncates the file
            ' first, so it holds just the latest CustomColors array, and on cancel both button and
            ' file stay unchanged.
            If Colorcf.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Button36.BackColor = Colorcf.Color

                '書き込むファイルを開く（ファイルが存在しないときは、新しく作成される）
                fs = New System.IO.FileStream(
                    Application.StartupPath & "\colordialog.dat", System.IO.FileMode.Create)
                'シリアル化し、XMLファイルに保存する
                xs.Serialize(fs, Colorcf.CustomColors)
                '閉じる
                fs.Close()
            End If
            Colorcf.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Same as Button36_MouseUp, for Button37.
    ''' </summary>
    Private Sub Button37_MouseUp(sender As Object, e As MouseEventArgs) Handles Button37.MouseUp
        If e.Button = MouseButtons.Left Then
            RichTextBox1.SelectionColor = Button37.BackColor
        Else
            Dim Colorcf As ColorDialog = New ColorDialog
            Colorcf.Color = Button1.BackColor
            Colorcf.AllowFullOpen = True
            Colorcf.FullOpen = True
            Colorcf.AnyColor = True
            Colorcf.SolidColorOnly = True
            Colorcf.ShowHelp = True
            Dim xs As System.Xml.Serialization.XmlSerializer = New System.Xml.Serialization.XmlSerializer(GetType(Integer()))
            '読み込むファイルを開く
            Dim fs As New System.IO.FileStream(
                Application.StartupPath & "\colordialog.dat", System.IO.FileMode.Open)
            '配列を取得
            Colorcf.CustomColors =
                CType(xs.Deserialize(fs), Integer())
            '閉じる
            fs.Close()
            ' Saving here also changes the custom colours that Button36 and the other palette
            ' buttons load next time.
            If Colorcf.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Button37.BackColor = Colorcf.Color

                '書き込むファイルを開く（ファイルが存在しないときは、新しく作成される）
                fs = New System.IO.FileStream(
                    Application.StartupPath & "\colordialog.dat", System.IO.FileMode.Create)
                'シリアル化し、XMLファイルに保存する
                xs.Serialize(fs, Colorcf.CustomColors)
                '閉じる
                fs.Close()
            End If
            Colorcf.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Same as Button36_MouseUp, for Button38.
    ''' </summary>
    Private Sub Button38_MouseUp(sender As Object, e As MouseEventArgs) Handles Button38.MouseUp
        If e.Button = MouseButtons.Left Then
            RichTextBox1.SelectionColor = Button38.BackColor
        Else
            Dim Colorcf As ColorDialog = New ColorDialog
            Colorcf.Color = Button1.BackColor
            Colorcf.AllowFullOpen = True
            Colorcf.FullOpen = True
            Colorcf.AnyColor = True
            Colorcf.SolidColorOnly = True
            Colorcf.ShowHelp = True
            Dim xs As System.Xml.Serialization.XmlSerializer = New System.Xml.Serialization.XmlSerializer(GetType(Integer()))
            '読み込むファイルを開く
            Dim fs As New System.IO.FileStream(
                Application.StartupPath & "\colordialog.dat", System.IO.FileMode.Open)
            '配列を取得
            Colorcf.CustomColors =
                CType(xs.Deserialize(fs), Integer())
            '閉じる
            fs.Close()
            If Colorcf.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Button38.BackColor = Colorcf.Color

                '書き込むファイルを開く（ファイルが存在しないときは、新しく作成される）
                fs = New System.IO.FileStream(
                    Application.StartupPath & "\colordialog.dat", System.IO.FileMode.Create)
                'シリアル化し、XMLファイルに保存する
                xs.Serialize(fs, Colorcf.CustomColors)
                '閉じる
                fs.Close()
            End If
            Colorcf.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Same as Button36_MouseUp, for Button39.
    ''' </summary>
    Private Sub Button39_MouseUp(sender As Object, e As MouseEventArgs) Handles Button39.MouseUp
        If e.Button = MouseButtons.Left Then
            RichTextBox1.SelectionColor = Button39.BackColor
        Else
            Dim Colorcf As ColorDialog = New ColorDialog
            Colorcf.Color = Button1.BackColor
            Colorcf.AllowFullOpen = True
            Colorcf.FullOpen = True
            Colorcf.AnyColor = True
            Colorcf.SolidColorOnly = True
            Colorcf.ShowHelp = True
            Dim xs As System.Xml.Serialization.XmlSerializer = New System.Xml.Serialization.XmlSerializer(GetType(Integer()))
            '読み込むファイルを開く
            Dim fs As New System.IO.FileStream(
                Application.StartupPath & "\colordialog.dat", System.IO.FileMode.Open)
            '配列を取得
            Colorcf.CustomColors =
                CType(xs.Deserialize(fs), Integer())
            '閉じる
            fs.Close()
            If Colorcf.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Button39.BackColor = Colorcf.Color

                '書き込むファイルを開く（ファイルが存在しないときは、新しく作成される）
                fs = New System.IO.FileStream(
                    Application.StartupPath & "\colordialog.dat", System.IO.FileMode.Create)
                'シリアル化し、XMLファイルに保存する
                xs.Serialize(fs, Colorcf.CustomColors)
                '閉じる
                fs.Close()
            End If
            Colorcf.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Same as Button36_MouseUp, for Button40.
    ''' </summary>
    Private Sub Button40_MouseUp(sender As Object, e As MouseEventArgs) Handles Button40.MouseUp
        If e.Button = MouseButtons.Left Then
            RichTextBox1.SelectionColor = Button40.BackColor
        Else
            Dim Colorcf As ColorDialog = New ColorDialog
            Colorcf.Color = Button1.BackColor
            Colorcf.AllowFullOpen = True
            Colorcf.FullOpen = True
            Colorcf.AnyColor = True
            Colorcf.SolidColorOnly = True
            Colorcf.ShowHelp = True
            Dim xs As System.Xml.Serialization.XmlSerializer = New System.Xml.Serialization.XmlSerializer(GetType(Integer()))
            '読み込むファイルを開く
            Dim fs As New System.IO.FileStream(
                Application.StartupPath & "\colordialog.dat", System.IO.FileMode.Open)
            '配列を取得
            Colorcf.CustomColors =
                CType(xs.Deserialize(fs), Integer())
            '閉じる
            fs.Close()
            If Colorcf.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Button40.BackColor = Colorcf.Color

                '書き込むファイルを開く（ファイルが存在しないときは、新しく作成される）
                fs = New System.IO.FileStream(
                    Application.StartupPath & "\colordialog.dat", System.IO.FileMode.Create)
                'シリアル化し、XMLファイルに保存する
                xs.Serialize(fs, Colorcf.CustomColors)
                '閉じる
                fs.Close()
            End If
            Colorcf.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Same as Button36_MouseUp, for Button41.
    ''' </summary>
    Private Sub Button41_MouseUp(sender As Object, e As MouseEventArgs) Handles Button41.MouseUp
        If e.Button = MouseButtons.Left Then
            RichTextBox1.SelectionColor = Button41.BackColor
        Else
            Dim Colorcf As ColorDialog = New ColorDialog
            Colorcf.Color = Button1.BackColor
            Colorcf.AllowFullOpen = True
            Colorcf.FullOpen = True
            Colorcf.AnyColor = True
            Colorcf.SolidColorOnly = True
            Colorcf.ShowHelp = True
            Dim xs As System.Xml.Serialization.XmlSerializer = New System.Xml.Serialization.XmlSerializer(GetType(Integer()))
            '読み込むファイルを開く
            Dim fs As New System.IO.FileStream(
                Application.StartupPath & "\colordialog.dat", System.IO.FileMode.Open)
            '配列を取得
            Colorcf.CustomColors =
                CType(xs.Deserialize(fs), Integer())
            '閉じる
            fs.Close()
            ' As with the other palette buttons, the new colour is applied to text only on a later
            ' left click.
            If Colorcf.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Button41.BackColor = Colorcf.Color

                '書き込むファイルを開く（ファイルが存在しないときは、新しく作成される）
                fs = New System.IO.FileStream(
                    Application.StartupPath & "\colordialog.dat", System.IO.FileMode.Create)
                'シリアル化し、XMLファイルに保存する
                xs.Serialize(fs, Colorcf.CustomColors)
                '閉じる
                fs.Close()
            End If
            Colorcf.Dispose()
        End If
    End Sub

    Private Sub RichTextBox1_KeyPress(sender As Object, e As KeyPressEventArgs)
    End Sub

    Private Sub CheckBox9_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox9.CheckedChanged
        ' Only enabling changes here, and CheckBox10 keeps its checked state while it is disabled.
        If CheckBox9.Checked Then
            CheckBox10.Enabled = True
        Else
            CheckBox10.Enabled = False
        End If
    End Sub

    Private Sub Button42_Click(sender As Object, e As EventArgs) Handles Button42.Click
        Dim OpenFile1 As OpenFileDialog = New OpenFileDialog
        OpenFile1.Filter = "一括テキストファイル(*.txt)|*.txt"
        OpenFile1.Title = "一括テキストファイルを選択してください"
        OpenFile1.RestoreDirectory = True
        If OpenFile1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Form2 acts as a progress window: Label2 shows the current caption and Label3 its
            ' number, and the window closes after the whole file is read.
            Form2.Show()
            Dim sr As New StreamReader(OpenFile1.FileName)
            Dim tmp As String
            Dim cnt As Integer
            Dim svname As String
            Dim pngname As String
            Do
                ' Each outer pass starts from an empty editor, so the text collected next is one
                ' whole caption.
                RichTextBox1.Clear()
                ' Collects consecutive non-blank lines into one caption joined by line feeds
                ' (Mono's RichTextBox drops a lone carriage return); a blank line or end of file
                ' ends the block. ReadLine returns Nothing at
                ' end of file, and Nothing compares equal to "" here, so it is neither appended
                ' nor looped on.
                Do
                    tmp = sr.ReadLine
                    svname = RichTextBox1.Text
                    If svname <> "" Then
                        ' The separator goes only between lines, so the first line of a block gets
                        ' none.
                        svname = svname & vbLf
                    End If
                    If tmp <> "" Then
                        RichTextBox1.Text = svname & tmp
                    End If
                    If tmp = "" Or tmp Is Nothing Then
                        Exit Do
                    End If
                Loop

                ' A run of several blank lines yields empty blocks, which are skipped without
                ' using up a number.
                If RichTextBox1.Text <> "" Then
                    cnt = cnt + 1
                    Form2.Label2.Text = RichTextBox1.Text
                    Form2.Label3.Text = Str(cnt)
                    ' The whole caption takes Button15's colour before rendering, replacing any
                    ' colour left from the previous caption.
                    RichTextBox1.SelectAll()
                    RichTextBox1.SelectionColor = Button15.BackColor
                    ' ikc is the handshake with the render. It is set before Button20 is clicked,
                    ' and the loop below pumps messages until it is False again, so
                    ' PictureBox4.Image is complete before it is read.
                    ikc = True
                    Button20.PerformClick()
                    Do While ikc = True
                        Application.DoEvents()
                    Loop

                    ' The result has PictureBox4's size. PictureBox35's image is drawn first as
                    ' background and the rendered caption goes on top, both at their own size from
                    ' the origin, so anything beyond the control's size is cut off.
                    Dim mybb As New Bitmap(PictureBox4.Width, PictureBox4.Height) '読込画像を描画するImageオブジェクト
                    Dim myGC As Graphics = Graphics.FromImage(mybb) '読込画像のイメージを取得

                    Dim myBM1 As Image = PictureBox35.Image '読込画像を用意
                    Dim myBM2 As Image = PictureBox4.Image '読込画像を用意
                    myGC.DrawImage(myBM1, 0, 0, myBM1.Width, myBM1.Height)
                    myGC.DrawImage(myBM2, 0, 0, myBM2.Width, myBM2.Height)
                    myGC.Dispose()
                    PictureBox4.Image = mybb

                    hdir = System.IO.Path.GetDirectoryName(OpenFile1.FileName) & "\"
                    ' Files go beside the text file, named with TextBox19's text plus a four-digit
                    ' counter. Str(7) gives " 7", trimmed to "7", and "00007" keeps its last four
                    ' as 0007. From 10000 up, only the last four digits remain.
                    pngname = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(OpenFile1.FileName), TextBox19.Text & Strings.Right("0000" & Trim(Str(cnt)), 4))
                    PictureBox4.Image.Save(pngname & ".png", System.Drawing.Imaging.ImageFormat.Png)
                    ' The matching .pngr keeps the caption as rich text, and Button34 reads it
                    ' back.
                    RichTextBox1.SaveFile(pngname & ".pngr", RichTextBoxStreamType.RichText)
                End If
                ' End of file stops the batch only after the last block has been saved above.
                If tmp Is Nothing Then
                    Exit Do
                End If
            Loop
            Form2.Close()
            sr.Close()
            Label17.Text = "一括テロップ化により" & vbCrLf & cnt & "個のテロップをつくりました"
        End If
    End Sub

    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs) Handles TextBox3.TextChanged
    End Sub

    Private Sub TextBox17_TextChanged(sender As Object, e As EventArgs) Handles TextBox17.TextChanged
    End Sub

    Private Sub Label60_MouseDown(sender As Object, e As MouseEventArgs) Handles Label60.MouseDown
        If Label60.Text <> "" Then
            'クリップボードに渡すデータを作成する
            Dim data As New DataObject()
            ' The full path in Label60.Tag, not the label's text, is offered as a dropped file, so
            ' drop targets receive a copy of that file. DoDragDrop returns only when the drag
            ' ends.
            data.SetData(DataFormats.FileDrop, New String() {CStr(Label60.Tag)})

            'ドラッグ＆ドロップ開始
            Label60.DoDragDrop(data, DragDropEffects.Copy)
        End If
    End Sub

    ''' <summary>
    ''' Builds a mask from PictureBox2's image. Where a pixel's alpha is 0, bb1 gets RichTextBox1's
    ''' back colour; every other pixel stays fully transparent. The result becomes PictureBox31's
    ''' image.
    ''' </summary>
    Private Sub NUKIsave()
        PictureBox31.Width = gazo_x
        PictureBox31.Height = gazo_y

        Dim bb As New Bitmap(PictureBox31.Width, PictureBox31.Height)
        Dim gc As Graphics = Graphics.FromImage(bb)
        ' The first bitmap is filled black and then made transparent by its own corner colour, so
        ' PictureBox31 briefly shows an empty transparent image of gazo_x by gazo_y.
        gc.FillRectangle(Brushes.Black, 0, 0, bb.Width, bb.Height)
        bb.MakeTransparent(bb.GetPixel(0, 0))
        PictureBox31.Image = bb
        gc.Dispose()
        Dim bb1 As New Bitmap(PictureBox31.Width, PictureBox31.Height)

        ' bb1 is gazo_x by gazo_y, but the loop walks PictureBox2's image, so that image must be
        ' no larger than gazo_x by gazo_y.
        Dim bmp1 As Bitmap = DirectCast(PictureBox2.Image, Bitmap)
        Dim ptr1 As BitmapPlus = New BitmapPlus(bmp1)
        Dim bmp2 As Bitmap = bb1
        Dim ptr2 As BitmapPlus = New BitmapPlus(bmp2)

        ' Pixel reads and writes go through the BitmapPlus wrappers between BeginAccess and
        ' EndAccess, and bb1 is shown only after EndAccess.
        ptr1.BeginAccess()
        ptr2.BeginAccess()
        Dim x, y As Integer
        Dim dotColor As Color

        For y = 0 To bmp1.Height - 1
            For x = 0 To bmp1.Width - 1
                dotColor = ptr1.GetPixel(x, y)
                If dotColor.A = 0 Then
                    ptr2.SetPixel(x, y, RichTextBox1.BackColor)
                End If
            Next
        Next
        ptr1.EndAccess()
        ptr2.EndAccess()
        PictureBox31.Image = bb1
    End Sub
    ''' <summary>
    ''' Renders one frame for each character of RichTextBox1's text and saves each as fname_NNN.png.
    ''' oneI and oneL are declared outside this method, so their current values stay visible to the
    ''' rest of the form while each frame renders.
    ''' </summary>
    Private Sub SECsave(fname As String)
        oneL = RichTextBox1.Text.Length
        For oneI = 1 To oneL
            ikc = True
            Button20.PerformClick()
            Do While ikc = True
                Application.DoEvents()
            Loop
            ' The frame number is padded to three digits: 7 gives 007 and 42 gives 042. From 1000
            ' up, Right keeps only the last three digits.
            PictureBox4.Image.Save(fname & "_" & Strings.Right("00" & Trim(Str(oneI)), 3) & ".png", System.Drawing.Imaging.ImageFormat.Png)
        Next
    End Sub
    Private Sub TextBox17_Enter(sender As Object, e As EventArgs) Handles TextBox17.Enter
        TextBox17.SelectAll()
    End Sub

    ''' <summary>
    ''' Select-all is repeated on Click because a click that gives focus places the caret after
    ''' Enter has run, which would drop the selection.
    ''' </summary>
    Private Sub TextBox17_Click(sender As Object, e As EventArgs) Handles TextBox17.Click
        TextBox17.SelectAll()
    End Sub

    Private Sub TextBox18_Enter(sender As Object, e As EventArgs) Handles TextBox18.Enter
        TextBox18.SelectAll()
    End Sub

    Private Sub TextBox18_Click(sender As Object, e As EventArgs) Handles TextBox18.Click
        TextBox18.SelectAll()
    End Sub

    Private Sub TextBox20_Enter(sender As Object, e As EventArgs) Handles TextBox20.Enter
        TextBox20.SelectAll()
    End Sub

    Private Sub TextBox20_Click(sender As Object, e As EventArgs) Handles TextBox20.Click
        TextBox20.SelectAll()
    End Sub

    ''' <summary>
    ''' Switches the panel to block-editing mode. The .ikr load and save buttons and the preview
    ''' button appear, while single rendering through Button20 and batch export through Button42 are
    ''' disabled.
    ''' </summary>
    Private Sub Button43_Click(sender As Object, e As EventArgs) Handles Button43.Click
        Button48.Visible = True
        Button43.Visible = False
        Button34.Visible = False
        Label55.Visible = False
        Button44.Visible = True
        Button45.Visible = True
        Button46.Visible = True
        Button47.Visible = True
        Button20.Enabled = False
        Button42.Enabled = False
        cmbset()
        RichTextBox1.Focus()
    End Sub

    ''' <summary>
    ''' Previews the block of non-blank lines starting at the caret's line. It selects that block,
    ''' copies its rich text into RichTextBox3, renders once through Button20, and then selects the
    ''' block again.
    ''' </summary>
    Private Sub Button45_Click(sender As Object, e As EventArgs) Handles Button45.Click
        Dim pos As Integer = RichTextBox1.SelectionStart
        Dim pos2 As Integer
        Dim spos As Integer = 0
        Dim ssize As Integer = 0
        Dim opost As Integer = 0
        ' A trailing line feed is ensured so the last block is followed by an empty line, which
        ' the block loop below needs in order to stop.
        If RichTextBox1.Text = "" OrElse RichTextBox1.Lines(RichTextBox1.Lines.Length - 1) <> "" Then RichTextBox1.AppendText(vbLf)
        RichTextBox1.SelectionStart = pos
        RichTextBox1.SelectionLength = 0
        ' Word wrap is off while measuring so GetLineFromCharIndex counts the same lines as Lines.
        ' With wrapping, one long line could count as several.
        RichTextBox1.WordWrap = False
        RichTextBox1.Refresh()
        ' spos is the start of the caret's line, adding each earlier line's length plus one for
        ' its line feed. With lines "ab" and "cde" and the caret on the second line, spos is 3.
        For ix = 0 To RichTextBox1.GetLineFromCharIndex(RichTextBox1.SelectionStart) - 1
            spos += RichTextBox1.Lines(ix).Length + 1
        Next
        RichTextBox1.SelectionStart = spos
        If RichTextBox1.GetLineFromCharIndex(RichTextBox1.SelectionStart) <> RichTextBox1.Lines.Length - 1 Then
            If RichTextBox1.Lines(RichTextBox1.GetLineFromCharIndex(RichTextBox1.SelectionStart)).Length <> 0 Then
                ' Adds consecutive non-blank lines with their feeds. For "ab", "cd", "", "ef" with
                ' the caret on "ab", ssize is 3 + 3 = 6, selecting both lines and their feeds. A
                ' block entered mid-way is taken from the caret's line, not from its first line.
                Do
                    ssize += RichTextBox1.Lines(RichTextBox1.GetLineFromCharIndex(RichTextBox1.SelectionStart) + opost).Length + 1
                    opost += 1
                Loop While RichTextBox1.Lines(RichTextBox1.GetLineFromCharIndex(RichTextBox1.SelectionStart) + opost).Length <> 0
                RichTextBox1.SelectionLength = ssize
            Else
                ' A blank caret line selects nothing, which clears RichTextBox3 below.
                RichTextBox1.SelectionLength = 0
            End If
        Else
            ' On the last line, only that line itself is selected.
            RichTextBox1.SelectionLength = RichTextBox1.Lines(RichTextBox1.GetLineFromCharIndex(RichTextBox1.SelectionStart)).Length
        End If
        ' Mono's Rtf of an empty selection at the end holds a line break; nothing selected is empty.
        If RichTextBox1.SelectionLength = 0 Then RichTextBox3.Clear() Else RichTextBox3.Rtf = RichTextBox1.SelectedRtf
        pos = RichTextBox1.SelectionStart
        pos2 = RichTextBox1.SelectionLength
        RichTextBox1.WordWrap = True
        RichTextBox1.AutoWordSelection = True
        RichTextBox1.AutoWordSelection = False
        ' PerformClick does nothing on a disabled button, so Button20 is enabled just for this
        ' call and then disabled again to keep the mode's state.
        Button20.Enabled = True
        Button20.PerformClick()
        Button20.Enabled = False
        ' pos and pos2 were taken after the block was selected, so the block is selected again,
        ' not the original caret position.
        RichTextBox1.SelectionStart = pos
        RichTextBox1.SelectionLength = pos2
        RichTextBox1.Focus()
    End Sub

    Private Sub Button47_Click(sender As Object, e As EventArgs) Handles Button47.Click
        Dim OpenFile1 As OpenFileDialog = New OpenFileDialog

        OpenFile1.Filter = "一括テロップファイル(*.ikr)|*.ikr"

        OpenFile1.Title = "一括テロップファイルを選択してください"

        OpenFile1.RestoreDirectory = True

        OpenFile1.InitialDirectory = hdir

        If OpenFile1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If File.Exists(OpenFile1.FileName) Then
                ' The .ikr file is rich text loaded whole into RichTextBox1. savename keeps only
                ' the file name, which Button46 then offers as the default when saving.
                RichTextBox1.LoadFile(OpenFile1.FileName, RichTextBoxStreamType.RichText)
                savename = Path.GetFileName(OpenFile1.FileName)
                Label17.Text = "一括テロップデータを読み込みました"
                hdir = System.IO.Path.GetDirectoryName(OpenFile1.FileName) & "\"
                cmbset()
            Else
                Label17.Text = "一括テロップデータがありません"
            End If
        End If
        RichTextBox1.Focus()
    End Sub

    Private Sub Button46_Click(sender As Object, e As EventArgs) Handles Button46.Click
        Dim SaveFile1 As SaveFileDialog = New SaveFileDialog
        ' A new document is offered a default name; otherwise the name from the last loaded .ikr
        ' is reused.
        If savename = "" Then
            SaveFile1.FileName = "新しいファイル.ikr"
        Else
            SaveFile1.FileName = savename
        End If
        SaveFile1.Filter = "一括テロップファイル(*.ikr)|*.ikr"
        SaveFile1.Title = "保存先のファイルを選択してください"
        '上書きの際に警告メッセージを表示する
        SaveFile1.OverwritePrompt = True
        '存在しないフォルダを指定する場合
        SaveFile1.CheckPathExists = True
        SaveFile1.InitialDirectory = hdir

        'ダイアログを表示する
        If SaveFile1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' TextBox19's text is prefixed to the chosen name, so "cap" and a.ikr give capa.ikr.
            Dim chosen As String = WithPrefix(SaveFile1.FileName)
            ' When WithPrefix returns Nothing, the save is abandoned and the editor does not get
            ' focus back.
            If chosen Is Nothing Then Exit Sub
            SaveFile1.FileName = chosen
            RichTextBox1.SaveFile(SaveFile1.FileName, RichTextBoxStreamType.RichText)
            ' hdir follows the folder saved to, but savename is not updated here.
            hdir = System.IO.Path.GetDirectoryName(SaveFile1.FileName) & "\"
        End If
        RichTextBox1.Focus()
    End Sub
End Class
