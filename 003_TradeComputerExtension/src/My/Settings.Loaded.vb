Namespace My

    Partial Friend NotInheritable Class MySettings

        ' Mono saves a setting that was not read since the start as a blank value. Read back, a blank value of any other
        ' type gives its default, but a blank text stays blank: a text setting with a default (HideDelay) gets it back.
        Protected Overrides Sub OnSettingsLoaded(sender As Object, e As Global.System.Configuration.SettingsLoadedEventArgs)
            MyBase.OnSettingsLoaded(sender, e)
            For Each p As Global.System.Configuration.SettingsPropertyValue In PropertyValues
                If p.Property.PropertyType Is GetType(String) AndAlso CStr(p.PropertyValue) = "" AndAlso p.Property.DefaultValue IsNot Nothing Then p.PropertyValue = p.Property.DefaultValue
            Next
        End Sub

    End Class
End Namespace
