''' <summary>
''' Writes one line per bus transfer into frmMain.listBox_LOG, in the columns of the labels above it:
''' Sr No, Slave Add, R/W, Address, Data, Status, Timestamp. Columns are separated by two or more
''' spaces and values are hex with a 0x prefix, so the Enter-key replay can run a line again.
''' </summary>
Public Class TransactionLog

    Public Sub setvalues(ByVal status As Long, ByVal regAddr As Integer, ByVal data As Integer, ByVal rw As Integer,
                         ByVal spiAddr As Integer, ByVal slaveAddr As Integer, ByVal ifaceIndex As Integer)
        Dim line As String = String.Format("{0,-6}  {1,-8}  {2,-6}  {3,-8}  {4,-8}  {5,-6}  {6}",
                                           frmMain.listBox_LOG.Items.Count + 1, "0x" & Hex(slaveAddr),
                                           If(rw = 0, "WRITE", "READ"), "0x" & Hex(regAddr), "0x" & Hex(data), status,
                                           If(ifaceIndex = 1, "SPMI", "I2C") & " " & Now.ToString("HH:mm:ss.fff"))
        frmMain.listBox_LOG.Items.Add(line)
        frmMain.listBox_LOG.TopIndex = frmMain.listBox_LOG.Items.Count - 1
    End Sub

    Public Sub Clearlogfile()
        frmMain.listBox_LOG.Items.Clear()
    End Sub

    Public Sub Savelogtotxtfile()
        Dim dlg As New SaveFileDialog
        dlg.Title = "Save File"
        dlg.RestoreDirectory = True
        dlg.Filter = "Plain Text (*.txt)|*.txt"
        dlg.FileName = "ISL" & frmMain.convertervariant1.SelectedItem.ToString & "_LOG_1.txt"
        Try
            If dlg.ShowDialog() = DialogResult.OK Then
                System.IO.File.WriteAllLines(dlg.FileName, frmMain.listBox_LOG.Items.Cast(Of String)())
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
