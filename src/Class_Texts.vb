''' <summary>
''' Holds the program's user-facing texts in German: captions, prompts, help lines and error
''' messages for filtering, importing, lists, product pictures and demo limits. Public Const members
''' are fixed at compile time and substituted into the code that uses them. The Public Shared fields
''' are ordinary variables that can be reassigned at run time, and because they have no As clause
''' they are typed Object.
''' </summary>
Public Class Class_Texts


    ''' <summary>
    ''' Language codes; within this class only t_DEUTSCH is used, by t_language.
    ''' </summary>
    Public Const t_DEUTSCH As Integer = 0
    Public Const t_ENGLISH As Integer = 1

    ''' <summary>
    ''' A bare file name with no folder part.
    ''' </summary>
    Public Const t_Default_INI As String = "pellerix_logistics_defaultDE.ini"

    ''' <summary>
    ''' Because this is Const, the language choice is fixed when the program is compiled.
    ''' </summary>
    Public Const t_language As Integer = t_DEUTSCH

    ''' <summary>
    ''' Version and language label are Shared rather than Const, so they can change at run time
    ''' without recompiling.
    ''' </summary>
    Public Shared t_Version = "1.2.3a"
    Public Shared t_languageLabel = "DE "

    Public Shared t_IdSpeichern = "ID speichern"
    Public Shared t_Buchen = ""
    Public Shared t_Daten = ""
    Public Shared t_TabelleSeitenansicht = ""
    Public Shared t_TabelleDrucken = ""
    Public Shared t_Tabelle = "Tabelle"
    Public Shared t_xlsspeichern = "Daten in XLS / CSV gespeichert"


    Public Const t_Liste_gesichert As String = "Liste gesichert!"

    Public Shared t_DemoGrenze3 = "Sorry: aber die Demoversion unterstützt nur wenige Datensätze!"
    Public Shared t_Einlagerung = "Einlagerung"
    Public Shared t_Auslagerung = "Auslagerung"
    ''' <summary>
    ''' The two sentences are joined with vbNewLine, so the warning appears on its own line in the
    ''' confirmation.
    ''' </summary>
    Public Shared t_RecordsLoeschen = "Ausgewählte Datensätze dauerhaft entfernen?" & vbNewLine & "Achtung: der Vorgang kann nicht rückgängig gemacht werden!"

    Public Const t_FILE As String = "Datei"

    Public Const t_HILFE_LISTEN As String = "Bearbeiten Sie hier Ihre zulässigen Warengruppen und Lagerorte! Sie müssen Warengruppen und Lagerorte zuerst definieren, bevor Sie diese an Artikel zuweisen können."
    Public Const t_DATEINAME_LISTEN As String = "Dateiname für Listen:"


    Public Const t_AENDERN As String = "Ändern"
    Public Const t_BittenNeuenWertEingeben = "Neue Warengruppe auswählen:"
    Public Const t_BittenNeuenLagerortEingeben = "Neuen Lagerort auswählen:"


    ''' <summary>
    ''' Begins with a space because a record count goes in front. ChangeFx2 in Class_ChangeValues
    ''' writes the same text inline instead of using this constant.
    ''' </summary>
    Public Const t_DatensatzAendernOk As String = " Datensätze ändern! OK?"
    ''' <summary>
    ''' Ends with a colon so the missing folder path can be appended.
    ''' </summary>
    Public Const t_Bilderpfad_falsch = "Bilderpfad nicht vorhanden! Bitte anlegen:"


    Public Const t_Produktbild1 As String = "Produktbild wählen! Empfohlene Grösse: 160x160 Pixel"
    Public Const t_Falscher_Bildpfad As String = "Unzulässiger Pfad! Unzulässige Bilddatei! Das Produktbild muss im Verzeichnis daten\Bilder liegen! Bitte lesen Sie im Zweifel das Handbuch!"


    Public Const t_AddDatensatz As String = "Neuer Datensatz"


    Public Const t_Datensatz_loeschen_Header As String = "Datensatz löschen"
    Public Const t_Datensatz As String = "Datensatz"
    Public Const t_Markieren As String = "Auswählen"
    Public Const t_MarkierenAlles As String = "Alle Auswählen"

    Public Const t_FILTER_MENGE_EINGEBEN As String = "Bitte Filtermenge für Bestand eingeben:"
    ''' <summary>
    ''' Filter help: a leading &lt;, &gt; or = compares quantities or prices, as in &lt;10.
    ''' </summary>
    Public Const t_Hilfe_Filter_Bestand1 As String = "Verwenden Sie < > = für Filter Mengen und Preise."
    Public Const t_Hilfe_Filter_Bestand2 As String = "Beispiel: <10 zeigt alle Bestände <10 Einheiten"
    ''' <summary>
    ''' The % wildcard works at the start or end of a search term.
    ''' </summary>
    Public Const t_Wildcards_Verwenden As String = "Verwenden Sie % für Wildcard (beliebige Zeichenkette) am Anfang oder Ende! Beispiel: %tee% findet Eistee, Bergteenager etc"
    Public Const t_FilterVorschlagen As String = "Suchen: Automatisch vorschlagen"


    Public Const t_DetailsAfterNewItem As String = "Detailansicht nach neuem Datensatz"

    Public Const t_QuickSelect = "Schnellwahl"

    Public Const t_TabelleAutomatischAnpassen As String = "Tabelle automatisch anpassen"
    Public Const t_QuickSelect_Ini_Fehlt As String = "Datei Tastenbelegung nicht vorhanden. Verwende Standard!"
    Public Const t_QuciSelect_Hilfe As String = "Über die Schnellwahl Tasten können Sie bestimmte Filter hinterlegen, um schnell auf Artikel oder Artikelgruppen zuzugreifen. Tastenbeschriftung und Funktion frei definierbar. Nur im Premium Mode verfügbar!"

    Public Const t_Modul_nicht_installiert As String = "Modul nicht installiert!"

    Public Const t_OeffneImportDatei As String = "Import Datei"



    Public Const t_ArtikelImport As String = "Import XLS / CSV Artikeldaten"
    Public Const t_ImportSpalteError As String = "Spalte ArtNr nicht gefunden. Bitte lesen Sie das Handbuch zum Thema Artikel importieren"
    Public Const t_ImportArtNrFehlt As String = "Achtung Datenfehler: min. eine Artikel Nr nicht korrekt angegeben! Artikel wurde mit ArtNr XXXXXX importiert."

    Public Const t_Programm_Beenden As String = "Anwendung beenden?"
    Public Const t_WertNeu As String = "Neuer Wert?"
    ''' <summary>
    ''' Two-line prompt: the scan description first, then the start question.
    ''' </summary>
    Public Const t_Dynamic_List_Scanner_Info = "Artikel Datei nach verwendeten LAGERORTEN, WARENGRUPPEN, EINHEITEN scannen und Listen automatisch aufbauen?" & vbNewLine & "Scannvorgang Starten?"
    Public Const t_Dynamic_List_Scann_Ok As String = "Scan beendet! Listen Lagerorte, Warengruppen, Einheiten wurden aufgebaut."
    Public Const t_SindSieSicher As String = "Sind Sie sicher?"
    Public Const t_NEU_ANLEGEN As String = "Datei neu anlegen?"
    Public Const t_UserEingeben As String = "Bitte User eingeben!"

    Public Const t_Spalte_ausgeblendet_Suchen_geht_nicht As String = "Spalte ist ausgeblendet! Suchen nicht möglich."

    Public Const t_Suchen_Datensatz_nicht_gefunden As String = "Gewünschter Datensatz nicht (mehr) vorhanden!"
    Public Const t_Suchen_Header = "Suchen"

    Public Const t_Schnellsuche As String = "Schnellsuche/Barcode"
    Public Const t_Mehr As String = "Mehr..."

    Public Const t_Aenderungen_neu_starten As String = "* Änderungen erfordern Neustart der Software!"

    ''' <summary>
    ''' The trailing space leaves room for the word that follows.
    ''' </summary>
    Public Const t_Drucken As String = "Drucken "


    Public Const t_ArtNr_Existiert As String = "Artikel Nummer bereits verwendet!" & vbNewLine & "Trotzdem neu erfassen?"

    Public Const t_ArtikelVorlagen As String = "Artikel Text Vorlagen"
    Public Const t_LeereListe As String = "Keine Daten vorhanden, Liste leer!"

    Public Const t_ListenSpeichern As String = "Listenwerte in Datei speichern? Dann stehen die Werte auch für den nächsten Benutzer zur Verfügung!"

    ''' <summary>
    ''' Starts with a space because it follows the name of the missing item.
    ''' </summary>
    Public Const t_Fehlt_Verarbeitung_Nicht_Moeglich As String = " fehlt. Verarbeitung nicht möglich!"
    Public Const t_MENGE_FEHLT As String = "Menge fehlt!"
    Public Const t_BitteFilterOFF As String = "Bitte vor dem Zufügen FILTER ausschalten!"

    Public Const t_Datenquelle_Waehlen As String = "Datenquelle wählen:"
    ''' <summary>
    ''' Ends with a colon and a space so the maximum record count can be appended.
    ''' </summary>
    Public Const t_DemoLimit As String = "Demoversion am Limit! Bitte upgraden Sie auf die Vollversion. Erlaubt max. Datensätze: "


    ''' <summary>
    ''' The trailing space separates this caption from the text appended to it.
    ''' </summary>
    Public Const t_AendernArtNr As String = "Ändern/Freigabe "
    Public Const t_ArtNrErweiterungHinzu As String = "Art Nr Erweiterung hinzufügen"
    Public Const t_MarkierterEintragexistiertnicht As String = "Markierte Datei existiert nicht. Eintrag aus Liste entfernen?"

End Class
