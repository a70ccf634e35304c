''' <summary>
''' Tests reading a weight from the Elicom scale, both through ElicomInterface and through the scale
''' user control, against a stub run by bash on a temporary file used as the port. xUnit makes a new
''' instance for each test, so port, messages and weights start fresh. The constructor sets the
''' German culture, and Dispose stops the stub, deletes the port file and restores the culture.
''' </summary>
Public Class ScaleTests
    Implements IDisposable

    ''' <summary>
    ''' A GUID in the name gives each test its own port file, so a file left by another test cannot
    ''' end the wait in StartScale early.
    ''' </summary>
    Private ReadOnly port As String = Path.Combine(Path.GetTempPath(), "scale-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly culture As CultureInfo = Thread.CurrentThread.CurrentCulture
    Private ReadOnly messages As New List(Of String)
    Private ReadOnly weights As New List(Of Double)
    Private scale As Process

    Public Sub New()
        ' The control shows the weight with the German decimal comma.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
    End Sub

    ' Starts stubs/scale on this test's own port.
    Private Sub StartScale(weight As String)
        Dim stub As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "scale"))
        scale = Process.Start("bash", String.Format("""{0}"" ""{1}"" ""{2}""", stub, port, weight))
        Dim deadline As Date = Now.AddSeconds(5)
        ' The stub counts as ready once the port file exists; after five seconds the test goes on
        ' anyway and fails in its assertions.
        While Not File.Exists(port) AndAlso Now < deadline
            Thread.Sleep(50)
        End While
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' scale is Nothing when a test never started the stub, so then only the culture is
        ' restored.
        If scale IsNot Nothing Then
            scale.Kill()
            scale.WaitForExit()
            File.Delete(port)
        End If
        Thread.CurrentThread.CurrentCulture = culture
    End Sub

    Private Sub ReadWeight()
        Dim elicom As New DortaRia.ElicomInterface()
        AddHandler elicom.LogMessage, Sub(msg) messages.Add(msg)
        AddHandler elicom.WeightReadEvent, Sub(weight) weights.Add(weight)
        elicom.ReadWeight(port, "9600", "8", "0", "1")
    End Sub

    <Fact>
    Public Sub ReadWeightAsksTheScaleAndRaisesTheWeight()
        StartScale("0012.50")
        ReadWeight()
        Assert.Equal({"Buffer: ST 0012.50kg" & vbCrLf, "-> weight: 0012.50" & vbCrLf}, messages)
        Assert.Equal({12.5}, weights)

        ' Reading again under en-US gives the same 12.5, so parsing the reply does not depend on
        ' the thread culture.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
        ReadWeight()
        Assert.Equal({12.5, 12.5}, weights)
    End Sub

    <Fact>
    Public Sub ScaleControlShowsTheWeightAndTheMessagesAndRaisesIt()
        StartScale("3.25")
        Using form As New Form()
            Dim control As New DortaRia.UserControlElicomScale()
            control.com_portname = port
            AddHandler control.WeightReadEvent, Sub(weight) weights.Add(weight)
            form.Controls.Add(control)
            form.Show()
            CType(control.Controls.Find("ButtonGewichtAblesen", True)(0), Button).PerformClick()
            Assert.Equal("3,25", control.Controls.Find("LabelGewicht", True)(0).Text)
            ' The message label shows the newest message first, each ending in a line break, with
            ' a space before each later entry and a trailing ellipsis.
            Assert.Equal("-> weight: 3.25" & vbCrLf & " Buffer: ST 3.25kg" & vbCrLf & " ...", control.Controls.Find("LabelMsg", True)(0).Text)
        End Using
        Assert.Equal({3.25}, weights)
    End Sub

    <Fact>
    Public Sub MissingPortOrReplyWithoutNumberGivesAMessageAndNoWeight()
        ReadWeight()
        ' With no stub running the port file is absent, so reading logs exactly one message, which
        ' starts with Exception.
        Assert.StartsWith("Exception: ", Assert.Single(messages))

        messages.Clear()
        StartScale("----")
        ReadWeight()
        Assert.Equal("Buffer: ST ----kg" & vbCrLf, messages(0))
        ' A reply without a number logs the buffer plus two more messages and raises no weight.
        Assert.Equal(3, messages.Count)
        Assert.Empty(weights)
    End Sub

    <Fact>
    Public Sub ExtractWeightGivesTheFirstNumber()
        Dim elicom As New DortaRia.ElicomInterface()
        Assert.Equal("0012.50", elicom.ExtractWeight("ST 0012.50kg"))
        ' The first number keeps its own separator, comma or point, and later numbers are ignored.
        ' A reply with no number gives an empty string.
        Assert.Equal("1,5", elicom.ExtractWeight("N 1,5 kg 2"))
        Assert.Equal("", elicom.ExtractWeight("ST ----kg"))
    End Sub

End Class
