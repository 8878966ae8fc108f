''' <summary>
''' Dialog form whose only behavior is its exit button, which closes it and reports OK.
''' </summary>
Public Class Form_ChangeINI

    Private Sub Form_ChangeINI_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub ButtonX_Exit_Click(sender As Object, e As EventArgs) Handles ButtonX_Exit.Click
        ' A caller using ShowDialog receives OK, even though nothing on the form is saved here.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
End Class
