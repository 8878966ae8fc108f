' Main Windows Forms window, holding settings shared across the program, the state for printing a
' DataGridView page by page, and the column fields of a designer-built grid. Shared fields belong
' to the class, so other code reads them without a form reference and every instance sees one
' value. The constructor runs InitializeComponent first, as designer-built forms need before their
' controls are used. Dispose releases the designer's component container before handing off to the
' base form.
Imports System.IO
Imports System.ComponentModel  'for Exception Binding

Imports System.Drawing.Printing 'Druck
Imports System.Drawing           'Druck

Imports System.Data.OleDb
Imports System.Net.WebRequestMethods
Imports System.Security.Cryptography

Imports System.Xml.XPath

Imports MelneTor.ArtikelEP

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '=================================
    'DataTable zur Verarbeitung in ERP
    '=================================
    '=========================================
    'Demo Version detection
    '=========================================
    '=========================================
    '==============================================
    ''' <summary>
    ''' Like the other Shared strings here, these start as Nothing rather than an empty string.
    ''' </summary>
    Public Shared DataPfad As String


    ''' <summary>
    ''' Shared like DataPfad, so setting it from any form changes it for all code reading it; it
    ''' stays Nothing until assigned.
    ''' </summary>
    Public Shared SQLConnectionstringNeu As String

    ''' <summary>
    ''' Per-instance, unlike the Shared strings, so each open form keeps its own value.
    ''' </summary>
    Public gb_Filter As String
    Public _GBADMINPW As String = "adminx"
    '===================================================================================
    'Druck Variabeln
    '===================================================================================
    Public Shared DruckQuelleDGV As DataGridView
    Public Shared DruckHeader As String
    Public Shared DruckUserName As String

    ''' <summary>
    ''' Shared print state: one reader and font serve every form instance, so two forms printing at
    ''' once would share them.
    ''' </summary>
    Public Shared streamToPrint As System.IO.StreamReader
    Public Shared printFont As System.Drawing.Font
    ''' <summary>
    ''' Separate layouts for plain cells and combo box cells used in printing.
    ''' </summary>
    Private oStringFormat As StringFormat
    Private oStringFormatComboBox As StringFormat

    Private oButton As Button
    Private oCheckbox As CheckBox
    Private oComboBox As ComboBox

    ''' <summary>
    ''' Int16 limits width, row position and page number to 32767; VB's default overflow checking
    ''' throws past that.
    ''' </summary>
    Private nTotalWidth As Int16
    Private nRowPos As Int16
    ''' <summary>
    ''' Start as False and 0 until printing code sets them.
    ''' </summary>
    Private NewPage As Boolean
    Private nPageNo As Int16

    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally ensures the base form is disposed even if disposing the components throws.
        Try
            ' When disposing is False, as from a finalizer, managed components are skipped.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these grid columns.
    ''' </summary>
    Friend WithEvents ItemGroup As DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn
    Friend WithEvents ItemCodeId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ApproachDT As DevComponents.DotNetBar.Controls.DataGridViewDateTimeInputColumn
    Friend WithEvents ApproachUser As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ApproachF1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ApproachF2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ApproachF3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DispatchDT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DispatchUser As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DispatchF1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DispatchF2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DispatchF3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LastChangeDT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextF1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextF2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextF3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextF4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextF5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HomeDir1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents WebInternet1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Picture1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Idx As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LockState As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
