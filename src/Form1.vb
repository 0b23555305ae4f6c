' Holds part of a Windows Forms window class: private state fields, arrays that collect the
' per-row controls, the designer's control references, and a native import. The WithEvents
' controls let event handlers elsewhere in the class attach through Handles clauses. PrintWindow
' from User32 lets the class copy a window's image into a device context.
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Dim at class level declares Private instance fields; numeric ones start at 0, Booleans at
    ''' False, and strings and arrays at Nothing until code assigns them.
    ''' </summary>
    Dim gazo_x As Integer
    Dim gazo_y As Integer
    Dim kakudai As Integer
    Dim pngname As String
    Dim ZoomFact As Single
    ''' <summary>
    ''' These control arrays are declared without a size, so each stays Nothing until an array is
    ''' assigned; indexing one before that throws NullReferenceException.
    ''' </summary>
    Dim rowColorButtons As Button()
    Dim rowTypeCombos As ComboBox()
    Dim rowWidthTexts As TextBox()
    Dim rowLayerPictures As PictureBox()
    Dim presetCombos As ComboBox()
    Dim HuchiPicture As PictureBox()
    Dim HuchiCheck As CheckBox()
    Dim cuscol As Integer
    Dim savename As String
    Dim soushoku As Boolean
    Dim hdir As String
    Dim sgazou As String
    Dim ugazou As String
    Dim bx1 As Integer
    Dim bx2 As Integer
    Dim by1 As Integer
    Dim by2 As Integer
    Dim ikkatu As String
    Dim ikc As Boolean
    Dim oneL As Integer
    Dim oneI As Integer
    ''' <summary>
    ''' Unlike the Dim fields, these four are Public, so code outside this class can read and change
    ''' them.
    ''' </summary>
    Public saishoXhozon As Integer
    Public saishoYhozon As Integer
    Public saigoXhozon As Integer
    Public saigoYhozon As Integer
    Dim fl As Boolean

    ''' <summary>
    ''' Private, so only this class creates and fills this container.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these controls reachable from the whole assembly, and WithEvents lets methods
    ''' bind to their events with Handles clauses; reassigning a field moves those bindings to the
    ''' new control.
    ''' </summary>
    Friend WithEvents ComboBox17 As ComboBox
    Friend WithEvents ComboBox18 As ComboBox
    Friend WithEvents ComboBox19 As ComboBox
    Friend WithEvents ComboBox20 As ComboBox
    Friend WithEvents ComboBox21 As ComboBox
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents CheckBox3 As CheckBox
    Friend WithEvents CheckBox4 As CheckBox
    Friend WithEvents CheckBox5 As CheckBox
    Friend WithEvents PictureBox11 As PictureBox
    Friend WithEvents PictureBox12 As PictureBox
    Friend WithEvents PictureBox13 As PictureBox
    Friend WithEvents PictureBox14 As PictureBox
    Friend WithEvents PictureBox15 As PictureBox
    Friend WithEvents PictureBox16 As PictureBox
    Friend WithEvents PictureBox17 As PictureBox
    Friend WithEvents Label20 As Label
    Friend WithEvents PictureBox18 As PictureBox
    Friend WithEvents PictureBox19 As PictureBox
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Button13 As Button
    Friend WithEvents Label23 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents PictureBox20 As PictureBox
    Friend WithEvents Button14 As Button
    Friend WithEvents RichTextBox1 As RichTextBox
    Friend WithEvents Button15 As Button
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Button16 As Button
    Friend WithEvents Button17 As Button
    Friend WithEvents Button18 As Button
    Friend WithEvents Button19 As Button
    Friend WithEvents Button20 As Button
    Friend WithEvents Button21 As Button
    Friend WithEvents Panel4 As Panel
    Friend WithEvents PictureBox21 As PictureBox
    Friend WithEvents RichTextBox2 As RichTextBox
    Friend WithEvents CheckBox6 As CheckBox
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents Label27 As Label
    Friend WithEvents PictureBox22 As PictureBox
    Friend WithEvents ComboBox22 As ComboBox
    Friend WithEvents PictureBox23 As PictureBox
    Friend WithEvents Button7 As Button
    Friend WithEvents Button8 As Button
    Friend WithEvents Button22 As Button
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Timer2 As Timer
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Label18 As Label
    Friend WithEvents PictureBox26 As PictureBox

    ''' <summary>
    ''' Calls the native function through P/Invoke; the empty body is never run, because the
    ''' marshaller supplies the call. It draws the window hwnd into the device context hDC, and
    ''' nFlags chooses options such as client area only. It returns False when the copy fails, so
    ''' callers should check the result before using the image.
    ''' </summary>
    <DllImport("User32.dll", EntryPoint:="PrintWindow")>
    Private Shared Function PrintWindow(hwnd As IntPtr, hDC As IntPtr, nFlags As Integer) As Boolean
    End Function
End Class
