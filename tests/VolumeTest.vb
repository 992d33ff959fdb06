''' <summary>
''' Starts the real application and, on its first idle tick with the form open, checks that the
''' slider matches the setting. It moves the slider one step with wraparound (40 to 41, 100 to 1),
''' closes the form, then reloads settings to confirm the value was saved on exit.
''' </summary>
Public Class VolumeTest
    <Fact>
    Public Sub MovedVolumeIsSavedOnExit()
        Dim moved As Integer
        AddHandler Application.Idle,
            Sub()
                Dim form = Application.OpenForms.OfType(Of MainForm).FirstOrDefault()
                If form Is Nothing OrElse moved > 0 Then Return
                Assert.Equal(CInt(My.Settings.WMPVolume), form.Volume.Value)
                moved = form.Volume.Value Mod 100 + 1
                form.Volume.Value = moved
                form.Close()
            End Sub
        My.MyApplication.Main(New String() {})
        My.Settings.Reload()
        Assert.Equal(moved.ToString(), My.Settings.WMPVolume)
    End Sub
End Class
