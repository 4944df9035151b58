' Stand-in for a bus of RS-485 modules ("Klocki RS 485"), for trying the program where no module can
' be had. It opens the far end of a pseudo-terminal pair and answers frames (ESC + address + command
' + CR) from the state that earlier commands set. Run under Mono with stubs/modemlines.so preloaded:
'   mono ModuleBus.exe /dev/ttyUSB81 1=relay 5=input:10100101 6=analog:1.23,2.50 7=segment 8=lcd
' It prints each frame it gets and the module's state after it, and ignores what it does not know.
Imports System.IO.Ports

Module ModuleBus

    Class Card
        Public Kind As String
        ' Relay outputs or inputs as eight "0"/"1"; a 7-segment module's four digits then four points.
        Public Bits As Char() = "00000000".ToCharArray()
        ' An analog module's eight 4-character fields, or an LCD's two 16-character lines.
        Public Text As Char() = Space(32).ToCharArray()
        Public Line, Column As Integer
        Public Light As Char = "0"c

        Public Overrides Function ToString() As String
            Select Case Kind
                Case "segment" : Return "digits """ & New String(Bits, 0, 4) & """ points " & New String(Bits, 4, 4)
                Case "analog" : Return New String(Text)
                Case "lcd" : Return """" & New String(Text, 0, 16) & """ """ & New String(Text, 16, 16) & """ light " & Light
                Case Else : Return New String(Bits)
            End Select
        End Function
    End Class

    ReadOnly Cards As New Dictionary(Of Char, Card)

    Sub Main(ByVal args As String())
        For Each arg In args.Skip(1)
            Dim parts = arg.Split("="c, ":"c)
            Dim card As New Card With {.Kind = parts(1)}
            If card.Kind = "input" Then card.Bits = parts(2).PadRight(8, "0"c).ToCharArray(0, 8)
            If card.Kind = "analog" Then
                card.Text = String.Concat(parts(2).Split(","c).Select(Function(v) v.PadRight(4).Substring(0, 4))).PadRight(32).ToCharArray()
            End If
            If card.Kind = "segment" Then card.Bits = "    0000".ToCharArray()
            Cards(Chr(48 + CInt(parts(0)))) = card
        Next
        Using port As New SerialPort(args(0))
            port.Open()
            Dim frame As String = Nothing
            Dim data As Card = Nothing
            Do
                Dim c = Chr(port.ReadByte())
                If c = Chr(27) Then
                    If data IsNot Nothing Then Console.WriteLine("  data end -> " & data.ToString())
                    data = Nothing
                    frame = ""
                ElseIf data IsNot Nothing Then
                    If data.Column < 16 Then data.Text((data.Line - 1) * 16 + data.Column) = c
                    data.Column += 1
                ElseIf frame IsNot Nothing And c = Chr(13) Then
                    data = Answer(port, frame)
                    frame = Nothing
                ElseIf frame IsNot Nothing Then
                    frame &= c
                End If
            Loop
        End Using
    End Sub

    ' Carries out one frame; returns the LCD whose line takes the plain characters that follow "wd".
    Function Answer(ByVal port As SerialPort, ByVal frame As String) As Card
        If frame.Length < 2 OrElse Not Cards.ContainsKey(frame(0)) Then
            Console.WriteLine("<ESC>" & frame & "<CR> no module")
            Return Nothing
        End If
        Dim card = Cards(frame(0))
        Dim command = frame.Substring(1)
        Dim reply As String = Nothing
        Dim data As Card = Nothing
        Select Case card.Kind
            Case "relay", "input"
                If command = "ra" Then
                    reply = New String(card.Bits)
                ElseIf card.Kind = "relay" AndAlso command Like "wa[01][01][01][01][01][01][01][01]" Then
                    card.Bits = command.Substring(2).ToCharArray()
                ElseIf card.Kind = "relay" AndAlso command Like "w[1-8][01]" Then
                    card.Bits(Val(command(1)) - 1) = command(2)
                End If
            Case "analog"
                If command = "ra2" Then reply = New String(card.Text)
            Case "segment"
                If command = "rca" Then
                    reply = New String(card.Bits, 0, 4)
                ElseIf command Like "wca????" Then
                    command.CopyTo(3, card.Bits, 0, 4)
                ElseIf command Like "wka[01][01][01][01]" Then
                    command.CopyTo(3, card.Bits, 4, 4)
                ElseIf command Like "wk[1-4][01]" Then
                    card.Bits(3 + Val(command(2))) = command(3)
                End If
            Case "lcd"
                If command = "ra" Then
                    reply = New String(card.Text)
                ElseIf command = "wc" Then
                    card.Text = Space(32).ToCharArray()
                ElseIf command = "w1" Or command = "w2" Then
                    card.Line = Val(command(1))
                    card.Column = 0
                ElseIf command = "wd" And card.Line > 0 Then
                    data = card
                ElseIf command Like "wl#" Then
                    card.Light = command(2)
                End If
        End Select
        If reply IsNot Nothing Then port.Write(reply)
        Console.WriteLine("<ESC>" & frame & "<CR> " & card.Kind & If(reply Is Nothing, "", " answers """ & reply & """") & " -> " & card.ToString())
        Return data
    End Function

End Module
