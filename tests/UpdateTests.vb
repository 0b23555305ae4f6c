Imports System.Net

Public Class UpdateTests
    Private Shared Function Version() As String
        ' The stub server returns the test assembly's file version, so the form's check finds the
        ' same version it runs.
        Return FileVersionInfo.GetVersionInfo(GetType(CybeVia.Form1).Assembly.Location).FileVersion
    End Function

    <Fact>
    Public Sub Check_against_the_server_in_address_txt_reports_the_same_version()
        ' The first line of address.txt becomes the listener prefix, so the form's check has to
        ' request from that address.
        Dim address = File.ReadAllLines(Path.Combine(Application.StartupPath, "address.txt"))(0)
        Using server As New HttpListener()
            server.Prefixes.Add(address)
            server.Start()
            ' The single request is served on another task, since GetContext blocks until the
            ' form's check arrives during Open.
            Dim served = Threading.Tasks.Task.Run(Sub()
                                                       Dim context = server.GetContext()
                                                       Dim body = Text.Encoding.ASCII.GetBytes(Version() & vbCrLf)
                                                       context.Response.OutputStream.Write(body, 0, body.Length)
                                                       context.Response.Close()
                                                       ' This assert runs on the task after the response
                                                       ' has closed, so a wrong path only fails the test
                                                       ' through served.Wait, which rethrows it wrapped in
                                                       ' an AggregateException.
                                                       Assert.Equal("/ver.txt", context.Request.Url.AbsolutePath)
                                                   End Sub)
            ' Open runs prepare after keeping the shipped files, so writing True here is undone by
            ' TestForm.Close.
            Dim f = TestForm.Open(Sub() File.WriteAllText(Path.Combine(Application.StartupPath, "updatecheck.dat"), "True" & vbCrLf))
            Try
                served.Wait()
                Assert.Equal("アップデートチェック：最新版です", f.Label17.Text)
                Assert.True(f.CheckBox13.Checked)
            Finally
                TestForm.Close(f)
            End Try
        End Using
    End Sub

    <Theory>
    <InlineData(Nothing)>
    <InlineData("true")>
    Public Sub Check_stays_off_unless_updatecheck_dat_holds_True(content As String)
        ' Nothing deletes the file, and lowercase true checks that only the exact text True turns
        ' the check on.
        Dim f = TestForm.Open(Sub()
                                  Dim file = Path.Combine(Application.StartupPath, "updatecheck.dat")
                                  If content Is Nothing Then IO.File.Delete(file) Else IO.File.WriteAllText(file, content & vbCrLf)
                              End Sub)
        Try
            Assert.False(f.CheckBox13.Checked)
            Assert.DoesNotContain("アップデートチェック", f.Label17.Text)
        Finally
            TestForm.Close(f)
        End Try
    End Sub
End Class
