''' <summary>
''' Ends the dialog with OK or Cancel from its two buttons, so the caller can tell from DialogResult
''' whether the user confirmed.
''' </summary>
Public Class From_Datum

    Private Sub ButtonX_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX_OK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonX_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX_Cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
