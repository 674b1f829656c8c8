Imports System.IO
Imports Xunit

' Hiding and recovering run through the Word stand-in in stubs/, as the program drives Word.
Public Class Encode_DecodeTests

    Private ReadOnly objWord As Object = CreateObject("Word.Application")
    ' Every byte value, so that each bit of each colour channel is used.
    Private ReadOnly byteFile() As Byte = Enumerable.Range(0, 300).Select(Function(i) CByte(i Mod 256)).ToArray()

    ' A plain text file of intLength characters, opened as a Word document.
    Private Function OpenDocument(ByVal intLength As Integer) As Object
        Dim strPath As String = Path.GetTempFileName()
        File.WriteAllText(strPath, New String("a"c, intLength))
        Return objWord.Documents.Open(strPath)
    End Function

    <Theory>
    <InlineData(False, "")>
    <InlineData(True, "")>
    <InlineData(False, "secret")>
    <InlineData(True, "secret")>
    Public Sub HiddenFileComesBackWholeAndTextStaysBlack(ByVal blnCompressed As Boolean, ByVal strPassword As String)
        Dim objCodec As New Encode_Decode
        Dim objDocument As Object = OpenDocument(2000)
        Assert.True(objCodec.HideData(objDocument, objCodec.PackData(byteFile, blnCompressed, strPassword)))
        Dim strSaved As String = Path.GetTempFileName()
        objDocument.SaveAs(strSaved)

        Dim objSaved As Object = objWord.Documents.Open(strSaved)
        For i As Integer = 1 To objSaved.Characters.Count
            ' Red, green and blue each within 7 of black.
            Assert.Equal(0, objSaved.Characters(i).Font.Color And &HF8F8F8)
        Next
        Assert.Equal(byteFile, objCodec.UnpackData(objCodec.RevealData(objSaved), blnCompressed, strPassword))
    End Sub

    <Fact>
    Public Sub WrongPasswordAndDocumentWithNothingHiddenAreReported()
        Dim objCodec As New Encode_Decode
        Assert.Null(objCodec.UnpackData(objCodec.PackData(byteFile, False, "secret"), False, "wrong"))
        Assert.Null(objCodec.UnpackData(objCodec.PackData(byteFile, True, "secret"), True, "wrong"))
        Assert.Null(objCodec.RevealData(OpenDocument(2000)))
    End Sub

    <Fact>
    Public Sub DecryptPassesThePasswordWhenCompressIsUnticked()
        Dim objCodec As New Encode_Decode
        Dim objDocument As Object = OpenDocument(2000)
        objCodec.HideData(objDocument, objCodec.PackData(byteFile, False, "secret"))
        Dim strSaved As String = Path.GetTempFileName()
        objDocument.SaveAs(strSaved)

        Dim objForm As New Decrypt
        objForm.Show()
        objForm.Controls("txtDecryptFile").Text = strSaved
        CType(objForm.Controls("chkPassword"), CheckBox).Checked = True
        objForm.Controls("txtPassword").Text = "wrong"
        ' Were the password dropped, the data would pass as it is and the save dialog would open:
        ' the timer shuts it so that the test fails and does not wait.
        Dim objTimer As New Timer With {.Interval = 3000, .Enabled = True}
        AddHandler objTimer.Tick, Sub() Application.OpenForms(Application.OpenForms.Count - 1).Close()
        CType(objForm.Controls("btnDecrypt"), Button).PerformClick()
        objTimer.Dispose()
        Assert.Equal("Wrong password or settings", Application.OpenForms.OfType(Of Status)().Single().Controls("lblStatus").Text)
    End Sub

    <Fact>
    Public Sub CompressDataGivesBackWhatDecompressDataReads()
        Dim byteBack() As Byte = New Unzip().DecompressData(New Zip().CompressData(byteFile), byteFile.Length)
        Assert.Equal(byteFile, byteBack.Take(byteFile.Length).ToArray())
    End Sub

    <Fact>
    Public Sub DocumentTooShortIsRefusedAndLeftAsItWas()
        Dim objCodec As New Encode_Decode
        Dim byteSix() As Byte = {1, 2, 3, 4, 5, 6}
        ' The length takes 4 characters, so 10 characters hold 6 bytes and no more.
        Dim objShort As Object = OpenDocument(10)
        Assert.False(objCodec.HideData(objShort, byteSix.Concat({7}).ToArray()))
        Assert.Equal(0, objShort.Characters(1).Font.Color)
        Assert.True(objCodec.HideData(OpenDocument(10), byteSix))
    End Sub

End Class
