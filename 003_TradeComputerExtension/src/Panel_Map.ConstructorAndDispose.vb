Partial Public Class Panel_Map
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    ''' <summary>
    ''' Fixed arrays of 100 slots each, indices 0 to 99.
    ''' </summary>
    Private ObjPics(0 To 99) As PictureBox
    Private ObjLabel(0 To 99) As Label
    Private Map_ZoomLevelValues As New List(Of String)
    Public TargetID As Integer = -1
    Public Map_ZoomLevel As Integer = 1

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even when disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
