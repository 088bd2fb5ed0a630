Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program through its own entry point on a UI thread and runs test actions on that
''' thread. Message boxes, file dialogs and other modal forms that an action opens are answered here,
''' from the test's side, and the message box texts are returned.
''' </summary>
Public Module AppDriver

    Private uiThread As Thread
    Private mainWindow As frmMain

    ''' <summary>The running main window; the program is started first if it is not running.</summary>
    Public ReadOnly Property MainForm As frmMain
        Get
            If mainWindow Is Nothing OrElse mainWindow.IsDisposed OrElse Not mainWindow.IsHandleCreated Then
                If uiThread IsNot Nothing Then uiThread.Join(20000)
                Start()
            End If
            Return mainWindow
        End Get
    End Property

    Private Sub Start()
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Environment.SetEnvironmentVariable("ISILHID_SIM_ADDRS", "2A")
        mainWindow = Nothing
        uiThread = New Thread(Sub() GetType(frmMain).Assembly.EntryPoint.Invoke(Nothing, New Object() {New String() {}}))
        uiThread.SetApartmentState(ApartmentState.STA)
        uiThread.IsBackground = True
        uiThread.Start()
        Dim deadline As Date = Now.AddSeconds(60)
        Do While mainWindow Is Nothing
            If Now > deadline Then Throw New TimeoutException("main window did not open")
            Thread.Sleep(50)
            mainWindow = OpenForms().OfType(Of frmMain)().FirstOrDefault(Function(f) f.IsHandleCreated)
        Loop
        Do Until UiGet(Function() CBool(Field(mainWindow, "shown_raised", GetType(Form))))
            If Now > deadline Then Throw New TimeoutException("main window did not finish loading")
        Loop
        ' Mono posts a BackgroundWorker's completion through one static control, made on the first
        ' UI thread; after File > Exit the program starts again on a new thread, which needs its own.
        Dim poster As FieldInfo = GetType(WindowsFormsSynchronizationContext).GetField("invoke_control", BindingFlags.Static Or BindingFlags.NonPublic)
        Run(Sub()
                Dim control As New Control()
                control.CreateControl()
                If poster IsNot Nothing Then poster.SetValue(Nothing, control)
            End Sub)
    End Sub

    ''' <summary>A new file in the temp folder, holding lines if any are given.</summary>
    Public Function TempFile(Optional ByVal lines As IEnumerable(Of String) = Nothing) As String
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".txt")
        If lines IsNot Nothing Then IO.File.WriteAllLines(path, lines)
        Return path
    End Function

    Private Function OpenForms() As List(Of Form)
        Try
            Return Application.OpenForms.Cast(Of Form)().ToList()
        Catch ex As InvalidOperationException
            Return New List(Of Form)
        End Try
    End Function

    ''' <summary>
    ''' Runs action on the UI thread. Each message box gets the next of answers (the last repeats;
    ''' none given: OK/Yes), each file dialog gets the next of files (Nothing cancels), and any other
    ''' modal form is handed to dialogHandler or closed. Returns the message box texts in order.
    ''' </summary>
    Public Function Run(ByVal action As Action, Optional ByVal answers() As DialogResult = Nothing,
                        Optional ByVal files() As String = Nothing, Optional ByVal dialogHandler As Action(Of Form) = Nothing) As List(Of String)
        Dim boxes As New List(Of String)
        Dim fileCount As Integer = 0
        Dim pending As IAsyncResult = mainWindow.BeginInvoke(action)
        Dim deadline As Date = Now.AddSeconds(120)
        Do Until pending.IsCompleted
            If Now > deadline Then Throw New TimeoutException("action did not finish; boxes: " & String.Join(" | ", boxes) & "; forms: " &
                                                              String.Join(" | ", OpenForms().Select(Function(x) x.GetType().Name & " " & x.Text & " " & x.Visible & " " & x.Modal)))
            Thread.Sleep(30)
            If pending.IsCompleted OrElse Not mainWindow.IsHandleCreated Then Exit Do
            mainWindow.Invoke(Sub()
                                  For Each f As Form In OpenForms().Where(Function(x) x.Modal AndAlso x.Visible)
                                      Dim kind As String = f.GetType().FullName
                                      If kind.EndsWith("MessageBoxForm") Then
                                          boxes.Add(CStr(Field(f, "msgbox_text")))
                                          f.DialogResult = If(answers Is Nothing OrElse answers.Length = 0, DefaultAnswer(f),
                                                              answers(Math.Min(boxes.Count, answers.Length) - 1))
                                      ElseIf kind.EndsWith("DialogForm") Then
                                          Dim dialog As Object = Field(f, "owner")
                                          Dim path As String = If(files Is Nothing OrElse fileCount >= files.Length, Nothing, files(fileCount))
                                          fileCount += 1
                                          If path Is Nothing Then
                                              CallPrivate(GetType(FileDialog), dialog, "OnClickCancelButton")
                                          Else
                                              CType(Field(dialog, "fileNameComboBox", GetType(FileDialog)), ComboBox).Text = path
                                              CallPrivate(GetType(FileDialog), dialog, "OnClickOpenSaveButton")
                                          End If
                                      ElseIf dialogHandler IsNot Nothing Then
                                          dialogHandler(f)
                                      Else
                                          f.Close()
                                      End If
                                  Next
                              End Sub)
        Loop
        mainWindow.EndInvoke(pending)
        Return boxes
    End Function

    ''' <summary>Runs a function on the UI thread and returns its value.</summary>
    Public Function UiGet(Of T)(ByVal getter As Func(Of T)) As T
        Dim result As T
        Run(Sub() result = getter())
        Return result
    End Function

    ''' <summary>Closes any open bitwise form; call it on the UI thread.</summary>
    Public Sub CloseExtras()
        For Each open As frmExtras In Application.OpenForms.OfType(Of frmExtras)().ToList()
            open.Close()
        Next
    End Sub

    ''' <summary>Closes an open bitwise form, selects the product and opens the form from the Engineering tab.</summary>
    Public Function OpenExtras(Optional ByVal product As Integer = 0) As frmExtras
        Dim window As frmMain = MainForm
        Run(Sub()
                CloseExtras()
                window.convertervariant1.SelectedIndex = product
                I2Ctestaddress = &H18
                Click(window.btnTestTrimForm)
            End Sub)
        Return UiGet(Function() Application.OpenForms.OfType(Of frmExtras)().Single())
    End Function

    ''' <summary>Brings the tab pages that hold the control to the front, as a user would, then clicks it (a label is clicked by raising its Click).</summary>
    Public Sub Click(ByVal target As Object)
        If TypeOf target Is ToolStripItem Then
            CType(target, ToolStripItem).PerformClick()
            Return
        End If
        Dim parent As Control = CType(target, Control).Parent
        Do While parent IsNot Nothing
            If TypeOf parent Is TabPage Then CType(parent.Parent, TabControl).SelectedTab = CType(parent, TabPage)
            parent = parent.Parent
        Loop
        If TypeOf target Is Button Then
            CType(target, Button).PerformClick()
        Else
            GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, New Object() {EventArgs.Empty})
        End If
    End Sub

    ''' <summary>Moves a track bar as a user's drag does: the value changes and Scroll is raised.</summary>
    Public Sub Drag(ByVal bar As TrackBar, ByVal value As Integer)
        bar.Value = value
        GetType(TrackBar).GetMethod("OnScroll", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(bar, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>Presses a key on a control, as the keyboard does: its KeyDown is raised.</summary>
    Public Sub Press(ByVal target As Control, ByVal key As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, New Object() {New KeyEventArgs(key)})
    End Sub

    Private Function DefaultAnswer(ByVal box As Form) As DialogResult
        Dim buttons As MessageBoxButtons = CType(Field(box, "msgbox_buttons"), MessageBoxButtons)
        Return If(buttons = MessageBoxButtons.YesNo OrElse buttons = MessageBoxButtons.YesNoCancel, DialogResult.Yes, DialogResult.OK)
    End Function

    Private Function Field(ByVal target As Object, ByVal name As String, Optional ByVal type As Type = Nothing) As Object
        Return If(type, target.GetType()).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(target)
    End Function

    Private Sub CallPrivate(ByVal type As Type, ByVal target As Object, ByVal name As String)
        type.GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, New Object() {Nothing, EventArgs.Empty})
    End Sub

    ''' <summary>The chip's register byte as the bridge holds it, read through the program's bridge object.</summary>
    Public Function ChipRegister(ByVal register As Integer, Optional ByVal address7 As Integer = &H18) As Integer
        Dim buffer(1) As Integer
        Assert.Equal(0, modHID.HID.isilhid_readI2C(CByte(address7 * 2), 1, 1, buffer, New Integer() {register}, False))
        Return buffer(0)
    End Function

    ''' <summary>Puts a byte into the chip's register through the program's bridge object.</summary>
    Public Sub SetChipRegister(ByVal register As Integer, ByVal value As Integer, Optional ByVal address7 As Integer = &H18)
        Assert.Equal(0, modHID.HID.isilhid_writeI2C(CByte(address7 * 2), 1, 1, New Integer() {value}, New Integer() {register}, False))
    End Sub

End Module
