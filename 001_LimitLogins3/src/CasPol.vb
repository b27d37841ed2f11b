''' <summary>
''' Notice dialog; OK closes itself, Register, Form1 and StarterForm.
''' </summary>
Public Class CasPol

    Private Sub OKBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKBtn.Click
        Me.Close()
        Register.Close()
        Form1.Close()
        StarterForm.Close()
    End Sub
End Class
