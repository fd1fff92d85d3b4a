''' <summary>
''' Queues one notification row on FormDashboard's grid when destination, message and mode are all
''' filled, then clears the fields, closes itself and shows the dashboard.
''' </summary>
Public Class FormTest

    Private Sub ButtonSend_Click(sender As Object, e As EventArgs) Handles ButtonSend.Click

        ' RunNotif is called before the check, so it runs even when input is incomplete.
        FormDashboard.RunNotif()

        If TextBoxDst.TextLength > 0 And TextBoxText.TextLength > 0 And ComboBox1.Text.Length > 0 Then

            Dim dtmNotif As String = "MDLTEST"
            Dim dtmSource As String = "0000"
            Dim dtmDestCode As String = TextBoxDst.Text
            Dim dtmMessage = TextBoxText.Text
            Dim dtmMaxTroubleshoot As String = "1"
            Dim dtmMode = ComboBox1.Text

            ' Values go in column order; the first two and the fifth are fixed.
            FormDashboard.DataGridViewNotif.Rows.Add(dtmNotif, dtmSource, dtmDestCode, dtmMessage, dtmMaxTroubleshoot, dtmMode)

            Clear()
            Me.Close()
            FormDashboard.Show()

        Else

            MsgBox("Lengkapi Data Terlebih Dahulu!", MsgBoxStyle.Information)

        End If

    End Sub

    Public Sub Clear()

        TextBoxDst.Clear()
        TextBoxText.Clear()
        ComboBox1.SelectedItem = Nothing
        ' Focus returns to the destination field for the next entry.
        TextBoxDst.Select()

    End Sub
End Class
