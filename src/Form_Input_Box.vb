Public Class Form_Input_Box

    ''' <summary>
    ''' Shows the dialog modally under the caption and returns the entered text. A text already put
    ''' into TextBoxX1 by the caller stays unless a new one is given.
    ''' </summary>
    Public Function start(ByVal caption As String, ByVal text As String) As String
        Me.Text = caption
        If Not String.IsNullOrEmpty(text) Then Me.TextBoxX1.Text = text
        Me.ShowDialog()
        Return Me.TextBoxX1.Text
    End Function

    Private Sub ButtonX_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX_OK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonX_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX_Cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
