Public Class Encode

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Bring the start screen back before this form closes, so a window stays visible.
        Title.Show()
        Close()
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        txtWordFile.Text = SelectFile("Word Document (*.doc) | *.doc")
    End Sub

    Private Sub btnSelectHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectHide.Click
        txtHideFile.Text = SelectFile("All Files (*.*) | *.*")
    End Sub

    Private Function SelectFile(ByVal strFilter As String) As String
        On Error Resume Next
        OpenFileDialog1.Filter = strFilter
        ' Cleared first so that a cancelled dialog leaves the path empty, which the Encrypt button
        ' then rejects.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()
        Return OpenFileDialog1.FileName
    End Function

    Private Sub btnEncrypt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEncrypt.Click
        Dim Hider As New Encode_Decode
        If txtWordFile.Text = "" Or txtHideFile.Text = "" Then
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
                Hider.Encoder(txtWordFile.Text, txtHideFile.Text, chkCompressed.Checked, chkDebug.Checked, txtPassword.Text)
            Else
                Hider.Encoder(txtWordFile.Text, txtHideFile.Text, chkCompressed.Checked, chkDebug.Checked, "")
            End If
        End If
    End Sub
End Class
