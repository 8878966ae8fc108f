''' <summary>
''' Collects the user name for the main form, shows the machine name and handles license entry. On
''' load it prefills the last user and hides the serial-number group when a valid license file
''' exists. On every close the license file is checked again and Form1's demo flag is set from that
''' result. OK copies the user name to Form1's label, while Cancel only closes.
''' </summary>
Public Class Form_User

    Private Sub Form_User_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = Me.Text + ": " + Form1.Text
        Me.ButtonX_SaveId.Text = Class_Texts.t_IdSpeichern
        Me.TextBoxUser.Text = My.Settings.LastUser
        Me.TBRechner.Text = Environment.MachineName.ToString

        Dim lic As New ClassLicense20
        Dim ValidLicenseFile As Boolean = lic.CheckLicenseFile()
        ' With a valid license file no serial number is needed, so its input group is hidden.
        If ValidLicenseFile Then
            Me.GroupBoxSNr.Visible = False
        End If
    End Sub

    Private Sub Form_User_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim lic As New ClassLicense20
        ' This checks again rather than reusing the load result, because ButtonX_SaveId_Click may
        ' have written a license while the dialog was open.
        Dim ValidLicenseFile As Boolean = lic.CheckLicenseFile()
        Form1.DemoVersion = Not ValidLicenseFile

    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' Only the main form's label is updated here; LastUser is not saved in this handler.
        Form1.Label_User.Text = Me.TextBoxUser.Text
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub CheckBoxPassword_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxPassword.CheckedChanged
        If Me.CheckBoxPassword.Checked = True Then
            ' The null character turns masking off.
            Me.TextBoxX_Password.PasswordChar = ControlChars.NullChar
        Else
            Me.TextBoxX_Password.PasswordChar = "*"c
        End If
    End Sub

    Private Sub TextBoxUser_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxUser.Leave
        ' A name made only of spaces passes this check.
        If String.IsNullOrEmpty(Me.TextBoxUser.Text) Then
            Me.TextBoxUser.BackColor = Color.Red
            MessageBox.Show("Bitte User eingeben!", "User Name", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' The red shows only while the modal message box is open.
            Me.TextBoxUser.BackColor = Drawing.Color.White
            Me.TextBoxUser.Focus()
        End If
    End Sub

    Private Sub TextBoxUser_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxUser.TextChanged
    End Sub

    Private Sub ButtonX_SaveId_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX_SaveId.Click
        Dim lic As New ClassLicense20
        ' The value is validated before writing, so an invalid value is never stored.
        If lic.CheckLicenseValue(Me.TextBoxX_License.Text) Then
            lic.WriteLicense(Me.TextBoxX_License.Text)
            MessageBox.Show("License OK!", "ProductID")
            Me.GroupBoxSNr.Enabled = False
        Else
            MessageBox.Show("License ERROR!" & vbNewLine & "Software in Demo Mode", "ProductID")
            ' Closing triggers FormClosing, which keeps Form1 in demo mode unless a valid license
            ' file exists.
            Me.Close()
        End If
    End Sub

End Class
