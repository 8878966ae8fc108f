''' <summary>
''' Reads a license file made of two header bytes, 998 skipped bytes, a 32-bit length, and that many
''' data bytes, each stored 3 higher than its real value. The results go into shared fields, so
''' callers read Encoding_Text and the two header bytes after calling AeLicenseEncoder. Any read
''' error leaves Encoding_Text empty.
''' </summary>
Public Class Class_Encoder

    Public Shared Encoding_Text As String
    Public Shared Encoding_Bit1 As Byte
    Public Shared Encoding_Bit2 As Byte

    Sub AeLicenseEncoder(ByVal LicenseFileName As String)

        Encoding_Text = ""

        ' String = chr(Byte)
        Dim ByteArray() As Byte
        Dim readstream As System.IO.FileStream

        Try
            readstream = New System.IO.FileStream(LicenseFileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "QuaveRa", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        Dim mybreader As System.IO.BinaryReader
        mybreader = New System.IO.BinaryReader(readstream)

        ReDim ByteArray(5000)

        Try
            Encoding_Bit1 = mybreader.ReadByte
            Encoding_Bit2 = mybreader.ReadByte
            ByteArray = mybreader.ReadBytes(998)

            ' Datensatzlänge ermitteln
            Dim datasize As Integer
            Dim i As Integer

            datasize = mybreader.ReadInt32

            ' Datensatz lesen und lsp -=3
            ByteArray = mybreader.ReadBytes(datasize)
            ' Byte entschlüsseln
            For i = 0 To datasize - 1
                ' If the file holds fewer bytes than the length states, ByteArray comes back
                ' short, and the index error in this loop is caught like any other.
                ByteArray(i) = ByteArray(i) - 3
            Next

            'Bytearray to String
            Encoding_Text = ByteArrayToTextString(ByteArray)

        Catch ex As Exception
            Encoding_Text = ""
            MsgBox(ex.Message)
        End Try

        mybreader.Close()
        readstream.Close()

    End Sub


End Class
