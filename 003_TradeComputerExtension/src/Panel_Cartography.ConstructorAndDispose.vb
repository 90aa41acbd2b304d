' Holds the form's shared state fields and its lifecycle: the constructor builds the designer
' controls, and Dispose frees the component container before the base form.
Imports System.Data.SQLite
Imports System.Data.SQLite.SQLiteConnection

Partial Public Class Panel_Cartography
    Inherits System.Windows.Forms.Form

    Dim FilterVisible As Boolean = False
    Dim FilterActive As Boolean = False
    Dim IDSelected As Integer = 0
    Dim SSV As New Timer With {.Interval = 10}
    Dim EXV As New Timer With {.Interval = 10}
    Dim SagA_X As Decimal = 25.219D
    Dim SagA_Y As Decimal = -20.906D
    Dim SagA_Z As Decimal = 25899.969D
    Dim StatsAvailable As Boolean = True
    Dim StarPicsID(7) As Integer
    Dim BodyPicsID(8, 6) As Integer
    ''' <summary>
    ''' Field initializers like these run before the constructor's InitializeComponent call, so both
    ''' labels are fetched once for each form instance.
    ''' </summary>
    Dim CL_Bio As String = MD_VELRELIN_Functions.CheckLang("BIOLOGICAL")
    Dim CL_Geo As String = MD_VELRELIN_Functions.CheckLang("GEOLOGICAL")

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if releasing the components
        ' throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
