' Drives a camera control for time-lapse capture. A filename and an interval from two text boxes
' start the capture, and Button2 stops it. Button2's enabled state doubles as the recording flag,
' so the frame-acquired and frame-dropped handlers only count and redraw the overlay between Start
' and Stop. The frame and dropped counters are shared by the start, stop and event handlers.
Option Strict On
Option Explicit On
Imports System.ComponentModel

Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Disables Stop until a capture starts and draws yellow usage hints on the live overlay.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Button2.Enabled = False
        AxCalreviaDCAM1.Acquire = True
        AxCalreviaDCAM1.Overlay = True
        AxCalreviaDCAM1.OverlayColor = System.Drawing.Color.Yellow
        AxCalreviaDCAM1.OverlayText(10, 90, "Use avi file extention to record video")
        AxCalreviaDCAM1.OverlayText(10, 120, "Use bmp, tif or jpg to capture images")
        AxCalreviaDCAM1.OverlayText(10, 180, "Enter time lapse in seconds, press Start")
        AxCalreviaDCAM1.Acquire = True
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'make timelapse in seconds a variable
        Dim holder As String
        holder = TextBox2.Text
        Dim timelapse As Single
        ' CSng throws if the text is not a number, so nothing below runs and the buttons keep
        ' their state; "2.5" gives 2.5 seconds.
        timelapse = CSng(holder)
        ' Only Stop stays usable while recording, and its enabled state is what the frame handlers
        ' test.
        Button1.Enabled = False
        Button2.Enabled = True
        Button3.Enabled = False
        AxCalreviaDCAM1.OverlayColor = System.Drawing.Color.Red
        Dim filename As String
        filename = TextBox1.Text
        'now call the acquire function with (filename with extention, time lapse, zero)
        frame = 0
        AxCalreviaDCAM1.StartCapture(filename, timelapse, 0.0F)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Button1.Enabled = True
        ' Stop is disabled first, so frame events after this point no longer count or redraw.
        Button2.Enabled = False
        Button3.Enabled = True
        frame = 0
        dropped = 0
        AxCalreviaDCAM1.StopCapture()
        AxCalreviaDCAM1.OverlayColor = System.Drawing.Color.Lime
        AxCalreviaDCAM1.OverlayClear()
        AxCalreviaDCAM1.OverlayText(10, 90, "Finished recording")
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        AxCalreviaDCAM1.ShowProperties()
    End Sub


    Dim frame As Integer
    Dim dropped As Integer
    ''' <summary>
    ''' After 3 frames and 1 drop, the overlay shows "Recording frame #3" and "Frames dropped: 1".
    ''' </summary>
    Private Sub AxCalreviaDCAM1_FrameAcquired(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxCalreviaDCAM1.FrameAcquired
        If Button2.Enabled = True Then
            frame = frame + 1
            AxCalreviaDCAM1.OverlayClear()
            AxCalreviaDCAM1.OverlayText(10, 90, "Recording frame #" & frame)
            AxCalreviaDCAM1.OverlayText(10, 120, "Frames dropped: " & dropped)
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the acquired handler but only bumps the drop count, so the frame number shown stays
    ''' the same.
    ''' </summary>
    Private Sub AxCalreviaDCAM1_FrameDropped(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxCalreviaDCAM1.FrameDropped
        If Button2.Enabled = True Then
            dropped = dropped + 1
            AxCalreviaDCAM1.OverlayClear()
            AxCalreviaDCAM1.OverlayText(10, 90, "Recording frame #" & frame)
            AxCalreviaDCAM1.OverlayText(10, 120, "Frames dropped: " & dropped)
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        AxCalreviaDCAM1.ShowCompressionDlg()
    End Sub


End Class
