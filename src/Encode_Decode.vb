Imports System.IO
Imports System.Security.Cryptography

Public Class Encode_Decode

    ' Raised as each character is coloured or read, so that the Status window can follow the work.
    Public Event Progress(ByVal intDone As Integer, ByVal intTotal As Integer)

    ' Rfc2898DeriveBytes needs a salt of at least 8 bytes; Encoder and Decoder use the same one.
    Private ReadOnly byteSalt() As Byte = System.Text.Encoding.ASCII.GetBytes("Font Color Steganography")

    Public Sub Encoder(ByVal strWordFile As String, ByVal strHideFile As String, ByVal blnCompressed As Boolean, ByVal blnDebug As Boolean, ByVal strPassword As String)
        AddHandler Progress, AddressOf ShowProgress
        Status.lblStatus.Text = "Reading " & strHideFile
        Dim byteFile() As Byte = File.ReadAllBytes(strHideFile)
        If blnDebug Then Status.txtText.Text = System.Text.Encoding.Default.GetString(byteFile)

        Dim objWord As Object = CreateObject("Word.Application")
        Dim objDocument As Object = objWord.Documents.Open(strWordFile)
        Status.lblStatus.Text = "Writing colors"
        If Not HideData(objDocument, PackData(byteFile, blnCompressed, strPassword)) Then
            Status.lblStatus.Text = "The Word file is too short for this file"
        Else
            ' A new file is saved, so the chosen Word file stays as it was.
            Encode.SaveFileDialog1.Filter = "Word Document (*.doc) | *.doc"
            If Encode.SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                objDocument.SaveAs(Encode.SaveFileDialog1.FileName)
                Status.lblStatus.Text = "Saved to " & Encode.SaveFileDialog1.FileName
            Else
                Status.lblStatus.Text = "Not saved"
            End If
        End If
        objDocument.Close()
        objWord.Quit()
    End Sub

    Public Sub Decoder(ByVal strWordFile As String, ByVal blnCompressed As Boolean, ByVal blnDebug As Boolean, ByVal strPassword As String)
        AddHandler Progress, AddressOf ShowProgress
        Dim objWord As Object = CreateObject("Word.Application")
        Dim objDocument As Object = objWord.Documents.Open(strWordFile)
        Status.lblStatus.Text = "Reading colors"
        Dim byteFile() As Byte = RevealData(objDocument)
        objDocument.Close()
        objWord.Quit()

        If byteFile Is Nothing Then
            Status.lblStatus.Text = "No hidden file found in this document"
            Exit Sub
        End If
        byteFile = UnpackData(byteFile, blnCompressed, strPassword)
        If byteFile Is Nothing Then
            Status.lblStatus.Text = "Wrong password or settings"
            Exit Sub
        End If

        If blnDebug Then Status.txtText.Text = System.Text.Encoding.Default.GetString(byteFile)
        If Decrypt.SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            File.WriteAllBytes(Decrypt.SaveFileDialog1.FileName, byteFile)
            Status.lblStatus.Text = "Saved to " & Decrypt.SaveFileDialog1.FileName
        Else
            Status.lblStatus.Text = "Not saved"
        End If
    End Sub

    Public Function PackData(ByVal byteFile() As Byte, ByVal blnCompressed As Boolean, ByVal strPassword As String) As Byte()
        If blnCompressed Then byteFile = New Zip().CompressByte(byteFile)
        If strPassword <> "" Then
            Using objTransform As ICryptoTransform = MakeRijndael(strPassword).CreateEncryptor()
                byteFile = objTransform.TransformFinalBlock(byteFile, 0, byteFile.Length)
            End Using
        End If
        Return byteFile
    End Function

    ' Undoes PackData; Nothing when the password or the settings are wrong.
    Public Function UnpackData(ByVal byteData() As Byte, ByVal blnCompressed As Boolean, ByVal strPassword As String) As Byte()
        If strPassword <> "" Then
            Try
                Using objTransform As ICryptoTransform = MakeRijndael(strPassword).CreateDecryptor()
                    byteData = objTransform.TransformFinalBlock(byteData, 0, byteData.Length)
                End Using
            Catch ex As CryptographicException
                ' A wrong password leaves the padding wrong.
                Return Nothing
            End Try
        End If
        If blnCompressed Then byteData = New Unzip().DecompressByte(byteData)
        Return byteData
    End Function

    Private Function MakeRijndael(ByVal strPassword As String) As Rijndael
        Dim objKey As New Rfc2898DeriveBytes(strPassword, byteSalt)
        Dim objRijndael As Rijndael = Rijndael.Create()
        objRijndael.Key = objKey.GetBytes(32)
        objRijndael.IV = objKey.GetBytes(16)
        Return objRijndael
    End Function

    ' Writes the length (4 bytes) and then the data, one byte a character: 3 bits in red, 3 in
    ' green and 2 in blue, the low bits of each, so that the text still looks black. False, and
    ' nothing written, when the document has too few characters.
    Public Function HideData(ByVal objDocument As Object, ByVal byteData() As Byte) As Boolean
        Dim objCharacters As Object = objDocument.Characters
        Dim byteAll() As Byte = BitConverter.GetBytes(byteData.Length).Concat(byteData).ToArray()
        If objCharacters.Count < byteAll.Length Then Return False

        For i As Integer = 0 To byteAll.Length - 1
            objCharacters(i + 1).Font.Color = (byteAll(i) And 7) + ((byteAll(i) >> 3) And 7) * 256 + (byteAll(i) >> 6) * 65536
            RaiseEvent Progress(i + 1, byteAll.Length)
        Next
        Return True
    End Function

    ' Reads back what HideData wrote; Nothing when the length read does not fit the document.
    Public Function RevealData(ByVal objDocument As Object) As Byte()
        Dim objCharacters As Object = objDocument.Characters
        If objCharacters.Count < 5 Then Return Nothing
        Dim intLength As Integer = BitConverter.ToInt32(ReadColors(objCharacters, 0, 4), 0)
        If intLength < 1 Or intLength > objCharacters.Count - 4 Then Return Nothing
        Return ReadColors(objCharacters, 4, intLength)
    End Function

    Private Function ReadColors(ByVal objCharacters As Object, ByVal intStart As Integer, ByVal intCount As Integer) As Byte()
        Dim byteData(intCount - 1) As Byte
        For i As Integer = 0 To intCount - 1
            Dim intColor As Integer = objCharacters(intStart + i + 1).Font.Color
            byteData(i) = (intColor And 7) Or ((intColor >> 5) And &H38) Or ((intColor >> 10) And &HC0)
            RaiseEvent Progress(intStart + i + 1, intStart + intCount)
        Next
        Return byteData
    End Function

    Private Sub ShowProgress(ByVal intDone As Integer, ByVal intTotal As Integer)
        Status.pbStatus.Maximum = intTotal
        Status.pbStatus.Value = intDone
        ' The work runs on the UI thread, so let the window paint now and then.
        If intDone Mod 100 = 0 Or intDone = intTotal Then Application.DoEvents()
    End Sub

End Class
