' Opens a serial port, sends one control character, waits a second, then reads whatever has
' arrived and parses its first number as a weight. ReadWeight reports results and failures through
' the two events rather than through return values. The port field is shared by the send and read
' methods, which rely on ReadWeight having opened it first.
Option Explicit On
Option Strict Off

Imports System
Imports System.IO.Ports
Imports System.Threading

Public Class ElicomInterface
    Private com1 As SerialPort = Nothing
    Public Event WeightReadEvent(ByVal weight As Double)
    Public Event LogMessage(ByVal msg As String)

    Public Sub ReadWeight(ByVal portname,
                      ByVal baudrate,
                      ByVal databits,
                      ByVal parity,
                      ByVal stopbits)
        Try
            com1 = My.Computer.Ports.OpenSerialPort(portname, baudrate, parity, databits, stopbits)
            com1.ReadTimeout = 3000

            SendSerialData(Chr(17))  'request status
            ' ReadExisting returns only what is already buffered and does not wait for
            ' ReadTimeout, so this pause is what gives the scale time to reply.
            Thread.Sleep(1000)
            ReadSerialData()
        Catch ex As Exception
            RaiseEvent LogMessage("Exception: " & ex.Message)
        Finally
            ' Closing in Finally releases the port even when reading fails, so each call reopens
            ' it.
            If com1 IsNot Nothing Then com1.Close()
        End Try
    End Sub


    Private Function ComDataReceived()
        ReadSerialData()
        Return Nothing
    End Function

    Public Sub SendSerialData(data As String)
        Try
            com1.Write(data)
        Catch
            RaiseEvent LogMessage(Err.Description)
        End Try
    End Sub

    Public Sub ReadSerialData()
        Try
            Dim Buffer As String = com1.ReadExisting()
            RaiseEvent LogMessage("Buffer: " & Buffer)
            RaiseEvent LogMessage("-> weight: " & ExtractWeight(Buffer) & vbCrLf)
            ' A comma from the scale is read as the decimal mark, whatever the current culture;
            ' signs and spaces are rejected.
            Dim weight As Double = Double.Parse(Replace(ExtractWeight(Buffer), ",", "."), Globalization.NumberStyles.AllowDecimalPoint, Globalization.CultureInfo.InvariantCulture)
            RaiseEvent WeightReadEvent(weight)
        Catch
            RaiseEvent LogMessage(Err.Description)
        End Try
    End Sub

    Public Function ExtractWeight(str As String) As String
        ' The first digit run with inner separators is taken, so "ST,GS 12,345kg" yields "12,345",
        ' which ReadSerialData parses as 12.345.
        Dim reg As New System.Text.RegularExpressions.Regex("\d+(?:[.,]\d+)*")
        Dim match As System.Text.RegularExpressions.Match = reg.Match(str)
        If match.Success Then
            Return match.Value
        End If
        ' An empty result makes Double.Parse throw, so a reply without digits is logged instead of
        ' raising WeightReadEvent.
        Return ""
    End Function

End Class
