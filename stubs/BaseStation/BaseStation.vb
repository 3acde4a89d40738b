' Stand-in for the receiver program BaseStation.exe, which can't be had here. PeltaRix starts it
' from the database folder after a write (BaseStation_Refresh) and sends it F5 to refresh its
' aircraft list. This window shows that it started and notes each F5 it receives, on screen and in
' BaseStation.log beside it.
Public Class BaseStationWindow
    Inherits Form

    Private ReadOnly Events As New ListBox With {.Dock = DockStyle.Fill}

    Public Sub New()
        Text = "BaseStation (stand-in)"
        ClientSize = New Drawing.Size(360, 160)
        KeyPreview = True
        Controls.Add(Events)
        Note("Started")
    End Sub

    Private Sub Note(ByVal what As String)
        Dim line As String = Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & what
        Events.Items.Add(line)
        IO.File.AppendAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "BaseStation.log"), line & Environment.NewLine)
    End Sub

    Private Sub BaseStationWindow_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then Note("F5: aircraft list refreshed")
    End Sub

    <STAThread>
    Public Shared Sub Main()
        Application.Run(New BaseStationWindow)
    End Sub

End Class
