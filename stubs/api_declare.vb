' Stand-in for src/api_declare.vb, compiled in its place off Windows (UseStubs): there is no Core Audio,
' kernel32 or user32 here. The playback devices are the names in the environment variable STFU_DEVICES
' ("Speakers;Headphones;HDMI"; none when it is unset), the first the default, all unmuted. The default
' device and the mute states stay in memory, and each change and each tone is printed to standard output.
' The keyboard hook is a message filter on the program's own windows, so a hotkey works here only while
' a window of the program has the keyboard focus.
Imports System.Runtime.InteropServices

Namespace api_declare

    Public Module CoreAudio
        Private ReadOnly Devices As String() = If(Environment.GetEnvironmentVariable("STFU_DEVICES"), "").Split({";"c}, StringSplitOptions.RemoveEmptyEntries)
        Private ReadOnly MutedDevices As New HashSet(Of String)
        Private DefaultName As String = Devices.FirstOrDefault()

        Public Function PlaybackDevices() As List(Of String)
            Return Devices.ToList()
        End Function

        Public Function DefaultDevice() As String
            Return DefaultName
        End Function

        Public Sub SetDefaultDevice(name As String)
            If Devices.Contains(name) Then
                DefaultName = name
                Console.WriteLine("default playback device: " & name)
            End If
        End Sub

        Public Function GetMute() As Boolean
            Return MutedDevices.Contains(DefaultName)
        End Function

        Public Sub SetMute(mute As Boolean)
            If mute Then MutedDevices.Add(DefaultName) Else MutedDevices.Remove(DefaultName)
            Console.WriteLine(DefaultName & " muted: " & mute)
        End Sub

        Public Function Beep(ByVal dwFreq As Integer, ByVal dwDuration As Integer) As Boolean
            Console.WriteLine("tone " & dwFreq & " Hz " & dwDuration & " ms on " & DefaultName)
            Threading.Thread.Sleep(dwDuration)
            Return True
        End Function

        Public Function SetWindowsHookEx(ByVal idHook As Integer, ByVal lpfn As LowLevelKeyboardProc, ByVal hMod As IntPtr, ByVal dwThreadId As Integer) As IntPtr
            Dim filter As New KeyUpFilter With {.Callback = lpfn}
            Application.AddMessageFilter(filter)
            Return GCHandle.ToIntPtr(GCHandle.Alloc(filter))
        End Function

        Public Function UnhookWindowsHookEx(ByVal hHook As IntPtr) As Boolean
            Dim handle As GCHandle = GCHandle.FromIntPtr(hHook)
            Application.RemoveMessageFilter(CType(handle.Target, IMessageFilter))
            handle.Free()
            Return True
        End Function

        Public Function CallNextHookEx(ByVal hHook As IntPtr, ByVal nCode As Integer, ByVal wParam As IntPtr, ByRef lParam As KBDLLHOOKSTRUCT) As IntPtr
            Return IntPtr.Zero
        End Function

        ' Hands each key release to the hook's callback, with the generic modifier codes that Mono reports
        ' given as the left-hand ones that a low-level hook reports; the message goes on as usual.
        Private Class KeyUpFilter
            Implements IMessageFilter
            Public Callback As LowLevelKeyboardProc

            Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
                If m.Msg = &H101 OrElse m.Msg = &H105 Then
                    Dim key As Keys = CType(m.WParam.ToInt32(), Keys)
                    Select Case key
                        Case Keys.ControlKey : key = Keys.LControlKey
                        Case Keys.ShiftKey : key = Keys.LShiftKey
                        Case Keys.Menu : key = Keys.LMenu
                    End Select
                    Callback.Invoke(0, New IntPtr(m.Msg), New KBDLLHOOKSTRUCT With {.vkCode = key})
                End If
                Return False
            End Function
        End Class
    End Module

End Namespace
