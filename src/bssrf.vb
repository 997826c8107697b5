''' <summary>
''' Software registration: the name, the company and the software key. This program holds no key
''' rule, so every key is refused: the dialog stays open, the demo stays in force and nothing is
''' saved. Cancel closes it with DialogResult.Cancel.
''' </summary>
Public Class bssrf

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        lblMessage.Text = "The software key '" & txtKey.Text & "' is not valid."
    End Sub

End Class
