''' <summary>
''' Shows a rotating set of cross-sale pictures with matching product names and remembers the
''' window's position and size. DisplayCrossSales stores parallel arrays of image paths and names
''' and shows the first entry at once; each Timer1 tick then advances one entry, wrapping after the
''' last. Window bounds are read from My.Settings on load and written back whenever a resize ends.
''' </summary>
Public Class CrossSales
    Private currentCrossSales() As String
    Private currentProductNames() As String
    ''' <summary>
    ''' Points at the entry the next NechstesBild call shows, not at the one on screen.
    ''' </summary>
    Private currentIndex As Int16 = 0

    Public Sub DisplayCrossSales(files() As String, productNames() As String)
        ' Both arrays are read with the same index, so entry i of productNames labels picture i.
        Me.currentCrossSales = files
        Me.currentProductNames = productNames

        StartAnimation()
    End Sub

    Private Sub StartAnimation()
        currentIndex = 0
        NechstesBild()
    End Sub

    Public Sub NechstesBild()
        Try
            If Me.currentCrossSales Is Nothing Then
                Return
            End If

            ' Wraps back to the first picture after the last. An empty array still throws when the
            ' file is read; the catch swallows it and nothing changes.
            If Me.currentIndex >= Me.currentCrossSales.Length Then
                Me.currentIndex = 0
            End If

            ' The old image is disposed only after the new one is assigned, so a failing FromFile
            ' leaves the current picture shown.
            Dim altesBild As Image = Me.PictureBoxVerwandteArtikel.BackgroundImage
            Me.PictureBoxVerwandteArtikel.BackgroundImage = Image.FromFile(Me.currentCrossSales(Me.currentIndex))
            If altesBild IsNot Nothing Then altesBild.Dispose()
            Me.LabelMessage.Text = Me.currentProductNames(Me.currentIndex)
        Catch ex As Exception

        End Try

        ' Also after a file that fails to load, or a missing name, so that one is skipped.
        Me.currentIndex += 1
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        NechstesBild()
    End Sub

    Private Sub CrossSales_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadPos()
    End Sub

    Private Sub LoadPos()
        Try
            ' Reload drops unsaved in-memory values, so the bounds come from the last saved
            ' settings.
            My.Settings.Reload()
            Me.Left = My.Settings.CrossSales_left
            Me.Top = My.Settings.CrossSales_top
            Me.Width = My.Settings.CrossSales_width
            Me.Height = My.Settings.CrossSales_height
        Catch ex As Exception

        End Try
    End Sub
    Private Sub SavePos()
        Try
            ' For any Left, either the first or the third comparison holds, so this block runs on
            ' every call.
            If My.Settings.CrossSales_left <> Me.Left Or My.Settings.CrossSales_width <> Me.Width Or My.Settings.CrossSales_left = Me.Left Then
                My.Settings.CrossSales_top = Me.Top
                My.Settings.CrossSales_left = Me.Left
                My.Settings.CrossSales_width = Me.Width
                My.Settings.CrossSales_height = Me.Height
                My.Settings.Save()
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub CrossSales_ResizeEnd(sender As Object, e As EventArgs) Handles Me.ResizeEnd
        SavePos()
    End Sub
End Class
