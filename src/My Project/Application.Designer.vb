Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Font_Color_Steganography.Title
        End Sub

    End Class

End Namespace
