''' <summary>
''' SerialPort1's class. Mono's SerialPort throws NotImplementedException from the
''' ReceivedBytesThreshold setter, which CheckState sets for each reply; here the threshold is kept
''' as a plain value that Timer1_Tick compares with BytesToRead. The rest is the framework's
''' SerialPort.
''' </summary>
Public Class ThresholdSerialPort
    Inherits System.IO.Ports.SerialPort

    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyBase.New(container)
    End Sub

    Public Shadows Property ReceivedBytesThreshold As Integer = 1

End Class
