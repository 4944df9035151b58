Imports Xunit

''' <summary>Commands to the cards, read from the far end of the port.</summary>
<Collection("Port")>
Public Class CardTests

    Private Shared ReadOnly Lime As Drawing.Color = Drawing.Color.Lime
    Private Shared ReadOnly Red As Drawing.Color = Drawing.Color.Red
    Private Shared ReadOnly Esc As String = Chr(27)

    Private Shared Function Lines(ByVal first As String, ByVal second As String) As String
        Dim text = Rig.Frame("8"c, "wc") & Rig.Frame("8"c, "w1") & Rig.Frame("8"c, "wd")
        ' An empty first line adds neither text nor Esc, so the "w2" frame straight after the
        ' first "wd" ends that run. Lines("", "World") still begins with the wc, w1 and wd frames.
        If first <> "" Then text &= first & Esc
        Return text & Rig.Frame("8"c, "w2") & Rig.Frame("8"c, "wd") & second & Esc
    End Function

    <Fact>
    Public Sub RelayButtonsSwitchTheirOutput()
        Using rig As New Rig
            Dim f = rig.Form
            rig.Pick(f.TabPage1, f.AddressNumeric1, f.AddressOK1, 1)
            ' A reply of all "0" shows every relay as Lime, so the third lamp starts off before
            ' its button is pressed.
            Assert.True(rig.Answer("00000000", Function() f.SPanel3.BackColor = Lime))
            f.CButton3.PerformClick()
            ' The third button of card 1 sends "w" + relay number + state, and Red marks the
            ' switched-on relay. The second click sends "w30" and turns the lamp back to Lime.
            Assert.Equal(Rig.Frame("1"c, "w31"), rig.Sent())
            Assert.Equal(Red, f.SPanel3.BackColor)
            f.CButton3.PerformClick()
            Assert.Equal(Rig.Frame("1"c, "w30"), rig.Sent())
            Assert.Equal(Lime, f.SPanel3.BackColor)
            ' CButton11 is the third button on the second tab, so the same relay number goes out
            ' with address "2".
            rig.Pick(f.TabPage2, f.AddressNumeric2, f.AddressOK2, 2)
            Assert.True(rig.Answer("00000000", Function() f.SPanel11.BackColor = Lime))
            f.CButton11.PerformClick()
            Assert.Equal(Rig.Frame("2"c, "w31"), rig.Sent())
        End Using
    End Sub

    <Fact>
    Public Sub RelayResetSwitchesAllOff()
        Using rig As New Rig
            Dim f = rig.Form
            rig.Pick(f.TabPage3, f.AddressNumeric3, f.AddressOK3, 3)
            f.ResetButton3.PerformClick()
            ' A single "wa" frame with eight "0"s switches all relays off at once, and every lamp
            ' of the card turns Lime without waiting for a reply.
            Assert.Equal(Rig.Frame("3"c, "wa00000000"), rig.Sent())
            For Each lamp In {f.SPanel17, f.SPanel18, f.SPanel19, f.SPanel20, f.SPanel21, f.SPanel22, f.SPanel23, f.SPanel24}
                Assert.Equal(Lime, lamp.BackColor)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub SegmentShowsTheChosenDigits()
        Using rig As New Rig
            Dim f = rig.Form
            rig.Pick(f.TabPage7, f.AddressNumeric7, f.AddressOK7, 7)
            ' Indexes 1, 2 and 4 pick digits 1, 2 and 4. DigitBox3 is left untouched and goes out
            ' as "-", giving "wca12-4".
            f.DigitBox1.SelectedIndex = 1
            f.DigitBox2.SelectedIndex = 2
            f.DigitBox4.SelectedIndex = 4
            f.SetButton7a.PerformClick()
            Assert.Equal(Rig.Frame("7"c, "wca12-4"), rig.Sent())
        End Using
    End Sub

    <Fact>
    Public Sub SegmentShowsANumberRightAlignedWhileConnected()
        Using rig As New Rig
            Dim f = rig.Form
            rig.Pick(f.TabPage7, f.AddressNumeric7, f.AddressOK7, 7)
            ' Changing the number sends at once, right-aligned in four places: 42 becomes two
            ' spaces then "42".
            f.EnterNumeric7.Value = 42
            Assert.Equal(Rig.Frame("7"c, "wca  42"), rig.Sent())
            f.SetButton7b.PerformClick()
            Assert.Equal(Rig.Frame("7"c, "wca  42"), rig.Sent())
            f.CloseButton.PerformClick()
            ' Discards whatever the close sent, so the next check sees only what the value change
            ' produces.
            rig.Sent()
            f.EnterNumeric7.Value = 7
            ' Once closed, a value change sends nothing.
            Assert.Equal("", rig.Sent())
        End Using
    End Sub

    <Fact>
    Public Sub DecimalPointBoxSendsItsState()
        Using rig As New Rig
            Dim f = rig.Form
            rig.Pick(f.TabPage7, f.AddressNumeric7, f.AddressOK7, 7)
            f.DPBox3.Checked = True
            Assert.Equal(Rig.Frame("7"c, "wk31"), rig.Sent())
            f.DPBox3.Checked = False
            Assert.Equal(Rig.Frame("7"c, "wk30"), rig.Sent())
        End Using
    End Sub

    <Fact>
    Public Sub SegmentResetBlanksDigitsAndPoints()
        Using rig As New Rig
            Dim f = rig.Form
            rig.Pick(f.TabPage7, f.AddressNumeric7, f.AddressOK7, 7)
            f.DigitBox2.SelectedIndex = 5
            f.DPBox2.Checked = True
            ' Drains the frames from the digit and point changes so only the reset's output is
            ' compared.
            rig.Sent()
            f.ResetButton7.PerformClick()
            ' Only DPBox2 was ticked, so a single "wk20" frame appears, between the dashes and the
            ' "wka0000" that clears all four points.
            Assert.Equal(Rig.Frame("7"c, "wca----") & Rig.Frame("7"c, "wk20") & Rig.Frame("7"c, "wka0000"), rig.Sent())
            Assert.Equal({"-", "-", "-", "-"}, {f.DigitBox1.Text, f.DigitBox2.Text, f.DigitBox3.Text, f.DigitBox4.Text})
            Assert.False(f.DPBox1.Checked Or f.DPBox2.Checked Or f.DPBox3.Checked Or f.DPBox4.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub LcdSendsBothLinesAndSkipsAnEmptyFirst()
        Using rig As New Rig
            Dim f = rig.Form
            rig.Pick(f.TabPage8, f.AddressNumeric8, f.AddressOK8, 8)
            f.TextLine8a.Text = "Hello"
            f.TextLine8b.Text = "World"
            f.SetButton8.PerformClick()
            Assert.Equal(Lines("Hello", "World"), rig.Sent())
            f.TextLine8a.Text = ""
            f.SetButton8.PerformClick()
            Assert.Equal(Lines("", "World"), rig.Sent())
        End Using
    End Sub

    <Fact>
    Public Sub LcdCloseWhileALineIsSentStopsIt()
        Using rig As New Rig
            Dim f = rig.Form
            rig.Pick(f.TabPage8, f.AddressNumeric8, f.AddressOK8, 8)
            f.TextLine8a.Text = "Hello"
            ' Only the three setup frames are expected and "Hello" never appears, so the line text
            ' follows later and CloseButton stops it.
            f.SetButton8.PerformClick()
            f.CloseButton.PerformClick()
            Assert.Equal(Rig.Frame("8"c, "wc") & Rig.Frame("8"c, "w1") & Rig.Frame("8"c, "wd"), rig.Sent())
        End Using
    End Sub

    <Fact>
    Public Sub LcdClearEmptiesBothLines()
        Using rig As New Rig
            Dim f = rig.Form
            rig.Pick(f.TabPage8, f.AddressNumeric8, f.AddressOK8, 8)
            f.ResetButton8.PerformClick()
            Assert.Equal(Rig.Frame("8"c, "wc"), rig.Sent())
            Assert.Equal("", f.TextLine8a.Text & f.TextLine8b.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LcdBacklightOnOffAndLevel()
        Using rig As New Rig
            Dim f = rig.Form
            rig.Pick(f.TabPage8, f.AddressNumeric8, f.AddressOK8, 8)
            f.LightNumeric8.Value = 3
            Assert.Equal(Rig.Frame("8"c, "wl3"), rig.Sent())
            f.LightOnButton8.PerformClick()
            ' The on button resends the level held in LightNumeric8, here 3, and the off button
            ' sends level 0.
            Assert.Equal(Rig.Frame("8"c, "wl3"), rig.Sent())
            f.LightOffButton8.PerformClick()
            Assert.Equal(Rig.Frame("8"c, "wl0"), rig.Sent())
            f.CloseButton.PerformClick()
            f.LightNumeric8.Value = 5
            Assert.Equal("", rig.Sent())
        End Using
    End Sub

    <Fact>
    Public Sub LcdPresetsKeepAndSendTheirLines()
        Using rig As New Rig
            Dim f = rig.Form
            rig.Pick(f.TabPage8, f.AddressNumeric8, f.AddressOK8, 8)
            ' Stores the lines the form held before any edit. DispText1 shows both lines run
            ' together, as DispText2's "TwoLines" confirms.
            f.StoreButton1.PerformClick()
            f.TextLine8a.Text = "Two"
            f.TextLine8b.Text = "Lines"
            f.StoreButton2.PerformClick()
            Assert.Equal(" Klocki RS 485 www.shop.example", f.DispText1.Text)
            Assert.Equal("TwoLines", f.DispText2.Text)
            f.TextLine8a.Text = ""
            f.TextLine8b.Text = ""
            ' A preset's button copies its two stored lines back into the text boxes and sends
            ' them exactly as SetButton8 would.
            f.SetButton2.PerformClick()
            Assert.Equal("Two", f.TextLine8a.Text)
            Assert.Equal("Lines", f.TextLine8b.Text)
            Assert.Equal(Lines("Two", "Lines"), rig.Sent())
        End Using
    End Sub

End Class
