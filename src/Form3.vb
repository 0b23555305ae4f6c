' Previews and exports a reveal animation of the picture in PictureBox2 on a 1920×1080 canvas. The
' picture's bounds start as values copied from Form1, and ookisa_check rescans them from the
' opaque pixels before a preview. The shared counter cnt sets how much of the picture is shown.
' Timer1_Tick (preview) and douga (export) both advance cnt and call viewview, which redraws
' PictureBox1. douga saves each redrawn frame as a PNG and pipes it into ffmpeg, which writes a
' ProRes .mov with alpha to the desktop.
Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.Drawing.Imaging

Public Class Form3
    ''' <summary>
    ''' cnt is the revealed size in pixels: rows in mode 0, strip width in mode 1. fX/eX/fY/eY are
    ''' the picture's horizontal and vertical bounds.
    ''' </summary>
    Private cnt, fX, eX, fY, eY As Integer
    ''' <summary>
    ''' Restarted when a preview starts and stopped once cnt reaches its end.
    ''' </summary>
    Private sw As New Stopwatch()

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Form3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The canvas size matches the exported frame size, and 960 is the centre that mode 1 uses.
        PictureBox2.Width = 1920
        PictureBox2.Height = 1080

        fX = Form1.saishoXhozon
        eX = Form1.saigoXhozon
        fY = Form1.saishoYhozon
        eY = Form1.saigoYhozon

        Label1.Text = (eY - fY) & " (" & Int((eY - fY) / Val(TextBox1.Text)) & ")"

        ComboBox1.SelectedIndex = 0

        Label4.Text = "X: " & eX - fX & vbNewLine & "Y: " & eY - fY
    End Sub

    Private Sub ookisa_check()
        'カウント
        Dim w, wx, wy, bs, By As Integer
        ' The image must be a Bitmap, and its pixels are read through bm only between BeginAccess
        ' and EndAccess.
        Dim myBitmap As Bitmap = PictureBox2.Image
        Dim myColor As Color
        Dim bm As BitmapPlus = New BitmapPlus(myBitmap)
        Dim myX = 0
        bm.BeginAccess()

        ' The scan is row-major, so bs is set by the first opaque row and By ends on the last. w
        ' falls to the smallest opaque x and myX rises to the largest.
        bs = -1
        w = PictureBox2.Width - 1
        For wy = 0 To PictureBox2.Height - 1
            For wx = 0 To PictureBox2.Width - 1
                myColor = bm.GetPixel(wx, wy)
                If myColor.A <> 0 Then
                    If bs = -1 Then bs = wy
                    By = wy
                    'もし現在のXが最小値より小さければ
                    If w > wx Then w = wx
                    'もし現在のXが最大値より大きければ
                    If myX < wx Then myX = wx
                End If
            Next
        Next

        bm.EndAccess()
        ' With no opaque pixel, the top falls back to row 0.
        If bs = -1 Then bs = 0

        fX = w
        eX = myX
        fY = bs
        eY = By
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ookisa_check()


        cnt = 0

        ' Val returns 0 for non-numeric text, so blank, zero or too-large step counts become 1.
        ' Setting the text raises TextChanged, which refreshes Label1.
        If Val(TextBox1.Text) = 0 Or Val(TextBox1.Text) > eY - fY Then
            TextBox1.Text = 1
        End If


        ' Draws the cnt = 0 frame before the timer takes over.
        viewview()
        Timer1.Enabled = True
        sw.Restart()

    End Sub

    Private Sub viewview()
        Dim myBitmap As Bitmap = New Bitmap(PictureBox2.Width, PictureBox2.Height)
        Dim g = Graphics.FromImage(myBitmap)
        Dim img As Image = PictureBox2.Image
        Dim width As Integer = eX - fX
        Dim height As Integer = eY - fY
        Dim srcRects As Rectangle
        Dim dstRects As Rectangle

        Select Case ComboBox1.SelectedIndex
            Case 0
                ' Mode 0 copies the top cnt rows of the bounding box to its bottom, so the picture
                ' rises into place. For example, with fY=100, height 300 and cnt 60, source rows
                ' 100–160 land on rows 340–400.
                srcRects = New Rectangle(fX, fY, width, cnt)
                dstRects = New Rectangle(fX, fY + height - cnt, width, cnt)

                g.InterpolationMode = InterpolationMode.HighQualityBicubic
                g.DrawImage(img, dstRects, srcRects, GraphicsUnit.Pixel)

            Case 1
                ' Mode 1 stretches a centred strip cnt pixels wide across all 1920 columns. With
                ' cnt 480, source x 720–1200 is widened 4×. For an odd cnt, cnt/2 is a Double that
                ' is rounded to even when converted to Integer.
                srcRects = New Rectangle(960 - (cnt / 2), fY, cnt, eY - fY)
                dstRects = New Rectangle(0, fY, 1920, eY - fY)

                g.InterpolationMode = InterpolationMode.HighQualityBicubic
                ' Through Form1.DrawImagePart: libgdiplus would keep this strip at its own width.
                Form1.DrawImagePart(g, img, dstRects, srcRects)

        End Select

        ' douga reads this bitmap back to encode each frame.
        PictureBox1.Image = myBitmap
        g.Dispose()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Select Case ComboBox1.SelectedIndex
            Case 0
                ' The step is the span divided by the count, truncated, so the last step is
                ' clamped. With a span of 300 and count 7, the step is 42: seven ticks reach 294
                ' and the eighth clamps to 300.
                cnt = cnt + Int((eY - fY) / Val(TextBox1.Text))
                If cnt >= eY - fY Then
                    cnt = eY - fY
                    Timer1.Enabled = False
                    sw.Stop()
                End If
                Label1.Text = (eY - fY) & " (" & cnt & ")"
            Case 1
                cnt = cnt + Int(1920 / Val(TextBox1.Text))
                If cnt >= 1920 Then
                    cnt = 1920
                    Timer1.Enabled = False
                    sw.Stop()
                End If
                Label1.Text = 1920 & " (" & cnt & ")"

        End Select

        viewview()

    End Sub

    Private Sub douga()
        Dim outputFile As String = Path.Combine(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop), "animation-" & TextBox2.Text & ".mov")
        Dim frameRate As Integer = 30
        Dim videoWidth As Integer = 1920
        Dim videoHeight As Integer = 1080
        ' The loop runs from 0 to frameCount inclusive, so frameCount + 1 frames are written, each
        ' already one step further on.
        Dim frameCount As Integer = CInt(Val(TextBox1.Text))
        Dim ffmpegPath As String
        ' A copy next to the executable takes priority; otherwise the bare name is started.
        If File.Exists(Application.StartupPath & "\ffmpeg.exe") Then
            ffmpegPath = Application.StartupPath & "\ffmpeg.exe"
        Else
            ffmpegPath = "ffmpeg.exe"
        End If

        ' ffmpeg のコマンドライン引数
        Dim FMP As String = "-y -framerate {0} -f image2pipe -vcodec png -i - -c:v prores_ks -pix_fmt yuva420p {1}"
        ' Quotes are removed from the path and then added around it, so a path with spaces stays a
        ' single argument.
        Dim ffmpegArgs As String = String.Format(FMP, frameRate, """" & outputFile.Replace("""", "") & """")    'フレームレートはセット
        ' ffmpeg プロセスの作成と開始
        Dim ffmpeg As New Process()
        ffmpeg.StartInfo.FileName = ffmpegPath
        ffmpeg.StartInfo.Arguments = ffmpegArgs
        ffmpeg.StartInfo.UseShellExecute = False
        ffmpeg.StartInfo.RedirectStandardInput = True
        ffmpeg.StartInfo.RedirectStandardError = True
        ffmpeg.StartInfo.CreateNoWindow = True
        ffmpeg.Start()
        ' Stderr is read from the start, so ffmpeg cannot stall on a full pipe while frames are written.
        Dim ffmpegErrorRead = ffmpeg.StandardError.ReadToEndAsync()

        Dim ffmpegInput As Stream = ffmpeg.StandardInput.BaseStream
        Try
            For i = 0 To frameCount
                Dim bitmap = New Bitmap(videoWidth, videoHeight, PixelFormat.Format32bppArgb)
                Select Case ComboBox1.SelectedIndex
                    Case 0
                        cnt = cnt + Int((eY - fY) / Val(TextBox1.Text))
                        If cnt >= eY - fY Then
                            cnt = eY - fY
                        End If
                        Label1.Text = (eY - fY) & " (" & cnt & ")"
                    Case 1
                        cnt = cnt + Int(videoWidth / Val(TextBox1.Text))
                        If cnt >= videoWidth Then
                            cnt = videoWidth
                        End If
                        Label1.Text = videoWidth & " (" & cnt & ")"
                End Select

                viewview()

                ' ビットマップを ffmpeg に出力（ストリームを介して）
                Dim pic As Bitmap = CType(PictureBox1.Image, Bitmap)
                Dim imageStream As New MemoryStream()
                pic.Save(imageStream, ImageFormat.Png)
                Dim imageBytes As Byte() = imageStream.ToArray()
                ffmpegInput.Write(imageBytes, 0, imageBytes.Length)
                imageStream.Dispose()

                ' Overwrites the size text with export progress.
                Label1.Text = i & "/" & frameCount
                Label1.Refresh()
            Next
            ffmpegInput.Close()

            ' ffmpeg の終了を待つ
            Dim ffmpegError As String = ffmpegErrorRead.Result
            ffmpeg.WaitForExit()
            If ffmpeg.ExitCode <> 0 Then
                MessageBox.Show("動画作成失敗")
            Else
                MessageBox.Show("動画作成完了: " & outputFile)
            End If
        Finally
            ' Runs even when a frame write throws, and then no message box is shown.
            ffmpegInput.Dispose()
            ffmpeg.Dispose()
        End Try
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        cmbcng()
    End Sub

    Private Sub cmbcng()
        Select Case ComboBox1.SelectedIndex
            Case 0
                ' Shows the span and the per-step size, e.g. "300 (75)" for a count of 4. An
                ' invalid count shows the whole span as one step.
                If Val(TextBox1.Text) > 0 And Val(TextBox1.Text) < eY - fY Then
                    Label1.Text = (eY - fY) & " (" & Int((eY - fY) / Val(TextBox1.Text)) & ")"
                Else
                    Label1.Text = (eY - fY) & " (" & (eY - fY) & ")"
                End If

            Case 1
                If Val(TextBox1.Text) > 0 And Val(TextBox1.Text) < 1920 Then
                    Label1.Text = 1920 & " (" & Int(1920 / Val(TextBox1.Text)) & ")"
                Else
                    Label1.Text = 1920 & " (" & 1920 & ")"
                End If
        End Select

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        cmbcng()

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' The bounds are not rescanned here, so export uses those from load or from the last
        ' preview.
        cnt = 0
        ' As in the preview, an empty or zero frame count is taken as 1.
        If Val(TextBox1.Text) = 0 Then TextBox1.Text = 1
        douga()
    End Sub
End Class
