' Stand-in for ffmpeg.exe, the outside program that Form3 runs from the program's folder: it hands
' its arguments, the PNG frames piped to its standard input and its exit code on to Debian's
' ffmpeg (/usr/bin/ffmpeg, package ffmpeg), which does the encoding.
Imports System.IO

Module Program
    Function Main(args As String()) As Integer
        Dim info As New ProcessStartInfo("ffmpeg", String.Join(" ", args.Select(Function(a) """" & a.Replace("""", "\""") & """")))
        info.UseShellExecute = False
        info.RedirectStandardInput = True
        Using ffmpeg = Process.Start(info)
            Console.OpenStandardInput().CopyTo(ffmpeg.StandardInput.BaseStream)
            ffmpeg.StandardInput.Close()
            ffmpeg.WaitForExit()
            Return ffmpeg.ExitCode
        End Using
    End Function
End Module
