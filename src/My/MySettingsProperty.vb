Namespace My
    ''' <summary>
    ''' HideModuleName lets callers write My.Settings without naming this module.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.PriceRangeSlider.My.MySettings
            Get
                ' Every caller gets the same shared Default settings object.
                Return Global.PriceRangeSlider.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
