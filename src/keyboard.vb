Imports System.Runtime.InteropServices

Module Keyboard
    ''' <summary>
    ''' Generic Control code 0x11 matches either Ctrl key; VK_LCONTROL and VK_RCONTROL tell them
    ''' apart.
    ''' </summary>
    Public Const VK_CONTROL As Integer = 17

    ' Summary:
    '     ESC key
    Public Const VK_ESCAPE As Integer = 27
    '
    ' Summary:
    '     DELETE key.
    Public Const VK_DELETE As Integer = 46

    ''' <summary>
    ''' Left mouse button.
    ''' </summary>
    ''' <remarks>
    ''' This is a logical mouse button. It can be changed by the user (with the System.Windows.Forms.SystemInformation.MouseButtonsSwapped
    ''' property). If that is the case, then this constant actually represents the
    ''' physical right mouse button.
    ''' </remarks>
    Private Const VK_LBUTTON = &H1

    ''' <summary>
    ''' Right mouse button.
    ''' </summary>
    ''' <remarks>
    ''' This is a logical mouse button. It can be changed by the user (with the System.Windows.Forms.SystemInformation.MouseButtonsSwapped
    ''' property). If that is the case, then this constant actually represents the
    ''' physical left mouse button.
    ''' </remarks>
    Private Const VK_RBUTTON = &H2

    ''' <summary>
    ''' Control-break key.
    ''' </summary>
    Private Const VK_CANCEL = &H3

    ''' <summary>
    ''' Middle mouse button.
    ''' </summary>
    ''' <remarks>
    ''' This is a logical mouse button. It can be changed by the user (with the System.Windows.Forms.SystemInformation.MouseButtonsSwapped
    ''' property). If that is the case, then this constant actually represents the
    ''' physical left mouse button.
    ''' </remarks>
    Private Const VK_MBUTTON = &H4

    ''' <summary>
    ''' CLEAR key.
    ''' </summary>
    Private Const VK_CLEAR = &HC

    ''' <summary>
    ''' PAGE UP key.
    ''' </summary>
    Private Const VK_PRIOR = &H21

    ''' <summary>
    ''' SELECT key.
    ''' </summary>
    Private Const VK_SELECT = &H29

    ''' <summary>
    ''' PRINT key.
    ''' </summary>
    Private Const VK_PRINT = &H2A

    ''' <summary>
    ''' EXECUTE key.
    ''' </summary>
    Private Const VK_EXECUTE = &H2B

    ''' <summary>
    ''' SNAPSHOT key.
    ''' </summary>
    Private Const VK_SNAPSHOT = &H2C

    ''' <summary>
    ''' HELP key.
    ''' </summary>
    Private Const VK_HELP = &H2F

    ''' <summary>
    ''' Separator key.
    ''' </summary>
    Private Const VK_SEPARATOR = &H6C

    ''' <summary>
    ''' LEFT SHIFT key.
    ''' </summary>
    Private Const VK_LSHIFT = &HA0

    ''' <summary>
    ''' RIGHT SHIFT key.
    ''' </summary>
    Private Const VK_RSHIFT = &HA1

    ''' <summary>
    ''' LEFT CONTROL key.
    ''' </summary>
    Private Const VK_LCONTROL = &HA2

    ''' <summary>
    ''' RIGHT CONTROL key.
    ''' </summary>
    Private Const VK_RCONTROL = &HA3

    ''' <summary>
    ''' LEFT MENU key.
    ''' </summary>
    Private Const VK_LMENU = &HA4

    ''' <summary>
    ''' RIGHT MENU key.
    ''' </summary>
    Private Const VK_RMENU = &HA5

    ''' <summary>
    ''' ATTN key.
    ''' </summary>
    Private Const VK_ATTN = &HF6

    ''' <summary>
    ''' CRSEL key.
    ''' </summary>
    Private Const VK_CRSEL = &HF7

    ''' <summary>
    ''' EXSEL key.
    ''' </summary>
    Private Const VK_EXSEL = &HF8

    ''' <summary>
    ''' ERASE EOF key.
    ''' </summary>
    Private Const VK_EREOF = &HF9

    ''' <summary>
    ''' PLAY key.
    ''' </summary>
    Private Const VK_PLAY = &HFA

    ''' <summary>
    ''' ZOOM key.
    ''' </summary>
    Private Const VK_ZOOM = &HFB

    ''' <summary>
    ''' NONAME key
    ''' </summary>
    Private Const VK_NONAME = &HFC

    ''' <summary>
    ''' PA1 key.
    ''' </summary>
    Private Const VK_PA1 = &HFD

    ''' <summary>
    ''' CLEAR key.
    ''' </summary>
    Private Const VK_OEM_CLEAR = &HFE

    ''' <summary>
    ''' Win32 low-level keyboard hook constants. HC_ACTION is the hook code to process, and the
    ''' LLKHF_ values are single bits of the hook's flags field, tested with And.
    ''' </summary>
    Private Const HC_ACTION As Integer = 0

    Private Const LLKHF_EXTENDED As Integer = 1

    Private Const LLKHF_INJECTED As Integer = 16

    Private Const LLKHF_ALTDOWN As Integer = 32

    Private Const LLKHF_UP As Integer = 128

    ''' <summary>
    ''' Hook type passed to SetWindowsHookEx for a low-level, system-wide keyboard hook.
    ''' </summary>
    Private Const WH_KEYBOARD_LL As Integer = 13

    Public KeyboardHandle As Integer
    ''' <summary>
    ''' Maps a virtual-key code (Integer) to its display name. Hashtable.Add throws on a duplicate
    ''' key, so riempi must run only once.
    ''' </summary>
    Private arr As New Hashtable

    ''' <summary>
    ''' Display names stored as values in arr; only these two are added by riempi.
    ''' </summary>
    Public Const SVK_CONTROL = "CONTROL"
    Public Const SVK_DELETE = "DELETE"


    ''' <summary>
    ''' Names for the private VK_ codes above; none of them are added to arr.
    ''' </summary>
    Private Const SVK_LBUTTON = "LBUTTON"
    Private Const SVK_RBUTTON = "RBUTTON"
    Private Const SVK_CANCEL = "CANCEL"
    Private Const SVK_MBUTTON = "MBUTTON"
    Private Const SVK_CLEAR = "CLEAR"
    Private Const SVK_PRIOR = "PRIOR"
    Private Const SVK_SELECT = "SELECT"
    Private Const SVK_PRINT = "PRINT"
    Private Const SVK_EXECUTE = "EXEC"
    Private Const SVK_SNAPSHOT = "SNAP"
    Private Const SVK_HELP = "HELP"
    Private Const SVK_SEPARATOR = "SEPARATOR"
    Private Const SVK_LSHIFT = "L SHIFT"
    Private Const SVK_RSHIFT = "R SHIFT"
    Private Const SVK_LCONTROL = "L CTRL"

    Private Const SVK_RCONTROL = "R CTRL"

    ''' <summary>
    ''' Win32 call: the high bit of the result is set while the key is down at call time, so a
    ''' negative Short means pressed. Keys values are the same virtual-key codes as the VK_
    ''' constants.
    ''' </summary>
    <DllImport("user32", EntryPoint:="GetAsyncKeyState", ExactSpelling:=True, CharSet:=CharSet.Ansi, SetLastError:=True)> _
    Public Function GetAsyncKeyState(ByVal vKey As Windows.Forms.Keys) As Short
    End Function

    ''' <summary>
    ''' Fills arr with Control and Delete only; a second call throws ArgumentException from the
    ''' duplicate keys.
    ''' </summary>
    Public Sub riempi()
        arr.Add(VK_CONTROL, SVK_CONTROL)
        arr.Add(VK_DELETE, SVK_DELETE)

    End Sub

End Module
