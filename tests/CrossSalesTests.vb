''' <summary>
''' Tests the cross-sales window by driving it directly and reading its child controls by name.
''' Picture writes a tiny temporary PNG whose top-left pixel tells the images apart. The tests check
''' four things: the slideshow shows the first pair at once, moves on with its timer, disposes the
''' image it replaces and wraps around; a file that fails to load is skipped; and bounds set before
''' a move or resize ends come back in the next window.
''' </summary>
Public Class CrossSalesTests

    ''' <summary>
    ''' The file name comes from the color's name, so each color always writes the same file, for
    ''' example Red.png in the temp folder.
    ''' </summary>
    Private Shared Function Picture(color As Color) As String
        Dim file As String = Path.Combine(Path.GetTempPath(), color.Name & ".png")
        Using bitmap As New Bitmap(4, 4)
            bitmap.SetPixel(0, 0, color)
            bitmap.Save(file)
        End Using
        Return file
    End Function

    <Fact>
    Public Sub SlideshowShowsFirstAtOnceThenNextOnTimerAndWrapsAround()
        Using crossSales As New DortaRia.CrossSales()
            crossSales.Show()
            crossSales.DisplayCrossSales({Picture(Color.Red), Picture(Color.Blue)}, {"Apfel", "Birne"})
            Dim label As Control = crossSales.Controls("LabelMessage")
            Dim pictureBox As Control = crossSales.Controls("PictureBoxVerwandteArtikel")
            Assert.Equal("Apfel", label.Text)
            Dim first As Image = pictureBox.BackgroundImage
            Assert.Equal(Color.Red.ToArgb(), CType(first, Bitmap).GetPixel(0, 0).ToArgb())

            ' DoEvents pumps messages so the window's timer can fire. The wait gives up after four
            ' seconds, and the asserts below then fail.
            Dim deadline As Date = Now.AddSeconds(4)
            While label.Text = "Apfel" AndAlso Now < deadline
                Application.DoEvents()
                Thread.Sleep(20)
            End While
            Assert.Equal("Birne", label.Text)
            Assert.Equal(Color.Blue.ToArgb(), CType(pictureBox.BackgroundImage, Bitmap).GetPixel(0, 0).ToArgb())
            ' Reading Width of a disposed Bitmap throws ArgumentException, so this proves the
            ' replaced image was disposed.
            Assert.Throws(Of ArgumentException)(Function() first.Width)

            ' Stepping on from the second of two pictures wraps back to the first.
            crossSales.NechstesBild()
            Assert.Equal("Apfel", label.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PictureThatFailsToLoadIsSkipped()
        Using crossSales As New DortaRia.CrossSales()
            crossSales.Show()
            crossSales.DisplayCrossSales({"missing.png", Picture(Color.Red)}, {"Apfel", "Birne"})
            ' The unloadable first file leaves the label at its start text, and the next step
            ' lands on the red picture named Birne.
            Assert.Equal("Willkommen!", crossSales.Controls("LabelMessage").Text)
            crossSales.NechstesBild()
            Assert.Equal("Birne", crossSales.Controls("LabelMessage").Text)
        End Using
    End Sub

    <Fact>
    Public Sub PositionAndSizeComeBackAfterMoveOrResize()
        ' Two different bounds in a row make sure the second pass cannot pass on a value saved by
        ' the first.
        For Each bounds As Rectangle In {New Rectangle(30, 20, 500, 400), New Rectangle(60, 40, 450, 350)}
            Using crossSales As New DortaRia.CrossSales()
                crossSales.Show()
                crossSales.Bounds = bounds
                EndMove(crossSales)
            End Using
            Using crossSales As New DortaRia.CrossSales()
                crossSales.Show()
                Assert.Equal(bounds, crossSales.Bounds)
            End Using
        Next
    End Sub

End Class
