' Drives a serial-connected device from the form: button, checkbox and numeric-entry handlers
' build command strings framed as ESC + Addr + command + CR and write them to SerialPort1. Reads
' follow a fixed order: a handler sets Mode, CheckState clears the input buffer, sets the expected
' reply length and sends the request, and Timer1 then polls until that many bytes are waiting.
' Timer1_Tick reads the reply into the shared Serialbuffer and CharArray and hands it to the
' display routine chosen by Mode. It restarts the read while an auto checkbox is ticked. Changing
' an address value greys out and disables the matching group of controls.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends EnterNumeric7's value as four right-aligned characters. The text is reversed so index
    ''' 0 is always the last digit, each position is filled from the end, and a space pads it when
    ''' the number is shorter. Afterwards Serialbuffer is overwritten, and the four entries are
    ''' written in the same "wca" frame that ResetButton7_Click uses.
    ''' </summary>
    Public Sub SendNumber()
        Serialbuffer = EnterNumeric7.Value
        ' Worked example: 42 becomes "42", reversed to "24", so NumberArray(3) = "2" and
        ' NumberArray(2) = "4", entries 1 and 0 become spaces, and "  42" is sent. With more than
        ' four digits only the last four are used, since only indexes 0 to 3 of the reversed text
        ' are read.
        Serialbuffer = StrReverse(Serialbuffer)
        ' Index 0 needs no length check because the value always converts to at least one
        ' character, even for 0.
        NumberArray(3) = Serialbuffer.Substring(0, 1)

        ' Each further position is read only when the reversed text is long enough; otherwise a
        ' space keeps the field four characters wide.
        If Serialbuffer.Length > 1 Then

            NumberArray(2) = Serialbuffer.Substring(1, 1)

        Else

            NumberArray(2) = " "

        End If

        If Serialbuffer.Length > 2 Then

            NumberArray(1) = Serialbuffer.Substring(2, 1)

        Else

            NumberArray(1) = " "

        End If

        If Serialbuffer.Length > 3 Then

            NumberArray(0) = Serialbuffer.Substring(3, 1)

        Else

            NumberArray(0) = " "

        End If
        '------------------------ set empty
        Serialbuffer = 0

        '------------------------ Send ----------------------
        SerialPort1.Write(ESC + Addr + "wca" + NumberArray(0) + NumberArray(1) + NumberArray(2) + NumberArray(3) + CR)
    End Sub

    ''' <summary>
    ''' Sends the four "-" entries set just below, framed as SendNumber frames its digits.
    ''' </summary>
    Private Sub ResetButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetButton7.Click
        NumberArray(0) = "-"
        NumberArray(1) = "-"
        NumberArray(2) = "-"
        NumberArray(3) = "-"
        SerialPort1.Write(ESC + Addr + "wca" + NumberArray(0) + NumberArray(1) + NumberArray(2) + NumberArray(3) + CR)
        ' Index 10 is the same entry DisTab7 selects for every DigitBox, so both paths leave the
        ' four boxes on one shared starting choice.
        DigitBox1.SelectedIndex = 10
        DigitBox2.SelectedIndex = 10
        DigitBox3.SelectedIndex = 10
        DigitBox4.SelectedIndex = 10
        ' Unchecking a ticked DPBox raises its CheckedChanged handler, which sends its own "wk"
        ' command with state "0" before the "wka0000" write below. Boxes that are already clear
        ' raise nothing and send nothing.
        DPBox1.Checked = False
        DPBox2.Checked = False
        DPBox3.Checked = False
        DPBox4.Checked = False
        SerialPort1.Write(ESC + Addr + "wka0000" + CR)
    End Sub

    ''' <summary>
    ''' Each DPBox handler stores the box number in DPIndex and "1" or "0" in DPState, then calls
    ''' SendDP, which reads both shared fields, so they must be set before the call. Example:
    ''' ticking DPBox3 writes ESC + Addr + "wk31" + CR.
    ''' </summary>
    Private Sub DPBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DPBox1.CheckedChanged
        If DPBox1.Checked = True Then

            DPState = "1"

            DPIndex = "1"

        Else
            DPState = "0"
            DPIndex = "1"
        End If
        SendDP()
    End Sub

    Private Sub DPBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DPBox2.CheckedChanged


        ' Same pattern as DPBox1 with the test inverted: unchecked gives "0", checked gives "1",
        ' and the index is "2".
        If DPBox2.Checked = False Then

            DPState = "0"

            DPIndex = "2"

        Else
            DPState = "1"

            DPIndex = "2"
        End If
        SendDP()
    End Sub

    Private Sub DPBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DPBox3.CheckedChanged
        If DPBox3.Checked = False Then

            DPState = "0"

            DPIndex = "3"

        Else
            DPState = "1"

            DPIndex = "3"
        End If

        SendDP()
    End Sub

    Private Sub DPBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DPBox4.CheckedChanged
        If DPBox4.Checked = False Then

            DPState = "0"

            DPIndex = "4"
        Else
            DPState = "1"

            DPIndex = "4"
        End If
        SendDP()
    End Sub


    ''' <summary>
    ''' Sends whatever DPIndex and DPState currently hold. It takes no arguments, so calling it
    ''' without setting them first repeats the last box's values.
    ''' </summary>
    Public Sub SendDP()
        SerialPort1.Write(ESC + Addr + "wk" + DPIndex + DPState + CR)
    End Sub

    ''' <summary>
    ''' Paints SPanel1 to SPanel8 Lime locally, then calls ResetAll. The colours are not read back
    ''' from the device; a later Check read repaints them from the reply.
    ''' </summary>
    Private Sub ResetButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetButton1.Click
        SPanel1.BackColor = Color.Lime
        SPanel2.BackColor = Color.Lime
        SPanel3.BackColor = Color.Lime
        SPanel4.BackColor = Color.Lime
        SPanel5.BackColor = Color.Lime
        SPanel6.BackColor = Color.Lime
        SPanel7.BackColor = Color.Lime
        SPanel8.BackColor = Color.Lime
        ResetAll()

    End Sub

    Private Sub ResetButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetButton2.Click

        ' Same as ResetButton1 for SPanel9 to SPanel16. ResetAll sends the identical "wa00000000"
        ' command whichever group's button was pressed.
        SPanel9.BackColor = Color.Lime
        SPanel10.BackColor = Color.Lime
        SPanel11.BackColor = Color.Lime
        SPanel12.BackColor = Color.Lime
        SPanel13.BackColor = Color.Lime
        SPanel14.BackColor = Color.Lime
        SPanel15.BackColor = Color.Lime
        SPanel16.BackColor = Color.Lime
        ResetAll()

    End Sub

    Private Sub ResetButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetButton3.Click

        SPanel17.BackColor = Color.Lime
        SPanel18.BackColor = Color.Lime
        SPanel19.BackColor = Color.Lime
        SPanel20.BackColor = Color.Lime
        SPanel21.BackColor = Color.Lime
        SPanel22.BackColor = Color.Lime
        SPanel23.BackColor = Color.Lime
        SPanel24.BackColor = Color.Lime
        ResetAll()

    End Sub

    Private Sub ResetButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetButton4.Click

        SPanel25.BackColor = Color.Lime
        SPanel26.BackColor = Color.Lime
        SPanel27.BackColor = Color.Lime
        SPanel28.BackColor = Color.Lime
        SPanel29.BackColor = Color.Lime
        SPanel30.BackColor = Color.Lime
        SPanel31.BackColor = Color.Lime
        SPanel32.BackColor = Color.Lime
        ResetAll()


    End Sub

    Public Sub ResetAll()
        ' One shared command serves all four reset buttons; no group number is included in the
        ' frame.
        SerialPort1.Write(ESC + Addr + "wa00000000" + CR)
    End Sub
    Private Sub CheckButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckButton1.Click
        ' Every Check handler sets Mode before CheckState. CheckState chooses the reply length and
        ' request from Mode, and Timer1_Tick later routes the reply by it.
        Mode = 1
        CheckState()

    End Sub

    Private Sub CheckButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckButton2.Click
        Mode = 2
        CheckState()


    End Sub

    Private Sub CheckButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckButton3.Click
        Mode = 3
        CheckState()

    End Sub

    Private Sub CheckButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckButton4.Click
        Mode = 4
        CheckState()
    End Sub

    Private Sub CheckButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckButton5.Click
        ' Unticking AutoCheck5 first ends any repeating read, because Timer1_Tick restarts
        ' CheckState only while the box is ticked. Its CheckedChanged handler ignores a change to
        ' unticked, so this button gives exactly one read.
        AutoCheck5.Checked = False
        Mode = 5
        CheckState()
    End Sub

    Private Sub AutoCheck5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoCheck5.CheckedChanged
        ' Ticking starts the first read. Timer1_Tick then calls CheckState again after each reply
        ' while the box stays ticked, so unticking it is what stops the loop.
        If AutoCheck5.Checked Then

            Mode = 5
            CheckState()

        End If
    End Sub

    Private Sub CheckButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckButton6.Click
        ' Same single-read behaviour as CheckButton5, for Mode 6 and AutoCheck6.
        AutoCheck6.Checked = False
        Mode = 6
        CheckState()
    End Sub

    Private Sub AutoCheck6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoCheck6.CheckedChanged
        If AutoCheck6.Checked = True Then
            Mode = 6
            CheckState()
        End If
    End Sub

    Private Sub CheckButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckButton7.Click
        Mode = 7
        CheckState()
    End Sub

    Private Sub CheckButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckButton8.Click
        Mode = 8
        CheckState()

    End Sub

    Public Sub CheckState()

        ' Dropping any bytes already waiting makes the count checked in Timer1_Tick refer only to
        ' the reply to this request.
        SerialPort1.DiscardInBuffer()

        If Mode < 6 Then
            ' ReceivedBytesThreshold doubles as the expected reply length: 8 characters for modes
            ' 1 to 5 (one per indicator), 32 for modes 6 and 8, and 4 for mode 7. Timer1_Tick
            ' waits until that many bytes have arrived.
            SerialPort1.ReceivedBytesThreshold = 8
        ElseIf Mode = 6 Or Mode = 8 Then
            SerialPort1.ReceivedBytesThreshold = 32
        ElseIf Mode = 7 Then
            SerialPort1.ReceivedBytesThreshold = 4
        End If

        ' Modes 1 to 5 and 8 share the "ra" request and differ only in how Timer1_Tick shows the
        ' reply; mode 6 sends "ra2" and mode 7 sends "rca".
        If Mode < 6 Or Mode = 8 Then
            SerialPort1.Write(ESC + Addr + "ra" + CR)
        ElseIf Mode = 6 Then
            SerialPort1.Write(ESC + Addr + "ra2" + CR)
        ElseIf Mode = 7 Then
            SerialPort1.Write(ESC + Addr + "rca" + CR)
        End If

        ' Polling starts after the request is written. The timer runs until Timer1_Tick sees a
        ' full reply or finds Control at 0.
        Timer1.Enabled = True
        Timer1.Start()

    End Sub

    ''' <summary>
    ''' Waits until the reply that CheckState asked for has arrived in full, then routes it by Mode.
    ''' While AutoCheck5 or AutoCheck6 is ticked, that card is read again.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' When Control is 0 the timer stops and no reply is read. The request's bytes stay in the
        ' input buffer until the next CheckState discards them.
        If Control = 0 Then
            Timer1.Stop()
            Exit Sub
        End If
        ' Too few bytes so far: the timer keeps running and the check repeats on the next tick.
        If SerialPort1.BytesToRead < SerialPort1.ReceivedBytesThreshold Then Exit Sub
        ' Stopping before handling the reply lets the auto cases below restart the cycle through
        ' CheckState without two polls overlapping.
        Timer1.Stop()
        ' ReadExisting takes everything waiting, which is at least the threshold count. CharArray
        ' holds the same text split into characters for SeeState1 to SeeState5 and for case 7.
        Serialbuffer = SerialPort1.ReadExisting()
        CharArray = Serialbuffer.ToCharArray()
        Select Case Mode
            Case 1
                SeeState1()
            Case 2
                SeeState2()
            Case 3
                SeeState3()
            Case 4
                SeeState4()
            Case 5
                SeeState5()
                If AutoCheck5.Checked Then CheckState()
            Case 6
                SeeState6()
                If AutoCheck6.Checked Then CheckState()
            Case 7
                ' Mode 7's 4-byte reply fills the four DigitBoxes in order, with the first
                ' character going into DigitBox1.
                DigitBox1.Text = CharArray(0)
                DigitBox2.Text = CharArray(1)
                DigitBox3.Text = CharArray(2)
                DigitBox4.Text = CharArray(3)
            Case 8
                ' The 32-character reply is split into two halves of 16. SeeState6 splits a reply
                ' of the same length into eight 4-character fields instead.
                TextLine8a.Text = Serialbuffer.Substring(0, 16)
                TextLine8b.Text = Serialbuffer.Substring(16, 16)
        End Select
    End Sub

    ''' <summary>
    ''' Changing any address value disables and greys the matching group through its DisTab routine;
    ''' these handlers only disable.
    ''' </summary>
    Private Sub AddressNumeric1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddressNumeric1.ValueChanged
        DisTab1()
    End Sub

    Private Sub AddressNumeric2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddressNumeric2.ValueChanged
        DisTab2()
    End Sub

    Private Sub AddressNumeric3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddressNumeric3.ValueChanged
        DisTab3()
    End Sub

    Private Sub AddressNumeric4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddressNumeric4.ValueChanged
        DisTab4()
    End Sub

    Private Sub AddressNumeric5_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddressNumeric5.ValueChanged
        DisTab5()
    End Sub

    Private Sub AddressNumeric6_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddressNumeric6.ValueChanged
        DisTab6()
    End Sub

    Private Sub AddressNumeric7_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddressNumeric7.ValueChanged
        DisTab7()
    End Sub

    Private Sub AddressNumeric8_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddressNumeric8.ValueChanged
        DisTab8()
    End Sub

    ''' <summary>
    ''' Disables the group's panel and both buttons and paints SPanel1 to SPanel8 Silver. Silver is
    ''' neither Red nor Lime, the only two colours SeeState1 and ResetButton1 assign.
    ''' </summary>
    Public Sub DisTab1()
        GPanel1.Enabled = False
        CheckButton1.Enabled = False
        ResetButton1.Enabled = False
        SPanel1.BackColor = Color.Silver
        SPanel2.BackColor = Color.Silver
        SPanel3.BackColor = Color.Silver
        SPanel4.BackColor = Color.Silver
        SPanel5.BackColor = Color.Silver
        SPanel6.BackColor = Color.Silver
        SPanel7.BackColor = Color.Silver
        SPanel8.BackColor = Color.Silver
    End Sub

    ''' <summary>
    ''' Same as DisTab1 for the second group, SPanel9 to SPanel16.
    ''' </summary>
    Public Sub DisTab2()
        GPanel2.Enabled = False
        CheckButton2.Enabled = False
        ResetButton2.Enabled = False
        SPanel9.BackColor = Color.Silver
        SPanel10.BackColor = Color.Silver
        SPanel11.BackColor = Color.Silver
        SPanel12.BackColor = Color.Silver
        SPanel13.BackColor = Color.Silver
        SPanel14.BackColor = Color.Silver
        SPanel15.BackColor = Color.Silver
        SPanel16.BackColor = Color.Silver
    End Sub

    Public Sub DisTab3()
        Gpanel3.Enabled = False
        CheckButton3.Enabled = False
        ResetButton3.Enabled = False
        SPanel17.BackColor = Color.Silver
        SPanel18.BackColor = Color.Silver
        SPanel19.BackColor = Color.Silver
        SPanel20.BackColor = Color.Silver
        SPanel21.BackColor = Color.Silver
        SPanel22.BackColor = Color.Silver
        SPanel23.BackColor = Color.Silver
        SPanel24.BackColor = Color.Silver
    End Sub

    Public Sub DisTab4()
        Gpanel4.Enabled = False
        CheckButton4.Enabled = False
        ResetButton4.Enabled = False
        SPanel25.BackColor = Color.Silver
        SPanel26.BackColor = Color.Silver
        SPanel27.BackColor = Color.Silver
        SPanel28.BackColor = Color.Silver
        SPanel29.BackColor = Color.Silver
        SPanel30.BackColor = Color.Silver
        SPanel31.BackColor = Color.Silver
        SPanel32.BackColor = Color.Silver
    End Sub

    ''' <summary>
    ''' Unticking AutoCheck5 before disabling it stops the repeating read in Timer1_Tick. This group
    ''' has no panel to disable, only the button and the checkbox.
    ''' </summary>
    Public Sub DisTab5()
        CheckButton5.Enabled = False
        AutoCheck5.Checked = False
        AutoCheck5.Enabled = False
        SPanel33.BackColor = Color.Silver
        SPanel34.BackColor = Color.Silver
        SPanel35.BackColor = Color.Silver
        SPanel36.BackColor = Color.Silver
        SPanel37.BackColor = Color.Silver
        SPanel38.BackColor = Color.Silver
        SPanel39.BackColor = Color.Silver
        SPanel40.BackColor = Color.Silver
    End Sub

    Public Sub DisTab6()
        ' Ends mode 6 auto reading the same way. It then puts the "_.__" placeholder in the eight
        ' SeeV fields that SeeState6 fills.
        GPanel6.Enabled = False
        AutoCheck6.Checked = False
        AutoCheck6.Enabled = False
        SeeV1.Text = "_.__"
        SeeV2.Text = "_.__"
        SeeV3.Text = "_.__"
        SeeV4.Text = "_.__"
        SeeV5.Text = "_.__"
        SeeV6.Text = "_.__"
        SeeV7.Text = "_.__"
        SeeV8.Text = "_.__"

    End Sub

    Public Sub DisTab7()
        ' Sets the digit choices to index 10, as ResetButton7 does, and zeroes EnterNumeric7;
        ' through SendNumber a value of 0 would go out as "   0".
        DigitBox1.SelectedIndex = 10
        DigitBox2.SelectedIndex = 10
        DigitBox3.SelectedIndex = 10
        DigitBox4.SelectedIndex = 10
        EnterNumeric7.Value = 0
        GPanel7a.Enabled = False
        GPanel7b.Enabled = False
        CheckButton7.Enabled = False
    End Sub

    Public Sub DisTab8()
        ' Disables the mode 8 panels, the CheckButton8 button and the first text line.
        GPanel8a.Enabled = False
        GPanel8b.Enabled = False
        CheckButton8.Enabled = False
        TextLine8a.Enabled = False
    End Sub

    Public Sub O1Set()
        ' Each O<n>Set writes "w" followed by the output number and "1", and the matching
        ' O<n>Reset writes the same with "0". For example, O3Set sends ESC + Addr + "w31" + CR.
        SerialPort1.Write(ESC + Addr + "w11" + CR)
    End Sub

    Public Sub O1Reset()
        SerialPort1.Write(ESC + Addr + "w10" + CR)
    End Sub

    '-----------
    Public Sub O2Set()
        SerialPort1.Write(ESC + Addr + "w21" + CR)

    End Sub

    Public Sub O2Reset()

        SerialPort1.Write(ESC + Addr + "w20" + CR)


    End Sub
    '------------


    Public Sub O3Set()
        SerialPort1.Write(ESC + Addr + "w31" + CR)
    End Sub

    Public Sub O3Reset()
        SerialPort1.Write(ESC + Addr + "w30" + CR)
    End Sub

    '------------
    Public Sub O4Set()
        SerialPort1.Write(ESC + Addr + "w41" + CR)
    End Sub
    Public Sub O4Reset()
        SerialPort1.Write(ESC + Addr + "w40" + CR)
    End Sub

    '-------------

    Public Sub O5Set()
        SerialPort1.Write(ESC + Addr + "w51" + CR)
    End Sub
    Public Sub O5Reset()

        SerialPort1.Write(ESC + Addr + "w50" + CR)


    End Sub

    '-------------------

    Public Sub O6Set()

        SerialPort1.Write(ESC + Addr + "w61" + CR)
    End Sub
    Public Sub O6Reset()
        SerialPort1.Write(ESC + Addr + "w60" + CR)


    End Sub

    '-------------------
    Public Sub O7Set()
        SerialPort1.Write(ESC + Addr + "w71" + CR)

    End Sub
    Public Sub O7Reset()

        SerialPort1.Write(ESC + Addr + "w70" + CR)

    End Sub

    Public Sub O8Set()
        ' The last pair, output 8, follows the same framing: "w81" to set and "w80" to reset.
        SerialPort1.Write(ESC + Addr + "w81" + CR)

    End Sub
    Public Sub O8Reset()
        SerialPort1.Write(ESC + Addr + "w80" + CR)


    End Sub

    Public Sub SeeState1()
        ' Maps the eight characters of a mode 1 reply to SPanel1 to SPanel8 by position. "1"
        ' paints Red, and any other character, including "0", paints Lime. Example: "10000001"
        ' turns SPanel1 and SPanel8 Red and the rest Lime. Eight characters are present because
        ' CheckState set an 8-byte wait for modes 1 to 5.
        If CharArray(0) = "1" Then
            SPanel1.BackColor = Color.Red
        Else
            SPanel1.BackColor = Color.Lime
        End If
        If CharArray(1) = "1" Then
            SPanel2.BackColor = Color.Red
        Else
            SPanel2.BackColor = Color.Lime
        End If
        If CharArray(2) = "1" Then
            SPanel3.BackColor = Color.Red
        Else
            SPanel3.BackColor = Color.Lime
        End If
        If CharArray(3) = "1" Then
            SPanel4.BackColor = Color.Red
        Else
            SPanel4.BackColor = Color.Lime
        End If
        If CharArray(4) = "1" Then
            SPanel5.BackColor = Color.Red
        Else
            SPanel5.BackColor = Color.Lime
        End If
        If CharArray(5) = "1" Then
            SPanel6.BackColor = Color.Red
        Else
            SPanel6.BackColor = Color.Lime
        End If
        If CharArray(6) = "1" Then
            SPanel7.BackColor = Color.Red
        Else
            SPanel7.BackColor = Color.Lime
        End If
        If CharArray(7) = "1" Then
            SPanel8.BackColor = Color.Red
        Else
            SPanel8.BackColor = Color.Lime
        End If

    End Sub

    Public Sub SeeState2()
        ' Same rule as SeeState1, shifted by eight panels: CharArray(0) drives SPanel9 and
        ' CharArray(7) drives SPanel16.
        If CharArray(0) = "1" Then
            SPanel9.BackColor = Color.Red
        Else
            SPanel9.BackColor = Color.Lime
        End If
        If CharArray(1) = "1" Then
            SPanel10.BackColor = Color.Red
        Else
            SPanel10.BackColor = Color.Lime
        End If
        If CharArray(2) = "1" Then
            SPanel11.BackColor = Color.Red
        Else
            SPanel11.BackColor = Color.Lime
        End If
        If CharArray(3) = "1" Then
            SPanel12.BackColor = Color.Red
        Else
            SPanel12.BackColor = Color.Lime
        End If
        If CharArray(4) = "1" Then
            SPanel13.BackColor = Color.Red
        Else
            SPanel13.BackColor = Color.Lime
        End If
        If CharArray(5) = "1" Then
            SPanel14.BackColor = Color.Red
        Else
            SPanel14.BackColor = Color.Lime
        End If
        If CharArray(6) = "1" Then
            SPanel15.BackColor = Color.Red
        Else
            SPanel15.BackColor = Color.Lime
        End If
        If CharArray(7) = "1" Then
            SPanel16.BackColor = Color.Red
        Else
            SPanel16.BackColor = Color.Lime
        End If

    End Sub

    Public Sub SeeState3()
        ' Same rule for SPanel17 to SPanel24.
        If CharArray(0) = "1" Then
            SPanel17.BackColor = Color.Red
        Else
            SPanel17.BackColor = Color.Lime
        End If
        If CharArray(1) = "1" Then
            SPanel18.BackColor = Color.Red
        Else
            SPanel18.BackColor = Color.Lime
        End If
        If CharArray(2) = "1" Then
            SPanel19.BackColor = Color.Red
        Else
            SPanel19.BackColor = Color.Lime
        End If
        If CharArray(3) = "1" Then
            SPanel20.BackColor = Color.Red
        Else
            SPanel20.BackColor = Color.Lime
        End If
        If CharArray(4) = "1" Then
            SPanel21.BackColor = Color.Red
        Else
            SPanel21.BackColor = Color.Lime
        End If
        If CharArray(5) = "1" Then
            SPanel22.BackColor = Color.Red
        Else
            SPanel22.BackColor = Color.Lime
        End If
        If CharArray(6) = "1" Then
            SPanel23.BackColor = Color.Red
        Else
            SPanel23.BackColor = Color.Lime
        End If
        If CharArray(7) = "1" Then
            SPanel24.BackColor = Color.Red
        Else
            SPanel24.BackColor = Color.Lime
        End If
    End Sub

    Public Sub SeeState4()
        ' Same rule for SPanel25 to SPanel32.
        If CharArray(0) = "1" Then
            SPanel25.BackColor = Color.Red
        Else
            SPanel25.BackColor = Color.Lime
        End If
        If CharArray(1) = "1" Then
            SPanel26.BackColor = Color.Red
        Else
            SPanel26.BackColor = Color.Lime
        End If
        If CharArray(2) = "1" Then
            SPanel27.BackColor = Color.Red
        Else
            SPanel27.BackColor = Color.Lime
        End If
        If CharArray(3) = "1" Then
            SPanel28.BackColor = Color.Red
        Else
            SPanel28.BackColor = Color.Lime
        End If
        If CharArray(4) = "1" Then
            SPanel29.BackColor = Color.Red
        Else
            SPanel29.BackColor = Color.Lime
        End If
        If CharArray(5) = "1" Then
            SPanel30.BackColor = Color.Red
        Else
            SPanel30.BackColor = Color.Lime
        End If
        If CharArray(6) = "1" Then
            SPanel31.BackColor = Color.Red
        Else
            SPanel31.BackColor = Color.Lime
        End If
        If CharArray(7) = "1" Then
            SPanel32.BackColor = Color.Red
        Else
            SPanel32.BackColor = Color.Lime
        End If
    End Sub

    Public Sub SeeState5()
        ' Same rule for SPanel33 to SPanel40. Timer1_Tick calls this before deciding whether
        ' AutoCheck5 restarts the read, so each auto cycle repaints once.
        If CharArray(0) = "1" Then
            SPanel33.BackColor = Color.Red
        Else
            SPanel33.BackColor = Color.Lime
        End If
        If CharArray(1) = "1" Then
            SPanel34.BackColor = Color.Red
        Else
            SPanel34.BackColor = Color.Lime
        End If
        If CharArray(2) = "1" Then
            SPanel35.BackColor = Color.Red
        Else
            SPanel35.BackColor = Color.Lime
        End If
        If CharArray(3) = "1" Then
            SPanel36.BackColor = Color.Red
        Else
            SPanel36.BackColor = Color.Lime
        End If
        If CharArray(4) = "1" Then
            SPanel37.BackColor = Color.Red
        Else
            SPanel37.BackColor = Color.Lime
        End If
        If CharArray(5) = "1" Then
            SPanel38.BackColor = Color.Red
        Else
            SPanel38.BackColor = Color.Lime
        End If
        If CharArray(6) = "1" Then
            SPanel39.BackColor = Color.Red
        Else
            SPanel39.BackColor = Color.Lime
        End If
        If CharArray(7) = "1" Then
            SPanel40.BackColor = Color.Red
        Else
            SPanel40.BackColor = Color.Lime
        End If
    End Sub

    Public Sub SeeState6()
        ' Splits the 32-character mode 6 reply into eight consecutive 4-character fields.
        ' Characters 0 to 3 go to SeeV1, 4 to 7 to SeeV2, and so on up to 28 to 31 for SeeV8, each
        ' replacing DisTab6's "_.__" placeholder.
        SeeV1.Text = Serialbuffer.Substring(0, 4)
        SeeV2.Text = Serialbuffer.Substring(4, 4)
        SeeV3.Text = Serialbuffer.Substring(8, 4)
        SeeV4.Text = Serialbuffer.Substring(12, 4)
        SeeV5.Text = Serialbuffer.Substring(16, 4)
        SeeV6.Text = Serialbuffer.Substring(20, 4)
        SeeV7.Text = Serialbuffer.Substring(24, 4)
        SeeV8.Text = Serialbuffer.Substring(28, 4)
    End Sub

End Class
