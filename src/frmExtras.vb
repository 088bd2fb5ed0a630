' Declares one form's search and part-number controls, public settings for part number, title,
' three address pairs, test register size and a two-byte write flag, and scratch fields describing
' one register at a time.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmExtras
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers attach to these controls through Handles clauses.
    ''' </summary>
    Friend WithEvents btnSearchReg As System.Windows.Forms.Button
    Friend WithEvents txtSearchBit As System.Windows.Forms.TextBox
    Friend WithEvents btnSearchBit As System.Windows.Forms.Button
    Friend WithEvents txtREV As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtPARTNUM As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label

    Public PARTNUM As String
    Public TITLE As String
    ''' <summary>
    ''' These are three numbered A/B pairs of Byte fields, each limited to 0 to 255.
    ''' </summary>
    Public SlaveAddr1A As Byte
    Public SlaveAddr1B As Byte
    Public SlaveAddr2A As Byte
    Public SlaveAddr2B As Byte
    Public SlaveAddr3A As Byte
    Public SlaveAddr3B As Byte
    Public TestRegSize As Byte
    Public TwoByteWrite As Boolean

    Dim tempRegName As String       'temp register name read from XML file
    Dim tempRegAddr As Byte         'temp register address
    Dim tempRegType As String       'temp (R)ead/(W)rite type
    ''' <summary>
    ''' Unlike the Byte address, the value is an Integer, so it is not limited to 0 to 255.
    ''' </summary>
    Dim tempRegValue As Integer     'temp register value

End Class
