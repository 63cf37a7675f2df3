'Crystal And Grid Multiexe
Imports SDCGDotNet
''' <summary>
''' Connects this process to the shared SDCGDotNet hook so it can exchange up to ten name/value
''' pairs with parent or child processes. The constructor must run first, because it registers the
''' current process ID before any child is added. After that, parent requests arrive through
''' exe_CallEvent.
''' </summary>
Public Class SDMultiExe
    Implements IDisposable
    ''' <summary>
    ''' Declared WithEvents so that exe_CallEvent receives the CallEvent raised by the shared
    ''' object.
    ''' </summary>
    Private WithEvents exe As SDCGDotNet.ActiveX
    Private parentForm As System.Windows.Forms.Form
    Private RunForms As MobileAdmin.AppRunForm
    ''' <summary>
    ''' Captured once in the constructor. Reading parentForm.Handle there forces the window handle
    ''' to be created even if the form has not yet been shown.
    ''' </summary>
    Private Handle As Integer
    ''' <summary>
    ''' Busy-waits with no timeout until the hook reports that the child has registered. DoEvents
    ''' keeps the UI responsive during the wait, which also means other events, including CallEvent,
    ''' can run in the meantime.
    ''' </summary>
    Public Sub AddChild(ByVal ProcessID As Long)
        exe.AddHookChild(ProcessID)
        While Not exe.RemoteHookExists(ProcessID, False)
            System.Windows.Forms.Application.DoEvents()
        End While
    End Sub
    Public Function CreateProcess(ByVal ProcessPath As String) As Long
        Dim Proc As Long
        ' Shell returns the new process ID, which is widened to Long. The program starts minimized
        ' with focus.
        Proc = Shell(ProcessPath, AppWinStyle.MinimizedFocus)
        AddChild(Proc)
        Return Proc
    End Function
    Public Sub New(ByVal _parentForm As System.Windows.Forms.Form)
        ' Every instance works with the object returned by GetSharedActiveX instead of the freshly
        ' constructed one.
        exe = New SDCGDotNet.ActiveX().GetSharedActiveX()
        exe.RegisterToHook(System.Diagnostics.Process.GetCurrentProcess.Id)
        parentForm = _parentForm
        RunForms = New MobileAdmin.AppRunForm(parentForm)
        Handle = parentForm.Handle
    End Sub
    ''' <summary>
    ''' All arguments are ByRef so GetChildParam can write names and values back into them. The
    ''' current process ID identifies this side as the requester.
    ''' </summary>
    Public Sub RequestFromChild(ByRef ChildProcessID As Integer, ByRef Param1 As String, ByRef Param1Value As String, ByRef Param2 As String, ByRef Param2Value As String, ByRef Param3 As String, ByRef Param3Value As String, ByRef Param4 As String, ByRef Param4Value As String, ByRef Param5 As String, ByRef Param5Value As String, ByRef Param6 As String, ByRef Param6Value As String, ByRef Param7 As String, ByRef Param7Value As String, ByRef Param8 As String, ByRef Param8Value As String, ByRef Param9 As String, ByRef Param9Value As String, ByRef Param10 As String, ByRef Param10Value As String)
        exe.GetChildParam(ChildProcessID, System.Diagnostics.Process.GetCurrentProcess.Id, Param1, Param1Value, Param2, Param2Value, Param3, Param3Value, Param4, Param4Value, Param5, Param5Value, Param6, Param6Value, Param7, Param7Value, Param8, Param8Value, Param9, Param9Value, Param10, Param10Value)
    End Sub
    Public Sub RequestFromParent(ByRef ChildProcessID As Integer, ByRef Param1 As String, ByRef Param1Value As String, ByRef Param2 As String, ByRef Param2Value As String, ByRef Param3 As String, ByRef Param3Value As String, ByRef Param4 As String, ByRef Param4Value As String, ByRef Param5 As String, ByRef Param5Value As String, ByRef Param6 As String, ByRef Param6Value As String, ByRef Param7 As String, ByRef Param7Value As String, ByRef Param8 As String, ByRef Param8Value As String, ByRef Param9 As String, ByRef Param9Value As String, ByRef Param10 As String, ByRef Param10Value As String)
        exe.GetParentParam(ChildProcessID, System.Diagnostics.Process.GetCurrentProcess.Id, Param1, Param1Value, Param2, Param2Value, Param3, Param3Value, Param4, Param4Value, Param5, Param5Value, Param6, Param6Value, Param7, Param7Value, Param8, Param8Value, Param9, Param9Value, Param10, Param10Value)
    End Sub
    Private Sub exe_CallEvent(ByRef FromChild As Boolean, ByRef CallerProcessID As Integer, ByRef Param1 As String, ByRef Param1Value As String, ByRef Param2 As String, ByRef Param2Value As String, ByRef Param3 As String, ByRef Param3Value As String, ByRef Param4 As String, ByRef Param4Value As String, ByRef Param5 As String, ByRef Param5Value As String, ByRef Param6 As String, ByRef Param6Value As String, ByRef Param7 As String, ByRef Param7Value As String, ByRef Param8 As String, ByRef Param8Value As String, ByRef Param9 As String, ByRef Param9Value As String, ByRef Param10 As String, ByRef Param10Value As String) Handles exe.CallEvent
        ' Only calls coming from a parent are handled; anything raised by a child is ignored.
        If FromChild Then
            Exit Sub
        End If

        ' Because Param2Value is ByRef, the handle is written back to the parent as text. This
        ' only happens when Param2 is "HandleID".
        If Param1 = "Action" And Param1Value = "GetHandle" Then
            If Param2 = "HandleID" Then
                Param2Value = Handle
            End If
        End If
        If Param1 = "Action" And Param1Value = "Show" Then
            parentForm.Visible = True
            ' Width and height arrive as strings and are converted implicitly, so "800" becomes
            ' 800, while non-numeric text throws.
            parentForm.Width = Param2Value
            parentForm.Height = Param3Value
        End If
        If Param1 = "Action" And Param1Value = "OpenFrom" Then
            Dim Frm As String = ""
            Dim FrmIDValue As String = ""
            If Param2 = "FormTag" Then
                Frm = Param2Value
            End If
            If Param3 = "FormID" Then
                FrmIDValue = Param3Value
            End If
            If Frm <> "" Then
                ' The FormTag value must be the name of a parameterless public method on
                ' AppRunForm. CallByName binds to it late and fails at run time if no such method
                ' exists.
                CallByName(RunForms, Frm, CallType.Method)
            End If
        End If
    End Sub
    ' To detect redundant calls
    Private disposedValue As Boolean

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' The exe object is put back on the finalization queue before the field is cleared.
        ' Because of disposedValue, repeated Dispose calls do nothing, and the disposing flag is
        ' not consulted.
        If Not Me.disposedValue Then
            GC.ReRegisterForFinalize(exe)
            exe = Nothing
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Overridable to these methods.
    ' Put cleanup code in Dispose(ByVal disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        Me.Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region
End Class
