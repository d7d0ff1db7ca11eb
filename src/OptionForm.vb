''' <summary>
''' Edits the shared fTopMost flag through one checkbox: loading shows 1 as checked, and only OK
''' writes the flag back and applies it to the owner window at once.
''' </summary>
Public Class OptionForm

    Private Sub OptionForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CheckBox1.Checked = (fTopMost = 1)
    End Sub

    Private Sub btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OK.Click
        ' 初期化時と同じく、その場でメインフォームに反映する (保存は終了時の SaveData)
        If CheckBox1.Checked = True Then
            fTopMost = 1
            Call SetWindowPos(Owner.Handle, -1, 0, 0, 0, 0, 67)   '常に手前
        Else
            fTopMost = 2
            Call SetWindowPos(Owner.Handle, -2, 0, 0, 0, 0, 67)
        End If
    End Sub

End Class
