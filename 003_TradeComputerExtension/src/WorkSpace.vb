Imports System.Globalization

Public Class WorkSpace

    Public Sub New()
        ' Dieser Aufruf ist für den Designer.
        Call InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        'Standard Kultur => KP wird mit Decimalpunkt angegeben
        Application.CurrentCulture = New CultureInfo("EN-US")

    End Sub

    Private Sub WorkSpace_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Replaces the designer's 10x10 client size with the stored screen size.
        Me.Height = MD_VELRELIN_Vars.ScreenSize.Height
        Me.Width = MD_VELRELIN_Vars.ScreenSize.Width

    End Sub

    Private Sub Workspace_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        ' Shown fires once, after first display, so startup runs with the workspace already
        ' visible.
        Call Ablauf_Startprozedur.VELRELIN_PreStart()

    End Sub

End Class
