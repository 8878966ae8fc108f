' Builds row filters for the grid bound to BindingSource1 and adds new item rows. The filter
' handlers take a condition from a date dialog, a text input box, the quick-select or search
' forms, a list box or a search text box. They double single quotes in typed values and pass the
' result to SetFilter, some ANDed onto BindingSource1.Filter and some replacing it. The new-item
' handlers ask for an ArtNr, warn on duplicates and add a row with a GetPrimaryKey key and the
' remembered _BackupZugang values, inserting it into the SQL table too in SQL mode. Action_Zugang
' then refreshes those _BackupZugang fields from the current row for the next entry.
Imports MelneTor.Module1
Imports System.Net.Mail
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Filter

    'backup Zugang Daten

    Private Sub BTx1_DispatchDT_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles BTx1_DispatchDT.Click
        Dim sFilter As String = ""

        Dim _Form As New From_Datum
        _Form.Text = "FILTER " & Me.BTx1_DispatchDT.Text
        ' Prefills the dialog with the last range used. Filter_Date1/2 are written back only after
        ' OK, so cancelling keeps the previous range for next time.
        _Form.DateTimeInput1.Value = Filter_Date1
        _Form.DateTimeInput2.Value = Filter_Date2
        Dim r As DialogResult = _Form.ShowDialog()
        If r = Windows.Forms.DialogResult.OK Then
            Dim sDate1 As String
            Dim sDate2 As String
            ' Widens the selection to whole days, from 00:00 on the first date to 23:59:59 on the
            ' second. Picking the same date twice filters that single day. The dates are written
            ' as text in the current culture's format.
            sDate1 = _Form.DateTimeInput1.Value.Date & " 00:00"
            sDate2 = _Form.DateTimeInput2.Value.Date & " 23:59:59"
            ' Unlike the text filters, this replaces any existing filter instead of ANDing onto
            ' it, so earlier text or list conditions are dropped.
            sFilter = " DispatchDT >= '" & sDate1 & "' AND DispatchDT <= '" & sDate2 & "'"
            SetFilter(sFilter)
            Filter_Date1 = _Form.DateTimeInput1.Value
            Filter_Date2 = _Form.DateTimeInput2.Value
        End If
    End Sub
    Private Sub BTx1_DispatchF1_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles BTx1_DispatchF1.Click
        ' Each of these seven handlers takes the current row's value of its column through
        ' ParseValueDRV as the prefilled text. It then hands the column name to FilterSetOn, so a
        ' field column without a grid column of the same name fails in FilterSetOn.
        Dim _drv As DataRowView = BindingSource1.Current
        Call FilterSetOn("DispatchF1", "Filter DispatchF1: ", ParseValueDRV(_drv, "DispatchF1"))
    End Sub
    Private Sub BTx1_DispatchF2_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles BTx1_DispatchF2.Click
        Dim _drv As DataRowView = BindingSource1.Current
        Call FilterSetOn("DispatchF2", "Filter DispatchF2: ", ParseValueDRV(_drv, "DispatchF2"))
    End Sub
    Private Sub BTx1_DispatchF3_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles BTx1_DispatchF3.Click
        Dim _drv As DataRowView = BindingSource1.Current
        Call FilterSetOn("DispatchF3", "Filter DispatchF3: ", ParseValueDRV(_drv, "DispatchF3"))
    End Sub
    Private Sub BTx1_F1_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles BTx1_F1.Click
        Dim _drv As DataRowView = BindingSource1.Current
        Call FilterSetOn("TextF1", "Filter TextF1: ", ParseValueDRV(_drv, "TextF1"))
    End Sub
    Private Sub BTx1_F2_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles BTx1_F2.Click
        Dim _drv As DataRowView = BindingSource1.Current
        Call FilterSetOn("TextF2", "Filter TextF2: ", ParseValueDRV(_drv, "TextF2"))
    End Sub
    Private Sub BTx1_F3_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles BTx1_F3.Click
        Dim _drv As DataRowView = BindingSource1.Current
        Call FilterSetOn("TextF3", "Filter TextF3: ", ParseValueDRV(_drv, "TextF3"))
    End Sub
    Private Sub BTx1_F4_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles BTx1_F4.Click
        Dim _drv As DataRowView = BindingSource1.Current
        Call FilterSetOn("TextF4", "Filter TextF4: ", ParseValueDRV(_drv, "TextF4"))
    End Sub
    Private Sub BTx1_F5_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles BTx1_F5.Click
        Dim _drv As DataRowView = BindingSource1.Current
        Call FilterSetOn("TextF5", "Filter TextF5: ", ParseValueDRV(_drv, "TextF5"))
    End Sub
    ''' <summary>
    ''' myField is both the filter column and the key of the grid column whose header goes into the
    ''' dialog caption, and myAnzeige is the starting text. Example: field TextF1 with input O'Neil%
    ''' gives (TextF1 like 'O''Neil%'), ANDed onto any existing filter.
    ''' </summary>
    Private Sub FilterSetOn(ByVal myField As String, ByVal myHeader As String, ByVal myAnzeige As String)
        'Filter on Text and Header (ReadOut from attached column)
        Dim sFilter As String
        Dim _formEingabe As New Form_Input_Box
        _formEingabe.TbInfo.Text = "Verwenden Sie % für Wildcard (beliebige Zeichenkette) am Anfang oder Ende! Beispiel: %tee% findet Eistee, Bergteenager etc"
        _formEingabe.TbInfo.Visible = True
        _formEingabe.TextBoxX1.Text = myAnzeige

        ' The suggestion list is filled from the rows BindingSource1 currently exposes, so an
        ' active filter limits the suggestions. Values that cannot be added as text, such as
        ' DBNull, are skipped silently by the empty Catch.
        If _FilterAutoSuggest Then
            _formEingabe.TextBoxX1.AutoCompleteMode = AutoCompleteMode.Suggest
            _formEingabe.TextBoxX1.AutoCompleteSource = AutoCompleteSource.CustomSource
            For Each mydrv As DataRowView In BindingSource1
                Try
                    _formEingabe.TextBoxX1.AutoCompleteCustomSource.Add(mydrv.Item(myField))
                Catch ex As Exception
                End Try
            Next
        End If
        ' start gets the caption, myHeader followed by the grid column's header text, and returns
        ' the entered text. The form's DialogResult is checked afterwards to tell OK from cancel.
        Dim sFilterValue As String = _formEingabe.start(myHeader & Me.DataGridViewX1.Columns(myField).HeaderText, "")
        If _formEingabe.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' No wildcards are added, so without a % the like compares the whole value. Quotes are
        ' doubled so a typed apostrophe cannot end the string literal.
        sFilter = "(" & myField & " like '" & sFilterValue.Replace("'", "''") & "')"
        ' ANDing onto the current filter means each use narrows the result further, and only
        ' SetFilter with a fresh condition widens it again.
        If Not String.IsNullOrEmpty(Me.BindingSource1.Filter) Then
            sFilter = Me.BindingSource1.Filter & " and " & sFilter
        End If
        SetFilter(sFilter)
    End Sub
    ''' <summary>
    ''' FilterCondition is read through the Form_QuickSelect class and not the _Form instance. It
    ''' replaces the current filter, and an empty condition leaves the filter untouched.
    ''' </summary>
    Private Sub ButtonItem7_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles ButtonItem7.Click
        '"Filter"
        Dim _Form As New Form_QuickSelect
        _Form.ShowDialog()
        If _Form.DialogResult = Windows.Forms.DialogResult.OK Then
            If String.IsNullOrEmpty(Form_QuickSelect.FilterCondition) Then Exit Sub
            If BT_DebugMode.Checked Then MessageBox.Show(Form_QuickSelect.FilterCondition, "Filter:")
            ' Errors while the condition is applied are shown in a message box titled with the
            ' clicked item's text, and the method carries on.
            Try
                SetFilter(Form_QuickSelect.FilterCondition)
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error " & sender.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub
    Private Sub ButtonX_SearchX_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles ButtonX_SearchX.Click
        Call Do_1ClickFilter(Me.TextBoxSearchX.Text)
    End Sub
    ''' <summary>
    ''' The column name is the search button's own caption, so that caption must match a column in
    ''' the data. Example: caption ArtNr and text 12% give ArtNr like '12%', which replaces the
    ''' current filter.
    ''' </summary>
    Private Sub Do_1ClickFilter(ByVal myNr As String)
        If String.IsNullOrEmpty(myNr) Then Exit Sub
        Try
            Dim sFilter As String = Me.ButtonX_SearchX.Text & " like '" & myNr.Replace("'", "''") & "'"
            SetFilter(sFilter)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub BT_SearchArtNr_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles BT_SearchArtNr.Click
        Call Do_Search_ArtNr(Me.TextBoxX_SearchArtNr.Text)
    End Sub
    ''' <summary>
    ''' The value is wrapped in % for a substring match. Example: A1 gives (ArtNr like '%A1%'),
    ''' ANDed onto the current filter. The search is refused while the ArtNr grid column is hidden.
    ''' </summary>
    Private Sub Do_Search_ArtNr(ByVal myArtNr As String)
        If String.IsNullOrEmpty(myArtNr) Then Exit Sub
        If Not Me.DataGridViewX1.Columns.Item("ArtNr").Visible Then
            MessageBox.Show("Spalte ist ausgeblendet! Suchen nicht möglich.", "Suchen", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim sFilter As String = "(ArtNr like '%" & myArtNr.Replace("'", "''") & "%')"
        If Not String.IsNullOrEmpty(Me.BindingSource1.Filter) Then
            sFilter = Me.BindingSource1.Filter & " and " & sFilter
        End If
        SetFilter(sFilter)
    End Sub
    ''' <summary>
    ''' Reads the same text box as the ArtNr search, but adds no %, so only an exact ArtText match
    ''' is found unless the user types wildcards.
    ''' </summary>
    Private Sub BT_SearchArtText_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles BT_SearchArtText.Click
        If String.IsNullOrEmpty(Me.TextBoxX_SearchArtNr.Text) Then Exit Sub
        If Not Me.DataGridViewX1.Columns.Item("ArtText").Visible Then
            MessageBox.Show("Spalte ist ausgeblendet! Suchen nicht möglich.", sender.text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim sFilter As String = "(ArtText like '" & Me.TextBoxX_SearchArtNr.Text.Replace("'", "''") & "')"
        If Not String.IsNullOrEmpty(Me.BindingSource1.Filter) Then
            sFilter = Me.BindingSource1.Filter & " and " & sFilter
        End If
        SetFilter(sFilter)
    End Sub
    ''' <summary>
    ''' Form_SuchMehr receives the grid and the current search text. Its text is copied back to the
    ''' search box whether or not OK was pressed, and its FilterCondition replaces the current
    ''' filter.
    ''' </summary>
    Private Sub BT_SearchMehr_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles BT_SearchMehr.Click
        Dim _Form As New Form_SuchMehr
        _Form.MainDGV = Me.DataGridViewX1
        _Form.Text = sender.text
        _Form.TextBoxX1.Text = Me.TextBoxX_SearchArtNr.Text
        _Form.ShowDialog()
        Me.TextBoxX_SearchArtNr.Text = _Form.TextBoxX1.Text
        If _Form.DialogResult = Windows.Forms.DialogResult.OK Then
            If String.IsNullOrEmpty(Form_SuchMehr.FilterCondition) Then Exit Sub
            If BT_DebugMode.Checked Then MessageBox.Show(Form_SuchMehr.FilterCondition, "Filter:")
            Try
                SetFilter(Form_SuchMehr.FilterCondition)
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error " & sender.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' The demo limit compares BindingSource1.Count, the number of rows the binding source exposes
    ''' at this point, against Demo_Max.
    ''' </summary>
    Private Sub BindingNavigatorAddNewItem_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles BindingNavigatorAddNewItem.Click
        If DemoVersion And BindingSource1.Count >= Demo_Max Then
            MessageBox.Show("Demoversion am Limit! Bitte upgraden Sie auf die Vollversion. Erlaubt max. Datensätze: " & Demo_Max.ToString, "Sorry!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim _tempFilter As String = Me.BindingSource1.Filter
        ' The filter is cleared so that Find sees every row and the new row is not hidden. It is
        ' put back only at the end of the method, so each Exit Sub before that leaves the grid
        ' unfiltered.
        Me.BindingSource1.RemoveFilter()

        Dim _formEingabe As New Form_Input_Box
        _formEingabe.Text = Me.BindingNavigatorAddNewItem.Text
        _formEingabe.ShowDialog()
        If _formEingabe.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub
        Dim sArtNr As String = _formEingabe.TextBoxX1.Text
        If String.IsNullOrEmpty(sArtNr) Then Exit Sub

        Dim DoNewItem As Boolean = False
        Dim _drv_old As DataRowView = Nothing
        Try

            ' Find returns the row index or -1. A duplicate ArtNr is allowed once the user answers
            ' Yes.
            Dim RowNr As Integer = Me.BindingSource1.Find("ArtNr", sArtNr)
            If RowNr >= 0 Then 'schon vorhanden
                Dim _Answer As DialogResult = MessageBox.Show("Artikel Nummer bereits verwendet!" & vbNewLine & "Trotzdem neu erfassen?", Me.BindingNavigatorAddNewItem.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                If _Answer = Windows.Forms.DialogResult.No Then Exit Sub

                'backuping
                DoNewItem = True
                _drv_old = Me.BindingSource1.Item(RowNr)

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "**ERROR Hinzufügen 2**", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        'Interpret ArtNr
        Dim drv As DataRowView = Me.BindingSource1.AddNew
        ' The key is built after AddNew here, while Action_Zugang builds it before AddNew.
        ' GetPrimaryKey reads only the user label and the clock.
        Dim sNewPrimaryKey As String = GetPrimaryKey()
        drv.Item("Idx") = sNewPrimaryKey
        drv.Item("ArtNr") = sArtNr
        ' A new row starts with Value 1. Its approach date and texts come from the values
        ' Action_Zugang last stored.
        drv.Item("Value") = 1
        drv.Item("ApproachDT") = _BackupZugangDate
        drv.Item("ApproachUser") = Label_User.Text
        drv.Item("ApproachF1") = _BackupZugangText1
        drv.Item("ApproachF2") = _BackupZugangText2
        drv.Item("ApproachF3") = _BackupZugangText3

        ' In SQL mode the eight just-set columns are also inserted straight into the table named
        ' by Label_SQLTabelle, with parameterised values. The connection is closed in Finally, and
        ' an insert error still propagates out of this handler.
        If OpenMode = OpenSql Then
            Dim conn As New SqlConnection(SQLConnectionstringNeu)
            conn.Open()
            Dim cmd1 As New SqlCommand("INSERT INTO " & Me.Label_SQLTabelle.Text & " (Idx, ArtNr, Value, ApproachDT, ApproachUser, ApproachF1, ApproachF2, ApproachF3) VALUES (@Idx, @ArtNr, @Value, @ApproachDT, @ApproachUser, @ApproachF1, @ApproachF2, @ApproachF3)", conn)
            cmd1.Parameters.AddWithValue("@Idx", drv.Item("Idx"))
            cmd1.Parameters.AddWithValue("@ArtNr", drv.Item("ArtNr"))
            cmd1.Parameters.AddWithValue("@Value", drv.Item("Value"))
            cmd1.Parameters.AddWithValue("@ApproachDT", drv.Item("ApproachDT"))
            cmd1.Parameters.AddWithValue("@ApproachUser", drv.Item("ApproachUser"))
            cmd1.Parameters.AddWithValue("@ApproachF1", drv.Item("ApproachF1"))
            cmd1.Parameters.AddWithValue("@ApproachF2", drv.Item("ApproachF2"))
            cmd1.Parameters.AddWithValue("@ApproachF3", drv.Item("ApproachF3"))
            Try
                cmd1.ExecuteNonQuery()
            Finally
                conn.Close()
            End Try
        End If

        ' Moves the grid cursor to the new row's ArtNr cell. Failures, such as no current row, are
        ' ignored.
        Try
            'set position to ArtNr Cell
            Me.DataGridViewX1.CurrentCell = Me.DataGridViewX1.CurrentRow.Cells.Item("ArtNr")
        Catch ex As Exception
        End Try

        ' _DetailsAfterNewItem decides whether the details view opens, and Action_Zugang opens it
        ' every time.
        If _DetailsAfterNewItem Then
            OpenDetails()
        End If
        If Not String.IsNullOrEmpty(_tempFilter) Then
            Me.BindingSource1.Filter = _tempFilter
        End If

    End Sub
    ''' <summary>
    ''' Same demo limit check as adding a new item, after which the whole entry is done by
    ''' Action_Zugang.
    ''' </summary>
    Private Sub ButtonItem_Einlagerung_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles ButtonItem_Einlagerung.Click
        If DemoVersion And BindingSource1.Count >= Demo_Max Then
            MessageBox.Show("Demoversion am Limit! Bitte upgraden Sie auf die Vollversion. Erlaubt max. Datensätze: " & Demo_Max.ToString, "Sorry!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Action_Zugang()
    End Sub
    ''' <summary>
    ''' Follows the same steps as adding a new item, but leaves the current filter in place. For a
    ''' duplicate ArtNr it copies the existing item's article data, then always opens details and
    ''' stores the current row's approach values as defaults for the next entry.
    ''' </summary>
    Private Sub Action_Zugang()
        Dim _formEingabe As New Form_Input_Box
        _formEingabe.Text = Me.BindingNavigatorAddNewItem.Text
        _formEingabe.ShowDialog()
        If _formEingabe.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub
        Dim sArtNr As String = _formEingabe.TextBoxX1.Text
        If String.IsNullOrEmpty(sArtNr) Then Exit Sub

        Dim DoNewItem As Boolean = False
        Dim _drv_old As DataRowView = Nothing
        Try

            Dim RowNr As Integer = Me.BindingSource1.Find("ArtNr", sArtNr)
            If RowNr >= 0 Then 'schon vorhanden
                Dim _Answer As DialogResult = MessageBox.Show("Artikel Nummer bereits verwendet!" & vbNewLine & "Trotzdem neu erfassen?", Me.BindingNavigatorAddNewItem.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                If _Answer = Windows.Forms.DialogResult.No Then Exit Sub

                'backuping
                DoNewItem = True
                _drv_old = Me.BindingSource1.Item(RowNr)

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "**ERROR Hinzufügen 2**", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        'Interpret ArtNr
        Dim sNewPrimaryKey As String = GetPrimaryKey()
        ' The row is created after the key, and the key only depends on the clock and the user
        ' label, so the order does not change its value.
        Dim drv As DataRowView = Me.BindingSource1.AddNew
        drv.Item("Idx") = sNewPrimaryKey
        drv.Item("ArtNr") = sArtNr
        drv.Item("Value") = 1
        drv.Item("ApproachDT") = _BackupZugangDate
        drv.Item("ApproachUser") = Label_User.Text
        drv.Item("ApproachF1") = _BackupZugangText1
        drv.Item("ApproachF2") = _BackupZugangText2
        drv.Item("ApproachF3") = _BackupZugangText3

        If OpenMode = OpenSql Then
            Dim conn As New SqlConnection(SQLConnectionstringNeu)
            conn.Open()
            Dim cmd1 As New SqlCommand("INSERT INTO " & Me.Label_SQLTabelle.Text & " (Idx, ArtNr, Value, ApproachDT, ApproachUser, ApproachF1, ApproachF2, ApproachF3) VALUES (@Idx, @ArtNr, @Value, @ApproachDT, @ApproachUser, @ApproachF1, @ApproachF2, @ApproachF3)", conn)
            cmd1.Parameters.AddWithValue("@Idx", drv.Item("Idx"))
            cmd1.Parameters.AddWithValue("@ArtNr", drv.Item("ArtNr"))
            cmd1.Parameters.AddWithValue("@Value", drv.Item("Value"))
            cmd1.Parameters.AddWithValue("@ApproachDT", drv.Item("ApproachDT"))
            cmd1.Parameters.AddWithValue("@ApproachUser", drv.Item("ApproachUser"))
            cmd1.Parameters.AddWithValue("@ApproachF1", drv.Item("ApproachF1"))
            cmd1.Parameters.AddWithValue("@ApproachF2", drv.Item("ApproachF2"))
            cmd1.Parameters.AddWithValue("@ApproachF3", drv.Item("ApproachF3"))
            Try
                cmd1.ExecuteNonQuery()
            Finally
                conn.Close()
            End Try
        End If

        ' The copy happens after the SQL insert, which held only the eight approach and key
        ' columns. SQL_Update_DRV_Item is then called with the row so the copied fields follow,
        ' and Value is overwritten from the old row instead of staying at 1.
        If DoNewItem Then
            'copy the article data from the existing item
            drv.Item("ArtText") = _drv_old.Item("ArtText")
            drv.Item("Charge") = _drv_old.Item("Charge")
            drv.Item("Value") = _drv_old.Item("Value")
            drv.Item("Unit") = _drv_old.Item("Unit")
            drv.Item("Info") = _drv_old.Item("Info")
            drv.Item("ItemGroup") = _drv_old.Item("ItemGroup")
            drv.Item("ItemCodeId") = _drv_old.Item("ItemCodeId")
            drv.Item("HomeDir1") = _drv_old.Item("HomeDir1")
            drv.Item("WebInternet1") = _drv_old.Item("WebInternet1")
            drv.Item("Picture1") = _drv_old.Item("Picture1")
            drv.Item("TextF1") = _drv_old.Item("TextF1")
            drv.Item("TextF2") = _drv_old.Item("TextF2")
            drv.Item("TextF3") = _drv_old.Item("TextF3")
            drv.Item("TextF4") = _drv_old.Item("TextF4")
            drv.Item("TextF5") = _drv_old.Item("TextF5")
            Call SQL_Update_DRV_Item(drv)
        End If

        OpenDetails()
        ' The current row is read again after OpenDetails, so edits made in the details view
        ' become the defaults. DateTime.Parse throws if ApproachDT holds no parsable date text.
        drv = Me.BindingSource1.Current
        _BackupZugangDate = DateTime.Parse(ParseValueDRV(drv, "ApproachDT"))
        _BackupZugangText1 = ParseValueDRV(drv, "ApproachF1")
        _BackupZugangText2 = ParseValueDRV(drv, "ApproachF2")
        _BackupZugangText3 = ParseValueDRV(drv, "ApproachF3")
    End Sub
    ''' <summary>
    ''' Key = timestamp to tenths of a second, then a dot, then the first up to five characters of
    ''' the user label. Example: user label operator gives the suffix opera, and ab gives ab. The F
    ''' specifier drops a zero tenth, so the timestamp part has 14 or 15 digits.
    ''' </summary>
    Friend Function GetPrimaryKey() As String
        Dim iLenght As Integer = Me.Label_User.Text.Length
        Dim iChar As Integer

        ' Takes the smaller of the label length and 5, so Substring never runs past the end. An
        ' empty label gives an empty suffix and a key ending in the dot.
        If iLenght >= 5 Then
            iChar = 5
        Else
            iChar = Me.Label_User.Text.Length
        End If

        Dim _Idx1 As String = Me.Label_User.Text.Substring(0, iChar)
        Dim _Idx2 As String = Date.Now.ToString("yyyyMMddHHmmssF")
        Return _Idx2 & "." & _Idx1
    End Function

    ''' <summary>
    ''' The selected group is matched as a substring and ANDed onto the current filter. The other
    ''' list's highlight is cleared, but a location condition already in the filter stays in effect.
    ''' </summary>
    Private Sub ListBoxWarengruppen_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles ListBoxWarengruppen.Click
        If Me.ListBoxWarengruppen.SelectedIndex < 0 Then Exit Sub
        Dim sFilter As String = "(ItemGroup like '%" & Me.ListBoxWarengruppen.SelectedItem.Replace("'", "''") & "%')"
        If Not String.IsNullOrEmpty(Me.BindingSource1.Filter) Then
            sFilter = Me.BindingSource1.Filter & " and " & sFilter
        End If
        SetFilter(sFilter)
        Me.ListBoxLagerorte.SelectedItem = Nothing
    End Sub
    ''' <summary>
    ''' Mirrors the group list for ItemLocation: a substring match ANDed onto the filter, then the
    ''' group list's highlight is cleared.
    ''' </summary>
    Private Sub ListBoxLagerorte_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles ListBoxLagerorte.Click
        If Me.ListBoxLagerorte.SelectedIndex < 0 Then Exit Sub
        Dim sFilter As String = "(ItemLocation like '%" & Me.ListBoxLagerorte.SelectedItem.Replace("'", "''") & "%')"
        If Not String.IsNullOrEmpty(Me.BindingSource1.Filter) Then
            sFilter = Me.BindingSource1.Filter & " and " & sFilter
        End If
        SetFilter(sFilter)
        Me.ListBoxWarengruppen.SelectedItem = Nothing
    End Sub

    Private Sub DetailsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles DetailsToolStripMenuItem.Click
        OpenDetails()
    End Sub

    ''' <summary>
    ''' Checked means the grid is read-only. Switching to read-only needs no check, but making the
    ''' grid editable again only happens when CheckAdmin returns True.
    ''' </summary>
    Private Sub ButtonItem_RWTable_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles ButtonItem_RWTable.Click
        Select Case Me.ButtonItem_RWTable.Checked
            Case False
                Me.ButtonItem_RWTable.Checked = True
                Me.DataGridViewX1.ReadOnly = True
            Case True
                If CheckAdmin(Me.ButtonItem_RWTable.Text) Then
                    Me.ButtonItem_RWTable.Checked = False
                    Me.DataGridViewX1.ReadOnly = False
                End If
        End Select
    End Sub

End Class
