<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class SettingsTests
    <Fact>
    Public Sub Start_shows_the_decoration_rows_of_lasttime_dat()
        ' The file is read before the form opens, so the expected values are those the start
        ' loads, not any the form writes later.
        Dim lines = File.ReadAllLines(Path.Combine(Application.StartupPath, "lasttime.dat"))
        Dim f = TestForm.Open()
        Try
            Assert.Equal(CInt(lines(0)), f.ComboBox1.SelectedIndex)
            Assert.Equal(ColorTranslator.FromHtml(lines(1)).ToArgb(), f.Button1.BackColor.ToArgb())
            Assert.Equal(lines(2), f.TextBox1.Text)
            Assert.Equal(CInt(lines(3)), f.ComboBox2.SelectedIndex)
            ' ComboBox22's index comes from the sixth line (index 5) of fontset.dat, not from
            ' lasttime.dat.
            Assert.Equal(CInt(File.ReadAllLines(Path.Combine(Application.StartupPath, "fontset.dat"))(5)), f.ComboBox22.SelectedIndex)
        Finally
            TestForm.Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub Closing_writes_the_settings_that_the_next_start_reads()
        Dim f = TestForm.Open()
        f.TextBox1.Text = "17"
        f.Button38.BackColor = Color.FromArgb(1, 2, 3)
        f.TextBox17.Text = "33"
        f.ComboBox25.SelectedIndex = 2
        f.CheckBox10.Checked = True
        f.CheckBox13.Checked = False
        ' Plain f.Close is used here so the .dat files it writes survive into the next Open;
        ' TestForm.Close in the Finally then restores the shipped files.
        f.Close()
        f = TestForm.Open()
        Try
            Assert.Equal("17", f.TextBox1.Text)
            Assert.Equal(Color.FromArgb(1, 2, 3).ToArgb(), f.Button38.BackColor.ToArgb())
            Assert.Equal("33", f.TextBox17.Text)
            Assert.Equal(2, f.ComboBox25.SelectedIndex)
            Assert.True(f.CheckBox10.Checked)
            ' An unchecked CheckBox13 is expected to be stored as False on the first line of
            ' updatecheck.dat.
            Assert.Equal("False", File.ReadAllLines(Path.Combine(Application.StartupPath, "updatecheck.dat"))(0))
        Finally
            TestForm.Close(f)
        End Try
    End Sub
End Class
