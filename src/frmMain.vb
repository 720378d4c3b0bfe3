' Declares the controls and components of the main window: inputs and buttons for a high and low
' analog speed with an on/off choice, a serial port, labels, and printing components. The
' WithEvents fields let methods with Handles clauses receive their events.
Imports Microsoft.VisualBasic.ControlChars
Imports Microsoft.VisualBasic

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A change to WithEvents or to these names would break any Handles clause that refers to them.
    ''' </summary>
    Friend WithEvents txtAnalogSpeedHigh As System.Windows.Forms.TextBox
    Friend WithEvents txtAnalogSpeedLow As System.Windows.Forms.TextBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents optAnalogSpeedOff As System.Windows.Forms.RadioButton
    Friend WithEvents optAnalogSpeedOn As System.Windows.Forms.RadioButton
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents cmdAnalogSpeedLow As System.Windows.Forms.Button
    Friend WithEvents cmdAnalogSpeedHigh As System.Windows.Forms.Button
    Friend WithEvents cmdSetAnalogSpeed As System.Windows.Forms.Button
    ''' <summary>
    ''' Serial port events such as DataReceived are raised on a worker thread, not the form's UI
    ''' thread.
    ''' </summary>
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PrintDialog As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog As System.Windows.Forms.PrintPreviewDialog

    ''' <summary>
    ''' At class level, Dim declares a private field that starts at zero and keeps its value between
    ''' method calls.
    ''' </summary>
    Dim PrintNextRow As Integer
End Class
