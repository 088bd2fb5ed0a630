Imports System.Runtime.InteropServices
Imports System.Windows.Forms

Module modSupport
    ''' <summary>
    ''' Blocks the calling thread, so on the UI thread the window does not repaint during the wait.
    ''' Pause keeps the UI responsive.
    ''' </summary>
    Public Sub Sleep(ByVal dwMilliseconds As Integer)
        System.Threading.Thread.Sleep(dwMilliseconds)
    End Sub

    Public Function getControlFromName(Page As Control, controlName As String) As Control
        ' Can be called from the Form_Load event procedure or a user-defined procedure outside 
        ' of Form_Load to find controls from Page Control.  Includes searching into multi-level 
        ' nested Control Arrays and Frames.

        Dim bFound As Boolean
        bFound = False
        Return getControlFromNameRecurse(Page, controlName, bFound)

    End Function
    ''' <summary>
    ''' found is passed ByRef through the whole recursion, so the first case-insensitive match,
    ''' depth first, ends the search. No match returns Nothing.
    ''' </summary>
    Private Function getControlFromNameRecurse(Page As Control, controlName As String, ByRef found As Boolean) As Control
        Dim ctrl As Control = Nothing

        For Each childCtrl As Control In Page.Controls
            If Not found Then
                If String.Compare(childCtrl.Name, controlName, True) = 0 Then
                    found = True
                    ctrl = childCtrl
                ElseIf childCtrl.Controls.Count > 0 Then
                    ctrl = getControlFromNameRecurse(childCtrl, controlName, found)
                End If
            End If
        Next
        Return ctrl
    End Function
    ''' <summary>
    ''' The index is the run of trailing digits in Name, e.g. "Button12" gives 12. A name without a
    ''' trailing digit shows a box and returns 0, the same as a real index 0.
    ''' </summary>
    Public Function getControlIndex(ByVal sender As Control) As Integer

        Dim i As Integer
        Dim lControlIndex As Integer
        Dim sName As String
        ' Check if control has an index
        'USE FUNCTION AS: getControlIndex (Index) of CONTROL ARRAY
        lControlIndex = 0
        sName = sender.Name
        i = sName.Length
        Do While i > 0
            If Not IsNumeric(sName.Substring(i - 1, 1)) Then
                Exit Do
            End If
            lControlIndex = lControlIndex + 1
            i = i - 1

            If i = 0 Then
                Exit Do
            End If
        Loop
        If lControlIndex = 0 Then
            MsgBox("Not a control array")
            Return 0 'Not a control array
        End If

        'Extract the control index
        Return CInt(Val(sName.Substring(sName.Length - lControlIndex, lControlIndex)))
    End Function
    Public Sub Pause(msDelay As Integer)
        Dim StopTime As DateTime
        Dim CurrTime As DateTime

        CurrTime = Now
        StopTime = CurrTime.AddMilliseconds(msDelay)
        ' DoEvents lets other event handlers run during the wait, so code can re-enter here. Steps
        ' are at least 4 ms.
        While CurrTime < StopTime
            Sleep(4)
            Application.DoEvents()
            CurrTime = Now

        End While
    End Sub

End Module
