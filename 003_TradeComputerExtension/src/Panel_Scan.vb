' A Windows Forms window that declares labels, a tooltip, a picture box and public scan-table
' fields, along with private text strings and sort flags. The constructor builds the controls
' first, and Dispose releases the component container before the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Panel_Scan
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Element4 As Label
    Friend WithEvents Element3 As Label
    Friend WithEvents Element2 As Label
    Friend WithEvents Element1 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Panel_ToolTip As ToolTip
    Friend WithEvents Scan_Highlight As Label
    Friend WithEvents WaitForCalc As PictureBox
    Friend WithEvents BTN_ForceEDSM As Label

    Public Scan_Table As DataTable
    ''' <summary>
    ''' Integer fields start at 0 until some code assigns them.
    ''' </summary>
    Public AzFTRScans As Integer
    Public ScanSelectedID As Integer
    ''' <summary>
    ''' The CL_ strings hold Nothing until they are assigned.
    ''' </summary>
    Private CL_Star As String
    Private CL_Planet As String
    Private CL_Sol As String
    Private CL_Days As String
    ''' <summary>
    ''' Each Sort_ flag starts as False.
    ''' </summary>
    Private Sort_ScanType As Boolean
    Private Sort_StarSystem As Boolean
    Private Sort_Type As Boolean
    Private Sort_Name As Boolean
    Private Sort_Class As Boolean
    Private Sort_Landable As Boolean
    Private Sort_Time As Boolean
    Private Sort_Dir As Boolean
    Private CL_Processing As String
    Private CL_Complete As String
    Private CL_Failed As String
    Private CL_ServerDown As String
    Private CL_DataIncomplete As String
    Private CL_Connecting As String

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' AndAlso skips the container when it is Nothing, or when disposing is False, as on
            ' the finalizer path.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally makes the base form dispose even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
