' Modal dispatch booking dialog: loading stamps the current time and copies the user from Form1's
' label, and BuchenAuslagerung prepares the fields and pre-fills three text boxes from Form1
' before showing the form modally. The OK and Abort buttons set DialogResult, so the caller of
' ShowDialog learns which one was chosen.
Imports DevComponents.DotNetBar.Keyboard

Public Class FormBuchen

    Dim KB1 As New TouchKeyboard
    Dim KB1_State As Boolean = False

    Private Sub FormBuchen_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        '------ Start Buchungsdatum -----------------
        Me.DateTimeInput_DT1.Text = Date.Now
        Me.TB_User.Text = Form1.Label_User.Text   '< --- Form1 Aktive Instanz muss deklariert werden
        '------ End Buchungsdatum -------------------

    End Sub

    Public Sub BuchenAuslagerung()
        '------ Start VorLayout Textboxen  ----------
        LayoutControlOnOff("DispatchDT", LB_DT, DateTimeInput_DT1)
        LayoutControlOnOff("DispatchUser", LB_User, TB_User)
        LayoutControlOnOff("DispatchF1", LB_X1, TB_X1)
        LayoutControlOnOff("DispatchF2", LB_X2, TB_X2)
        LayoutControlOnOff("DispatchF3", LB_X3, TB_X3)

        ' Filled after the layout calls, so the dialog opens with the backup texts held in Form1.
        TB_X1.Text = Form1._BackupAbgangText1
        TB_X2.Text = Form1._BackupAbgangText2
        TB_X3.Text = Form1._BackupAbgangText3


        '------ Ende VorLayout Textboxen  ----------

        Me.ShowDialog()
    End Sub


    Private Sub TextBoxX_Menge_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        '--give acces just to read nr and delete key--
        If (Char.IsNumber(e.KeyChar) Or Char.IsControl(e.KeyChar) Or (e.KeyChar = ",") Or (e.KeyChar = ".")) = False Then
            ' Any key other than a digit, a control key such as Backspace, a comma or a period is
            ' marked handled and never reaches the box.
            e.Handled = True
        End If
    End Sub

    Private Sub ButtonX1_Click(sender As System.Object, e As System.EventArgs) Handles ButtonX1.Click
        KB1.ShowKeyboard(Me, CType(2, TouchKeyboardStyle))
    End Sub

    Private Sub ButtonX2_Click(sender As System.Object, e As System.EventArgs) Handles ButtonX2.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub ButtonX3_Click(sender As System.Object, e As System.EventArgs) Handles ButtonX3.Click
        ' Abort instead of OK lets the caller tell a cancel apart from a confirmed booking.
        Me.DialogResult = Windows.Forms.DialogResult.Abort
        Me.Close()

    End Sub

    Private Sub LB_User_Click(sender As System.Object, e As System.EventArgs) Handles LB_User.Click

    End Sub
End Class
