Imports System.Math
Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Data.SQLite

Partial Public Class Panel_Trade_Overview
    Inherits System.Windows.Forms.Form

End Class
