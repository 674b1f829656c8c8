Imports System.IO
Public Class Status

    ''' <summary>
    ''' Show the start menu again before this window closes, since the menu hides itself when it
    ''' opens another screen.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Title.Show()
        Me.Close()
    End Sub

    Private Sub btnSaveLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveLog.Click
        Dim objWriter As System.IO.StreamWriter = Nothing

        SaveFileDialog1.Filter = "Text Document (*.txt) | *.txt"
        ' A cancelled dialog leaves no file to write.
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub


        'Try writing to the file
        Try
            ' False overwrites an existing file instead of appending to it.
            objWriter = New System.IO.StreamWriter(SaveFileDialog1.FileName, False)

        Catch
            MessageBox.Show("Error opening " & SaveFileDialog1.FileName)
        End Try

        ' objWriter stays Nothing when the file could not be opened, so nothing is written.
        If objWriter Is Nothing Then Exit Sub

        Try
            objWriter.WriteLine(Now()) 'Write system date/time
            objWriter.Write(txtText.Text)
            objWriter.WriteLine()

        Catch
            MessageBox.Show("Error writing file")
        End Try
        'Finished with the file, close it
        objWriter.Close()

    End Sub
End Class
