Namespace My
    ''' <summary>
    ''' My.Settings is the browser's own stored settings (part 0's), so what this window stores is
    ''' what Form1 reads at its next start.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleName()> _
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.ValvaBex._0.My.MySettings
            Get
                Return Global.ValvaBex._0.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
