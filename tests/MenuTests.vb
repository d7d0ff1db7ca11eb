''' <summary>
''' Opens each menu item's dialog from MainForm and works it while it is open, with WithDialog
''' finding the dialog by type from a timer armed before the click.
''' </summary>
Public Class MenuTests

    ' Clicks the menu item and hands the dialog it opens to act, which must close it.
    Private Sub WithDialog(Of T As Form)(ByVal item As ToolStripMenuItem, ByVal act As Action(Of T))
        ' A Windows Forms timer ticks on the UI thread from whichever message loop is running,
        ' including one that runs while the click waits on the dialog.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim dialog = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                   If dialog IsNot Nothing AndAlso dialog.Visible Then
                                       ' The timer is stopped before act so that no later tick
                                       ' hands the same dialog over twice.
                                       timer.Stop()
                                       act(dialog)
                                   End If
                               End Sub
        timer.Start()
        item.PerformClick()
        ' Dispose also stops a timer that never found its dialog.
        timer.Dispose()
    End Sub

    <Fact>
    Public Sub SettingsDialogChangesTopMostOnOkOnly()
        Dim f = FirstStart()
        Dim shownChecked As Boolean
        WithDialog(Of OptionForm)(f.menu_Option, Sub(d)
                                                     shownChecked = d.CheckBox1.Checked
                                                     d.CheckBox1.Checked = False
                                                     d.btn_Cancel.PerformClick()
                                                 End Sub)
        Assert.True(shownChecked)
        ' Cancel leaves the flag as it was.
        Assert.Equal(1, fTopMost)
        WithDialog(Of OptionForm)(f.menu_Option, Sub(d)
                                                     d.CheckBox1.Checked = False
                                                     d.btn_OK.PerformClick()
                                                 End Sub)
        Assert.Equal(2, fTopMost)
        f.Close()
        ' The exit save stores the flag chosen with OK.
        Assert.Equal(2, Setting("TopMost"))
        ' The flag belongs to the module, not the form, so it is reset for later tests.
        fTopMost = 1   ' as the program starts
    End Sub

    <Fact>
    Public Sub VersionDialogShowsNameAndVersion()
        Dim f = FirstStart()
        Dim shown As String = Nothing
        WithDialog(Of VersionForm)(f.menu_VersionInfo, Sub(d)
                                                           shown = d.lbl_ProductName.Text + " " + d.lbl_Version.Text
                                                           d.btn_OK.PerformClick()
                                                       End Sub)
        f.Close()
        Assert.Equal("SetWindowSize バージョン " + GetType(MainForm).Assembly.GetName().Version.ToString(), shown)
    End Sub

    <Fact>
    Public Sub HelpMenuOpensTheCompiledHelpFile()
        Dim f = FirstStart()
        f.menu_HowToUse.PerformClick()
        f.Close()
        ' The program opens Help.chm from the current folder.
        Dim chm = System.Text.Encoding.ASCII.GetString(IO.File.ReadAllBytes("Help.chm"))
        ' ITSF opens a compiled help file, and the test also needs an /index.html entry inside it.
        Assert.StartsWith("ITSF", chm)
        Assert.Contains("/index.html", chm)
    End Sub

End Class
