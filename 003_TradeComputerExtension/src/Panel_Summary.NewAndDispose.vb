' Builds the summary form and tears it down: the constructor creates the designer's controls, and
' Dispose releases the designer's component container before the base form disposes itself.
Partial Public Class Panel_Summary
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.

    Private StarSystemOpen As Boolean = True
    Private SystemSummaryOpen As Boolean = True
    Private BGW_Summary_open As New System.ComponentModel.BackgroundWorker
    Private BGW_Summary_close As New System.ComponentModel.BackgroundWorker
    Private cnt As Integer = 20

    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sitting in Finally, the base form is still disposed even when releasing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
