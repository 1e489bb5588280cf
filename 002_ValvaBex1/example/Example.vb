''' <summary>
''' Starts the browser with the 4.1 settings window open.
''' </summary>
Module Example
    <STAThread()>
    Sub Main()
        AddHandler Form1.Shown, Sub() Call New Settings().Show()
        Application.Run(Form1)
    End Sub
End Module
