Namespace RalmedexPerformanceMonitor
    ''' <summary>
    ''' Takes a picture of the screen area a window covers (CaptureMode.Window) or of the whole
    ''' screen that window is on (CaptureMode.Screen), through Graphics.CopyFromScreen.
    ''' </summary>
    Public Class ScreenCapturer

        Public Shared Function Capture(ByVal handle As IntPtr, Optional ByVal mode As CaptureMode = CaptureMode.Window) As Bitmap
            Dim Area As Rectangle
            If mode = CaptureMode.Screen Then
                Area = Screen.FromHandle(handle).Bounds
            Else
                ' The window's client area in screen coordinates.
                Dim Wnd As Control = Control.FromHandle(handle)
                Area = Wnd.RectangleToScreen(Wnd.ClientRectangle)
            End If

            Dim Shot As New Bitmap(Area.Width, Area.Height, Imaging.PixelFormat.Format32bppArgb)
            Using G As Graphics = Graphics.FromImage(Shot)
                G.CopyFromScreen(Area.Left, Area.Top, 0, 0, Area.Size, CopyPixelOperation.SourceCopy)
            End Using
            Return Shot
        End Function

    End Class
End Namespace
