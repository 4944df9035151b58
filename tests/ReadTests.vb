Imports Xunit

''' <summary>Reads of a module: CheckState's request, and Timer1 routing the reply by card.</summary>
<Collection("Port")>
Public Class ReadTests

    Private Shared ReadOnly Lime As Drawing.Color = Drawing.Color.Lime
    Private Shared ReadOnly Red As Drawing.Color = Drawing.Color.Red
    ''' <summary>
    ''' Two 16-character lines, 32 characters in all, as an LCD module returns for "ra". Trailing
    ''' spaces are part of each line.
    ''' </summary>
    Private Const Lcd As String = "first line here second line too "

    <Fact>
    Public Sub AddressButtonReadsAndEnablesOnlyItsCard()
        Using rig As New Rig
            Dim f = rig.Form
            rig.Pick(f.TabPage2, f.AddressNumeric2, f.AddressOK2, 2)
            ' Picking the first tab with address 3 sends a read "ra" to module 3 and returns what
            ' was sent. It enables that tab's controls and disables those of the tab picked
            ' before.
            Assert.Equal(Rig.Frame("3"c, "ra"), rig.Pick(f.TabPage1, f.AddressNumeric1, f.AddressOK1, 3))
            Assert.True(f.GPanel1.Enabled And f.CheckButton1.Enabled And f.ResetButton1.Enabled)
            Assert.False(f.GPanel2.Enabled Or f.CheckButton2.Enabled Or f.ResetButton2.Enabled)
            f.AddressNumeric1.Value = 4
            ' Changing the address after the read disables the card again until the address is
            ' confirmed.
            Assert.False(f.GPanel1.Enabled Or f.CheckButton1.Enabled Or f.ResetButton1.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub RelayCheckShowsTheOutputs()
        Using rig As New Rig
            Dim f = rig.Form
            rig.Pick(f.TabPage2, f.AddressNumeric2, f.AddressOK2, 2)
            f.CheckButton2.PerformClick()
            Assert.Equal(Rig.Frame("2"c, "ra"), rig.Sent())
            ' Character 1 maps to the card's first lamp, SPanel9, and character 8 to SPanel16.
            ' "10000001" therefore turns those two Red and the six between Lime.
            Assert.True(rig.Answer("10000001", Function() f.SPanel16.BackColor = Red))
            Assert.Equal(Red, f.SPanel9.BackColor)
            For Each lamp In {f.SPanel10, f.SPanel11, f.SPanel12, f.SPanel13, f.SPanel14, f.SPanel15}
                Assert.Equal(Lime, lamp.BackColor)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub AutoCheckKeepsReadingTheInputsUntilUnticked()
        Using rig As New Rig
            Dim f = rig.Form
            rig.Pick(f.TabPage5, f.AddressNumeric5, f.AddressOK5, 5)
            f.AutoCheck5.Checked = True
            ' Ticking sends a read at once, and each shown reply is followed by another "ra".
            Assert.Equal(Rig.Frame("5"c, "ra"), rig.Sent())
            Assert.True(rig.Answer("01000000", Function() f.SPanel34.BackColor = Red))
            Assert.Equal(Rig.Frame("5"c, "ra"), rig.Sent())
            f.AutoCheck5.Checked = False
            ' A reply that arrives after unticking is still shown, but no new request follows it.
            Assert.True(rig.Answer("10000000", Function() f.SPanel33.BackColor = Red))
            Assert.Equal("", rig.Sent())
        End Using
    End Sub

    <Fact>
    Public Sub AnalogCheckFillsTheEightValues()
        Using rig As New Rig
            Dim f = rig.Form
            rig.Pick(f.TabPage6, f.AddressNumeric6, f.AddressOK6, 6)
            f.CheckButton6.PerformClick()
            Assert.Equal(Rig.Frame("6"c, "ra2"), rig.Sent())
            ' The 32 characters split into eight 4-character fields in order: 1.23, 2.50, 0.00,
            ' 3.30, 4.75, 0.12, 9.99, 5.00.
            Assert.True(rig.Answer("1.232.500.003.304.750.129.995.00", Function() f.SeeV8.Text = "5.00"))
            Assert.Equal({"1.23", "2.50", "0.00", "3.30", "4.75", "0.12", "9.99"},
                         {f.SeeV1.Text, f.SeeV2.Text, f.SeeV3.Text, f.SeeV4.Text, f.SeeV5.Text, f.SeeV6.Text, f.SeeV7.Text})
        End Using
    End Sub

    <Fact>
    Public Sub SegmentCheckShowsTheDigits()
        Using rig As New Rig
            Dim f = rig.Form
            rig.Pick(f.TabPage7, f.AddressNumeric7, f.AddressOK7, 7)
            f.CheckButton7.PerformClick()
            Assert.Equal(Rig.Frame("7"c, "rca"), rig.Sent())
            ' Each of the four reply characters goes to one digit box, left to right.
            Assert.True(rig.Answer("12-4", Function() f.DigitBox4.Text = "4"))
            Assert.Equal({"1", "2", "-"}, {f.DigitBox1.Text, f.DigitBox2.Text, f.DigitBox3.Text})
        End Using
    End Sub

    <Fact>
    Public Sub LcdCheckShowsBothLines()
        Using rig As New Rig
            Dim f = rig.Form
            rig.Pick(f.TabPage8, f.AddressNumeric8, f.AddressOK8, 8)
            f.CheckButton8.PerformClick()
            Assert.Equal(Rig.Frame("8"c, "ra"), rig.Sent())
            ' The first 16 characters fill TextLine8a and the next 16 fill TextLine8b, trailing
            ' spaces included.
            Assert.True(rig.Answer(Lcd, Function() f.TextLine8b.Text = "second line too "))
            Assert.Equal("first line here ", f.TextLine8a.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AReplyIsShownOnlyWhenWholeAndWhileConnected()
        Using rig As New Rig
            Dim f = rig.Form
            rig.Pick(f.TabPage1, f.AddressNumeric1, f.AddressOK1, 1)
            ' Four characters are fewer than the eight a relay reply needs, so the lamps stay
            ' Silver.
            Assert.False(rig.Answer("1111", Function() f.SPanel1.BackColor <> Drawing.Color.Silver))
            ' The earlier "1111" stays buffered and joins "1110" to make "11111110". Lamp 1 turns
            ' Red and lamp 8 Lime.
            Assert.True(rig.Answer("1110", Function() f.SPanel1.BackColor = Red))
            Assert.Equal(Lime, f.SPanel8.BackColor)
            f.CheckButton1.PerformClick()
            f.CloseButton.PerformClick()
            ' After closing, even a full reply to the pending read changes no lamp.
            Assert.False(rig.Answer("00000000", Function() f.SPanel1.BackColor <> Drawing.Color.Silver))
        End Using
    End Sub

End Class
