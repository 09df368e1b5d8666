''' <summary>
''' Each left click on the test button shows or clears a greeting label, and a right press shows a
''' hint instead.
''' </summary>
Public Class InterfaceTest

    Private Sub btnTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTest.Click

        ' An empty label means no greeting, so successive clicks alternate between setting and
        ' clearing it.
        If (lblMessage.Text = "") Then
            lblMessage.Text = "Bonjour !"
        Else
            lblMessage.Text = ""

        End If

    End Sub

    Private Sub btnTest_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnTest.MouseDown

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            MsgBox("Pour écrire ou effacer 'Bonjour', utilisez le clic gauche !")
        End If

    End Sub
End Class
