Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

''' <summary>
''' Fast pixel access to a Bitmap: BeginAccess copies its 32-bit ARGB pixels into an array,
''' GetPixel and SetPixel work on that array, and EndAccess writes the edits back.
''' </summary>
Public Class BitmapPlus
    Private ReadOnly bmp As Bitmap
    Private pixels As Integer()

    Public Sub New(ByVal original As Bitmap)
        bmp = original
    End Sub

    Public Sub BeginAccess()
        Dim data As BitmapData = bmp.LockBits(New Rectangle(0, 0, bmp.Width, bmp.Height), ImageLockMode.ReadOnly, PixelFormat.Format32bppArgb)
        pixels = New Integer(bmp.Width * bmp.Height - 1) {}
        Marshal.Copy(data.Scan0, pixels, 0, pixels.Length)
        bmp.UnlockBits(data)
    End Sub

    ''' <summary>
    ''' Under Mono a LockBits write-back is not seen by a later DrawImage of a bitmap that has
    ''' had a Graphics on it, so the pixels go into a fresh bitmap that is copied over the original.
    ''' </summary>
    Public Sub EndAccess()
        Dim edited As New Bitmap(bmp.Width, bmp.Height, PixelFormat.Format32bppArgb)
        Dim data As BitmapData = edited.LockBits(New Rectangle(0, 0, bmp.Width, bmp.Height), ImageLockMode.WriteOnly, PixelFormat.Format32bppArgb)
        Marshal.Copy(pixels, 0, data.Scan0, pixels.Length)
        edited.UnlockBits(data)
        Using g As Graphics = Graphics.FromImage(bmp)
            g.CompositingMode = CompositingMode.SourceCopy
            g.DrawImageUnscaled(edited, 0, 0)
        End Using
        edited.Dispose()
    End Sub

    Public Function GetPixel(ByVal x As Integer, ByVal y As Integer) As Color
        Return Color.FromArgb(pixels(y * bmp.Width + x))
    End Function

    Public Sub SetPixel(ByVal x As Integer, ByVal y As Integer, ByVal c As Color)
        pixels(y * bmp.Width + x) = c.ToArgb()
    End Sub
End Class
