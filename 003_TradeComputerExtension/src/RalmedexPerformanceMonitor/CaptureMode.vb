' Declares two capture mode values: Screen, which is zero and the default, and Window.
Namespace RalmedexPerformanceMonitor
    Public Enum CaptureMode
        Screen
        Window
    End Enum
End Namespace
