''' <summary>
''' Sets one field to a single value in every row selected in a DataGridView, after a Yes/No
''' confirmation. Each grid row is matched by its Idx cell to a row in Form1.BindingSource1, changed
''' there, and committed. In SQL open mode each change is then written back through
''' MelneTor.Module1.SQL_Update_DRV_Item.
''' </summary>
Public Class Class_ChangeValues

    Sub ChangeFx2(myDGV1 As System.Windows.Forms.DataGridView, ByVal myHeadline As String, ByVal myField As String, ByVal myValue As String, Optional ByVal AddValue As Boolean = False)

        Dim MyIndex As Integer
        Dim myRow As System.Data.DataRowView
        Dim myIDX As String


        If System.Windows.Forms.MessageBox.Show(myDGV1.SelectedRows.Count & " Datensätze ändern! OK?" & vbNewLine & myValue, myHeadline, _
                                      System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Form1.Cursor = System.Windows.Forms.Cursors.WaitCursor
        For Each dr As System.Windows.Forms.DataGridViewRow In myDGV1.SelectedRows

            ' hier IDX finden
            myIDX = dr.Cells("Idx").Value.ToString

            ' Setting Position also moves the current record for anything bound to BindingSource1;
            ' the grid row supplies only its Idx.
            MyIndex = Form1.BindingSource1.Find("Idx", myIDX)

            If MyIndex >= 0 Then
                Form1.BindingSource1.Position = MyIndex
                myRow = Form1.BindingSource1.Current
            Else
                System.Windows.Forms.MessageBox.Show("Can not locate this item!", myHeadline, _
                                                                                    System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                Form1.Cursor = System.Windows.Forms.Cursors.Default
                ' The loop stops at the first unmatched Idx, and rows handled before it keep their
                ' changes.
                Exit Sub
            End If

            ' In both modes an empty value clears the field to DBNull. With AddValue set, a
            ' nonempty value is combined with the current value from ParseValueDRV instead of
            ' replacing it.
            If AddValue Then

                If Not String.IsNullOrEmpty(myValue) Then
                    ' Wert zu existierendem Wert addieren
                    myRow(myField) = MelneTor.Module1.ParseValueDRV(myRow, myField) + myValue
                Else
                    myRow(myField) = System.DBNull.Value
                End If

            Else
                ' Hier Ändern
                If Not String.IsNullOrEmpty(myValue) Then
                    myRow(myField) = myValue
                Else
                    myRow(myField) = System.DBNull.Value
                End If

            End If

            myRow.EndEdit()

            ' Update? 
            If Form1.OpenMode = Form1.OpenSql Then
                ' Each row is written as soon as it is edited, not in a batch after the loop.
                MelneTor.Module1.SQL_Update_DRV_Item(myRow)
            End If

        Next
        Form1.Cursor = System.Windows.Forms.Cursors.Default

    End Sub

End Class
