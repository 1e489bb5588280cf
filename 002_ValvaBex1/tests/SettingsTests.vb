''' <summary>
''' The 4.1 settings window's jobs, on the running browser and across a restart of the program.
''' </summary>
Public Class SettingsTests
    ''' <summary>
    ''' The update-check tests write this file before a check and expect the check to have deleted
    ''' it afterwards.
    ''' </summary>
    Private Const Version As String = "C:\ProgramData\version.txt"

    ''' <summary>
    ''' Form1 is shown before the settings window so that the settings window acts on a browser that
    ''' is already on screen. Each call builds a new Settings, so a second call after Restart gets a
    ''' window that loads the stored state afresh.
    ''' </summary>
    Private Shared Function Open() As Settings
        Form1.Show()
        Dim window As New Settings()
        window.Show()
        Return window
    End Function

    ''' <summary>Ends the program's windows and starts them again from what was saved.</summary>
    Private Shared Sub Restart()
        ' Reloading first throws away settings that were changed in memory but not saved.
        ' Disposing the default instances means the next use of Form1 builds a new one, which
        ' reads only what was stored.
        My.Settings.Reload()
        For Each window As Form In Windows()
            window.Dispose()
        Next
        Form1.Show()
    End Sub

    <Theory>
    <InlineData("DafaultToolStripMenuItem", "Gray")>
    <InlineData("BlueToolStripMenuItem", "DarkBlue")>
    <InlineData("MaroonToolStripMenuItem", "Maroon")>
    <InlineData("LimeGreenToolStripMenuItem", "LimeGreen")>
    <InlineData("HunterGreenToolStripMenuItem", "DarkGreen")>
    Public Sub AThemeColoursEveryWindowAndIsKeptForTheNextStart(theme As String, name As String)
        Ui.Run(Sub()
                   Dim colour As Color = Color.FromName(name)
                   ' The stored colour starts as black, which differs from every colour in the
                   ' data, so matching colours afterwards can only come from the click.
                   My.Settings.brwsrbg = Color.Black
                   Dim window As Settings = Open()
                   ' Items are found by their designer names exactly as written, such as
                   ' "DafaultToolStripMenuItem", and a misspelt key would make the cast fail on
                   ' Nothing.
                   CType(window.ThemesToolStripMenuItem.DropDownItems(theme), ToolStripMenuItem).PerformClick()
                   Assert.All(New Control() {Form1.Panel1, Form1.Button1, Form1.Button7, window, window.MenuStrip1, HTML, History, Bookmarks}, Sub(c) Assert.Equal(colour, c.BackColor))
                   window.Close()
                   Restart()
                   ' Restart re-shows only Form1, so these three windows are opened again to check
                   ' that they take the kept colour when they load.
                   HTML.Show()
                   History.Show()
                   Bookmarks.Show()
                   ' After the restart the check uses Button5 instead of Button7, and a freshly
                   ' opened settings window has to colour itself from the stored value.
                   Assert.All(New Control() {Form1.Panel1, Form1.Button5, Open(), HTML, History, Bookmarks}, Sub(c) Assert.Equal(colour, c.BackColor))
               End Sub)
    End Sub

    <Fact>
    Public Sub TheHtmlGadgetShowsAndHidesAndIsKept()
        Ui.Run(Sub()
                   Dim window As Settings = Open()
                   ' The box starts checked because Run reset the settings to their defaults.
                   Assert.True(window.CheckBox2.Checked)
                   window.CheckBox2.Checked = False
                   Assert.False(Form1.Button11.Visible)
                   window.Close()
                   Restart()
                   ' The hidden state has to survive the restart, so it must have been stored and
                   ' not only applied.
                   Assert.False(Form1.Button11.Visible)
                   window = Open()
                   Assert.False(window.CheckBox2.Checked)
                   window.CheckBox2.Checked = True
                   Assert.True(Form1.Button11.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub TheSearchGadgetShowsAndHidesAndIsSavedAtOnce()
        Ui.Run(Sub()
                   Dim window As Settings = Open()
                   Assert.True(window.CheckBox3.Checked)
                   window.CheckBox3.Checked = False
                   Assert.False(Form1.TextBox1.Visible)
                   ' Reload without a restart shows the value was already written to storage when
                   ' the box changed, and that it is kept as the text "False".
                   My.Settings.Reload()
                   Assert.Equal("False", My.Settings.search)
                   window.CheckBox3.Checked = True
                   Assert.True(Form1.TextBox1.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub TheNewHomepageIsWhereHomeGoes()
        Ui.Run(Sub()
                   Dim window As Settings = Open()
                   ' This waits for the browser to show its start address first, so the later wait
                   ' can only pass once home has changed.
                   Ui.WaitFor(Function() Form1.ComboBox1.Text <> "")
                   window.TextBox1.Text = "http://127.0.0.1:1/mine"
                   ' Answer presses OK on the box that Button2 shows. If no box appears, the text
                   ' stays Nothing and the assertion fails.
                   Assert.Equal("Homepage Changed.", Answer(DialogResult.OK, AddressOf window.Button2.PerformClick))
                   My.Settings.Reload()
                   ' Port 1 on the loopback address needs no server to answer, because only the
                   ' address text in ComboBox1 is checked.
                   Form1.Button9.PerformClick()
                   Ui.WaitFor(Function() Form1.ComboBox1.Text = "http://127.0.0.1:1/mine")
               End Sub)
    End Sub

    <Fact>
    Public Sub TheChoiceToCheckForUpdatesOnStartupIsKept()
        Ui.Run(Sub()
                   Dim window As Settings = Open()
                   Assert.False(window.CheckBox4.Checked)
                   window.CheckBox4.Checked = True
                   Restart()
                   Assert.True(Open().CheckBox4.Checked)
               End Sub)
    End Sub

    <Fact>
    Public Sub CheckingForUpdatesWithTheCurrentVersionSaysSo()
        ' With "4.0" in the file, the check must still report no updates and show 4.1.
        File.WriteAllText(Version, "4.0" & vbLf)
        Ui.Run(Sub()
                   Dim window As Settings = Open()
                   Assert.Equal("No updates available", Answer(DialogResult.OK, AddressOf window.Button4.PerformClick))
                   Assert.Equal("4.1", Form1.Label1.Text)
                   Assert.False(File.Exists(Version))
               End Sub)
    End Sub

    <Fact>
    Public Sub CheckingForUpdatesWithoutTheUpdateServerSaysSo()
        Dim proxy As Net.IWebProxy = Net.WebRequest.DefaultWebProxy
        ' Every request through the default proxy now fails. The Finally block puts the old proxy
        ' back so that later tests can reach the stub server.
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:1")
        Try
            Ui.Run(Sub() Assert.StartsWith("Unable to check for updates", Answer(DialogResult.OK, AddressOf Open().Button4.PerformClick)))
        Finally
            Net.WebRequest.DefaultWebProxy = proxy
        End Try
    End Sub

    <Fact>
    Public Sub CheckingForUpdatesWithAnotherVersionOffersTheUpdate()
        ' STUB_WEB points at the folder that the stub web server serves, and the host name is a
        ' folder inside it.
        Dim published As String = Path.Combine(Environment.GetEnvironmentVariable("STUB_WEB"), "updates.example", "resources", "UBVer.txt")
        File.WriteAllText(published, "4.2" & vbLf)
        Try
            Ui.Run(Sub()
                       Dim window As Settings = Open()
                       ' Answering No turns down the offered update, yet Label1 is still expected
                       ' to show the published version.
                       Assert.StartsWith("There is a newer version available", Answer(DialogResult.No, AddressOf window.Button4.PerformClick))
                       Assert.Equal("4.2", Form1.Label1.Text)
                       Assert.False(File.Exists(Version))
                   End Sub)
        Finally
            ' The published version is put back to 4.1 so that other tests find the current
            ' version.
            File.WriteAllText(published, "4.1" & vbLf)
        End Try
    End Sub

    <Fact>
    Public Sub RestartClosesTheOtherWindowsAndShowsTheBrowserAgain()
        Ui.Run(Sub()
                   Dim window As Settings = Open()
                   Dim others As Form() = {History, Bookmarks, HTML, Problems}
                   For Each other As Form In others
                       other.Show()
                   Next
                   ' The browser is shrunk so that seeing 800×552 afterwards proves the restart
                   ' reset its size.
                   Form1.Size = New Size(300, 200)
                   window.Button3.PerformClick()
                   Assert.True(window.IsDisposed AndAlso others.All(Function(other) other.IsDisposed))
                   Assert.True(Form1.Visible)
                   Assert.Equal(New Size(800, 552), Form1.Size)
               End Sub)
    End Sub

    <Fact>
    Public Sub TheProblemsLinkShowsTheReportFormAndClosesSettings()
        Ui.Run(Sub()
                   Dim window As Settings = Open()
                   ' LinkLabel has no public way to raise LinkClicked, so its protected
                   ' OnLinkClicked is invoked through reflection with the first link.
                   GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(window.LinkLabel1, {New LinkLabelLinkClickedEventArgs(window.LinkLabel1.Links(0))})
                   Assert.True(Problems.Visible)
                   Assert.True(window.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Public Sub CloseClosesTheWindowAndSavesTheSettings()
        Ui.Run(Sub()
                   Dim window As Settings = Open()
                   window.MaroonToolStripMenuItem.PerformClick()
                   ' Button1 must both dispose the window and save, and the Reload then checks the
                   ' stored colour and not the one in memory.
                   window.Button1.PerformClick()
                   Assert.True(window.IsDisposed)
                   My.Settings.Reload()
                   Assert.Equal(Color.Maroon, My.Settings.stng)
               End Sub)
    End Sub

    <Fact>
    Public Sub OpeningTheWindowRestoresTheStoredState()
        Ui.Run(Sub()
                   ' These values are stored before Open so that the window's loading code is what
                   ' applies them.
                   My.Settings.ckbx2 = "False"
                   My.Settings.search = "False"
                   My.Settings.check4updates = True
                   My.Settings.home = "http://example.org/"
                   My.Settings.stng = Color.Maroon
                   Dim window As Settings = Open()
                   Assert.False(window.CheckBox2.Checked OrElse window.CheckBox3.Checked)
                   Assert.True(window.CheckBox4.Checked)
                   Assert.Equal("http://example.org/", window.TextBox1.Text)
                   Assert.Equal(Color.Maroon, window.BackColor)
                   ' The menu item's colour shows that the stored colour reaches the theme items
                   ' as well as the form.
                   Assert.Equal(Color.Maroon, window.HunterGreenToolStripMenuItem.BackColor)
               End Sub)
    End Sub
End Class
