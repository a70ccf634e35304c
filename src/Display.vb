Public Class Display

    ' constructor
    Public Sub New()
        ' dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
    End Sub

    ' Beim Laden des Formulars
    Private Sub Display_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Any failure, such as unreadable settings, is swallowed and the window keeps its
            ' designer position.
            My.Settings.Reload()
            Me.Left = My.Settings.Display_left
            Me.Top = My.Settings.Display_top
        Catch ex As Exception
        End Try
    End Sub

    ' Inhalt aktulaisieren
    Public Sub ShowLine(line1 As String, line2 As String)
        Try
            Zeile1.Text = line1
            Zeile2.Text = line2
            ' Repaint now so the lines show even if the caller keeps the UI thread busy
            ' afterwards.
            Me.Refresh()
            Me.Update()
            SavePos()
        Catch ex As Exception
        End Try
    End Sub

    ' Position des Formulars speichern
    Private Sub SavePos()
        Try
            My.Settings.Display_left = Me.Left
            My.Settings.Display_top = Me.Top
            My.Settings.Save()
        Catch ex As Exception
        End Try
    End Sub

    ' Wird ausgelöst wenn der Anwender die Position des Fensters verändert
    Private Sub Display_ResizeEnd(sender As System.Object, e As System.EventArgs) Handles Me.ResizeEnd
        ' Also raised when a move ends, so dragging the window stores its new position.
        SavePos()
    End Sub

End Class
