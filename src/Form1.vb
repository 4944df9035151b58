<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring these controls WithEvents lets any method with a Handles clause naming them
    ''' receive their events, and assigning a new control to the field moves those handlers to it.
    ''' </summary>
    Friend WithEvents GPanel7a As System.Windows.Forms.Panel
    Friend WithEvents SetButton7a As System.Windows.Forms.Button
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents GPanel7b As System.Windows.Forms.Panel
    Friend WithEvents SetButton7b As System.Windows.Forms.Button
    Friend WithEvents EnterNumeric7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents DPBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents DPBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents DPBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents DPBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents GARVIDEXLabel As System.Windows.Forms.Label

    ''' <summary>
    ''' Control and Mode are Bytes, so they hold 0 to 255; under VB's default overflow checking,
    ''' adding 1 to 255 raises OverflowException instead of wrapping.
    ''' </summary>
    Private Control As Byte
    Private Mode As Byte

    ''' <summary>
    ''' ESC and CR are the ASCII escape (27) and carriage-return (13) characters, which can be
    ''' concatenated directly into strings.
    ''' </summary>
    Private Const ESC As Char = Chr(&H1B)
    Private Const CR As Char = Chr(&HD)

    Private Addr As Char
    Private Serialbuffer As String
    ''' <summary>
    ''' CharArray and NumberArray are declared without bounds, so they stay Nothing until assigned.
    ''' </summary>
    Private CharArray() As Char
    Private LineToSend As String
    Private LineLength As Byte
    Private StatusLine As Byte
    Private TempCount As Byte
    ''' <summary>
    ''' The As clause applies to both names, so each line declares two String fields.
    ''' </summary>
    Private Store1a, Store1b As String
    Private Store2a, Store2b As String
    Private Store3a, Store3b As String
    Private NumberArray() As Char
    ''' <summary>
    ''' DPState and DPIndex are both Char, because one As clause covers every name in the list.
    ''' </summary>
    Private DPState, DPIndex As Char

End Class
