Imports System.Windows.Forms
Imports CP_GARVIDEX531
Imports Xunit

''' <summary>
''' Joins the "Port" collection so these tests use the one socat pair that Rig starts, and, with
''' parallelization off for the assembly, they run one at a time on its port.
''' </summary>
<Collection("Port")>
Public Class StartTests

    <Fact>
    Public Sub StartListsThePortsWithTheCardsDisabled()
        ' With connect:=False the port is only selected and not opened, so the state before
        ' Connect can be checked.
        Using rig As New Rig(connect:=False)
            Assert.Contains(Rig.Link, rig.Form.SerialPortBox.Items.Cast(Of String)())
            Assert.False(rig.Form.TabControl1.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ConnectOpensOnceAndCloseCloses()
        Using rig As New Rig(connect:=False)
            rig.Form.ConnectButton.PerformClick()
            Assert.True(rig.Form.SerialPort1.IsOpen)
            Assert.True(rig.Form.TabControl1.Enabled)
            ' A second Connect on an already open port must leave it open rather than close it.
            rig.Form.ConnectButton.PerformClick()
            Assert.True(rig.Form.SerialPort1.IsOpen)
            rig.Form.CloseButton.PerformClick()
            Assert.False(rig.Form.SerialPort1.IsOpen)
            Assert.False(rig.Form.TabControl1.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ConnectWithNoPortOrAMissingPortWarnsAndStaysClosed()
        Using rig As New Rig(connect:=False)
            Dim f = rig.Form
            ' First case: nothing selected; second: a listed name with no pseudo-terminal behind
            ' it. Warns closes each message box so the click can return.
            f.SerialPortBox.SelectedIndex = -1
            Assert.True(rig.Warns(AddressOf f.ConnectButton.PerformClick))
            f.SerialPortBox.SelectedIndex = f.SerialPortBox.Items.Add("/dev/ttyUSB99")
            Assert.True(rig.Warns(AddressOf f.ConnectButton.PerformClick))
            Assert.False(f.SerialPort1.IsOpen)
            Assert.False(f.TabControl1.Enabled)
            ' After both warnings, selecting the real link still connects.
            f.SerialPortBox.SelectedItem = Rig.Link
            f.ConnectButton.PerformClick()
            Assert.True(f.SerialPort1.IsOpen)
        End Using
    End Sub

    <Fact>
    Public Sub AboutOpensAndOkCloses()
        Using rig As New Rig(connect:=False)
            rig.Form.AboutButton.PerformClick()
            ' Single fails unless exactly one AboutBox1 is open.
            Dim box = Application.OpenForms.OfType(Of AboutBox1)().Single()
            Assert.Equal("CPGARVIDEX531", box.LabelTitle.Text)
            box.OKButton.PerformClick()
            Assert.True(box.IsDisposed)
        End Using
    End Sub

End Class
