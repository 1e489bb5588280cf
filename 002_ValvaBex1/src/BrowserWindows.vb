''' <summary>
''' The browser's windows that this settings window acts on are part 0's: each name returns part
''' 0's default instance, so both settings windows act on the same browser.
''' </summary>
Friend Module BrowserWindows
    Friend ReadOnly Property Form1() As Global.ValvaBex._0.Form1
        Get
            Return Global.ValvaBex._0.My.MyProject.Forms.Form1
        End Get
    End Property

    Friend ReadOnly Property HTML() As Global.ValvaBex._0.HTML
        Get
            Return Global.ValvaBex._0.My.MyProject.Forms.HTML
        End Get
    End Property

    Friend ReadOnly Property History() As Global.ValvaBex._0.History
        Get
            Return Global.ValvaBex._0.My.MyProject.Forms.History
        End Get
    End Property

    Friend ReadOnly Property Bookmarks() As Global.ValvaBex._0.Bookmarks
        Get
            Return Global.ValvaBex._0.My.MyProject.Forms.Bookmarks
        End Get
    End Property

    Friend ReadOnly Property Problems() As Global.ValvaBex._0.Problems
        Get
            Return Global.ValvaBex._0.My.MyProject.Forms.Problems
        End Get
    End Property
End Module
