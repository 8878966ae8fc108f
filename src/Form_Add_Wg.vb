' Provides a modal dialog for editing a list of text entries. FormStartWg fills ListBox1 from a
' caller's ListBox, sets the caption and file name, then opens the dialog. Load then shows the
' item count and file name. New and edit both collect text through Form_Input_Box, delete asks for
' confirmation first, and ButtonX_Exit closes the dialog with OK.
Imports System.ComponentModel
Imports MelneTor.Form1

Public Class Form_Add_Wg
    ''' <summary>
    ''' Set in FormStartWg before ShowDialog so that the Load handler can show it.
    ''' </summary>
    Public FileName_Show As String

    Private Sub Form_Add_Wg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '-----------------------------------
        LabelItem_Count.Text = ListBox1.Items.Count.ToString
        LB_FileInfo.Text = FileName_Show '_CONFDataFile
    End Sub

    ''' <summary>
    ''' Must be used to open the dialog, because Load runs inside ShowDialog and reads both ListBox1
    ''' and FileName_Show; with 5 items in xList the count label shows "5".
    ''' </summary>
    Public Sub FormStartWg(ByVal x1 As String, ByVal xList As ListBox)
        '-----------------------------------
        ' ==> xList ist der ListBox1
        Me.Text = x1 'Wg Typ
        Bar1.Visible = True
        ' Items go into ListBox1's own collection, so adding or removing entries here leaves
        ' xList's collection unchanged.
        ListBox1.Items.AddRange(xList.Items)
        FileName_Show = _CONFDataFile
        Me.ShowDialog()
    End Sub

    Private Sub ListBox1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox1.MouseDoubleClick
        '-----------------------------------
        If ListBox1.SelectedIndex >= 0 Then
            ' A double-click on an entry clears the selection instead of opening it.
            ListBox1.SelectedIndex = -1
        End If
    End Sub

    Private Sub Form_Add_Wg_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        '-----------------------------------
        ' ==> Help Button pressed
        MessageBox.Show("Bearbeiten Sie hier Ihre zulässigen Warengruppen und Lagerorte! Sie müssen Warengruppen und Lagerorte zuerst definieren, bevor Sie diese an Artikel zuweisen können.")
        ' Cancelling stops the form from entering its default help mode after the message is
        ' shown.
        e.Cancel = True
    End Sub

    Private Sub ButtonItem_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem_Exit.Click
        '-----------------------------------
        Close()
    End Sub

    Private Sub ButtonItem_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem_New.Click
        '-----------------------------------
        Dim myInputBox As New Form_Input_Box
        myInputBox.Text = "Add " & Me.Text
        myInputBox.ShowDialog()
        ' Only OK adds the text, which is taken as typed; neither empty nor duplicate entries are
        ' checked.
        If myInputBox.DialogResult = DialogResult.OK Then
            ListBox1.Items.Add(myInputBox.TextBoxX1.Text)
        End If
        myInputBox.Dispose()
        LabelItem_Count.Text = ListBox1.Items.Count.ToString
    End Sub

    Private Sub ButtonItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem3.Click
        '-----------------------------------
        Dim myList As String = ""
        Dim myInputBox As New Form_Input_Box
        Try
            ' SelectedItem is converted to String; with no selection it is Nothing, and the check
            ' below catches it.
            myList = ListBox1.SelectedItem

            If String.IsNullOrEmpty(myList) Then
                MessageBox.Show("Bitte gewünschten Eintrag markieren!", ButtonItem3.Text)
                Exit Sub
            End If
            myInputBox.TextBoxX1.Text = myList
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Edit Fail")
            Exit Sub
        End Try
        myInputBox.ShowDialog()
        If myInputBox.DialogResult = DialogResult.OK Then
            Try
                ' Removes the first item equal to the old text; the new text is appended at the
                ' end, so the entry moves unless the list is sorted.
                ListBox1.Items.Remove(myList)
            Catch ex As Exception
            End Try
            ListBox1.Items.Add(myInputBox.TextBoxX1.Text)
        End If
        myInputBox.Dispose()
    End Sub

    Private Sub ButtonItem_Del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem_Del.Click
        '-----------------------------------
        If ListBox1.SelectedIndex < 0 Then Exit Sub
        ' Button2 makes "No" the default answer.
        Dim myResult As DialogResult = MessageBox.Show(Class_Texts.t_RecordsLoeschen, ButtonItem_Del.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If myResult = DialogResult.Yes Then
            DeleteSelectedItemsInListbox(ListBox1)
        End If
        LabelItem_Count.Text = ListBox1.Items.Count.ToString
    End Sub

    Private Sub ButtonItem_SortAlpha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem_SortAlpha.Click
        '-----------------------------------
        ListBox1.Sorted = True
        ListBox1.SelectedItem = Nothing
        ListBox1.EndUpdate()
    End Sub

    Private Sub ButtonX_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX_Exit.Click
        '-----------------------------------
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
End Class
