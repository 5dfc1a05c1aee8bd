Public Class Form3

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The key is stored as typed; VerifyLicense checks it at the next Browse.
        Form1.ClientLicense = TextBox1.Text
        Form1.SaveSettings()
        Me.Close()
    End Sub
End Class
