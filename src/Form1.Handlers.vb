' Handles the form's events to drive devices over a serial line: the user opens a port, confirms a
' device address on one tab, and that tab's buttons then write text commands to SerialPort1. Most
' writes here are built as ESC, the one-character address in Addr, a command code and CR. Form
' fields carry shared state: Control says whether the port was opened here and gates the
' ValueChanged writes, Mode and Addr record the last confirmed tab, and StatusLine, LineToSend,
' LineLength and TempCount carry an LCD text transfer across Timer2 ticks. The relay tabs keep
' each output's state only in a panel's color.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " First Tab "

  ''' <summary>
  ''' Runs once at load: fills the port list from the ports present at that moment, sizes
  ''' NumberArray to indices 0 to 3, and calls DisTab1 through DisTab8, the same calls
  ''' CloseButton_Click makes on disconnect.
  ''' </summary>
  Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    SerialPortBox.Items.AddRange(System.IO.Ports.SerialPort.GetPortNames())
    ' SendNumber and SetButton7a fill the four display positions.
    ReDim NumberArray(3)
    DisTab1()
    DisTab2()
    DisTab3()
    DisTab4()
    DisTab5()
    DisTab6()
    DisTab7()
    DisTab8()

  End Sub

  Private Sub ConnectButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConnectButton.Click

    ' Control is 1 only after a successful Open, so clicking again while connected does nothing.
    If Control = 0 Then

      ' With no port chosen, or a port that can't be opened, the program stays unconnected.
      Try

        SerialPort1.PortName = SerialPortBox.SelectedItem

        ' If the port is already open, Open is skipped and Control and TabControl1 are left as
        ' they were.
        If Not (SerialPort1.IsOpen = True) Then

          SerialPort1.Open()
          ' Control and TabControl1 change only after Open returns, so a failed Open leaves both
          ' unchanged.
          Control = 1
          TabControl1.Enabled = True

        End If

      Catch ex As Exception

        ' The exception message is the only report; the user can pick another port and click
        ' again.
        MsgBox(ex.Message)

      End Try

    End If

  End Sub

  Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click

    ' These run whether or not a port is currently open.
    DisTab1()
    DisTab2()
    DisTab3()
    DisTab4()
    DisTab5()
    DisTab6()
    DisTab7()
    DisTab8()

    ' Timer2 stops first, so no LCD character is written to the closed port. The port closes
    ' before Control returns to 0. From then on the ValueChanged handlers stop writing.
    Timer2.Stop()
    SerialPort1.Close()
    TabControl1.Enabled = False
    Control = 0

  End Sub

#End Region

#Region " AboutBox "

  Private Sub AboutButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutButton.Click

    ' Show opens the about box without blocking this form.
    AboutBox1.Show()

  End Sub

#End Region

#Region " Address Buttons "

  ''' <summary>
  ''' Confirms the address for the first relay tab. It calls DisTab for the seven other tabs,
  ''' enables this tab's panel and buttons, and records Mode 1. Addr is the spinner value as a
  ''' character: value 3 gives Chr(51), the character "3". Every tab builds its address this way.
  ''' CheckState then runs with the new Mode and Addr already set.
  ''' </summary>
  Private Sub AddressOK1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddressOK1.Click

    DisTab2()
    DisTab3()
    DisTab4()
    DisTab5()
    DisTab6()
    DisTab7()
    DisTab8()

    GPanel1.Enabled = True
    CheckButton1.Enabled = True
    ResetButton1.Enabled = True
    Mode = 1
    Addr = Chr(AddressNumeric1.Value + 48)

    CheckState()

  End Sub

  ''' <summary>
  ''' Same steps as AddressOK1_Click for the second tab, with Mode 2.
  ''' </summary>
  Private Sub AddressOK2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddressOK2.Click

    DisTab1()
    DisTab3()
    DisTab4()
    DisTab5()
    DisTab6()
    DisTab7()
    DisTab8()

    GPanel2.Enabled = True
    CheckButton2.Enabled = True
    ResetButton2.Enabled = True
    Mode = 2
    Addr = Chr(AddressNumeric2.Value + 48)

    CheckState()

  End Sub

  ''' <summary>
  ''' Same steps for the third tab, with Mode 3.
  ''' </summary>
  Private Sub AddressOK3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddressOK3.Click

    DisTab1()
    DisTab2()
    DisTab4()
    DisTab5()
    DisTab6()
    DisTab7()
    DisTab8()

    Gpanel3.Enabled = True
    CheckButton3.Enabled = True
    ResetButton3.Enabled = True
    Mode = 3
    Addr = Chr(AddressNumeric3.Value + 48)

    CheckState()

  End Sub

  ''' <summary>
  ''' Same steps for the fourth tab, with Mode 4.
  ''' </summary>
  Private Sub AddressOK4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddressOK4.Click

    DisTab1()
    DisTab2()
    DisTab3()
    DisTab5()
    DisTab6()
    DisTab7()
    DisTab8()

    Gpanel4.Enabled = True
    CheckButton4.Enabled = True
    ResetButton4.Enabled = True
    Mode = 4
    Addr = Chr(AddressNumeric4.Value + 48)

    CheckState()

  End Sub

  ''' <summary>
  ''' Tab 5 enables a check button and AutoCheck5 rather than a panel and a reset button.
  ''' </summary>
  Private Sub AddressOK5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddressOK5.Click

    DisTab1()
    DisTab2()
    DisTab3()
    DisTab4()
    DisTab6()
    DisTab7()
    DisTab8()

    CheckButton5.Enabled = True
    AutoCheck5.Enabled = True
    Mode = 5
    Addr = Chr(AddressNumeric5.Value + 48)

    CheckState()

  End Sub

  ''' <summary>
  ''' Tab 6 enables its panel and AutoCheck6 but no check button.
  ''' </summary>
  Private Sub AddressOK6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddressOK6.Click

    DisTab1()
    DisTab2()
    DisTab3()
    DisTab4()
    DisTab5()
    DisTab7()
    DisTab8()

    GPanel6.Enabled = True
    AutoCheck6.Enabled = True
    Mode = 6
    Addr = Chr(AddressNumeric6.Value + 48)

    CheckState()

  End Sub

  ''' <summary>
  ''' Tab 7 enables both of its panels, GPanel7a and GPanel7b, plus its check button.
  ''' </summary>
  Private Sub AddressOK7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddressOK7.Click

    DisTab1()
    DisTab2()
    DisTab3()
    DisTab4()
    DisTab5()
    DisTab6()
    DisTab8()

    GPanel7a.Enabled = True
    GPanel7b.Enabled = True
    CheckButton7.Enabled = True
    Mode = 7
    Addr = Chr(AddressNumeric7.Value + 48)

    CheckState()

  End Sub

  ''' <summary>
  ''' Tab 8 also enables TextLine8a and loads default text into both LCD lines. It sets Addr last
  ''' and does not call CheckState.
  ''' </summary>
  Private Sub AddressOK8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddressOK8.Click

    DisTab1()
    DisTab2()
    DisTab3()
    DisTab4()
    DisTab5()
    DisTab6()
    DisTab7()

    GPanel8a.Enabled = True
    GPanel8b.Enabled = True
    CheckButton8.Enabled = True
    TextLine8a.Enabled = True
    Mode = 8
    TextLine8a.Text = " Klocki RS 485 "
    TextLine8b.Text = "www.shop.example"
    Addr = Chr(AddressNumeric8.Value + 48)

  End Sub

#End Region

#Region " RELAY card "

  ''' <summary>
  ''' The panel color holds the output state. Lime is the color left after a reset, so a click turns
  ''' it Red and calls O1Set. Any other color, including whatever the panel starts with, takes the
  ''' reset branch and turns it Lime.
  ''' </summary>
  Private Sub CButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton1.Click

    If SPanel1.BackColor = Color.Lime Then
      SPanel1.BackColor = Color.Red
      O1Set()
    Else
      SPanel1.BackColor = Color.Lime
      O1Reset()
    End If

  End Sub

  Private Sub CButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton2.Click

    If SPanel2.BackColor = Color.Lime Then
      SPanel2.BackColor = Color.Red
      O2Set()
    Else
      SPanel2.BackColor = Color.Lime
      O2Reset()
    End If

  End Sub

  Private Sub CButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton3.Click

    If SPanel3.BackColor = Color.Lime Then
      SPanel3.BackColor = Color.Red
      O3Set()
    Else
      SPanel3.BackColor = Color.Lime
      O3Reset()
    End If

  End Sub

  Private Sub CButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton4.Click

    If SPanel4.BackColor = Color.Lime Then
      SPanel4.BackColor = Color.Red
      O4Set()
    Else
      SPanel4.BackColor = Color.Lime
      O4Reset()
    End If

  End Sub

  Private Sub CButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton5.Click

    If SPanel5.BackColor = Color.Lime Then
      SPanel5.BackColor = Color.Red
      O5Set()
    Else
      SPanel5.BackColor = Color.Lime
      O5Reset()
    End If

  End Sub

  Private Sub CButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton6.Click

    If SPanel6.BackColor = Color.Lime Then
      SPanel6.BackColor = Color.Red
      O6Set()
    Else
      SPanel6.BackColor = Color.Lime
      O6Reset()
    End If

  End Sub

  Private Sub CButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton7.Click

    If SPanel7.BackColor = Color.Lime Then
      SPanel7.BackColor = Color.Red
      O7Set()
    Else
      SPanel7.BackColor = Color.Lime
      O7Reset()
    End If

  End Sub

  Private Sub CButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton8.Click

    If SPanel8.BackColor = Color.Lime Then
      SPanel8.BackColor = Color.Red
      O8Set()
    Else
      SPanel8.BackColor = Color.Lime
      O8Reset()
    End If

  End Sub

  ''' <summary>
  ''' CButton9 to CButton16 reuse O1Set through O8Set. Button n drives output ((n - 1) Mod 8) + 1,
  ''' so CButton9 drives output 1 and CButton19 drives output 3.
  ''' </summary>
  Private Sub CButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton9.Click

    If SPanel9.BackColor = Color.Lime Then
      SPanel9.BackColor = Color.Red
      O1Set()
    Else
      SPanel9.BackColor = Color.Lime
      O1Reset()
    End If

  End Sub

  Private Sub CButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton10.Click

    If SPanel10.BackColor = Color.Lime Then
      SPanel10.BackColor = Color.Red
      O2Set()
    Else
      SPanel10.BackColor = Color.Lime
      O2Reset()
    End If

  End Sub

  Private Sub CButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton11.Click

    If SPanel11.BackColor = Color.Lime Then
      SPanel11.BackColor = Color.Red
      O3Set()
    Else
      SPanel11.BackColor = Color.Lime
      O3Reset()
    End If

  End Sub

  Private Sub CButton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton12.Click

    If SPanel12.BackColor = Color.Lime Then
      SPanel12.BackColor = Color.Red
      O4Set()
    Else
      SPanel12.BackColor = Color.Lime
      O4Reset()
    End If

  End Sub

  Private Sub CButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton13.Click

    If SPanel13.BackColor = Color.Lime Then
      SPanel13.BackColor = Color.Red
      O5Set()
    Else
      SPanel13.BackColor = Color.Lime
      O5Reset()
    End If

  End Sub

  Private Sub CButton14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton14.Click

    If SPanel14.BackColor = Color.Lime Then
      SPanel14.BackColor = Color.Red
      O6Set()
    Else
      SPanel14.BackColor = Color.Lime
      O6Reset()
    End If

  End Sub

  Private Sub CButton15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton15.Click

    If SPanel15.BackColor = Color.Lime Then
      SPanel15.BackColor = Color.Red
      O7Set()
    Else
      SPanel15.BackColor = Color.Lime
      O7Reset()
    End If

  End Sub

  Private Sub CButton16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton16.Click

    If SPanel16.BackColor = Color.Lime Then
      SPanel16.BackColor = Color.Red
      O8Set()
    Else
      SPanel16.BackColor = Color.Lime
      O8Reset()
    End If

  End Sub

  ''' <summary>
  ''' CButton17 to CButton24 start the third cycle over outputs 1 to 8.
  ''' </summary>
  Private Sub CButton17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton17.Click

    If SPanel17.BackColor = Color.Lime Then
      SPanel17.BackColor = Color.Red
      O1Set()
    Else
      SPanel17.BackColor = Color.Lime
      O1Reset()
    End If

  End Sub

  Private Sub CButton18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton18.Click

    If SPanel18.BackColor = Color.Lime Then
      SPanel18.BackColor = Color.Red
      O2Set()
    Else
      SPanel18.BackColor = Color.Lime
      O2Reset()
    End If

  End Sub

  Private Sub CButton19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton19.Click

    If SPanel19.BackColor = Color.Lime Then
      SPanel19.BackColor = Color.Red
      O3Set()
    Else
      SPanel19.BackColor = Color.Lime
      O3Reset()
    End If

  End Sub

  Private Sub CButton20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton20.Click

    If SPanel20.BackColor = Color.Lime Then
      SPanel20.BackColor = Color.Red
      O4Set()
    Else
      SPanel20.BackColor = Color.Lime
      O4Reset()
    End If

  End Sub

  Private Sub CButton21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton21.Click

    If SPanel21.BackColor = Color.Lime Then
      SPanel21.BackColor = Color.Red
      O5Set()
    Else
      SPanel21.BackColor = Color.Lime
      O5Reset()
    End If

  End Sub

  Private Sub CButton22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton22.Click

    If SPanel22.BackColor = Color.Lime Then
      SPanel22.BackColor = Color.Red
      O6Set()
    Else
      SPanel22.BackColor = Color.Lime
      O6Reset()
    End If

  End Sub

  Private Sub CButton23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton23.Click

    If SPanel23.BackColor = Color.Lime Then
      SPanel23.BackColor = Color.Red
      O7Set()
    Else
      SPanel23.BackColor = Color.Lime
      O7Reset()
    End If

  End Sub

  Private Sub CButton24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton24.Click

    If SPanel24.BackColor = Color.Lime Then
      SPanel24.BackColor = Color.Red
      O8Set()
    Else
      SPanel24.BackColor = Color.Lime
      O8Reset()
    End If

  End Sub

  ''' <summary>
  ''' CButton25 to CButton32 form the fourth cycle over outputs 1 to 8.
  ''' </summary>
  Private Sub CButton25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton25.Click

    If SPanel25.BackColor = Color.Lime Then
      SPanel25.BackColor = Color.Red
      O1Set()
    Else
      SPanel25.BackColor = Color.Lime
      O1Reset()
    End If

  End Sub

  Private Sub CButton26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton26.Click

    If SPanel26.BackColor = Color.Lime Then
      SPanel26.BackColor = Color.Red
      O2Set()
    Else
      SPanel26.BackColor = Color.Lime
      O2Reset()
    End If

  End Sub

  Private Sub CButton27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton27.Click

    If SPanel27.BackColor = Color.Lime Then
      SPanel27.BackColor = Color.Red
      O3Set()
    Else
      SPanel27.BackColor = Color.Lime
      O3Reset()
    End If

  End Sub

  Private Sub CButton28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton28.Click

    If SPanel28.BackColor = Color.Lime Then
      SPanel28.BackColor = Color.Red
      O4Set()
    Else
      SPanel28.BackColor = Color.Lime
      O4Reset()
    End If

  End Sub

  Private Sub CButton29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton29.Click

    If SPanel29.BackColor = Color.Lime Then
      SPanel29.BackColor = Color.Red
      O5Set()
    Else
      SPanel29.BackColor = Color.Lime
      O5Reset()
    End If

  End Sub

  Private Sub CButton30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton30.Click

    If SPanel30.BackColor = Color.Lime Then
      SPanel30.BackColor = Color.Red
      O6Set()
    Else
      SPanel30.BackColor = Color.Lime
      O6Reset()
    End If

  End Sub

  Private Sub CButton31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton31.Click

    If SPanel31.BackColor = Color.Lime Then
      SPanel31.BackColor = Color.Red
      O7Set()
    Else
      SPanel31.BackColor = Color.Lime
      O7Reset()
    End If

  End Sub

  Private Sub CButton32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton32.Click

    If SPanel32.BackColor = Color.Lime Then
      SPanel32.BackColor = Color.Red
      O8Set()
    Else
      SPanel32.BackColor = Color.Lime
      O8Reset()
    End If

  End Sub

#End Region

#Region " LCD wl card "

  Private Sub LightOnButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LightOnButton8.Click

    ' The level digit is built the same way as Addr: a LightNumeric8 value of 5 is sent as "wl5".
    SerialPort1.Write(ESC & Addr & "wl" & Chr(LightNumeric8.Value + 48) & CR)

  End Sub

  Private Sub LightOffButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LightOffButton8.Click

    ' Sends level 0 directly and leaves LightNumeric8 unchanged, so the spinner can still show the
    ' previous level.
    SerialPort1.Write(ESC & Addr & "wl0" & CR)

  End Sub

  Private Sub LightNumeric8_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LightNumeric8.ValueChanged

    ' ValueChanged can fire while no port is open, so the write waits on Control. Once connected,
    ' each change is sent at once: stepping the spinner from 2 to 5 sends three commands.
    If Control = 1 Then

      SerialPort1.Write(ESC & Addr & "wl" & Chr(LightNumeric8.Value + 48) & CR)

    End If

  End Sub

  Private Sub ResetButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetButton8.Click

    ' Only the boxes are cleared; the three stored slots keep their text.
    SerialPort1.Write(ESC & Addr & "wc" & CR)
    TextLine8a.Text = ""
    TextLine8b.Text = ""

  End Sub

  Private Sub StoreButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StoreButton1.Click

    ' Each of the three slots keeps both lines. DispText shows them joined with no separator, so
    ' "AB" and "CD" appear as "ABCD".
    Store1a = TextLine8a.Text
    Store1b = TextLine8b.Text
    DispText1.Text = Store1a & Store1b

  End Sub

  Private Sub StoreButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StoreButton2.Click

    Store2a = TextLine8a.Text
    Store2b = TextLine8b.Text
    DispText2.Text = Store2a & Store2b

  End Sub

  Private Sub StoreButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StoreButton3.Click

    Store3a = TextLine8a.Text
    Store3b = TextLine8b.Text
    DispText3.Text = Store3a & Store3b

  End Sub

  Private Sub SetButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetButton1.Click

    ' The slot is copied back into the boxes before DisplayLcd, because DisplayLcd reads the
    ' boxes. The recalled text is therefore what gets sent.
    TextLine8a.Text = Store1a
    TextLine8b.Text = Store1b
    ' DisplayLcd starts from the first line only when StatusLine is 1.
    StatusLine = 1
    DisplayLcd()

  End Sub

  Private Sub SetButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetButton2.Click

    TextLine8a.Text = Store2a
    TextLine8b.Text = Store2b
    StatusLine = 1
    DisplayLcd()

  End Sub

  Private Sub SetButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetButton3.Click

    TextLine8a.Text = Store3a
    TextLine8b.Text = Store3b
    StatusLine = 1
    DisplayLcd()

  End Sub

  Private Sub SetButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetButton8.Click

    StatusLine = 1
    DisplayLcd()

  End Sub

  ''' <summary>
  ''' Sends the two LCD lines as a small state machine. With StatusLine 1 it writes wc, w1 and wd,
  ''' then starts Timer2 to send line a. When that line ends, Timer2_Tick sets StatusLine to 2 and
  ''' calls back, which writes w2 and wd and starts the timer for line b. With StatusLine 2 only the
  ''' second block runs; with any other value nothing is sent.
  ''' </summary>
  Sub DisplayLcd()

    If StatusLine = 1 Then

      SerialPort1.Write(ESC & Addr & "wc" & CR)
      SerialPort1.Write(ESC & Addr & "w1" & CR)
      SerialPort1.Write(ESC & Addr & "wd" & CR)
      LineLength = TextLine8a.Text.Length

      If LineLength > 0 Then

        TempCount = 0
        ' LineToSend keeps the text as it is at this moment, so edits to the box while the timer
        ' runs do not change what is sent. LineLength was taken from the same text and must stay
        ' in step with it.
        LineToSend = TextLine8a.Text
        Timer2.Enabled = True
        Timer2.Start()

      Else

        ' An empty first line switches to 2 here, so the second If below sends line b in this same
        ' call; no tick will come to do it.
        StatusLine = 2

      End If

    End If

    If StatusLine = 2 Then

      SerialPort1.Write(ESC & Addr & "w2" & CR)
      SerialPort1.Write(ESC & Addr & "wd" & CR)
      LineLength = TextLine8b.Text.Length

      ' After an empty line b the timer never starts, and StatusLine stays 2 until a button sets
      ' it back to 1.
      If LineLength > 0 Then

        TempCount = 0
        LineToSend = TextLine8b.Text
        Timer2.Enabled = True
        Timer2.Start()

      End If

    End If

  End Sub

  ''' <summary>
  ''' Writes one character per tick from LineToSend. The timer is only started for a non-empty line,
  ''' so LineLength is at least 1 here. TempCount therefore reaches LineLength exactly, and
  ''' Substring never reads past the end.
  ''' </summary>
  Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

    SerialPort1.Write(LineToSend.Substring(TempCount, 1))
    TempCount = TempCount + 1

    ' With line "AB", LineLength is 2. The first tick writes "A" and TempCount becomes 1. The
    ' second writes "B", TempCount reaches 2, and this branch runs.
    If TempCount = LineLength Then

      ' A lone ESC follows the last character of each line.
      SerialPort1.Write(ESC)
      Timer2.Stop()
      ' Only the end of line a chains on to line b. At the end of line b StatusLine is already 2,
      ' so the transfer stops here.
      If StatusLine = 1 Then
        StatusLine = 2
        DisplayLcd()
      End If

    End If

  End Sub

#End Region

#Region " Iskra 7 seg a card "

  Private Sub SetButton7a_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetButton7a.Click

    ' The four box texts are placed after wca in box order with no separator. Boxes holding 1, 2,
    ' 3 and 4 give wca1234 between Addr and CR.
    NumberArray(0) = DigitBox1.Text
    NumberArray(1) = DigitBox2.Text
    NumberArray(2) = DigitBox3.Text
    NumberArray(3) = DigitBox4.Text

    SerialPort1.Write(ESC + Addr + "wca" + NumberArray(0) + NumberArray(1) + NumberArray(2) + NumberArray(3) + CR)

  End Sub

  Private Sub EnterNumeric7_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnterNumeric7.ValueChanged

    ' Guarded by Control like LightNumeric8, so a value change while unconnected sends nothing.
    If Control = 1 Then

      SendNumber()

    End If

  End Sub

#End Region

#Region " Iskra 7 seg b card "

  Private Sub SetButton7b_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetButton7b.Click

    ' No Control check here. TabControl1 is enabled only between a successful connect and
    ' CloseButton_Click, so this button can be clicked only while the port is open.
    SendNumber()

  End Sub

#End Region

End Class
