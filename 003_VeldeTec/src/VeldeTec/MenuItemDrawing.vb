' Paints one owner-drawn menu item in layers: a background fill, then either a selection highlight
' or the left picture strip, then a check box or the item's bar image, then the caption and its
' shortcut. DrawMenuItem is the public entry point for a DrawItem handler, and it calls the
' private helpers in a fixed order so that later fills paint over earlier ones. Each helper
' fetches its own MenuInfo and picks colours from it or from Globals according to mnuStyle, so the
' helpers share only the Graphics, bounds and state carried in the event args. The layout rests on
' a left strip about 23 to 24 pixels wide and on Globals.PIC_AREA_SIZE.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Namespace VeldeTec

''' <summary>
''' Shared drawing helpers for an owner-drawn MenuItem. Every colour, font and style comes from the
''' MenuInfo that MiriMexSkinner.GetMenuInfo returns for the item.
''' </summary>
Public Class MenuItemDrawing

#Region "DrawItemEventHandler functions"

    ' Draws the menu item
    Public Shared Sub DrawMenuItem( _
        ByVal e As System.Windows.Forms.DrawItemEventArgs, _
        ByVal mi As System.Windows.Forms.MenuItem)

        ' Clear the backgound rectangle
        MenuItemDrawing.ClearBackGround(e, mi)

        ' Check if menu item is selected
        If (e.State And DrawItemState.Selected) Then
            ' A selected item gets the highlight instead of the picture strip. DrawPictureArea is
            ' not called on this path, so the highlight rectangle decides how much of the strip
            ' stays visible.
            MenuItemDrawing.DrawSelectionRect(e, mi)
        Else
            ' Unselected items repaint the text area and then fill the picture strip over the left
            ' edge that ClearBackGround leaves out.
            MenuItemDrawing.ClearBackGround(e, mi)

            MenuItemDrawing.DrawPictureArea(e, mi)
        End If
        ' Check if checked item
        If (e.State And DrawItemState.Checked) Then
            ' A checked item shows the check box in the picture strip, and the early return skips
            ' DrawItemPicture, so a checked item never shows its bar image. The box is drawn
            ' before the text so the caption stays on top.
            MenuItemDrawing.DrawCheckBox(e, mi)
            MenuItemDrawing.DrawMenuText(e, mi)
            Return
        End If

        ' Unchecked items draw the caption first, then the bar image in the strip. The image is
        ' drawn last so it sits above the strip fill.
        MenuItemDrawing.DrawMenuText(e, mi)
        MenuItemDrawing.DrawItemPicture(e, mi)
    End Sub

    ' Clears the backgound rectangle
    Public Shared Sub ClearBackGround(ByVal e As System.Windows.Forms.DrawItemEventArgs, ByVal menu_item As MenuItem)

        ' Only the area right of the picture strip is filled. For example, bounds X 0 and Width
        ' 150 give a BackRect with X 23 and Width 127. The brush comes from the item's style and
        ' is disposed after the single fill.
        Dim BackBrush As Brush
        Dim BackRect As Rectangle
        ' Determine text rectangle
        BackRect = New Rectangle(e.Bounds.X + 23, e.Bounds.Y, e.Bounds.Width - 23, e.Bounds.Height)
        Dim minfo As MiriMexSkinner.MenuInfo = MiriMexSkinner.GetMenuInfo(menu_item)

        ' In Custom style, BackColor_Style picks the brush: the solid custom colour, a horizontal
        ' WhiteSmoke-to-DarkGray gradient, the user's two-colour gradient in its own mode, or
        ' plain white for None.
        If minfo.mnuStyle = Globals.MenuStyles.Custom Then
            If minfo.BackColor_Style = Globals.BackColorStyles.CustomColor Then
                BackBrush = New SolidBrush(minfo.Back_Color)
            ElseIf minfo.BackColor_Style = Globals.BackColorStyles.DefaultColor Then
                BackBrush = New LinearGradientBrush(BackRect, Color.WhiteSmoke, Color.DarkGray, LinearGradientMode.Horizontal)
            ElseIf minfo.BackColor_Style = Globals.BackColorStyles.GradientColor Then
                BackBrush = New LinearGradientBrush(BackRect, minfo.Back_GrColor1, minfo.Back_GrColor2, minfo.BackColor_GrMode)
            ElseIf minfo.BackColor_Style = Globals.BackColorStyles.None Then
                BackBrush = New SolidBrush(Color.White)
            End If
        ElseIf minfo.mnuStyle = Globals.MenuStyles.Office2003_XPBlue _
             OrElse minfo.mnuStyle = Globals.MenuStyles.Office2003_XPClassic _
             OrElse minfo.mnuStyle = Globals.MenuStyles.Office2003_XPOliveGreen _
             OrElse minfo.mnuStyle = Globals.MenuStyles.Office2003_XPSilver _
             OrElse minfo.mnuStyle = Globals.MenuStyles.VSDotNetIDE_XPBlue _
             OrElse minfo.mnuStyle = Globals.MenuStyles.VSDotNetIDE_XPClassic _
             OrElse minfo.mnuStyle = Globals.MenuStyles.VSDotNetIDE_XPOliveGreen _
             OrElse minfo.mnuStyle = Globals.MenuStyles.VSDotNetIDE_XPSilver Then
            ' Each of the eight Office 2003 and VS.NET styles fills the text area with plain
            ' white. Those styles differ only in the strip, highlight, check box and separator
            ' colours.
            BackBrush = New SolidBrush(Color.White)
        End If

        ' For a window menu the style brush is thrown away and the bar colour is used, and the
        ' rectangle is stretched 24 pixels left to cover the picture strip too. For example, X 23
        ' and Width 127 become X -1 and Width 151.
        If MiriMexSkinner.WindowMenu(menu_item) Then
            BackBrush.Dispose()
            BackBrush = New SolidBrush(minfo.m_BarColor)
            BackRect.X -= 24
            BackRect.Width += 24
        End If

        ' A right-to-left menu that is not a window menu keeps its width but moves 24 pixels left.
        ' For example, X 23 becomes X -1.
        If MiriMexSkinner.RTLMenu(menu_item) = True And MiriMexSkinner.WindowMenu(menu_item) = False Then
            BackRect.Offset(-24, 0)
        End If

        e.Graphics.FillRectangle(BackBrush, BackRect)
        BackBrush.Dispose()
    End Sub

    ' Draws the menu item text or the separator line
    Private Shared Sub DrawMenuText(ByVal e As System.Windows.Forms.DrawItemEventArgs, _
        ByVal mi As System.Windows.Forms.MenuItem)

        ' This black brush is only a placeholder. For text items it is disposed before the real
        ' text brush is chosen, and for a separator it is simply disposed at the end.
        Dim MenuBrush As Brush
        MenuBrush = New SolidBrush(Color.Black)

        Dim minfo As MiriMexSkinner.MenuInfo = MiriMexSkinner.GetMenuInfo(mi)

        Dim pnSepLine As Pen
        ' The separator pen colour depends on the style. Custom uses the system GrayText colour,
        ' and each named style uses its own Globals separator colour.
        If minfo.mnuStyle = Globals.MenuStyles.Custom Then
            pnSepLine = New Pen(SystemColors.GrayText) 'if custom style then separator line color is gray
            'if Office 2003 XP Blue else if Office 2003 XP OliveGreen else if Office 2003 XP Silver
        ElseIf minfo.mnuStyle = Globals.MenuStyles.Office2003_XPBlue Then
            pnSepLine = New Pen(Globals.XPB_SepLineColor)
        ElseIf minfo.mnuStyle = Globals.MenuStyles.Office2003_XPOliveGreen Then
            pnSepLine = New Pen(Globals.XPOG_SepLineColor)
        ElseIf minfo.mnuStyle = Globals.MenuStyles.Office2003_XPSilver Then
            pnSepLine = New Pen(Globals.XPS_SepLineColor)
        ElseIf minfo.mnuStyle = Globals.MenuStyles.Office2003_XPClassic Then
            pnSepLine = New Pen(Globals.XPCL_SepLineColor)
        ElseIf minfo.mnuStyle = Globals.MenuStyles.VSDotNetIDE_XPBlue Then
            pnSepLine = New Pen(Globals.VSDNxpb_SepLineColor)
        ElseIf minfo.mnuStyle = Globals.MenuStyles.VSDotNetIDE_XPOliveGreen Then
            pnSepLine = New Pen(Globals.VSDNxpog_SepLineColor)
        ElseIf minfo.mnuStyle = Globals.MenuStyles.VSDotNetIDE_XPSilver Then
            pnSepLine = New Pen(Globals.VSDNxps_SepLineColor)
        ElseIf minfo.mnuStyle = Globals.MenuStyles.VSDotNetIDE_XPClassic Then
            pnSepLine = New Pen(Globals.VSDNxpcl_SepLineColor)
        End If

        Dim MenuText As String
        Dim FormatFlag As StringFormat
        Dim MenuTextRect As RectangleF
        Dim Font As Font
        If mi.Text = "-" Then
            ' Draw separator line
            e.Graphics.DrawLine(pnSepLine, e.Bounds.X + Globals.PIC_AREA_SIZE + 3, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Y + 2)
        Else
            ' The caption is centred vertically in a rectangle whose left edge is PIC_AREA_SIZE +
            ' 2, no matter what e.Bounds.X is. Every "&" is then stripped from the caption, so
            ' "&File" prints as "File" and no mnemonic underline is drawn.
            FormatFlag = New StringFormat
            FormatFlag.LineAlignment = StringAlignment.Center
            ' Determine text rectangle
            MenuTextRect = New RectangleF(Globals.PIC_AREA_SIZE + 2, e.Bounds.Y, e.Bounds.Width, e.Bounds.Height)

            ' Get menu item text
            MenuText = mi.Text.Replace("&", "")

            ' MenuFont is the default font. Only the enabled branches below change it, so disabled
            ' text keeps MenuFont.
            Font = minfo.MenuFont

            MenuBrush.Dispose()
            ' Enabled and selected items take the highlight font and colour only in Custom style.
            ' The named styles keep MenuFontColor and MenuFont when selected, and disabled items
            ' always use GrayText whatever the style.
            If mi.Enabled Then
                ' Check if item is selected
                If (e.State And DrawItemState.Selected) Then
                    If minfo.mnuStyle = Globals.MenuStyles.Custom Then
                        MenuBrush = New SolidBrush(minfo.HiLiteFontColor)
                        Font = minfo.HiliteFont
                    Else
                        ' Draw using hilite_txt_brush
                        MenuBrush = New SolidBrush(minfo.MenuFontColor)
                        Font = minfo.MenuFont
                    End If
                Else
                    ' Draw normal text
                    MenuBrush = New SolidBrush(minfo.MenuFontColor)
                    Font = minfo.MenuFont
                End If
            Else
                ' Draw disabled text so that disabled allways look to be on XP classic (VS.NET IDE style) no matter menu style.
                MenuBrush = New SolidBrush(SystemColors.GrayText)
            End If

            ' The caption's rectangle spans the full item width from its left offset, so a long
            ' caption can run under the shortcut text drawn next.
            e.Graphics.DrawString(MenuText, Font, _
                MenuBrush, MenuTextRect, FormatFlag)
            ' The shortcut is passed the caption's font and brush, so it follows the same selected
            ' and disabled colouring.
            DrawShortCutText(e, mi, Font, MenuBrush)
            FormatFlag.Dispose()
        End If
        ' These two disposals cover both the separator and the text branches, since each branch
        ' leaves exactly one brush and one pen alive here.
        MenuBrush.Dispose()
        pnSepLine.Dispose()
    End Sub

    ' Draws the shortcut text
    Private Shared Sub DrawShortCutText(ByVal e As System.Windows.Forms.DrawItemEventArgs, _
        ByVal mi As System.Windows.Forms.MenuItem, ByVal fnt As Font, ByVal txtBrsh As Brush)
        Dim minfo As MiriMexSkinner.MenuInfo = MiriMexSkinner.GetMenuInfo(mi)

        ' Nothing is drawn when the item hides its shortcut or has none.
        If mi.ShowShortcut = False Then Return
        If mi.Shortcut = Shortcut.None Then Return


        Dim nShortcut As Shortcut
        Dim Nkey As Keys
        Dim nkCode As String
        ' The Shortcut value is assigned to a Keys variable and turned into display text by the
        ' Keys TypeConverter. The result is that converter's text for the key combination.
        nShortcut = mi.Shortcut
        Nkey = nShortcut
        nkCode = TypeDescriptor.GetConverter(GetType(Keys)).ConvertToString(Nkey)
        Dim SizeF As SizeF
        ' The text width is measured with MenuFont even when the drawing font passed in is the
        ' highlight font.
        SizeF = e.Graphics.MeasureString(nkCode, minfo.MenuFont)

        Dim ClsShortCutRect As RectangleF
        Dim AlignFormat As StringFormat
        ' The shortcut box is anchored at the right. For example, a Width of 200 and a measured
        ' width of 40.6 round to 41, giving X = 159 - PIC_AREA_SIZE and a box width of 46, which
        ' leaves 5 spare pixels.
        ClsShortCutRect = New RectangleF(e.Bounds.Width - CInt(SizeF.Width) - Globals.PIC_AREA_SIZE, _
            e.Bounds.Y, _
            CInt(SizeF.Width) + 5, _
            e.Bounds.Height)
        ' Draws the shortcut text
        AlignFormat = New System.Drawing.StringFormat
        ' The right-to-left flag makes the text start from the box's right edge, so shortcuts line
        ' up on the right even though they differ in length.
        AlignFormat.FormatFlags = StringFormatFlags.DirectionRightToLeft
        AlignFormat.LineAlignment = StringAlignment.Center

        e.Graphics.DrawString(nkCode, fnt, txtBrsh, ClsShortCutRect, AlignFormat)
        AlignFormat.Dispose()

    End Sub

    ' Draws the picture area at the left of the menu item
    Private Shared Sub DrawPictureArea(ByVal e As System.Windows.Forms.DrawItemEventArgs, _
        ByVal mi As System.Windows.Forms.MenuItem)
        Dim PicBrush As Brush
        ' The strip is PIC_AREA_SIZE wide and starts one pixel left of the item bounds. Its brush
        ' depends on both MenuBarItemFillStyle and mnuStyle.
        Dim minfo As MiriMexSkinner.MenuInfo = MiriMexSkinner.GetMenuInfo(mi)
        ' Step up picture area rectangle
        Dim rectPicArea As Rectangle = New Rectangle(e.Bounds.X - 1, e.Bounds.Y, Globals.PIC_AREA_SIZE, e.Bounds.Height)

        ' With FillGradient, Custom and the Office 2003 styles use a 180-degree gradient, so the
        ' right colour lies at the strip's right edge and the left colour at its left edge. The
        ' VS.NET styles use one solid colour.
        If minfo.MenuBarItemFillStyle = Globals.MenuBarItemFillStyles.FillGradient Then 'Set fill style picture area filled with gradient
            If minfo.mnuStyle = Globals.MenuStyles.Custom Then
                PicBrush = New LinearGradientBrush(rectPicArea, minfo.SideBar_RightColor, minfo.SideBar_LeftColor, 180, False)
                'if Office 2003 XP Blue else if Office 2003 XP OliveGreen else if Office 2003 XP Silver else if Office 2003 XP Classic
            ElseIf minfo.mnuStyle = Globals.MenuStyles.Office2003_XPBlue Then
                PicBrush = New LinearGradientBrush(rectPicArea, Globals.XPB_SideBarRightColor, Globals.XPB_SideBarLeftColor, 180, False)
            ElseIf minfo.mnuStyle = Globals.MenuStyles.Office2003_XPOliveGreen Then
                PicBrush = New LinearGradientBrush(rectPicArea, Globals.XPOG_SideBarRightColor, Globals.XPOG_SideBarLeftColor, 180, False)
            ElseIf minfo.mnuStyle = Globals.MenuStyles.Office2003_XPSilver Then
                PicBrush = New LinearGradientBrush(rectPicArea, Globals.XPS_SideBarRightColor, Globals.XPS_SideBarLeftColor, 180, False)
            ElseIf minfo.mnuStyle = Globals.MenuStyles.Office2003_XPClassic Then
                PicBrush = New LinearGradientBrush(rectPicArea, Globals.XPCL_SideBarRightColor, Globals.XPCL_SideBarLeftColor, 180, False)
                'if VS.NET XP Blue else if VS.NET XP OliveGreen else if VS.NET XP Silver else if VS.NET XP Classic
            ElseIf minfo.mnuStyle = Globals.MenuStyles.VSDotNetIDE_XPBlue Then
                PicBrush = New SolidBrush(Globals.VSDNxpb_SideBarColor)
            ElseIf minfo.mnuStyle = Globals.MenuStyles.VSDotNetIDE_XPOliveGreen Then
                PicBrush = New SolidBrush(Globals.VSDNxpog_SideBarColor)
            ElseIf minfo.mnuStyle = Globals.MenuStyles.VSDotNetIDE_XPSilver Then
                PicBrush = New SolidBrush(Globals.VSDNxps_SideBarColor)
            ElseIf minfo.mnuStyle = Globals.MenuStyles.VSDotNetIDE_XPClassic Then
                PicBrush = New SolidBrush(Globals.VSDNxpcl_SideBarColor)
            End If
        ElseIf minfo.MenuBarItemFillStyle = Globals.MenuBarItemFillStyles.FillColor Then 'Set fill style picture area filled with solid color 
            If minfo.mnuStyle = Globals.MenuStyles.Custom Then
                PicBrush = New SolidBrush(minfo.SideBar_LeftColor)
                'if Office 2003 XP Blue else if Office 2003 XP OliveGreen else if Office 2003 XP Silver else if Office 2003 XP Classic
            ElseIf minfo.mnuStyle = Globals.MenuStyles.Office2003_XPBlue Then
                PicBrush = New LinearGradientBrush(rectPicArea, Globals.XPB_SideBarRightColor, Globals.XPB_SideBarLeftColor, 180, False)
            ElseIf minfo.mnuStyle = Globals.MenuStyles.Office2003_XPOliveGreen Then
                PicBrush = New LinearGradientBrush(rectPicArea, Globals.XPOG_SideBarRightColor, Globals.XPOG_SideBarLeftColor, 180, False)
            ElseIf minfo.mnuStyle = Globals.MenuStyles.Office2003_XPSilver Then
                PicBrush = New LinearGradientBrush(rectPicArea, Globals.XPS_SideBarRightColor, Globals.XPS_SideBarLeftColor, 180, False)
            ElseIf minfo.mnuStyle = Globals.MenuStyles.Office2003_XPClassic Then
                PicBrush = New LinearGradientBrush(rectPicArea, Globals.XPCL_SideBarRightColor, Globals.XPCL_SideBarLeftColor, 180, False)
                'if VS.NET XP Blue else if VS.NET XP OliveGreen else if VS.NET XP Silver else if VS.NET XP Classic
            ElseIf minfo.mnuStyle = Globals.MenuStyles.VSDotNetIDE_XPBlue Then
                PicBrush = New SolidBrush(Globals.VSDNxpb_SideBarColor)
            ElseIf minfo.mnuStyle = Globals.MenuStyles.VSDotNetIDE_XPOliveGreen Then
                PicBrush = New SolidBrush(Globals.VSDNxpog_SideBarColor)
            ElseIf minfo.mnuStyle = Globals.MenuStyles.VSDotNetIDE_XPSilver Then
                PicBrush = New SolidBrush(Globals.VSDNxps_SideBarColor)
            ElseIf minfo.mnuStyle = Globals.MenuStyles.VSDotNetIDE_XPClassic Then
                PicBrush = New SolidBrush(Globals.VSDNxpcl_SideBarColor)
            End If
        End If

        ' The strip is filled once and its brush disposed immediately after.
        e.Graphics.FillRectangle(PicBrush, rectPicArea)
        PicBrush.Dispose()
    End Sub

    ' Draws the item picture
    Private Shared Sub DrawItemPicture(ByVal e As System.Windows.Forms.DrawItemEventArgs, _
        ByVal mi As System.Windows.Forms.MenuItem)

        ' Get the local MenuInfo object
        Dim minfo As MiriMexSkinner.MenuInfo = MiriMexSkinner.GetMenuInfo(mi)

        ' Get item picture
        Dim img As Image = MiriMexSkinner.GetBarImage(mi)

        ' Items without a bar image leave the strip as already painted.
        If img Is Nothing Then Exit Sub

        ' Image height, width
        Dim iImgWidth, iImgHeight As Integer

        ' Determine picture height and width

        If img.Width > 16 Then
            ' Each side is capped at 16 pixels. A 32x20 image gets a 16x16 box and a 12x12 image
            ' keeps 12x12, and the box is centred vertically, so a 16-pixel image in a 22-pixel
            ' item gets a top of Y + 3.
            iImgWidth = 16
        Else
            iImgWidth = img.Width
        End If

        If img.Height > 16 Then
            iImgHeight = 16
        Else
            iImgHeight = img.Height
        End If

        ' Determine image rectangle
        Dim rectImg As Rectangle = New Rectangle( _
            e.Bounds.X + 3, _
            CInt(e.Bounds.Y + (e.Bounds.Height - iImgHeight) / 2), _
            iImgWidth, iImgHeight)

        e.Graphics.SmoothingMode = SmoothingMode.Default
        ' Draw disabled image if disabled
        If mi.Enabled = False Then
            ' A disabled item gets a greyed image only when the draw state also says Disabled.
            ' Either way the image is disposed and nothing else is drawn.
            If (e.State And DrawItemState.Disabled) Then
                ControlPaint.DrawImageDisabled(e.Graphics, img, _
                    rectImg.X, rectImg.Y, SystemColors.GrayText)
            End If
            img.Dispose()
            Return
        End If


        ' Selected Item
        If e.State And DrawItemState.Selected Then

            ' Only selected items use Icon_Style. IconNone stretches the image into the clamped
            ' box, as unselected items are drawn.
            If minfo.Icon_Style = Globals.IconStyle.IconNone Then
                e.Graphics.DrawImage(img, rectImg.X, rectImg.Y, rectImg.Width, rectImg.Height)
            ElseIf minfo.Icon_Style = Globals.IconStyle.IconShadow Then
                ' IconShadow turns every pixel with alpha above 32 in a copy's top-left 16x16 area
                ' to ControlDark. The loops read pixels 0 to 15 in both directions, so the copy
                ' must be at least 16x16 or GetPixel throws.
                Dim bitShadow As Bitmap
                bitShadow = New Bitmap(img)
                Dim i, j As Integer
                For i = 0 To 15
                    For j = 0 To 15
                        ' If pixel is nontransparent convert to gray
                        If (bitShadow.GetPixel(i, j).A > 32) Then
                            bitShadow.SetPixel(i, j, SystemColors.ControlDark)
                        End If

                    Next j
                Next i
                ' Draw gray shadow one pixel right and down
                Dim rectShadow As Rectangle
                rectShadow = rectImg
                rectShadow.Offset(1, 1)
                ' The grey copy is drawn one pixel right and down, then the original one pixel up
                ' and left. That puts two pixels of offset between icon and shadow, and both use
                ' the source region 0,0,16,16.
                e.Graphics.DrawImage(bitShadow, rectShadow, _
                        0, 0, 16, 16, GraphicsUnit.Pixel)
                bitShadow.Dispose()

                ' Draw original image normal position
                rectImg.Offset(-1, -1)
                e.Graphics.DrawImage(img, rectImg, 0, 0, 16, 16, GraphicsUnit.Pixel)
            ElseIf minfo.Icon_Style = Globals.IconStyle.IconBump Then
                ' Draw the original bitmap
                Dim imgRect As Rectangle = rectImg
                ' Each bordered style grows the box 3 pixels on every side, so a 16x16 box becomes
                ' 22x22. It then draws the matching Border3DStyle frame and the image's top-left
                ' 16x16 region inside it, and the branches below differ only in that style.
                imgRect.Inflate(3, 3)
                ControlPaint.DrawBorder3D(e.Graphics, imgRect, Border3DStyle.Bump)
                e.Graphics.DrawImage(img, rectImg, 0, 0, 16, 16, GraphicsUnit.Pixel)
            ElseIf minfo.Icon_Style = Globals.IconStyle.IconEtched Then
                ' Draw the original bitmap
                Dim imgRect As Rectangle = rectImg
                imgRect.Inflate(3, 3)
                ControlPaint.DrawBorder3D(e.Graphics, imgRect, Border3DStyle.Etched)
                e.Graphics.DrawImage(img, rectImg, 0, 0, 16, 16, GraphicsUnit.Pixel)
            ElseIf minfo.Icon_Style = Globals.IconStyle.IconFlat Then
                ' Draw the original bitmap
                Dim imgRect As Rectangle = rectImg
                imgRect.Inflate(3, 3)
                ControlPaint.DrawBorder3D(e.Graphics, imgRect, Border3DStyle.Flat)
                e.Graphics.DrawImage(img, rectImg, 0, 0, 16, 16, GraphicsUnit.Pixel)
            ElseIf minfo.Icon_Style = Globals.IconStyle.IconRaisedInner Then
                ' Draw the original bitmap
                Dim imgRect As Rectangle = rectImg
                imgRect.Inflate(3, 3)
                ControlPaint.DrawBorder3D(e.Graphics, imgRect, Border3DStyle.RaisedInner)
                e.Graphics.DrawImage(img, rectImg, 0, 0, 16, 16, GraphicsUnit.Pixel)
            ElseIf minfo.Icon_Style = Globals.IconStyle.IconRaisedOuter Then
                ' Draw the original bitmap
                Dim imgRect As Rectangle = rectImg
                imgRect.Inflate(3, 3)
                ControlPaint.DrawBorder3D(e.Graphics, imgRect, Border3DStyle.RaisedOuter)
                e.Graphics.DrawImage(img, rectImg, 0, 0, 16, 16, GraphicsUnit.Pixel)
            ElseIf minfo.Icon_Style = Globals.IconStyle.IconSunken Then
                ' Draw the original bitmap
                Dim imgRect As Rectangle = rectImg
                imgRect.Inflate(3, 3)
                ControlPaint.DrawBorder3D(e.Graphics, imgRect, Border3DStyle.Sunken)
                e.Graphics.DrawImage(img, rectImg, 0, 0, 16, 16, GraphicsUnit.Pixel)
            ElseIf minfo.Icon_Style = Globals.IconStyle.IconSunkenInner Then
                ' Draw the original bitmap
                Dim imgRect As Rectangle = rectImg
                imgRect.Inflate(3, 3)
                ControlPaint.DrawBorder3D(e.Graphics, imgRect, Border3DStyle.SunkenInner)
                e.Graphics.DrawImage(img, rectImg, 0, 0, 16, 16, GraphicsUnit.Pixel)
            ElseIf minfo.Icon_Style = Globals.IconStyle.IconSunkenOuter Then
                ' Draw the original bitmap
                Dim imgRect As Rectangle = rectImg
                imgRect.Inflate(3, 3)
                ControlPaint.DrawBorder3D(e.Graphics, imgRect, Border3DStyle.SunkenOuter)
                e.Graphics.DrawImage(img, rectImg, 0, 0, 16, 16, GraphicsUnit.Pixel)
            End If
        Else
            ' Not selected - draw the image as it is
            e.Graphics.DrawImage(img, rectImg.X, rectImg.Y, rectImg.Width, rectImg.Height)
        End If
        ' The image is disposed after drawing here, as on the disabled path.
        img.Dispose()
    End Sub

    ' Draws selection rectangle around menu item
    Private Shared Sub DrawSelectionRect(ByVal e As System.Windows.Forms.DrawItemEventArgs, _
        ByVal mi As System.Windows.Forms.MenuItem)
        ' Nothing is drawn for a disabled item, so a selected disabled item shows only the cleared
        ' background, its caption and its picture.
        Dim minfo As MiriMexSkinner.MenuInfo = MiriMexSkinner.GetMenuInfo(mi)
        Dim SelectBrush As Brush
        Dim SelectRect As Rectangle
        Dim SelectPen As Pen
        ' Each style supplies a fill brush and a border pen. Custom takes them from MenuInfo, and
        ' every named style takes them from Globals.
        If mi.Enabled Then
            ' Determine select rectangle 

            If minfo.mnuStyle = Globals.MenuStyles.Custom Then
                SelectBrush = New SolidBrush(minfo.HiLite_Color)
                SelectPen = New Pen(minfo.Border_Color)
                'if Office 2003 XP Blue else if Office 2003 XP OliveGreen else if Office 2003 XP Silver else if Office 2003 XP Classic  if VS.Net XP Blue else if VS.Net XP OliveGreen else if VS.Net XP Silver
            ElseIf minfo.mnuStyle = Globals.MenuStyles.Office2003_XPBlue Then
                SelectBrush = New SolidBrush(Globals.XPB_HiLiteColor)
                SelectPen = New Pen(Globals.XPB_BorderColor)
            ElseIf minfo.mnuStyle = Globals.MenuStyles.Office2003_XPOliveGreen Then
                SelectBrush = New SolidBrush(Globals.XPOG_HiLiteColor)
                SelectPen = New Pen(Globals.XPOG_BorderColor)
            ElseIf minfo.mnuStyle = Globals.MenuStyles.Office2003_XPSilver Then
                SelectBrush = New SolidBrush(Globals.XPS_HiLiteColor)
                SelectPen = New Pen(Globals.XPS_BorderColor)
            ElseIf minfo.mnuStyle = Globals.MenuStyles.Office2003_XPClassic Then
                SelectBrush = New SolidBrush(Globals.XPCL_HiLiteColor)
                SelectPen = New Pen(Globals.XPCL_BorderColor)
            ElseIf minfo.mnuStyle = Globals.MenuStyles.VSDotNetIDE_XPBlue Then
                SelectBrush = New SolidBrush(Globals.VSDNxpb_HiLiteColor)
                SelectPen = New Pen(Globals.VSDNxpb_BorderColor)
            ElseIf minfo.mnuStyle = Globals.MenuStyles.VSDotNetIDE_XPOliveGreen Then
                SelectBrush = New SolidBrush(Globals.VSDNxpog_HiLiteColor)
                SelectPen = New Pen(Globals.VSDNxpog_BorderColor)
            ElseIf minfo.mnuStyle = Globals.MenuStyles.VSDotNetIDE_XPSilver Then
                SelectBrush = New SolidBrush(Globals.VSDNxps_HiLiteColor)
                SelectPen = New Pen(Globals.VSDNxps_BorderColor)
            ElseIf minfo.mnuStyle = Globals.MenuStyles.VSDotNetIDE_XPClassic Then
                SelectBrush = New SolidBrush(Globals.VSDNxpcl_HiLiteColor)
                SelectPen = New Pen(Globals.VSDNxpcl_BorderColor)
            End If
            ' IconNone and IconShadow highlight the whole row, strip included. Other icon styles
            ' start 24 pixels in so the framed icon stays on the strip colour. For example, bounds
            ' 0,0,150,22 give 0,0,149,21 in the first case and 24,0,125,21 in the second, and the
            ' one-pixel trim keeps the DrawRectangle outline inside the item.
            If minfo.Icon_Style = Globals.IconStyle.IconNone OrElse minfo.Icon_Style = Globals.IconStyle.IconShadow Then

                SelectRect = New Rectangle(e.Bounds.X, _
                    e.Bounds.Y, _
                    e.Bounds.Width - 1, _
                    e.Bounds.Height - 1)
            Else
                SelectRect = New Rectangle((e.Bounds.Left + 24), _
                     e.Bounds.Y, _
                     e.Bounds.Width - 25, _
                    e.Bounds.Height - 1)
            End If


            ' The fill comes before the outline so the border stays visible, and both tools are
            ' disposed right after.
            e.Graphics.FillRectangle(SelectBrush, SelectRect)
            e.Graphics.DrawRectangle(SelectPen, SelectRect)
            SelectBrush.Dispose()
            SelectPen.Dispose()

        End If
    End Sub

    ''' <summary>
    ''' Draws a 19x19 box at the left of a checked item, using the normal colour or the highlight
    ''' colour when selected, and the style's border colour. The box then holds either a hand-drawn
    ''' check mark or MenuInfo's SideBarImage, greyed out for disabled items.
    ''' </summary>
    Private Shared Sub DrawCheckBox(ByVal e As System.Windows.Forms.DrawItemEventArgs, _
        ByVal mi As System.Windows.Forms.MenuItem)
        Dim minfo As MiriMexSkinner.MenuInfo = MiriMexSkinner.GetMenuInfo(mi)
        e.Graphics.SmoothingMode = SmoothingMode.Default
        ' Select All options Backcolor, HiLiteColor, BorderColor based on style and if item is selected
        Dim chkBoxBack, chkBoxhilite, chkBoxBorder As Color
        ' Custom takes the three check box colours from MenuInfo. Each named style takes its
        ' normal, highlight and border colours from Globals.
        If minfo.mnuStyle = Globals.MenuStyles.Custom Then
            chkBoxBack = minfo.ChkBoxBack_Color
            chkBoxhilite = minfo.ChkBoxHiLite_Color
            chkBoxBorder = minfo.Border_Color
            'if Office 2003 XP Blue else if Office 2003 XP OliveGreen else if Office 2003 XP Silver else if Office 2003 XP Classic else if VS.Net XP Blue else if VS.Net XP OliveGreen else if VS.Net XP Silver else if VS.Net XP Classic
        ElseIf minfo.mnuStyle = Globals.MenuStyles.Office2003_XPBlue Then
            chkBoxBack = Globals.XPB_ChkNormalColor
            chkBoxhilite = Globals.XPB_ChkHiLiteColor
            chkBoxBorder = Globals.XPB_BorderColor
        ElseIf minfo.mnuStyle = Globals.MenuStyles.Office2003_XPOliveGreen Then
            chkBoxBack = Globals.XPOG_ChkNormalColor
            chkBoxhilite = Globals.XPOG_ChkHiLiteColor
            chkBoxBorder = Globals.XPOG_BorderColor
        ElseIf minfo.mnuStyle = Globals.MenuStyles.Office2003_XPSilver Then
            chkBoxBack = Globals.XPS_ChkNormalColor
            chkBoxhilite = Globals.XPS_ChkHiLiteColor
            chkBoxBorder = Globals.XPS_BorderColor
        ElseIf minfo.mnuStyle = Globals.MenuStyles.Office2003_XPClassic Then
            chkBoxBack = Globals.XPCL_ChkNormalColor
            chkBoxhilite = Globals.XPCL_ChkHiLiteColor
            chkBoxBorder = Globals.XPCL_BorderColor
        ElseIf minfo.mnuStyle = Globals.MenuStyles.VSDotNetIDE_XPBlue Then
            chkBoxBack = Globals.VSDNxpb_ChkNormalColor
            chkBoxhilite = Globals.VSDNxpb_ChkHiLiteColor
            chkBoxBorder = Globals.VSDNxpb_BorderColor
        ElseIf minfo.mnuStyle = Globals.MenuStyles.VSDotNetIDE_XPOliveGreen Then
            chkBoxBack = Globals.VSDNxpog_ChkNormalColor
            chkBoxhilite = Globals.VSDNxpog_ChkHiLiteColor
            chkBoxBorder = Globals.VSDNxpog_BorderColor
        ElseIf minfo.mnuStyle = Globals.MenuStyles.VSDotNetIDE_XPSilver Then
            chkBoxBack = Globals.VSDNxps_ChkNormalColor
            chkBoxhilite = Globals.VSDNxps_ChkHiLiteColor
            chkBoxBorder = Globals.VSDNxps_BorderColor
        ElseIf minfo.mnuStyle = Globals.MenuStyles.VSDotNetIDE_XPClassic Then
            chkBoxBack = Globals.VSDNxpcl_ChkNormalColor
            chkBoxhilite = Globals.VSDNxpcl_ChkHiLiteColor
            chkBoxBorder = Globals.VSDNxpcl_BorderColor
        End If

        'create the checkbox rectangle
        Dim chkBoxrect As Rectangle
        ' The box sits one pixel in from the item's top-left corner.
        chkBoxrect = New Rectangle(e.Bounds.X + 1, e.Bounds.Y + 1, 19, 19)

        'Draw the checkbox
        If (e.State And DrawItemState.Selected) Then
            e.Graphics.FillRectangle(New System.Drawing.SolidBrush(chkBoxhilite), chkBoxrect)
            e.Graphics.DrawRectangle(New System.Drawing.Pen(chkBoxBorder), chkBoxrect)
        Else
            e.Graphics.FillRectangle(New System.Drawing.SolidBrush(chkBoxBack), chkBoxrect)
            e.Graphics.DrawRectangle(New System.Drawing.Pen(chkBoxBorder), chkBoxrect)
        End If

        'Draw checkmark or check image
        Dim chkInfoImage As Image = minfo.SideBarImage
        ' Without a SideBarImage, a six-point outline forms the check mark. Its x values are fixed
        ' at 7 to 13, while its y values follow the item's top.
        If IsNothing(chkInfoImage) Then
            Dim chkPointArray(5) As Point
            chkPointArray(0) = New Point(7, e.Bounds.Top + 10)
            chkPointArray(1) = New Point(9, e.Bounds.Top + 12)
            chkPointArray(2) = New Point(13, e.Bounds.Top + 8)
            chkPointArray(3) = New Point(13, e.Bounds.Top + 9)
            chkPointArray(4) = New Point(9, e.Bounds.Top + 13)
            chkPointArray(5) = New Point(7, e.Bounds.Top + 11)
            ' The mark is black when the draw state lacks Disabled and gray otherwise, with a
            ' 1.5-pixel pen in both cases.
            If (e.State And DrawItemState.Disabled) = 0 Then
                e.Graphics.DrawLines(New System.Drawing.Pen(System.Drawing.Color.Black, 1.5F), chkPointArray)
            Else
                e.Graphics.DrawLines(New System.Drawing.Pen(System.Drawing.Color.Gray, 1.5F), chkPointArray)
            End If
        Else
            Dim ichkrect As Rectangle
            ' The image is drawn at 16x16, 3 pixels in from the item corner, so it sits inside the
            ' 19x19 box. A disabled item shows it through ControlPaint's greyed rendering.
            ichkrect = New Rectangle(e.Bounds.X + 3, e.Bounds.Y + 3, 16, 16)
            If mi.Enabled Then
                e.Graphics.DrawImage(chkInfoImage, ichkrect)
            Else
                ControlPaint.DrawImageDisabled(e.Graphics, chkInfoImage, _
                  ichkrect.X, ichkrect.Y, SystemColors.GrayText)
            End If

        End If

    End Sub
#End Region

End Class
End Namespace
