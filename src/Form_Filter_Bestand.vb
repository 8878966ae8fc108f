''' <summary>
''' Dialog that turns the caller's FilterModeString prefix plus one or two operator/number pairs
''' into a bracketed filter expression. The caller sets FilterModeString before showing the form. On
''' confirm the same field is overwritten with the finished expression and DialogResult becomes OK.
''' Invalid input just returns and leaves the dialog open.
''' </summary>
Public Class Form_Filter_Bestand
    Public FilterModeString As String
    Private Sub Form_Filter_Bestand_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Requires ComboBox1 to hold at least one item, or Items(0) throws.
        ComboBox1.Text = CStr(ComboBox1.Items(0))

    End Sub

    Private Sub CheckBoxAnd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxAnd.CheckedChanged
        If CheckBoxAnd.Checked = True Then
            GroupBoxAnd.Enabled = True
        Else
            GroupBoxAnd.Enabled = False
        End If
    End Sub
    Private Sub ButtonX_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX_Exit.Click
        Dim sFilter As String
        Dim sMenge1 As String = Nothing

        If Not ComboBox1.Items.Contains(ComboBox1.Text) OrElse Not TryFormatQuantity(TB_NumV1.Text, sMenge1) Then
            Return
        End If

        ' No space precedes the value: prefix "Menge", operator ">=", input "1,5" gives "(Menge
        ' >=1.5)".
        sFilter = "(" + Me.FilterModeString + " " + ComboBox1.Text + sMenge1 + ")"

        ' The second clause is added only when both its operator and value are filled in.
        If (Not String.IsNullOrEmpty(ComboBox2.Text) And (Not String.IsNullOrEmpty(TB_NumV2.Text))) Then
            Dim sMenge2 As String = Nothing
            If Not ComboBox2.Items.Contains(ComboBox2.Text) OrElse Not TryFormatQuantity(TB_NumV2.Text, sMenge2) Then
                Return
            End If
            sFilter = sFilter + " AND (" + Me.FilterModeString + " " + ComboBox2.Text + sMenge2 + ")"
        End If


        Me.FilterModeString = sFilter
        ' This also replaces commas coming from the prefix or operator text.
        Me.FilterModeString = Me.FilterModeString.Replace(","c, "."c)


        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Function TryFormatQuantity(ByVal text As String, ByRef result As String) As Boolean
        Dim value As Decimal
        If text Is Nothing Then Return False
        ' Turning commas into points lets "1,5" and "1.5" both parse.
        If Not Decimal.TryParse(text.Trim().Replace(",", "."), System.Globalization.NumberStyles.AllowLeadingSign Or System.Globalization.NumberStyles.AllowDecimalPoint, System.Globalization.CultureInfo.InvariantCulture, value) Then
            Return False
        End If
        result = value.ToString(System.Globalization.CultureInfo.InvariantCulture)
        Return True
    End Function

End Class
