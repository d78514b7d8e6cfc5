''' <summary>
''' Builds a window whose check box, three number boxes and own screen position are each two-way
''' bound to a user setting in the settings object. Each binding uses OnPropertyChanged, so every
''' edit is written back to that setting at once, without waiting for validation or closing. The
''' form opens at the stored last_location. No range is set on the number boxes, so they keep
''' NumericUpDown's default range of 0 to 100.
''' </summary>
Public Class Form1
    Inherits Form

    Friend CheckBox1 As New CheckBox With {.Location = New Point(12, 12), .TabIndex = 0}
    Friend NumericUpDown1 As New NumericUpDown With {.Location = New Point(12, 38), .TabIndex = 1}
    Friend NumericUpDown2 As New NumericUpDown With {.Location = New Point(12, 64), .TabIndex = 2}
    Friend NumericUpDown3 As New NumericUpDown With {.Location = New Point(12, 90), .TabIndex = 3}

    Public Sub New()
        CheckBox1.DataBindings.Add(New Binding("Checked", Global.My.MySettings.Default, "checked", True, DataSourceUpdateMode.OnPropertyChanged))
        NumericUpDown1.DataBindings.Add(New Binding("Value", Global.My.MySettings.Default, "Value", True, DataSourceUpdateMode.OnPropertyChanged))
        NumericUpDown2.DataBindings.Add(New Binding("Value", Global.My.MySettings.Default, "Destx", True, DataSourceUpdateMode.OnPropertyChanged))
        NumericUpDown3.DataBindings.Add(New Binding("Value", Global.My.MySettings.Default, "DestY", True, DataSourceUpdateMode.OnPropertyChanged))
        Controls.AddRange({CheckBox1, NumericUpDown1, NumericUpDown2, NumericUpDown3})
        ' Binding Location keeps last_location in step as the window is moved.
        DataBindings.Add(New Binding("Location", Global.My.MySettings.Default, "last_location", True, DataSourceUpdateMode.OnPropertyChanged))
        ' The stored point is also assigned directly, so the form carries it from construction on.
        Location = Global.My.MySettings.Default.last_location
        ' Manual placement stops Windows from choosing its own position at show time and
        ' overriding Location.
        StartPosition = FormStartPosition.Manual
    End Sub
End Class
