<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Both tests read and write the one shared settings instance, which is why test parallelization is
''' turned off for the assembly.
''' </summary>
Public Class FormTests
    ''' <summary>
    ''' Set inside the Idle handler while the message loop runs, and read after Run returns.
    ''' </summary>
    Private shownAt As Point

    <Fact>
    Public Sub TheMainWindowOpensWhereItWasLeftAndClosingItSavesTheSettings()
        My.Settings.last_location = New Point(60, 70)
        My.Settings.Destx = 1
        ' Persisting these values first means the application starts from a known stored state.
        My.Settings.Save()
        ' The handler removes itself before doing anything else, so it runs only on the first idle
        ' tick.
        AddHandler Application.Idle, AddressOf ChangeAndClose
        ' Blocks until the main form closes.
        My.Application.Run(New String() {})
        ' Reloading drops the in-memory values, so the checks see what was stored, not just what
        ' was changed.
        My.Settings.Reload()
        Assert.Equal(New Point(60, 70), shownAt)
        Assert.Equal(New Point(40, 50), My.Settings.last_location)
        Assert.Equal(7D, My.Settings.Destx)
    End Sub

    Private Sub ChangeAndClose(sender As Object, e As EventArgs)
        RemoveHandler Application.Idle, AddressOf ChangeAndClose
        Dim form = CType(Application.OpenForms(0), Form1)
        shownAt = form.Location
        form.NumericUpDown2.Value = 7
        form.Location = New Point(40, 50)
        form.Close()
    End Sub

    <Fact>
    Public Sub TheControlsShowAndChangeTheSettings()
        My.Settings.checked = True
        My.Settings.Value = 60
        My.Settings.Destx = 50
        My.Settings.DestY = 98
        Using form As New Form1
            ' Showing the form creates its controls, which is when the bindings push the settings
            ' into them.
            form.Show()
            Assert.Equal({True, 60D, 50D, 98D}, {form.CheckBox1.Checked, form.NumericUpDown1.Value, form.NumericUpDown2.Value, form.NumericUpDown3.Value})
            form.CheckBox1.Checked = False
            form.NumericUpDown1.Value = 1
            form.NumericUpDown2.Value = 2
            form.NumericUpDown3.Value = 3
            ' The OnPropertyChanged bindings have already written every edit into the settings.
            Assert.Equal({False, 1D, 2D, 3D}, {My.Settings.checked, My.Settings.Value, My.Settings.Destx, My.Settings.DestY})
        End Using
    End Sub
End Class
