' Holds shared settings for menu drawing: enums naming the style options, two size values, and one
' set of colors per palette prefix. Every field is Public Shared and not ReadOnly, so assigning
' one changes it for all code that reads it afterward. The XPB, XPOG, XPS and XPCL groups each
' have eight colors, with the side bar split into left and right values, while the four VSDN
' groups have seven colors and a single side bar color.
Imports System.Drawing
Namespace VeldeTec
Public Class Globals
    ''' <summary>
    ''' Office2003 and VSDotNetIDE values follow the same Blue, Silver, OliveGreen, Classic order,
    ''' so subtracting 4 maps one to the other, e.g. VSDotNetIDE_XPSilver (5) to Office2003_XPSilver
    ''' (1).
    ''' </summary>
    Public Enum MenuStyles
        Office2003_XPBlue = 0
        Office2003_XPSilver = 1
        Office2003_XPOliveGreen = 2
        Office2003_XPClassic = 3
        VSDotNetIDE_XPBlue = 4
        VSDotNetIDE_XPSilver = 5
        VSDotNetIDE_XPOliveGreen = 6
        VSDotNetIDE_XPClassic = 7
        Custom = 8
        ''' <summary>
        ''' Image is an alias with the value 8, so it cannot be told apart from Custom in
        ''' comparisons or Select Case, and ToString may return either name.
        ''' </summary>
        Image = Custom
    End Enum

    Public Enum IconStyle
        IconNone = 0
        IconShadow = 1
        IconBump = 2
        IconEtched = 3
        IconFlat = 4
        IconRaisedInner = 5
        IconRaisedOuter = 6
        IconSunken = 7
        IconSunkenInner = 8
        IconSunkenOuter = 9
        ''' <summary>
        ''' SelectColorImage shares 0 with IconNone, so code testing for IconNone also matches it.
        ''' </summary>
        SelectColorImage = IconNone
    End Enum

    Public Enum MenuBarItemFillStyles
        FillColor = 0
        FillGradient = 1
        ''' <summary>
        ''' UseBarColor is the same value as FillColor, 0.
        ''' </summary>
        UseBarColor = FillColor
    End Enum

    Public Enum BackColorStyles
        None = 0
        DefaultColor = 1
        CustomColor = 2
        GradientColor = 3
        ''' <summary>
        ''' SolidColor is CustomColor under another name, value 2; None (0) is what an unassigned
        ''' field of this type holds.
        ''' </summary>
        SolidColor = CustomColor
    End Enum

    Public Enum CheckedMenuItemStyle
        CheckedItemIcon = 0
        CheckedItemTickMark = 1
        CheckedItemDefault = 2
    End Enum


    Public Enum TickMarkStyle
        Normal = 0
        Shadow = 1
    End Enum


    Public Shared PIC_AREA_SIZE As Integer = 24
    Public Shared MIN_MENU_HEIGHT As Integer = 22

    ''' <summary>
    ''' Color.FromArgb with three arguments gives fully opaque colors from red, green and blue
    ''' components in the range 0 to 255.
    ''' </summary>
    Public Shared XPB_SideBarRightColor As Color = Color.FromArgb(119, 150, 232)
    Public Shared XPB_SideBarLeftColor As Color = Color.FromArgb(226, 244, 252)
    ''' <summary>
    ''' The same highlight (255, 238, 194) and the same check colors (255, 192, 111 and 254, 128,
    ''' 62) appear in the XPB, XPOG and XPS groups. Each is a separate field, so changing one group
    ''' leaves the others as they are.
    ''' </summary>
    Public Shared XPB_HiLiteColor As Color = Color.FromArgb(255, 238, 194)
    Public Shared XPB_BorderColor As Color = Color.FromArgb(0, 0, 128)
    Public Shared XPB_ChkNormalColor As Color = Color.FromArgb(255, 192, 111)
    Public Shared XPB_ChkHiLiteColor As Color = Color.FromArgb(254, 128, 62)
    Public Shared XPB_SepLineColor As Color = Color.FromArgb(106, 140, 203)
    Public Shared XPB_MenuBorderColor As Color = Color.FromArgb(0, 45, 150)

    Public Shared XPOG_SideBarRightColor As Color = Color.FromArgb(155, 180, 119)
    Public Shared XPOG_SideBarLeftColor As Color = Color.FromArgb(241, 245, 217)
    Public Shared XPOG_HiLiteColor As Color = Color.FromArgb(255, 238, 194)
    Public Shared XPOG_BorderColor As Color = Color.FromArgb(63, 93, 56)
    Public Shared XPOG_ChkNormalColor As Color = Color.FromArgb(255, 192, 111)
    Public Shared XPOG_ChkHiLiteColor As Color = Color.FromArgb(254, 128, 62)
    Public Shared XPOG_SepLineColor As Color = Color.FromArgb(96, 128, 88)
    Public Shared XPOG_MenuBorderColor As Color = Color.FromArgb(117, 141, 94)

    Public Shared XPS_SideBarRightColor As Color = Color.FromArgb(166, 165, 188)
    Public Shared XPS_SideBarLeftColor As Color = Color.FromArgb(240, 240, 248)
    Public Shared XPS_HiLiteColor As Color = Color.FromArgb(255, 238, 194)
    Public Shared XPS_BorderColor As Color = Color.FromArgb(75, 75, 111)
    Public Shared XPS_ChkNormalColor As Color = Color.FromArgb(255, 192, 111)
    Public Shared XPS_ChkHiLiteColor As Color = Color.FromArgb(254, 128, 62)
    Public Shared XPS_SepLineColor As Color = Color.FromArgb(110, 109, 143)
    Public Shared XPS_MenuBorderColor As Color = Color.FromArgb(124, 124, 148)

    Public Shared XPCL_SideBarRightColor As Color = Color.FromArgb(178, 175, 169)
    Public Shared XPCL_SideBarLeftColor As Color = Color.FromArgb(243, 242, 240)
    Public Shared XPCL_HiLiteColor As Color = Color.FromArgb(182, 189, 210)
    Public Shared XPCL_BorderColor As Color = Color.FromArgb(10, 36, 106)
    Public Shared XPCL_ChkNormalColor As Color = Color.FromArgb(212, 213, 216)
    Public Shared XPCL_ChkHiLiteColor As Color = Color.FromArgb(133, 146, 181)
    Public Shared XPCL_SepLineColor As Color = Color.FromArgb(166, 166, 166)
    Public Shared XPCL_MenuBorderColor As Color = Color.FromArgb(102, 102, 102)


    ''' <summary>
    ''' The VSDN groups have one side bar color instead of a left and right pair; VSDNxpb and
    ''' VSDNxpog share the same side bar, separator and menu border values.
    ''' </summary>
    Public Shared VSDNxpb_SideBarColor As Color = Color.FromArgb(239, 237, 222)
    Public Shared VSDNxpb_HiLiteColor As Color = Color.FromArgb(189, 212, 236)
    Public Shared VSDNxpb_BorderColor As Color = Color.FromArgb(42, 99, 190)
    Public Shared VSDNxpb_ChkNormalColor As Color = Color.FromArgb(225, 230, 232)
    Public Shared VSDNxpb_ChkHiLiteColor As Color = Color.FromArgb(152, 181, 226)
    Public Shared VSDNxpb_SepLineColor As Color = Color.FromArgb(197, 194, 184)
    Public Shared VSDNxpb_MenuBorderColor As Color = Color.FromArgb(138, 134, 122)


    Public Shared VSDNxpog_SideBarColor As Color = Color.FromArgb(239, 237, 222)
    Public Shared VSDNxpog_HiLiteColor As Color = Color.FromArgb(206, 209, 195)
    Public Shared VSDNxpog_BorderColor As Color = Color.FromArgb(147, 160, 112)
    Public Shared VSDNxpog_ChkNormalColor As Color = Color.FromArgb(234, 235, 223)
    Public Shared VSDNxpog_ChkHiLiteColor As Color = Color.FromArgb(201, 208, 184)
    Public Shared VSDNxpog_SepLineColor As Color = Color.FromArgb(197, 194, 184)
    Public Shared VSDNxpog_MenuBorderColor As Color = Color.FromArgb(138, 134, 122)

    Public Shared VSDNxps_SideBarColor As Color = Color.FromArgb(229, 228, 232)
    Public Shared VSDNxps_HiLiteColor As Color = Color.FromArgb(199, 199, 202)
    Public Shared VSDNxps_BorderColor As Color = Color.FromArgb(178, 180, 191)
    Public Shared VSDNxps_ChkNormalColor As Color = Color.FromArgb(233, 234, 237)
    Public Shared VSDNxps_ChkHiLiteColor As Color = Color.FromArgb(210, 211, 216)
    Public Shared VSDNxps_SepLineColor As Color = Color.FromArgb(186, 186, 189)
    Public Shared VSDNxps_MenuBorderColor As Color = Color.FromArgb(126, 126, 129)


    ''' <summary>
    ''' VSDNxpcl repeats the XPCL values for highlight, border, check, separator and menu border
    ''' colors, but as separate fields, so each must be set if both groups are to stay alike.
    ''' </summary>
    Public Shared VSDNxpcl_SideBarColor As Color = Color.FromArgb(219, 216, 209)
    Public Shared VSDNxpcl_HiLiteColor As Color = Color.FromArgb(182, 189, 210)
    Public Shared VSDNxpcl_BorderColor As Color = Color.FromArgb(10, 36, 106)
    Public Shared VSDNxpcl_ChkNormalColor As Color = Color.FromArgb(212, 213, 216)
    Public Shared VSDNxpcl_ChkHiLiteColor As Color = Color.FromArgb(133, 146, 181)
    Public Shared VSDNxpcl_SepLineColor As Color = Color.FromArgb(166, 166, 166)
    Public Shared VSDNxpcl_MenuBorderColor As Color = Color.FromArgb(102, 102, 102)

End Class
End Namespace
