' Lets the user drag from a picture box onto another window and then moves, resizes, reorders or
' fades that window's top-level ancestor, keeping the settings in the current user's registry.
' Mouse-down swaps the system arrow cursor for a custom one and captures the mouse. Mouse-up
' restores the cursor, releases capture and calls SetWindowSize, which acts on the window under
' the cursor using the numeric boxes, check boxes and track bar. initialize fills those controls
' at load, and SaveData writes them back on close.
Imports Microsoft.VisualBasic.ControlChars
Imports Microsoft.Win32

Public Class MainForm
    ''' <summary>
    ''' Filled by GetCursorPos in SetWindowSize with the screen point where the drag was released.
    ''' </summary>
    Dim myPoint As POINT
    ''' <summary>
    ''' Set by SetWindowSize and read by MakeLayeredWindow, so MakeLayeredWindow only makes sense
    ''' after SetWindowSize has chosen a window.
    ''' </summary>
    Dim hWndTarget As IntPtr
    Private hCursor As Integer ' 指定するカーソル
    ''' <summary>
    ''' Copy of the arrow cursor taken at mouse-down, put back as the system cursor at mouse-up.
    ''' </summary>
    Private hCursor_Old As Integer


    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
       ' Shows transparency rather than opacity, for example 255 gives 0% and the minimum 25 gives
       ' Truncate(100 - 9.80) = 90%.
       lbl_bAlpha.Text = Math.Truncate(100 - (TrackBar1.Value / 255) * 100).ToString() + "%"
       initialize()
    End Sub
    Private Sub menu_Option_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu_Option.Click
        Dim OptionForm = New OptionForm()
        OptionForm.ShowDialog(Me)
    End Sub

    Private Sub menu_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu_Exit.Click
        Me.Close()
    End Sub

    Private Sub menu_VersionInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu_VersionInfo.Click
        Dim VersionFrm = New VersionForm()
        VersionFrm.ShowDialog(Me)
    End Sub

    Private Sub menu_HowToUse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu_HowToUse.Click
        Call HTMLHelp(IntPtr.Zero, "Help.chm", 1, 0)
    End Sub

    Private Sub PictureBox1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        hCursor = GetCursor()                         ' 現在のカーソルを取得する
        ' The copy is needed because the next SetSystemCursor call replaces the arrow system-wide
        ' until MouseUp restores it.
        hCursor_Old = CopyCursor(hCursor)             ' 元のカーソルを取っておく
        hCursor = My.Resources.MYCUR.Handle           ' 指定のカーソルをロード
        SetSystemCursor(hCursor, 32512)               ' システムカーソルを指定のカーソルに変更
        PictureBox1.Image = Nothing                     '画像消す
        ' With the mouse captured, MouseUp arrives here even when the button is released over
        ' another application's window.
        Call SetCapture(PictureBox1.Handle.ToInt32)   ' 範囲外もこのクラス内に通知されるようにする

    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        Call SetSystemCursor(hCursor_Old, 32512)      ' 元のシステムカーソルに戻す
        Call ReleaseCapture()                         ' マウスキャプチャを解除
        ' Must run after ReleaseCapture so the cursor position read inside refers to the drop
        ' point.
        Call SetWindowSize()
        ' PictureBox2 holds the image that was cleared at mouse-down.
        PictureBox1.Image = PictureBox2.Image           '元の画像に
    End Sub

    Private Sub initialize()
        Dim Top As Integer, Left As Integer
        Dim MonitorWidth As Integer = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width
        Dim MonitorHeight As Integer = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height
        ' Maxima must be set before the stored values are assigned. A stored value above the
        ' primary screen size (after a resolution change) is cut to it below.
        NumericUpDown1.Maximum = MonitorWidth
        NumericUpDown2.Maximum = MonitorHeight
        NumericUpDown3.Maximum = MonitorWidth
        NumericUpDown4.Maximum = MonitorHeight
        TrackBar1.Maximum = 255
        TrackBar1.Minimum = 25
        Dim regkey As Microsoft.Win32.RegistryKey = Nothing
        Try
            ' 設定情報の読み出し
            regkey = Microsoft.Win32.Registry.CurrentUser
            ' If the key is missing OpenSubKey returns Nothing and the next line throws, so the
            ' Catch block writes the defaults.
            regkey = regkey.OpenSubKey("software\ValnoTo\SetWindowSize")
            ' A missing value comes back as Nothing, which converts to 0 here.
            Top = regkey.GetValue("Top")
            Left = regkey.GetValue("Left")
            fTopMost = regkey.GetValue("TopMost")
            NumericUpDown1.Value = Math.Min(CInt(regkey.GetValue("X")), MonitorWidth)   'X
            NumericUpDown2.Value = Math.Min(CInt(regkey.GetValue("Y")), MonitorHeight)   'Y
            NumericUpDown3.Value = Math.Min(CInt(regkey.GetValue("Width")), MonitorWidth)   '幅
            NumericUpDown4.Value = Math.Min(CInt(regkey.GetValue("Height")), MonitorHeight)   '高さ
            ' A missing Alpha gives 0, below the Minimum of 25, so the assignment throws and every
            ' control is reset to the defaults in the Catch block.
            TrackBar1.Value = regkey.GetValue("Alpha")
            regkey.Close()
            StartPosition = FormStartPosition.Manual   ' Mono centers after Load unless Manual
            Me.Top = Top
            Me.Left = Left
            If fTopMost = 1 Then
                ' -1 places the form above all non-topmost windows, -2 takes it out of that band,
                ' and flags 67 keep the current size and position.
                Call SetWindowPos(Me.Handle, -1, 0, 0, 0, 0, 67)   '常に手前
            Else
                Call SetWindowPos(Me.Handle, -2, 0, 0, 0, 0, 67)
            End If
        Catch ex As Exception
            'デフォルト設定の書き込み
            StartPosition = FormStartPosition.CenterScreen
            NumericUpDown1.Value = 0    'X
            NumericUpDown2.Value = 0  'Y
            NumericUpDown3.Value = MonitorWidth   '幅
            NumericUpDown4.Value = MonitorHeight   '高さ
            TrackBar1.Value = 255   '透明度
            If regkey IsNot Nothing Then regkey.Close()   ' a read above that threw left the key open
            regkey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("software\ValnoTo\SetWindowSize")
            regkey.SetValue("Top", Me.Top)
            regkey.SetValue("Left", Me.Left)
            regkey.SetValue("TopMost", 1)   '1が常に手前、2が手前に表示しない
            regkey.SetValue("X", 0)   'X 
            regkey.SetValue("Y", 0)   'Y
            regkey.SetValue("Width", MonitorWidth)   '幅
            regkey.SetValue("Height", MonitorHeight)   '高さ
            regkey.SetValue("Alpha", 255)   '透明度
            regkey.Close()
            ' Matches the TopMost value of 1 just stored.
            Call SetWindowPos(Me.Handle, -1, 0, 0, 0, 0, 67)   'デフォルトで常に手前
        End Try
    End Sub


    Private Sub SaveData()
        Try
            Dim regkey As Microsoft.Win32.RegistryKey
            regkey = Microsoft.Win32.Registry.CurrentUser
            regkey = regkey.CreateSubKey("software\ValnoTo\SetWindowSize")
            ' A minimized window reports a position far off screen, which would restore the form
            ' out of view next time.
            If WindowState <> FormWindowState.Minimized Then
                regkey.SetValue("Top", Me.Top)
                regkey.SetValue("Left", Me.Left)
            End If
            regkey.SetValue("TopMost", fTopMost)
            ' NumericUpDown values are Decimal, so the registry keeps them as strings, which CInt
            ' in initialize parses back.
            regkey.SetValue("X", NumericUpDown1.Value)   'X
            regkey.SetValue("Y", NumericUpDown2.Value)   'Y
            regkey.SetValue("Width", NumericUpDown3.Value)   '幅
            regkey.SetValue("Height", NumericUpDown4.Value)    '高さ
            regkey.SetValue("Alpha", TrackBar1.Value)
            regkey.Close()
        Catch ex As Exception
        End Try
    End Sub

    Public Sub MakeLayeredWindow()
        ' 不透明度の設定

        Dim bAlpha As Byte     ' 不透明度 (0で透明, 255で不透明になる)

        ' 新しい不透明度の設定
        bAlpha = TrackBar1.Value

        ' Reading the extended style first keeps its other bits when the layered bit is added.
        Dim lWindowLong As Integer

        ' ウィンドウのスタイルに WS_EX_LAYERED を追加
        lWindowLong = GetWindowLong(hWndTarget, -20)
        ' Uses the track bar's range of 25 to 255 directly, so the target never becomes fully
        ' invisible; flag 2 applies bAlpha as a whole-window alpha, and the color key 0 is unused.
        lWindowLong = lWindowLong Or &H80000
        SetWindowLong(hWndTarget, -20, lWindowLong)

        ' 不透明度を設定
        SetLayeredWindowAttributes(hWndTarget, 0, bAlpha, 2)

    End Sub
        
    '----------------------------------------------------------------------------------------
    ' 戻り値  クリック位置のウィンドウハンドラ
    '
    ' 機能     カーソル位置のウィンドウハンドルを返す
    '----------------------------------------------------------------------------------------
    Private Function GetFrameWindow(ByRef myPoint As POINT) As IntPtr

        'クリック位置のウィンドウハンドルを取得する
        Dim hWndDesktop As IntPtr = GetDesktopWindow()
        ' Usually a child control, such as a button inside a dialog.
        Dim hWndTarget As IntPtr = WindowFromPoint(myPoint)
        Dim hWndParent As IntPtr = GetParent(hWndTarget)

        'クリック位置のウィンドウのトップレベル親ウィンドウを探す
        While hWndParent <> 0 And hWndParent <> hWndDesktop
            hWndTarget = hWndParent
            hWndParent = GetParent(hWndTarget)
        End While

        Return hWndTarget

    End Function


    Public Sub SetWindowSize()
        Dim DesktopHandle As IntPtr

        ' The shell window that holds the desktop icons, found so it can be excluded below.
        Dim ProgmanHandle As IntPtr = FindWindowEx(0, 0, "Progman", "Program Manager")

        GetCursorPos(myPoint)
        DesktopHandle = GetDesktopWindow()
        hWndTarget = GetFrameWindow(myPoint)

        ' Dropping on the desktop, the shell window or this form itself does nothing.
        If hWndTarget = DesktopHandle Or hWndTarget = ProgmanHandle Or hWndTarget = Me.Handle Then
        Else
            'ここで、すべてのチェックボックスの状態を取得する
            If CheckBox3.CheckState = CheckState.Checked Then
                ' Flags 67 change only the z-order here, so this step runs even when neither
                ' position nor size is checked.
                SetWindowPos(hWndTarget, -1, NumericUpDown1.Value, NumericUpDown2.Value, NumericUpDown3.Value, NumericUpDown4.Value, 67)   '常に手前
            Else
                SetWindowPos(hWndTarget, -2, NumericUpDown1.Value, NumericUpDown2.Value, NumericUpDown3.Value, NumericUpDown4.Value, 67)
            End If

            If CheckBox1.CheckState = CheckState.Checked Then
                ' Flags 65 keep the size and move the window to X and Y.
                SetWindowPos(hWndTarget, 0, NumericUpDown1.Value, NumericUpDown2.Value, NumericUpDown3.Value, NumericUpDown4.Value, 65)
            End If

            If CheckBox2.CheckState = CheckState.Checked Then
                ' Flags 66 keep the position and apply the width and height.
                SetWindowPos(hWndTarget, 0, NumericUpDown1.Value, NumericUpDown2.Value, NumericUpDown3.Value, NumericUpDown4.Value, 66)
            End If

            If CheckBox4.CheckState = CheckState.Checked Then
                ' Fades the window only when the opacity box is checked; otherwise its current
                ' opacity stays.
                MakeLayeredWindow()
            End If

        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            ' Only enables or disables the controls; SetWindowSize checks the box itself, not the
            ' group's state.
            GroupBox1.Enabled = True
        Else
            GroupBox1.Enabled = False
        End If
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked = True Then
            GroupBox2.Enabled = True
        Else
            GroupBox2.Enabled = False
        End If
    End Sub


    Private Sub CheckBox4_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked = True Then
            TrackBar1.Enabled = True
        Else
            TrackBar1.Enabled = False
        End If
    End Sub

    Private Sub TrackBar1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TrackBar1.ValueChanged
        lbl_bAlpha.Text = Math.Truncate(100 - (TrackBar1.Value / 255) * 100).ToString() + "%"
    End Sub

    Private Sub MainForm_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Persists position, top-most state, target geometry and opacity for the next initialize.
        SaveData()
    End Sub

End Class
