' Does a host's part: Example.exe PORT LINE1 LINE2 IMAGE NAME [IMAGE NAME ...]
Module Example

    Sub Main(args() As String)
        Dim display As New DortaRia.Display()
        display.Show()
        display.ShowLine(args(1), args(2))

        Dim files As New List(Of String)
        Dim productNames As New List(Of String)
        ' From index 3 on, arguments come as image and name pairs; with eight arguments i takes 3
        ' and 5, and the unpaired last one is skipped.
        For i As Integer = 3 To args.Length - 2 Step 2
            files.Add(args(i))
            productNames.Add(args(i + 1))
        Next
        Dim crossSales As New DortaRia.CrossSales()
        crossSales.Show()
        crossSales.DisplayCrossSales(files.ToArray(), productNames.ToArray())

        Dim scale As New DortaRia.UserControlElicomScale()
        scale.Dock = DockStyle.Fill
        scale.com_portname = args(0)
        ' Each weight reading replaces the display's second line, while args(1) stays as the first
        ' line.
        AddHandler scale.WeightReadEvent, Sub(weight) display.ShowLine(args(1), CStr(weight))
        Dim mainForm As New Form()
        mainForm.Controls.Add(scale)
        Application.Run(mainForm)
    End Sub

End Module
