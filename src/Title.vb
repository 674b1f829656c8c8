Public Class Title

    ''' <summary>
    ''' Encode is the default form instance, so the same window is reused each time.
    ''' </summary>
    Private Sub btnEncrypt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEncrypt.Click
        'Load the encryption form (the currently scoped object)
        Encode.Show()

        'Hide this form
        Me.Hide()
    End Sub

    Private Sub btnDecrypt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDecrypt.Click

        'Load the decrypt form (the currently scoped object)
        Decrypt.Show()

        'Hide this form
        Me.Hide()
    End Sub

    ''' <summary>
    ''' End stops the whole program, including the hidden menu and any open screens.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        End
    End Sub
End Class
