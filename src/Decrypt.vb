Public Class Decrypt

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Bring the start screen back before this form closes, so a window stays visible.
        Title.Show()
        Close()
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        On Error Resume Next
        OpenFileDialog1.Filter = "Word Document (*.doc) | *.doc"
        ' Cleared first so that a cancelled dialog leaves the path empty, which the Decrypt button
        ' then rejects.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()
        txtDecryptFile.Text = OpenFileDialog1.FileName
    End Sub

    Private Sub btnDecrypt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDecrypt.Click
        Dim Decode As New Encode_Decode
        If txtDecryptFile.Text = "" Then
            MsgBox("Please Enter A Word File and File To Hide")
        ElseIf chkPassword.Checked = True And txtPassword.Text = "" Then
            MsgBox("Please Enter A Word File and File To Hide")
        Else
            ' The window is sized taller only when debug output is wanted.
            If chkDebug.Checked = True Then
                Status.Size = New System.Drawing.Size(386, 266)
            Else
                Status.Size = New System.Drawing.Size(386, 87)
            End If
            Status.Show()
            Hide()
            If chkPassword.Checked = True Then
                Decode.Decoder(txtDecryptFile.Text, chkCompressed.Checked, chkDebug.Checked, txtPassword.Text)
            Else
                Decode.Decoder(txtDecryptFile.Text, chkCompressed.Checked, chkDebug.Checked, "")
            End If
        End If
    End Sub
End Class
