Option Explicit On
Option Infer Off

Imports System.ComponentModel

Partial Public Class Panel_Route_Planner
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.

    Private TT As New ToolTip

    Dim IC_SortOrder As SortOrder = SortOrder.Ascending
    Dim EC_SortOrder As SortOrder = SortOrder.Ascending

    ''' <summary>
    ''' VB bounds are inclusive, so this holds four buffers, goods slots 0 to AzGoods with slot 0
    ''' unused, and seven fields per good.
    ''' </summary>
    Private ArExport(3, MD_VELRELIN_Vars.AzGoods, 6)
    '0> Export- & Import-Buffer
    '2-dim: Goods array (1-based)
    '3-dim: 0 = facility name
    '       1 = facility quantity
    '       2 = ground price
    '       3 = station exchange price
    '       4 = planet exchange price
    '       5 = Hauler infrastructure
    '       6 = System infrastructure
    Private ArImport(3, MD_VELRELIN_Vars.AzGoods, 4)

    Dim pOrigin As New BackgroundWorker

    Dim pSequential As New BackgroundWorker

    Dim pInterjectional As New BackgroundWorker

    Dim pBidirectional As New BackgroundWorker

    ''' <summary>
    ''' Upper bound 5 gives six goods line panels, 0 to 5.
    ''' </summary>
    Private SPanel(5) As Panel     'GoodsLines
    Dim Ar_RoutePool As New List(Of Integer)
    '0> List of stations those can be used in route calculation

    Dim myCoolPoint As New Point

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
            ' Runs in Finally so the base form still releases its window even if disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
