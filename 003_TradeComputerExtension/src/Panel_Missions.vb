' Declares a Windows Forms form that holds picture boxes and labels for up to eight numbered
' entries, flags and a direction value for sorting, display strings and a DataView for results.
' The constructor builds the controls, and Dispose releases the component container before the
' base form cleans up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Panel_Missions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container for designer-created components; Dispose releases it only when it is not Nothing.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents MissDES1 As PictureBox
    Friend WithEvents MissDiv2 As Label
    Friend WithEvents MissIcon2 As PictureBox
    Friend WithEvents MissRep2 As PictureBox
    Friend WithEvents MissInf2 As PictureBox
    Friend WithEvents MissLoc2 As Label
    Friend WithEvents MissName2 As Label
    Friend WithEvents MissDist2 As Label
    Friend WithEvents MissTime2 As Label
    Friend WithEvents MissReward2 As Label
    Friend WithEvents MissInfo1 As PictureBox
    Friend WithEvents MissInfo8 As PictureBox
    Friend WithEvents MissInfo7 As PictureBox
    Friend WithEvents MissInfo6 As PictureBox
    Friend WithEvents MissInfo5 As PictureBox
    Friend WithEvents MissInfo4 As PictureBox
    Friend WithEvents MissInfo3 As PictureBox
    Friend WithEvents MissInfo2 As PictureBox
    Friend WithEvents MissDelete1 As PictureBox
    Friend WithEvents MissDelete8 As PictureBox
    Friend WithEvents MissDelete7 As PictureBox
    Friend WithEvents MissDelete6 As PictureBox
    Friend WithEvents MissDelete5 As PictureBox
    Friend WithEvents MissDelete4 As PictureBox
    Friend WithEvents MissDelete3 As PictureBox
    Friend WithEvents MissDelete2 As PictureBox

#Region "Code for Mission Panel"

    Dim SortDir As Integer

    ''' <summary>
    ''' One flag per sortable column; each starts False until code sets it.
    ''' </summary>
    Dim Sort_System As Boolean
    Dim Sort_Type As Boolean
    Dim Sort_Distance As Boolean
    Dim Sort_Time As Boolean
    Dim Sort_Reward As Boolean

    Dim Ar_FTRMissions As Object, AzFTRMissions As Integer               'Used for FTR Display

#End Region

#Region "Common Local and Global Variables - Mission Assassin"

    ''' <summary>
    ''' Each of these strings starts as Nothing and must be assigned before its text is shown.
    ''' </summary>
    Dim CL_Reputation As String
    Dim CL_Reward As String
    Dim CL_Target As String
    Dim CL_Cargo As String
    Dim CL_Units As String
    Dim CL_Passengers As String
    Dim CL_VIP As String
    Dim CL_Wanted As String
    Dim CL_Client As String
    Dim CL_Clients As String
    Dim CL_Targets As String
    Dim CL_Hour As String
    Dim CL_Hours As String
    Dim CL_Days As String
    Dim CL_Day As String
    Dim CL_Minute As String
    Dim CL_MissionName As String
    Dim CL_Location As String
    Dim CL_Influence As String

#End Region

    ''' <summary>
    ''' Nothing until a view is created and assigned.
    ''' </summary>
    Dim dv_stand As System.Data.DataView 'We setup a view for the results

    ''' <summary>
    ''' InitializeComponent must run first, because the WithEvents controls are Nothing until it
    ''' creates them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the components
        ' throws.
        Try
            ' When disposing is False, managed components are left alone and only the base cleanup
            ' runs.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
