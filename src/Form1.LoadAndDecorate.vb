' Sets up a decoration editor form and runs its main rendering pass. Form1_Load links the designer
' controls into per-row arrays, builds a transparent 1920x1080 canvas shared by several picture
' boxes, restores settings from Shift_JIS text files in the startup folder and can ask to run an
' updater. Button6_Click turns the rich text (PictureBox18) into up to five decoration layers by
' passing PictureBox4 through shiro, an outline, shadow or blur step and a tint step, storing each
' result with PicBack. Zenkasane then stacks the layers over the text, DrawSoushoku puts
' background layers underneath, and a pixel scan records the bounding box of everything visible.
' PictureBox4 is the working image every step reads and replaces, and gazo_x, gazo_y and kakudai
' (a zoom percentage) size the views.
Option Strict Off

Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.Text
Imports System.IO
Imports System.Xml.Serialization
Imports System.Net
Imports System.Diagnostics

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        ' ZoomFact is given its value before InitializeComponent creates the controls that
        ' Form1_Load uses.
        ZoomFact = 1.0F
        InitializeComponent()
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' fl stays False for the whole of loading and is set True only after every settings file
        ' has been read.
        fl = False
        'ComboBoxの初期設定
        rowColorButtons = New Button(4) {}
        ' Each array index 0 to 4 is one decoration row; the same index picks that row's colour
        ' button, type combo, width box, layer picture, overlay picture and check box in every
        ' loop below.
        rowColorButtons(0) = Button1
        rowColorButtons(1) = Button2
        rowColorButtons(2) = Button3
        rowColorButtons(3) = Button4
        rowColorButtons(4) = Button5

        rowTypeCombos = New ComboBox(4) {}
        rowTypeCombos(0) = ComboBox1
        rowTypeCombos(1) = ComboBox2
        rowTypeCombos(2) = ComboBox3
        rowTypeCombos(3) = ComboBox4
        rowTypeCombos(4) = ComboBox5

        rowWidthTexts = New TextBox(4) {}
        rowWidthTexts(0) = TextBox1
        rowWidthTexts(1) = TextBox2
        rowWidthTexts(2) = TextBox3
        rowWidthTexts(3) = TextBox4
        rowWidthTexts(4) = TextBox5

        rowLayerPictures = New PictureBox(4) {}
        rowLayerPictures(0) = PictureBox6
        rowLayerPictures(1) = PictureBox7
        rowLayerPictures(2) = PictureBox8
        rowLayerPictures(3) = PictureBox9
        rowLayerPictures(4) = PictureBox10

        HuchiPicture = New PictureBox(4) {}
        HuchiPicture(0) = PictureBox11
        HuchiPicture(1) = PictureBox12
        HuchiPicture(2) = PictureBox13
        HuchiPicture(3) = PictureBox14
        HuchiPicture(4) = PictureBox15

        HuchiCheck = New CheckBox(4) {}
        HuchiCheck(0) = CheckBox1
        HuchiCheck(1) = CheckBox2
        HuchiCheck(2) = CheckBox3
        HuchiCheck(3) = CheckBox4
        HuchiCheck(4) = CheckBox5

        presetCombos = New ComboBox(14) {}
        ' Fifteen preset combos, matching the fifteen lines read for each preset from preset.dat.
        presetCombos(0) = ComboBox7
        presetCombos(1) = ComboBox8
        presetCombos(2) = ComboBox9
        presetCombos(3) = ComboBox10
        presetCombos(4) = ComboBox11
        presetCombos(5) = ComboBox12
        presetCombos(6) = ComboBox13
        presetCombos(7) = ComboBox14
        presetCombos(8) = ComboBox15
        presetCombos(9) = ComboBox16
        presetCombos(10) = ComboBox17
        presetCombos(11) = ComboBox18
        presetCombos(12) = ComboBox19
        presetCombos(13) = ComboBox20
        presetCombos(14) = ComboBox21

        ' Defaults that lasttime.dat overwrites below; by the alpha table in Button6_Click, index
        ' 0 is a fully opaque outline and 8 is a shadow at alpha 25.
        rowTypeCombos(0).SelectedIndex = 0
        rowTypeCombos(1).SelectedIndex = 8
        rowTypeCombos(2).SelectedIndex = 8
        rowTypeCombos(3).SelectedIndex = 8
        rowTypeCombos(4).SelectedIndex = 8

        rowColorButtons(0).BackColor = Color.Orange
        rowColorButtons(1).BackColor = Color.White
        rowColorButtons(2).BackColor = Color.Black
        rowColorButtons(3).BackColor = Color.Black
        rowColorButtons(4).BackColor = Color.Black

        Button10.TabIndex = 0

        Dim tabIdx As Integer = 0
        ' Gives the five width boxes TabIndex 1 to 5, so tab order is Button10, the widths, then
        ' Button6 at 6.
        Do
            rowWidthTexts(tabIdx).TabIndex = tabIdx + 1
            tabIdx += 1
            If tabIdx > 4 Then Exit Do
        Loop
        Button6.TabIndex = 6

        kakudai = 100
        PictureBox1.Width = 1920
        PictureBox1.Height = 1080
        'PictureBox1に透明色に設定された画像を表示する
        Dim canBmp As New Bitmap(PictureBox1.Width, PictureBox1.Height)
        Dim g As Graphics = Graphics.FromImage(canBmp)
        g.FillRectangle(Brushes.Black, 0, 0, _
            canBmp.Width, canBmp.Height)
        canBmp.MakeTransparent(canBmp.GetPixel(0, 0))
        'PictureBox1に表示する
        PictureBox1.Image = canBmp
        ' The same bitmap object is shown in four boxes; later steps replace these images rather
        ' than drawing into them.
        PictureBox2.Image = canBmp
        PictureBox33.Image = canBmp
        PictureBox35.Image = canBmp
        ' gazo_x and gazo_y become 1920 and 1080 and size every layer and work bitmap from here
        ' on.
        gazo_x = canBmp.Size.Width
        gazo_y = canBmp.Size.Height

        kakudai = 50
        ' Only the displayed size follows the zoom: at 50 percent 1920*50/100 = 960 and
        ' 1080*50/100 = 540, the Double result being converted to Integer.
        PictureBox1.Width = gazo_x * kakudai / 100
        PictureBox1.Height = gazo_y * kakudai / 100
        PictureBox5.Width = gazo_x * kakudai / 100
        PictureBox5.Height = gazo_y * kakudai / 100
        Label16.Text = kakudai & "%"

        PictureBox4.Image = PictureBox2.Image
        PictureBox5.Image = PictureBox2.Image

        ' Shows the designer font's size and colour; both are set again from fontset.dat at the
        ' end of loading.
        TextBox6.Text = RichTextBox1.SelectionFont.Size
        Button15.BackColor = RichTextBox1.SelectionColor
        RichTextBox1.LanguageOption = RichTextBoxLanguageOptions.UIFonts
        RichTextBox2.LanguageOption = RichTextBoxLanguageOptions.UIFonts
        RichTextBox3.LanguageOption = RichTextBoxLanguageOptions.UIFonts
        '文字詰めテスト
        RichTextBox1.AutoWordSelection = True
        ' Setting the property True and then False leaves automatic word selection off.
        RichTextBox1.AutoWordSelection = False

        Panel4.Width = 1920
        Panel4.Height = 1080
        Panel4.BackColor = Color.Yellow
        Panel4.Left = 1300
        RichTextBox2.Left = 20
        RichTextBox2.Top = 0
        RichTextBox2.Width = 1880
        RichTextBox2.Height = 1080
        RichTextBox2.BackColor = Color.Green
        ' Mono's Rtf leaves out a text colour equal to the box's ForeColor, so the copies share it.
        RichTextBox2.ForeColor = RichTextBox1.ForeColor
        RichTextBox3.ForeColor = RichTextBox1.ForeColor

        ComboBox23.SelectedIndex = 0
        ComboBox24.SelectedIndex = 0
        ComboBox25.SelectedIndex = 0
        ComboBox26.SelectedIndex = 0
        ComboBox27.SelectedIndex = 0
        ComboBox28.SelectedIndex = 0
        ComboBox29.SelectedIndex = 0
        ComboBox30.SelectedIndex = 0
        ComboBox31.SelectedIndex = 0
        ComboBox32.SelectedIndex = 0
        ComboBox33.SelectedIndex = 0

        ' Every settings file here is read and written as Shift_JIS text, one value per line in a
        ' fixed order.
        Dim enc As Encoding = Encoding.GetEncoding("Shift_JIS")
        '履歴読込
        Dim resLast As New StreamReader(Application.StartupPath & _
            "\lasttime.dat", _
            enc)

        ' lasttime.dat, preset.dat and fontset.dat are opened with no File.Exists check, so they
        ' must be present; this file holds three lines per row (type index, HTML colour, width),
        ' fifteen lines in total.
        For i As Integer = 0 To 4 ' 縁取り行
            ' With Option Strict Off the line is converted to Integer; a non-numeric line throws
            ' InvalidCastException.
            rowTypeCombos(i).SelectedIndex = resLast.ReadLine
            rowColorButtons(i).BackColor = System.Drawing.ColorTranslator.FromHtml(resLast.ReadLine)
            rowWidthTexts(i).Text = resLast.ReadLine
        Next

        resLast.Close()

        'プリセット読込
        Dim tmpTag As String
        ' Up to tagMax + 1 = 20 presets; each is a name line followed by fifteen value lines, so
        ' two presets take 32 lines.
        Const tagMax As Integer = 19 'プリセットの数-1
        Dim resp As New StreamReader(Application.StartupPath & _
            "\preset.dat", _
            enc)

        For j As Integer = 0 To tagMax 'プリセットの数
            tmpTag = ""
            tmpTag = resp.ReadLine
            ' VB string comparison treats Nothing as an empty string, so both end of file and an
            ' empty name line stop the reading.
            If tmpTag = Nothing Then Exit For
            ComboBox6.Items.Add(tmpTag)

            For i As Integer = 0 To 14 ' 縁取り行
                tmpTag = resp.ReadLine
                presetCombos(i).Items.Add(tmpTag)
            Next
        Next
        resp.Close()
        'フォントデータ読込
        Dim resF As New StreamReader(Application.StartupPath & _
            "\fontset.dat", _
            enc)
        'フォント、大きさ、スタイル、色
        Dim ftName As String = resF.ReadLine
        Dim ftSize As Single = resF.ReadLine
        Dim ftStyle As FontStyle = resF.ReadLine
        Dim ftColor As String = resF.ReadLine
        Dim bkColor As String = resF.ReadLine
        Dim si As Integer = resF.ReadLine
        ' Alignment here follows whatever ComboBox22 holds at this moment; si from the file is
        ' only assigned to ComboBox22 at the very end of the method.
        Select Case ComboBox22.SelectedIndex
            Case 0
                RichTextBox1.SelectionAlignment = HorizontalAlignment.Left
                RichTextBox2.SelectionAlignment = HorizontalAlignment.Left
                RichTextBox3.SelectionAlignment = HorizontalAlignment.Left
            Case 1
                RichTextBox1.SelectionAlignment = HorizontalAlignment.Center
                RichTextBox2.SelectionAlignment = HorizontalAlignment.Center
                RichTextBox3.SelectionAlignment = HorizontalAlignment.Center
            Case 2
                RichTextBox1.SelectionAlignment = HorizontalAlignment.Right
                RichTextBox2.SelectionAlignment = HorizontalAlignment.Right
                RichTextBox3.SelectionAlignment = HorizontalAlignment.Right
        End Select

        resF.Close()
        'ディレクトリ
        If File.Exists(Application.StartupPath & _
            "\directory.dat") Then
            Dim dir As New StreamReader(Application.StartupPath & _
            "\directory.dat", _
            enc)
            hdir = dir.ReadLine
            ugazou = dir.ReadLine
            sgazou = dir.ReadLine
            dir.Close()
        Else
            hdir = Application.StartupPath
            ugazou = Application.StartupPath
            sgazou = Application.StartupPath
        End If
        '結果レイヤー色
        If File.Exists(Application.StartupPath & _
    "\pallet.dat") Then
            ' Six HTML colours in order for Button36 to Button41; without the file the designer
            ' colours stay.
            Dim pallet As New StreamReader(Application.StartupPath & _
    "\pallet.dat", _
    enc)
            Button36.BackColor = System.Drawing.ColorTranslator.FromHtml(pallet.ReadLine)
            Button37.BackColor = System.Drawing.ColorTranslator.FromHtml(pallet.ReadLine)
            Button38.BackColor = System.Drawing.ColorTranslator.FromHtml(pallet.ReadLine)
            Button39.BackColor = System.Drawing.ColorTranslator.FromHtml(pallet.ReadLine)
            Button40.BackColor = System.Drawing.ColorTranslator.FromHtml(pallet.ReadLine)
            Button41.BackColor = System.Drawing.ColorTranslator.FromHtml(pallet.ReadLine)
            pallet.Close()

        End If
        'その他の項目
        If File.Exists(Application.StartupPath & _
            "\andmore.dat") Then
            ' Eleven lines in a fixed order; a short file makes ReadLine return Nothing for the
            ' missing values.
            Dim andm As New StreamReader(Application.StartupPath & _
            "\andmore.dat", _
            enc)
            TextBox8.Text = andm.ReadLine
            Button25.Text = andm.ReadLine
            PictureBox26.BackColor = System.Drawing.ColorTranslator.FromHtml(andm.ReadLine)
            PictureBox27.BackColor = System.Drawing.ColorTranslator.FromHtml(andm.ReadLine)
            TextBox14.Text = andm.ReadLine
            Button29.BackColor = System.Drawing.ColorTranslator.FromHtml(andm.ReadLine)
            Button30.BackColor = System.Drawing.ColorTranslator.FromHtml(andm.ReadLine)
            TextBox17.Text = andm.ReadLine
            TextBox18.Text = andm.ReadLine
            TextBox20.Text = andm.ReadLine
            TextBox21.Text = andm.ReadLine
            andm.Close()
        End If
        If File.Exists(Application.StartupPath & _
        "\andmore2.dat") Then
            Dim andm2 As New StreamReader(Application.StartupPath & _
            "\andmore2.dat", _
            enc)
            ComboBox22.SelectedIndex = andm2.ReadLine
            ComboBox25.SelectedIndex = andm2.ReadLine
            TextBox15.Text = andm2.ReadLine
            TextBox7.Text = andm2.ReadLine
            TextBox16.Text = andm2.ReadLine
            ' The line is compared as a number, so "1" checks the box, any other number clears it,
            ' and non-numeric text throws.
            If andm2.ReadLine = 1 Then
                CheckBox9.Checked = True
            Else
                CheckBox9.Checked = False
            End If

            If andm2.ReadLine = 1 Then
                CheckBox10.Checked = True
            Else
                CheckBox10.Checked = False
            End If
            andm2.Close()
        End If

        ' soushoku stays False until Button6_Click has finished a full rendering pass.
        soushoku = False
        fl = True
        g.Dispose()
        'スクリーンの高さが足りない時の対策
        If Screen.PrimaryScreen.Bounds.Height < 1080 Then
            Me.Height = 663
            Panel10.Height = Panel10.Height - 300
        End If
        'アップデートチェック
        Dim ver As FileVersionInfo = FileVersionInfo.GetVersionInfo( _
            System.Reflection.Assembly.GetExecutingAssembly().Location)
        ' The title shows the FileVersion of the running assembly, the same string compared with
        ' the server below.
        Me.Text += " - Version." & ver.FileVersion

        Dim tmpSt1 As String
        If File.Exists(Application.StartupPath & _
            "\updatecheck.dat") Then
            Dim andm As New StreamReader(Application.StartupPath & _
            "\updatecheck.dat", _
            enc)
            tmpSt1 = andm.ReadLine
            andm.Close()
            ' Only the exact text "True" on the first line of updatecheck.dat enables the network
            ' check.
            If tmpSt1 = "True" Then
                CheckBox13.Checked = True
                '更新チェックあり
                'サーバーアドレス読込

                Dim resAd As New StreamReader(Application.StartupPath & _
                    "\address.txt", _
                    enc)
                ' "ver.txt" is appended directly to this first line, so the address must end with
                ' its path separator.
                tmpSt1 = resAd.ReadLine
                resAd.Close()

                Dim wc As New WebClient()
                ' The download runs synchronously on the UI thread during loading, and a
                ' WebException from it is not caught here.
                wc.DownloadFile(tmpSt1 & "ver.txt", Application.StartupPath & _
                    "\ver.txt")
                wc.Dispose()
                Dim resVer As New StreamReader(Application.StartupPath & _
                    "\ver.txt", _
                    enc)
                Dim tmpStVer As String = resVer.ReadLine
                resVer.Close()
                Label17.Text = "アップデートチェック："
                ' An exact string comparison, so any difference from the local version, higher or
                ' lower, triggers the prompt.
                If tmpStVer = ver.FileVersion Then
                    '最新版
                    Label17.Text += "最新版です"
                Else
                    ' Button2 (No) is the default, so pressing Enter skips the update; Yes starts
                    ' hfverup.exe from the startup folder and closes the form.
                    If MessageBox.Show("最新版がアップされています" + Chr(13) + _
                        "現Version:" + ver.FileVersion + Chr(13) + _
                        "新Version:" + tmpStVer, "判太ふちどりん バージョンアップ確認", MessageBoxButtons.YesNo, _
                        MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = _
                        Windows.Forms.DialogResult.Yes Then
                        Process.Start(Application.StartupPath & _
                            "\hfverup.exe")
                        Me.Close()
                    End If

                End If
            End If
        End If

        ' SelectAll makes the selection cover all text, so the font and colour from fontset.dat
        ' apply to the whole box and its default Font.
        RichTextBox1.SelectAll()
        RichTextBox1.SelectionFont = New Font(ftName, ftSize, ftStyle)
        RichTextBox1.Font = RichTextBox1.SelectionFont
        RichTextBox1.SelectionColor = System.Drawing.ColorTranslator.FromHtml(ftColor)
        Button15.BackColor = RichTextBox1.SelectionColor
        RichTextBox1.BackColor = System.Drawing.ColorTranslator.FromHtml(bkColor)
        PictureBox22.BackColor = RichTextBox1.BackColor
        ComboBox22.SelectedIndex = si
        Me.ActiveControl = RichTextBox1

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        'カラーダイアログ作成
        Dim cdColorSelect As New ColorDialog
        ' Edits only row 0's colour; the dialog starts from the button's current colour.
        cdColorSelect.Color = Button1.BackColor
        cdColorSelect.AllowFullOpen = True '「作成したカスタムカラー」使用を許可する
        cdColorSelect.FullOpen = True '「作成したカスタムカラー」をあらかじめすべて表示する
        cdColorSelect.AnyColor = True '「基本の色」以外の「濃い赤」などの色も使わせる。
        cdColorSelect.SolidColorOnly = True
        cdColorSelect.ShowHelp = True


        ' Custom colours are stored as an XML-serialized Integer array in colordialog.dat;
        ' FileMode.Open requires that file to exist before the dialog can open.
        Dim xmlSaver As New XmlSerializer(GetType(Integer()))
        Dim fs As New System.IO.FileStream(Application.StartupPath & "\colordialog.dat",
        FileMode.Open)
        cdColorSelect.CustomColors = xmlSaver.Deserialize(fs)

        fs.Close()

        'カラー選択ダイアログを表示
        If cdColorSelect.ShowDialog = Windows.Forms.DialogResult.OK Then
            Button1.BackColor = cdColorSelect.Color
            ' Only after OK is the file rewritten, FileMode.Create replacing its whole contents;
            ' Cancel leaves both the file and the button unchanged.
            Dim fs2 As New FileStream(Application.StartupPath & "\colordialog.dat", FileMode.Create)
            xmlSaver.Serialize(fs2, cdColorSelect.CustomColors)
            fs2.Close()

        End If
        cdColorSelect.Dispose()
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs)
        ' Zoom moves in steps of 10 and stops at exactly 10; from 50 one click gives 40 and a
        ' width of 1920*40/100 = 768.
        If kakudai <> 10 Then kakudai -= 10

        PictureBox1.Width = gazo_x * kakudai / 100
        PictureBox1.Height = gazo_y * kakudai / 100
        PictureBox5.Width = gazo_x * kakudai / 100
        PictureBox5.Height = gazo_y * kakudai / 100
        Label16.Text = kakudai & "%"

    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs)
        ' Zoom stops at exactly 500; only the display sizes of PictureBox1 and PictureBox5 change,
        ' never the bitmaps.
        If kakudai <> 500 Then kakudai += 10

        PictureBox1.Width = gazo_x * kakudai / 100
        PictureBox1.Height = gazo_y * kakudai / 100
        PictureBox5.Width = gazo_x * kakudai / 100
        PictureBox5.Height = gazo_y * kakudai / 100
        Label16.Text = kakudai & "%"

    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click

        If TextBox7.Text = "" Then TextBox7.Text = "0"
        ' The three buttons stay disabled until the pass ends, since Application.DoEvents in the
        ' loop below would otherwise let a new click start while one is running.
        Button6.Enabled = False
        Button9.Enabled = False
        Button10.Enabled = False

        Dim i As Integer

        ' PictureBox18 holds the text image and is the starting working image.
        PictureBox4.Image = PictureBox18.Image
        PictureBox4.Width = gazo_x
        PictureBox4.Height = gazo_y

        'テキスト枠
        For i = 0 To 4
            ' Every layer is reset to the empty canvas first, so rows skipped by the loop below
            ' add nothing to the stack.
            rowLayerPictures(i).Image = PictureBox1.Image
            rowLayerPictures(i).Width = gazo_x
            rowLayerPictures(i).Height = gazo_y
            ' The Text is compared as a number under Option Strict Off: "0" becomes 1 and "250"
            ' becomes 100; non-numeric text throws.
            If rowWidthTexts(i).Text < 1 Then
                rowWidthTexts(i).Text = 1
            End If
            If rowWidthTexts(i).Text > 100 Then
                rowWidthTexts(i).Text = 100
            End If
        Next


        kage(0, True)

        Dim tmpAlpha As Integer
        For i = 0 To 4
            '縁取りなし、または文字なしなら終了
            If rowTypeCombos(i).SelectedIndex = 10 _
                Or RichTextBox1.Text = "" Then
                Exit For
            End If
            ' Refresh repaints the label at once, because the loop holds the UI thread.
            Label17.Text = "装飾" & i + 1 & " 縁取り頑張り中..."
            Label17.Refresh()

            ' Work is done at full canvas size whatever the zoom; PictureBox5 is put back to the
            ' zoomed size after the loop.
            PictureBox1.Width = gazo_x
            PictureBox1.Height = gazo_y
            PictureBox4.Width = gazo_x
            PictureBox4.Height = gazo_y
            PictureBox53.Width = gazo_x
            PictureBox53.Height = gazo_y
            PictureBox3.Width = gazo_x
            PictureBox3.Height = gazo_y

            ' shiro whitens the working image; the effect call below reads from PictureBox4, and
            ' its result is taken from PictureBox3 into PictureBox4 afterwards.
            shiro()
            PictureBox3.Image = PictureBox4.Image
            PictureBox53.Image = PictureBox4.Image
            ' Type mapping: 9 calls bokashi with the row colour, 0 to 4 call huchidori with the
            ' width, and 5 to 8 call kage with the width and CheckBox11.
            If rowTypeCombos(i).SelectedIndex = 9 Then
                Label17.Text = "装飾" & i + 1 & " 縁取り頑張り中..." + Chr(13) + Chr(13) + "ぼかしは結構時間がかかります"
                Label17.Refresh()
                bokashi(rowColorButtons(i).BackColor)
                Label17.Text = "装飾" & i + 1 & " 縁取り頑張り中..."
                Label17.Refresh()
            ElseIf rowTypeCombos(i).SelectedIndex < 5 Then
                '縁取り
                huchidori(rowWidthTexts(i).Text)
            Else
                '影
                kage(rowWidthTexts(i).Text, CheckBox11.Checked)
            End If
            PictureBox4.Image = PictureBox3.Image
            ' Blur rows skip tinting. The alpha goes down in the same five steps for types 0 to 4
            ' and 5 to 8: 255, Int(127.5) = 127, Int(76.5) = 76, Int(25.5) = 25, and for type 4
            ' only Int(5.1) = 5; these are 100, 50, 30, 10 and 2 percent of 255.
            If rowTypeCombos(i).SelectedIndex <> 9 Then


                If rowTypeCombos(i).SelectedIndex = 0 Then
                    tmpAlpha = 255
                End If

                If rowTypeCombos(i).SelectedIndex = 1 Then
                    tmpAlpha = Int(127.5)
                End If
                If rowTypeCombos(i).SelectedIndex = 2 Then
                    tmpAlpha = Int(76.5)
                End If
                If rowTypeCombos(i).SelectedIndex = 3 Then
                    tmpAlpha = Int(25.5)
                End If
                If rowTypeCombos(i).SelectedIndex = 4 Then
                    tmpAlpha = Int(5.1)
                End If
                If rowTypeCombos(i).SelectedIndex = 5 Then
                    tmpAlpha = 255
                End If

                If rowTypeCombos(i).SelectedIndex = 6 Then
                    tmpAlpha = Int(127.5)
                End If
                If rowTypeCombos(i).SelectedIndex = 7 Then
                    tmpAlpha = Int(76.5)
                End If
                If rowTypeCombos(i).SelectedIndex = 8 Then
                    tmpAlpha = Int(25.5)
                End If

                ' Unchecked rows pass the alpha and the row colour's R, G and B to gcopy; checked
                ' rows show that row's overlay image in PictureBox16 and call fgcopy with the
                ' alpha.
                If HuchiCheck(i).Checked = False Then
                    '色抜き
                    gcopy(tmpAlpha, rowColorButtons(i).BackColor.R, rowColorButtons(i).BackColor.G, rowColorButtons(i).BackColor.B)
                Else
                    '色重ね
                    PictureBox16.Image = HuchiPicture(i).Image
                    ' A checked row needs an image in its HuchiPicture, since Width is read from
                    ' it directly.
                    PictureBox16.Width = PictureBox16.Image.Width
                    PictureBox16.Height = PictureBox16.Image.Height
                    PictureBox16.Refresh()
                    fgcopy(tmpAlpha)
                End If
            End If

            ' Each row's finished image is kept in rowLayerPictures(i) so that it can be stacked
            ' after the loop.
            PicBack(i)
            ' Lets the form repaint and handle messages between rows during the long pass.
            Application.DoEvents()

        Next

        '重ね順設定
        Dim i2 As Integer
        ' The stack starts from the text, not from the last row's layer left in PictureBox4.
        PictureBox4.Image = PictureBox18.Image
        ' Each Zenkasane draws the stack and then one layer over it, so the order is text, row 4,
        ' row 3 and so on, and row 0 ends on top.
        For i2 = 4 To 0 Step -1
            Zenkasane(i2)
        Next

        ' The text from PictureBox18 is drawn once more over the whole stack, so the letters sit
        ' above every decoration layer.
        Dim cBmp2 As New Bitmap(PictureBox4.Width, PictureBox4.Height)
        Dim g2 As Graphics = Graphics.FromImage(cBmp2)
        Dim img2 As Image = PictureBox4.Image
        Dim img3 As Image = PictureBox18.Image
        g2.DrawImage(img2, _
            0, 0, img2.Width, img2.Height)
        g2.DrawImage(img3, _
            0, 0, img3.Width, img3.Height)
        PictureBox2.Image = cBmp2

        PictureBox4.Image = cBmp2
        g2.Dispose()
        DrawSoushoku()

        Label17.Text = ""
        PictureBox5.Width = gazo_x * kakudai / 100
        PictureBox5.Height = gazo_y * kakudai / 100
        Label16.Text = kakudai & "%"
        Button6.Enabled = True
        Button9.Enabled = True
        Button10.Enabled = True
        'リサイズ座標取得
        Dim canvas As Bitmap = PictureBox4.Image
        Dim bmpPlus As New BitmapPlus(canvas)
        bmpPlus.BeginAccess()
        Dim x As Integer
        Dim y As Integer
        Dim saishoX As Integer
        Dim saishoY As Integer
        Dim saigoX As Integer
        Dim saigoY As Integer
        saishoY = -1
        ' saishoX starts at the right edge so that any hit lowers it; saigoX and saigoY start at 0
        ' by default. Visible pixels only at (100,50) and (300,80) give saishoX 100, saishoY 50,
        ' saigoX 300, saigoY 80.
        saishoX = PictureBox4.Width - 1
        Dim px As Color

        For y = 0 To PictureBox4.Height - 1
            For x = 0 To PictureBox4.Width - 1
                '透過色以外が見つかった座標をセットする
                px = bmpPlus.GetPixel(x, y)
                If px.A <> 0 Then
                    ' Rows are scanned top to bottom, so the first hit fixes saishoY and every
                    ' later hit moves saigoY down.
                    If saishoY = -1 Then
                        saishoY = y
                    End If
                    saigoY = y
                    If saishoX > x Then
                        saishoX = x
                    End If
                    If saigoX < x Then
                        saigoX = x
                    End If
                End If
            Next
        Next
        ' With nothing visible, saishoY becomes 0 while saishoX stays at Width - 1 and saigoX and
        ' saigoY stay 0.
        If saishoY = -1 Then saishoY = 0
        'saishoX X座標
        'saishoY Y座標
        bmpPlus.EndAccess()
        '書き出し用　座標保存
        saishoXhozon = saishoX
        ' The box is kept in fields so the values remain available after this handler returns.
        saishoYhozon = saishoY
        saigoXhozon = saigoX
        saigoYhozon = saigoY

        If CheckBox9.Checked = True Then
            ' The text boxes are converted to numbers here, so the box is widened by TextBox18 on
            ' the left, TextBox17 on top, TextBox21 on the right and TextBox20 at the bottom.
            TextBox10.Text = saishoX - TextBox18.Text
            TextBox11.Text = saishoY - TextBox17.Text
            TextBox12.Text = saigoX + TextBox21.Text
            TextBox13.Text = saigoY + TextBox20.Text
            ' With one numeric operand, + adds rather than joins strings: saigoY 80, TextBox17
            ' "10" and TextBox20 "5" give 75.
            If CheckBox10.Checked = True Then TextBox11.Text = saigoY - TextBox17.Text + TextBox20.Text
            tbase()
        End If


        ' Marks that a complete decorated result now exists.
        soushoku = True
        RichTextBox1.Focus()

    End Sub
    Private Sub PicBack(ByVal picNo As Integer)
        ' Copies the working image into a new bitmap, so later changes to PictureBox4 do not alter
        ' the stored row layer.
        Dim cBmp2 As New Bitmap(PictureBox4.Width, PictureBox4.Height)
        Dim g2 As Graphics = Graphics.FromImage(cBmp2)

        Dim img2 As Image = PictureBox4.Image
        g2.DrawImage(img2, _
            0, 0, img2.Width, img2.Height)
        rowLayerPictures(picNo).Image = cBmp2
        g2.Dispose()
    End Sub

    Private Sub Zenkasane(ByVal lpNo As Integer)
        ' The new bitmap takes the layer's size, gazo_x by gazo_y as set in Button6_Click; the
        ' stack is drawn first and the layer over it.
        Dim cBmp2 As New Bitmap(rowLayerPictures(lpNo).Width, rowLayerPictures(lpNo).Height)
        Dim g2 As Graphics = Graphics.FromImage(cBmp2)

        Dim img2 As Image = PictureBox4.Image
        Dim img3 As Image = rowLayerPictures(lpNo).Image
        g2.DrawImage(img2, _
            0, 0, img2.Width, img2.Height)
        g2.DrawImage(img3, _
            0, 0, img3.Width, img3.Height)
        PictureBox4.Image = cBmp2
        g2.Dispose()
    End Sub

    Private Sub DrawSoushoku()
        ' Draw order puts PictureBox33 at the bottom, PictureBox35 next and the decorated text on
        ' top; the result goes to both the preview and PictureBox2.
        Dim cBmp2 As New Bitmap(PictureBox4.Width, PictureBox4.Height)
        Dim g2 As Graphics = Graphics.FromImage(cBmp2)

        Dim img1 As Image = PictureBox33.Image
        Dim img2 As Image = PictureBox4.Image
        Dim img3 As Image = PictureBox35.Image
        g2.DrawImage(img1, _
            0, 0, img1.Width, img1.Height)
        g2.DrawImage(img3, _
            0, 0, img3.Width, img3.Height)
        g2.DrawImage(img2, _
            0, 0, img2.Width, img2.Height)
        PictureBox5.Image = cBmp2
        PictureBox2.Image = cBmp2
        ' ae1 runs after the composite is assigned, only when CheckBox14 is checked.
        If CheckBox14.Checked = True Then ae1()
        g2.Dispose()

    End Sub

    Private Sub shiro()
        Dim c As New Bitmap(PictureBox4.Width, PictureBox4.Height)
        Dim g As Graphics = Graphics.FromImage(c)
        Dim ia As New ImageAttributes
        Dim cm As New ColorMatrix
        'RGBを1に設定すると無彩色
        cm.Matrix00 = 1
        cm.Matrix01 = 1
        cm.Matrix02 = 1
        cm.Matrix10 = 1
        cm.Matrix11 = 1
        cm.Matrix12 = 1
        cm.Matrix20 = 1
        cm.Matrix21 = 1
        cm.Matrix22 = 1
        ' Row 3 adds the source alpha into R, G and B as well, so each channel becomes r+g+b+a
        ' capped at 1; an opaque black pixel (0,0,0,1) turns white, while alpha passes through
        ' unchanged via Matrix33.
        cm.Matrix30 = 1
        cm.Matrix31 = 1
        cm.Matrix32 = 1
        cm.Matrix33 = 1
        cm.Matrix44 = 1

        ia.SetColorMatrix(cm)
        ' Draws through the matrix into a new bitmap of the same size, which replaces the working
        ' image; fully transparent pixels stay transparent.
        g.DrawImage( _
            PictureBox4.Image, _
            New Rectangle(New Point(), PictureBox4.Size), _
            0, 0, PictureBox4.Width, PictureBox4.Height, _
            GraphicsUnit.Pixel, ia)
        PictureBox4.Image = c
        g.Dispose()
    End Sub

End Class
