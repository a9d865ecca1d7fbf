''' <summary>
''' Drives the DcamCapture form through its buttons and text boxes with the reflection helpers in
''' Ui, then checks the hosted camera control's overlay texts and the files written to disk. Each
''' test writes into its own new temp folder, so files left by earlier runs cannot satisfy an
''' assertion. The recording tests set a path and a time lapse, press Button1, pump messages so
''' frames pile up, and then press Button2. The dialog test arms its handler before clicking,
''' because the dialog it opens is modal.
''' </summary>
Public Class DcamCaptureTests
    Private Shared Function NewFolder() As String
        ' The GUID in "N" form has no hyphens, so each call gives a new, unique folder name.
        Dim dir As String = Path.Combine(Path.GetTempPath(), "capture" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    <Fact>
    Public Sub StartRecordsAnAviOfTheCountedFramesAndStopFinishes()
        Dim file As String = Path.Combine(NewFolder(), "video.avi")
        Using form As DcamCapture.Form1 = Ui.Show(New DcamCapture.Form1())
            Dim ax As AxCyveZo.AxCalreviaDCAM = Ui.Member(Of AxCyveZo.AxCalreviaDCAM)(form, "AxCalreviaDCAM1")
            Assert.Contains("Enter time lapse in seconds, press Start", Ui.OverlayTexts(ax))
            Ui.Member(Of TextBox)(form, "TextBox1").Text = file
            Ui.Member(Of TextBox)(form, "TextBox2").Text = "0"
            Ui.Member(Of Button)(form, "Button1").PerformClick()
            Ui.Pump(500)
            ' This is read before Stop, because stopping replaces all overlay texts with the
            ' single "Finished recording" line.
            Dim counted As String = Ui.OverlayTexts(ax)(0)
            Ui.Member(Of Button)(form, "Button2").PerformClick()
            Assert.Equal(New List(Of String) From {"Finished recording"}, Ui.OverlayTexts(ax))

            Dim avi As Byte() = IO.File.ReadAllBytes(file)
            Assert.Equal("RIFF", Text.Encoding.ASCII.GetString(avi, 0, 4))
            Assert.Equal("AVI ", Text.Encoding.ASCII.GetString(avi, 8, 4))
            ' In a standard AVI file the RIFF, hdrl list and avih chunk headers take the first 48
            ' bytes, so offset 48 holds the main header's total frame count.
            Dim total As Integer = BitConverter.ToInt32(avi, 48)
            Assert.True(total > 0)
            ' The last overlay text shown while recording must count exactly as many frames as the
            ' file reports.
            Assert.Equal("Recording frame #" & total, counted)
            ' The idx1 chunk must come last, with its 8-byte header followed by one 16-byte entry
            ' per frame. For 10 frames it starts 168 bytes before the end.
            Dim idx As Integer = avi.Length - total * 16 - 8
            Assert.Equal("idx1", Text.Encoding.ASCII.GetString(avi, idx, 4))
        End Using
    End Sub

    <Fact>
    Public Sub ImagePathRecordsNumberedImages()
        Dim dir As String = NewFolder()
        Using form As DcamCapture.Form1 = Ui.Show(New DcamCapture.Form1())
            Ui.Member(Of TextBox)(form, "TextBox1").Text = Path.Combine(dir, "shot.bmp")
            Ui.Member(Of TextBox)(form, "TextBox2").Text = "0"
            Ui.Member(Of Button)(form, "Button1").PerformClick()
            ' With a zero time lapse, 300 ms of pumping must give at least two images, numbered
            ' from 0 and placed before the extension.
            Ui.Pump(300)
            Ui.Member(Of Button)(form, "Button2").PerformClick()
            Assert.True(IO.File.Exists(Path.Combine(dir, "shot0.bmp")))
            Assert.True(IO.File.Exists(Path.Combine(dir, "shot1.bmp")))
        End Using
    End Sub

    <Fact>
    Public Sub TimeLapseThatIsNotANumberThrowsBeforeAnythingChanges()
        Using form As DcamCapture.Form1 = Ui.Show(New DcamCapture.Form1())
            Ui.Member(Of TextBox)(form, "TextBox2").Text = "soon"
            ' Start must fail while it converts the text and before it toggles any button, so all
            ' three buttons keep their idle state.
            Assert.Throws(Of InvalidCastException)(Sub() Ui.Member(Of Button)(form, "Button1").PerformClick())
            Assert.True(Ui.Member(Of Button)(form, "Button1").Enabled)
            Assert.False(Ui.Member(Of Button)(form, "Button2").Enabled)
            Assert.True(Ui.Member(Of Button)(form, "Button3").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub CameraAndCompressionDialogsTakeEffect()
        Using form As DcamCapture.Form1 = Ui.Show(New DcamCapture.Form1())
            Dim ax As AxCyveZo.AxCalreviaDCAM = Ui.Member(Of AxCyveZo.AxCalreviaDCAM)(form, "AxCalreviaDCAM1")
            ' The handler is armed first because PerformClick blocks inside the modal dialog. The
            ' timer then ticks in the dialog's message loop to fill in and accept it.
            Ui.OnDialog(Sub(dlg)
                            Ui.Find(Of ComboBox)(dlg, "Mode").SelectedIndex = 2
                            Ui.Find(Of NumericUpDown)(dlg, "Gain").Value = 99
                            dlg.AcceptButton.PerformClick()
                        End Sub)
            Ui.Member(Of Button)(form, "Button3").PerformClick()
            ' Mode index 2 must become 3 bytes per pixel on the camera.
            Assert.Equal(3, ax.GetBytesPerPixel())
            Assert.Equal(99, ax.Gain)
            Ui.OnDialog(Sub(dlg)
                            Ui.Find(Of ListBox)(dlg, "Codec").SelectedItem = "Motion JPEG"
                            dlg.AcceptButton.PerformClick()
                        End Sub)
            Ui.Member(Of Button)(form, "Button4").PerformClick()
            Assert.Equal("Motion JPEG", ax.GetCodec())
        End Using
    End Sub
End Class
