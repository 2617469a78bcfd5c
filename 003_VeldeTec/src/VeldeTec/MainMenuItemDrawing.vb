' Paints owner-drawn main-menu items with GDI+, taking colors, fonts and flags from the per-item
' settings that MiriMexSkinner.GetMenuInfo returns. DrawMenuItem is the single public entry: it
' picks a background painter from the item's DrawItemState (hover, selection, or plain clearing
' through MenuItemDrawing) and then always calls DrawText, so the text lands on top of the
' background. DrawText splits the caption and optional shortcut text built by JoinItemText and
' places them at opposite ends of one rectangle, swapping ends for right-to-left menus. Brushes
' and pens are created within each paint call and disposed before it returns.
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Drawing2D

Namespace VeldeTec
Public Class MainMenuItemDrawing
    ''' <summary>
    ''' Number of pens GetShadowPens builds, and the multiplier for their starting alpha.
    ''' </summary>
    Private Const cintShadow As Integer = 3

    Public Sub New()
    End Sub

    Public Shared Sub DrawMenuItem(ByVal e As DrawItemEventArgs, _
        ByVal menu_item As MenuItem)

        ' Disabled items get the plain background and grayed text, never the hover or selection
        ' look.
        If CBool(e.State And DrawItemState.Disabled) Then
            MenuItemDrawing.ClearBackGround(e, menu_item)
            DrawText(menu_item, e)
            Return
        End If

        ' HotLight is tested before Selected, so an item flagged both ways gets the hover look.
        If CBool(e.State And DrawItemState.HotLight) Then
            DrawHoverRect(e, menu_item)
        ElseIf CBool(e.State And DrawItemState.Selected) Then
            DrawSelectionRect(e, menu_item)
        Else
            MenuItemDrawing.ClearBackGround(e, menu_item)
        End If

        DrawText(menu_item, e)

    End Sub

    Private Shared Sub DrawText(ByVal menu_item As MenuItem, _
        ByVal e As DrawItemEventArgs)
        Dim rectString As RectangleF
        Dim drawFormat As StringFormat
        Dim itemText() As String
        Dim font As Font
        Dim b As Brush

        Dim mi As MiriMexSkinner.MenuInfo
        mi = MiriMexSkinner.GetMenuInfo(menu_item)

        ' The text area starts 32 px in from the left and is 48 px narrower; for example, bounds
        ' X=0, Width=200 give a rectangle from X=32, 152 wide, at full item height.
        rectString = New RectangleF(e.Bounds.X + 32, e.Bounds.Top, _
            e.Bounds.Width - 48, e.Bounds.Height)

        b = New SolidBrush(mi.MenuFontColor)
        font = mi.MenuFont
        ' Splitting on Chr(2), the separator JoinItemText inserts, leaves the caption in
        ' itemText(0) and the shortcut label, when present, in itemText(1).
        itemText = Split(JoinItemText(menu_item), Chr(2))

        drawFormat = New StringFormat(StringFormatFlags.NoWrap)
        drawFormat.LineAlignment = StringAlignment.Center
        ' Show makes an ampersand mark an underlined access key instead of being printed.
        drawFormat.HotkeyPrefix = Drawing.Text.HotkeyPrefix.Show

        ' Window-menu items use a wider rectangle: with X=0, Width=200 the text starts at X=8 and
        ' is 192 wide.
        If MiriMexSkinner.WindowMenu(menu_item) Then rectString = New RectangleF(e.Bounds.X + 8, e.Bounds.Y, e.Bounds.Width - 8, e.Bounds.Height)

        ' Right-to-left menus shift the rectangle left by 8 px for window-menu items and 10 px
        ' otherwise; with X=0, Width=200 a normal item's rectangle then starts at X=22.
        If MiriMexSkinner.RTLMenu(menu_item) Then
            If MiriMexSkinner.WindowMenu(menu_item) Then
                rectString.Offset(-8.0!, 0)
            Else
                rectString.Offset(-10.0!, 0)
            End If
        End If
            ' The brush made above is discarded and replaced by one chosen from the item state.
            ' Selected is tested before HotLight here, the reverse of DrawMenuItem's order, so an
            ' item with both flags keeps the normal font color.
            b.Dispose()
            If CBool(e.State And DrawItemState.Selected) Then
                b = New SolidBrush(mi.MenuFontColor)
                font = mi.MenuFont

            ElseIf CBool(e.State And DrawItemState.HotLight) Then
                ' Only the Custom style has its own highlight font and color; every other style
                ' keeps the normal menu font and color when hovered.
                If mi.mnuStyle = Globals.MenuStyles.Custom Then
                    b = New SolidBrush(mi.HiLiteFontColor)
                    font = mi.HiliteFont
                Else
                    b = New SolidBrush(mi.MenuFontColor)
                    font = mi.MenuFont
                End If

            Else
                b = New SolidBrush(mi.MenuFontColor)
                font = mi.MenuFont
            End If

            ' Disabled overrides any earlier choice with the system gray-text color and the normal
            ' menu font.
            If CBool(e.State And DrawItemState.Disabled) Then
                b.Dispose()
                b = New SolidBrush(SystemColors.GrayText)
                font = mi.MenuFont
            End If
            ' In right-to-left menus the caption is right-aligned.
            If MiriMexSkinner.RTLMenu(menu_item) Then drawFormat.Alignment = StringAlignment.Far
            e.Graphics.DrawString(itemText(0), font, b, rectString, drawFormat)

        ' The shortcut is drawn only when the split produced exactly two parts, in the same
        ' rectangle, font and brush as the caption but at the opposite end: right for normal
        ' menus, left for right-to-left ones.
        If UBound(itemText) = 1 Then
            drawFormat.Alignment = StringAlignment.Far
            If MiriMexSkinner.RTLMenu(menu_item) Then drawFormat.Alignment = StringAlignment.Near
            e.Graphics.DrawString(itemText(1), font, b, rectString, drawFormat)
        End If
        b.Dispose()
        drawFormat.Dispose()
        itemText = Nothing
    End Sub

    ''' <summary>
    ''' Builds the text DrawText splits: the item caption, followed by Chr(2) and the shortcut name
    ''' when ShowShortcut is on and a shortcut is set. The Shortcut value is cast to Keys so the
    ''' Keys type converter renders it as a readable combination such as Ctrl+S.
    ''' </summary>
    Private Shared Function JoinItemText(ByVal menu_item As MenuItem) As String
        Dim strText As String
        strText = menu_item.Text
        If menu_item.ShowShortcut And _
            menu_item.Shortcut <> Shortcut.None Then
            Dim sc As Keys = menu_item.Shortcut
            strText &= Chr(2) & _
                TypeDescriptor.GetConverter( _
                GetType(Keys)).ConvertToString(sc)
        End If
        Return strText
    End Function

    ''' <summary>
    ''' Paints the hover background. The brush depends on both MenuBarItemFillStyle and the menu
    ''' style: Custom uses MenuBarHiLite_Color1 and Color2 as a vertical gradient, or Color1 alone
    ''' for FillColor; the Office2003 styles use a white-to-XPB_ChkNormalColor gradient under either
    ''' fill style, and the VSDotNetIDE styles use their solid highlight colors under either.
    ''' </summary>
    Private Shared Sub DrawHoverRect(ByVal e As DrawItemEventArgs, _
        ByVal menu_item As MenuItem)

        Dim myBrush As Brush
        Dim mi As MiriMexSkinner.MenuInfo
        Dim DrawRect As Rectangle
        mi = MiriMexSkinner.GetMenuInfo(menu_item)
        ' Used only as the gradient's bounds, so the gradient spans the item's height less one
        ' pixel at top and bottom.
        DrawRect = New Rectangle(e.Bounds.X, e.Bounds.Y + 1, _
            e.Bounds.Width, e.Bounds.Height - 2)

        If mi.MenuBarItemFillStyle = Globals.MenuBarItemFillStyles.FillGradient Then
            If mi.mnuStyle = Globals.MenuStyles.Custom Then
                myBrush = New LinearGradientBrush(DrawRect, mi.MenuBarHiLite_Color1, mi.MenuBarHiLite_Color2, 90.0, False)
            ElseIf mi.mnuStyle = Globals.MenuStyles.Office2003_XPBlue Then
                myBrush = New LinearGradientBrush(DrawRect, Color.White, Globals.XPB_ChkNormalColor, 90, False)
            ElseIf mi.mnuStyle = Globals.MenuStyles.Office2003_XPOliveGreen Then
                myBrush = New LinearGradientBrush(DrawRect, Color.White, Globals.XPB_ChkNormalColor, 90, False)
            ElseIf mi.mnuStyle = Globals.MenuStyles.Office2003_XPSilver Then
                myBrush = New LinearGradientBrush(DrawRect, Color.White, Globals.XPB_ChkNormalColor, 90, False)
            ElseIf mi.mnuStyle = Globals.MenuStyles.Office2003_XPClassic Then
                myBrush = New LinearGradientBrush(DrawRect, Color.White, Globals.XPB_ChkNormalColor, 90, False)
            ElseIf mi.mnuStyle = Globals.MenuStyles.VSDotNetIDE_XPBlue Then
                myBrush = New SolidBrush(Globals.VSDNxpb_HiLiteColor)
            ElseIf mi.mnuStyle = Globals.MenuStyles.VSDotNetIDE_XPOliveGreen Then
                myBrush = New SolidBrush(Globals.VSDNxpog_HiLiteColor)
            ElseIf mi.mnuStyle = Globals.MenuStyles.VSDotNetIDE_XPSilver Then
                myBrush = New SolidBrush(Globals.VSDNxps_HiLiteColor)
            ElseIf mi.mnuStyle = Globals.MenuStyles.VSDotNetIDE_XPClassic Then
                myBrush = New SolidBrush(Globals.VSDNxpcl_HiLiteColor)
            End If
        ElseIf mi.MenuBarItemFillStyle = Globals.MenuBarItemFillStyles.FillColor Then
            If mi.mnuStyle = Globals.MenuStyles.Custom Then
                myBrush = New SolidBrush(mi.MenuBarHiLite_Color1)
            ElseIf mi.mnuStyle = Globals.MenuStyles.Office2003_XPBlue Then
                myBrush = New LinearGradientBrush(DrawRect, Color.White, Globals.XPB_ChkNormalColor, 90, False)
            ElseIf mi.mnuStyle = Globals.MenuStyles.Office2003_XPOliveGreen Then
                myBrush = New LinearGradientBrush(DrawRect, Color.White, Globals.XPB_ChkNormalColor, 90, False)
            ElseIf mi.mnuStyle = Globals.MenuStyles.Office2003_XPSilver Then
                myBrush = New LinearGradientBrush(DrawRect, Color.White, Globals.XPB_ChkNormalColor, 90, False)
            ElseIf mi.mnuStyle = Globals.MenuStyles.Office2003_XPClassic Then
                myBrush = New LinearGradientBrush(DrawRect, Color.White, Globals.XPB_ChkNormalColor, 90, False)
            ElseIf mi.mnuStyle = Globals.MenuStyles.VSDotNetIDE_XPBlue Then
                myBrush = New SolidBrush(Globals.VSDNxpb_HiLiteColor)
            ElseIf mi.mnuStyle = Globals.MenuStyles.VSDotNetIDE_XPOliveGreen Then
                myBrush = New SolidBrush(Globals.VSDNxpog_HiLiteColor)
            ElseIf mi.mnuStyle = Globals.MenuStyles.VSDotNetIDE_XPSilver Then
                myBrush = New SolidBrush(Globals.VSDNxps_HiLiteColor)
            ElseIf mi.mnuStyle = Globals.MenuStyles.VSDotNetIDE_XPClassic Then
                myBrush = New SolidBrush(Globals.VSDNxpcl_HiLiteColor)
            End If
        End If

        ' With bounds X=0, Y=0, Width=60, Height=20, the fill covers x 2..56 and y 1..18; the
        ' border then drawn at x=1 and x=57, y=1 and y=19 frames it, overwriting the fill's top
        ' row.
        e.Graphics.FillRectangle(myBrush, _
            e.Bounds.X + 2, _
            e.Bounds.Y + 1, _
            e.Bounds.Width - 5, _
            e.Bounds.Height - 2)
        myBrush.Dispose()
        Dim pen As Pen

        ' Border pen per style; Custom takes the item's own Border_Color, the other styles a color
        ' from Globals.
        If mi.mnuStyle = Globals.MenuStyles.Custom Then pen = New Pen(mi.Border_Color)
        If mi.mnuStyle = Globals.MenuStyles.Office2003_XPBlue Then pen = New Pen(Globals.XPB_BorderColor)
        If mi.mnuStyle = Globals.MenuStyles.Office2003_XPOliveGreen Then pen = New Pen(Globals.XPOG_BorderColor)
        If mi.mnuStyle = Globals.MenuStyles.Office2003_XPSilver Then pen = New Pen(Globals.XPS_BorderColor)
        If mi.mnuStyle = Globals.MenuStyles.Office2003_XPClassic Then pen = New Pen(Globals.XPCL_BorderColor)
        If mi.mnuStyle = Globals.MenuStyles.VSDotNetIDE_XPBlue Then pen = New Pen(Globals.VSDNxpb_BorderColor)
        If mi.mnuStyle = Globals.MenuStyles.VSDotNetIDE_XPOliveGreen Then pen = New Pen(Globals.VSDNxpog_BorderColor)
        If mi.mnuStyle = Globals.MenuStyles.VSDotNetIDE_XPSilver Then pen = New Pen(Globals.VSDNxps_BorderColor)
        If mi.mnuStyle = Globals.MenuStyles.VSDotNetIDE_XPClassic Then pen = New Pen(Globals.VSDNxpcl_BorderColor)


        e.Graphics.DrawRectangle(pen, _
            e.Bounds.X + 1, _
            e.Bounds.Y + 1, _
            e.Bounds.Width - 4, _
            e.Bounds.Height - 2)
        pen.Dispose()


    End Sub

    ''' <summary>
    ''' Paints the pressed background of a menu-bar item. DrawRect serves only as the gradient
    ''' bounds; DrawMenuItem calls this only when HotLight is clear and Selected is set, so from
    ''' there the Selected branch, starting 2 px down, is the one taken.
    ''' </summary>
    Private Shared Sub DrawSelectionRect( _
       ByVal e As DrawItemEventArgs, _
       ByVal menu_item As MenuItem)

        Dim brush As Brush
        Dim mi As MiriMexSkinner.MenuInfo
        mi = MiriMexSkinner.GetMenuInfo(menu_item)
        Dim pen As Pen
        Dim DrawRect As Rectangle
        If CBool(e.State And DrawItemState.HotLight) Then
            DrawRect = New Rectangle(e.Bounds.X + 2, _
                e.Bounds.Y + 1, _
                e.Bounds.Width - 5, _
                e.Bounds.Height - 2)
        ElseIf CBool(e.State And DrawItemState.Selected) Then
            DrawRect = New Rectangle(e.Bounds.X + 2, _
                e.Bounds.Y + 2, _
                e.Bounds.Width - 5, _
                e.Bounds.Height - 2)
        Else
            DrawRect = New Rectangle(e.Bounds.X + 2, _
                e.Bounds.Y + 1, _
                e.Bounds.Width - 5, _
                e.Bounds.Height - 2)
        End If



        ' Custom uses the MainMenuSelection colors as a vertical gradient or a solid fill per
        ' MenuBarItemFillStyle; Office2003 styles use a vertical gradient between their two
        ' side-bar colors, and VSDotNetIDE styles a solid side-bar color.
        If mi.mnuStyle = Globals.MenuStyles.Custom Then
            If mi.MenuBarItemFillStyle = Globals.MenuBarItemFillStyles.FillGradient Then
                brush = New LinearGradientBrush(DrawRect, mi.MainMenuSelection_GrColor1, mi.MainMenuSelection_GrColor2, 90.0, False)
            ElseIf mi.MenuBarItemFillStyle = Globals.MenuBarItemFillStyles.FillColor Then
                brush = New SolidBrush(mi.MainMenuSelection_GrColor1)
            End If
        ElseIf mi.mnuStyle = Globals.MenuStyles.Office2003_XPBlue Then
            brush = New LinearGradientBrush(DrawRect, Globals.XPB_SideBarLeftColor, Globals.XPB_SideBarRightColor, 90, False)
        ElseIf mi.mnuStyle = Globals.MenuStyles.Office2003_XPOliveGreen Then
            brush = New LinearGradientBrush(DrawRect, Globals.XPOG_SideBarLeftColor, Globals.XPOG_SideBarRightColor, 90, False)
        ElseIf mi.mnuStyle = Globals.MenuStyles.Office2003_XPSilver Then
            brush = New LinearGradientBrush(DrawRect, Globals.XPS_SideBarLeftColor, Globals.XPS_SideBarRightColor, 90, False)
        ElseIf mi.mnuStyle = Globals.MenuStyles.Office2003_XPClassic Then
            brush = New LinearGradientBrush(DrawRect, Globals.XPCL_SideBarLeftColor, Globals.XPCL_SideBarRightColor, 90, False)
        ElseIf mi.mnuStyle = Globals.MenuStyles.VSDotNetIDE_XPBlue Then
            brush = New SolidBrush(Globals.VSDNxpb_SideBarColor)
        ElseIf mi.mnuStyle = Globals.MenuStyles.VSDotNetIDE_XPOliveGreen Then
            brush = New SolidBrush(Globals.VSDNxpog_SideBarColor)
        ElseIf mi.mnuStyle = Globals.MenuStyles.VSDotNetIDE_XPSilver Then
            brush = New SolidBrush(Globals.VSDNxps_SideBarColor)
        ElseIf mi.mnuStyle = Globals.MenuStyles.VSDotNetIDE_XPClassic Then
            brush = New SolidBrush(Globals.VSDNxpcl_SideBarColor)
        End If

        If mi.mnuStyle = Globals.MenuStyles.Custom Then pen = New Pen(mi.Border_Color)
        If mi.mnuStyle = Globals.MenuStyles.Office2003_XPBlue Then pen = New Pen(Globals.XPB_BorderColor)
        If mi.mnuStyle = Globals.MenuStyles.Office2003_XPOliveGreen Then pen = New Pen(Globals.XPOG_BorderColor)
        If mi.mnuStyle = Globals.MenuStyles.Office2003_XPSilver Then pen = New Pen(Globals.XPS_BorderColor)
        If mi.mnuStyle = Globals.MenuStyles.Office2003_XPClassic Then pen = New Pen(Globals.XPCL_BorderColor)
        If mi.mnuStyle = Globals.MenuStyles.VSDotNetIDE_XPBlue Then pen = New Pen(Globals.VSDNxpb_BorderColor)
        If mi.mnuStyle = Globals.MenuStyles.VSDotNetIDE_XPOliveGreen Then pen = New Pen(Globals.VSDNxpog_BorderColor)
        If mi.mnuStyle = Globals.MenuStyles.VSDotNetIDE_XPSilver Then pen = New Pen(Globals.VSDNxps_BorderColor)
        If mi.mnuStyle = Globals.MenuStyles.VSDotNetIDE_XPClassic Then pen = New Pen(Globals.VSDNxpcl_BorderColor)

        ' For ShadowUnderMBMItem items, a horizontal strip is drawn first, starting 6 px down. The
        ' selection fill and border are then painted over it, so only the strip's right edge and
        ' outline, beyond the narrower fill, stay visible.
        If mi.ShadowUnderMBMItem Then
            Dim rct As New Rectangle(e.Bounds.X + 2, _
                e.Bounds.Y + 6, _
                e.Bounds.Width - 3, _
                e.Bounds.Height - 6)

            'to draw selection color
            'Create a "blend" object to use as a custom gradient. 
            Dim blnd As New Blend()
            ' With two positions, each factor sets how far that end leans toward the end color
            ' m_BarColor: 0.9 at the left and 0.1 at the right, so the strip is mostly bar color
            ' on the left and mostly shadow color on the right, the part left visible.
            blnd.Positions = New Single(1) {0.0F, 1.0F}
            blnd.Factors = New Single(1) {}
            Dim rectpen As New Pen(mi.MBMItemShadowColor)
            blnd.Factors(0) = 0.9F
            blnd.Factors(1) = 0.1F

            ' Create a linear gradient brush the size of the callout area.
            'Make the gradient go from mnuitm to MBMBar color.
            Dim brushl As New LinearGradientBrush(rct, mi.MBMItemShadowColor, mi.m_BarColor, LinearGradientMode.Horizontal)
            brushl.Blend = blnd

            e.Graphics.FillRectangle(brushl, rct)
            brushl.Dispose()
            e.Graphics.DrawRectangle(rectpen, rct)
            rectpen.Dispose()

            ' With Width=60 the strip covers x 2..58 and its outline reaches x=59, while this fill
            ' covers x 2..56 and the border below ends at x=56, so columns 57 to 59 from 6 px down
            ' show the shadow.
            e.Graphics.FillRectangle(brush, New Rectangle(e.Bounds.X + 2, _
                e.Bounds.Y + 2, _
                e.Bounds.Width - 5, _
                e.Bounds.Height))
            e.Graphics.DrawRectangle(pen, New Rectangle(e.Bounds.X + 1, _
                e.Bounds.Y + 1, _
                e.Bounds.Width - 5, _
                e.Bounds.Height - 2))
        Else
            ' Without the shadow, for Width=60, Height=20 the fill covers x 2..58 and y 2..19, and
            ' the border at x=1 and x=58, y=1 and y=19 frames it, overlapping the fill's last
            ' column and bottom row.
            e.Graphics.FillRectangle(brush, _
                e.Bounds.X + 2, _
                e.Bounds.Y + 2, _
                e.Bounds.Width - 3, _
                e.Bounds.Height - 2)

            e.Graphics.DrawRectangle(pen, _
                e.Bounds.X + 1, _
                e.Bounds.Y + 1, _
                e.Bounds.Width - 3, _
                e.Bounds.Height - 2)

        End If
        brush.Dispose()
        pen.Dispose()
    End Sub

    ''' <summary>
    ''' Returns cintShadow black pens whose alpha falls by 35 per index from cintShadow*35; with
    ''' cintShadow=3 the alphas are 105, 70 and 35, index 0 being darkest.
    ''' </summary>
    Private Shared Function GetShadowPens() As Pen()
        Dim pens(cintShadow - 1) As Pen
        Dim intStepAlpha As Integer = 35
        Dim intAlpha As Integer = cintShadow * intStepAlpha
        For i As Integer = 0 To pens.GetUpperBound(0)
            pens(i) = _
                New Pen(Color.FromArgb(intAlpha - i * intStepAlpha, Color.Black))
        Next
        Return pens
    End Function
End Class
End Namespace
