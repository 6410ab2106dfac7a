' Shows or hides a window's title bar by rewriting its Win32 style bits. VST_ShowTitleBar reads
' the window's rectangle and style, then adds or clears the caption, system menu and
' minimize/maximize bits. It writes the style back and calls SetWindowPos with the same rectangle
' so Windows redraws the frame. The vstShowTitleBar structure, passed ByRef, carries the handle,
' the button flags and the caption, with Tag holding the caption between a hide and the next show.
Imports System

Public Class TitleBar

    Public Function VST_ShowTitleBar(ByRef vShowTitle As vstShowTitleBar, ByVal bState As Boolean) As Boolean
        ' Any failing step jumps to bye, leaving the result False; only a run that reaches the end
        ' sets True.
        On Error GoTo bye
        Dim nStyle As Integer
        Dim vRect As RECT

        ' The rectangle is read before the style changes so the later SetWindowPos can apply the
        ' same position and size again.
        Call GetWindowRect(vShowTitle.hWnd, vRect)

        nStyle = GetWindowLong(vShowTitle.hWnd, GWL_STYLE)

        If bState Then
            ' Only the structure's Caption field changes, not the window's own text. WS_CAPTION is
            ' added only when the restored caption is non-empty, so showing with an empty Tag
            ' leaves the title bar off.
            vShowTitle.Caption = vShowTitle.Tag
            ' Each button bit is added only when its flag is True; on this path bits already
            ' present in the style are never cleared.
            If vShowTitle.ControlBox Then nStyle = nStyle Or WS_SYSMENU
            If vShowTitle.MaxButton Then nStyle = nStyle Or WS_MAXIMIZEBOX
            If vShowTitle.MinButton Then nStyle = nStyle Or WS_MINIMIZEBOX
            If vShowTitle.Caption <> "" Then nStyle = nStyle Or WS_CAPTION
        Else
            ' A hide saves the current caption in Tag unless the caption is already empty.
            If vShowTitle.Caption <> "" Then vShowTitle.Tag = vShowTitle.Caption
            vShowTitle.Caption = ""
            ' Example: the standard overlapped style &HCF0000 loses &H80000, &H10000, &H20000 and
            ' &HC00000 in turn and ends as &H40000, leaving only the sizing-frame bit.
            nStyle = nStyle And (Not WS_SYSMENU)
            nStyle = nStyle And (Not WS_MAXIMIZEBOX)
            nStyle = nStyle And (Not WS_MINIMIZEBOX)
            nStyle = nStyle And (Not WS_CAPTION)
        End If

        Call SetWindowLong(vShowTitle.hWnd, GWL_STYLE, nStyle)
        ' SWP_FRAMECHANGED makes Windows recompute the non-client area for the new style, and
        ' SWP_NOZORDER keeps the stacking order, so the 0 passed for hWndInsertAfter is ignored.
        Call SetWindowPos(vShowTitle.hWnd, 0, vRect.iLeft, vRect.iTop, vRect.iRight - vRect.iLeft, vRect.iBottom - vRect.iTop, ESetWindowPosStyles.SWP_NOOWNERZORDER Or ESetWindowPosStyles.SWP_NOZORDER Or ESetWindowPosStyles.SWP_FRAMECHANGED)
        VST_ShowTitleBar = True
        Exit Function
bye:
    End Function

    Private Declare Function SetWindowLong Lib "USER32" Alias "SetWindowLongA" (ByVal hWnd As Integer, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
    Private Declare Function GetWindowLong Lib "USER32" Alias "GetWindowLongA" (ByVal hWnd As Integer, ByVal nIndex As Integer) As Integer
    Private Declare Function SetWindowPos Lib "USER32" Alias "SetWindowPos" (ByVal hWnd As Integer, ByVal hWndInsertAfter As Integer, ByVal x As Integer, ByVal y As Integer, ByVal cx As Integer, ByVal cy As Integer, ByVal wFlags As Integer) As Integer
    Private Declare Function GetWindowRect Lib "USER32" Alias "GetWindowRect" (ByVal hWnd As Integer, ByRef lpRect As RECT) As Integer

    Const GMEM_DDESHARE As Short = 8192
    Const GMEM_DISCARDABLE As Short = 256
    Const GMEM_DISCARDED As Short = 16384
    Const GMEM_FIXED As Short = 0
    Const GMEM_INVALID_HANDLE As Short = -32768
    Const GMEM_LOCKCOUNT As Short = 255
    Const GMEM_MODIFY As Short = 128
    Const GMEM_MOVEABLE As Short = 2
    Const GMEM_NOCOMPACT As Short = 16
    Const GMEM_NODISCARD As Short = 32
    Const GMEM_NOT_BANKED As Short = 4096
    Const GMEM_NOTIFY As Short = 16384
    Const GMEM_SHARE As Short = 8192
    Const GMEM_VALID_FLAGS As Short = 32626
    Const GMEM_ZEROINIT As Short = 64
    Const GPTR As Boolean = True
    Const GWL_STYLE As Short = (-16)
    Const WS_CAPTION As Integer = &HC00000
    Const WS_MAXIMIZEBOX As Integer = &H10000
    Const WS_MINIMIZEBOX As Integer = &H20000
    Const WS_SYSMENU As Integer = &H80000

    Const DT_BOTTOM As Integer = &H8
    Const DT_CENTER As Integer = &H1
    Const DT_LEFT As Integer = &H0
    Const DT_CALCRECT As Integer = &H400
    Const DT_WORDBREAK As Integer = &H10
    Const DT_VCENTER As Integer = &H4
    Const DT_TOP As Integer = &H0
    Const DT_TABSTOP As Integer = &H80
    Const DT_SINGLELINE As Integer = &H20
    Const DT_RIGHT As Integer = &H2
    Const DT_NOCLIP As Integer = &H100
    Const DT_INTERNAL As Integer = &H1000
    Const DT_EXTERNALLEADING As Integer = &H200
    Const DT_EXPANDTABS As Integer = &H40
    Const DT_CHARSTREAM As Short = 4
    Const DT_NOPREFIX As Integer = &H800
    Const DT_EDITCONTROL As Integer = &H2000
    Const DT_PATH_ELLIPSIS As Integer = &H4000
    Const DT_END_ELLIPSIS As Integer = &H8000
    Const DT_MODIFYSTRING As Integer = &H10000
    Const DT_RTLREADING As Integer = &H20000
    Const DT_WORD_ELLIPSIS As Integer = &H40000

    Private Declare Function DrawText Lib "USER32" Alias "DrawTextA" (ByVal hDc As Integer, ByVal lpStr As String, ByVal nCount As Integer, ByRef lpRect As RECT, ByVal wFormat As Integer) As Integer
    Private Declare Function PathCompactPath Lib "shlwapi" Alias "PathCompactPathA" (ByVal hDc As Integer, ByVal lpszPath As String, ByVal dX As Integer) As Integer
    Private Enum ESetWindowPosStyles As Integer
        SWP_SHOWWINDOW = &H40
        SWP_HIDEWINDOW = &H80
        SWP_FRAMECHANGED = &H20
        SWP_NOACTIVATE = &H10
        SWP_NOCOPYBITS = &H100
        SWP_NOMOVE = &H2
        SWP_NOOWNERZORDER = &H200
        SWP_NOREDRAW = &H8
        SWP_NOREPOSITION = &H200
        SWP_NOSIZE = &H1
        SWP_NOZORDER = &H4
        SWP_DRAWFRAME = &H20
        HWND_NOTOPMOST = -2
    End Enum

    Public Structure vstFont
        Public Font As Font
        Public Color As Color
    End Structure

    ''' <summary>
    ''' VST_ShowTitleBar updates Caption and Tag in place; ControlBox, MinButton and MaxButton
    ''' choose which bits a show restores.
    ''' </summary>
    Public Structure vstShowTitleBar
        Public Caption As String
        Public hWnd As Integer
        Public Tag As String
        Public ControlBox As Boolean
        Public MinButton As Boolean
        Public MaxButton As Boolean
    End Structure

    Public Sub Dispose()
        Me.Finalize()
        GC.SuppressFinalize(Me)
    End Sub
End Class
