Namespace My

    ''' <summary>
    ''' HideModuleName lets callers write My.Settings directly, without naming MySettingsProperty in
    ''' between.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty

        ''' <summary>
        ''' The help keyword links this property to the My.Settings topic in the designer.
        ''' </summary>
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>
        Friend ReadOnly Property Settings() As Global.VELRELINUpdate.My.MySettings
            Get
                Return Global.VELRELINUpdate.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
