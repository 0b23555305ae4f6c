''' <summary>
''' Opens the main window the way the program does (My.Forms' Form1) on a copy of the shipped
''' settings, and puts the shipped settings back afterwards.
''' </summary>
Public Module TestForm
    Private ReadOnly saved As New Dictionary(Of String, Byte())

    Public Function Open(Optional prepare As Action = Nothing) As CybeVia.Form1
        If saved.Count = 0 Then
            For Each name In Directory.GetFiles(Application.StartupPath, "*.dat")
                saved(name) = File.ReadAllBytes(name)
            Next
        End If
        If prepare IsNot Nothing Then prepare()
        ' Mono keeps the fonts it has measured with kerning in a static table, and a second
        ' window in the same process trips over the first one's entries: start it empty.
        CType(GetType(RichTextBox).Assembly.GetType("System.Windows.Forms.Line").GetField("kerning_fonts",
            Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing), Hashtable).Clear()
        Dim f = CybeVia.My.MyProject.Forms.Form1
        f.Show()
        Return f
    End Function

    Public Sub Close(f As CybeVia.Form1)
        f.Close()
        For Each name In Directory.GetFiles(Application.StartupPath, "*.dat")
            If Not saved.ContainsKey(name) Then File.Delete(name)
        Next
        For Each pair In saved
            File.WriteAllBytes(pair.Key, pair.Value)
        Next
    End Sub
End Module
