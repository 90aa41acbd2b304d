' Holds the designer side of a form with six label controls and private fields for selection,
' cargo and material arrays, sort flags and directions, a DataView, layout values and two
' background workers. The field initializers create both workers and set cnt before the
' constructor body runs InitializeComponent. Dispose releases the components container before the
' base form cleans up.
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Panel_Cargo
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BTN_Cargo_BotLine As Label
    Friend WithEvents BTN_Cargo_TopLine As Label
    Friend WithEvents TXT_Cargo As Label
    Friend WithEvents TXT_Value As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label

    Private SelID As Long
    Private AzFTRCargo As Long
    Private Ar_FTRCargo As Object
    Private AzFTRMaterial As Long
    Private Ar_FTRMaterial As Object
    Private MatsTotal As Integer
    Private Sort_Mat_Name As Boolean
    Private Sort_Mat_Rarity As Boolean
    Private Sort_Mat_Qty As Boolean
    Private Sort_Mat_Type As Boolean
    Private Sort_Mat_Dir As Integer
    Private Sort_Com_Name As Boolean
    Private Sort_Com_Value As Boolean
    Private Sort_Com_Qty As Boolean
    Private Sort_Com_Average As Boolean
    Private Sort_Com_Dir As Integer
    Private dv_stand As DataView
    Private SetTop As Integer
    Private MaxHeight As Integer
    ''' <summary>
    ''' Both workers are created with the form itself, so neither is ever Nothing, but no handlers
    ''' are attached to them here.
    ''' </summary>
    Private BGW_Panel_open As BackgroundWorker = New BackgroundWorker
    Private BGW_Panel_close As BackgroundWorker = New BackgroundWorker
    ''' <summary>
    ''' Starts at 20 instead of the Integer default of zero.
    ''' </summary>
    Private cnt As Integer = 20

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the container throws.
        Try
            ' The container is released only on an explicit dispose, not from a finalizer, and
            ' only when it exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
