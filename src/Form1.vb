''' <summary>
''' Main form whose configuration button opens Dialog_Config modally, blocking until closed.
''' </summary>
Public Class Form1

    Private Sub Button_Config_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Config.Click
        Dialog_Config.ShowDialog()
    End Sub

End Class
