Public Class MainWindowTests

    <Fact>
    Public Sub StartUpOpensTabsConnectsAndSelects9122A()
        Dim f As frmMain = MainForm
        Dim state = UiGet(Function() New With {
            .Tabs = f.tabBank.TabPages.Cast(Of TabPage)().Select(Function(p) p.Text).ToArray(),
            .Connect = f.btnHIDConnect.BackColor,
            .Product = f.convertervariant1.Text,
            .Combos = f.Controls.Find("BGTRIMREG15_6", True).Cast(Of ComboBox)().Single().Items.Count})
        Assert.Equal({"IC Control", "OTP", "Test/Trim", "General", "Engineering"}, state.Tabs)
        Assert.Equal(Drawing.Color.LimeGreen, state.Connect)
        Assert.Equal("9122A", state.Product)
        Assert.Equal(128, state.Combos)
        Assert.True(modHID.HID.isilhid_isConnected(0))
    End Sub

End Class
