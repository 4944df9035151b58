Imports System.IO.Ports
Imports System.Windows.Forms
Imports CP_GARVIDEX531
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A Form1 shown on the program side (/dev/ttyUSB90) of a socat pseudo-terminal pair, and the far
''' end, which reads what the program writes and answers as a module would.
''' </summary>
Public Class Rig
    Implements IDisposable

    Public Const Link As String = "/dev/ttyUSB90"
    Private Const FarLink As String = "/dev/ttyUSB91"
    Private Shared ReadOnly Pair As Process = StartPair()
    Public ReadOnly Form As New Form1
    Public ReadOnly Far As New SerialPort(FarLink)

    Private Shared Function StartPair() As Process
        IO.File.Delete(FarLink)
        Dim socat = Process.Start("socat", "pty,raw,echo=0,link=" & Link & " pty,raw,echo=0,link=" & FarLink)
        Dim until = Now.AddSeconds(5)
        Do Until IO.File.Exists(FarLink) Or Now > until
            Threading.Thread.Sleep(50)
        Loop
        Return socat
    End Function

    Public Sub New(Optional ByVal connect As Boolean = True)
        Assert.False(Pair.HasExited)
        Far.Open()
        Form.Show()
        Form.SerialPortBox.SelectedItem = Link
        If connect Then Form.ConnectButton.PerformClick()
    End Sub

    ''' <summary>ESC + address + command + CR, as the program frames a command.</summary>
    Public Shared Function Frame(ByVal address As Char, ByVal command As String) As String
        Return Chr(27) & address & command & Chr(13)
    End Function

    ''' <summary>Runs the form until the far end has heard nothing for a while; returns what came.</summary>
    Public Function Sent() As String
        Dim text = ""
        Dim quiet = Now.AddMilliseconds(400)
        Do While Now < quiet
            Application.DoEvents()
            Threading.Thread.Sleep(10)
            If Far.BytesToRead > 0 Then
                text &= Far.ReadExisting()
                quiet = Now.AddMilliseconds(400)
            End If
        Loop
        Return text
    End Function

    ''' <summary>Answers as a module would, then runs the form until done() holds or time runs out.</summary>
    Public Function Answer(ByVal reply As String, ByVal done As Func(Of Boolean)) As Boolean
        Far.Write(reply)
        Dim until = Now.AddSeconds(3)
        Do Until done() Or Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return done()
    End Function

    ''' <summary>Runs a click while a timer closes any message box it shows; returns whether one came.</summary>
    Public Function Warns(ByVal click As Action) As Boolean
        Dim shown = False
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(w) w.Modal).ToList()
                                        shown = True
                                        box.Close()
                                    Next
                                End Sub
        closer.Start()
        click()
        closer.Dispose()
        Return shown
    End Function

    ''' <summary>Shows a card's tab, sets its address and presses its address button; returns what went out.</summary>
    Public Function Pick(ByVal page As TabPage, ByVal numeric As NumericUpDown, ByVal ok As Button, ByVal address As Integer) As String
        Form.TabControl1.SelectedTab = page
        numeric.Value = address
        ok.PerformClick()
        Return Sent()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Close()
        Far.Close()
    End Sub

    ''' <summary>Ends the pair once every test class of the "Port" collection has run.</summary>
    Public Class PairEnd
        Implements IDisposable

        Public Sub Dispose() Implements IDisposable.Dispose
            If Not Pair.HasExited Then Pair.Kill()
        End Sub
    End Class

End Class

<CollectionDefinition("Port")>
Public Class PortCollection
    Implements ICollectionFixture(Of Rig.PairEnd)
End Class
