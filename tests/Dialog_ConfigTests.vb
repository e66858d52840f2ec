<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Each test runs the real forms in a fresh temporary directory, since nouhin.cfg is relative.
Public Class Dialog_ConfigTests
    Implements IDisposable

    ''' <summary>
    ''' The current directory is process-wide, so tests must not run in parallel, and each one must
    ''' put it back afterwards.
    ''' </summary>
    Private ReadOnly OldDir As String = Environment.CurrentDirectory
    ''' <summary>
    ''' Field initializers run per test instance, so each test gets its own new empty folder before
    ''' the constructor switches into it.
    ''' </summary>
    Private ReadOnly Dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName

    Public Sub New()
        Environment.CurrentDirectory = Dir
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The old directory is restored before the delete, so the process is not left inside a
        ' removed folder.
        Environment.CurrentDirectory = OldDir
        Directory.Delete(Dir, True)
    End Sub

    ' Runs action once the message loop of the next modal dialog is going.
    Private Shared Sub Later(ByVal action As Action)
        Dim t As New Timer With {.Interval = 200}
        ' The tick fires only once a message loop pumps, which ShowDialog's modal loop does.
        AddHandler t.Tick, Sub()
                               ' Stopping first matters when the action itself opens a modal
                               ' dialog: the nested loop would otherwise keep ticking and rerun
                               ' it.
                               t.Stop()
                               action()
                           End Sub
        t.Start()
    End Sub

    Private Shared Function Open(ByVal dlg As Dialog_Config, ByVal action As Action) As DialogResult
        Later(action)
        Return dlg.ShowDialog()
    End Function

    ' Presses OK or Cancel on the topmost form, Mono's managed FolderBrowserDialog.
    Private Shared Sub Choose(ByVal button As Button, ByVal ok As Boolean)
        ' The closing click is scheduled before pressing the button, because PerformClick blocks
        ' inside the folder browser until it closes.
        Later(Sub()
                  Dim f As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                  If ok Then f.AcceptButton.PerformClick() Else f.CancelButton.PerformClick()
              End Sub)
        button.PerformClick()
    End Sub

    <Fact>
    Public Sub SettingsButtonOpensDialog()
        Dim main As New Form1
        main.Show()
        Dim opened As Dialog_Config = Nothing
        ' Form1 shows the default instance, so the test finds it through OpenForms rather than
        ' holding a reference.
        Later(Sub()
                  opened = Application.OpenForms.OfType(Of Dialog_Config)().Single()
                  opened.Cancel_Button.PerformClick()
              End Sub)
        main.Button_Config.PerformClick()
        main.Close()
        Assert.NotNull(opened)
    End Sub

    <Fact>
    Public Sub LoadReadsOrCreatesConfig()
        File.WriteAllText("nouhin.cfg", "A,B")
        Dim dlg As New Dialog_Config
        Open(dlg, Sub() dlg.Cancel_Button.PerformClick())
        Assert.Equal("A", dlg.TextBox1.Text)
        Assert.Equal("B", dlg.TextBox2.Text)

        ' An empty file must leave both boxes empty rather than fail on the missing second field.
        File.WriteAllText("nouhin.cfg", "")
        dlg = New Dialog_Config
        Open(dlg, Sub() dlg.Cancel_Button.PerformClick())
        Assert.Equal("", dlg.TextBox1.Text)
        Assert.Equal("", dlg.TextBox2.Text)

        ' With no file, opening the dialog is expected to create an empty nouhin.cfg.
        File.Delete("nouhin.cfg")
        dlg = New Dialog_Config
        Open(dlg, Sub() dlg.Cancel_Button.PerformClick())
        Assert.Equal("", File.ReadAllText("nouhin.cfg"))
    End Sub

    <Fact>
    Public Sub OkWritesBothFolders()
        ' The old paths are longer than the new ones, so a leftover tail would show if the file
        ' were not fully replaced.
        File.WriteAllText("nouhin.cfg", "/a/long/old/path,/another/old/path")
        Dim dlg As New Dialog_Config
        Dim result = Open(dlg, Sub()
                                   dlg.TextBox1.Text = "/work"
                                   dlg.TextBox2.Text = "/deliver"
                                   dlg.OK_Button.PerformClick()
                               End Sub)
        Assert.Equal(DialogResult.OK, result)
        Assert.Equal("/work,/deliver", File.ReadAllText("nouhin.cfg"))
    End Sub

    <Fact>
    Public Sub CancelKeepsConfig()
        File.WriteAllText("nouhin.cfg", "A,B")
        Dim dlg As New Dialog_Config
        Dim result = Open(dlg, Sub()
                                   dlg.TextBox1.Text = "changed"
                                   dlg.Cancel_Button.PerformClick()
                               End Sub)
        Assert.Equal(DialogResult.Cancel, result)
        Assert.Equal("A,B", File.ReadAllText("nouhin.cfg"))
    End Sub

    <Fact>
    Public Sub FolderButtonsFillTheirOwnBox()
        Dim local As String = Directory.CreateDirectory(Path.Combine(Dir, "local")).FullName
        Dim deliver As String = Directory.CreateDirectory(Path.Combine(Dir, "deliver")).FullName
        Dim dlg As New Dialog_Config
        dlg.FolderBrowserDialog1.SelectedPath = local
        dlg.FolderBrowserDialog2.SelectedPath = deliver
        ' These Choose calls nest inside the config dialog's modal loop, one folder browser at a
        ' time.
        Open(dlg, Sub()
                      Choose(dlg.Button_Select_Local, True)
                      Choose(dlg.Button_Select_Nouhin, True)
                      ' After cancelling, the boxes must keep the earlier accepted paths, not
                      ' these new selections.
                      dlg.FolderBrowserDialog1.SelectedPath = Dir
                      dlg.FolderBrowserDialog2.SelectedPath = Dir
                      Choose(dlg.Button_Select_Local, False)
                      Choose(dlg.Button_Select_Nouhin, False)
                      dlg.Cancel_Button.PerformClick()
                  End Sub)
        Assert.Equal(local, dlg.TextBox1.Text)
        Assert.Equal(deliver, dlg.TextBox2.Text)
    End Sub

End Class
