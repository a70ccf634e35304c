''' <summary>
''' Tests the two-line customer display. ShowLine fills the controls Zeile1 and Zeile2. The window's
''' location is saved both by ShowLine and at the end of a move, so a new window opens where the
''' last one was; the second and third windows each check one of these saves.
''' </summary>
Public Class DisplayTests

    <Fact>
    Public Sub ShowLineShowsBothLines()
        Using display As New DortaRia.Display()
            display.Show()
            display.ShowLine("Summe", "12,50")
            Assert.Equal("Summe", display.Controls("Zeile1").Text)
            Assert.Equal("12,50", display.Controls("Zeile2").Text)
        End Using
    End Sub

    <Fact>
    Public Sub PositionComesBackAfterShowLineAndAfterMove()
        Using display As New DortaRia.Display()
            display.Show()
            display.Location = New Point(40, 30)
            display.ShowLine("a", "b")
        End Using
        Using display As New DortaRia.Display()
            display.Show()
            Assert.Equal(New Point(40, 30), display.Location)
            display.Location = New Point(70, 50)
            EndMove(display)
        End Using
        Using display As New DortaRia.Display()
            display.Show()
            Assert.Equal(New Point(70, 50), display.Location)
        End Using
    End Sub

End Class
