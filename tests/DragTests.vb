Imports System.Reflection

''' <summary>
''' Drags MainForm's icon through its own mouse handlers and checks what the drop does to the window
''' under the cursor.
''' </summary>
Public Class DragTests

    ' Presses and releases the icon as a drag does, through the form's own handlers.
    Private Sub DragIcon(ByVal f As MainForm)
        Dim args As New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)
        For Each name In {"OnMouseDown", "OnMouseUp"}
            ' OnMouseDown and OnMouseUp are protected, so they are reached by reflection on
            ' Control, as one press and release with no movement between them.
            GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.PictureBox1, {args})
        Next
        Pump()
    End Sub

    <Fact>
    Public Sub DropOnAWindowGivesItTheAskedPlaceSizeAndTransparency()
        Dim target As New Form With {.StartPosition = FormStartPosition.Manual, .Location = New Point(600, 400), .Size = New Size(200, 150)}
        target.Show()
        Dim f = FirstStart()
        f.Location = New Point(0, 0)
        f.CheckBox1.Checked = True
        f.CheckBox2.Checked = True
        f.CheckBox4.Checked = True
        f.NumericUpDown1.Value = 30
        f.NumericUpDown2.Value = 40
        f.NumericUpDown3.Value = 250
        f.NumericUpDown4.Value = 180
        f.TrackBar1.Value = 128
        ' This point lies inside the target's bounds of 600..800 by 400..550, so the drop lands on
        ' it.
        Cursor.Position = New Point(700, 470)
        Pump()
        DragIcon(f)
        ' Under Mono a form's Handle is its inner window; the drop acts on its top-level parent.
        Dim frame = GetParent(target.Handle)
        ' Location is compared with the first two fields and ClientSize with the last two, so the
        ' asked size is the client area.
        Assert.Equal(New Rectangle(30, 40, 250, 180), New Rectangle(target.Location, target.ClientSize))
        Assert.Equal(&H80000, GetWindowLong(frame, -20) And &H80000)
        target.Close()
        f.Close()
    End Sub

    <Fact>
    Public Sub DropOnTheDesktopChangesNothing()
        Dim f = FirstStart()
        f.Location = New Point(0, 0)
        f.CheckBox1.Checked = True
        f.NumericUpDown1.Value = 30
        f.NumericUpDown2.Value = 40
        ' This point is taken to be bare desktop, clear of the form at the origin.
        Cursor.Position = New Point(1000, 750)
        Pump()
        DragIcon(f)
        Assert.Equal(New Point(0, 0), f.Location)
        f.Close()
    End Sub

End Class
