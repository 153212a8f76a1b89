Public Class Save

    ''' <summary>
    ''' Writes Form1's timeline to the .wmv chosen in its SaveFileDialog1, then shows the outcome.
    ''' </summary>
    Private Sub Save_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        lblStatus.Text = "Saving " & Form1.SaveFileDialog1.FileName & " ..."
        lblStatus.Refresh()
        Try
            Form1.AxVideoEdit1.SaveToFile(Form1.SaveFileDialog1.FileName)
            lblStatus.Text = "Done: " & Form1.SaveFileDialog1.FileName
        Catch ex As Exception
            lblStatus.Text = "Error: " & ex.Message
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

End Class
