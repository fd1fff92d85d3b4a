''' <summary>
''' Each button handler passes the text of TextBoxVal, unchecked and possibly empty, to one
''' ModuleChrome routine; the form keeps no state of its own.
''' </summary>
Public Class FormTesElemen

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ModuleChrome.Find(TextBoxVal.Text)
    End Sub

    Private Sub ButtonClick_Click(sender As Object, e As EventArgs) Handles ButtonClick.Click
        ModuleChrome.TestClick(TextBoxVal.Text)
    End Sub

    Private Sub ButtonEnter_Click(sender As Object, e As EventArgs) Handles ButtonEnter.Click
        ModuleChrome.SendEnter(TextBoxVal.Text)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ModuleChrome.SendCtrlA(TextBoxVal.Text)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ModuleChrome.SendDelete(TextBoxVal.Text)
    End Sub

    Private Sub ButtonKeys_Click(sender As Object, e As EventArgs) Handles ButtonKeys.Click
        ' TextBoxVal supplies the first argument and TextBoxKeys the second, in that order.
        ModuleChrome.SendKeys(TextBoxVal.Text, TextBoxKeys.Text)
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Any value getAttrValue returns is ignored, so this handler displays nothing itself.
        ModuleChrome.getAttrValue(TextBoxVal.Text, TextBoxAtt.Text)
    End Sub
End Class
