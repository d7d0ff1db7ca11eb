Imports Microsoft.Win32

' Mono's Windows Forms crashes when test classes run in parallel.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Helpers
    Public Const Key As String = "software\ValnoTo\SetWindowSize"

    ' Starts the program as on its first run: no settings in the registry.
    Public Function FirstStart() As MainForm
        Registry.CurrentUser.DeleteSubKeyTree(Key, False)
        Return Start()
    End Function

    Public Function Start() As MainForm
        Dim f As New MainForm()
        f.Show()
        Pump()
        Return f
    End Function

    Public Function Setting(ByVal name As String) As Object
        Using regkey = Registry.CurrentUser.OpenSubKey(Key)
            Return regkey.GetValue(name)
        End Using
    End Function

    ' Lets the forms handle what the X server sent them.
    Public Sub Pump()
        For i = 1 To 20
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Next
    End Sub
End Module
