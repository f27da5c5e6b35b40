Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Imports System.Data
Imports System.Runtime.InteropServices
Public Class TextCompressor
    Private strFileToEncrypt As String
    Private strFileToDecrypt As String
    Private fsInput As FileStream
    Private fsOutput As FileStream

    Private Enum CryptoAction
        'Define the constants we'll use to direct the EncryptOrDecryptFile 
        'routine as to whether it should encrypt or decrypt
        ActionEncrypt = 1
        ActionDecrypt = 2
    End Enum


    Private Function CreateKey(ByVal strPassword As String) As Byte()
        'Purpose: Generates a key bytes based on a user-supplied password utilizing SHA-512 class.


        'Convert strPassword to an array and store in chrData.
        Dim chrData() As Char = strPassword.ToCharArray
        'Use intLength to get strPassword's original length
        Dim intLength As Integer = chrData.GetUpperBound(0)
        'Declare bytDataToHash and make it the same size as chrData
        Dim bytDataToHash(intLength) As Byte
        'Store contents of chrData in bytDataToHash.
        For i As Integer = 0 To chrData.GetUpperBound(0)
            bytDataToHash(i) = CByte(Asc(chrData(i)))
        Next

        'Declare what hash to use.
        Dim SHA512 As New SHA512Managed
        'Declare bytResult, Which will store hash result as an array of bytes.
        Dim bytResult() As Byte
        'Hash bytDataToHash and store it in bytResult.
        bytResult = SHA512.ComputeHash(bytDataToHash)

        ' SHA512 hash is 512 bits long. 512 bits/8 bits = 64 bytes / 3 possible key sizes = 21.3
        ' Key size possibilities: 128 bits = 16 bytes, 192 bits = 24 bytes, 256 bits = 32 bytes
        'Declare bytKey, which will hold the key (as an array of bytes)
        Dim bytKey(31) As Byte
        Dim i1 As Integer
        For i1 = 0 To 31
            'Store first 32 bytes of the SHA-512 key into bytKey.
            ' Using 256 bits AES algorithm
            bytKey(i1) = bytResult(i1)
        Next i1

        'Return the key in bytKey
        Return bytKey
    End Function
    Private Function CreateIV(ByVal strPassword As String) As Byte()
        'Purpose: Generates IV bytes based on a user-supplied password utilizing SHA-512 class.


        'Convert strPassword to an array and store in chrData.
        Dim chrData() As Char = strPassword.ToCharArray
        'Use intLength to get strPassword's original length
        Dim intLength As Integer = chrData.GetUpperBound(0)
        'Declare bytDataToHash and make it the same size as chrData
        Dim bytDataToHash(intLength) As Byte
        'Store contents of chrData in bytDataToHash.
        For i As Integer = 0 To chrData.GetUpperBound(0)
            bytDataToHash(i) = CByte(Asc(chrData(i)))
        Next

        'Declare what hash to use.
        Dim SHA512 As New SHA512Managed
        'Declare bytResult, Which will store hash result as an array of bytes.
        Dim bytResult() As Byte
        'Hash bytDataToHash and store it in bytResult.
        bytResult = SHA512.ComputeHash(bytDataToHash)

        ' SHA512 hash is 512 bits long. 512 bits/8 bits = 64 bytes / 3 possible key sizes = 21.3
        ' Key size possibilities: 128 bits = 16 bytes, 192 bits = 24 bytes, 256 bits = 32 bytes
        'Declare bytIV, which will hold the key (as an array of bytes)
        Dim bytIV(15) As Byte
        Dim i1 As Integer
        For i1 = 32 To 47
            'Store second 16 bytes of the SHA-512 key into bytIV.
            bytIV(i1 - 32) = bytResult(i1)
        Next i1

        'Return the IV in bytIV
        Return bytIV
    End Function
    Public Function CompressFile(ByVal strFileName As String, ByVal strDestPath As String, ByVal strKey As String) As Boolean

        Dim arrTemp As String() = strFileName.Split("\")
        Dim arrTemp2 As String() = arrTemp(arrTemp.Length - 1).Split(".")
        strDestPath = strDestPath + "\" + arrTemp2(0)
        strDestPath += ".dat"
        Dim bytKey() As Byte, bytIV() As Byte
        bytKey = CreateKey(strKey)
        bytIV = CreateIV(strKey)

        strFileToEncrypt = strFileName
        If EncryptOrDecryptFile(strFileToEncrypt, strDestPath, _
              bytKey, bytIV, CryptoAction.ActionEncrypt, strKey) = True Then
            Return True
        End If
    End Function

    Public Function DecompressFile(ByVal strFileName As String) As Boolean
        CreateDirctories(strFileName)
        Dim strSourceFileName As String = ""
        Dim strTextKey As String = ""
        Dim arrTemp As String() = strFileName.Split("\")
        Dim arrTemp2 As String() = arrTemp(arrTemp.Length - 1).Split(".")
        strSourceFileName = Application.StartupPath & "\EVVENIX Files\" + arrTemp2(0) + ".dat"
        strTextKey = strSourceFileName.Replace(".dat", ".jar")
        strTextKey = My.Computer.FileSystem.ReadAllText(strTextKey)
        strTextKey = DecompressText(strTextKey, "TEXT_KEY_PLACEHOLDER")
        Dim bytKey() As Byte, bytIV() As Byte
        bytKey = CreateKey(strTextKey)
        bytIV = CreateIV(strTextKey)

        strFileToDecrypt = strFileName
        If EncryptOrDecryptFile(strSourceFileName, strFileName, bytKey, bytIV, CryptoAction.ActionDecrypt, strTextKey) = True Then
            Return True
        End If
    End Function
    Public Function CompressText(ByVal vstrTextToBeEncrypted As String, _
    ByVal vstrEncryptionKey As String) As String

        'A function that takes a string, and a key phrase and returns
        '  an encrypted string (in Base64 text format).

        'Convert the text to a byte array prior to encryption
        Dim bytIV() As Byte = {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, _
                            &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0}
        Dim strReturnValue As String

        'If the value is nothing or empty, don't try to encrypt
        If vstrTextToBeEncrypted.Trim = "" Then
            strReturnValue = ""
        Else
            'Get encryption key
            Dim byKey() As Byte
            Dim byteTextToBeEncrypted() As Byte
            Dim intLength As Integer

            Dim objMemoryStream As New MemoryStream
            Dim objCryptoStream As CryptoStream
            Dim objRijndaelManaged As RijndaelManaged
            Dim EncryptedBinary() As Byte

            'Remove any null strings
            vstrTextToBeEncrypted = StripNullCharacters(vstrTextToBeEncrypted)

            byteTextToBeEncrypted = System.Text.Encoding.UTF8.GetBytes(vstrTextToBeEncrypted.ToCharArray)

            'Make sure the key has a length of 32 (if < 32, pad it with X's...if > 32, just take the left 32 chars)
            intLength = Len(vstrEncryptionKey)
            If intLength >= 32 Then
                'Just grab the left 32
                vstrEncryptionKey = Left(vstrEncryptionKey, 32)
            Else
                'Pad with characters
                intLength = Len(vstrEncryptionKey)
                Dim i As Integer = 32 - intLength
                vstrEncryptionKey = vstrEncryptionKey & StrDup(i, "X")
            End If

            byKey = System.Text.Encoding.UTF8.GetBytes(vstrEncryptionKey.ToCharArray)

            objRijndaelManaged = New RijndaelManaged()

            Try
                objCryptoStream = _
               New CryptoStream(objMemoryStream, _
               objRijndaelManaged.CreateEncryptor(byKey, bytIV), _
                               CryptoStreamMode.Write)
                objCryptoStream.Write(byteTextToBeEncrypted, 0, byteTextToBeEncrypted.Length)
                objCryptoStream.FlushFinalBlock()

                'Convert our encrypted data from a memory stream into a byte array.
                EncryptedBinary = objMemoryStream.ToArray()

                'Close the streams.
                objMemoryStream.Close()
                objCryptoStream.Close()
            Catch
            End Try

            'Convert encrypted data into a base64-encoded string (so it can be used in a config file for example)
            strReturnValue = Convert.ToBase64String(EncryptedBinary)
        End If

        'Return the encrypted string to the caller
        Return strReturnValue
    End Function
    Public Function DecompressText(ByVal vstrStringToBeDecrypted As String, _
                             ByVal vstrDecryptionKey As String) As String

        'A function that takes an encrypted string (in Base64 text format), and a key phrase and 
        '  returns the decrypted string.

        '  string...the key can be up to 32 chars in length (longer will be truncated, 
        '  shorter will be padded with X's).
        Dim EncryptedByteArr() As Byte
        Dim bytIV() As Byte = {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, _
                            &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0}

        Dim byKey() As Byte

        Dim objRijndaelManaged As New RijndaelManaged
        Dim strReturnValue As String = String.Empty
        Dim objMemoryStream As MemoryStream
        Dim objCryptoStream As CryptoStream
        Dim DecryptedByteArr() As Byte
        Dim intLength As Integer

        'Make sure we can decode the ByteArray (even string length is required)
        Try
            EncryptedByteArr = Convert.FromBase64String(vstrStringToBeDecrypted)
        Catch
            Return vstrStringToBeDecrypted
        End Try

        'Make sure the key has a length of 32 (if < 32, pad it with X's...if > 32, just take the left 32 chars)
        intLength = Len(vstrDecryptionKey)
        If intLength >= 32 Then
            'Just grab the left 32
            vstrDecryptionKey = Left(vstrDecryptionKey, 32)
        Else
            'Pad with characters
            intLength = Len(vstrDecryptionKey)
            Dim i As Integer = 32 - intLength
            vstrDecryptionKey = vstrDecryptionKey & _
                   StrDup(i, "X")
        End If

        byKey = System.Text.Encoding.UTF8.GetBytes(vstrDecryptionKey.ToCharArray)

        'Now that we have a byte array we can decrypt.
        ReDim DecryptedByteArr(EncryptedByteArr.Length)

        objMemoryStream = New MemoryStream(EncryptedByteArr)

        'Create a CryptoStream, pass it the MemoryStream, and the decrypted information
        Try
            objCryptoStream = New CryptoStream(objMemoryStream, _
               objRijndaelManaged.CreateDecryptor(byKey, bytIV), _
               CryptoStreamMode.Read)

            'Read the data out of the crypto stream.
            objCryptoStream.Read(DecryptedByteArr, 0, DecryptedByteArr.Length)
            objCryptoStream.FlushFinalBlock()

            'Close the streams.
            objMemoryStream.Close()
            objCryptoStream.Close()
        Catch ex As CryptographicException
            ' A wrong key or damaged text: no plain text comes back.
            Return String.Empty
        Catch

        End Try
        'Now we need to convert the decrypted binary data (in the DecryptedByteArr array previously) 
        '  back into readable string format 
        strReturnValue = StripNullCharacters(System.Text.Encoding.UTF8.GetString(DecryptedByteArr))

        'Return the decrypted string to the caller
        Return strReturnValue
    End Function
    ' De/Encryption method found at: http://www.codeproject.com/KB/aspnet/feedback_page.aspx
    Private Function EncryptOrDecryptFile(ByVal strInputFile As String, _
    ByVal strOutputFile As String, _
    ByVal bytKey() As Byte, _
    ByVal bytIV() As Byte, _
    ByVal Direction As CryptoAction, ByVal strKey As String) As Boolean

        Try
            ' Create instance of FileStream class to read input file
            fsInput = New System.IO.FileStream(strInputFile, _
                System.IO.FileMode.Open, _
                System.IO.FileAccess.Read)

            ' Create instance of FileStream class to write output file
            fsOutput = New System.IO.FileStream(strOutputFile, _
                System.IO.FileMode.OpenOrCreate, _
                System.IO.FileAccess.Write)

            ' Set length of file to 0 (to overwrite if file already exists)
            fsOutput.SetLength(0)

            ' Size of data read
            Dim intBytesRead As Integer
            Const intBufferSize As Integer = 4096

            ' Buffer for data being read/written to file
            Dim bytBuffer(intBufferSize) As Byte

            ' Total number of bytes read so far from input file (initialized to 0)
            Dim lngBytesReadTotal As Long = 0

            ' Total number of bytes to write to output file (taken from input file)
            Dim lngBytesTotal As Long = fsInput.Length

            ' Declare variables for de/encryption
            Dim oAES As New RijndaelManaged
            Dim oStream As CryptoStream

            ' Use Select Case to determine whether to encrypt or decrypt
            Select Case Direction
                Case CryptoAction.ActionEncrypt

                    ' Create and use encryptor
                    oStream = New CryptoStream(fsOutput, _
                        oAES.CreateEncryptor(bytKey, bytIV), _
                        CryptoStreamMode.Write)
                Case CryptoAction.ActionDecrypt

                    ' Create and use decryptor
                    oStream = New CryptoStream(fsOutput, _
                        oAES.CreateDecryptor(bytKey, bytIV), _
                        CryptoStreamMode.Write)
            End Select

            ' For every block of data from the input file...
            While lngBytesReadTotal < lngBytesTotal
                ' Put a block of data into bytBuffer
                intBytesRead = fsInput.Read(bytBuffer, 0, intBufferSize)

                ' De/encrypt that block of data and write to output file
                oStream.Write(bytBuffer, 0, intBytesRead)

                ' Add number of bytes read to previous total
                lngBytesReadTotal += intBytesRead
            End While

            ' Close FileStreams and CryptoStream.
            oStream.Close()
            fsInput.Close()
            fsOutput.Close()




            If Direction = CryptoAction.ActionEncrypt Then
                My.Computer.FileSystem.WriteAllText(strOutputFile.Replace(".dat", ".jar"), CompressText(strKey, "TEXT_KEY_PLACEHOLDER"), False)
                Return True
            End If
            ' Everything worked
            Return True
        Catch
            ' If we receive an exception, close streams
            If Not fsInput Is Nothing Then fsInput.Close()
            If Not fsOutput Is Nothing Then fsOutput.Close()

            'Something failed
            Return False
        End Try
    End Function
    '                                FUNCTIONS TO CLEAN UP DATA AFTER DECRYPTION
    'Add additional functions and support for removing Textual NULL characters "\0" 
    'inserted by VB.net during the encryption process.  Previously stripped out these
    'characters by manually searching the clear text string in the main forms calling 
    'the encryption functions in this class.
    '**************************************************************************
    Public Function GenerateDataKey() As String
        Dim objRandom As RandomNumberGenerator = RandomNumberGenerator.Create(), strX As String = ""

        Dim intCount As Integer
        Dim intI As Integer = NextRandom(objRandom, 5, 10)
        For intCount = 0 To intI
            'Get random integer between 65 and 90
            'Convert integer to character, add character to string of X
            '65-90 are upper case characters
            Dim intChar As Integer = NextRandom(objRandom, 65, 91)
            strX &= Chr(intChar)
            'Now get random lower case char between 97 and 122
            intChar = NextRandom(objRandom, 97, 123)
            strX &= Chr(intChar)
            'Now get random Numeric char between 49 and 57
            intChar = NextRandom(objRandom, 49, 58)
            strX &= Chr(intChar)
        Next
        Return strX
    End Function
    Private Shared Function NextRandom(ByVal objRandom As RandomNumberGenerator, ByVal intMin As Integer, ByVal intMax As Integer) As Integer
        'Returns a random integer from intMin up to but not including intMax
        Dim bytValue(3) As Byte
        objRandom.GetBytes(bytValue)
        Return intMin + CInt(BitConverter.ToUInt32(bytValue, 0) Mod CUInt(intMax - intMin))
    End Function
    Private Function StripNullCharacters(ByVal vstrStringWithNulls As String) _
                                                   As String
        'This function strips the null characters that VB inserts into strings
        ' to round out field sizes, etc.
        Dim intPosition As Integer = 1
        Dim strReturnValue As String = vstrStringWithNulls

        Do While intPosition > 0
            intPosition = InStr(intPosition, vstrStringWithNulls, vbNullChar)

            If intPosition > 0 Then
                strReturnValue = Left(strReturnValue, _
                       intPosition - 1) & _
                       Right(strReturnValue, _
                       Len(strReturnValue) - _
                       intPosition)
            End If

            If intPosition > strReturnValue.Length Then Exit Do
        Loop
        Return strReturnValue
    End Function
    Private Shared Function MakeItString(ByVal dsData As DataSet, ByVal strKey As String) As DataSet
        Dim dsReturn As New DataSet

        For Each dtabl As DataTable In dsData.Tables
            dsReturn.Tables.Add(dtabl.TableName)

            For Each dcolo As DataColumn In dtabl.Columns
                Dim dcl As New DataColumn(dcolo.ColumnName, GetType(System.String))
                dsReturn.Tables(dtabl.TableName).Columns.Add(dcl)
            Next
        Next

        For Each dtabl As DataTable In dsData.Tables
            For Each drow As DataRow In dtabl.Rows
                Dim dr As DataRow = dsReturn.Tables(dtabl.TableName).NewRow
                For Each dcolo As DataColumn In dtabl.Columns
                    dr(dcolo.ColumnName) = drow(dcolo.ColumnName)
                Next
                dsReturn.Tables(dtabl.TableName).Rows.Add(dr)
            Next
        Next

        Return (dsReturn)

    End Function

    Private Sub CreateDirctories(ByVal strFileName As String)
        Dim arrTemp As String() = strFileName.Split("\")
        Dim strPath As String = ""
        For i As Integer = 0 To arrTemp.Length - 2
            strPath += arrTemp(i)
            If (i <> arrTemp.Length - 2) Then
                strPath += "\"
            End If
        Next
        My.Computer.FileSystem.CreateDirectory(strPath)
    End Sub

    Public Shared Function CompressDirectory(ByVal DirectoryName As String, _
    ByVal DestinationFile As String, _
    ByVal strDirectoryNameAs As String, ByVal intPrtID As Integer, Optional ByVal strPassword As String = "") As Boolean
        Dim ok As Boolean = True

        Try
            Using zip As Ionic.Zip.ZipFile = New Ionic.Zip.ZipFile()
                Dim commentString As String = "AnswersFiles-QA001" & vbCrLf
                commentString &= objGlobalCandidate.CAN_Name & vbCrLf
                commentString &= "Part ID: " & intPrtID & vbCrLf
                commentString &= Now

                zip.ProvisionalAlternateEncoding = System.Text.Encoding.UTF8

                If strPassword <> "" Then
                    zip.Password = strPassword
                End If

                'For each file system entry in the directory...
                zip.AddDirectory(DirectoryName, strDirectoryNameAs)

                ' and the Comment becomes part of the archive....
                zip.Comment = commentString

                If DestinationFile.Trim.ToLower.EndsWith(".zip") Then
                    DestinationFile = DestinationFile.Remove(DestinationFile.Length - 4, 4)
                End If
                zip.Save(DestinationFile + ".zip")
            End Using
        Catch objException As Exception
            ok = False
        End Try
        Return ok
    End Function
    Public Shared Function Decompress(ByVal strFilePath As String, ByVal strDistination As String, Optional ByVal strPassword As String = "") As Boolean
        Dim ok As Boolean = True

        Try
            Using zip As Ionic.Zip.ZipFile = New Ionic.Zip.ZipFile(strFilePath)
                zip.ProvisionalAlternateEncoding = System.Text.Encoding.UTF8
                If strPassword <> "" Then
                    zip.Password = strPassword
                End If
                zip.ExtractAll(strDistination)
            End Using

            My.Computer.FileSystem.DeleteFile(strFilePath, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently, FileIO.UICancelOption.DoNothing)
            Return ok
        Catch objException As Exception
            ok = False
            Return ok
        End Try
    End Function
End Class
