''' <summary>
''' Fills an about dialog on load with the main form's title and version label and, when the license
''' file check passes, the license value split across four boxes. One button closes the dialog, and
''' the link label opens a website.
''' </summary>
Public Class FormAbout

    Private Sub FormAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = Form1.Text
        Me.TBVersion.Text = Form1.Label_Version.Text

        Dim cL As New ClassLicense20
        If cL.CheckLicenseFile() Then
            ' Lic_Value must have at least four hyphen-separated groups; for example, "A-B-C-D-E"
            ' shows A through D and drops E.
            Dim l() As String = cL.Lic_Value.Split("-"c)
            TBS1.Text = l(0)
            TBS2.Text = l(1)
            TBS3.Text = l(2)
            TBS4.Text = l(3)
        End If
    End Sub

    Private Sub ButtonX_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX_Exit.Click
        Me.Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("http://www.vendor.example")
    End Sub
End Class
