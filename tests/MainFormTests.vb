''' <summary>
''' Checks how MainForm keeps its settings under the registry key the helpers clear: defaults on a
''' first run, saving at exit, and checkboxes and slider driving other controls.
''' </summary>
Public Class MainFormTests

    <Fact>
    Public Sub FirstStartWritesAndShowsTheDefaults()
        Dim screen = System.Windows.Forms.Screen.PrimaryScreen.Bounds
        Dim f = FirstStart()
        ' A first run covers the primary screen from 0,0, and the D literals match the Decimal
        ' values of NumericUpDown.
        Assert.Equal({0D, 0D, CDec(screen.Width), CDec(screen.Height)}, {f.NumericUpDown1.Value, f.NumericUpDown2.Value, f.NumericUpDown3.Value, f.NumericUpDown4.Value})
        Assert.Equal(255, f.TrackBar1.Value)
        ' The defaults are written at once and as numbers, since a stored string would not equal
        ' these Integers.
        Assert.Equal({1, 0, 0, screen.Width, screen.Height, 255}, {Setting("TopMost"), Setting("X"), Setting("Y"), Setting("Width"), Setting("Height"), Setting("Alpha")})
        f.Close()
        ' The first run's defaults survive the exit.
        Assert.Equal({"1", "0", "0", CStr(screen.Width), CStr(screen.Height)}, {CStr(Setting("TopMost")), CStr(Setting("X")), CStr(Setting("Y")), CStr(Setting("Width")), CStr(Setting("Height"))})
    End Sub

    <Fact>
    Public Sub ExitSavesTheSettingsAndTheNextStartShowsThem()
        Dim f = FirstStart()
        f.Location = New Point(40, 50)
        f.NumericUpDown1.Value = 10
        f.NumericUpDown2.Value = 20
        f.NumericUpDown3.Value = 300
        f.NumericUpDown4.Value = 200
        f.TrackBar1.Value = 100
        f.Close()

        ' Start keeps the key that Close just saved.
        f = Start()
        Assert.Equal(New Point(40, 50), f.Location)
        Assert.Equal({10D, 20D, 300D, 200D}, {f.NumericUpDown1.Value, f.NumericUpDown2.Value, f.NumericUpDown3.Value, f.NumericUpDown4.Value})
        Assert.Equal(100, f.TrackBar1.Value)
        f.Close()
    End Sub

    <Fact>
    Public Sub CheckBoxesEnableTheirFieldsAndTheLabelShowsTransparency()
        Dim f = FirstStart()
        Assert.Equal("0%", f.lbl_bAlpha.Text)
        For Each checked In {True, False}
            f.CheckBox1.Checked = checked
            f.CheckBox2.Checked = checked
            f.CheckBox4.Checked = checked
            ' All three boxes change together, so this checks that the states move in step, not
            ' which box drives which control.
            Assert.Equal({checked, checked, checked}, {f.GroupBox1.Enabled, f.GroupBox2.Enabled, f.TrackBar1.Enabled})
        Next
        f.TrackBar1.Value = 25
        ' A value of 25 out of 255 leaves about 90.2% transparent, shown as a whole percent, while
        ' 255 showed 0%.
        Assert.Equal("90%", f.lbl_bAlpha.Text)
        f.Close()
    End Sub

End Class
