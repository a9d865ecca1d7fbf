''' <summary>
''' Runs the DcamOverlay form's acquisition and checks its hosted camera control in three ways.
''' Frames must arrive only between Button1 and Button2. The grid must show the values of a small
''' image window. The text overlay must move one pixel right on each grab. After the picture
''' shrinks, eight more grabs must bring that overlay back to the top left.
''' </summary>
Public Class DcamOverlayTests
    <Fact>
    Public Sub StartShowsTheImageWindowInTheGridAndMovesTheOverlays()
        Using form As DcamOverlay.Form1 = Ui.Show(New DcamOverlay.Form1())
            Dim ax As AxCyveZo.AxCalreviaDCAM = Ui.Member(Of AxCyveZo.AxCalreviaDCAM)(form, "AxCalreviaDCAM1")
            Dim grid As DataGridView = Ui.Member(Of DataGridView)(form, "AxMSFlexGrid1")
            Dim frames As Integer = 0
            AddHandler ax.FrameAcquired, Sub() frames += 1
            Ui.Member(Of Button)(form, "Button1").PerformClick()
            Ui.Pump(300)
            Assert.True(frames > 0)
            Ui.Member(Of Button)(form, "Button2").PerformClick()
            Dim stopped As Integer = frames
            Ui.Pump(300)
            ' No FrameAcquired event may fire after Stop has been pressed.
            Assert.Equal(stopped, frames)

            Dim window(,) As Integer = CType(ax.GetImageWindow(100, 50, 12, 12), Integer(,))
            ' Only cells 1 to 11 down and 1 to 7 across are compared, indexed the same (x, y) way
            ' in both.
            For y As Integer = 1 To 11
                For x As Integer = 1 To 7
                    Assert.Equal(CStr(window(x, y)), CStr(grid(x, y).Value))
                Next
            Next

            Dim before As Integer = TextAt(ax, "X1")
            ax.Grab()
            Assert.Equal(before + 1, TextAt(ax, "X1"))
            ax.Grab()
            Assert.Equal(before + 2, TextAt(ax, "X1"))
            ' Grabbing adds no overlay, so exactly one text remains.
            Assert.Single(Ui.OverlayTexts(ax))

            ' A smaller picture whose height is no multiple of ten: the overlays still come back
            ' to the top left, after one row of ten pixels a frame.
            ax.SizeX = 201
            ax.SizeY = 65
            For i As Integer = 1 To 8
                ax.Grab()
            Next
            Assert.Equal(0, TextAt(ax, "X1"))
            Assert.Equal(0, TextAt(ax, "Y1"))
        End Using
    End Sub

    ''' <summary>
    ''' Returns the named coordinate of the first overlay item that has text, or -1 when no item has
    ''' any.
    ''' </summary>
    Private Function TextAt(ByVal ax As Control, ByVal coordinate As String) As Integer
        For Each item As Object In Ui.OverlayItems(ax)
            If item.GetType().GetField("Text").GetValue(item) IsNot Nothing Then Return CInt(item.GetType().GetField(coordinate).GetValue(item))
        Next
        Return -1
    End Function
End Class
