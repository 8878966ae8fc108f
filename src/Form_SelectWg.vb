''' <summary>
''' Closes the list dialog with OK, by button or double-click, only once an item is selected.
''' </summary>
Public Class Form_SelectWg

    Private Sub ButtonX_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX_OK.Click, ListBox1.DoubleClick
        If ListBox1.SelectedIndex < 0 Then Exit Sub
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
