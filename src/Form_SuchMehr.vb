''' <summary>
''' Lets the user narrow the main grid by typing one search pattern and clicking the button for the
''' field to search. On load, the grid columns are paired with their buttons. A click passes the
''' text box contents and a fixed field name to Create_FilterCondition. That builds a LIKE clause,
''' appends it to the main form's current binding filter and stores the result in FilterCondition.
''' Only then does the dialog close with OK.
''' </summary>
Public Class Form_SuchMehr

    ''' <summary>
    ''' Must be assigned before the form is shown, because Load looks up its columns by name.
    ''' </summary>
    Public MainDGV As DevComponents.DotNetBar.Controls.DataGridViewX
    ''' <summary>
    ''' Shared and written only on a successful search, so empty input leaves any earlier value in
    ''' place.
    ''' </summary>
    Public Shared FilterCondition As String

    ''' <summary>
    ''' The index button gets no column pairing here.
    ''' </summary>
    Private Sub Form_SuchMehr_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ConfigureButton(MainDGV.Columns("ItemGroup"), BT_Warengruppe)
        ConfigureButton(MainDGV.Columns("ItemLocation"), BT_Lagerort)
        ConfigureButton(MainDGV.Columns("TextF1"), BT_F1)
        ConfigureButton(MainDGV.Columns("TextF2"), BT_F2)
        ConfigureButton(MainDGV.Columns("TextF3"), BT_F3)
        ConfigureButton(MainDGV.Columns("TextF4"), BT_F4)
        ConfigureButton(MainDGV.Columns("TextF5"), BT_F5)
    End Sub

    ''' <summary>
    ''' Returns True only for non-empty text. Empty or Nothing falls through with the default False
    ''' and changes nothing.
    ''' </summary>
    Private Function Create_FilterCondition(ByVal myFilterText As String, ByVal myFilterFeld As String) As Boolean
        If Not String.IsNullOrEmpty(myFilterText) Then
            Dim myNewCondition As String
            ' Quotes are doubled so the text stays one literal: O'Neil searched in TextF1 gives
            ' (TextF1 like 'O''Neil'). No wildcards are added, so partial matches need the user to
            ' type them.
            myNewCondition = "(" & myFilterFeld & " like '" & myFilterText.Replace("'", "''") & "')"
            ' Appending to the current filter narrows the existing view instead of replacing it.
            ' For example, (Idx like '5%') becomes (Idx like '5%') and (TextF1 like 'O''Neil').
            If Not String.IsNullOrEmpty(Form1.BindingSource1.Filter) Then
                myNewCondition = Form1.BindingSource1.Filter & " and " & myNewCondition
            End If
            FilterCondition = myNewCondition
            Create_FilterCondition = True
        End If
    End Function

    Private Sub BT_Index_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_Index.Click
        If Create_FilterCondition(TextBoxX1.Text, "Idx") Then
            ' Set before Close so the caller sees OK. Empty text keeps the dialog open.
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub BT_Warengruppe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_Warengruppe.Click
        If Create_FilterCondition(TextBoxX1.Text, "ItemGroup") Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub BT_Lagerort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_Lagerort.Click
        If Create_FilterCondition(TextBoxX1.Text, "ItemLocation") Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub BT_F1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_F1.Click
        If Create_FilterCondition(TextBoxX1.Text, "TextF1") Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub BT_F2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_F2.Click
        If Create_FilterCondition(TextBoxX1.Text, "TextF2") Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub BT_F3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_F3.Click
        If Create_FilterCondition(TextBoxX1.Text, "TextF3") Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub BT_F4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_F4.Click
        If Create_FilterCondition(TextBoxX1.Text, "TextF4") Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub BT_F5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_F5.Click
        If Create_FilterCondition(TextBoxX1.Text, "TextF5") Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

End Class
