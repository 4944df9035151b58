Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.SerialPort1 = New CP_GARVIDEX531.ThresholdSerialPort(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.SerialPortBox = New System.Windows.Forms.ComboBox
        Me.ConnectButton = New System.Windows.Forms.Button
        Me.CloseButton = New System.Windows.Forms.Button
        Me.AboutButton = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.AddressNumeric1 = New System.Windows.Forms.NumericUpDown
        Me.AddressOK1 = New System.Windows.Forms.Button
        Me.CheckButton1 = New System.Windows.Forms.Button
        Me.ResetButton1 = New System.Windows.Forms.Button
        Me.GPanel1 = New System.Windows.Forms.Panel
        Me.CButton1 = New System.Windows.Forms.Button
        Me.SPanel1 = New System.Windows.Forms.Panel
        Me.CButton2 = New System.Windows.Forms.Button
        Me.SPanel2 = New System.Windows.Forms.Panel
        Me.CButton3 = New System.Windows.Forms.Button
        Me.SPanel3 = New System.Windows.Forms.Panel
        Me.CButton4 = New System.Windows.Forms.Button
        Me.SPanel4 = New System.Windows.Forms.Panel
        Me.CButton5 = New System.Windows.Forms.Button
        Me.SPanel5 = New System.Windows.Forms.Panel
        Me.CButton6 = New System.Windows.Forms.Button
        Me.SPanel6 = New System.Windows.Forms.Panel
        Me.CButton7 = New System.Windows.Forms.Button
        Me.SPanel7 = New System.Windows.Forms.Panel
        Me.CButton8 = New System.Windows.Forms.Button
        Me.SPanel8 = New System.Windows.Forms.Panel
        Me.AddressNumeric2 = New System.Windows.Forms.NumericUpDown
        Me.AddressOK2 = New System.Windows.Forms.Button
        Me.CheckButton2 = New System.Windows.Forms.Button
        Me.ResetButton2 = New System.Windows.Forms.Button
        Me.GPanel2 = New System.Windows.Forms.Panel
        Me.CButton9 = New System.Windows.Forms.Button
        Me.SPanel9 = New System.Windows.Forms.Panel
        Me.CButton10 = New System.Windows.Forms.Button
        Me.SPanel10 = New System.Windows.Forms.Panel
        Me.CButton11 = New System.Windows.Forms.Button
        Me.SPanel11 = New System.Windows.Forms.Panel
        Me.CButton12 = New System.Windows.Forms.Button
        Me.SPanel12 = New System.Windows.Forms.Panel
        Me.CButton13 = New System.Windows.Forms.Button
        Me.SPanel13 = New System.Windows.Forms.Panel
        Me.CButton14 = New System.Windows.Forms.Button
        Me.SPanel14 = New System.Windows.Forms.Panel
        Me.CButton15 = New System.Windows.Forms.Button
        Me.SPanel15 = New System.Windows.Forms.Panel
        Me.CButton16 = New System.Windows.Forms.Button
        Me.SPanel16 = New System.Windows.Forms.Panel
        Me.AddressNumeric3 = New System.Windows.Forms.NumericUpDown
        Me.AddressOK3 = New System.Windows.Forms.Button
        Me.CheckButton3 = New System.Windows.Forms.Button
        Me.ResetButton3 = New System.Windows.Forms.Button
        Me.Gpanel3 = New System.Windows.Forms.Panel
        Me.CButton17 = New System.Windows.Forms.Button
        Me.SPanel17 = New System.Windows.Forms.Panel
        Me.CButton18 = New System.Windows.Forms.Button
        Me.SPanel18 = New System.Windows.Forms.Panel
        Me.CButton19 = New System.Windows.Forms.Button
        Me.SPanel19 = New System.Windows.Forms.Panel
        Me.CButton20 = New System.Windows.Forms.Button
        Me.SPanel20 = New System.Windows.Forms.Panel
        Me.CButton21 = New System.Windows.Forms.Button
        Me.SPanel21 = New System.Windows.Forms.Panel
        Me.CButton22 = New System.Windows.Forms.Button
        Me.SPanel22 = New System.Windows.Forms.Panel
        Me.CButton23 = New System.Windows.Forms.Button
        Me.SPanel23 = New System.Windows.Forms.Panel
        Me.CButton24 = New System.Windows.Forms.Button
        Me.SPanel24 = New System.Windows.Forms.Panel
        Me.AddressNumeric4 = New System.Windows.Forms.NumericUpDown
        Me.AddressOK4 = New System.Windows.Forms.Button
        Me.CheckButton4 = New System.Windows.Forms.Button
        Me.ResetButton4 = New System.Windows.Forms.Button
        Me.Gpanel4 = New System.Windows.Forms.Panel
        Me.CButton25 = New System.Windows.Forms.Button
        Me.SPanel25 = New System.Windows.Forms.Panel
        Me.CButton26 = New System.Windows.Forms.Button
        Me.SPanel26 = New System.Windows.Forms.Panel
        Me.CButton27 = New System.Windows.Forms.Button
        Me.SPanel27 = New System.Windows.Forms.Panel
        Me.CButton28 = New System.Windows.Forms.Button
        Me.SPanel28 = New System.Windows.Forms.Panel
        Me.CButton29 = New System.Windows.Forms.Button
        Me.SPanel29 = New System.Windows.Forms.Panel
        Me.CButton30 = New System.Windows.Forms.Button
        Me.SPanel30 = New System.Windows.Forms.Panel
        Me.CButton31 = New System.Windows.Forms.Button
        Me.SPanel31 = New System.Windows.Forms.Panel
        Me.CButton32 = New System.Windows.Forms.Button
        Me.SPanel32 = New System.Windows.Forms.Panel
        Me.AddressNumeric5 = New System.Windows.Forms.NumericUpDown
        Me.AddressOK5 = New System.Windows.Forms.Button
        Me.CheckButton5 = New System.Windows.Forms.Button
        Me.AutoCheck5 = New System.Windows.Forms.CheckBox
        Me.SPanel33 = New System.Windows.Forms.Panel
        Me.SPanel34 = New System.Windows.Forms.Panel
        Me.SPanel35 = New System.Windows.Forms.Panel
        Me.SPanel36 = New System.Windows.Forms.Panel
        Me.SPanel37 = New System.Windows.Forms.Panel
        Me.SPanel38 = New System.Windows.Forms.Panel
        Me.SPanel39 = New System.Windows.Forms.Panel
        Me.SPanel40 = New System.Windows.Forms.Panel
        Me.AddressNumeric6 = New System.Windows.Forms.NumericUpDown
        Me.AddressOK6 = New System.Windows.Forms.Button
        Me.AutoCheck6 = New System.Windows.Forms.CheckBox
        Me.GPanel6 = New System.Windows.Forms.Panel
        Me.CheckButton6 = New System.Windows.Forms.Button
        Me.SeeV1 = New System.Windows.Forms.TextBox
        Me.SeeV2 = New System.Windows.Forms.TextBox
        Me.SeeV3 = New System.Windows.Forms.TextBox
        Me.SeeV4 = New System.Windows.Forms.TextBox
        Me.SeeV5 = New System.Windows.Forms.TextBox
        Me.SeeV6 = New System.Windows.Forms.TextBox
        Me.SeeV7 = New System.Windows.Forms.TextBox
        Me.SeeV8 = New System.Windows.Forms.TextBox
        Me.AddressNumeric7 = New System.Windows.Forms.NumericUpDown
        Me.AddressOK7 = New System.Windows.Forms.Button
        Me.CheckButton7 = New System.Windows.Forms.Button
        Me.GPanel7a = New System.Windows.Forms.Panel
        Me.DigitBox1 = New System.Windows.Forms.ComboBox
        Me.DPBox1 = New System.Windows.Forms.CheckBox
        Me.DigitBox2 = New System.Windows.Forms.ComboBox
        Me.DPBox2 = New System.Windows.Forms.CheckBox
        Me.DigitBox3 = New System.Windows.Forms.ComboBox
        Me.DPBox3 = New System.Windows.Forms.CheckBox
        Me.DigitBox4 = New System.Windows.Forms.ComboBox
        Me.DPBox4 = New System.Windows.Forms.CheckBox
        Me.SetButton7a = New System.Windows.Forms.Button
        Me.ResetButton7 = New System.Windows.Forms.Button
        Me.GPanel7b = New System.Windows.Forms.Panel
        Me.EnterNumeric7 = New System.Windows.Forms.NumericUpDown
        Me.SetButton7b = New System.Windows.Forms.Button
        Me.AddressNumeric8 = New System.Windows.Forms.NumericUpDown
        Me.AddressOK8 = New System.Windows.Forms.Button
        Me.CheckButton8 = New System.Windows.Forms.Button
        Me.TextLine8a = New System.Windows.Forms.TextBox
        Me.GPanel8a = New System.Windows.Forms.Panel
        Me.LightLabel8 = New System.Windows.Forms.Label
        Me.LightNumeric8 = New System.Windows.Forms.NumericUpDown
        Me.LightOnButton8 = New System.Windows.Forms.Button
        Me.LightOffButton8 = New System.Windows.Forms.Button
        Me.GPanel8b = New System.Windows.Forms.Panel
        Me.TextLine8b = New System.Windows.Forms.TextBox
        Me.SetButton8 = New System.Windows.Forms.Button
        Me.ResetButton8 = New System.Windows.Forms.Button
        Me.StoreButton1 = New System.Windows.Forms.Button
        Me.SetButton1 = New System.Windows.Forms.Button
        Me.DispText1 = New System.Windows.Forms.TextBox
        Me.StoreButton2 = New System.Windows.Forms.Button
        Me.SetButton2 = New System.Windows.Forms.Button
        Me.DispText2 = New System.Windows.Forms.TextBox
        Me.StoreButton3 = New System.Windows.Forms.Button
        Me.SetButton3 = New System.Windows.Forms.Button
        Me.DispText3 = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'Timer1, Timer2
        '
        Me.Timer1.Interval = 50
        Me.Timer2.Interval = 20
        '
        'SerialPortBox
        '
        Me.SerialPortBox.Location = New System.Drawing.Point(12, 12)
        Me.SerialPortBox.Size = New System.Drawing.Size(150, 21)
        Me.SerialPortBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'ConnectButton
        '
        Me.ConnectButton.Location = New System.Drawing.Point(170, 10)
        Me.ConnectButton.Size = New System.Drawing.Size(75, 23)
        Me.ConnectButton.Text = "Connect"
        '
        'CloseButton
        '
        Me.CloseButton.Location = New System.Drawing.Point(251, 10)
        Me.CloseButton.Size = New System.Drawing.Size(75, 23)
        Me.CloseButton.Text = "Close"
        '
        'AboutButton
        '
        Me.AboutButton.Location = New System.Drawing.Point(453, 10)
        Me.AboutButton.Size = New System.Drawing.Size(75, 23)
        Me.AboutButton.Text = "About"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Location = New System.Drawing.Point(12, 45)
        Me.TabControl1.Size = New System.Drawing.Size(516, 330)
        Me.TabControl1.Enabled = False
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.AddressNumeric1)
        Me.TabPage1.Controls.Add(Me.AddressOK1)
        Me.TabPage1.Controls.Add(Me.CheckButton1)
        Me.TabPage1.Controls.Add(Me.ResetButton1)
        Me.TabPage1.Controls.Add(Me.GPanel1)
        Me.TabPage1.Text = "Relays 1"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.AddressNumeric2)
        Me.TabPage2.Controls.Add(Me.AddressOK2)
        Me.TabPage2.Controls.Add(Me.CheckButton2)
        Me.TabPage2.Controls.Add(Me.ResetButton2)
        Me.TabPage2.Controls.Add(Me.GPanel2)
        Me.TabPage2.Text = "Relays 2"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.AddressNumeric3)
        Me.TabPage3.Controls.Add(Me.AddressOK3)
        Me.TabPage3.Controls.Add(Me.CheckButton3)
        Me.TabPage3.Controls.Add(Me.ResetButton3)
        Me.TabPage3.Controls.Add(Me.Gpanel3)
        Me.TabPage3.Text = "Relays 3"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.AddressNumeric4)
        Me.TabPage4.Controls.Add(Me.AddressOK4)
        Me.TabPage4.Controls.Add(Me.CheckButton4)
        Me.TabPage4.Controls.Add(Me.ResetButton4)
        Me.TabPage4.Controls.Add(Me.Gpanel4)
        Me.TabPage4.Text = "Relays 4"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.AddressNumeric5)
        Me.TabPage5.Controls.Add(Me.AddressOK5)
        Me.TabPage5.Controls.Add(Me.CheckButton5)
        Me.TabPage5.Controls.Add(Me.AutoCheck5)
        Me.TabPage5.Controls.Add(Me.SPanel33)
        Me.TabPage5.Controls.Add(Me.SPanel34)
        Me.TabPage5.Controls.Add(Me.SPanel35)
        Me.TabPage5.Controls.Add(Me.SPanel36)
        Me.TabPage5.Controls.Add(Me.SPanel37)
        Me.TabPage5.Controls.Add(Me.SPanel38)
        Me.TabPage5.Controls.Add(Me.SPanel39)
        Me.TabPage5.Controls.Add(Me.SPanel40)
        Me.TabPage5.Text = "Inputs"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.AddressNumeric6)
        Me.TabPage6.Controls.Add(Me.AddressOK6)
        Me.TabPage6.Controls.Add(Me.AutoCheck6)
        Me.TabPage6.Controls.Add(Me.GPanel6)
        Me.TabPage6.Text = "Analog"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.AddressNumeric7)
        Me.TabPage7.Controls.Add(Me.AddressOK7)
        Me.TabPage7.Controls.Add(Me.CheckButton7)
        Me.TabPage7.Controls.Add(Me.GPanel7a)
        Me.TabPage7.Controls.Add(Me.GPanel7b)
        Me.TabPage7.Text = "7-segment"
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.AddressNumeric8)
        Me.TabPage8.Controls.Add(Me.AddressOK8)
        Me.TabPage8.Controls.Add(Me.CheckButton8)
        Me.TabPage8.Controls.Add(Me.TextLine8a)
        Me.TabPage8.Controls.Add(Me.GPanel8a)
        Me.TabPage8.Controls.Add(Me.GPanel8b)
        Me.TabPage8.Text = "LCD"
        '
        'AddressNumeric1
        '
        Me.AddressNumeric1.Location = New System.Drawing.Point(10, 12)
        Me.AddressNumeric1.Size = New System.Drawing.Size(50, 20)
        '
        'AddressOK1
        '
        Me.AddressOK1.Location = New System.Drawing.Point(66, 10)
        Me.AddressOK1.Size = New System.Drawing.Size(90, 23)
        Me.AddressOK1.Text = "Set address"
        '
        'CheckButton1
        '
        Me.CheckButton1.Location = New System.Drawing.Point(162, 10)
        Me.CheckButton1.Size = New System.Drawing.Size(100, 23)
        Me.CheckButton1.Text = "Check outputs"
        '
        'ResetButton1
        '
        Me.ResetButton1.Location = New System.Drawing.Point(268, 10)
        Me.ResetButton1.Size = New System.Drawing.Size(90, 23)
        Me.ResetButton1.Text = "All off"
        '
        'GPanel1
        '
        Me.GPanel1.Controls.Add(Me.CButton1)
        Me.GPanel1.Controls.Add(Me.SPanel1)
        Me.GPanel1.Controls.Add(Me.CButton2)
        Me.GPanel1.Controls.Add(Me.SPanel2)
        Me.GPanel1.Controls.Add(Me.CButton3)
        Me.GPanel1.Controls.Add(Me.SPanel3)
        Me.GPanel1.Controls.Add(Me.CButton4)
        Me.GPanel1.Controls.Add(Me.SPanel4)
        Me.GPanel1.Controls.Add(Me.CButton5)
        Me.GPanel1.Controls.Add(Me.SPanel5)
        Me.GPanel1.Controls.Add(Me.CButton6)
        Me.GPanel1.Controls.Add(Me.SPanel6)
        Me.GPanel1.Controls.Add(Me.CButton7)
        Me.GPanel1.Controls.Add(Me.SPanel7)
        Me.GPanel1.Controls.Add(Me.CButton8)
        Me.GPanel1.Controls.Add(Me.SPanel8)
        Me.GPanel1.Location = New System.Drawing.Point(10, 45)
        Me.GPanel1.Size = New System.Drawing.Size(420, 240)
        '
        'CButton1
        '
        Me.CButton1.Location = New System.Drawing.Point(10, 8)
        Me.CButton1.Size = New System.Drawing.Size(100, 23)
        Me.CButton1.Text = "Output 1"
        '
        'SPanel1
        '
        Me.SPanel1.Location = New System.Drawing.Point(120, 10)
        Me.SPanel1.Size = New System.Drawing.Size(20, 20)
        '
        'CButton2
        '
        Me.CButton2.Location = New System.Drawing.Point(10, 36)
        Me.CButton2.Size = New System.Drawing.Size(100, 23)
        Me.CButton2.Text = "Output 2"
        '
        'SPanel2
        '
        Me.SPanel2.Location = New System.Drawing.Point(120, 38)
        Me.SPanel2.Size = New System.Drawing.Size(20, 20)
        '
        'CButton3
        '
        Me.CButton3.Location = New System.Drawing.Point(10, 64)
        Me.CButton3.Size = New System.Drawing.Size(100, 23)
        Me.CButton3.Text = "Output 3"
        '
        'SPanel3
        '
        Me.SPanel3.Location = New System.Drawing.Point(120, 66)
        Me.SPanel3.Size = New System.Drawing.Size(20, 20)
        '
        'CButton4
        '
        Me.CButton4.Location = New System.Drawing.Point(10, 92)
        Me.CButton4.Size = New System.Drawing.Size(100, 23)
        Me.CButton4.Text = "Output 4"
        '
        'SPanel4
        '
        Me.SPanel4.Location = New System.Drawing.Point(120, 94)
        Me.SPanel4.Size = New System.Drawing.Size(20, 20)
        '
        'CButton5
        '
        Me.CButton5.Location = New System.Drawing.Point(10, 120)
        Me.CButton5.Size = New System.Drawing.Size(100, 23)
        Me.CButton5.Text = "Output 5"
        '
        'SPanel5
        '
        Me.SPanel5.Location = New System.Drawing.Point(120, 122)
        Me.SPanel5.Size = New System.Drawing.Size(20, 20)
        '
        'CButton6
        '
        Me.CButton6.Location = New System.Drawing.Point(10, 148)
        Me.CButton6.Size = New System.Drawing.Size(100, 23)
        Me.CButton6.Text = "Output 6"
        '
        'SPanel6
        '
        Me.SPanel6.Location = New System.Drawing.Point(120, 150)
        Me.SPanel6.Size = New System.Drawing.Size(20, 20)
        '
        'CButton7
        '
        Me.CButton7.Location = New System.Drawing.Point(10, 176)
        Me.CButton7.Size = New System.Drawing.Size(100, 23)
        Me.CButton7.Text = "Output 7"
        '
        'SPanel7
        '
        Me.SPanel7.Location = New System.Drawing.Point(120, 178)
        Me.SPanel7.Size = New System.Drawing.Size(20, 20)
        '
        'CButton8
        '
        Me.CButton8.Location = New System.Drawing.Point(10, 204)
        Me.CButton8.Size = New System.Drawing.Size(100, 23)
        Me.CButton8.Text = "Output 8"
        '
        'SPanel8
        '
        Me.SPanel8.Location = New System.Drawing.Point(120, 206)
        Me.SPanel8.Size = New System.Drawing.Size(20, 20)
        '
        'AddressNumeric2
        '
        Me.AddressNumeric2.Location = New System.Drawing.Point(10, 12)
        Me.AddressNumeric2.Size = New System.Drawing.Size(50, 20)
        '
        'AddressOK2
        '
        Me.AddressOK2.Location = New System.Drawing.Point(66, 10)
        Me.AddressOK2.Size = New System.Drawing.Size(90, 23)
        Me.AddressOK2.Text = "Set address"
        '
        'CheckButton2
        '
        Me.CheckButton2.Location = New System.Drawing.Point(162, 10)
        Me.CheckButton2.Size = New System.Drawing.Size(100, 23)
        Me.CheckButton2.Text = "Check outputs"
        '
        'ResetButton2
        '
        Me.ResetButton2.Location = New System.Drawing.Point(268, 10)
        Me.ResetButton2.Size = New System.Drawing.Size(90, 23)
        Me.ResetButton2.Text = "All off"
        '
        'GPanel2
        '
        Me.GPanel2.Controls.Add(Me.CButton9)
        Me.GPanel2.Controls.Add(Me.SPanel9)
        Me.GPanel2.Controls.Add(Me.CButton10)
        Me.GPanel2.Controls.Add(Me.SPanel10)
        Me.GPanel2.Controls.Add(Me.CButton11)
        Me.GPanel2.Controls.Add(Me.SPanel11)
        Me.GPanel2.Controls.Add(Me.CButton12)
        Me.GPanel2.Controls.Add(Me.SPanel12)
        Me.GPanel2.Controls.Add(Me.CButton13)
        Me.GPanel2.Controls.Add(Me.SPanel13)
        Me.GPanel2.Controls.Add(Me.CButton14)
        Me.GPanel2.Controls.Add(Me.SPanel14)
        Me.GPanel2.Controls.Add(Me.CButton15)
        Me.GPanel2.Controls.Add(Me.SPanel15)
        Me.GPanel2.Controls.Add(Me.CButton16)
        Me.GPanel2.Controls.Add(Me.SPanel16)
        Me.GPanel2.Location = New System.Drawing.Point(10, 45)
        Me.GPanel2.Size = New System.Drawing.Size(420, 240)
        '
        'CButton9
        '
        Me.CButton9.Location = New System.Drawing.Point(10, 8)
        Me.CButton9.Size = New System.Drawing.Size(100, 23)
        Me.CButton9.Text = "Output 1"
        '
        'SPanel9
        '
        Me.SPanel9.Location = New System.Drawing.Point(120, 10)
        Me.SPanel9.Size = New System.Drawing.Size(20, 20)
        '
        'CButton10
        '
        Me.CButton10.Location = New System.Drawing.Point(10, 36)
        Me.CButton10.Size = New System.Drawing.Size(100, 23)
        Me.CButton10.Text = "Output 2"
        '
        'SPanel10
        '
        Me.SPanel10.Location = New System.Drawing.Point(120, 38)
        Me.SPanel10.Size = New System.Drawing.Size(20, 20)
        '
        'CButton11
        '
        Me.CButton11.Location = New System.Drawing.Point(10, 64)
        Me.CButton11.Size = New System.Drawing.Size(100, 23)
        Me.CButton11.Text = "Output 3"
        '
        'SPanel11
        '
        Me.SPanel11.Location = New System.Drawing.Point(120, 66)
        Me.SPanel11.Size = New System.Drawing.Size(20, 20)
        '
        'CButton12
        '
        Me.CButton12.Location = New System.Drawing.Point(10, 92)
        Me.CButton12.Size = New System.Drawing.Size(100, 23)
        Me.CButton12.Text = "Output 4"
        '
        'SPanel12
        '
        Me.SPanel12.Location = New System.Drawing.Point(120, 94)
        Me.SPanel12.Size = New System.Drawing.Size(20, 20)
        '
        'CButton13
        '
        Me.CButton13.Location = New System.Drawing.Point(10, 120)
        Me.CButton13.Size = New System.Drawing.Size(100, 23)
        Me.CButton13.Text = "Output 5"
        '
        'SPanel13
        '
        Me.SPanel13.Location = New System.Drawing.Point(120, 122)
        Me.SPanel13.Size = New System.Drawing.Size(20, 20)
        '
        'CButton14
        '
        Me.CButton14.Location = New System.Drawing.Point(10, 148)
        Me.CButton14.Size = New System.Drawing.Size(100, 23)
        Me.CButton14.Text = "Output 6"
        '
        'SPanel14
        '
        Me.SPanel14.Location = New System.Drawing.Point(120, 150)
        Me.SPanel14.Size = New System.Drawing.Size(20, 20)
        '
        'CButton15
        '
        Me.CButton15.Location = New System.Drawing.Point(10, 176)
        Me.CButton15.Size = New System.Drawing.Size(100, 23)
        Me.CButton15.Text = "Output 7"
        '
        'SPanel15
        '
        Me.SPanel15.Location = New System.Drawing.Point(120, 178)
        Me.SPanel15.Size = New System.Drawing.Size(20, 20)
        '
        'CButton16
        '
        Me.CButton16.Location = New System.Drawing.Point(10, 204)
        Me.CButton16.Size = New System.Drawing.Size(100, 23)
        Me.CButton16.Text = "Output 8"
        '
        'SPanel16
        '
        Me.SPanel16.Location = New System.Drawing.Point(120, 206)
        Me.SPanel16.Size = New System.Drawing.Size(20, 20)
        '
        'AddressNumeric3
        '
        Me.AddressNumeric3.Location = New System.Drawing.Point(10, 12)
        Me.AddressNumeric3.Size = New System.Drawing.Size(50, 20)
        '
        'AddressOK3
        '
        Me.AddressOK3.Location = New System.Drawing.Point(66, 10)
        Me.AddressOK3.Size = New System.Drawing.Size(90, 23)
        Me.AddressOK3.Text = "Set address"
        '
        'CheckButton3
        '
        Me.CheckButton3.Location = New System.Drawing.Point(162, 10)
        Me.CheckButton3.Size = New System.Drawing.Size(100, 23)
        Me.CheckButton3.Text = "Check outputs"
        '
        'ResetButton3
        '
        Me.ResetButton3.Location = New System.Drawing.Point(268, 10)
        Me.ResetButton3.Size = New System.Drawing.Size(90, 23)
        Me.ResetButton3.Text = "All off"
        '
        'Gpanel3
        '
        Me.Gpanel3.Controls.Add(Me.CButton17)
        Me.Gpanel3.Controls.Add(Me.SPanel17)
        Me.Gpanel3.Controls.Add(Me.CButton18)
        Me.Gpanel3.Controls.Add(Me.SPanel18)
        Me.Gpanel3.Controls.Add(Me.CButton19)
        Me.Gpanel3.Controls.Add(Me.SPanel19)
        Me.Gpanel3.Controls.Add(Me.CButton20)
        Me.Gpanel3.Controls.Add(Me.SPanel20)
        Me.Gpanel3.Controls.Add(Me.CButton21)
        Me.Gpanel3.Controls.Add(Me.SPanel21)
        Me.Gpanel3.Controls.Add(Me.CButton22)
        Me.Gpanel3.Controls.Add(Me.SPanel22)
        Me.Gpanel3.Controls.Add(Me.CButton23)
        Me.Gpanel3.Controls.Add(Me.SPanel23)
        Me.Gpanel3.Controls.Add(Me.CButton24)
        Me.Gpanel3.Controls.Add(Me.SPanel24)
        Me.Gpanel3.Location = New System.Drawing.Point(10, 45)
        Me.Gpanel3.Size = New System.Drawing.Size(420, 240)
        '
        'CButton17
        '
        Me.CButton17.Location = New System.Drawing.Point(10, 8)
        Me.CButton17.Size = New System.Drawing.Size(100, 23)
        Me.CButton17.Text = "Output 1"
        '
        'SPanel17
        '
        Me.SPanel17.Location = New System.Drawing.Point(120, 10)
        Me.SPanel17.Size = New System.Drawing.Size(20, 20)
        '
        'CButton18
        '
        Me.CButton18.Location = New System.Drawing.Point(10, 36)
        Me.CButton18.Size = New System.Drawing.Size(100, 23)
        Me.CButton18.Text = "Output 2"
        '
        'SPanel18
        '
        Me.SPanel18.Location = New System.Drawing.Point(120, 38)
        Me.SPanel18.Size = New System.Drawing.Size(20, 20)
        '
        'CButton19
        '
        Me.CButton19.Location = New System.Drawing.Point(10, 64)
        Me.CButton19.Size = New System.Drawing.Size(100, 23)
        Me.CButton19.Text = "Output 3"
        '
        'SPanel19
        '
        Me.SPanel19.Location = New System.Drawing.Point(120, 66)
        Me.SPanel19.Size = New System.Drawing.Size(20, 20)
        '
        'CButton20
        '
        Me.CButton20.Location = New System.Drawing.Point(10, 92)
        Me.CButton20.Size = New System.Drawing.Size(100, 23)
        Me.CButton20.Text = "Output 4"
        '
        'SPanel20
        '
        Me.SPanel20.Location = New System.Drawing.Point(120, 94)
        Me.SPanel20.Size = New System.Drawing.Size(20, 20)
        '
        'CButton21
        '
        Me.CButton21.Location = New System.Drawing.Point(10, 120)
        Me.CButton21.Size = New System.Drawing.Size(100, 23)
        Me.CButton21.Text = "Output 5"
        '
        'SPanel21
        '
        Me.SPanel21.Location = New System.Drawing.Point(120, 122)
        Me.SPanel21.Size = New System.Drawing.Size(20, 20)
        '
        'CButton22
        '
        Me.CButton22.Location = New System.Drawing.Point(10, 148)
        Me.CButton22.Size = New System.Drawing.Size(100, 23)
        Me.CButton22.Text = "Output 6"
        '
        'SPanel22
        '
        Me.SPanel22.Location = New System.Drawing.Point(120, 150)
        Me.SPanel22.Size = New System.Drawing.Size(20, 20)
        '
        'CButton23
        '
        Me.CButton23.Location = New System.Drawing.Point(10, 176)
        Me.CButton23.Size = New System.Drawing.Size(100, 23)
        Me.CButton23.Text = "Output 7"
        '
        'SPanel23
        '
        Me.SPanel23.Location = New System.Drawing.Point(120, 178)
        Me.SPanel23.Size = New System.Drawing.Size(20, 20)
        '
        'CButton24
        '
        Me.CButton24.Location = New System.Drawing.Point(10, 204)
        Me.CButton24.Size = New System.Drawing.Size(100, 23)
        Me.CButton24.Text = "Output 8"
        '
        'SPanel24
        '
        Me.SPanel24.Location = New System.Drawing.Point(120, 206)
        Me.SPanel24.Size = New System.Drawing.Size(20, 20)
        '
        'AddressNumeric4
        '
        Me.AddressNumeric4.Location = New System.Drawing.Point(10, 12)
        Me.AddressNumeric4.Size = New System.Drawing.Size(50, 20)
        '
        'AddressOK4
        '
        Me.AddressOK4.Location = New System.Drawing.Point(66, 10)
        Me.AddressOK4.Size = New System.Drawing.Size(90, 23)
        Me.AddressOK4.Text = "Set address"
        '
        'CheckButton4
        '
        Me.CheckButton4.Location = New System.Drawing.Point(162, 10)
        Me.CheckButton4.Size = New System.Drawing.Size(100, 23)
        Me.CheckButton4.Text = "Check outputs"
        '
        'ResetButton4
        '
        Me.ResetButton4.Location = New System.Drawing.Point(268, 10)
        Me.ResetButton4.Size = New System.Drawing.Size(90, 23)
        Me.ResetButton4.Text = "All off"
        '
        'Gpanel4
        '
        Me.Gpanel4.Controls.Add(Me.CButton25)
        Me.Gpanel4.Controls.Add(Me.SPanel25)
        Me.Gpanel4.Controls.Add(Me.CButton26)
        Me.Gpanel4.Controls.Add(Me.SPanel26)
        Me.Gpanel4.Controls.Add(Me.CButton27)
        Me.Gpanel4.Controls.Add(Me.SPanel27)
        Me.Gpanel4.Controls.Add(Me.CButton28)
        Me.Gpanel4.Controls.Add(Me.SPanel28)
        Me.Gpanel4.Controls.Add(Me.CButton29)
        Me.Gpanel4.Controls.Add(Me.SPanel29)
        Me.Gpanel4.Controls.Add(Me.CButton30)
        Me.Gpanel4.Controls.Add(Me.SPanel30)
        Me.Gpanel4.Controls.Add(Me.CButton31)
        Me.Gpanel4.Controls.Add(Me.SPanel31)
        Me.Gpanel4.Controls.Add(Me.CButton32)
        Me.Gpanel4.Controls.Add(Me.SPanel32)
        Me.Gpanel4.Location = New System.Drawing.Point(10, 45)
        Me.Gpanel4.Size = New System.Drawing.Size(420, 240)
        '
        'CButton25
        '
        Me.CButton25.Location = New System.Drawing.Point(10, 8)
        Me.CButton25.Size = New System.Drawing.Size(100, 23)
        Me.CButton25.Text = "Output 1"
        '
        'SPanel25
        '
        Me.SPanel25.Location = New System.Drawing.Point(120, 10)
        Me.SPanel25.Size = New System.Drawing.Size(20, 20)
        '
        'CButton26
        '
        Me.CButton26.Location = New System.Drawing.Point(10, 36)
        Me.CButton26.Size = New System.Drawing.Size(100, 23)
        Me.CButton26.Text = "Output 2"
        '
        'SPanel26
        '
        Me.SPanel26.Location = New System.Drawing.Point(120, 38)
        Me.SPanel26.Size = New System.Drawing.Size(20, 20)
        '
        'CButton27
        '
        Me.CButton27.Location = New System.Drawing.Point(10, 64)
        Me.CButton27.Size = New System.Drawing.Size(100, 23)
        Me.CButton27.Text = "Output 3"
        '
        'SPanel27
        '
        Me.SPanel27.Location = New System.Drawing.Point(120, 66)
        Me.SPanel27.Size = New System.Drawing.Size(20, 20)
        '
        'CButton28
        '
        Me.CButton28.Location = New System.Drawing.Point(10, 92)
        Me.CButton28.Size = New System.Drawing.Size(100, 23)
        Me.CButton28.Text = "Output 4"
        '
        'SPanel28
        '
        Me.SPanel28.Location = New System.Drawing.Point(120, 94)
        Me.SPanel28.Size = New System.Drawing.Size(20, 20)
        '
        'CButton29
        '
        Me.CButton29.Location = New System.Drawing.Point(10, 120)
        Me.CButton29.Size = New System.Drawing.Size(100, 23)
        Me.CButton29.Text = "Output 5"
        '
        'SPanel29
        '
        Me.SPanel29.Location = New System.Drawing.Point(120, 122)
        Me.SPanel29.Size = New System.Drawing.Size(20, 20)
        '
        'CButton30
        '
        Me.CButton30.Location = New System.Drawing.Point(10, 148)
        Me.CButton30.Size = New System.Drawing.Size(100, 23)
        Me.CButton30.Text = "Output 6"
        '
        'SPanel30
        '
        Me.SPanel30.Location = New System.Drawing.Point(120, 150)
        Me.SPanel30.Size = New System.Drawing.Size(20, 20)
        '
        'CButton31
        '
        Me.CButton31.Location = New System.Drawing.Point(10, 176)
        Me.CButton31.Size = New System.Drawing.Size(100, 23)
        Me.CButton31.Text = "Output 7"
        '
        'SPanel31
        '
        Me.SPanel31.Location = New System.Drawing.Point(120, 178)
        Me.SPanel31.Size = New System.Drawing.Size(20, 20)
        '
        'CButton32
        '
        Me.CButton32.Location = New System.Drawing.Point(10, 204)
        Me.CButton32.Size = New System.Drawing.Size(100, 23)
        Me.CButton32.Text = "Output 8"
        '
        'SPanel32
        '
        Me.SPanel32.Location = New System.Drawing.Point(120, 206)
        Me.SPanel32.Size = New System.Drawing.Size(20, 20)
        '
        'AddressNumeric5
        '
        Me.AddressNumeric5.Location = New System.Drawing.Point(10, 12)
        Me.AddressNumeric5.Size = New System.Drawing.Size(50, 20)
        '
        'AddressOK5
        '
        Me.AddressOK5.Location = New System.Drawing.Point(66, 10)
        Me.AddressOK5.Size = New System.Drawing.Size(90, 23)
        Me.AddressOK5.Text = "Set address"
        '
        'CheckButton5
        '
        Me.CheckButton5.Location = New System.Drawing.Point(162, 10)
        Me.CheckButton5.Size = New System.Drawing.Size(100, 23)
        Me.CheckButton5.Text = "Check inputs"
        '
        'AutoCheck5
        '
        Me.AutoCheck5.Location = New System.Drawing.Point(268, 12)
        Me.AutoCheck5.Size = New System.Drawing.Size(130, 20)
        Me.AutoCheck5.Text = "Keep checking"
        '
        'SPanel33
        '
        Me.SPanel33.Location = New System.Drawing.Point(20, 60)
        Me.SPanel33.Size = New System.Drawing.Size(20, 20)
        '
        'SPanel34
        '
        Me.SPanel34.Location = New System.Drawing.Point(60, 60)
        Me.SPanel34.Size = New System.Drawing.Size(20, 20)
        '
        'SPanel35
        '
        Me.SPanel35.Location = New System.Drawing.Point(100, 60)
        Me.SPanel35.Size = New System.Drawing.Size(20, 20)
        '
        'SPanel36
        '
        Me.SPanel36.Location = New System.Drawing.Point(140, 60)
        Me.SPanel36.Size = New System.Drawing.Size(20, 20)
        '
        'SPanel37
        '
        Me.SPanel37.Location = New System.Drawing.Point(180, 60)
        Me.SPanel37.Size = New System.Drawing.Size(20, 20)
        '
        'SPanel38
        '
        Me.SPanel38.Location = New System.Drawing.Point(220, 60)
        Me.SPanel38.Size = New System.Drawing.Size(20, 20)
        '
        'SPanel39
        '
        Me.SPanel39.Location = New System.Drawing.Point(260, 60)
        Me.SPanel39.Size = New System.Drawing.Size(20, 20)
        '
        'SPanel40
        '
        Me.SPanel40.Location = New System.Drawing.Point(300, 60)
        Me.SPanel40.Size = New System.Drawing.Size(20, 20)
        '
        'AddressNumeric6
        '
        Me.AddressNumeric6.Location = New System.Drawing.Point(10, 12)
        Me.AddressNumeric6.Size = New System.Drawing.Size(50, 20)
        '
        'AddressOK6
        '
        Me.AddressOK6.Location = New System.Drawing.Point(66, 10)
        Me.AddressOK6.Size = New System.Drawing.Size(90, 23)
        Me.AddressOK6.Text = "Set address"
        '
        'AutoCheck6
        '
        Me.AutoCheck6.Location = New System.Drawing.Point(162, 12)
        Me.AutoCheck6.Size = New System.Drawing.Size(130, 20)
        Me.AutoCheck6.Text = "Keep checking"
        '
        'GPanel6
        '
        Me.GPanel6.Controls.Add(Me.CheckButton6)
        Me.GPanel6.Controls.Add(Me.SeeV1)
        Me.GPanel6.Controls.Add(Me.SeeV2)
        Me.GPanel6.Controls.Add(Me.SeeV3)
        Me.GPanel6.Controls.Add(Me.SeeV4)
        Me.GPanel6.Controls.Add(Me.SeeV5)
        Me.GPanel6.Controls.Add(Me.SeeV6)
        Me.GPanel6.Controls.Add(Me.SeeV7)
        Me.GPanel6.Controls.Add(Me.SeeV8)
        Me.GPanel6.Location = New System.Drawing.Point(10, 45)
        Me.GPanel6.Size = New System.Drawing.Size(420, 120)
        '
        'CheckButton6
        '
        Me.CheckButton6.Location = New System.Drawing.Point(10, 8)
        Me.CheckButton6.Size = New System.Drawing.Size(100, 23)
        Me.CheckButton6.Text = "Check values"
        '
        'SeeV1
        '
        Me.SeeV1.Location = New System.Drawing.Point(10, 45)
        Me.SeeV1.Size = New System.Drawing.Size(60, 20)
        Me.SeeV1.ReadOnly = True
        '
        'SeeV2
        '
        Me.SeeV2.Location = New System.Drawing.Point(110, 45)
        Me.SeeV2.Size = New System.Drawing.Size(60, 20)
        Me.SeeV2.ReadOnly = True
        '
        'SeeV3
        '
        Me.SeeV3.Location = New System.Drawing.Point(210, 45)
        Me.SeeV3.Size = New System.Drawing.Size(60, 20)
        Me.SeeV3.ReadOnly = True
        '
        'SeeV4
        '
        Me.SeeV4.Location = New System.Drawing.Point(310, 45)
        Me.SeeV4.Size = New System.Drawing.Size(60, 20)
        Me.SeeV4.ReadOnly = True
        '
        'SeeV5
        '
        Me.SeeV5.Location = New System.Drawing.Point(10, 75)
        Me.SeeV5.Size = New System.Drawing.Size(60, 20)
        Me.SeeV5.ReadOnly = True
        '
        'SeeV6
        '
        Me.SeeV6.Location = New System.Drawing.Point(110, 75)
        Me.SeeV6.Size = New System.Drawing.Size(60, 20)
        Me.SeeV6.ReadOnly = True
        '
        'SeeV7
        '
        Me.SeeV7.Location = New System.Drawing.Point(210, 75)
        Me.SeeV7.Size = New System.Drawing.Size(60, 20)
        Me.SeeV7.ReadOnly = True
        '
        'SeeV8
        '
        Me.SeeV8.Location = New System.Drawing.Point(310, 75)
        Me.SeeV8.Size = New System.Drawing.Size(60, 20)
        Me.SeeV8.ReadOnly = True
        '
        'AddressNumeric7
        '
        Me.AddressNumeric7.Location = New System.Drawing.Point(10, 12)
        Me.AddressNumeric7.Size = New System.Drawing.Size(50, 20)
        '
        'AddressOK7
        '
        Me.AddressOK7.Location = New System.Drawing.Point(66, 10)
        Me.AddressOK7.Size = New System.Drawing.Size(90, 23)
        Me.AddressOK7.Text = "Set address"
        '
        'CheckButton7
        '
        Me.CheckButton7.Location = New System.Drawing.Point(162, 10)
        Me.CheckButton7.Size = New System.Drawing.Size(100, 23)
        Me.CheckButton7.Text = "Check display"
        '
        'GPanel7a
        '
        Me.GPanel7a.Controls.Add(Me.DigitBox1)
        Me.GPanel7a.Controls.Add(Me.DPBox1)
        Me.GPanel7a.Controls.Add(Me.DigitBox2)
        Me.GPanel7a.Controls.Add(Me.DPBox2)
        Me.GPanel7a.Controls.Add(Me.DigitBox3)
        Me.GPanel7a.Controls.Add(Me.DPBox3)
        Me.GPanel7a.Controls.Add(Me.DigitBox4)
        Me.GPanel7a.Controls.Add(Me.DPBox4)
        Me.GPanel7a.Controls.Add(Me.SetButton7a)
        Me.GPanel7a.Controls.Add(Me.ResetButton7)
        Me.GPanel7a.Location = New System.Drawing.Point(10, 45)
        Me.GPanel7a.Size = New System.Drawing.Size(420, 75)
        '
        'DigitBox1
        '
        Me.DigitBox1.Location = New System.Drawing.Point(10, 10)
        Me.DigitBox1.Size = New System.Drawing.Size(50, 21)
        Me.DigitBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DigitBox1.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-"})
        '
        'DPBox1
        '
        Me.DPBox1.Location = New System.Drawing.Point(10, 40)
        Me.DPBox1.Size = New System.Drawing.Size(50, 20)
        Me.DPBox1.Text = "DP 1"
        '
        'DigitBox2
        '
        Me.DigitBox2.Location = New System.Drawing.Point(70, 10)
        Me.DigitBox2.Size = New System.Drawing.Size(50, 21)
        Me.DigitBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DigitBox2.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-"})
        '
        'DPBox2
        '
        Me.DPBox2.Location = New System.Drawing.Point(70, 40)
        Me.DPBox2.Size = New System.Drawing.Size(50, 20)
        Me.DPBox2.Text = "DP 2"
        '
        'DigitBox3
        '
        Me.DigitBox3.Location = New System.Drawing.Point(130, 10)
        Me.DigitBox3.Size = New System.Drawing.Size(50, 21)
        Me.DigitBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DigitBox3.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-"})
        '
        'DPBox3
        '
        Me.DPBox3.Location = New System.Drawing.Point(130, 40)
        Me.DPBox3.Size = New System.Drawing.Size(50, 20)
        Me.DPBox3.Text = "DP 3"
        '
        'DigitBox4
        '
        Me.DigitBox4.Location = New System.Drawing.Point(190, 10)
        Me.DigitBox4.Size = New System.Drawing.Size(50, 21)
        Me.DigitBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DigitBox4.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-"})
        '
        'DPBox4
        '
        Me.DPBox4.Location = New System.Drawing.Point(190, 40)
        Me.DPBox4.Size = New System.Drawing.Size(50, 20)
        Me.DPBox4.Text = "DP 4"
        '
        'SetButton7a
        '
        Me.SetButton7a.Location = New System.Drawing.Point(260, 8)
        Me.SetButton7a.Size = New System.Drawing.Size(100, 23)
        Me.SetButton7a.Text = "Show digits"
        '
        'ResetButton7
        '
        Me.ResetButton7.Location = New System.Drawing.Point(260, 38)
        Me.ResetButton7.Size = New System.Drawing.Size(100, 23)
        Me.ResetButton7.Text = "Reset"
        '
        'GPanel7b
        '
        Me.GPanel7b.Controls.Add(Me.EnterNumeric7)
        Me.GPanel7b.Controls.Add(Me.SetButton7b)
        Me.GPanel7b.Location = New System.Drawing.Point(10, 130)
        Me.GPanel7b.Size = New System.Drawing.Size(420, 40)
        '
        'EnterNumeric7
        '
        Me.EnterNumeric7.Location = New System.Drawing.Point(10, 10)
        Me.EnterNumeric7.Size = New System.Drawing.Size(80, 20)
        Me.EnterNumeric7.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        '
        'SetButton7b
        '
        Me.SetButton7b.Location = New System.Drawing.Point(100, 8)
        Me.SetButton7b.Size = New System.Drawing.Size(100, 23)
        Me.SetButton7b.Text = "Show number"
        '
        'AddressNumeric8
        '
        Me.AddressNumeric8.Location = New System.Drawing.Point(10, 12)
        Me.AddressNumeric8.Size = New System.Drawing.Size(50, 20)
        '
        'AddressOK8
        '
        Me.AddressOK8.Location = New System.Drawing.Point(66, 10)
        Me.AddressOK8.Size = New System.Drawing.Size(90, 23)
        Me.AddressOK8.Text = "Set address"
        '
        'CheckButton8
        '
        Me.CheckButton8.Location = New System.Drawing.Point(162, 10)
        Me.CheckButton8.Size = New System.Drawing.Size(100, 23)
        Me.CheckButton8.Text = "Check display"
        '
        'TextLine8a
        '
        Me.TextLine8a.Location = New System.Drawing.Point(10, 45)
        Me.TextLine8a.Size = New System.Drawing.Size(200, 20)
        Me.TextLine8a.MaxLength = 16
        '
        'GPanel8a
        '
        Me.GPanel8a.Controls.Add(Me.LightLabel8)
        Me.GPanel8a.Controls.Add(Me.LightNumeric8)
        Me.GPanel8a.Controls.Add(Me.LightOnButton8)
        Me.GPanel8a.Controls.Add(Me.LightOffButton8)
        Me.GPanel8a.Location = New System.Drawing.Point(220, 40)
        Me.GPanel8a.Size = New System.Drawing.Size(210, 32)
        '
        'LightLabel8
        '
        Me.LightLabel8.Location = New System.Drawing.Point(5, 9)
        Me.LightLabel8.Size = New System.Drawing.Size(40, 20)
        Me.LightLabel8.Text = "Light"
        '
        'LightNumeric8
        '
        Me.LightNumeric8.Location = New System.Drawing.Point(45, 7)
        Me.LightNumeric8.Size = New System.Drawing.Size(40, 20)
        Me.LightNumeric8.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        '
        'LightOnButton8
        '
        Me.LightOnButton8.Location = New System.Drawing.Point(90, 5)
        Me.LightOnButton8.Size = New System.Drawing.Size(55, 23)
        Me.LightOnButton8.Text = "On"
        '
        'LightOffButton8
        '
        Me.LightOffButton8.Location = New System.Drawing.Point(150, 5)
        Me.LightOffButton8.Size = New System.Drawing.Size(55, 23)
        Me.LightOffButton8.Text = "Off"
        '
        'GPanel8b
        '
        Me.GPanel8b.Controls.Add(Me.TextLine8b)
        Me.GPanel8b.Controls.Add(Me.SetButton8)
        Me.GPanel8b.Controls.Add(Me.ResetButton8)
        Me.GPanel8b.Controls.Add(Me.StoreButton1)
        Me.GPanel8b.Controls.Add(Me.SetButton1)
        Me.GPanel8b.Controls.Add(Me.DispText1)
        Me.GPanel8b.Controls.Add(Me.StoreButton2)
        Me.GPanel8b.Controls.Add(Me.SetButton2)
        Me.GPanel8b.Controls.Add(Me.DispText2)
        Me.GPanel8b.Controls.Add(Me.StoreButton3)
        Me.GPanel8b.Controls.Add(Me.SetButton3)
        Me.GPanel8b.Controls.Add(Me.DispText3)
        Me.GPanel8b.Location = New System.Drawing.Point(10, 70)
        Me.GPanel8b.Size = New System.Drawing.Size(420, 140)
        '
        'TextLine8b
        '
        Me.TextLine8b.Location = New System.Drawing.Point(0, 2)
        Me.TextLine8b.Size = New System.Drawing.Size(200, 20)
        Me.TextLine8b.MaxLength = 16
        '
        'SetButton8
        '
        Me.SetButton8.Location = New System.Drawing.Point(210, 0)
        Me.SetButton8.Size = New System.Drawing.Size(90, 23)
        Me.SetButton8.Text = "Send lines"
        '
        'ResetButton8
        '
        Me.ResetButton8.Location = New System.Drawing.Point(306, 0)
        Me.ResetButton8.Size = New System.Drawing.Size(90, 23)
        Me.ResetButton8.Text = "Clear"
        '
        'StoreButton1
        '
        Me.StoreButton1.Location = New System.Drawing.Point(0, 40)
        Me.StoreButton1.Size = New System.Drawing.Size(60, 23)
        Me.StoreButton1.Text = "Store 1"
        '
        'SetButton1
        '
        Me.SetButton1.Location = New System.Drawing.Point(65, 40)
        Me.SetButton1.Size = New System.Drawing.Size(60, 23)
        Me.SetButton1.Text = "Send 1"
        '
        'DispText1
        '
        Me.DispText1.Location = New System.Drawing.Point(130, 42)
        Me.DispText1.Size = New System.Drawing.Size(270, 20)
        Me.DispText1.ReadOnly = True
        '
        'StoreButton2
        '
        Me.StoreButton2.Location = New System.Drawing.Point(0, 70)
        Me.StoreButton2.Size = New System.Drawing.Size(60, 23)
        Me.StoreButton2.Text = "Store 2"
        '
        'SetButton2
        '
        Me.SetButton2.Location = New System.Drawing.Point(65, 70)
        Me.SetButton2.Size = New System.Drawing.Size(60, 23)
        Me.SetButton2.Text = "Send 2"
        '
        'DispText2
        '
        Me.DispText2.Location = New System.Drawing.Point(130, 72)
        Me.DispText2.Size = New System.Drawing.Size(270, 20)
        Me.DispText2.ReadOnly = True
        '
        'StoreButton3
        '
        Me.StoreButton3.Location = New System.Drawing.Point(0, 100)
        Me.StoreButton3.Size = New System.Drawing.Size(60, 23)
        Me.StoreButton3.Text = "Store 3"
        '
        'SetButton3
        '
        Me.SetButton3.Location = New System.Drawing.Point(65, 100)
        Me.SetButton3.Size = New System.Drawing.Size(60, 23)
        Me.SetButton3.Text = "Send 3"
        '
        'DispText3
        '
        Me.DispText3.Location = New System.Drawing.Point(130, 102)
        Me.DispText3.Size = New System.Drawing.Size(270, 20)
        Me.DispText3.ReadOnly = True
        '
        'Form1
        '
        Me.ClientSize = New System.Drawing.Size(540, 387)
        Me.Controls.Add(Me.SerialPortBox)
        Me.Controls.Add(Me.ConnectButton)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.AboutButton)
        Me.Controls.Add(Me.TabControl1)
        Me.Text = "Klocki RS 485"
        Me.ResumeLayout(False)

    End Sub


    Friend WithEvents SerialPort1 As CP_GARVIDEX531.ThresholdSerialPort
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ConnectButton As System.Windows.Forms.Button
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents AboutButton As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents SerialPortBox As System.Windows.Forms.ComboBox
    Friend WithEvents ChoiceLabel As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents CheckButton1 As System.Windows.Forms.Button
    Friend WithEvents AddressOK1 As System.Windows.Forms.Button
    Friend WithEvents AddressNumeric1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GPanel1 As System.Windows.Forms.Panel
    Friend WithEvents SPanel8 As System.Windows.Forms.Panel
    Friend WithEvents ResetButton1 As System.Windows.Forms.Button
    Friend WithEvents SPanel7 As System.Windows.Forms.Panel
    Friend WithEvents CButton8 As System.Windows.Forms.Button
    Friend WithEvents SPanel6 As System.Windows.Forms.Panel
    Friend WithEvents CButton7 As System.Windows.Forms.Button
    Friend WithEvents SPanel5 As System.Windows.Forms.Panel
    Friend WithEvents CButton6 As System.Windows.Forms.Button
    Friend WithEvents SPanel4 As System.Windows.Forms.Panel
    Friend WithEvents CButton5 As System.Windows.Forms.Button
    Friend WithEvents SPanel3 As System.Windows.Forms.Panel
    Friend WithEvents CButton4 As System.Windows.Forms.Button
    Friend WithEvents SPanel2 As System.Windows.Forms.Panel
    Friend WithEvents CButton3 As System.Windows.Forms.Button
    Friend WithEvents CButton2 As System.Windows.Forms.Button
    Friend WithEvents SPanel1 As System.Windows.Forms.Panel
    Friend WithEvents CButton1 As System.Windows.Forms.Button
    Friend WithEvents CardLabel1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Names1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents CheckButton2 As System.Windows.Forms.Button
    Friend WithEvents AddressOK2 As System.Windows.Forms.Button
    Friend WithEvents AddressNumeric2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GPanel2 As System.Windows.Forms.Panel
    Friend WithEvents SPanel16 As System.Windows.Forms.Panel
    Friend WithEvents ResetButton2 As System.Windows.Forms.Button
    Friend WithEvents SPanel15 As System.Windows.Forms.Panel
    Friend WithEvents CButton16 As System.Windows.Forms.Button
    Friend WithEvents SPanel14 As System.Windows.Forms.Panel
    Friend WithEvents CButton15 As System.Windows.Forms.Button
    Friend WithEvents SPanel13 As System.Windows.Forms.Panel
    Friend WithEvents CButton14 As System.Windows.Forms.Button
    Friend WithEvents SPanel12 As System.Windows.Forms.Panel
    Friend WithEvents CButton13 As System.Windows.Forms.Button
    Friend WithEvents SPanel11 As System.Windows.Forms.Panel
    Friend WithEvents CButton12 As System.Windows.Forms.Button
    Friend WithEvents SPanel10 As System.Windows.Forms.Panel
    Friend WithEvents CButton11 As System.Windows.Forms.Button
    Friend WithEvents CButton10 As System.Windows.Forms.Button
    Friend WithEvents SPanel9 As System.Windows.Forms.Panel
    Friend WithEvents CButton9 As System.Windows.Forms.Button
    Friend WithEvents CardLabel2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents Names2 As System.Windows.Forms.Label
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents CheckButton3 As System.Windows.Forms.Button
    Friend WithEvents AddressOK3 As System.Windows.Forms.Button
    Friend WithEvents AddressNumeric3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Gpanel3 As System.Windows.Forms.Panel
    Friend WithEvents SPanel24 As System.Windows.Forms.Panel

End Class
