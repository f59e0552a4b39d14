''' <summary>
''' Lets the form close only after all five checkboxes Ch1–Ch5 are ticked: any change to any of them
''' re-checks all five, enables Btn only when every one is checked, and Btn closes the form.
''' </summary>
Public Class 初回起動時のチェックボック

    Private Sub Ch1_CheckedChanged(sender As Object, e As EventArgs) Handles Ch1.CheckedChanged, Ch2.CheckedChanged, Ch3.CheckedChanged, Ch4.CheckedChanged, Ch5.CheckedChanged
        表示更新()
    End Sub
    Private Sub 表示更新()

        If Ch1.Checked = True And Ch2.Checked = True And Ch3.Checked = True And Ch4.Checked = True And Ch5.Checked = True Then
            Btn.Enabled = True
        Else
            Btn.Enabled = False
        End If

    End Sub

    Private Sub Btn_Click(sender As Object, e As EventArgs) Handles Btn.Click
        Me.Close()
    End Sub
End Class
