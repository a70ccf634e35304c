''' <summary>
''' Reads a weight from a serial-port scale on button click through an ElicomInterface, shows its
''' log messages and the weight in labels, and raises the weight again as this control's own event.
''' The interface is created and its events wired in Load, before which a click would find it
''' Nothing.
''' </summary>
Public Class UserControlElicomScale

    ' Comm-Eigenschaften
    Public Property com_portname As String = "COM1"
    Public Property com_baudrate As String = "9600"
    Public Property com_databits As String = "8"
    Public Property com_parity As String = "0"
    Public Property com_stopbits As String = "1"

    ' wird ausgelöst wenn ein Gewicht erkannt wurde
    Public Event WeightReadEvent(weight As Double)

    ' ElicomInterface
    Dim elicom As ElicomInterface

    ' Beim Laden
    Private Sub Control_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        elicom = New ElicomInterface()
        AddHandler elicom.LogMessage, AddressOf NewMessage
        AddHandler elicom.WeightReadEvent, AddressOf ThrowWeightReadEvent

    End Sub

    ' Gewicht lesen
    Private Sub ButtonGewichtAblesen_Click(sender As System.Object, e As System.EventArgs) Handles ButtonGewichtAblesen.Click
        elicom.ReadWeight(com_portname, com_baudrate, com_databits, com_parity, com_stopbits)
    End Sub

    Private Sub NewMessage(ByVal msg As String)
        ' Each new message goes in front of the older text, so the label lists the newest first
        ' and keeps growing.
        LabelMsg.Text = msg & " " & LabelMsg.Text
    End Sub
    Private Sub ThrowWeightReadEvent(ByVal weight As Double)
        LabelGewicht.Text = CStr(weight)
        ' The label is set before the event, so listeners see the displayed value.
        RaiseEvent WeightReadEvent(weight)
    End Sub

End Class
