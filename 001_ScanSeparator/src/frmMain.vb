Imports DevComponents.DotNetBar
Imports GdPicture14
Imports System.Drawing.Printing
Imports System.Drawing.Font
Imports O2S.Components.PDF4NET
Imports O2S.Components.PDF4NET.Graphics
Imports O2S.Components.PDF4NET.Graphics.Fonts

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lbValues As System.Windows.Forms.ListBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmbFields As System.Windows.Forms.ComboBox
    Friend WithEvents TabItem4 As DevComponents.DotNetBar.TabItem
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents tbItem As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btnSaveChanges As DevComponents.DotNetBar.ButtonX
    Friend WithEvents KeyboardControl1 As DevComponents.DotNetBar.Keyboard.KeyboardControl
    Friend WithEvents chkIncludeLogo As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents lblText1Length As Label
    Friend WithEvents TabControlPanel6 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem5 As DevComponents.DotNetBar.TabItem
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BarcodeLabel8 As Label
    Friend WithEvents BarcodeText8 As TextBox
    Friend WithEvents BarcodeLabel7 As Label
    Friend WithEvents BarcodeText7 As TextBox

    ''' <summary>
    ''' This starts as Nothing and is never assigned here, so any member that reads it must allow
    ''' for Nothing before calling into it.
    ''' </summary>
    Dim myTextControl As TextBox

    'Variables for keypad entry
    Dim TotalItem As Integer
    Dim ItemAllowed As Integer
    ''' <summary>
    ''' Profile, Buttons and Labels are declared without a size, so each stays Nothing until it is
    ''' assigned or ReDim'd. Indexing one or reading its Length before then throws
    ''' NullReferenceException.
    ''' </summary>
    Dim Profile() As String
    Dim Buttons() As Button
    Dim Labels() As Label
    ''' <summary>
    ''' Int16 holds only -32768 to 32767. Storing an Integer coordinate outside that range throws
    ''' OverflowException under VB's default overflow checking, rather than wrapping.
    ''' </summary>
    Dim DownX As Int16
    Dim DownY As Int16
    Dim UpX As Int16
    Dim UpY As Int16


    'Variables for cover sheet creation

    Private _fontID As String
    ''' <summary>
    ''' A Letter page in millimetres, the unit AddQRCode sets before NewPage, and its text size in
    ''' points.
    ''' </summary>
    Private _pageWidth As Single = 215.9
    Private _pageHeight As Single = 279.4
    Private _textSize As Single = 12

    ''' <summary>
    ''' The left margin is in points, the unit AddQRCode draws its text in. The other margins read
    ''' 0 until assigned; floating-point sums built from them do not throw.
    ''' </summary>
    Private _leftMargin As Single = 20
    Private _rightMargin As Single
    Private _topMargin As Single
    Private _bottomMargin As Single
End Class
