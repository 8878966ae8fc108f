' Runs the main form's lifecycle around one shared in-memory table. Load builds the table's thirty
' columns and binds it to BindingSource1. Shown then runs the user and login dialogs and reads the
' licence to set the user cap or fall back to demo. Based on OpenMode at that moment, it loads
' configuration and data for SQL or XML mode, builds the grid and records a session row in the SQL
' user table. FormClosing saves the grid column layout to settings, writes the table to XML or
' deletes the session row again, and stores the last user.
Option Explicit On

Imports System.IO
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.ComponentModel
Imports System.Security.Cryptography
Imports System.Drawing.Printing

Imports MelneTor.Module1
Imports MelneTor.Form_Item
Imports MelneTor.Form_User
Imports MelneTor.Form_Dictionary
Imports DevComponents.Editors
Imports DevComponents.DotNetBar.Controls


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Member Deklarationen "

#End Region

#Region " Declarationen "

    ''' <summary>
    ''' Holds the table's name although declared Object; the same value creates the table in DS_Data
    ''' and looks it up again in Load, READ_SQL and FormClosing.
    ''' </summary>
    Public Shared _DSTabellenName1 As Object = "Table1"     'Name des erzeugten Tabellensatzes

    ''' <summary>
    ''' DS_Data and DT_Data are shared, so the table exists before any Form1 loads and Load only
    ''' adds columns. Load must therefore run once per process, because DataColumnCollection.Add
    ''' throws on a duplicate column name.
    ''' </summary>
    Public Shared ReadOnly DS_Data As New System.Data.DataSet()
    Public Shared ReadOnly DT_Data As DataTable = DS_Data.Tables.Add(_DSTabellenName1)

    ''' <summary>
    ''' Shown reads the licence file only while this is False; the code here only ever sets it to
    ''' True.
    ''' </summary>
    Public Shared DemoVersion As Boolean = True
    Public Shared Demo_Max As Integer = 12

    Public Shared gb_FileNameLicense As String = "reglicense.dat"

    Public Shared FileSerialNo As String = Application.UserAppDataPath & "\AES4k38b.dat"
    Public Shared FileSerialNoDigits As String = "C4"

    Public Shared _IndexValue As String = "idxvalue.txt"
    ''' <summary>
    ''' Set by WriteStatusRecord and matched by the DELETE in FormClosing. If the form closes before
    ''' WriteStatusRecord assigns it, it is still empty when that DELETE runs.
    ''' </summary>
    Public Shared _SessionID As String = ""

    ''' <summary>
    ''' Replaced by the number parsed from the licence text; WriteStatusRecord refuses logon once
    ''' the session row count reaches it.
    ''' </summary>
    Public Shared _UserMax As Integer = 3

    Public Shared _FilterAutoSuggest As Boolean = True
    Public Shared _DetailsAfterNewItem As Boolean = False
    Public Shared FlagQuickSelect As Boolean = True
    Public Shared DebugMode As Boolean = False

    ''' <summary>
    ''' Both paths are set in Shown, from the SQL table name in SQL mode or from the connection
    ''' label text in XML mode.
    ''' </summary>
    Public Shared _INIFileBDEData As String = ""
    Public Shared _CONFDataFile As Object = ""

    ''' <summary>
    ''' OpenMode is compared against these three codes: 0 for no database (the default), 1 for SQL
    ''' and 2 for XML.
    ''' </summary>
    Public Shared OpenMode As Integer = 0
    Public Shared OpenNoDatabase As Integer = 0
    Public Shared OpenSql As Integer = 1
    Public Shared OpenXml As Integer = 2
 
    Public Shared gbConnectionFileName As String = "SQLConnection.ini"

    ''' <summary>
    ''' _GBEinheiten supplies the entries of the Unit combo column in Shown.
    ''' </summary>
    Public Shared _GBEinheiten As New System.Collections.Specialized.StringCollection
    Public Shared _GBArtTextVorlagen As New System.Collections.Specialized.StringCollection


    Public Shared Filter_Date1 As Date = Today
    Public Shared Filter_Date2 As Date = Today

    Public Shared _BackupZugangDate As Date = Today
    Public Shared _BackupZugangText1 As String = ""
    Public Shared _BackupZugangText2 As String = ""
    Public Shared _BackupZugangText3 As String = ""
    Public Shared _BackupAbgangText1 As String = ""
    Public Shared _BackupAbgangText2 As String = ""
    Public Shared _BackupAbgangText3 As String = ""

    ''' <summary>
    ''' Keys.Escape is 27, so vbESC is the Escape character; vbANF is a double quote and
    ''' XlsDelimiter a semicolon.
    ''' </summary>
    Public Shared vbESC As Char = ChrW(Keys.Escape)
    Public Shared vbANF As Char = ControlChars.Quote
    Public Shared XlsDelimiter As Char = ";"c

    Public Shared PrintingFlag_Einheit As Boolean = False
    Public Shared PrintingFlag_Lagerort As Boolean = False
    Public Shared PrintingFlag_Wg As Boolean = False
    Public Shared PrintingFlag_ZollId As Boolean = False

    Public Shared PrintingFlag_ZugangDt As Boolean = False
    Public Shared PrintingFlag_ZugangUser As Boolean = False
    Public Shared PrintingFlag_ZugangText1 As Boolean = False
    Public Shared PrintingFlag_ZugangText2 As Boolean = False
    Public Shared PrintingFlag_ZugangText3 As Boolean = False

    Public Shared PrintingFlag_AbgangDt As Boolean = False
    Public Shared PrintingFlag_AbgangUser As Boolean = False
    Public Shared PrintingFlag_AbgangText1 As Boolean = False
    Public Shared PrintingFlag_AbgangText2 As Boolean = False
    Public Shared PrintingFlag_AbgangText3 As Boolean = False

    Public Shared PrintingFlag_TextF1 As Boolean = False
    Public Shared PrintingFlag_TextF2 As Boolean = False
    Public Shared PrintingFlag_TextF3 As Boolean = False
    Public Shared PrintingFlag_TextF4 As Boolean = False
    Public Shared PrintingFlag_TextF5 As Boolean = False

#End Region


    ''' <summary>
    ''' Sets captions, remembers the startup path and defines the table schema. The navigator is
    ''' only attached to BindingSource1 later, in Shown.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'VERSION -------------------------------
        Label_Version.Text = Class_Texts.t_languageLabel & Class_Texts.t_Version
        Me.Text = Me.Text & " " & Class_Texts.t_languageLabel & Class_Texts.t_Version



        BT_Datensatz.Text = "Datensatz"
        BT_Markieren.Text = "Auswählen"
        BT_MarkAll.Text = "Alle Auswählen"

        Me.BindingNavigatorAddNewItem.Text = "Neuer Datensatz"
        ButtonItem_Auslagerung.Text = Class_Texts.t_Auslagerung
        ButtonItem_Einlagerung.Text = Class_Texts.t_Einlagerung

        Me.ButtonItem_AddArtErweiterung.Text = "Art Nr Erweiterung hinzufügen"

        Me.BT_SearchMehr.Text = "Mehr..."
        Me.TextBoxX_SearchArtNr.WatermarkText = "Schnellsuche/Barcode"

        'Pfad des Programms wird gemerkt
        DataPfad = Application.StartupPath()

        ' BeginInit and EndInit bracket the schema change so the table is initialised as one
        ' batch.
        Me.DT_Data.BeginInit()
        'Columns Definitions
        With Me.DT_Data
            Dim myColumnObj As DataColumn
            ' Idx is the only column that rejects DBNull, so a row committed without an Idx raises
            ' an exception.
            myColumnObj = .Columns.Add("Idx", System.Type.GetType("System.String"))
            myColumnObj.AllowDBNull = False
            myColumnObj = .Columns.Add("LockState", System.Type.GetType("System.String"))
            ' The DateTime columns hold real dates; ApproachDT is the sort key Shown applies to
            ' BindingSource1.
            myColumnObj = .Columns.Add("LastChangeDT", System.Type.GetType("System.DateTime"))
            myColumnObj = .Columns.Add("ArtNr", System.Type.GetType("System.String"))
            myColumnObj = .Columns.Add("ArtText", System.Type.GetType("System.String"))
            myColumnObj = .Columns.Add("Charge", System.Type.GetType("System.String"))
            myColumnObj = .Columns.Add("Value", System.Type.GetType("System.Decimal"))
            myColumnObj = .Columns.Add("Unit", System.Type.GetType("System.String"))
            myColumnObj = .Columns.Add("Info", System.Type.GetType("System.String"))
            myColumnObj = .Columns.Add("ItemLocation", System.Type.GetType("System.String"))
            myColumnObj = .Columns.Add("ItemGroup", System.Type.GetType("System.String"))
            myColumnObj = .Columns.Add("ItemCodeId", System.Type.GetType("System.String"))
            myColumnObj = .Columns.Add("HomeDir1", System.Type.GetType("System.String"))
            myColumnObj = .Columns.Add("WebInternet1", System.Type.GetType("System.String"))
            myColumnObj = .Columns.Add("Picture1", System.Type.GetType("System.String"))


            myColumnObj = .Columns.Add("ApproachDT", System.Type.GetType("System.DateTime"))
            myColumnObj = .Columns.Add("ApproachUser", System.Type.GetType("System.String"))
            myColumnObj = .Columns.Add("ApproachF1", System.Type.GetType("System.String"))
            myColumnObj = .Columns.Add("ApproachF2", System.Type.GetType("System.String"))
            myColumnObj = .Columns.Add("ApproachF3", System.Type.GetType("System.String"))
            myColumnObj = .Columns.Add("DispatchDT", System.Type.GetType("System.DateTime"))
            myColumnObj = .Columns.Add("DispatchUser", System.Type.GetType("System.String"))
            myColumnObj = .Columns.Add("DispatchF1", System.Type.GetType("System.String"))
            myColumnObj = .Columns.Add("DispatchF2", System.Type.GetType("System.String"))
            myColumnObj = .Columns.Add("DispatchF3", System.Type.GetType("System.String"))
            myColumnObj = .Columns.Add("TextF1", System.Type.GetType("System.String"))
            myColumnObj = .Columns.Add("TextF2", System.Type.GetType("System.String"))
            myColumnObj = .Columns.Add("TextF3", System.Type.GetType("System.String"))
            myColumnObj = .Columns.Add("TextF4", System.Type.GetType("System.String"))
            myColumnObj = .Columns.Add("TextF5", System.Type.GetType("System.String"))

        End With
        Me.DT_Data.EndInit()

        ' Binds through the table name, which resolves to the same table as DT_Data.
        With Me.BindingSource1
            .DataSource = DS_Data.Tables(_DSTabellenName1)
        End With

    End Sub

    Private Sub Form1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        '1 Performs user logon by displaying login dialogs.
        '2 Initializes SQL Server or XML data.
        '3 Sets up the grid and shows the basic dialog.

        '###################################
        '1 Logging in 
        '###################################

        Dim formUser1 As New Form_User()
        ' Each dialog is modal. Any result other than OK closes the form before any data is
        ' loaded, and FormClosing still runs.
        formUser1.ShowDialog()
        If formUser1.DialogResult <> DialogResult.OK Then
            Me.Close()
            Exit Sub
        End If


        Dim formLogin1 As New FormLogin()
        formLogin1.ShowDialog()
        If formLogin1.DialogResult <> DialogResult.OK Then
            Me.Close()
            Exit Sub
        End If


        'FORM Licensing
        If Not DemoVersion And IO.File.Exists(gb_FileNameLicense) Then
            ' AeLicenseEncoder reads the licence file and leaves its result in the shared
            ' Class_Encoder.Encoding_Text; a null or empty result means demo mode.
            Dim AeEncoder As New Class_Encoder()
            AeEncoder.AeLicenseEncoder(gb_FileNameLicense)
            If String.IsNullOrEmpty(Class_Encoder.Encoding_Text) Then
                DemoVersion = True
            Else
                TBLicense.Text = Class_Encoder.Encoding_Text

                Try
                    Dim k As Integer = 0
                    Dim ii As Int16
                    Dim jj As Int16
                    ' The user count sits between the first '(' and the last ')'. For "Lizenz
                    ' (5)", jj=7 and ii=9, so Substring(8, 2) yields "5)", which is passed through
                    ' GetDigits before Integer.Parse. A missing ')' gives a negative length, and
                    ' an index above 32767 overflows the Int16 cast. Both exceptions end in the
                    ' message below and close the form.
                    jj = CType(TBLicense.Text.IndexOf("("c), Int16)
                    ii = CType(TBLicense.Text.LastIndexOf(")"c), Int16)
                    Dim strA As String = TBLicense.Text.Substring(jj + 1, ii - jj)

                    Dim str1 As String = Module1.GetDigits(strA)

                    _UserMax = Integer.Parse(str1)
                Catch ex As Exception
                    MessageBox.Show("Anzahl Seriennummern fehlt in Datei " & gb_FileNameLicense, "Programm wird Beendet", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.Close()
                    Exit Sub
                End Try
            End If
        Else
            ' Either no licence file exists or demo mode was already set.
            DemoVersion = True
        End If


        'Data define-----------------------------------------------------

        Select Case OpenMode
            ' Only the label changes here; DS_Data stays empty.
            Case OpenNoDatabase
                Label_Connection.Text = "[NO DATABASE]"
            Case OpenSql
                Label_Connection.Text = "[SQL Mode]" & SQLConnectionstringNeu

                ' For table "Lager" these become "<startup>\Lager.ini" and
                ' "<startup>\LagerCONF.txt".
                _INIFileBDEData = Application.StartupPath & "\" & Label_SQLTabelle.Text & ".ini"
                _CONFDataFile = Application.StartupPath & "\" & Label_SQLTabelle.Text & "CONF.txt"
                Konfiguration_Laden(_INIFileBDEData) 'Name.ini File mit vorgaben u.a. Dictionary 

                ' Setting the label to "ALL" makes READ_SQL take the full-read branch.
                Label_SQLSelect.Text = "ALL"
                READ_SQL(Label_SQLSelect.Text)


            Case OpenXml
                ' In this mode the connection label holds the XML file path; FormClosing writes
                ' the data back to that same path.
                _INIFileBDEData = Label_Connection.Text & ".ini"
                _CONFDataFile = Label_Connection.Text & "CONF.txt"
                Konfiguration_Laden(_INIFileBDEData) 'Name.ini File mit vorgaben u.a. Dictionary 

                ' In XML mode Refresh stays disabled, and a non-empty gb_Filter applies a filter
                ' and blocks adding rows.
                Me.BT_Refresh.Enabled = False

                BindingNavigatorAddNewItem.Enabled = True
                If gb_Filter <> "" Then
                    SetFilter(gb_Filter)
                    BindingNavigatorAddNewItem.Enabled = False
                End If

        End Select

        '1. Item setzen sonst Steuerelemente nicht verknüpft---------------------------------
        BindingNavigatorEx1.BindingSource = BindingSource1

        '-------------------------------------------------------------------

        BindingSource1.Sort = "ApproachDT"
        ' With an ascending ApproachDT sort, MoveLast selects the row with the latest approach
        ' date.
        BindingSource1.MoveLast()


        'Config File read and setup grid---------------------------------

        'Von der Configdatei werden nun die Grid-Spalten angelegt und positioniert
        DataGridViewX1.SuspendLayout()
        ' Columns are created before ReadConfFile, because the placement read from the CONF file
        ' refers to these columns.
        Module1.DataGridView_CreateDGVColumns(DataGridViewX1)
        DataGridViewX1.ResumeLayout()
        'Übergabe des Configfilecontents (Gridplacement)
        Module1.ReadConfFile(_CONFDataFile)

        ' Runs after the grid is built; in SQL mode it may close the form when the user cap is
        ' reached.
        WriteStatusRecord()

        'Combobox für Warengruppen, Einheiten und Lagerorte mit Inhalten füllen
        'Diese Procedure muss aufgerufen werden, nachdem GridPlacement erfolgt ist.

        Dim cb As DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn
        ' DataGridView_CreateDGVColumns must create ItemGroup, Unit and ItemLocation as
        ' DataGridViewComboBoxExColumn; a column of another type makes this cast throw
        ' InvalidCastException.
        cb = CType(DataGridViewX1.Columns("ItemGroup"), DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn)
        ' Groups and locations come from listboxes, while units come from the _GBEinheiten
        ' collection.
        Module1.BuildListFromListbox2Combobox(ListBoxWarengruppen, cb)

        cb = CType(DataGridViewX1.Columns("Unit"), DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn)
        Module1.BuildListFromList2Combobox(_GBEinheiten, cb)

        cb = CType(DataGridViewX1.Columns("ItemLocation"), DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn)
        Module1.BuildListFromListbox2Combobox(ListBoxLagerorte, cb)

        ' The read/write menu check mirrors the grid's current ReadOnly state.
        ButtonItem_RWTable.Checked = DataGridViewX1.ReadOnly

    End Sub

    ''' <summary>
    ''' Treats each row in "&lt;table&gt;USR" as one logged-in session. With _UserMax = 3, three
    ''' existing rows refuse logon, while two rows allow a third to be inserted.
    ''' </summary>
    Private Sub WriteStatusRecord()
        'WRITE LOGON RECORD ------------------------------------------------------------------------------------------------------
        If OpenMode <> OpenSql Then
            Exit Sub
        End If

        Dim UsrTable As String = Label_SQLTabelle.Text & "USR"
        Dim result As Integer = Module1.DatabaseSQLCount(UsrTable)

        If result >= _UserMax Then
            MessageBox.Show("Sorry: Diese Version unterstützt max. " & _UserMax.ToString & " User! Bitte erwerben Sie einen Upgrade, wenn Sie mehr Benutzer benötigen!", "Zu viele Benutzer angemeldet!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        End If

        'assign logg values
        _SessionID = DateTime.Now & "|" & Label_User.Text & "|" & Environment.MachineName

        If OpenMode = OpenSql Then
            ' The Using block disposes the connection. The table name is concatenated into the
            ' statement text, and only SessionID is passed as a parameter.
            Using sqlConnection1 As New SqlConnection(SQLConnectionstringNeu)
                sqlConnection1.Open()

                '............WRITE MODE
                Dim cmd As New SqlCommand("INSERT INTO " & UsrTable & " (SessionID) VALUES (@SessionID)", sqlConnection1)
                cmd.Parameters.AddWithValue("@SessionID", _SessionID)
                cmd.ExecuteNonQuery()
            End Using
        End If

    End Sub

    ''' <summary>
    ''' "ALL" reads the whole table, and "ADDNEW" reads nothing but disables adding. Any other value
    ''' reads a selection taken from Label_SQLSelect.Text rather than from the argument. Close does
    ''' not return early, so the label and cursor lines below still run after a failed read.
    ''' </summary>
    Private Sub READ_SQL(ByVal mySelectCmd As String)

        Me.Cursor = Cursors.WaitCursor

        Select Case mySelectCmd
            Case "ALL"
                If Not Module1.SQL_DatabaseReadComplete(Label_SQLTabelle.Text, DS_Data, _DSTabellenName1) Then
                    Me.Close()
                End If

                ' Replaces the "[SQL Mode]" caption that Shown set with the bare connection
                ' string.
                Label_Connection.Text = SQLConnectionstringNeu
                Me.BindingNavigatorAddNewItem.Enabled = True
            Case "ADDNEW"
                Me.BindingNavigatorAddNewItem.Enabled = False
            Case Else
                If Not Module1.SQL_DatabaseReadSelection(Label_SQLTabelle.Text, Label_SQLSelect.Text, DS_Data, _DSTabellenName1) Then
                    Me.Close()
                End If

                Me.Label_Connection.Text = SQLConnectionstringNeu
                Me.BindingNavigatorAddNewItem.Enabled = False

        End Select

        Me.Cursor = Cursors.Default

    End Sub


    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A row just added is still pending; commit it so that it is written below.
        BindingSource1.EndEdit()
        ' Clears any filter on BindingSource1 before the layout and data are saved.
        BindingSource1.RemoveFilter()

        '----------------------------------------------------------------------------------
        'COLUMNS SAVE
        '----------------------------------------------------------------------------------

        Dim strWerte As New System.Collections.Specialized.StringCollection
        Dim myColumn As DataGridViewColumn
        For Each myColumn In DataGridViewX1.Columns
            ' DisplayIndex is padded to two digits so that string order equals display order. For
            ' example, 3 becomes "03" and sorts before "10", whereas "3" would sort after it.
            strWerte.Add(myColumn.DisplayIndex.ToString("D2") & "," & myColumn.Name & "," & myColumn.Width & "," & myColumn.Index)
        Next

        ' ArrayList.Adapter wraps the StringCollection, so Sort reorders strWerte itself before it
        ' is stored.
        ArrayList.Adapter(strWerte).Sort()
        My.Settings.GridSetting1 = strWerte
        My.Settings.Save()

        'save data when XML mode

        If OpenMode = OpenXml Then
            ' The whole DS_Data table is written to the path held in the connection label.
            Module1.SaveFile2XML(DS_Data, _DSTabellenName1, Label_Connection.Text, True)
        End If

        If OpenMode = OpenSql Then
            Using sqlConnection1 As New SqlConnection(SQLConnectionstringNeu)
                sqlConnection1.Open()

                '............WRITE MODE
                'Delete all records with actual SessionID
                Dim cmd As New SqlCommand("DELETE FROM " & Label_SQLTabelle.Text & "USR WHERE (SessionID = @SessionID)", sqlConnection1)
                cmd.Parameters.AddWithValue("@SessionID", _SessionID)
                cmd.ExecuteNonQuery()
            End Using
        End If

        ' Saved again because the layout was already saved above, before the data write.
        My.Settings.LastUser = Label_User.Text
        My.Settings.Save()

    End Sub


End Class
