Public Class Form_SelectWg

    Private Sub ButtonX_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX_OK.Click, ListBox1.DoubleClick
        If ListBox1.SelectedIndex < 0 Then Exit Sub
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Form_SelectWg_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The callers only test ListBox1.SelectedIndex: closing without OK leaves no choice.
        If Me.DialogResult <> Windows.Forms.DialogResult.OK Then ListBox1.SelectedIndex = -1
    End Sub

End Class
