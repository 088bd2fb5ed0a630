' Declares fields of the main window form. These are a constant for the Windows device-change
' message, storage for that message's two parameters and a flag, and WithEvents references to the
' form's labels, text boxes, buttons, check boxes, combo boxes, group boxes, a tab page and a list
' box. Because the control fields are WithEvents, a method declared with a Handles clause on one
' of them is attached to that control's events whenever the field is assigned.
Imports System.ComponentModel
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '=====================================================================================
    ' hot plug detection
    Const WM_DEVICECHANGE = &H219 'device change event on WINUSER.H
    ''' <summary>
    ''' These hold the wParam and lParam of a device-change message. A VB Long is 64-bit, so either
    ''' parameter fits whatever the process's pointer width.
    ''' </summary>
    Dim HIDchangedWParam As Long
    Dim HIDchangedLParam As Long
    ''' <summary>
    ''' Despite its name, this is a Boolean flag rather than the numeric event code. It can only
    ''' record whether that event was seen, not carry a code value.
    ''' </summary>
    Dim DBT_DEVNODES_CHANGED As Boolean

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control field is Nothing until it is assigned, so touching one before the form's
    ''' controls are created throws a NullReferenceException. Reassigning a WithEvents field
    ''' detaches Handles handlers from the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBoxReg4_2 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxReg4_1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1_DBG_op As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxReg1_5 As System.Windows.Forms.TextBox
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents TextBoxReg1_4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxReg1_3 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ReadReg1 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBoxReg1_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TextBoxReg1_2 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage90 As System.Windows.Forms.TabPage
    Friend WithEvents gbox_LOG As System.Windows.Forms.GroupBox
    Friend WithEvents Label204 As System.Windows.Forms.Label
    Friend WithEvents clearlog As System.Windows.Forms.Button
    Friend WithEvents savelog As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label170 As System.Windows.Forms.Label
    Friend WithEvents Label171 As System.Windows.Forms.Label
    Friend WithEvents Label172 As System.Windows.Forms.Label
    Friend WithEvents Label173 As System.Windows.Forms.Label
    Friend WithEvents Label174 As System.Windows.Forms.Label
    Friend WithEvents Label175 As System.Windows.Forms.Label
    Friend WithEvents Label176 As System.Windows.Forms.Label
    ''' <summary>
    ''' Declaring listBox_LOG next to the gbox_LOG group and the clearlog and savelog buttons does
    ''' not place it inside that group. Parent and child links come from the controls' layout, not
    ''' from these declarations.
    ''' </summary>
    Friend WithEvents listBox_LOG As System.Windows.Forms.ListBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents gbox_Script As System.Windows.Forms.GroupBox
    Friend WithEvents chkMaskHIDerrMsg As System.Windows.Forms.CheckBox
    Friend WithEvents cboScript_NACK_Setup As System.Windows.Forms.ComboBox
    Friend WithEvents chkMaskNackMsg As System.Windows.Forms.CheckBox
    Friend WithEvents btnScriptFormatExample As System.Windows.Forms.Button
    Friend WithEvents Label203 As System.Windows.Forms.Label
    Friend WithEvents btnScriptPath As System.Windows.Forms.Button
    Friend WithEvents gboxInterfaceSel As System.Windows.Forms.GroupBox
    Friend WithEvents cboInterfaceSel As System.Windows.Forms.ComboBox
    Friend WithEvents chkBox_FindAddr_RWall As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox58 As System.Windows.Forms.GroupBox
    Friend WithEvents Label436 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents btnReadGPIO As System.Windows.Forms.Button
    Friend WithEvents btnWriteGPIO As System.Windows.Forms.Button
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    ''' <summary>
    ''' Eight check boxes are numbered 0 to 7. Their declaration order sets neither their tab order
    ''' nor their position on screen.
    ''' </summary>
    Friend WithEvents chkGPIOport_two0 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGPIOport_two1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGPIOport_two2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGPIOport_two3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGPIOport_two4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGPIOport_two5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGPIOport_two6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGPIOport_two7 As System.Windows.Forms.CheckBox
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
End Class
