Imports System.Runtime.InteropServices

Module Keyboard
    Declare Function UnhookWindowsHookEx Lib "user32" (ByVal hHook As Integer) As Integer
    Declare Function SetWindowsHookEx Lib "user32" Alias "SetWindowsHookExA" (ByVal idHook As Integer, ByVal lpfn As KeyboardHookDelegate, ByVal hmod As Integer, ByVal dwThreadId As Integer) As Integer
    Private Declare Function GetAsyncKeyState Lib "user32" (ByVal vKey As Integer) As Integer
    Private Declare Function CallNextHookEx Lib "user32" (ByVal hHook As Integer, ByVal nCode As Integer, _
       ByVal wParam As Integer, ByRef lParam As KBDLLHOOKSTRUCT) As Integer

    Private Const HC_ACTION As Integer = 0
    Private Const LLKHF_EXTENDED As Integer = &H1
    Private Const LLKHF_INJECTED As Integer = &H10
    Private Const LLKHF_ALTDOWN As Integer = &H20
    Private Const LLKHF_UP As Integer = &H80

    Private Const WH_KEYBOARD_LL As Integer = 13

    Public KeyboardHandle As Integer

    Public tus_sag As Boolean = False
    Public tus_sol As Boolean = False
    Public tus_ates As Boolean = False
    Public tus_ozel As Boolean = False

    ''' <summary>
    ''' Field order and sizes mirror the Win32 KBDLLHOOKSTRUCT.
    ''' </summary>
    Public Structure KBDLLHOOKSTRUCT
        Dim vkCode As Integer
        Dim scanCode As Integer
        Dim flags As Integer
        Dim time As Integer
        Dim dwExtraInfo As Integer
    End Structure

    Public Delegate Function KeyboardHookDelegate(ByVal Code As Integer, ByVal wParam As Integer, _
       ByRef lParam As KBDLLHOOKSTRUCT) As Integer

    ''' <summary>
    ''' Kept in a module field so the delegate stays alive while Windows holds its native pointer.
    ''' If the delegate were collected, the hook would call freed code.
    ''' </summary>
    <MarshalAs(UnmanagedType.FunctionPtr)> _
    Dim callback As KeyboardHookDelegate


    Public Function IsHooked(ByRef Hookstruct As KBDLLHOOKSTRUCT) As Boolean

        If Hookstruct.vkCode = Keys.Up Then
            ' Arrow keys are extended keys, so a press has LLKHF_EXTENDED alone and a release adds
            ' LLKHF_UP. Any other flag, such as injected or Alt held, leaves the state unchanged.
            If Hookstruct.flags = LLKHF_EXTENDED Then
                tus_ates = True
            ElseIf Hookstruct.flags = (LLKHF_UP Or LLKHF_EXTENDED) Then
                tus_ates = False
            End If

        ElseIf Hookstruct.vkCode = Keys.Down Then
            If Hookstruct.flags = LLKHF_EXTENDED Then
                tus_ozel = True
            ElseIf Hookstruct.flags = (LLKHF_UP Or LLKHF_EXTENDED) Then
                tus_ozel = False
            End If

        ElseIf Hookstruct.vkCode = Keys.Left Then
            If Hookstruct.flags = LLKHF_EXTENDED Then
                tus_sol = True
            ElseIf Hookstruct.flags = (LLKHF_UP Or LLKHF_EXTENDED) Then
                tus_sol = False
            End If

        ElseIf Hookstruct.vkCode = Keys.Right Then
            If Hookstruct.flags = LLKHF_EXTENDED Then
                tus_sag = True
            ElseIf Hookstruct.flags = (LLKHF_UP Or LLKHF_EXTENDED) Then
                tus_sag = False
            End If

        ElseIf Hookstruct.vkCode = Keys.Q And Hookstruct.flags = 0 Then
            ' Q acts only when flags is 0, a plain press; its release (flags 128) is ignored.
            If Not Form.ActiveForm Is Nothing Then
                Form.ActiveForm.Close()
            End If
        End If

    End Function

    Public Function KeyboardCallback(ByVal Code As Integer, ByVal wParam As Integer, _
       ByRef lParam As KBDLLHOOKSTRUCT) As Integer
        ' Negative codes must go straight to CallNextHookEx.
        If Code = HC_ACTION Then
            If IsHooked(lParam) Then
                Return 1
            End If
        End If

        Return CallNextHookEx(KeyboardHandle, Code, wParam, lParam)
    End Function


    Public Sub HookKeyboard()

        callback = AddressOf KeyboardCallback
        ' Thread id 0 makes this low-level hook system-wide.
        KeyboardHandle = SetWindowsHookEx(WH_KEYBOARD_LL, callback, System.Runtime.InteropServices.Marshal.GetHINSTANCE(System.Reflection.Assembly.GetExecutingAssembly.GetModules()(0)).ToInt32(), 0)

    End Sub

    Public Function Hooked()
        ' 0 means SetWindowsHookEx was never called or failed.
        Return Not KeyboardHandle = 0
    End Function

    Public Sub UnhookKeyboard()
        If Hooked() Then
            UnhookWindowsHookEx(KeyboardHandle)
        End If
    End Sub

End Module
