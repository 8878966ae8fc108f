' Declares a Windows Forms form whose constructor builds the designer layout and whose disposal
' releases the designer's components before the base form cleans up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form_Details
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on explicit disposal, not during finalization, and only
            ' when a container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This runs in Finally, so the base form is disposed even if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Dim myAdv As System.Data.DataRowView

    Dim LOCK_Flag As Boolean = False

    Dim GBPictureFile As String

    ''' <summary>
    ''' Code added here should follow InitializeComponent so that the designer controls already
    ''' exist.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
