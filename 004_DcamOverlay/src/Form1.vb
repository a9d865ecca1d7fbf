Partial Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Time1 As Double
    Private Time2 As Double
    Private iCount As Integer

    Private Sub AxCalreviaDCAM1_FrameAcquired(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxCalreviaDCAM1.FrameAcquired
        Dim iX As Integer
        Dim iY As Integer
        Dim oImage As System.Array = AxCalreviaDCAM1.GetImageWindow(100, 50, 12, 12)

        'Display data in grid
        For iY = 1 To 11
            For iX = 1 To 7
                ' The image array is indexed column first, as (x, y).
                AxMSFlexGrid1.set_TextMatrix(iY, iX, oImage(iX, iY))
            Next
        Next

        'Draw overlays (move them around)
        AxCalreviaDCAM1.OverlayClear()
        ' Overlays are cleared first so only the current positions show.
        AxCalreviaDCAM1.OverlayText(xm, ym, "CalreviaDCAM Overlay")
        AxCalreviaDCAM1.OverlayRectangle(10 + ym, 10 + xm, 100 + ym, 100 + xm, 5)
        AxCalreviaDCAM1.OverlayEllipse(300 + ym, 200 - xm, 340 + ym, 180 - xm, 0)
        xm = xm + 1
        ' The overlays move one pixel right per frame. When xm reaches SizeX - 200 they return to
        ' the left edge and move down 10 pixels, and back to the top once ym reaches SizeY.
        If xm >= AxCalreviaDCAM1.SizeX - 200 Then
            xm = 0
            ym = ym + 10
            If ym >= AxCalreviaDCAM1.SizeY Then
                xm = 0
                ym = 0
            End If
        End If

    End Sub
    Private xm As Integer
    Private ym As Integer
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        AxCalreviaDCAM1.Acquire = True
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        AxCalreviaDCAM1.Acquire = False
    End Sub
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        AxCalreviaDCAM1.ShowProperties()
    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' initialize the flex grid
        Dim iCount As Integer

        ' The headers number the same 7 columns and 11 rows filled on each frame, so the grid
        ' needs at least 8 columns and 12 rows.
        For iCount = 1 To 7
            AxMSFlexGrid1.set_TextMatrix(0, iCount, iCount)
        Next
        For iCount = 1 To 11
            AxMSFlexGrid1.set_TextMatrix(iCount, 0, iCount)
        Next

        AxCalreviaDCAM1.Overlay = True
        xm = 0
        ym = 0
    End Sub
End Class
