Imports System.Runtime.InteropServices

Namespace api_declare

    <StructLayout(LayoutKind.Sequential)>
    Public Structure KBDLLHOOKSTRUCT
        Public vkCode As Integer
        Public scanCode As Integer
        Public flags As Integer
        Public time As Integer
        Public dwExtraInfo As IntPtr
    End Structure

    Public Delegate Function LowLevelKeyboardProc(ByVal nCode As Integer, ByVal wParam As IntPtr, ByRef lParam As KBDLLHOOKSTRUCT) As IntPtr

    ' A low-level keyboard hook: raises KeyUp for every key released anywhere.
    Public Class KeyboardHook
        Private Const WH_KEYBOARD_LL As Integer = 13
        Private Const WM_KEYUP As Integer = &H101
        Private Const WM_SYSKEYUP As Integer = &H105

        Public Event KeyUp(ByVal Key As Keys)

        ' Kept in a field so that the delegate lives as long as the hook.
        Private ReadOnly HookProc As LowLevelKeyboardProc = AddressOf KeyboardProc
        Private ReadOnly HookHandle As IntPtr

        Public Sub New()
            HookHandle = SetWindowsHookEx(WH_KEYBOARD_LL, HookProc, Marshal.GetHINSTANCE(GetType(KeyboardHook).Module), 0)
        End Sub

        Private Function KeyboardProc(ByVal nCode As Integer, ByVal wParam As IntPtr, ByRef lParam As KBDLLHOOKSTRUCT) As IntPtr
            If nCode = 0 AndAlso (wParam.ToInt32() = WM_KEYUP OrElse wParam.ToInt32() = WM_SYSKEYUP) Then
                RaiseEvent KeyUp(CType(lParam.vkCode, Keys))
            End If
            Return CallNextHookEx(HookHandle, nCode, wParam, lParam)
        End Function

        Protected Overrides Sub Finalize()
            UnhookWindowsHookEx(HookHandle)
            MyBase.Finalize()
        End Sub
    End Class

End Namespace
