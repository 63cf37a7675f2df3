' Stand-in for SDCGDotNet.ActiveX, the maker's inter-process hook ("Crystal and Grid multiexe") through
' which SD programs pass name/value parameters to their parent or child processes and get answers back.
' Here it is plain and in-process: one shared instance keeps the registered hooks in memory, and a
' call made in this process raises CallEvent on that instance, where the handler may answer through
' the ByRef values.
Namespace SDCGDotNet

    Public Class ActiveX

#Region "Declarations"
        Private Shared pSharedActiveX As ActiveX
        Private Shared ReadOnly pLock As New Object

        ' Processes that registered to the hook (parents) and the children added to it.
        Private pRegistered As New List(Of Long)
        Private pChildren As New Dictionary(Of Long, Long)

        Public Event CallEvent(ByRef FromChild As Boolean, ByRef CallerProcessID As Integer, ByRef Param1 As String, ByRef Param1Value As String, ByRef Param2 As String, ByRef Param2Value As String, ByRef Param3 As String, ByRef Param3Value As String, ByRef Param4 As String, ByRef Param4Value As String, ByRef Param5 As String, ByRef Param5Value As String, ByRef Param6 As String, ByRef Param6Value As String, ByRef Param7 As String, ByRef Param7Value As String, ByRef Param8 As String, ByRef Param8Value As String, ByRef Param9 As String, ByRef Param9Value As String, ByRef Param10 As String, ByRef Param10Value As String)
#End Region

#Region "Hook"
        ''' <summary>
        ''' The one instance of this process; every caller gets the same object, so its CallEvent
        ''' handlers see the calls made by any other caller.
        ''' </summary>
        Public Function GetSharedActiveX() As ActiveX
            SyncLock pLock
                If pSharedActiveX Is Nothing Then pSharedActiveX = New ActiveX
                Return pSharedActiveX
            End SyncLock
        End Function

        Public Sub RegisterToHook(ByVal ProcessID As Integer)
            SyncLock pLock
                If Not pRegistered.Contains(ProcessID) Then pRegistered.Add(ProcessID)
            End SyncLock
        End Sub

        ''' <summary>
        ''' Adds a child process to the hook of the process that registered first.
        ''' </summary>
        Public Sub AddHookChild(ByVal ProcessID As Long)
            SyncLock pLock
                pChildren(ProcessID) = If(pRegistered.Count > 0, pRegistered(0), 0L)
            End SyncLock
        End Sub

        ''' <summary>
        ''' True when the process has a hook here: as a registered parent when AsParent is True,
        ''' otherwise as a registered process or an added child.
        ''' </summary>
        Public Function RemoteHookExists(ByVal ProcessID As Long, ByVal AsParent As Boolean) As Boolean
            SyncLock pLock
                If AsParent Then Return pRegistered.Contains(ProcessID)
                Return pRegistered.Contains(ProcessID) OrElse pChildren.ContainsKey(ProcessID)
            End SyncLock
        End Function
#End Region

#Region "Parameters"
        ''' <summary>
        ''' A parent asks its child: the call reaches CallEvent with FromChild False.
        ''' </summary>
        Public Sub GetChildParam(ByVal ChildProcessID As Integer, ByVal MyProcessID As Integer, ByRef Param1 As String, ByRef Param1Value As String, ByRef Param2 As String, ByRef Param2Value As String, ByRef Param3 As String, ByRef Param3Value As String, ByRef Param4 As String, ByRef Param4Value As String, ByRef Param5 As String, ByRef Param5Value As String, ByRef Param6 As String, ByRef Param6Value As String, ByRef Param7 As String, ByRef Param7Value As String, ByRef Param8 As String, ByRef Param8Value As String, ByRef Param9 As String, ByRef Param9Value As String, ByRef Param10 As String, ByRef Param10Value As String)
            Dim vFromChild As Boolean = False
            Dim vCaller As Integer = MyProcessID
            RaiseEvent CallEvent(vFromChild, vCaller, Param1, Param1Value, Param2, Param2Value, Param3, Param3Value, Param4, Param4Value, Param5, Param5Value, Param6, Param6Value, Param7, Param7Value, Param8, Param8Value, Param9, Param9Value, Param10, Param10Value)
        End Sub

        ''' <summary>
        ''' A child asks its parent: the call reaches CallEvent with FromChild True.
        ''' </summary>
        Public Sub GetParentParam(ByVal ChildProcessID As Integer, ByVal MyProcessID As Integer, ByRef Param1 As String, ByRef Param1Value As String, ByRef Param2 As String, ByRef Param2Value As String, ByRef Param3 As String, ByRef Param3Value As String, ByRef Param4 As String, ByRef Param4Value As String, ByRef Param5 As String, ByRef Param5Value As String, ByRef Param6 As String, ByRef Param6Value As String, ByRef Param7 As String, ByRef Param7Value As String, ByRef Param8 As String, ByRef Param8Value As String, ByRef Param9 As String, ByRef Param9Value As String, ByRef Param10 As String, ByRef Param10Value As String)
            Dim vFromChild As Boolean = True
            Dim vCaller As Integer = MyProcessID
            RaiseEvent CallEvent(vFromChild, vCaller, Param1, Param1Value, Param2, Param2Value, Param3, Param3Value, Param4, Param4Value, Param5, Param5Value, Param6, Param6Value, Param7, Param7Value, Param8, Param8Value, Param9, Param9Value, Param10, Param10Value)
        End Sub
#End Region

    End Class

End Namespace
