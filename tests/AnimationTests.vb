''' <summary>
''' Tests Form3's preview and export of a caption drawn on Form1, which Button49 hands over to
''' Form3. Play clears Label1, records every text it shows, starts the preview with Button2 and
''' pumps messages until Timer1 stops. The checks read Label1 as the total and the current position
''' in parentheses, first stepping through the drawn span and then through a fixed 1920. The export
''' part copies each frame PictureBox1 holds while Label1 shows a frame number, then asks ffprobe
''' what Button3 wrote to the desktop.
''' </summary>
Public Class AnimationTests
    ''' <summary>Plays the preview and returns every text Label1 showed while it ran.</summary>
    Private Shared Function Play(form3 As CybeVia.Form3) As List(Of String)
        ' TextChanged does not fire when the text is set to its current value, so clearing the
        ' label first makes sure the first step of this run is recorded even if the last run ended
        ' on the same text.
        form3.Label1.Text = ""
        Dim shown As New List(Of String)
        Dim record As EventHandler = Sub() shown.Add(form3.Label1.Text)
        AddHandler form3.Label1.TextChanged, record
        form3.Button2.PerformClick()
        ' The 30-second limit ends the loop even if the timer never stops, and DoEvents lets the
        ' timer ticks run on this same thread.
        Dim until = DateTime.Now.AddSeconds(30)
        While form3.Timer1.Enabled AndAlso DateTime.Now < until
            Application.DoEvents()
        End While
        ' The handler is removed so that later text changes do not land in a list that has already
        ' been returned.
        RemoveHandler form3.Label1.TextChanged, record
        Return shown
    End Function

    <Fact>
    Public Sub Preview_steps_through_the_span_and_export_writes_a_transparent_video()
        Dim f = TestForm.Open()
        Try
            DrawTests.SetRows(f)
            DrawTests.Draw(f, "Hello")
            f.Button49.PerformClick()
            Dim form3 = CybeVia.My.MyProject.Forms.Form3
            ' saigoYhozon and saishoYhozon are set by the drawing. With 7 steps each step is span
            ' \ 7, so a span of 700 would give a first label of "700 (100)" and a last label of
            ' "700 (700)".
            Dim span = f.saigoYhozon - f.saishoYhozon
            form3.ComboBox1.SelectedIndex = 0
            form3.TextBox1.Text = "7"
            Dim shown = Play(form3)
            Dim stepSize = span \ 7
            Assert.Equal(span & " (" & stepSize & ")", shown.First())
            Assert.Equal(span & " (" & span & ")", shown.Last())

            ' A count of zero is written back as 1, so the preview shows a single label that is
            ' already at the full span.
            form3.TextBox1.Text = "0"
            shown = Play(form3)
            Assert.Equal("1", form3.TextBox1.Text)
            Assert.Equal({span & " (" & span & ")"}, shown.ToArray())
            ' A count larger than the span is reset to 1 in the same way.
            form3.TextBox1.Text = CStr(span + 1)
            Play(form3)
            Assert.Equal("1", form3.TextBox1.Text)

            ' Mode 1 steps through 1920 whatever the span is, so 4 steps give 480, 960, 1440 and
            ' 1920.
            form3.ComboBox1.SelectedIndex = 1
            form3.TextBox1.Text = "4"
            shown = Play(form3)
            Assert.Equal({"1920 (480)", "1920 (960)", "1920 (1440)", "1920 (1920)"}, shown.ToArray())

            ' The file ffprobe reads is on the desktop, so the folder is created in case the test
            ' account has none.
            Dim desktop = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
            Directory.CreateDirectory(desktop)
            ' A random name keeps this run from meeting a file left by an earlier one.
            form3.TextBox2.Text = Guid.NewGuid().ToString("N")
            form3.TextBox1.Text = "5"
            Dialogs.AnswerMessage("OK")
            ' Each exported frame is in PictureBox1 when Label1 shows its number.
            Dim frames As New List(Of Bitmap)
            ' New Bitmap copies the image at that moment, so a later frame drawn into PictureBox1
            ' cannot change what was recorded.
            Dim record As EventHandler = Sub() If form3.Label1.Text.Contains("/") Then frames.Add(New Bitmap(form3.PictureBox1.Image))
            AddHandler form3.Label1.TextChanged, record
            form3.Button3.PerformClick()
            RemoveHandler form3.Label1.TextChanged, record
            ' Stretch: the first frame widens the middle fifth of the width five times, the last is 1:1.
            Dim first = PanelTests.BoxOf(frames.First(), Color.White), last = PanelTests.BoxOf(frames.Last(), Color.White)
            ' The first frame's white box must be at least four times as wide as the last one's
            ' and no wider than the 1920 canvas.
            Assert.InRange(first.Width, 4 * last.Width, 1920)
            ' With -count_frames and csv=p=0, ffprobe prints one line of the form
            ' codec,width,height,pixel format,decoded frame count for the first video stream.
            Dim probe As New ProcessStartInfo("ffprobe", "-v error -count_frames -select_streams v:0 -show_entries stream=codec_name,width,height,pix_fmt,nb_read_frames -of csv=p=0 """ & Path.Combine(desktop, "animation-" & form3.TextBox2.Text & ".mov") & """")
            probe.UseShellExecute = False
            probe.RedirectStandardOutput = True
            Using p = Process.Start(probe)
                Dim line = p.StandardOutput.ReadToEnd().Trim()
                p.WaitForExit()
                Dim fields = line.Split(","c)
                Assert.Equal("prores", fields(0))
                Assert.Equal({"1920", "1080"}, {fields(1), fields(2)})
                ' A yuva pixel format carries an alpha plane, which is what keeps the video
                ' transparent.
                Assert.StartsWith("yuva", fields(3))
                ' Five requested frames produce six in the file.
                Assert.Equal("6", fields(4))
            End Using
            ' An empty frame count exports as 1, as the preview takes it.
            form3.TextBox1.Text = ""
            Dialogs.AnswerMessage("OK")
            form3.Button3.PerformClick()
            ' The empty box is written back as 1, the same as the preview does with zero.
            Assert.Equal("1", form3.TextBox1.Text)
            form3.Close()
        Finally
            ' Form1 is closed even when an assertion has failed, so the next test starts from a
            ' fresh form.
            TestForm.Close(f)
        End Try
    End Sub
End Class
