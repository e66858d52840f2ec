' Lets the user choose two folders and keeps them as one comma-joined line in nouhin.cfg, found
' relative to the current working directory. Load fills the two text boxes from that file, the
' browse buttons overwrite a box with the chosen folder, and OK writes both boxes back to the
' file. Cancel closes without writing.
Imports System.IO

Public Class Dialog_Config
    Private Local_Dir_Name As String
    Private Nouhin_Dir_Name As String
    Private FileName As String = "nouhin.cfg"
    Private TextWrite As StreamWriter
    Private TextRead As StreamReader
    Private Config_All As String
    Private Config_Array() As String

    Private Sub Dialog_Config_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If File.Exists(FileName) = True Then
            TextRead = New StreamReader(FileName, System.Text.Encoding.UTF8)
            Config_All = TextRead.ReadToEnd
            TextRead.Close()

            ' Only the first two comma-separated fields are used; an empty file splits into one
            ' empty field, so both boxes come out blank.
            Config_Array = Config_All.Split(","c)
            Local_Dir_Name = Config_Array(0)
            If Config_Array.Length > 1 Then
                Nouhin_Dir_Name = Config_Array(1)
            End If

            Me.TextBox1.Text = Local_Dir_Name
            Me.TextBox2.Text = Nouhin_Dir_Name
        Else
            ' Creates an empty file on the first run, so later loads take the read branch.
            TextWrite = File.CreateText(FileName)
            TextWrite.Close()
        End If
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Config_All = Me.TextBox1.Text & "," & Me.TextBox2.Text
        ' FileMode.Create truncates an existing file, so the old settings are replaced rather than
        ' appended to.
        TextWrite = New StreamWriter(New FileStream(FileName, FileMode.Create))
        TextWrite.Write(Config_All)
        TextWrite.Close()

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Button_Select_Local_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Select_Local.Click
        If Me.FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Local_Dir_Name = Me.FolderBrowserDialog1.SelectedPath
        Else
            ' Cancelling the folder picker leaves the text box and stored field unchanged.
            Exit Sub
        End If

        Me.TextBox1.Text = Local_Dir_Name
    End Sub

    Private Sub Button_Select_Nouhin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Select_Nouhin.Click
        If Me.FolderBrowserDialog2.ShowDialog = Windows.Forms.DialogResult.OK Then
            Nouhin_Dir_Name = Me.FolderBrowserDialog2.SelectedPath
        Else
            Exit Sub
        End If

        Me.TextBox2.Text = Nouhin_Dir_Name
    End Sub

End Class
