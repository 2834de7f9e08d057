' Declares the controls and private state of a Windows Forms settings window, as one part of the
' partial class config. The other parts of config hold the layout and logic. The controls are
' labels, text boxes, combo boxes, numeric up-downs, check boxes, group boxes and tab pages. They
' are all Friend WithEvents, so code elsewhere in the assembly can reach them and Handles clauses
' can bind to their events. The private fields at the end have no initializers, so each holds its
' type default until other members of config assign it.
Option Explicit On
Imports System.Drawing.Printing
Imports Microsoft.Win32
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class config
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' With WithEvents, a handler declared with Handles stays attached when the field is given a
    ''' new control, because the field's setter unhooks the old instance and hooks the new one.
    ''' </summary>
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents txtrfout1 As System.Windows.Forms.TextBox
    Friend WithEvents cboPTT1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    ''' <summary>
    ''' A NumericUpDown's Value is a Decimal, so storing it in an Integer setting needs a
    ''' conversion, and assigning a Value outside Minimum to Maximum throws.
    ''' </summary>
    Friend WithEvents udTXRate1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents cboDeviceIn1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents cboRTSDTR As System.Windows.Forms.ComboBox
    Friend WithEvents cboDeviceOut1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents edFirstName As System.Windows.Forms.TextBox
    Friend WithEvents edLastName As System.Windows.Forms.TextBox
    Friend WithEvents edCounty As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents edAddress As System.Windows.Forms.TextBox
    Friend WithEvents edCity As System.Windows.Forms.TextBox
    Friend WithEvents edState As System.Windows.Forms.TextBox
    Friend WithEvents edZip As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents edTenTen As System.Windows.Forms.TextBox
    Friend WithEvents edVP As System.Windows.Forms.TextBox
    Friend WithEvents edEPC As System.Windows.Forms.TextBox
    Friend WithEvents edP070 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents edEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents edWeb As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents udwfheight As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents cbAutoStart As System.Windows.Forms.CheckBox
    Friend WithEvents cbEnableMarquee As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The three host boxes pair by number with txtPort1 to txtPort3 below; ports are plain TextBox
    ''' controls, so they hold text until code converts them.
    ''' </summary>
    Friend WithEvents txtHost1 As System.Windows.Forms.TextBox
    Friend WithEvents txtHost2 As System.Windows.Forms.TextBox
    Friend WithEvents txtHost3 As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtPort1 As System.Windows.Forms.TextBox
    Friend WithEvents txtPort2 As System.Windows.Forms.TextBox
    Friend WithEvents txtPort3 As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents udSelfDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents TabPageError As System.Windows.Forms.TabPage
    Friend WithEvents gbServer As System.Windows.Forms.GroupBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    ''' <summary>
    ''' The SMTP fields are ordinary TextBox controls, and their contents are whatever text the user
    ''' typed.
    ''' </summary>
    Friend WithEvents txtSMTPPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtSMTPUser As System.Windows.Forms.TextBox
    Friend WithEvents txtSMTPPort As System.Windows.Forms.TextBox
    Friend WithEvents txtSMTPServer As System.Windows.Forms.TextBox
    Friend WithEvents txtEmailAddress As System.Windows.Forms.TextBox
    Friend WithEvents cbSSL As System.Windows.Forms.CheckBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents cbEmailError As System.Windows.Forms.CheckBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents TabPageRobot As System.Windows.Forms.TabPage
    Friend WithEvents cbStartMinimized As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' All three are Private Integers, so each starts at 0.
    ''' </summary>
    Private devicein, deviceout, mapidx As Integer
    ''' <summary>
    ''' Like every field declared with Dim in a class body, isLoading is Private, and it starts as
    ''' False.
    ''' </summary>
    Dim isLoading As Boolean
    ''' <summary>
    ''' The field starts as Nothing until something in config assigns it.
    ''' </summary>
    Dim handler As ThreadExceptionHandler
    ''' <summary>
    ''' Both arrays are declared without bounds, so they are Nothing until allocated with ReDim or
    ''' assignment, and indexing them first throws a NullReferenceException.
    ''' </summary>
    Dim lblFreq() As System.Windows.Forms.Label
    Dim txtBand() As System.Windows.Forms.TextBox
    Dim fDeviceChange As Boolean
    ''' <summary>
    ''' A Visual Basic Collection uses 1-based indexes, and this one stays Nothing until created
    ''' with New.
    ''' </summary>
    Dim colRemovedTabs As Collection
    ''' <summary>
    ''' Starts as False, the same as fDeviceChange.
    ''' </summary>
    Dim fbandChange As Boolean

End Class
