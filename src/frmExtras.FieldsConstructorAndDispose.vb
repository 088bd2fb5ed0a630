' Holds the form's state fields, which start as False, True, zero or empty, and a
' BackgroundWorker; the constructor builds the controls through InitializeComponent. Dispose frees
' the designer components only when disposing is true and they exist, and calls the base Dispose
' in Finally so it still runs if that throws.
Partial Public Class frmExtras
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim bw As New System.ComponentModel.BackgroundWorker()
    Public UseB14 As Boolean = False
    Public TestRegCount As Byte = 0
    Public SearchResult As String = ""
    Dim TestTabCount As Byte = 0
    Dim doHIDconnect As Boolean = False
    Dim isHIDdonglesetup As Boolean = True
    Dim WP_SLAVE_ADDR_0 = 0
    Dim WP_SLAVE_ADDR_1 = 0
    Dim SLAVE_ADDR_0 = 0
    Dim SLAVE_ADDR_1 = 0
    Dim isMultiLineTabs = True

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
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

End Class
