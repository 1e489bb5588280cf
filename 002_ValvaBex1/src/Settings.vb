' Backs a settings window that loads saved values into its controls and writes each change back to
' My.Settings, reaching directly into Form1 and the HTML, History, Bookmarks and Problems forms
' through their default instances. Checkbox handlers show or hide Form1 controls and store the
' choice, and five colour menu items each paint the same controls across forms and store one
' colour under five keys. Some handlers save at once, while colour and CheckBox2 changes are kept
' only when Save runs in FormClosing or Button1. The update check downloads a version file,
' compares its first line and then deletes it.
Imports System.IO

Public Class Settings
    ''' <summary>
    ''' Mirrors the box into Form1's Button11 visibility and the ckbx2 setting; nothing is saved
    ''' here, so the value is kept only when FormClosing or Button1 calls Save.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged

        If CheckBox2.Checked = True Then
            Form1.Button11.Show()
            My.Settings.ckbx2 = True
        End If

        If CheckBox2.Checked = False Then              'httml gadget
            Form1.Button11.Hide()
            My.Settings.ckbx2 = False
        End If
    End Sub

    ''' <summary>
    ''' Every route that closes this form passes here, including Close() from Button1, Button3 and
    ''' LinkLabel1, so pending colour and ckbx2 changes are written.
    ''' </summary>
    Private Sub Settings_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        My.Settings.Save()
    End Sub

    Private Sub Settings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Only the stng colour is read back here; brwsrbg, HTML, hstry and bkmks are written by
        ' the colour handlers but not read in this file.
        BackColor = My.Settings.stng
        MenuStrip1.BackColor = My.Settings.stng
        DafaultToolStripMenuItem.BackColor = My.Settings.stng
        BlueToolStripMenuItem.BackColor = My.Settings.stng
        MaroonToolStripMenuItem.BackColor = My.Settings.stng
        LimeGreenToolStripMenuItem.BackColor = My.Settings.stng
        HunterGreenToolStripMenuItem.BackColor = My.Settings.stng

        ' Setting Checked raises CheckedChanged only when the stored value differs from the
        ' current one, so loading can show or hide Form1 controls and, for CheckBox3 and
        ' CheckBox4, save again.
        CheckBox2.Checked = My.Settings.ckbx2         'html gadget
        ' CheckBox3's handler assigns search the text "True" or "False", relying on VB's implicit
        ' conversion between that text and Boolean.
        CheckBox3.Checked = My.Settings.search
        TextBox1.Text = My.Settings.home

        CheckBox4.Checked = My.Settings.check4updates       'updates
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Close()
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Each of the five colour handlers works in the same order: Form1's Panel1 and Buttons 1, 2,
    ''' 3, 5, 6 and 7, then this form and its menu, then the HTML, History and Bookmarks forms,
    ''' storing the colour under brwsrbg, stng, HTML, hstry and bkmks. Adding a themed control means
    ''' editing all five handlers.
    ''' </summary>
    Private Sub DefaultToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DafaultToolStripMenuItem.Click
        Form1.Panel1.BackColor = Color.Gray
        Form1.Button1.BackColor = Color.Gray
        Form1.Button2.BackColor = Color.Gray
        Form1.Button3.BackColor = Color.Gray
        Form1.Button5.BackColor = Color.Gray
        Form1.Button6.BackColor = Color.Gray
        Form1.Button7.BackColor = Color.Gray

        My.Settings.brwsrbg = Color.Gray

        BackColor = Color.Gray
        MenuStrip1.BackColor = Color.Gray
        DafaultToolStripMenuItem.BackColor = Color.Gray
        BlueToolStripMenuItem.BackColor = Color.Gray
        MaroonToolStripMenuItem.BackColor = Color.Gray
        LimeGreenToolStripMenuItem.BackColor = Color.Gray
        HunterGreenToolStripMenuItem.BackColor = Color.Gray

        My.Settings.stng = Color.Gray

        ' Using HTML, History or Bookmarks through their default instances creates the form if it
        ' does not exist yet, so the colour is in place before it is first shown.
        HTML.BackColor = Color.Gray
        My.Settings.HTML = Color.Gray

        History.BackColor = Color.Gray
        My.Settings.hstry = Color.Gray

        Bookmarks.BackColor = Color.Gray
        My.Settings.bkmks = Color.Gray

    End Sub

    ''' <summary>
    ''' Same steps as the Gray handler, with Color.DarkBlue.
    ''' </summary>
    Private Sub BlueToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BlueToolStripMenuItem.Click
        Form1.Panel1.BackColor = Color.DarkBlue
        Form1.Button1.BackColor = Color.DarkBlue
        Form1.Button2.BackColor = Color.DarkBlue
        Form1.Button3.BackColor = Color.DarkBlue
        Form1.Button5.BackColor = Color.DarkBlue
        Form1.Button6.BackColor = Color.DarkBlue
        Form1.Button7.BackColor = Color.DarkBlue

        My.Settings.brwsrbg = Color.DarkBlue

        BackColor = Color.DarkBlue
        MenuStrip1.BackColor = Color.DarkBlue
        DafaultToolStripMenuItem.BackColor = Color.DarkBlue
        BlueToolStripMenuItem.BackColor = Color.DarkBlue
        MaroonToolStripMenuItem.BackColor = Color.DarkBlue
        LimeGreenToolStripMenuItem.BackColor = Color.DarkBlue
        HunterGreenToolStripMenuItem.BackColor = Color.DarkBlue

        My.Settings.stng = Color.DarkBlue

        HTML.BackColor = Color.DarkBlue
        My.Settings.HTML = Color.DarkBlue

        History.BackColor = Color.DarkBlue
        My.Settings.hstry = Color.DarkBlue

        Bookmarks.BackColor = Color.DarkBlue
        My.Settings.bkmks = Color.DarkBlue
    End Sub

    Private Sub MaroonToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaroonToolStripMenuItem.Click
        Form1.Panel1.BackColor = Color.Maroon
        Form1.Button1.BackColor = Color.Maroon
        Form1.Button2.BackColor = Color.Maroon
        Form1.Button3.BackColor = Color.Maroon
        Form1.Button5.BackColor = Color.Maroon
        Form1.Button6.BackColor = Color.Maroon
        Form1.Button7.BackColor = Color.Maroon

        My.Settings.brwsrbg = Color.Maroon

        BackColor = Color.Maroon
        MenuStrip1.BackColor = Color.Maroon
        DafaultToolStripMenuItem.BackColor = Color.Maroon
        BlueToolStripMenuItem.BackColor = Color.Maroon
        MaroonToolStripMenuItem.BackColor = Color.Maroon
        LimeGreenToolStripMenuItem.BackColor = Color.Maroon
        HunterGreenToolStripMenuItem.BackColor = Color.Maroon

        My.Settings.stng = Color.Maroon

        HTML.BackColor = Color.Maroon
        My.Settings.HTML = Color.Maroon

        History.BackColor = Color.Maroon
        My.Settings.hstry = Color.Maroon

        Bookmarks.BackColor = Color.Maroon
        My.Settings.bkmks = Color.Maroon
    End Sub

    Private Sub LimeGreenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LimeGreenToolStripMenuItem.Click
        Form1.Panel1.BackColor = Color.LimeGreen
        Form1.Button1.BackColor = Color.LimeGreen
        Form1.Button2.BackColor = Color.LimeGreen
        Form1.Button3.BackColor = Color.LimeGreen
        Form1.Button5.BackColor = Color.LimeGreen
        Form1.Button6.BackColor = Color.LimeGreen
        Form1.Button7.BackColor = Color.LimeGreen

        My.Settings.brwsrbg = Color.LimeGreen

        BackColor = Color.LimeGreen
        MenuStrip1.BackColor = Color.LimeGreen
        DafaultToolStripMenuItem.BackColor = Color.LimeGreen
        BlueToolStripMenuItem.BackColor = Color.LimeGreen
        MaroonToolStripMenuItem.BackColor = Color.LimeGreen
        LimeGreenToolStripMenuItem.BackColor = Color.LimeGreen
        HunterGreenToolStripMenuItem.BackColor = Color.LimeGreen

        My.Settings.stng = Color.LimeGreen

        HTML.BackColor = Color.LimeGreen
        My.Settings.HTML = Color.LimeGreen

        History.BackColor = Color.LimeGreen
        My.Settings.hstry = Color.LimeGreen

        Bookmarks.BackColor = Color.LimeGreen
        My.Settings.bkmks = Color.LimeGreen
    End Sub

    ''' <summary>
    ''' The Hunter Green item applies Color.DarkGreen under the same five keys.
    ''' </summary>
    Private Sub HunterGreenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HunterGreenToolStripMenuItem.Click
        Form1.Panel1.BackColor = Color.DarkGreen
        Form1.Button1.BackColor = Color.DarkGreen
        Form1.Button2.BackColor = Color.DarkGreen
        Form1.Button3.BackColor = Color.DarkGreen
        Form1.Button5.BackColor = Color.DarkGreen
        Form1.Button6.BackColor = Color.DarkGreen
        Form1.Button7.BackColor = Color.DarkGreen

        My.Settings.brwsrbg = Color.DarkGreen

        BackColor = Color.DarkGreen
        MenuStrip1.BackColor = Color.DarkGreen
        DafaultToolStripMenuItem.BackColor = Color.DarkGreen
        BlueToolStripMenuItem.BackColor = Color.DarkGreen
        MaroonToolStripMenuItem.BackColor = Color.DarkGreen
        LimeGreenToolStripMenuItem.BackColor = Color.DarkGreen
        HunterGreenToolStripMenuItem.BackColor = Color.DarkGreen

        My.Settings.stng = Color.DarkGreen

        HTML.BackColor = Color.DarkGreen
        My.Settings.HTML = Color.DarkGreen

        History.BackColor = Color.DarkGreen
        My.Settings.hstry = Color.DarkGreen

        Bookmarks.BackColor = Color.DarkGreen
        My.Settings.bkmks = Color.DarkGreen
    End Sub

    ''' <summary>
    ''' The box text is stored as typed, so an empty address is saved too; the message appears
    ''' before Save runs.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        My.Settings.home = TextBox1.Text
        MsgBox("Homepage Changed.", MsgBoxStyle.Information, "New Homepage Set")

        My.Settings.Save()
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged

        ' Unlike CheckBox2, this handler saves immediately on every change.
        If CheckBox3.Checked = True Then
            Form1.TextBox1.Visible = True
            My.Settings.search = "True"
            My.Settings.Save()
        End If

        If CheckBox3.Checked = False Then
            Form1.TextBox1.Visible = False
            My.Settings.search = "False"
            My.Settings.Save()
        End If

    End Sub

    ''' <summary>
    ''' The sleeps run on the UI thread, so the window takes no input for about 6.3 seconds (5000 +
    ''' 1000 + 300 ms) while the wait cursor shows; Form1 is hidden and shown again at 800 by 552
    ''' rather than restarted as a process.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Closing this form first fires FormClosing, so settings are saved before the other forms
        ' close.
        Close()
        History.Close()
        Bookmarks.Close()
        HTML.Close()
        Problems.Close()
        Cursor.Current = Cursors.WaitCursor
        Threading.Thread.Sleep(5000)
        Form1.Hide()
        System.Threading.Thread.Sleep(1000)
        Form1.Refresh()
        System.Threading.Thread.Sleep(300)      'restart browser
        Form1.Width = 800
        Form1.Height = 552
        Form1.Show()
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Problems is shown before this form closes, and Close triggers FormClosing, which saves
        ' pending settings.
        Problems.Show()
        Me.Close()
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        ' check4updates is only stored here; Button4 in this file does not consult it.
        If CheckBox4.Checked = True Then
            My.Settings.check4updates = True
            My.Settings.Save()
        End If

        If CheckBox4.Checked = False Then
            My.Settings.check4updates = False
            My.Settings.Save()
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Downloads the published version text to a fixed path, over a file that an earlier check
        ' left there. The first line of that file replaces Form1.Label1's text.
        Try
            ' The arguments give empty credentials, no progress UI, a 100000 ms connection timeout
            ' and overwrite True, so a file left by an interrupted check is replaced. Only
            ' WebException is caught.
            My.Computer.Network.DownloadFile("http://updates.example/resources/UBVer.txt", "C:\ProgramData\version.txt", "", "", False, 100000, True)
        Catch ex As Net.WebException
            MsgBox("Unable to check for updates: " & ex.Message)
            Exit Sub
        End Try
        ' If the file is missing despite a successful download, Label1 keeps its previous text and
        ' the comparison below uses that.
        If File.Exists("C:\ProgramData\version.txt") Then
            Using reader As IO.TextReader = New IO.StreamReader("C:\ProgramData\version.txt")
                Form1.Label1.Text = reader.ReadLine()
            End Using
        End If

        ' An exact string match on the first line ends the check; anything else, such as "4.2", "
        ' 4.1" or an empty line, falls through to the update prompt.
        If Form1.Label1.Text = "4.1" Then
            MsgBox("No updates available")
            Kill("C:\ProgramData\version.txt")
            Exit Sub
        End If


        Dim Result As MsgBoxResult = MsgBox("There is a newer version available, would you like to visit the website to update?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Update Available")

        ' The file is deleted before acting on the answer, so it is removed whether the user picks
        ' Yes or No.
        Kill("C:\ProgramData\version.txt")
        If Result = MsgBoxResult.Yes Then
            System.Diagnostics.Process.Start("http://www.vendor.example/downloads.php")
        End If
    End Sub
End Class
