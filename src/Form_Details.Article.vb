' Shows the current row of Form1.BindingSource1 in a modal detail dialog and locks that row while
' the dialog is open. The Load handler binds every editor to that row and keeps the row in myAdv,
' which the Shown, closing and dispatch handlers all use, so Load must run first. Load marks the
' row "LOCKED", or sets LOCK_Flag if another session already holds it. Closing clears the lock
' only if this form set it. A row is written to SQL through SQL_Update_DRV_Item only when
' Form1.OpenMode equals Form1.OpenSql. The remaining handlers maintain the folder, web link,
' picture and dispatch fields of the same row.
Imports System.IO
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports System.Drawing.Imaging



Partial Public Class Form_Details
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs in this order: captions and layout, list filling, data bindings, then the lock check.
    ''' The lock check reads TextBoxLockState.Text, so the bindings must already be in place when it
    ''' runs.
    ''' </summary>
    Private Sub Form_Details_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ButtonItem_Auslagerung.Text = Class_Texts.t_Auslagerung
        GroupPanel_zugang.Text = Class_Texts.t_Einlagerung
        GroupPanel_abgang.Text = Class_Texts.t_Auslagerung

        ' Takes the caption from Form1's grid column "ArtNr", so the button label matches whatever
        ' header the grid shows.
        BT_EditArtNr.Text = "Ändern/Freigabe  " & Form1.DataGridViewX1.Columns("ArtNr").HeaderText
        ButtonItem_AddArtErweiterung.Text = "Art Nr Erweiterung hinzufügen"


        ' Each call passes a data column name with the label and editor that show it, or with a
        ' single panel for the folder, web and picture groups.
        LayoutControlOnOff("ArtNr", LB_artnr, TB_artnr)
        LayoutControlOnOff("ArtText", LB_arttext, TB_arttext)
        LayoutControlOnOff("Charge", LB_charge, TB_charge)
        LayoutControlOnOff("Value", LB_menge, TB_menge)
        LayoutControlOnOff("Unit", LB_einheit, CB_Unit)
        LayoutControlOnOff("ItemLocation", LB_location, CB_Location)
        LayoutControlOnOff("ItemGroup", LB_group, CB_Warengruppe)
        LayoutControlOnOff("ItemCodeId", LB_ItemCodeId, TB_ItemCodeId)
        LayoutControlOnOff("HomeDir1", GroupPanel_HomeDir)
        LayoutControlOnOff("WebInternet1", GroupPanel_Web)
        LayoutControlOnOff("Picture1", GroupPanel2)

        LayoutControlOnOff("TextF1", LB_textF1, TB_textF1)
        LayoutControlOnOff("TextF2", LB_textF2, TB_textF2)
        LayoutControlOnOff("TextF3", LB_textF3, TB_textF3)
        LayoutControlOnOff("TextF4", LB_textF4, TB_textF4)
        LayoutControlOnOff("TextF5", LB_textF5, TB_textF5)

        LayoutControlOnOff("ApproachDT", LB_approachdt, TB_approachdt)
        LayoutControlOnOff("ApproachUser", LB_ApproachUser, TB_ApproachUser)
        LayoutControlOnOff("ApproachF1", LB_approachf1, TB_approachf1)
        LayoutControlOnOff("ApproachF2", LB_approachf2, TB_approachf2)
        LayoutControlOnOff("ApproachF3", LB_approachf3, TB_approachf3)

        LayoutControlOnOff("DispatchDT", LB_dispatchDT, TB_dispatchDT)
        LayoutControlOnOff("DispatchUser", LB_DispatchUser, TB_DispatchUser)
        LayoutControlOnOff("DispatchF1", LB_dispatchF1, TB_dispatchF1)
        LayoutControlOnOff("DispatchF2", LB_dispatchF2, TB_dispatchF2)
        LayoutControlOnOff("DispatchF3", LB_dispatchF3, TB_dispatchF3)



        ' The combo choices come from Form1's list boxes and its _GBEinheiten list, so they stay
        ' the same as the lists in the main form.
        BuildListFromListbox2Combobox(Form1.ListBoxLagerorte, CB_Location)
        BuildListFromListbox2Combobox(Form1.ListBoxWarengruppen, CB_Warengruppe)

        BuildListFromList2Combobox(Form1._GBEinheiten, CB_Unit)



        ' Every binding targets Form1.BindingSource1. The controls therefore show and edit
        ' whichever row is Current there, and edits are written back into that same row.
        LabelIndex.DataBindings.Add(New System.Windows.Forms.Binding("Text", Form1.BindingSource1, "Idx"))
        TB_artnr.DataBindings.Add(New System.Windows.Forms.Binding("Text", Form1.BindingSource1, "ArtNr"))
        TB_arttext.DataBindings.Add(New System.Windows.Forms.Binding("Text", Form1.BindingSource1, "ArtText"))
        TB_charge.DataBindings.Add(New System.Windows.Forms.Binding("Text", Form1.BindingSource1, "Charge"))
        TB_menge.DataBindings.Add(New System.Windows.Forms.Binding("Text", Form1.BindingSource1, "Value"))

        CB_Unit.DataBindings.Add(New System.Windows.Forms.Binding("Text", Form1.BindingSource1, "Unit"))

        rtfText.DataBindings.Add(New System.Windows.Forms.Binding("Text", Form1.BindingSource1, "Info"))

        CB_Location.DataBindings.Add(New System.Windows.Forms.Binding("Text", Form1.BindingSource1, "ItemLocation"))
        CB_Warengruppe.DataBindings.Add(New System.Windows.Forms.Binding("Text", Form1.BindingSource1, "ItemGroup"))
        TB_ItemCodeId.DataBindings.Add(New System.Windows.Forms.Binding("Text", Form1.BindingSource1, "ItemCodeId"))

        Label_HomeDir.DataBindings.Add(New System.Windows.Forms.Binding("Text", Form1.BindingSource1, "HomeDir1"))
        Label_Web.DataBindings.Add(New System.Windows.Forms.Binding("Text", Form1.BindingSource1, "WebInternet1"))
        LB_picture.DataBindings.Add(New System.Windows.Forms.Binding("Text", Form1.BindingSource1, "Picture1"))


        ' Formatting is on with format "d", so the date shows as a short date. The text is written
        ' back to ApproachDT when the control validates. DispatchDT below uses the same setup.
        TB_approachdt.DataBindings.Add(New System.Windows.Forms.Binding("Text", Form1.BindingSource1, "ApproachDT", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "d"))
        TB_ApproachUser.DataBindings.Add(New System.Windows.Forms.Binding("Text", Form1.BindingSource1, "ApproachUser"))
        TB_approachf1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Form1.BindingSource1, "ApproachF1"))
        TB_approachf2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Form1.BindingSource1, "ApproachF2"))
        TB_approachf3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Form1.BindingSource1, "ApproachF3"))

        TB_dispatchDT.DataBindings.Add(New System.Windows.Forms.Binding("Text", Form1.BindingSource1, "DispatchDT", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "d"))
        TB_DispatchUser.DataBindings.Add(New System.Windows.Forms.Binding("Text", Form1.BindingSource1, "DispatchUser"))
        TB_dispatchF1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Form1.BindingSource1, "DispatchF1"))
        TB_dispatchF2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Form1.BindingSource1, "DispatchF2"))
        TB_dispatchF3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Form1.BindingSource1, "DispatchF3"))


        TB_textF1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Form1.BindingSource1, "TextF1"))
        TB_textF2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Form1.BindingSource1, "TextF2"))
        TB_textF3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Form1.BindingSource1, "TextF3"))
        TB_textF4.DataBindings.Add(New System.Windows.Forms.Binding("Text", Form1.BindingSource1, "TextF4"))
        TB_textF5.DataBindings.Add(New System.Windows.Forms.Binding("Text", Form1.BindingSource1, "TextF5"))

        ' Binding LockState to a text box lets the check below read the current row's lock value
        ' through the control.
        TextBoxLockState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Form1.BindingSource1, "LockState"))


        ' Keeps a reference to the row that is current at load time. The lock, unlock and dispatch
        ' code all act on this reference, not on the current position read again later.
        myAdv = Form1.BindingSource1.Current

        ' An empty lock value means no one holds the row, and a DBNull value displays as empty
        ' text too. In that case this form claims the row by writing "LOCKED".
        If String.IsNullOrEmpty(TextBoxLockState.Text) Then

            myAdv.Item("LockState") = "LOCKED"
            ' Commits the pending edit first, so the row that is sent to SQL already carries the
            ' lock value.
            Form1.BindingSource1.EndEdit()

            ' Outside SQL mode the lock exists only in the in-memory data source.
            If Form1.OpenMode = Form1.OpenSql Then SQL_Update_DRV_Item(myAdv) 'Zeile wirklich schreiben in die SQL db


        Else

            ' The red background and LOCK_Flag mark this dialog as a reader only. LOCK_Flag stops
            ' the closing handler from clearing someone else's lock, and it disables the dispatch
            ' button in the Shown handler.
            Me.BackColor = Color.Red
            MessageBox.Show("Datensatz in Bearbeitung! Sie können keine Änderungen durchführen, nur Daten lesen! Bitte probieren Sie es später erneut.", _
                            "Datensatz gesperrt!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            LOCK_Flag = True
        End If


        ' True enables the edit item. The same call also restores the saved font and fills the
        ' font pickers.
        EnableDisableDocMenuItems(True)


    End Sub

    ''' <summary>
    ''' Dispatch is offered only while DispatchDT is empty, that is, while the item has not yet been
    ''' booked out. LOCK_Flag overrides this: an empty DispatchDT on a locked row still leaves the
    ''' button disabled.
    ''' </summary>
    Private Sub Form_Details_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        Dim Flag_lagerbuchen As Boolean = False


        If String.IsNullOrEmpty(ParseValueDRV(myAdv, "DispatchDT")) Then
            Flag_lagerbuchen = True
        Else
            Flag_lagerbuchen = False
        End If

        ButtonItem_Auslagerung.Enabled = Flag_lagerbuchen

        If LOCK_Flag Then ButtonItem_Auslagerung.Enabled = False
    End Sub

    ''' <summary>
    ''' Opens the dialog modally, so the caller waits until the closing handler has committed the
    ''' row and released the lock.
    ''' </summary>
    Sub Start_Details()

        Me.ShowDialog()

    End Sub

    ''' <summary>
    ''' The first EndEdit commits any control edits still pending. Releasing the lock sets DBNull,
    ''' which is the value the Load check reads as "free".
    ''' </summary>
    Private Sub Form_Details_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Form1.BindingSource1.EndEdit()

        If LOCK_Flag = False Then

            myAdv.Item("LockState") = DBNull.Value
            Form1.BindingSource1.EndEdit()
            If Form1.OpenMode = Form1.OpenSql Then SQL_Update_DRV_Item(myAdv) 'Zeile wirklich schreiben in die SQL db

        End If

        ' Saves the info font here so that EnableDisableDocMenuItems can restore it the next time
        ' the dialog opens.
        My.Settings.InfoTextFont = rtfText.Font
        My.Settings.Save()


    End Sub

    ''' <summary>
    ''' Sets DialogResult to OK before closing. The FormClosing handler still commits the row and
    ''' releases the lock.
    ''' </summary>
    Private Sub ButtonX_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX_Exit.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without setting DialogResult here. It goes through the same FormClosing commit and
    ''' unlock as the Exit button.
    ''' </summary>
    Private Sub ButtonItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Switches to the tab at index 1, then runs the booking dialog. The result is read from
    ''' Buchen.DialogResult after BuchenAuslagerung returns. Nothing is written unless that result
    ''' is OK.
    ''' </summary>
    Private Sub ButtonItem_Auslagerung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem_Auslagerung.Click

        SuperTabControl1.SelectedTabIndex = 1

        Dim Buchen As New FormBuchen

        Buchen.Text = ButtonItem_Auslagerung.Text

        Buchen.BuchenAuslagerung()

        If Buchen.DialogResult = Windows.Forms.DialogResult.OK Then

            ' A dispatch always sets the quantity to 0, so the whole stock leaves at once. The
            ' dispatch date, user and three extra fields are taken as text from the booking
            ' dialog's controls.
            myAdv.Item("Value") = 0
            myAdv.Item("DispatchDT") = Buchen.DateTimeInput_DT1.Text
            myAdv.Item("DispatchUser") = Buchen.TB_User.Text
            myAdv.Item("DispatchF1") = Buchen.TB_X1.Text
            myAdv.Item("DispatchF2") = Buchen.TB_X2.Text
            myAdv.Item("DispatchF3") = Buchen.TB_X3.Text

            ' Commits the row itself and then the binding source, so the SQL update sends the new
            ' dispatch values. Disabling the button prevents a second dispatch of the same row in
            ' this dialog.
            myAdv.EndEdit()

            'Zeile wirklich schreiben in die SQL db

            Form1.BindingSource1.EndEdit()
            If Form1.OpenMode = Form1.OpenSql Then SQL_Update_DRV_Item(myAdv)
            Me.ButtonItem_Auslagerung.Enabled = False

            ' Stores the three extra texts on Form1, where they outlast this dialog.
            Form1._BackupAbgangText1 = Buchen.TB_X1.Text
            Form1._BackupAbgangText2 = Buchen.TB_X2.Text
            Form1._BackupAbgangText3 = Buchen.TB_X3.Text

        End If


    End Sub
 
    ''''die ist für live update des textbox
    Private Sub LB_picture_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB_picture.TextChanged
        ' Runs whenever the bound path changes, including when the row is first bound. The new
        ' image is assigned before the old one is disposed, so the box never shows a disposed
        ' image. An empty path keeps the previous image. A missing or unreadable file is ignored
        ' silently.
        Try
            If Not String.IsNullOrEmpty(LB_picture.Text) Then
                PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
                Dim oldImage As Image = PictureBox1.Image
                PictureBox1.Image = Image.FromFile(LB_picture.Text)
                If oldImage IsNot Nothing Then oldImage.Dispose()
                PictureBox1.Enabled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Try
            ' Passes the file path to the shell to open. Any failure is shown together with the
            ' path.
            Process.Start(LB_picture.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf & LB_picture.Text, "Picture Box", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    Private Sub BT_EditArtNr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_EditArtNr.Click
        ' Reads the button's Checked state: when checked, the article number can be typed in; when
        ' unchecked, it is read-only again.
        Select Case BT_EditArtNr.Checked
            Case Is = False
                TB_artnr.ReadOnly = True

            Case Is = True
                TB_artnr.ReadOnly = False

        End Select

    End Sub

    Private Sub ButtonItem_AddArtErweiterung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem_AddArtErweiterung.Click
        Dim AddArtEx As New Form_Input_Box
        AddArtEx.Text = ButtonItem_AddArtErweiterung.Text & ": " & Me.TB_artnr.Text
        AddArtEx.ShowDialog()
        If AddArtEx.DialogResult = Windows.Forms.DialogResult.OK Then
            ' Appends the input to the current number, for example "4711" plus "-A" gives
            ' "4711-A". The text reaches the row through the binding.
            Me.TB_artnr.Text = Me.TB_artnr.Text & AddArtEx.TextBoxX1.Text
        End If

    End Sub

    Private Sub TB_arttext_ButtonCustomClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_arttext.ButtonCustomClick

        ' An empty template list only shows a warning. Otherwise every template is copied into the
        ' selection dialog's list.
        If Form1._GBArtTextVorlagen.Count <= 0 Then
            MessageBox.Show("Keine Daten vorhanden, Liste leer!", "Artikel Text Vorlagen", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim FormSelcetWg As New Form_SelectWg
        FormSelcetWg.Text = "Artikel Text Vorlagen"
        FormSelcetWg.ListBox1.Items.Clear()

        Dim myStr As String

        For Each myStr In Form1._GBArtTextVorlagen
            FormSelcetWg.ListBox1.Items.Add(myStr)
        Next

        FormSelcetWg.ShowDialog()

        ' A selected index of -1 means the dialog closed with nothing selected, and the article
        ' text then stays unchanged.
        If FormSelcetWg.ListBox1.SelectedIndex >= 0 Then ''' >=0 wenn item selektet.'
            Me.TB_arttext.Text = FormSelcetWg.ListBox1.SelectedItem

        End If

    End Sub



    Private Sub Label_HomeDir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label_HomeDir.Click
        ' The folder is opened in Explorer only if it still exists; otherwise the click does
        ' nothing. BT_HomeDirOpen below behaves the same way.
        If Directory.Exists(Label_HomeDir.Text) Then
            Process.Start("explorer.exe", Label_HomeDir.Text)
        End If

    End Sub

    Private Sub Label_Web_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label_Web.Click
        ' Passes the link text to the shell. The error box takes its caption from the clicked
        ' control's Text, read late-bound through sender.
        Try
            Process.Start(Label_Web.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, sender.text, MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    Private Sub BT_HomeDirOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_HomeDirOpen.Click
        If Directory.Exists(Label_HomeDir.Text) Then
            Process.Start("explorer.exe", Label_HomeDir.Text)
        End If

    End Sub

    Private Sub BT_HomeDirSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_HomeDirSet.Click
        Dim myResult As Windows.Forms.DialogResult
        Dim Directory_FolderBrowserDialog As New Windows.Forms.FolderBrowserDialog
        Dim myStartPath As String

        ' The browser starts at the stored folder if it exists, and otherwise at Form1.DataPfad.
        If Directory.Exists(Label_HomeDir.Text) Then
            myStartPath = Label_HomeDir.Text
        Else
            myStartPath = Form1.DataPfad
        End If

        With Directory_FolderBrowserDialog
            .Description = "HomeDir Verzeichnis wählen"
            .SelectedPath = myStartPath

        End With

        myResult = Directory_FolderBrowserDialog.ShowDialog()

        If myResult = Windows.Forms.DialogResult.OK Then
            Label_HomeDir.Text = Directory_FolderBrowserDialog.SelectedPath
            ' Commits the new path into the row at once. The delete and web buttons below do not
            ' commit here; they rely on the EndEdit calls made on close.
            Form1.BindingSource1.EndEdit()
        End If
    End Sub

    Private Sub BT_HomeDirDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_HomeDirDel.Click
        Label_HomeDir.Text = ""
    End Sub

    Private Sub BT_WebOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_WebOpen.Click
        Try
            Process.Start(Label_Web.Text)
        Catch ex As Exception

            MessageBox.Show(ex.Message, sender.text, MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    Private Sub BT_WebSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_WebSet.Click

        Dim Form_Input_Box As New Form_Input_Box
        ' The input dialog is titled with the text of the clicked button. On OK, the entered text
        ' replaces the link, and an empty entry clears it.
        Form_Input_Box.Text = sender.Text
        Form_Input_Box.ShowDialog()
        If Form_Input_Box.DialogResult = Windows.Forms.DialogResult.OK Then

            Label_Web.Text = Form_Input_Box.TextBoxX1.Text

        End If
    End Sub

    Private Sub BT_WebDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_WebDel.Click
        Label_Web.Text = ""
    End Sub

    Private Sub BT_PictureView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_PictureView.Click
        Try
            Process.Start(LB_picture.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf & LB_picture.Text, "Picture Box", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
  
    End Sub

    Private Sub BT_PictureSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_PictureSet.Click
        ' The file dialog starts in the Picture folder under Form1.DataPfad and lists only jpg,
        ' bmp and gif files.
        Dim datapath As String = Form1.DataPfad & "\Picture"
        Dim folder_OpenFileDialog As New Windows.Forms.OpenFileDialog
        With folder_OpenFileDialog
            .InitialDirectory = datapath
            .Title = "Produktbild wählen! Empfohlene Grösse: 160x160 Pixel"
            .Filter = "Pictures (*.jpg;*.bmp;*.gif)|*.jpg;*.bmp;*.gif"
        End With

        Try
            Dim myResult As Windows.Forms.DialogResult = folder_OpenFileDialog.ShowDialog()
            If myResult = Windows.Forms.DialogResult.OK Then
                ' Setting the path also raises LB_picture_TextChanged, which loads the image. The
                ' load below replaces that image and disposes it. Unlike the change handler, this
                ' block reports failures to the user.
                LB_picture.Text = folder_OpenFileDialog.FileName

                PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
                Dim oldImage As Image = PictureBox1.Image
                PictureBox1.Image = Image.FromFile(LB_picture.Text)
                If oldImage IsNot Nothing Then oldImage.Dispose()
                PictureBox1.Enabled = True
            End If

        Catch ex As Exception

            MessageBox.Show("Unzulässiger Pfad! Unzulässige Bilddatei! Das Produktbild muss im Verzeichnis daten\Bilder liegen! Bitte lesen Sie im Zweifel das Handbuch!" & vbCrLf & vbCrLf & ex.Message, _
                            LB_picture.Text, MessageBoxButtons.OK, MessageBoxIcon.Hand)
            ' After a failure, the picture box is disabled, so clicking it does nothing.
            PictureBox1.Enabled = False

        End Try

    End Sub

    Private Sub BT_PictureDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_PictureDel.Click
        PictureBox1.Image = Nothing
        PictureBox1.Enabled = False
        ' Clearing the path does not start a new load, because the change handler ignores empty
        ' text.
        LB_picture.Text = ""

    End Sub

    ''' <summary>
    ''' xState only enables or disables the edit item. Restoring the font and filling both combo
    ''' boxes always happens, whatever the flag is.
    ''' </summary>
    Private Sub EnableDisableDocMenuItems(ByVal xState As Boolean)
        Me.edit.Enabled = xState

        Me.rtfText.Font = My.Settings.InfoTextFont

        ' Lists only font families that support the Regular style.
        For Each family As FontFamily In FontFamily.Families
            If family.IsStyleAvailable(FontStyle.Regular) Then
                ComboBoxItem1.Items.Add(family.Name)
            End If
        Next
        ComboBoxItem1.Text = rtfText.Font.FontFamily.Name
        For fontSize As Integer = 6 To 24
            ComboBoxItem2.Items.Add(fontSize.ToString)
        Next
        ' CShort rounds the point size to the nearest whole number, with ties going to the even
        ' number. For example, 9.75 becomes "10" and 10.5 becomes "10". This keeps the text in
        ' line with the whole sizes 6 to 24 in the list.
        Dim Ssize As Short = CShort(rtfText.Font.Size)
        ComboBoxItem2.Text = Ssize.ToString


    End Sub

End Class
