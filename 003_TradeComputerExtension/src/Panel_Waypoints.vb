' Declares part of a Windows Forms window whose fields hold labels and picture boxes grouped by a
' numeric suffix, plus selection, sort, fade and layout state and two background workers. Dispose
' releases the designer's component container before handing off to the base form.
Imports System.Security.Cryptography
Imports System.ComponentModel
Imports System.Runtime.CompilerServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Panel_Waypoints
    Inherits System.Windows.Forms.Form
#Disable Warning IDE1006 ' Benennungsstile

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Controls sharing a suffix, such as Mark3, Back3, System3 and MDistance3, make up one row.
    ''' </summary>
    Friend WithEvents Mark4 As Label
    Friend WithEvents Back4 As Label
    Friend WithEvents BTN_Destination3 As PictureBox
    Friend WithEvents BTN_Delete3 As PictureBox
    Friend WithEvents System3 As Label
    Friend WithEvents MDistance3 As Label
    Friend WithEvents Mark3 As Label
    Friend WithEvents Back3 As Label
    Friend WithEvents BTN_Destination2 As PictureBox
    Friend WithEvents BTN_Delete2 As PictureBox
    Friend WithEvents System2 As Label
    Friend WithEvents MDistance2 As Label
    Friend WithEvents Mark2 As Label
    Friend WithEvents Back2 As Label

    Dim BMSelID As Integer
    Dim Sort_BM_Name, Sort_BM_System, Sort_BM_Distance As Boolean
    Dim Sort_BM_Dir As Integer
    Dim BMType As Integer
    Dim FadeIn As Boolean
    Dim LastRow As Integer
    Dim CL_NA As String
    Dim SetTop, MaxHeight As Integer
    ''' <summary>
    ''' Both workers are created with each form instance but are not started here.
    ''' </summary>
    Dim BGW_Panel_open As New BackgroundWorker
    Dim BGW_Panel_close As New BackgroundWorker
    Dim cnt As Integer = 20


    ' Constructor
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally guarantees the base Dispose runs even if disposing the components throws.
        Try
            ' Components are released only on an explicit Dispose, never from the finalizer, and
            ' only when the container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
