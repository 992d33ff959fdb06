''' <summary>
''' Shows a 0–100 volume slider seeded from the saved setting, and writes each change back to that
''' setting as text.
''' </summary>
Public Class MainForm
    Inherits Form

    Friend WithEvents Volume As New TrackBar With {.Maximum = 100, .Value = CInt(My.Settings.WMPVolume)}

    Public Sub New()
        Controls.Add(Volume)
    End Sub

    Private Sub Volume_ValueChanged(sender As Object, e As EventArgs) Handles Volume.ValueChanged
        My.Settings.WMPVolume = Volume.Value.ToString()
    End Sub
End Class
