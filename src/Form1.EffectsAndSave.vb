' Builds decorated versions of a loaded PNG and saves them. The effect routines pass images
' between picture boxes. Each one reads one or two boxes' images and works on them pixel by pixel
' through BitmapPlus, between BeginAccess and EndAccess, or draws onto a fresh bitmap with
' Graphics. It then stores the result back in a box, usually PictureBox3, where the next routine
' can read it. gcopy and fgcopy instead recolour PictureBox4's bitmap in place, while Button10
' loads the source into several boxes and Button9 writes PictureBox5 and any extra files.
Imports System.Xml.Serialization
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Grows a fading halo of bcolor around the visible shape in PictureBox3 over five passes. Each
    ''' pass marks every fully transparent pixel lying within two pixels straight up, down, left or
    ''' right of a visible one. It writes the mark into pic55 with alpha blur cubed (125, 64, 27, 8,
    ''' then 1) and copies the marks into pic1. The next pass then treats them as visible and
    ''' reaches two pixels further out, more faintly. Both images must be at least PictureBox3's
    ''' size.
    ''' </summary>
    Private Sub bokashi(bcolor As Color)
        'ボカシ
        Dim pic1 As New Bitmap(PictureBox3.Image)
        Dim pic55 As New Bitmap(PictureBox53.Image)
        Dim cl1, cl55 As Color
        Dim pic1p As New BitmapPlus(pic1)
        Dim pic55p As New BitmapPlus(pic55)
        Dim xpos As Single = 0
        Dim ypos As Single = 0
        Dim iro_R As Integer = bcolor.R
        Dim iro_G As Integer = bcolor.G
        Dim iro_B As Integer = bcolor.B

        pic1p.BeginAccess()
        pic55p.BeginAccess()

        For blur As Integer = 5 To 1 Step -1
            ' Starting at 2 and stopping at size minus 3 keeps the reads at ±2 inside the bitmap.
            For xpos = 2 To PictureBox3.Width - 3
                For ypos = 2 To PictureBox3.Height - 3
                    cl1 = pic1p.GetPixel(xpos, ypos)
                    If cl1.A = 0 Then
                        If (pic1p.GetPixel(xpos - 1, ypos).A <> 0) Or (pic1p.GetPixel(xpos + 1, ypos).A <> 0) Or (pic1p.GetPixel(xpos, ypos - 1).A <> 0) Or (pic1p.GetPixel(xpos, ypos + 1).A <> 0) Or (pic1p.GetPixel(xpos - 2, ypos).A <> 0) Or (pic1p.GetPixel(xpos + 2, ypos).A <> 0) Or (pic1p.GetPixel(xpos, ypos - 2).A <> 0) Or (pic1p.GetPixel(xpos, ypos + 2).A <> 0) Then
                            ' Only pic55 is written here, so pixels marked in this pass count as
                            ' neighbours only after the copy below.
                            pic55p.SetPixel(xpos, ypos, Color.FromArgb(blur * blur * blur, iro_R, iro_G, iro_B))
                        End If
                    End If
                Next
            Next

            For x As Integer = 1 To PictureBox3.Width - 2
                For y As Integer = 1 To PictureBox3.Height - 2
                    cl1 = pic1p.GetPixel(x, y)
                    cl55 = pic55p.GetPixel(x, y)
                    If cl1 <> cl55 Then pic1p.SetPixel(x, y, cl55)

                Next
            Next
            ' Lets queued window messages run between passes so the form stays responsive.
            Application.DoEvents()
        Next

        pic1p.EndAccess()
        pic55p.EndAccess()

        ' pic55 holds the halo over PictureBox53's image, not the original shape, and both boxes
        ' receive the same Bitmap object.
        PictureBox3.Image = pic55
        PictureBox54.Image = pic55
    End Sub
    ''' <summary>
    ''' Writes each visible pixel of PictureBox2's image, fully opaque at nine tenths of its RGB,
    ''' onto a copy of PictureBox5's image. For example, R 255 gives Int(255 / 10 * 9) = Int(229.5)
    ''' = 229. Transparent source pixels leave the copy unchanged. The loop runs over PictureBox4's
    ''' size, so both images must reach that size minus one.
    ''' </summary>
    Private Sub mojikage()
        '文字影
        Dim pic22 As New Bitmap(PictureBox2.Image)
        Dim pic5 As New Bitmap(PictureBox5.Image)
        Dim cl22 As Color
        Dim pic22p As New BitmapPlus(pic22)
        Dim pic5p As New BitmapPlus(pic5)
        Dim xpos As Single = 0
        Dim ypos As Single = 0

        pic22p.BeginAccess()
        pic5p.BeginAccess()

        For xpos = 2 To PictureBox4.Width - 2
            For ypos = 2 To PictureBox4.Height - 2
                cl22 = pic22p.GetPixel(xpos, ypos)
                If cl22.A > 0 Then
                    pic5p.SetPixel(xpos, ypos, Color.FromArgb(255, CInt(Int(cl22.R / 10 * 9)), CInt(Int(cl22.G / 10 * 9)), CInt(Int(cl22.B / 10 * 9))))
                End If
            Next
        Next

        pic22p.EndAccess()
        pic5p.EndAccess()

        PictureBox4.Image = pic5
        PictureBox5.Image = pic5
    End Sub
    ''' <summary>
    ''' Draws PictureBox54's image over PictureBox3's on a blank canvas the size of PictureBox3. The
    ''' top image is drawn bblp pixels up and left and bblp pixels larger, so its right and bottom
    ''' edges stay in place. With bblp 2, a 100×50 image covers x from -2 to 99.
    ''' </summary>
    Private Sub bkasane(bblp As Integer)
        'ぼかし
        Dim bmpbg As System.Drawing.Bitmap
        bmpbg = New System.Drawing.Bitmap(PictureBox3.Width, PictureBox3.Height)
        Dim g As System.Drawing.Graphics
        g = System.Drawing.Graphics.FromImage(bmpbg)
        Dim img As System.Drawing.Image
        Dim bimg As System.Drawing.Image
        img = PictureBox3.Image
        bimg = PictureBox54.Image
        g.DrawImage(img, 0, 0, img.Width, img.Height)
        g.DrawImage(bimg, 0 - bblp, 0 - bblp, bimg.Width + bblp, bimg.Height + bblp)
        PictureBox3.Image = bmpbg
        g.Dispose()

    End Sub
    ''' <summary>
    ''' Replaces PictureBox3's image with a white outline mask, without drawing the source pixels
    ''' themselves. An edge pixel is a visible one with a transparent pixel directly beside, above
    ''' or below it. Each edge pixel gets a centred white circle of diameter 2*ookisa+2, or a square
    ''' of side 2*ookisa+1 when CheckBox6 is checked. With ookisa 3, the square at (10,10) covers 7
    ''' through 13.
    ''' </summary>
    Private Sub huchidori(ookisa As Integer)
        Dim bmpbg As Bitmap
        bmpbg = New Bitmap(PictureBox3.Width, PictureBox3.Height)
        Dim g As Graphics = Graphics.FromImage(bmpbg)
        Dim bmpfc As Bitmap = CType(PictureBox3.Image, Bitmap)
        Dim xpos, ypos As Single
        Dim btc As Color
        Dim pic1p As New BitmapPlus(bmpfc)
        pic1p.BeginAccess()
        ' Keeping one pixel in from the border keeps the neighbour reads in bounds, so border
        ' pixels are never treated as edges.
        For xpos = 1 To PictureBox3.Width - 2
            For ypos = 1 To PictureBox3.Height - 2
                btc = pic1p.GetPixel(xpos, ypos)
                If btc.A <> 0 Then
                    If (pic1p.GetPixel(xpos - 1, ypos).A = 0) Or (pic1p.GetPixel(xpos + 1, ypos).A = 0) Or (pic1p.GetPixel(xpos, ypos - 1).A = 0) Or (pic1p.GetPixel(xpos, ypos + 1).A = 0) Then
                        If CheckBox6.Checked = False Then
                            g.FillEllipse(Brushes.White, xpos - ookisa - 1, ypos - ookisa - 1, (ookisa * 2) + 2, (ookisa * 2) + 2)
                        Else
                            g.FillRectangle(Brushes.White, xpos - ookisa, ypos - ookisa, (ookisa * 2) + 1, (ookisa * 2) + 1)
                        End If
                    End If
                End If
            Next
        Next
        pic1p.EndAccess()

        PictureBox3.Image = bmpbg
        g.Dispose()

    End Sub
    ''' <summary>
    ''' Builds a shadow from PictureBox4's image and stores it in PictureBox3. With ckb False the
    ''' image is stamped at each diagonal offset from 1 through ookisa, so ookisa 4 draws at (1,1),
    ''' (2,2), (3,3) and (4,4), and 0 or less draws nothing. With ckb True only offsets 0 and ookisa
    ''' are drawn.
    ''' </summary>
    Private Sub kage(ookisa As Integer, ckb As Boolean)
        Dim bmpbg As System.Drawing.Bitmap
        bmpbg = New System.Drawing.Bitmap(PictureBox3.Width, PictureBox3.Height)
        Dim g As System.Drawing.Graphics
        g = System.Drawing.Graphics.FromImage(bmpbg)
        Dim img As System.Drawing.Image
        img = PictureBox4.Image

        If ckb = False Then
            For i = 1 To ookisa
                g.DrawImage(img, i, i, img.Width, img.Height)
            Next
        Else
            ' The guard keeps a zero or negative ookisa out of Step and falls back to one stamp at
            ' the origin.
            If ookisa > 0 Then
                For i = 0 To ookisa Step ookisa
                    g.DrawImage(img, i, i, img.Width, img.Height)
                Next
            Else
                g.DrawImage(img, 0, 0, img.Width, img.Height)
            End If

        End If

        PictureBox3.Image = bmpbg
        g.Dispose()

    End Sub
    ''' <summary>
    ''' Recolours PictureBox4's bitmap in place: each pixel with non-zero alpha becomes the flat
    ''' colour (gga, ggr, ggg, ggb), so soft edges lose their partial alpha. Color.FromArgb throws
    ''' if any argument lies outside 0 to 255.
    ''' </summary>
    Private Sub gcopy(gga As Integer, ggr As Integer, ggg As Integer, ggb As Integer)
        Dim bmpfc As Bitmap = CType(PictureBox4.Image, Bitmap)
        Dim xpos, ypos As Integer
        Dim btc As Color
        Dim pic1p As New BitmapPlus(bmpfc)
        pic1p.BeginAccess()
        For ypos = 0 To bmpfc.Height - 1
            For xpos = 0 To bmpfc.Width - 1
                btc = pic1p.GetPixel(xpos, ypos)
                If btc.A <> 0 Then
                    pic1p.SetPixel(xpos, ypos, Color.FromArgb(gga, ggr, ggg, ggb))
                End If
            Next
        Next
        pic1p.EndAccess()
    End Sub
    ''' <summary>
    ''' Fills PictureBox4's visible pixels in place with PictureBox16's picture stretched over their
    ''' bounding box, at alpha gga. The box is found from row CInt(TextBox7.Text) down, so rows
    ''' above it are left alone, and non-numeric text makes CInt throw. For example, with a box from
    ''' x 10 to 110 and PictureBox16 50 pixels wide, x 60 maps to Int(50 / 100 * 50) = 25.
    ''' </summary>
    Private Sub fgcopy(gga As Integer)
        'グラデーション
        Dim bmpfc As Bitmap = CType(PictureBox4.Image, Bitmap)
        Dim bmpg As Bitmap
        bmpg = CType(PictureBox16.Image, Bitmap)
        Dim xpos, ypos As Integer
        Dim btc, bgc As Color
        Dim xcount, ycount As Integer
        Dim ftop, fbtm, fleft, fright As Integer
        Dim nflg As Boolean
        Dim pic1p As New BitmapPlus(bmpfc)
        Dim pic18p As New BitmapPlus(bmpg)
        pic1p.BeginAccess()
        pic18p.BeginAccess()
        ' If no visible pixel is found, the bounds stay at zero and the second pass visits only
        ' pixel (0,0).
        nflg = False
        For ypos = CInt(TextBox7.Text) To bmpfc.Height - 1
            For xpos = 0 To bmpfc.Width - 1
                btc = pic1p.GetPixel(xpos, ypos)
                If btc.A <> 0 Then
                    If nflg = False Then
                        nflg = True
                        fleft = xpos
                        ftop = ypos
                        fright = xpos
                        fbtm = ypos
                    End If
                    If fleft > xpos Then fleft = xpos
                    If ftop > ypos Then ftop = ypos
                    If fright < xpos Then fright = xpos
                    If fbtm < ypos Then fbtm = ypos
                End If
            Next
        Next
        For ypos = ftop To fbtm
            For xpos = fleft To fright
                btc = pic1p.GetPixel(xpos, ypos)
                If btc.A <> 0 Then
                    ' Math.Max keeps a box one pixel wide or tall from dividing by zero. At the
                    ' far edge the scale reaches the full width, which the next line clamps to the
                    ' last column.
                    xcount = CInt(Int(PictureBox16.Width / Math.Max(1, fright - fleft) * (xpos - fleft)))
                    ycount = CInt(Int(PictureBox16.Height / Math.Max(1, fbtm - ftop) * (ypos - ftop)))
                    If xcount > PictureBox16.Width - 1 Then xcount = PictureBox16.Width - 1
                    If ycount > PictureBox16.Height - 1 Then ycount = PictureBox16.Height - 1
                    If xcount < 0 Then xcount = 1
                    If ycount < 0 Then ycount = 1
                    bgc = pic18p.GetPixel(xcount, ycount)
                    pic1p.SetPixel(xpos, ypos, Color.FromArgb(gga, bgc.R, bgc.G, bgc.B))
                End If
            Next
        Next
        pic1p.EndAccess()
        pic18p.EndAccess()
        PictureBox4.Refresh()
    End Sub
    ''' <summary>
    ''' The four default custom colours are replaced by the list in colordialog.dat in the startup
    ''' folder, and FileMode.Open throws if that file is absent. On OK the button takes the colour
    ''' and the dialog's current custom colours overwrite the file, so Button2 to Button5 share one
    ''' persistent list.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click

        Dim cdialog As New ColorDialog With {.Color = Button5.BackColor, .AllowFullOpen = True, .FullOpen = True, .AnyColor = True, .SolidColorOnly = True, .CustomColors = {8405247, 16744512, 8453952, 4227327}, .ShowHelp = True}
        Dim myXmlS6 As New XmlSerializer(GetType(Integer()))
        Dim myFS6 As New FileStream(Application.StartupPath & "\colordialog.dat", FileMode.Open)
        cdialog.CustomColors = CType(myXmlS6.Deserialize(myFS6), Integer())
        myFS6.Close()

        If cdialog.ShowDialog() = DialogResult.OK Then
            Me.Button5.BackColor = cdialog.Color
            Dim mFS6 As New FileStream(Application.StartupPath & "\colordialog.dat", FileMode.Create)
            myXmlS6.Serialize(mFS6, cdialog.CustomColors)
            mFS6.Close()
        End If
        cdialog.Dispose()

    End Sub
    ''' <summary>
    ''' Works like Button5's handler, for Button4.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim cdialog As New ColorDialog With {.Color = Button4.BackColor, .AllowFullOpen = True, .FullOpen = True, .AnyColor = True, .SolidColorOnly = True, .CustomColors = {8405247, 16744512, 8453952, 4227327}, .ShowHelp = True}
        Dim myXmlS4 As New XmlSerializer(GetType(Integer()))
        Dim myFS4 As New FileStream(Application.StartupPath & "\colordialog.dat", FileMode.Open)
        cdialog.CustomColors = CType(myXmlS4.Deserialize(myFS4), Integer())
        myFS4.Close()

        If cdialog.ShowDialog() = DialogResult.OK Then
            Me.Button4.BackColor = cdialog.Color
            Dim mFS4 As New FileStream(Application.StartupPath & "\colordialog.dat", FileMode.Create)
            myXmlS4.Serialize(mFS4, cdialog.CustomColors)
            mFS4.Close()
        End If
        cdialog.Dispose()
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim cdialog As New ColorDialog With {.Color = Button2.BackColor, .AllowFullOpen = True, .FullOpen = True, .AnyColor = True, .SolidColorOnly = True, .CustomColors = {8405247, 16744512, 8453952, 4227327}, .ShowHelp = True}
        Dim myXmlS2 As New XmlSerializer(GetType(Integer()))
        Dim myFS2 As New FileStream(Application.StartupPath & "\colordialog.dat", FileMode.Open)
        cdialog.CustomColors = CType(myXmlS2.Deserialize(myFS2), Integer())
        myFS2.Close()

        If cdialog.ShowDialog() = DialogResult.OK Then
            Me.Button2.BackColor = cdialog.Color
            Dim mFS2 As New FileStream(Application.StartupPath & "\colordialog.dat", FileMode.Create)
            myXmlS2.Serialize(mFS2, cdialog.CustomColors)
            mFS2.Close()
        End If
        cdialog.Dispose()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim cdialog As New ColorDialog With {.Color = Button3.BackColor, .AllowFullOpen = True, .FullOpen = True, .AnyColor = True, .SolidColorOnly = True, .CustomColors = {8405247, 16744512, 8453952, 4227327}, .ShowHelp = True}
        Dim myXmlS3 As New XmlSerializer(GetType(Integer()))
        Dim myFS3 As New FileStream(Application.StartupPath & "\colordialog.dat", FileMode.Open)
        cdialog.CustomColors = CType(myXmlS3.Deserialize(myFS3), Integer())
        myFS3.Close()

        If cdialog.ShowDialog() = DialogResult.OK Then
            Me.Button3.BackColor = cdialog.Color
            Dim mFS3 As New FileStream(Application.StartupPath & "\colordialog.dat", FileMode.Create)
            myXmlS3.Serialize(mFS3, cdialog.CustomColors)
            mFS3.Close()
        End If
        cdialog.Dispose()
    End Sub

    ''' <summary>
    ''' Saves the finished image. The dialog proposes the last saved or loaded name, or a default,
    ''' in folder hdir. WithPrefix then adds TextBox19's prefix, and a Nothing result cancels the
    ''' save.
    ''' </summary>
    Private Sub Button9_Click_1(sender As Object, e As EventArgs) Handles Button9.Click
        Dim nama As String

        oneL = 0

        Dim sfd As New SaveFileDialog
        If savename = "" Then
            sfd.FileName = "新しいファイル.png"
        Else
            sfd.FileName = savename
        End If
        sfd.Filter = "PNGファイル(*.png)|*.png"
        sfd.Title = "保存先のファイルを選択してください"
        sfd.OverwritePrompt = True
        sfd.CheckPathExists = True
        sfd.InitialDirectory = hdir
        If sfd.ShowDialog() = DialogResult.OK Then
            Dim chosen As String = WithPrefix(sfd.FileName)
            If chosen Is Nothing Then Exit Sub
            sfd.FileName = chosen
            Button9.Enabled = False

            Button9.Text = "画像作成中"
            Label17.Text = "画像作成中"
            ' Repaints the button before the blocking saves so the busy text appears.
            Button9.Refresh()

            hdir = System.IO.Path.GetDirectoryName(sfd.FileName) + "\"

            PictureBox5.Image.Save(sfd.FileName, System.Drawing.Imaging.ImageFormat.Png)
            ' The rich text goes beside the image, so out\x_a.png gets out\x_a.pngr.
            RichTextBox1.SaveFile(sfd.FileName + "r", RichTextBoxStreamType.RichText)
            ' The full path without its extension is the stem for the extra images, so out\x_a.png
            ' gives out\x_a_1.png and out\x_a_2.png.
            nama = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(sfd.FileName), System.IO.Path.GetFileNameWithoutExtension(sfd.FileName))
            ' Indexes 1 and 2 write two extra images, 3 and 4 write one, 5 passes the stem to
            ' SECsave, and any other index writes nothing extra.
            Select Case ComboBox26.SelectedIndex
                Case 1
                    LINEsave()
                    PictureBox31.Image.Save(nama + "_1.png", System.Drawing.Imaging.ImageFormat.Png)
                    PictureBox32.Image.Save(nama + "_2.png", System.Drawing.Imaging.ImageFormat.Png)
                Case 2
                    LRsave()
                    PictureBox31.Image.Save(nama + "_1.png", System.Drawing.Imaging.ImageFormat.Png)
                    PictureBox32.Image.Save(nama + "_2.png", System.Drawing.Imaging.ImageFormat.Png)
                Case 3
                    SCRsave()
                    PictureBox31.Image.Save(nama + "_1.png", System.Drawing.Imaging.ImageFormat.Png)
                Case 4
                    NUKIsave()
                    PictureBox31.Image.Save(nama + "_1.png", System.Drawing.Imaging.ImageFormat.Png)
                Case 5
                    SECsave(nama)
            End Select

            Label17.Text = sfd.FileName + Chr(13) + "保存しました"
            ' savename keeps the prefixed name, so the next save proposes it and WithPrefix leaves
            ' it unchanged.
            savename = System.IO.Path.GetFileName(sfd.FileName)
            Button9.Text = "画像保存 ↓"
            Button9.Enabled = True
            Label60.Tag = sfd.FileName
            ToolTip1.SetToolTip(Label60, "ファイル名：" + savename + Chr(13) + "この部分をドラッグして動画・画像編集ソフトにドロップすると保存した画像を追加できます")
            ' Padding with 17 spaces and keeping the rightmost 17 characters right-aligns short
            ' names and cuts long ones from the left.
            Label60.Text = Strings.Right("                 " + savename, 17)

            Button14.PerformClick()
            Button6.PerformClick()

        End If
        oneL = 0
    End Sub

    ''' <summary>
    ''' The name chosen in a save dialog with TextBox19's text put in front of it inside the chosen
    ''' folder: out\a.png with a prefix of x_ becomes out\x_a.png, and out\x_a.png stays as it is.
    ''' The dialog asked about overwriting the unprefixed name only, so an existing prefixed file is
    ''' asked about here; Nothing when the user declines.
    ''' </summary>
    Private Function WithPrefix(fileName As String) As String
        ' prefixed is True when the name does not yet start with the prefix, meaning the prefix
        ' still has to be added.
        Dim prefixed As Boolean = Not Path.GetFileName(fileName).StartsWith(TextBox19.Text)
        ' Path.Combine joins them with the system's separator, which Image.Save needs under Mono.
        fileName = Path.Combine(Path.GetDirectoryName(fileName), If(prefixed, TextBox19.Text, "") + Path.GetFileName(fileName))
        If prefixed AndAlso File.Exists(fileName) AndAlso MessageBox.Show(fileName + Chr(13) + "は既にあります。上書きしますか？", "上書き確認", MessageBoxButtons.YesNo) = DialogResult.No Then Return Nothing
        Return fileName
    End Function

    ''' <summary>
    ''' Loads the PNG to be outlined. Copying it into a new Bitmap lets the stream close at once,
    ''' since an image from Image.FromStream needs its stream kept open. One Bitmap object goes to
    ''' PictureBox1, 2, 4, 5 and 18, so gcopy's and fgcopy's in-place edits of PictureBox4's image
    ''' show in the others while they still hold it.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Dim ofd As New OpenFileDialog
        Dim fs As System.IO.FileStream
        Dim csh As Image
        ofd.Filter = "PNGファイル(*.png)|*.png"
        ofd.Title = "縁取る画像を選択してください"
        ofd.RestoreDirectory = True

        If ofd.ShowDialog() = DialogResult.OK Then
            pngname = ofd.FileName
            fs = New System.IO.FileStream(pngname, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            csh = New Bitmap(Image.FromStream(fs))
            fs.Close()
            PictureBox2.Image = csh
            PictureBox1.Image = csh
            ' gazo_x and gazo_y are the source size that the zoom buttons scale from.
            gazo_x = csh.Size.Width
            gazo_y = csh.Size.Height
            kakudai = 100
            PictureBox1.Width = gazo_x
            PictureBox1.Height = gazo_y
            PictureBox5.Width = gazo_x
            PictureBox5.Height = gazo_y
            Label16.Text = CStr(kakudai) + "%"
            PictureBox4.Image = csh
            PictureBox5.Image = csh
            PictureBox18.Image = csh
            Button6.Enabled = True

            Label17.Text = "装飾を決定後、プレビューを押してください"
            Button20.Enabled = False
            savename = System.IO.Path.GetFileName(ofd.FileName)
        End If

    End Sub

    ''' <summary>
    ''' Each of TextBox1 to TextBox5 selects its whole text both on gaining focus and on a click,
    ''' since a click would otherwise leave only a caret.
    ''' </summary>
    Private Sub TextBox1_Enter(sender As Object, e As EventArgs) Handles TextBox1.Enter
        TextBox1.SelectAll()
    End Sub

    Private Sub TextBox2_Enter(sender As Object, e As EventArgs) Handles TextBox2.Enter
        TextBox2.SelectAll()
    End Sub

    Private Sub TextBox3_Enter(sender As Object, e As EventArgs) Handles TextBox3.Enter
        TextBox3.SelectAll()
    End Sub

    Private Sub TextBox4_Enter(sender As Object, e As EventArgs) Handles TextBox4.Enter
        TextBox4.SelectAll()
    End Sub

    Private Sub TextBox5_Enter(sender As Object, e As EventArgs) Handles TextBox5.Enter
        TextBox5.SelectAll()
    End Sub

    Private Sub TextBox1_Click(sender As Object, e As EventArgs) Handles TextBox1.Click
        TextBox1.SelectAll()
    End Sub

    Private Sub TextBox2_Click(sender As Object, e As EventArgs) Handles TextBox2.Click
        TextBox2.SelectAll()
    End Sub

    Private Sub TextBox3_Click(sender As Object, e As EventArgs) Handles TextBox3.Click
        TextBox3.SelectAll()
    End Sub

    Private Sub TextBox4_Click(sender As Object, e As EventArgs) Handles TextBox4.Click
        TextBox4.SelectAll()
    End Sub

    Private Sub TextBox5_Click(sender As Object, e As EventArgs) Handles TextBox5.Click
        TextBox5.SelectAll()
    End Sub

    Private Sub ComboBox6_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox6.SelectedIndexChanged
        ' The 15 presetCombos lists run in parallel, and item n of each belongs to preset n. They
        ' form five groups of index, HTML colour and text, in that order. Colour items must be
        ' strings ColorTranslator.FromHtml accepts.
        For i As Integer = 0 To 14
            ' Every list needs an item at ComboBox6's index, because a larger SelectedIndex throws
            ' ArgumentOutOfRangeException.
            presetCombos(i).SelectedIndex = ComboBox6.SelectedIndex
        Next
        ' Row k reads lists 3k, 3k+1 and 3k+2, so row 2 uses presetCombos(6), (7) and (8).
        rowTypeCombos(0).SelectedIndex = CInt(presetCombos(0).SelectedItem)
        rowColorButtons(0).BackColor = ColorTranslator.FromHtml(CStr(presetCombos(1).SelectedItem))
        rowWidthTexts(0).Text = CStr(presetCombos(2).SelectedItem)
        rowTypeCombos(1).SelectedIndex = CInt(presetCombos(3).SelectedItem)
        rowColorButtons(1).BackColor = ColorTranslator.FromHtml(CStr(presetCombos(4).SelectedItem))
        rowWidthTexts(1).Text = CStr(presetCombos(5).SelectedItem)
        rowTypeCombos(2).SelectedIndex = CInt(presetCombos(6).SelectedItem)
        rowColorButtons(2).BackColor = ColorTranslator.FromHtml(CStr(presetCombos(7).SelectedItem))
        rowWidthTexts(2).Text = CStr(presetCombos(8).SelectedItem)
        rowTypeCombos(3).SelectedIndex = CInt(presetCombos(9).SelectedItem)
        rowColorButtons(3).BackColor = ColorTranslator.FromHtml(CStr(presetCombos(10).SelectedItem))
        rowWidthTexts(3).Text = CStr(presetCombos(11).SelectedItem)
        rowTypeCombos(4).SelectedIndex = CInt(presetCombos(12).SelectedItem)
        rowColorButtons(4).BackColor = ColorTranslator.FromHtml(CStr(presetCombos(13).SelectedItem))
        rowWidthTexts(4).Text = CStr(presetCombos(14).SelectedItem)
    End Sub

    ''' <summary>
    ''' Zooms out by 50 points, with 50 as the floor: from 50 the value would reach 0, so it is
    ''' reset to 50.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        kakudai -= 50
        If kakudai = 0 Then kakudai = 50
        PictureBox1.Width = CInt(gazo_x * kakudai / 100)
        PictureBox1.Height = CInt(gazo_y * kakudai / 100)
        PictureBox5.Width = CInt(gazo_x * kakudai / 100)
        PictureBox5.Height = CInt(gazo_y * kakudai / 100)
        Label16.Text = CStr(kakudai) + "%"

    End Sub

    ''' <summary>
    ''' Zooms in by 50 points up to 500%. A 301-pixel-wide image at 150% gets CInt(451.5) = 452,
    ''' since CInt rounds halves to even.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        kakudai += 50
        If kakudai > 500 Then kakudai = 500
        PictureBox1.Width = CInt(gazo_x * kakudai / 100)
        PictureBox1.Height = CInt(gazo_y * kakudai / 100)
        PictureBox5.Width = CInt(gazo_x * kakudai / 100)
        PictureBox5.Height = CInt(gazo_y * kakudai / 100)
        Label16.Text = CStr(kakudai) + "%"
    End Sub

    ''' <summary>
    ''' Picks the image for PictureBox11, and PictureBox12 to PictureBox15 work the same way. All
    ''' five share sgazou as the starting folder, stored with a trailing backslash. No filter is
    ''' set, so a non-image file makes Image.FromStream throw.
    ''' </summary>
    Private Sub PictureBox11_Click(sender As Object, e As EventArgs) Handles PictureBox11.Click
        Dim ofd As New OpenFileDialog
        Dim csh As Image
        Dim fs As System.IO.FileStream
        ofd.Title = "縁になる画像を選択してください"
        ofd.InitialDirectory = sgazou
        If ofd.ShowDialog() = DialogResult.OK Then
            sgazou = System.IO.Path.GetDirectoryName(ofd.FileName) + "\"
            fs = New System.IO.FileStream(ofd.FileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            csh = New Bitmap(Image.FromStream(fs))
            fs.Close()
            PictureBox11.Image = csh
        End If
    End Sub

    Private Sub PictureBox12_Click(sender As Object, e As EventArgs) Handles PictureBox12.Click
        Dim ofd As New OpenFileDialog
        Dim csh As Image
        Dim fs As System.IO.FileStream
        ofd.Title = "縁になる画像を選択してください"
        ofd.InitialDirectory = sgazou
        If ofd.ShowDialog() = DialogResult.OK Then
            sgazou = System.IO.Path.GetDirectoryName(ofd.FileName) + "\"
            fs = New System.IO.FileStream(ofd.FileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            csh = New Bitmap(Image.FromStream(fs))
            fs.Close()
            PictureBox12.Image = csh
        End If
    End Sub

    Private Sub PictureBox13_Click(sender As Object, e As EventArgs) Handles PictureBox13.Click
        Dim ofd As New OpenFileDialog
        Dim csh As Image
        Dim fs As System.IO.FileStream
        ofd.Title = "縁になる画像を選択してください"
        ofd.InitialDirectory = sgazou
        If ofd.ShowDialog() = DialogResult.OK Then
            sgazou = System.IO.Path.GetDirectoryName(ofd.FileName) + "\"
            fs = New System.IO.FileStream(ofd.FileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            csh = New Bitmap(Image.FromStream(fs))
            fs.Close()
            PictureBox13.Image = csh
        End If
    End Sub

    Private Sub PictureBox14_Click(sender As Object, e As EventArgs) Handles PictureBox14.Click
        Dim ofd As New OpenFileDialog
        Dim csh As Image
        Dim fs As System.IO.FileStream
        ofd.Title = "縁になる画像を選択してください"
        ofd.InitialDirectory = sgazou
        If ofd.ShowDialog() = DialogResult.OK Then
            sgazou = System.IO.Path.GetDirectoryName(ofd.FileName) + "\"
            fs = New System.IO.FileStream(ofd.FileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            csh = New Bitmap(Image.FromStream(fs))
            fs.Close()
            PictureBox14.Image = csh
        End If
    End Sub

    ''' <summary>
    ''' Works like PictureBox11's handler, for PictureBox15.
    ''' </summary>
    Private Sub PictureBox15_Click(sender As Object, e As EventArgs) Handles PictureBox15.Click
        Dim ofd As New OpenFileDialog
        Dim csh As Image
        Dim fs As System.IO.FileStream
        ofd.Title = "縁になる画像を選択してください"
        ofd.InitialDirectory = sgazou
        If ofd.ShowDialog() = DialogResult.OK Then
            sgazou = System.IO.Path.GetDirectoryName(ofd.FileName) + "\"
            fs = New System.IO.FileStream(ofd.FileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            csh = New Bitmap(Image.FromStream(fs))
            fs.Close()
            PictureBox15.Image = csh
        End If
    End Sub
End Class
