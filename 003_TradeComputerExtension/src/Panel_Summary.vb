' Declares part of a designer-generated Windows Forms window: one picture box whose events can be
' handled, plus integer fields stored on each form instance.
Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Panel_Summary
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets this class handle the picture box's events with Handles clauses.
    ''' </summary>
    Friend WithEvents BTN_FilterBodies As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Class-level Dim fields are private and start at zero.
    ''' </summary>
    Dim StarSystemPanelHeight As Integer
    Dim SystemSummaryPanelHeight As Integer
    Dim AzCanShow As Integer
    Dim SumSelectID As Integer
    Dim MaxHeight As Integer
    Dim SetTop As Integer
    ''' <summary>
    ''' Public, so code outside the form can read or set it.
    ''' </summary>
    Public PanelWidth As Integer
End Class
