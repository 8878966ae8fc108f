Imports System.IO
Imports System.Data
Imports System.Security.Cryptography
Imports System.Text


''' <summary>
''' Password-based Rijndael helpers for strings, DataSets and whole files; each call derives its own
''' key and shares no state with the others.
''' </summary>
Module TalveBex

    ''' <summary>
    ''' Writes sData to sFile as a 16-byte random IV followed by the ciphertext, the layout
    ''' DecryptData reads back.
    ''' </summary>
    Public Sub EncryptData(ByVal sData As String, ByVal sPassword As String, ByVal sFile As String)
        Dim bMsg() As Byte
        Dim bHashValue() As Byte
        Dim bIV() As Byte
        Dim oCrypto As New RijndaelManaged()
        Dim oHashMD5 As New MD5CryptoServiceProvider()
        'Salting:Erste 16 Bytes Initialisierungsvektor
        Dim oMemoryStream As MemoryStream
        ' The MD5 digest of the UTF-8 password is always 16 bytes, giving a 128-bit key.
        bHashValue = oHashMD5.ComputeHash(System.Text.Encoding.UTF8.GetBytes(sPassword))
        oHashMD5.Clear()
        oCrypto.Key = bHashValue
        oCrypto.GenerateIV()
        bIV = oCrypto.IV
        oMemoryStream = New MemoryStream()

        '1. Write IV in the encrypted file
        oMemoryStream.Write(bIV, 0, bIV.Length)
        '2. Write Data in the encrypted file
        Dim oCryptoStream As New CryptoStream(oMemoryStream, oCrypto.CreateEncryptor(), CryptoStreamMode.Write)
        bMsg = System.Text.Encoding.UTF8.GetBytes(sData)
        oCryptoStream.Write(bMsg, 0, bMsg.Length)
        ' FlushFinalBlock pushes the padded last block into the memory stream before ToArray; a
        ' 5-byte message becomes one 16-byte block, so the file holds 32 bytes.
        oCryptoStream.FlushFinalBlock()

        Dim bSalted() As Byte
        bSalted = oMemoryStream.ToArray()
        My.Computer.FileSystem.WriteAllBytes(sFile, bSalted, False)
        oCryptoStream.Close()
        oCrypto.Clear()
    End Sub

    ''' <summary>
    ''' Uses the same MD5-derived key as EncryptData and takes the IV from the first 16 bytes of the
    ''' file.
    ''' </summary>
    Public Function DecryptData(ByVal sPassword As String, ByVal sFile As String) As String
        Dim bMsg As Byte()
        Dim bHashValue() As Byte
        Dim nReadBytes As Integer
        Dim oCrypto As New RijndaelManaged()
        Dim oHashMD5 As New MD5CryptoServiceProvider()
        Dim HashLength As Integer = 16
        bHashValue = oHashMD5.ComputeHash(System.Text.Encoding.UTF8.GetBytes(sPassword))
        oHashMD5.Clear()

        'Get from File
        Dim bSalted() As Byte
        bSalted = My.Computer.FileSystem.ReadAllBytes(sFile)
        Dim oMemoryStream As New MemoryStream(bSalted)
        Dim bIVFromFile(15) As Byte
        ' After this read the stream sits at offset 16, so the CryptoStream below starts at the
        ' first ciphertext byte.
        oMemoryStream.Read(bIVFromFile, 0, HashLength)
        oCrypto.IV = bIVFromFile

        oCrypto.Key = bHashValue
        Dim oCryptoStream As New CryptoStream(oMemoryStream, oCrypto.CreateDecryptor(), CryptoStreamMode.Read)
        ' ReDim takes an upper bound, so the buffer is Length-15 bytes, which is larger than the
        ' plaintext; a 32-byte file gives 17 bytes, of which a 5-byte message fills 5.
        ReDim bMsg(oMemoryStream.Length - HashLength)
        nReadBytes = oCryptoStream.Read(bMsg, 0, bMsg.Length)
        DecryptData = System.Text.Encoding.UTF8.GetString(bMsg, 0, nReadBytes)
    End Function

    ''' <summary>
    ''' Serializes ds as XML through a Rijndael encryptor into file__1; the key bytes come straight
    ''' from the ASCII text of key, not from a hash.
    ''' </summary>
    Public Sub SetDataSet(ByVal file__1 As String, ByVal ds As DataSet, ByVal key As String)

        ''' Set up the encryption objects.
        Dim alg As System.Security.Cryptography.Rijndael
        alg = System.Security.Cryptography.Rijndael.Create

        ' The IV is a fixed 16-byte value, so every file written here shares it and a reader must
        ' supply the same one.
        alg.IV = System.Text.Encoding.ASCII.GetBytes("qwert".PadRight(16, "x"))
        ' The key is padded to the next key size Rijndael takes: 16, 24 or 32 bytes.
        alg.Key = System.Text.Encoding.ASCII.GetBytes(key.PadRight(If(key.Length > 24, 32, If(key.Length > 16, 24, 16)), "x"))

        ' Zero padding stores no length, so decrypting in the same mode returns the XML followed
        ' by any zero fill bytes.
        alg.Padding = System.Security.Cryptography.PaddingMode.Zeros '// null-pad the last block.

        ''' Set up the files.

        File.Delete(file__1)

        ' The file was just deleted, so OpenOrCreate starts empty and no old bytes remain past the
        ' new data.
        Using fsDest As New FileStream(file__1, FileMode.OpenOrCreate)

            Using csEncrypt As New System.Security.Cryptography.CryptoStream(fsDest, alg.CreateEncryptor(), System.Security.Cryptography.CryptoStreamMode.Write)

                ''' Save the output to the output file.

                ds.WriteXml(csEncrypt)

                ''' Flush and close the streams.
                csEncrypt.Flush()
                fsDest.Flush()
                csEncrypt.Close()
                fsDest.Close()

            End Using

        End Using


    End Sub

    'Verschlüsselt ein Quell-File in ein Ziel-File
    '- Streaming:
    Function EncryptFile(ByVal sSource As String, _
                        ByVal sTarget As String, _
                        ByVal sPassword As String, _
                        Optional ByVal BufferSize As Long = 4096) As Boolean
        Dim nReadBytes As Long
        Dim nPosStream As Long
        ' Encrypts sSource into sTarget in chunks, using the MD5 digest of the password as both
        ' key and IV. Errors opening these files occur before the Try and reach the caller.
        Dim oFileEncrypted As New FileStream(sSource, FileMode.Open)
        Dim oFileDecrypted As New FileStream(sTarget, FileMode.Create)

        'For error handling
        Try
            Dim oHashMD5 As New MD5CryptoServiceProvider()
            Dim bHashValue As Byte()
            bHashValue = oHashMD5.ComputeHash(System.Text.Encoding.UTF8.GetBytes(sPassword))

            Dim oCryptoRijndael As New RijndaelManaged()
            Dim oCryptoStream As New CryptoStream(oFileDecrypted, _
                                                  oCryptoRijndael.CreateEncryptor(bHashValue, bHashValue), _
                                                  CryptoStreamMode.Write)

            Dim bMsg() As Byte
            ' bMsg holds BufferSize+1 bytes because ReDim takes an upper bound.
            ReDim bMsg(BufferSize)
            'Streaming: Größere Dateien werden in Häppchen
            '"verschlüsselt" und geschrieben
            Dim nFileLen As Long
            nFileLen = oFileEncrypted.Length
            Do
                ' Takes the final branch once at most BufferSize bytes remain: for 10000 bytes and
                ' 4096, chunks go at 0 and 4096, then 8192 reads the last 1808 and exits. An empty
                ' file goes straight here.
                If nPosStream >= nFileLen - BufferSize Then
                    ReDim bMsg(nFileLen - nPosStream)
                    nReadBytes = oFileEncrypted.Read(bMsg, 0, nFileLen - nPosStream)
                    oCryptoStream.Write(bMsg, 0, nReadBytes)
                    Exit Do
                Else
                    nReadBytes = oFileEncrypted.Read(bMsg, 0, BufferSize)
                    oCryptoStream.Write(bMsg, 0, BufferSize)
                    nPosStream += nReadBytes
                End If
            Loop

            'Dealloziieren
            oFileEncrypted.Close()
            ' Closing the CryptoStream writes the final padded block and closes the target stream
            ' beneath it.
            oCryptoStream.Close()
            oFileDecrypted.Close()
        Catch
            ' Any exception in setup or the loop is reported to the caller only as False.
            oFileEncrypted.Close()
            oFileDecrypted.Close()
            'Fehler an Aufrufende Funktion weitergeben
            Return False
        End Try
        Return True
    End Function

    'Entschlüsselt ein Quell-File in ein Ziel-File
    Function DecryptFile(ByVal sSource As String, _
                        ByVal sTarget As String, _
                        ByVal sPassword As String, _
                        Optional ByVal BufferSize As Long = 4096) As Boolean
        Dim nReadBytes As Long
        Dim nPosStream As Long
        ' Reverses EncryptFile with the same MD5-derived key and IV, reading plaintext from a
        ' decrypting stream over sSource.
        Dim oFileEncrypted As New FileStream(sSource, FileMode.Open)
        Dim oFileDecrypted As New FileStream(sTarget, FileMode.Create)

        'For error handling
        Try
            Dim oHashMD5 As New MD5CryptoServiceProvider()
            Dim bHashValue As Byte()
            bHashValue = oHashMD5.ComputeHash(System.Text.Encoding.UTF8.GetBytes(sPassword))

            Dim oCryptoRijndael As New RijndaelManaged()
            Dim oCryptoStream As New CryptoStream(oFileEncrypted, _
                                                  oCryptoRijndael.CreateDecryptor(bHashValue, bHashValue), _
                                                  CryptoStreamMode.Read)

            Dim bMsg() As Byte
            ReDim bMsg(BufferSize)
            'Streaming: Größere Dateien werden in Häppchen
            '"entschlüsselt" und geschrieben
            Dim nFileLen As Long
            nFileLen = oFileEncrypted.Length
            Do
                ' nFileLen is the ciphertext length, so the last read may return fewer bytes than
                ' requested once padding is removed; only nReadBytes are written.
                If nPosStream >= nFileLen - BufferSize Then
                    ReDim bMsg(nFileLen - nPosStream)
                    nReadBytes = oCryptoStream.Read(bMsg, 0, nFileLen - nPosStream)
                    oFileDecrypted.Write(bMsg, 0, nReadBytes)
                    Exit Do
                Else
                    nReadBytes = oCryptoStream.Read(bMsg, 0, BufferSize)
                    oFileDecrypted.Write(bMsg, 0, BufferSize)
                    nPosStream += nReadBytes
                End If
            Loop

            'Dealloziieren
            oFileDecrypted.Close()
            oCryptoStream.Close()
            oFileEncrypted.Close()
        Catch
            oFileDecrypted.Close()
            oFileEncrypted.Close()
            'Fehler an Aufrufende Funktion weitergeben
            Return False
        End Try
        Return True
    End Function

End Module
