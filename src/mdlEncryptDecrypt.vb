Imports System.Security.Cryptography
Imports System.IO
Module mdlEncryptDecrypt

    Public Function DecryptString(ByRef byteEncrypt() As Byte, ByVal KEY() As Byte, ByVal IV() As Byte, ByVal transform As ICryptoTransform) As String
        ''
        ''       "DecryptString" takes an encrypted byte array with the key and the IV passed to it
        ''        and then returns the decrypted String to the Decryptfile routine
        ''
        Dim strErr As String = ""
        Dim strDecryptedString As String
        Dim myRijndael As RijndaelManaged
        Dim transform2 As ICryptoTransform
        Dim Exc As Exception
        strDecryptedString = ""
        myRijndael = New System.Security.Cryptography.RijndaelManaged
        'NEED TO ADD THESE TO FIX COMPATIBILITY WITH TYPE 3 "EncryptFile"
        myRijndael.KeySize = 256
        myRijndael.BlockSize = 256
        myRijndael.Mode = CipherMode.CBC
        transform2 = myRijndael.CreateDecryptor(KEY, IV)
        Try
            If 1 = 0 Then
                Throw New System.ApplicationException(" ""DecryptString"" error.")
            End If

            Dim bytMemory As New MemoryStream(byteEncrypt)
            Dim TMP As System.Security.Cryptography.CryptoStream = New System.Security.Cryptography.CryptoStream(bytMemory, transform2, System.Security.Cryptography.CryptoStreamMode.Read)

            Dim str As System.IO.StreamReader = New System.IO.StreamReader(TMP)

            strDecryptedString = str.ReadToEnd()
            str.Close()
            bytMemory.Close()
            TMP.Close()

            Return (strDecryptedString)

        Catch Exc
            GoTo Err_Trap
        End Try

        Exit Function
Err_Trap:
        ''ERROR TRAP OPTION USED FOR THIS PROCEDURE

        If strErr <> "" Then
            MsgBox("Error in procedure : DecryptString" & vbCrLf & strErr, 48, "DecryptString")
        Else
            If Err.Description <> "" Then
                MsgBox("Error in procedure : DecryptString" & vbCrLf & Err.Description, 48, "DecryptString")
            Else
                If Exc.Message <> "" Then
                    MsgBox("Error in procedure : DecryptString" & vbCrLf & "This routine got an error. The message returned is:" & vbCrLf & Exc.Message, 48, "DecryptString")
                Else
                    MsgBox("Error in procedure : DecryptString" & vbCrLf, 48, "DecryptString")
                End If
            End If
        End If
        Return strDecryptedString
    End Function

    Public Function DecryptFile(ByVal inFile As String, ByVal strDecrFolder As String) As String
        ''
        ''       "DecryptFile" first reads the first line of the ".enc" file
        ''        to find where the header starts, then reads the size of each field that will be read in from the file.
        ''        Next it parses the file in a fixed record format.
        ''
        ''        Then it calls the DecryptString routine
        ''
        Dim strErr As String = ""
        Dim strDecryptedText As String
        Dim fini As System.IO.FileStream, r As System.IO.StreamReader
        Dim keySize As Byte(), blockSize As Byte()

        Dim myRijndael As RijndaelManaged
        Dim decKey(), decIV() As Byte
        Dim destFileName As String
        Dim finOffset As Integer
        Dim Exc As Exception
        strDecryptedText = ""
        Try
            If 1 = 0 Then
                Throw New System.ApplicationException(" ""DecryptFile"" error.")
            End If
            myRijndael = New System.Security.Cryptography.RijndaelManaged
            myRijndael.KeySize = 256
            myRijndael.BlockSize = 256
            myRijndael.Mode = CipherMode.CBC
            ReDim blockSize(0 To 3), keySize(0 To 3)

            destFileName = strDecrFolder & System.IO.Path.GetFileNameWithoutExtension(inFile) & ".txt"

            ''################################################################
            '       READ THE FILE USING PARSING RECORD METHOD.
            fini = New System.IO.FileStream(inFile, System.IO.FileMode.Open)
            Using fini
                r = New System.IO.StreamReader(fini)
                Dim strChar As String
                strChar = r.ReadLine
                Dim Ctr As Integer
                Ctr = strChar.Length + 2
                fini.Seek(0 + Ctr, System.IO.SeekOrigin.Begin)
                fini.Read(keySize, 0, 4 - 1)
                Dim intkeySize As Integer
                intkeySize = BitConverter.ToInt32(keySize, 0)
                'This is where we read the blocksize from
                fini.Seek(4 + Ctr, System.IO.SeekOrigin.Begin)
                fini.Read(blockSize, 0, 4 - 1)
                Dim intBlockSize As Integer
                intBlockSize = BitConverter.ToInt32(blockSize, 0)

                Dim FinalPostition As Integer
                FinalPostition = intBlockSize + intkeySize + 4 + 4 + Ctr
                finOffset = CInt(fini.Length) - FinalPostition
                ReDim decKey(0 To intBlockSize - 1)
                ReDim decIV(0 To intkeySize - 1)
                'Retrieve the IV

                fini.Seek(4 + 4 + Ctr, System.IO.SeekOrigin.Begin)
                fini.Read(decIV, 0, intkeySize)
                'Retrieve the Key
                fini.Seek(4 + 4 + intkeySize + Ctr, System.IO.SeekOrigin.Begin)
                decKey = New Byte((intBlockSize) - 1) {}
                fini.Read(decKey, 0, intBlockSize)

                Dim transform As System.Security.Cryptography.ICryptoTransform
                transform = myRijndael.CreateDecryptor(decKey, decIV)

                Dim bytes As Integer
                bytes = fini.Length - FinalPostition
                'Retrieve the last line and setup to pass to DecryptString
                Dim byteEncrypt(0 To fini.Length - FinalPostition - 1) As Byte
                fini.Seek(FinalPostition, System.IO.SeekOrigin.Begin)
                fini.Read(byteEncrypt, 0, fini.Length - FinalPostition)
                strDecryptedText = DecryptString(byteEncrypt, decKey, decIV, transform)
                If strDecryptedText.Length < 1 Then
                    Throw New System.ApplicationException("""DecryptFile"" error. Decrypted string is NULL ")
                End If
                fini.Close()
            End Using
        Catch Exc
            GoTo Err_Trap
        End Try
        Return strDecryptedText
Err_Trap:
        ''ERROR TRAP OPTION USED FOR THIS PROCEDURE

        If strErr <> "" Then
            MsgBox("Error in procedure : DecryptFile" & vbCrLf & strErr & vbCrLf & vbCrLf & "File Used:" & inFile, 48, "DecryptFile")
        Else
            If Err.Description <> "" Then
                MsgBox("Error in procedure : DecryptFile" & vbCrLf & Err.Description & vbCrLf & vbCrLf & "File Used:" & inFile, 48, "DecryptFile")
            Else
                If Exc.Message <> "" Then
                    MsgBox("Error in procedure : DecryptFile" & vbCrLf & "This routine got an error. The message returned is:" & vbCrLf & Exc.Message & vbCrLf & vbCrLf & "File Used:" & inFile, 48, "DecryptFile")
                Else
                    MsgBox("Error in procedure : DecryptFile" & vbCrLf, 48, "DecryptFile")
                End If
            End If
        End If

        Return strDecryptedText
    End Function


    Public Sub EncryptFile(ByVal inFile As String, ByVal strEncrptPath As String)

        Dim strErr As String = ""

        Dim myRijndael As RijndaelManaged
        Dim keySize, myIVlen As Integer
        Dim keySizebytes, myIVlenbytes As Byte()
        'TMP is the CryptoStream for the encryption
        Dim fEnc As System.IO.FileStream
        Dim sr As System.IO.StreamWriter
        Dim transform As System.Security.Cryptography.ICryptoTransform, TMP As System.Security.Cryptography.CryptoStream
        Dim bytesRead As Integer, bytesWritten As Integer
        Dim myRijndaelBlockLen As Integer
        Dim inBuff As Byte()
        Dim fileData As System.IO.FileStream

        Try

            ' Check for valid file information...
            Dim Outbuff As String = ""
            Dim OutbuffEncrypt As String = ""
            If VerifyLicenseKeyFile(inFile, Outbuff, OutbuffEncrypt) Then
                Throw New System.ApplicationException(" ""VerifyLicenseKeyFile"" returned an error.")
            End If
            myRijndael = New System.Security.Cryptography.RijndaelManaged
            'NEED TO ADD THESE TO FIX COMPATIBILITY WITH TYPE 3 "EncryptFile"
            myRijndael.KeySize = 256
            myRijndael.BlockSize = 256
            myRijndael.Mode = CipherMode.CBC

            'In Order to calculate how much space to leave at the start of the Encrypted file for the header of the decryption file,
            'I really need to know the key size and also the block size of the IV
            'Key Size first
            keySize = myRijndael.Key.Length
            'Point keySizebytes to an array of Bytes that Holds the Keysize
            keySizebytes = New Byte((4) - 1) {}
            keySizebytes = System.BitConverter.GetBytes(keySize)
            'Next Set the BlockSize of the IV (INITIALIZATION VECTOR) FIRST GET THE LENGTH
            myIVlen = myRijndael.IV.Length
            'Point myIvlenbytes to an array of Bytes that Holds the Data of the length of the IV
            myIVlenbytes = New Byte((4) - 1) {}
            myIVlenbytes = System.BitConverter.GetBytes(myIVlen)

            Dim OutputFileName As String
            'This is the encrypted file made from the input filename
            Dim OutputTitle As String
            'This is the fully qualified input filename including the path

            OutputTitle = System.IO.Path.GetFullPath(inFile)

            'Names of output files are:  <basefilename>_<customername>.enc
            OutputFileName = System.IO.Path.GetFileNameWithoutExtension(inFile) & "_" & Outbuff & ".enc"

            'This code allows us to set aside a certain amount of bytes on the Encrypted file for the Header
            fEnc = New System.IO.FileStream(strEncrptPath & OutputFileName, System.IO.FileMode.Create)
            Using fEnc
                sr = New System.IO.StreamWriter(fEnc)
                sr.WriteLine(OutbuffEncrypt)
                sr.Flush()

                'Below is where we add the IVlenbytes and the keysizebytes to each encrypted file
                'Start saving the output file
                fEnc.Write(myIVlenbytes, 0, 4)
                fEnc.Write(keySizebytes, 0, 4)

                fEnc.Write(myRijndael.IV, 0, myIVlen)
                fEnc.Write(myRijndael.Key, 0, keySize)

                transform = myRijndael.CreateEncryptor()

                'Set up the CryptoStream object to perform encryption
                TMP = New System.Security.Cryptography.CryptoStream(fEnc, transform, System.Security.Cryptography.CryptoStreamMode.Write)

                Using TMP
                    Dim cntrRead As Integer
                    bytesRead = 0
                    cntrRead = 0
                    'Gives you the block size of the file
                    myRijndaelBlockLen = myRijndael.BlockSize / 8

                    ReDim inBuff(0 To myRijndaelBlockLen - 1)
                    bytesWritten = 0
                    'START PROCESSING THE FILE INTO THE OPEN STREAM
                    fileData = New IO.FileStream(inFile, IO.FileMode.Open)
                    Using fileData

                        'process the destination stream...
                        Do
                            bytesRead = fileData.Read(inBuff, 0, myRijndaelBlockLen)
                            cntrRead += bytesRead
                            TMP.Write(inBuff, 0, bytesRead)
                            bytesWritten += myRijndaelBlockLen
                        Loop While bytesRead <> 0
                        TMP.FlushFinalBlock()
                        fileData.Close()
                    End Using
                    TMP.Close()
                End Using

                fEnc.Close()
            End Using
        Catch Exc As Exception
            strErr = Exc.Message
            GoTo Err_Trap
        End Try

        Exit Sub
Err_Trap:
        ''ERROR TRAP OPTION USED FOR THIS PROCEDURE

        If strErr <> "" Then
            MsgBox("Error in procedure : EncryptFile" & vbCrLf & strErr, 48, "EncryptFile")
        Else
            If Err.Description <> "" Then
                MsgBox("Error in procedure : EncryptFile" & vbCrLf & Err.Description, 48, "EncryptFile")
            Else
                MsgBox("Error in procedure : EncryptFile" & vbCrLf, 48, "EncryptFile")

            End If
        End If

        Exit Sub
    End Sub

    Public Function VerifyLicenseKeyFile(ByVal InFileTitle As String, ByRef CustomerName As String, ByRef strInbuff As String) As Boolean
        ' The first line in the key file is formatted as such:
        '  "Customer Name:ExpireDate:<date>"
        ' Customer Name is required and an error message will be given if missing.
        '
        ' CustomerName is an output from this procedure.  Name extracted from
        '  the first record of the Key file.
        '
        Dim sPos As Short
        Dim TextDate As String
        Dim strErr As String = ""
        Dim strKeyCustomer As String = ""
        Dim strKeyCustomerWarningMessage As String = "" 'Customer message for licensing
        Dim strBaseFilename As String
        Dim sExpireDate As Date
        Dim iDaysLeft, LenExpires As Integer

        Dim N As Double            'Used to hold a date serial date
        Dim d As Date     'Used to hold a date/time value
        Dim Exc As Exception

        strBaseFilename = ""
        Try
            If 1 = 0 Then
                Throw New System.ApplicationException(" ""VerifyLicenseKeyFile"" error.")
            End If
            Dim fini As System.IO.FileStream, r As System.IO.StreamReader
            fini = New System.IO.FileStream(InFileTitle, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            r = New System.IO.StreamReader(fini)

            strInbuff = r.ReadLine()
            sPos = InStr(strInbuff, ":")
            If sPos < 1 Then
                Throw New System.ApplicationException("missing "":"" in first record")
            End If
            CustomerName = Trim(Left(strInbuff, sPos - 1))
            If Len(CustomerName) = 0 Then
                Throw New System.ApplicationException("missing Customer Name before "":"" in first record")

            End If
            If InStr(strBaseFilename, ".txt") >= 1 Then
                strBaseFilename = Left(strBaseFilename, InStr(strBaseFilename, ".txt") - 1)
            End If
            strKeyCustomerWarningMessage = (strBaseFilename & "_" & CustomerName)
            'Use InStr to search rather than assume colon is in predefined location
            sPos = InStr(UCase(strInbuff), UCase("ExpireDate:"))
            If sPos < 1 Then
                Throw New System.ApplicationException("missing :""ExpireDate:"" in first record")

            End If
            LenExpires = sPos + Len("ExpireDate:") - 1
            TextDate = Trim(Right(strInbuff, Len(strInbuff) - (LenExpires)))
            If IsDate(TextDate) Then
                '.. if the date is valid
                sExpireDate = CDate(TextDate & " 23:59:59 PM")
                N = sExpireDate.ToOADate()
                d = Now
                iDaysLeft = N - d.ToOADate() + 1


                If sExpireDate > #1/1/2001# Then
                    strKeyCustomer = CustomerName & "   " & sExpireDate.ToString("D")
                Else
                    strKeyCustomer = CustomerName
                End If

                'Replace the slashes in the date with underscores
                sPos = InStr(TextDate, "/")
                Do While sPos > 0
                    TextDate = Left(TextDate, sPos - 1) & "_" & Right(TextDate, Len(TextDate) - sPos)
                    sPos = InStr(TextDate, "/")
                Loop
                strKeyCustomerWarningMessage = strKeyCustomerWarningMessage & "_" & TextDate & ".txt"
            Else
                strKeyCustomer = CustomerName
                strKeyCustomerWarningMessage = strKeyCustomerWarningMessage & ".txt"
            End If
            If InStr(UCase(strInbuff), UCase("Vsn16CallList")) > 0 Then
                strKeyCustomer = strKeyCustomer & " , Vsn16CallList"

            End If
            r.Close()
            fini.Close()

        Catch Exc
            GoTo Err_Trap
        End Try
        Return False 'no error, ok, everything went normal.

Err_Trap:
        ''ERROR TRAP OPTION USED FOR THIS PROCEDURE

        If strErr <> "" Then
            MsgBox("Error in procedure : VerifyLicenseKeyFile" & vbCrLf & strErr, 48, "VerifyLicenseKeyFile")
        Else
            If Err.Description <> "" Then
                MsgBox("Error in procedure : VerifyLicenseKeyFile" & vbCrLf & Err.Description, 48, "VerifyLicenseKeyFile")
            Else
                If Exc.Message <> "" Then
                    MsgBox("Error in procedure : VerifyLicenseKeyFile" & vbCrLf & "This routine got an error. The message returned is:" & vbCrLf & Exc.Message, 48, "VerifyLicenseKeyFile")
                Else
                    MsgBox("Error in procedure : VerifyLicenseKeyFile" & vbCrLf, 48, "VerifyLicenseKeyFile")

                End If
            End If
        End If
        Return True 'returned true, so there was an error.
    End Function

End Module
