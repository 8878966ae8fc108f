' Keeps a per-machine license as an encrypted file at Form1.FileSerialNo. WriteLicense puts the
' key and the current machine name on two lines of a temp file and encrypts it with TalveBex.
' ReadLicense decrypts the file back and loads those lines into Lic_Value and Lic_PC. The same
' UserSuperKey is used in both directions, so changing it makes existing license files unreadable.
' CheckLicenseFile chains the steps: the file must exist and decrypt, the key must pass
' CheckLicenseValue, and the stored machine name must match.
Imports System.IO
Imports System.IO.IsolatedStorage


Public Class ClassLicense20

    Public Lic_Value As String
    Public Lic_PC As String
    ' Class für Umgang mit Keys

    Private UserSuperKey As String = "YOUR_LICENSE_FILE_KEY"

    Public Function CheckLicenseFile() As Boolean

        ' File exist??
        If File.Exists(Form1.FileSerialNo) = False Then
            Return False
        End If

        ' ReadLicense has to come before the two checks below, because it is the only code that
        ' loads Lic_Value and Lic_PC.
        If ReadLicense() = False Then
            Return False
        End If

        If CheckLicenseValue(Lic_Value) = False Then
            Return False
        End If


        ' Ties the license to one computer: a file copied to another machine fails here even when
        ' its key is valid.
        If Lic_PC <> Environment.MachineName Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' The key must have exactly four dash-separated groups. Any exception gives False, including a
    ''' null key, a third group shorter than four characters, or non-hex text in that group.
    ''' </summary>
    Public Function CheckLicenseValue(ByVal myValue As String) As Boolean

        Try

            ' Überprüfen ob KEY stimmt
            Dim vsp() As String = myValue.Split("-"c)
            Dim checkvalue As Integer
            Dim PruefKey As Integer

            If vsp.Length <> 4 Then Return False

            ' Key1 checken
            If vsp(0).Length <> 4 Then Return False
            Dim checkdigits As String
            checkdigits = vsp(0).Substring(0, 2)

            If checkdigits <> Form1.FileSerialNoDigits Then Return False

            ' Checkvalue aus key2 ermitteln über Quersumme
            checkvalue = Quersumme(vsp(1))
            ' Example: a second group of 59 sums to 14, which is nonzero and divisible by 7. The
            ' third group's characters at positions 2 and 3 must then read as hex 0E, which is 14.
            ' The fourth group is only counted, never inspected.
            If checkvalue = 0 Then Return False
            ' Teilbar durch 7
            If (checkvalue Mod 7) <> 0 Then Return False

            ' Prüfwert key3 rest nach byte1
            PruefKey = Convert.ToInt32(vsp(2).Substring(2, 2), 16)
            If checkvalue <> PruefKey Then
                Return False
            End If

            Return True

        Catch ex As Exception
            Return False
        End Try

    End Function

    Public Function WriteLicense(ByVal myData As String) As Boolean

        ' tempfile create
        Dim tempfilename As String = Path.GetTempPath & "\temp.lic"
        Dim tex(2) As String
        Dim result As Boolean

        tex(0) = myData
        tex(1) = Environment.MachineName.ToString

        File.WriteAllLines(tempfilename, tex)

        Dim keyfile As String = Form1.FileSerialNo

        result = TalveBex.EncryptFile(tempfilename, keyfile, UserSuperKey, 4096)

        Try
            File.Delete(tempfilename)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return True

    End Function

    Public Function ReadLicense() As Boolean

        Dim keyfile As String = Form1.FileSerialNo
        Dim unpackedTempFile As String = Path.GetTempPath & "\temp.lic"
        Dim result As Boolean
        Dim reader() As String

        If File.Exists(keyfile) = False Then
            Return False
        End If

        result = TalveBex.DecryptFile(keyfile, unpackedTempFile, UserSuperKey, 4096)

        If result = False Then   ' ERROR
            Try
                MsgBox("Error while unpacking encrypted user file!")
                File.Delete(unpackedTempFile)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            Return False

        End If

        ' A decrypted file with fewer than two lines throws on reader(1) and counts as no license.
        Try
            ' read decrypted file 
            reader = File.ReadAllLines(unpackedTempFile)
            Lic_Value = reader(0)
            Lic_PC = reader(1)
        Catch ex As Exception
            Return False
        End Try


        Return True

    End Function

    ''' <summary>
    ''' Integer plus String makes VB convert each character to a number. Characters that fail to
    ''' convert throw and are skipped, so "A5B9" sums to 14.
    ''' </summary>
    Private Function Quersumme(ByVal Zahl As String) As Integer

        Quersumme = 0

        For Each z As Char In Zahl.ToCharArray

            Try
                Quersumme = Quersumme + z.ToString()
            Catch ex As Exception
            End Try

        Next

    End Function

    Public Function StringToByteArray(ByRef str As String) As Byte()
        Return Convert.FromBase64String(str)
    End Function

    Public Function ByteArrayToString(ByRef Barr As Byte()) As String
        Return Convert.ToBase64String(Barr)
    End Function


    ''' <summary>
    ''' Encoding.Default is used in both directions, so text only round-trips through this pair
    ''' under the same default encoding.
    ''' </summary>
    Public Function TextStringToByteArray(ByRef str As String) As Byte()
        Dim encoding As System.Text.Encoding = System.Text.Encoding.Default
        Return encoding.GetBytes(str)
    End Function

    Public Function ByteArrayToTextString(ByRef Barr As Byte()) As String
        Dim encoding As System.Text.Encoding = System.Text.Encoding.Default
        Return encoding.GetString(Barr)
    End Function

End Class
