' Builds one GDI brush, either a solid color or a gradient bitmap made into a pattern brush, and
' keeps its handle in the shared BarBrush. Paint_MenuBar then sets that brush as a menu's
' background and redraws the form's menu bar. CreateBrush must run before Paint_MenuBar, and
' DeleteBrushObject releases the handle once the menu no longer uses it.
Imports System.Windows.Forms
Imports System.Runtime.InteropServices
Namespace VeldeTec
Public Class CustomMenuBarDrawing
    Private Declare Function DrawMenuBar Lib "user32.dll" (ByVal hwnd As IntPtr) As Integer
    Private Declare Function SetMenuInfo Lib "user32.dll" (ByVal hmenu As IntPtr, ByRef mi As MENUINFO) As Integer
    Private Declare Function CreateSolidBrush Lib "gdi32.dll" (ByVal crColor As Integer) As IntPtr
    Private Declare Function CreatePatternBrush Lib "gdi32.dll" (ByVal hbmp As IntPtr) As IntPtr
    Private Declare Function DeleteObject Lib "gdi32.dll" (ByVal hObject As IntPtr) As Boolean
    Private Const MIM_BACKGROUND As Integer = &H2
    Private Structure MENUINFO
        Public cbSize As Integer
        Public fMask As Integer
        Public dwStyle As Integer
        Public cyMax As Integer
        Public hbrBack As IntPtr
        Public dwContextHelpID As Integer
        Public dwMenuData As IntPtr
        ''' <summary>
        ''' cbSize gets the marshalled size of the structure, which the API reads to know the
        ''' layout; every other field starts at zero.
        ''' </summary>
        Public Sub New(ByVal owner As Control)
            cbSize = Marshal.SizeOf(GetType(MENUINFO))
        End Sub
    End Structure
    Private Shared BarBrush As IntPtr

    Public Enum BrushStyle
        SingleColorBrush = 0
        GradientColorBrush = 1
    End Enum
    Public Shared Sub Paint_MenuBar(ByVal form As Form, ByVal mnu As Menu)
        Dim info As New MENUINFO(form)
        With info
            ' MIM_BACKGROUND makes SetMenuInfo read only hbrBack, so the zeroed fields are not
            ' applied.
            .fMask = MIM_BACKGROUND
            .hbrBack = BarBrush
            SetMenuInfo(mnu.Handle, info)
        End With
        DrawMenuBar(form.Handle)
    End Sub

    Public Shared Function CreateBrush(ByVal form As Form, ByVal brmode As BrushStyle, ByVal color As Color, ByVal grcolor2 As Color, Optional ByVal grmode As Drawing2D.LinearGradientMode = Drawing2D.LinearGradientMode.Horizontal) As IntPtr
        If brmode = BrushStyle.SingleColorBrush Then
            ' ToOle gives the Win32 color integer, e.g. Color.Red becomes 255.
            BarBrush = CreateSolidBrush(ColorTranslator.ToOle(color))
        ElseIf brmode = BrushStyle.GradientColorBrush Then
            ' Width comes from the form and height from the system menu height, so on a form that
            ' later grows wider the pattern repeats across the bar.
            Dim brushbmp As New Bitmap(form.Width, SystemInformation.MenuHeight)
            Dim g As Graphics = Graphics.FromImage(brushbmp)
            Dim rect As Rectangle
            Dim lgbrush As Drawing2D.LinearGradientBrush
            With rect
                .Location = Point.Empty
                .Size = brushbmp.Size
            End With
            lgbrush = New Drawing2D.LinearGradientBrush(New Rectangle(Point.Empty, brushbmp.Size), color, grcolor2, grmode)
            g.FillRectangle(lgbrush, rect)
            ' GetHbitmap makes a separate GDI bitmap that the Dispose calls below do not free, so
            ' it gets its own DeleteObject.
            Dim hbmp As IntPtr = brushbmp.GetHbitmap
            BarBrush = CreatePatternBrush(hbmp)
            DeleteObject(hbmp)
            g.Dispose()
            brushbmp.Dispose()
            lgbrush.Dispose()
        End If
        Return BarBrush
    End Function

    ''' <summary>
    ''' BarBrush keeps the deleted handle value, so CreateBrush must run again before another
    ''' Paint_MenuBar.
    ''' </summary>
    Public Shared Sub DeleteBrushObject()
        DeleteObject(BarBrush)
    End Sub
End Class
End Namespace
