<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Orientace
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Orientace))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.StatusBar1 = New System.Windows.Forms.StatusBar
        Me.ToolBar1 = New System.Windows.Forms.ToolBar
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton6 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton5 = New System.Windows.Forms.ToolBarButton
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.ToolBarButton7 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton8 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton9 = New System.Windows.Forms.ToolBarButton
        Me.ctxmenu_nahledy = New System.Windows.Forms.ContextMenu
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.MenuItem14 = New System.Windows.Forms.MenuItem
        Me.MenuItem15 = New System.Windows.Forms.MenuItem
        Me.imglist_menu = New System.Windows.Forms.ImageList(Me.components)
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ctxm_lvi = New System.Windows.Forms.ContextMenu
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.lv_exif = New System.Windows.Forms.ListView
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.Button1 = New System.Windows.Forms.Button
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Splitter2 = New System.Windows.Forms.Splitter
        Me.MiriMexSkinner1 = New VeldeTec.VeldeTec.MiriMexSkinner(Me.components)
        Me.ctxmenu_img = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        resources.ApplyResources(Me.ImageList1, "ImageList1")
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'StatusBar1
        '
        resources.ApplyResources(Me.StatusBar1, "StatusBar1")
        Me.StatusBar1.Name = "StatusBar1"
        Me.ToolTip1.SetToolTip(Me.StatusBar1, resources.GetString("StatusBar1.ToolTip"))
        '
        'ToolBar1
        '
        resources.ApplyResources(Me.ToolBar1, "ToolBar1")
        Me.ToolBar1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton2, Me.ToolBarButton1, Me.ToolBarButton3, Me.ToolBarButton4, Me.ToolBarButton6, Me.ToolBarButton5, Me.ToolBarButton7, Me.ToolBarButton8, Me.ToolBarButton9})
        Me.ToolBar1.ImageList = Me.imglist_menu
        Me.ToolBar1.Name = "ToolBar1"
        Me.ToolTip1.SetToolTip(Me.ToolBar1, resources.GetString("ToolBar1.ToolTip"))
        '
        'ToolBarButton2
        '
        resources.ApplyResources(Me.ToolBarButton2, "ToolBarButton2")
        Me.ToolBarButton2.Name = "ToolBarButton2"
        Me.ToolBarButton2.Tag = "close"
        '
        'ToolBarButton1
        '
        resources.ApplyResources(Me.ToolBarButton1, "ToolBarButton1")
        Me.ToolBarButton1.Name = "ToolBarButton1"
        Me.ToolBarButton1.Tag = "stop"
        '
        'ToolBarButton3
        '
        resources.ApplyResources(Me.ToolBarButton3, "ToolBarButton3")
        Me.ToolBarButton3.Name = "ToolBarButton3"
        Me.ToolBarButton3.Tag = "left"
        '
        'ToolBarButton4
        '
        resources.ApplyResources(Me.ToolBarButton4, "ToolBarButton4")
        Me.ToolBarButton4.Name = "ToolBarButton4"
        Me.ToolBarButton4.Tag = "right"
        '
        'ToolBarButton6
        '
        resources.ApplyResources(Me.ToolBarButton6, "ToolBarButton6")
        Me.ToolBarButton6.Name = "ToolBarButton6"
        Me.ToolBarButton6.Tag = "refresh"
        '
        'ToolBarButton5
        '
        Me.ToolBarButton5.DropDownMenu = Me.ContextMenu1
        resources.ApplyResources(Me.ToolBarButton5, "ToolBarButton5")
        Me.ToolBarButton5.Name = "ToolBarButton5"
        Me.ToolBarButton5.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.ToolBarButton5.Tag = "select"
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2, Me.MenuItem3, Me.MenuItem4, Me.MenuItem5})
        resources.ApplyResources(Me.ContextMenu1, "ContextMenu1")
        '
        'MenuItem1
        '
        Me.MiriMexSkinner1.SetBackColor(Me.MenuItem1, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetBackColorGradientMode(Me.MenuItem1, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
        Me.MiriMexSkinner1.SetBackColorStyle(Me.MenuItem1, VeldeTec.VeldeTec.Globals.BackColorStyles.SolidColor)
        Me.MiriMexSkinner1.SetBarColor(Me.MenuItem1, System.Drawing.Color.LightSeaGreen)
        Me.MiriMexSkinner1.SetBorderColor(Me.MenuItem1, System.Drawing.Color.FromArgb(CType(91, Byte), CType(142, Byte), CType(193, Byte)))
        Me.MiriMexSkinner1.SetCheckBoxBackColor(Me.MenuItem1, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetCheckBoxHiLiteColor(Me.MenuItem1, System.Drawing.Color.LightSkyBlue)
        resources.ApplyResources(Me.MenuItem1, "MenuItem1")
        Me.MiriMexSkinner1.SetGradientBackColorLeft(Me.MenuItem1, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetGradientBackColorRight(Me.MenuItem1, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetHiLiteColor(Me.MenuItem1, System.Drawing.Color.FromArgb(CType(189, Byte), CType(212, Byte), CType(236, Byte)))
        Me.MiriMexSkinner1.SetHiLiteFont(Me.MenuItem1, New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World))
        Me.MiriMexSkinner1.SetHiLiteFontColor(Me.MenuItem1, System.Drawing.Color.Black)
        Me.MiriMexSkinner1.SetImageIndex(Me.MenuItem1, 5)
        Me.MenuItem1.Index = 0
        Me.MiriMexSkinner1.SetMainMenuHiLiteColor1(Me.MenuItem1, System.Drawing.Color.FromArgb(CType(189, Byte), CType(212, Byte), CType(236, Byte)))
        Me.MiriMexSkinner1.SetMainMenuHiLiteColor2(Me.MenuItem1, System.Drawing.Color.FromArgb(CType(189, Byte), CType(212, Byte), CType(236, Byte)))
        Me.MiriMexSkinner1.SetMainMenuSelectionGradientColor1(Me.MenuItem1, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetMainMenuSelectionGradientColor2(Me.MenuItem1, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetMenuBarItemFillStyle(Me.MenuItem1, VeldeTec.VeldeTec.Globals.MenuBarItemFillStyles.UseBarColor)
        Me.MiriMexSkinner1.SetMenuBarMenuItemShadowColor(Me.MenuItem1, System.Drawing.SystemColors.GrayText)
        Me.MiriMexSkinner1.SetMenuFont(Me.MenuItem1, New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World))
        Me.MiriMexSkinner1.SetMenuFontColor(Me.MenuItem1, System.Drawing.Color.Black)
        Me.MiriMexSkinner1.SetMenuIconStyle(Me.MenuItem1, VeldeTec.VeldeTec.Globals.IconStyle.SelectColorImage)
        Me.MiriMexSkinner1.SetMenuItemImageList(Me.MenuItem1, Me.ctxmenu_img)
        Me.MiriMexSkinner1.SetMenuStyle(Me.MenuItem1, VeldeTec.VeldeTec.Globals.MenuStyles.Image)
        Me.MenuItem1.OwnerDraw = True
        Me.MiriMexSkinner1.SetShadowUnderMBMItem(Me.MenuItem1, True)
        Me.MiriMexSkinner1.SetSideBarLeftColor(Me.MenuItem1, System.Drawing.Color.FromArgb(CType(239, Byte), CType(237, Byte), CType(222, Byte)))
        Me.MiriMexSkinner1.SetSideBarRightColor(Me.MenuItem1, System.Drawing.Color.FromArgb(CType(239, Byte), CType(237, Byte), CType(222, Byte)))
        '
        'MenuItem2
        '
        Me.MiriMexSkinner1.SetBackColor(Me.MenuItem2, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetBackColorGradientMode(Me.MenuItem2, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
        Me.MiriMexSkinner1.SetBackColorStyle(Me.MenuItem2, VeldeTec.VeldeTec.Globals.BackColorStyles.SolidColor)
        Me.MiriMexSkinner1.SetBarColor(Me.MenuItem2, System.Drawing.Color.LightSeaGreen)
        Me.MiriMexSkinner1.SetBorderColor(Me.MenuItem2, System.Drawing.Color.FromArgb(CType(91, Byte), CType(142, Byte), CType(193, Byte)))
        Me.MiriMexSkinner1.SetCheckBoxBackColor(Me.MenuItem2, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetCheckBoxHiLiteColor(Me.MenuItem2, System.Drawing.Color.LightSkyBlue)
        resources.ApplyResources(Me.MenuItem2, "MenuItem2")
        Me.MiriMexSkinner1.SetGradientBackColorLeft(Me.MenuItem2, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetGradientBackColorRight(Me.MenuItem2, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetHiLiteColor(Me.MenuItem2, System.Drawing.Color.FromArgb(CType(189, Byte), CType(212, Byte), CType(236, Byte)))
        Me.MiriMexSkinner1.SetHiLiteFont(Me.MenuItem2, New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World))
        Me.MiriMexSkinner1.SetHiLiteFontColor(Me.MenuItem2, System.Drawing.Color.Black)
        Me.MiriMexSkinner1.SetImageIndex(Me.MenuItem2, 8)
        Me.MenuItem2.Index = 1
        Me.MiriMexSkinner1.SetMainMenuHiLiteColor1(Me.MenuItem2, System.Drawing.Color.FromArgb(CType(189, Byte), CType(212, Byte), CType(236, Byte)))
        Me.MiriMexSkinner1.SetMainMenuHiLiteColor2(Me.MenuItem2, System.Drawing.Color.FromArgb(CType(189, Byte), CType(212, Byte), CType(236, Byte)))
        Me.MiriMexSkinner1.SetMainMenuSelectionGradientColor1(Me.MenuItem2, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetMainMenuSelectionGradientColor2(Me.MenuItem2, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetMenuBarItemFillStyle(Me.MenuItem2, VeldeTec.VeldeTec.Globals.MenuBarItemFillStyles.UseBarColor)
        Me.MiriMexSkinner1.SetMenuBarMenuItemShadowColor(Me.MenuItem2, System.Drawing.SystemColors.GrayText)
        Me.MiriMexSkinner1.SetMenuFont(Me.MenuItem2, New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World))
        Me.MiriMexSkinner1.SetMenuFontColor(Me.MenuItem2, System.Drawing.Color.Black)
        Me.MiriMexSkinner1.SetMenuIconStyle(Me.MenuItem2, VeldeTec.VeldeTec.Globals.IconStyle.SelectColorImage)
        Me.MiriMexSkinner1.SetMenuItemImageList(Me.MenuItem2, Me.ctxmenu_img)
        Me.MiriMexSkinner1.SetMenuStyle(Me.MenuItem2, VeldeTec.VeldeTec.Globals.MenuStyles.Image)
        Me.MenuItem2.OwnerDraw = True
        Me.MiriMexSkinner1.SetShadowUnderMBMItem(Me.MenuItem2, True)
        Me.MiriMexSkinner1.SetSideBarLeftColor(Me.MenuItem2, System.Drawing.Color.FromArgb(CType(239, Byte), CType(237, Byte), CType(222, Byte)))
        Me.MiriMexSkinner1.SetSideBarRightColor(Me.MenuItem2, System.Drawing.Color.FromArgb(CType(239, Byte), CType(237, Byte), CType(222, Byte)))
        '
        'MenuItem3
        '
        Me.MiriMexSkinner1.SetBackColor(Me.MenuItem3, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetBackColorGradientMode(Me.MenuItem3, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
        Me.MiriMexSkinner1.SetBackColorStyle(Me.MenuItem3, VeldeTec.VeldeTec.Globals.BackColorStyles.SolidColor)
        Me.MiriMexSkinner1.SetBarColor(Me.MenuItem3, System.Drawing.Color.LightSeaGreen)
        Me.MiriMexSkinner1.SetBorderColor(Me.MenuItem3, System.Drawing.Color.FromArgb(CType(91, Byte), CType(142, Byte), CType(193, Byte)))
        Me.MiriMexSkinner1.SetCheckBoxBackColor(Me.MenuItem3, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetCheckBoxHiLiteColor(Me.MenuItem3, System.Drawing.Color.LightSkyBlue)
        resources.ApplyResources(Me.MenuItem3, "MenuItem3")
        Me.MiriMexSkinner1.SetGradientBackColorLeft(Me.MenuItem3, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetGradientBackColorRight(Me.MenuItem3, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetHiLiteColor(Me.MenuItem3, System.Drawing.Color.FromArgb(CType(189, Byte), CType(212, Byte), CType(236, Byte)))
        Me.MiriMexSkinner1.SetHiLiteFont(Me.MenuItem3, New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World))
        Me.MiriMexSkinner1.SetHiLiteFontColor(Me.MenuItem3, System.Drawing.Color.Black)
        Me.MiriMexSkinner1.SetImageIndex(Me.MenuItem3, 7)
        Me.MenuItem3.Index = 2
        Me.MiriMexSkinner1.SetMainMenuHiLiteColor1(Me.MenuItem3, System.Drawing.Color.FromArgb(CType(189, Byte), CType(212, Byte), CType(236, Byte)))
        Me.MiriMexSkinner1.SetMainMenuHiLiteColor2(Me.MenuItem3, System.Drawing.Color.FromArgb(CType(189, Byte), CType(212, Byte), CType(236, Byte)))
        Me.MiriMexSkinner1.SetMainMenuSelectionGradientColor1(Me.MenuItem3, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetMainMenuSelectionGradientColor2(Me.MenuItem3, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetMenuBarItemFillStyle(Me.MenuItem3, VeldeTec.VeldeTec.Globals.MenuBarItemFillStyles.UseBarColor)
        Me.MiriMexSkinner1.SetMenuBarMenuItemShadowColor(Me.MenuItem3, System.Drawing.SystemColors.GrayText)
        Me.MiriMexSkinner1.SetMenuFont(Me.MenuItem3, New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World))
        Me.MiriMexSkinner1.SetMenuFontColor(Me.MenuItem3, System.Drawing.Color.Black)
        Me.MiriMexSkinner1.SetMenuIconStyle(Me.MenuItem3, VeldeTec.VeldeTec.Globals.IconStyle.SelectColorImage)
        Me.MiriMexSkinner1.SetMenuItemImageList(Me.MenuItem3, Me.ctxmenu_img)
        Me.MiriMexSkinner1.SetMenuStyle(Me.MenuItem3, VeldeTec.VeldeTec.Globals.MenuStyles.Image)
        Me.MenuItem3.OwnerDraw = True
        Me.MiriMexSkinner1.SetShadowUnderMBMItem(Me.MenuItem3, True)
        Me.MiriMexSkinner1.SetSideBarLeftColor(Me.MenuItem3, System.Drawing.Color.FromArgb(CType(239, Byte), CType(237, Byte), CType(222, Byte)))
        Me.MiriMexSkinner1.SetSideBarRightColor(Me.MenuItem3, System.Drawing.Color.FromArgb(CType(239, Byte), CType(237, Byte), CType(222, Byte)))
        '
        'MenuItem4
        '
        Me.MiriMexSkinner1.SetBackColor(Me.MenuItem4, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetBackColorGradientMode(Me.MenuItem4, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
        Me.MiriMexSkinner1.SetBackColorStyle(Me.MenuItem4, VeldeTec.VeldeTec.Globals.BackColorStyles.SolidColor)
        Me.MiriMexSkinner1.SetBarColor(Me.MenuItem4, System.Drawing.Color.LightSeaGreen)
        Me.MiriMexSkinner1.SetBorderColor(Me.MenuItem4, System.Drawing.Color.FromArgb(CType(91, Byte), CType(142, Byte), CType(193, Byte)))
        Me.MiriMexSkinner1.SetCheckBoxBackColor(Me.MenuItem4, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetCheckBoxHiLiteColor(Me.MenuItem4, System.Drawing.Color.LightSkyBlue)
        resources.ApplyResources(Me.MenuItem4, "MenuItem4")
        Me.MiriMexSkinner1.SetGradientBackColorLeft(Me.MenuItem4, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetGradientBackColorRight(Me.MenuItem4, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetHiLiteColor(Me.MenuItem4, System.Drawing.Color.FromArgb(CType(189, Byte), CType(212, Byte), CType(236, Byte)))
        Me.MiriMexSkinner1.SetHiLiteFont(Me.MenuItem4, New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World))
        Me.MiriMexSkinner1.SetHiLiteFontColor(Me.MenuItem4, System.Drawing.Color.Black)
        Me.MenuItem4.Index = 3
        Me.MiriMexSkinner1.SetMainMenuHiLiteColor1(Me.MenuItem4, System.Drawing.Color.FromArgb(CType(189, Byte), CType(212, Byte), CType(236, Byte)))
        Me.MiriMexSkinner1.SetMainMenuHiLiteColor2(Me.MenuItem4, System.Drawing.Color.FromArgb(CType(189, Byte), CType(212, Byte), CType(236, Byte)))
        Me.MiriMexSkinner1.SetMainMenuSelectionGradientColor1(Me.MenuItem4, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetMainMenuSelectionGradientColor2(Me.MenuItem4, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetMenuBarItemFillStyle(Me.MenuItem4, VeldeTec.VeldeTec.Globals.MenuBarItemFillStyles.UseBarColor)
        Me.MiriMexSkinner1.SetMenuBarMenuItemShadowColor(Me.MenuItem4, System.Drawing.SystemColors.GrayText)
        Me.MiriMexSkinner1.SetMenuFont(Me.MenuItem4, New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World))
        Me.MiriMexSkinner1.SetMenuFontColor(Me.MenuItem4, System.Drawing.Color.Black)
        Me.MiriMexSkinner1.SetMenuIconStyle(Me.MenuItem4, VeldeTec.VeldeTec.Globals.IconStyle.SelectColorImage)
        Me.MiriMexSkinner1.SetMenuItemImageList(Me.MenuItem4, Me.ctxmenu_img)
        Me.MiriMexSkinner1.SetMenuStyle(Me.MenuItem4, VeldeTec.VeldeTec.Globals.MenuStyles.Image)
        Me.MenuItem4.OwnerDraw = True
        Me.MiriMexSkinner1.SetShadowUnderMBMItem(Me.MenuItem4, True)
        Me.MiriMexSkinner1.SetSideBarLeftColor(Me.MenuItem4, System.Drawing.Color.FromArgb(CType(239, Byte), CType(237, Byte), CType(222, Byte)))
        Me.MiriMexSkinner1.SetSideBarRightColor(Me.MenuItem4, System.Drawing.Color.FromArgb(CType(239, Byte), CType(237, Byte), CType(222, Byte)))
        '
        'MenuItem5
        '
        Me.MiriMexSkinner1.SetBackColor(Me.MenuItem5, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetBackColorGradientMode(Me.MenuItem5, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
        Me.MiriMexSkinner1.SetBackColorStyle(Me.MenuItem5, VeldeTec.VeldeTec.Globals.BackColorStyles.SolidColor)
        Me.MiriMexSkinner1.SetBarColor(Me.MenuItem5, System.Drawing.Color.LightSeaGreen)
        Me.MiriMexSkinner1.SetBorderColor(Me.MenuItem5, System.Drawing.Color.FromArgb(CType(91, Byte), CType(142, Byte), CType(193, Byte)))
        Me.MiriMexSkinner1.SetCheckBoxBackColor(Me.MenuItem5, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetCheckBoxHiLiteColor(Me.MenuItem5, System.Drawing.Color.LightSkyBlue)
        resources.ApplyResources(Me.MenuItem5, "MenuItem5")
        Me.MiriMexSkinner1.SetGradientBackColorLeft(Me.MenuItem5, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetGradientBackColorRight(Me.MenuItem5, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetHiLiteColor(Me.MenuItem5, System.Drawing.Color.FromArgb(CType(189, Byte), CType(212, Byte), CType(236, Byte)))
        Me.MiriMexSkinner1.SetHiLiteFont(Me.MenuItem5, New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World))
        Me.MiriMexSkinner1.SetHiLiteFontColor(Me.MenuItem5, System.Drawing.Color.Black)
        Me.MiriMexSkinner1.SetImageIndex(Me.MenuItem5, 6)
        Me.MenuItem5.Index = 4
        Me.MiriMexSkinner1.SetMainMenuHiLiteColor1(Me.MenuItem5, System.Drawing.Color.FromArgb(CType(189, Byte), CType(212, Byte), CType(236, Byte)))
        Me.MiriMexSkinner1.SetMainMenuHiLiteColor2(Me.MenuItem5, System.Drawing.Color.FromArgb(CType(189, Byte), CType(212, Byte), CType(236, Byte)))
        Me.MiriMexSkinner1.SetMainMenuSelectionGradientColor1(Me.MenuItem5, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetMainMenuSelectionGradientColor2(Me.MenuItem5, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetMenuBarItemFillStyle(Me.MenuItem5, VeldeTec.VeldeTec.Globals.MenuBarItemFillStyles.UseBarColor)
        Me.MiriMexSkinner1.SetMenuBarMenuItemShadowColor(Me.MenuItem5, System.Drawing.SystemColors.GrayText)
        Me.MiriMexSkinner1.SetMenuFont(Me.MenuItem5, New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World))
        Me.MiriMexSkinner1.SetMenuFontColor(Me.MenuItem5, System.Drawing.Color.Black)
        Me.MiriMexSkinner1.SetMenuIconStyle(Me.MenuItem5, VeldeTec.VeldeTec.Globals.IconStyle.SelectColorImage)
        Me.MiriMexSkinner1.SetMenuItemImageList(Me.MenuItem5, Me.ctxmenu_img)
        Me.MiriMexSkinner1.SetMenuStyle(Me.MenuItem5, VeldeTec.VeldeTec.Globals.MenuStyles.Image)
        Me.MenuItem5.OwnerDraw = True
        Me.MiriMexSkinner1.SetShadowUnderMBMItem(Me.MenuItem5, True)
        Me.MiriMexSkinner1.SetSideBarLeftColor(Me.MenuItem5, System.Drawing.Color.FromArgb(CType(239, Byte), CType(237, Byte), CType(222, Byte)))
        Me.MiriMexSkinner1.SetSideBarRightColor(Me.MenuItem5, System.Drawing.Color.FromArgb(CType(239, Byte), CType(237, Byte), CType(222, Byte)))
        '
        'ToolBarButton7
        '
        resources.ApplyResources(Me.ToolBarButton7, "ToolBarButton7")
        Me.ToolBarButton7.Name = "ToolBarButton7"
        Me.ToolBarButton7.Tag = "export"
        '
        'ToolBarButton8
        '
        resources.ApplyResources(Me.ToolBarButton8, "ToolBarButton8")
        Me.ToolBarButton8.Name = "ToolBarButton8"
        Me.ToolBarButton8.Tag = "exif"
        '
        'ToolBarButton9
        '
        Me.ToolBarButton9.DropDownMenu = Me.ctxmenu_nahledy
        resources.ApplyResources(Me.ToolBarButton9, "ToolBarButton9")
        Me.ToolBarButton9.Name = "ToolBarButton9"
        Me.ToolBarButton9.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        '
        'ctxmenu_nahledy
        '
        Me.ctxmenu_nahledy.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem13, Me.MenuItem14, Me.MenuItem15})
        resources.ApplyResources(Me.ctxmenu_nahledy, "ctxmenu_nahledy")
        '
        'MenuItem13
        '
        Me.MiriMexSkinner1.SetBackColor(Me.MenuItem13, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetBackColorGradientMode(Me.MenuItem13, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
        Me.MiriMexSkinner1.SetBackColorStyle(Me.MenuItem13, VeldeTec.VeldeTec.Globals.BackColorStyles.SolidColor)
        Me.MiriMexSkinner1.SetBarColor(Me.MenuItem13, System.Drawing.Color.LightSeaGreen)
        Me.MiriMexSkinner1.SetBorderColor(Me.MenuItem13, System.Drawing.Color.FromArgb(CType(91, Byte), CType(142, Byte), CType(193, Byte)))
        Me.MiriMexSkinner1.SetCheckBoxBackColor(Me.MenuItem13, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetCheckBoxHiLiteColor(Me.MenuItem13, System.Drawing.Color.LightSkyBlue)
        resources.ApplyResources(Me.MenuItem13, "MenuItem13")
        Me.MiriMexSkinner1.SetGradientBackColorLeft(Me.MenuItem13, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetGradientBackColorRight(Me.MenuItem13, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetHiLiteColor(Me.MenuItem13, System.Drawing.Color.FromArgb(CType(189, Byte), CType(212, Byte), CType(236, Byte)))
        Me.MiriMexSkinner1.SetHiLiteFont(Me.MenuItem13, New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World))
        Me.MiriMexSkinner1.SetHiLiteFontColor(Me.MenuItem13, System.Drawing.Color.Black)
        Me.MenuItem13.Index = 0
        Me.MiriMexSkinner1.SetMainMenuHiLiteColor1(Me.MenuItem13, System.Drawing.Color.FromArgb(CType(189, Byte), CType(212, Byte), CType(236, Byte)))
        Me.MiriMexSkinner1.SetMainMenuHiLiteColor2(Me.MenuItem13, System.Drawing.Color.FromArgb(CType(189, Byte), CType(212, Byte), CType(236, Byte)))
        Me.MiriMexSkinner1.SetMainMenuSelectionGradientColor1(Me.MenuItem13, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetMainMenuSelectionGradientColor2(Me.MenuItem13, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetMenuBarItemFillStyle(Me.MenuItem13, VeldeTec.VeldeTec.Globals.MenuBarItemFillStyles.UseBarColor)
        Me.MiriMexSkinner1.SetMenuBarMenuItemShadowColor(Me.MenuItem13, System.Drawing.SystemColors.GrayText)
        Me.MiriMexSkinner1.SetMenuFont(Me.MenuItem13, New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World))
        Me.MiriMexSkinner1.SetMenuFontColor(Me.MenuItem13, System.Drawing.Color.Black)
        Me.MiriMexSkinner1.SetMenuIconStyle(Me.MenuItem13, VeldeTec.VeldeTec.Globals.IconStyle.SelectColorImage)
        Me.MiriMexSkinner1.SetMenuItemImageList(Me.MenuItem13, Me.ctxmenu_img)
        Me.MiriMexSkinner1.SetMenuStyle(Me.MenuItem13, VeldeTec.VeldeTec.Globals.MenuStyles.Image)
        Me.MenuItem13.OwnerDraw = True
        Me.MiriMexSkinner1.SetShadowUnderMBMItem(Me.MenuItem13, True)
        Me.MiriMexSkinner1.SetSideBarLeftColor(Me.MenuItem13, System.Drawing.Color.FromArgb(CType(239, Byte), CType(237, Byte), CType(222, Byte)))
        Me.MiriMexSkinner1.SetSideBarRightColor(Me.MenuItem13, System.Drawing.Color.FromArgb(CType(239, Byte), CType(237, Byte), CType(222, Byte)))
        '
        'MenuItem14
        '
        Me.MiriMexSkinner1.SetBackColor(Me.MenuItem14, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetBackColorGradientMode(Me.MenuItem14, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
        Me.MiriMexSkinner1.SetBackColorStyle(Me.MenuItem14, VeldeTec.VeldeTec.Globals.BackColorStyles.SolidColor)
        Me.MiriMexSkinner1.SetBarColor(Me.MenuItem14, System.Drawing.Color.LightSeaGreen)
        Me.MiriMexSkinner1.SetBorderColor(Me.MenuItem14, System.Drawing.Color.FromArgb(CType(91, Byte), CType(142, Byte), CType(193, Byte)))
        Me.MiriMexSkinner1.SetCheckBoxBackColor(Me.MenuItem14, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetCheckBoxHiLiteColor(Me.MenuItem14, System.Drawing.Color.LightSkyBlue)
        Me.MenuItem14.Checked = True
        resources.ApplyResources(Me.MenuItem14, "MenuItem14")
        Me.MiriMexSkinner1.SetGradientBackColorLeft(Me.MenuItem14, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetGradientBackColorRight(Me.MenuItem14, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetHiLiteColor(Me.MenuItem14, System.Drawing.Color.FromArgb(CType(189, Byte), CType(212, Byte), CType(236, Byte)))
        Me.MiriMexSkinner1.SetHiLiteFont(Me.MenuItem14, New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World))
        Me.MiriMexSkinner1.SetHiLiteFontColor(Me.MenuItem14, System.Drawing.Color.Black)
        Me.MenuItem14.Index = 1
        Me.MiriMexSkinner1.SetMainMenuHiLiteColor1(Me.MenuItem14, System.Drawing.Color.FromArgb(CType(189, Byte), CType(212, Byte), CType(236, Byte)))
        Me.MiriMexSkinner1.SetMainMenuHiLiteColor2(Me.MenuItem14, System.Drawing.Color.FromArgb(CType(189, Byte), CType(212, Byte), CType(236, Byte)))
        Me.MiriMexSkinner1.SetMainMenuSelectionGradientColor1(Me.MenuItem14, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetMainMenuSelectionGradientColor2(Me.MenuItem14, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetMenuBarItemFillStyle(Me.MenuItem14, VeldeTec.VeldeTec.Globals.MenuBarItemFillStyles.UseBarColor)
        Me.MiriMexSkinner1.SetMenuBarMenuItemShadowColor(Me.MenuItem14, System.Drawing.SystemColors.GrayText)
        Me.MiriMexSkinner1.SetMenuFont(Me.MenuItem14, New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World))
        Me.MiriMexSkinner1.SetMenuFontColor(Me.MenuItem14, System.Drawing.Color.Black)
        Me.MiriMexSkinner1.SetMenuIconStyle(Me.MenuItem14, VeldeTec.VeldeTec.Globals.IconStyle.SelectColorImage)
        Me.MiriMexSkinner1.SetMenuItemImageList(Me.MenuItem14, Me.ctxmenu_img)
        Me.MiriMexSkinner1.SetMenuStyle(Me.MenuItem14, VeldeTec.VeldeTec.Globals.MenuStyles.Image)
        Me.MenuItem14.OwnerDraw = True
        Me.MenuItem14.RadioCheck = True
        Me.MiriMexSkinner1.SetShadowUnderMBMItem(Me.MenuItem14, True)
        Me.MiriMexSkinner1.SetSideBarLeftColor(Me.MenuItem14, System.Drawing.Color.FromArgb(CType(239, Byte), CType(237, Byte), CType(222, Byte)))
        Me.MiriMexSkinner1.SetSideBarRightColor(Me.MenuItem14, System.Drawing.Color.FromArgb(CType(239, Byte), CType(237, Byte), CType(222, Byte)))
        '
        'MenuItem15
        '
        Me.MiriMexSkinner1.SetBackColor(Me.MenuItem15, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetBackColorGradientMode(Me.MenuItem15, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
        Me.MiriMexSkinner1.SetBackColorStyle(Me.MenuItem15, VeldeTec.VeldeTec.Globals.BackColorStyles.SolidColor)
        Me.MiriMexSkinner1.SetBarColor(Me.MenuItem15, System.Drawing.Color.LightSeaGreen)
        Me.MiriMexSkinner1.SetBorderColor(Me.MenuItem15, System.Drawing.Color.FromArgb(CType(91, Byte), CType(142, Byte), CType(193, Byte)))
        Me.MiriMexSkinner1.SetCheckBoxBackColor(Me.MenuItem15, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetCheckBoxHiLiteColor(Me.MenuItem15, System.Drawing.Color.LightSkyBlue)
        resources.ApplyResources(Me.MenuItem15, "MenuItem15")
        Me.MiriMexSkinner1.SetGradientBackColorLeft(Me.MenuItem15, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetGradientBackColorRight(Me.MenuItem15, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetHiLiteColor(Me.MenuItem15, System.Drawing.Color.FromArgb(CType(189, Byte), CType(212, Byte), CType(236, Byte)))
        Me.MiriMexSkinner1.SetHiLiteFont(Me.MenuItem15, New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World))
        Me.MiriMexSkinner1.SetHiLiteFontColor(Me.MenuItem15, System.Drawing.Color.Black)
        Me.MenuItem15.Index = 2
        Me.MiriMexSkinner1.SetMainMenuHiLiteColor1(Me.MenuItem15, System.Drawing.Color.FromArgb(CType(189, Byte), CType(212, Byte), CType(236, Byte)))
        Me.MiriMexSkinner1.SetMainMenuHiLiteColor2(Me.MenuItem15, System.Drawing.Color.FromArgb(CType(189, Byte), CType(212, Byte), CType(236, Byte)))
        Me.MiriMexSkinner1.SetMainMenuSelectionGradientColor1(Me.MenuItem15, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetMainMenuSelectionGradientColor2(Me.MenuItem15, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetMenuBarItemFillStyle(Me.MenuItem15, VeldeTec.VeldeTec.Globals.MenuBarItemFillStyles.UseBarColor)
        Me.MiriMexSkinner1.SetMenuBarMenuItemShadowColor(Me.MenuItem15, System.Drawing.SystemColors.GrayText)
        Me.MiriMexSkinner1.SetMenuFont(Me.MenuItem15, New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World))
        Me.MiriMexSkinner1.SetMenuFontColor(Me.MenuItem15, System.Drawing.Color.Black)
        Me.MiriMexSkinner1.SetMenuIconStyle(Me.MenuItem15, VeldeTec.VeldeTec.Globals.IconStyle.SelectColorImage)
        Me.MiriMexSkinner1.SetMenuItemImageList(Me.MenuItem15, Me.ctxmenu_img)
        Me.MiriMexSkinner1.SetMenuStyle(Me.MenuItem15, VeldeTec.VeldeTec.Globals.MenuStyles.Image)
        Me.MenuItem15.OwnerDraw = True
        Me.MiriMexSkinner1.SetShadowUnderMBMItem(Me.MenuItem15, True)
        Me.MiriMexSkinner1.SetSideBarLeftColor(Me.MenuItem15, System.Drawing.Color.FromArgb(CType(239, Byte), CType(237, Byte), CType(222, Byte)))
        Me.MiriMexSkinner1.SetSideBarRightColor(Me.MenuItem15, System.Drawing.Color.FromArgb(CType(239, Byte), CType(237, Byte), CType(222, Byte)))
        '
        'imglist_menu
        '
        Me.imglist_menu.ImageStream = CType(resources.GetObject("imglist_menu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglist_menu.TransparentColor = System.Drawing.Color.Transparent
        Me.imglist_menu.Images.SetKeyName(0, "")
        Me.imglist_menu.Images.SetKeyName(1, "")
        Me.imglist_menu.Images.SetKeyName(2, "")
        Me.imglist_menu.Images.SetKeyName(3, "")
        Me.imglist_menu.Images.SetKeyName(4, "")
        Me.imglist_menu.Images.SetKeyName(5, "")
        Me.imglist_menu.Images.SetKeyName(6, "")
        Me.imglist_menu.Images.SetKeyName(7, "")
        Me.imglist_menu.Images.SetKeyName(8, "")
        '
        'ListView1
        '
        resources.ApplyResources(Me.ListView1, "ListView1")
        Me.ListView1.BackColor = System.Drawing.SystemColors.Window
        Me.ListView1.CheckBoxes = True
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader3})
        Me.ListView1.ContextMenu = Me.ctxm_lvi
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.LabelEdit = True
        Me.ListView1.LargeImageList = Me.ImageList1
        Me.ListView1.Name = "ListView1"
        Me.ListView1.SmallImageList = Me.ImageList1
        Me.ToolTip1.SetToolTip(Me.ListView1, resources.GetString("ListView1.ToolTip"))
        Me.ListView1.UseCompatibleStateImageBehavior = False
        '
        'ColumnHeader1
        '
        resources.ApplyResources(Me.ColumnHeader1, "ColumnHeader1")
        '
        'ColumnHeader3
        '
        resources.ApplyResources(Me.ColumnHeader3, "ColumnHeader3")
        '
        'ctxm_lvi
        '
        Me.ctxm_lvi.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem6, Me.MenuItem7, Me.MenuItem8, Me.MenuItem10, Me.MenuItem11, Me.MenuItem9, Me.MenuItem12})
        resources.ApplyResources(Me.ctxm_lvi, "ctxm_lvi")
        '
        'MenuItem6
        '
        Me.MiriMexSkinner1.SetBackColor(Me.MenuItem6, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetBackColorGradientMode(Me.MenuItem6, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
        Me.MiriMexSkinner1.SetBackColorStyle(Me.MenuItem6, VeldeTec.VeldeTec.Globals.BackColorStyles.SolidColor)
        Me.MiriMexSkinner1.SetBarColor(Me.MenuItem6, System.Drawing.Color.LightSeaGreen)
        Me.MiriMexSkinner1.SetBorderColor(Me.MenuItem6, System.Drawing.Color.FromArgb(CType(91, Byte), CType(142, Byte), CType(193, Byte)))
        Me.MiriMexSkinner1.SetCheckBoxBackColor(Me.MenuItem6, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetCheckBoxHiLiteColor(Me.MenuItem6, System.Drawing.Color.LightSkyBlue)
        Me.MenuItem6.DefaultItem = True
        resources.ApplyResources(Me.MenuItem6, "MenuItem6")
        Me.MiriMexSkinner1.SetGradientBackColorLeft(Me.MenuItem6, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetGradientBackColorRight(Me.MenuItem6, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetHiLiteColor(Me.MenuItem6, System.Drawing.Color.FromArgb(CType(189, Byte), CType(212, Byte), CType(236, Byte)))
        Me.MiriMexSkinner1.SetHiLiteFont(Me.MenuItem6, New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World))
        Me.MiriMexSkinner1.SetHiLiteFontColor(Me.MenuItem6, System.Drawing.Color.Black)
        Me.MiriMexSkinner1.SetImageIndex(Me.MenuItem6, 0)
        Me.MenuItem6.Index = 0
        Me.MiriMexSkinner1.SetMainMenuHiLiteColor1(Me.MenuItem6, System.Drawing.Color.FromArgb(CType(189, Byte), CType(212, Byte), CType(236, Byte)))
        Me.MiriMexSkinner1.SetMainMenuHiLiteColor2(Me.MenuItem6, System.Drawing.Color.FromArgb(CType(189, Byte), CType(212, Byte), CType(236, Byte)))
        Me.MiriMexSkinner1.SetMainMenuSelectionGradientColor1(Me.MenuItem6, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetMainMenuSelectionGradientColor2(Me.MenuItem6, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetMenuBarItemFillStyle(Me.MenuItem6, VeldeTec.VeldeTec.Globals.MenuBarItemFillStyles.UseBarColor)
        Me.MiriMexSkinner1.SetMenuBarMenuItemShadowColor(Me.MenuItem6, System.Drawing.SystemColors.GrayText)
        Me.MiriMexSkinner1.SetMenuFont(Me.MenuItem6, New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World))
        Me.MiriMexSkinner1.SetMenuFontColor(Me.MenuItem6, System.Drawing.Color.Black)
        Me.MiriMexSkinner1.SetMenuIconStyle(Me.MenuItem6, VeldeTec.VeldeTec.Globals.IconStyle.SelectColorImage)
        Me.MiriMexSkinner1.SetMenuItemImageList(Me.MenuItem6, Me.ctxmenu_img)
        Me.MiriMexSkinner1.SetMenuStyle(Me.MenuItem6, VeldeTec.VeldeTec.Globals.MenuStyles.Image)
        Me.MenuItem6.OwnerDraw = True
        Me.MiriMexSkinner1.SetShadowUnderMBMItem(Me.MenuItem6, True)
        Me.MiriMexSkinner1.SetSideBarImage(Me.MenuItem6, CType(resources.GetObject("MenuItem6.SideBarImage"), System.Drawing.Image))
        Me.MiriMexSkinner1.SetSideBarLeftColor(Me.MenuItem6, System.Drawing.Color.FromArgb(CType(239, Byte), CType(237, Byte), CType(222, Byte)))
        Me.MiriMexSkinner1.SetSideBarRightColor(Me.MenuItem6, System.Drawing.Color.FromArgb(CType(239, Byte), CType(237, Byte), CType(222, Byte)))
        '
        'MenuItem7
        '
        Me.MiriMexSkinner1.SetBackColor(Me.MenuItem7, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetBackColorGradientMode(Me.MenuItem7, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
        Me.MiriMexSkinner1.SetBackColorStyle(Me.MenuItem7, VeldeTec.VeldeTec.Globals.BackColorStyles.SolidColor)
        Me.MiriMexSkinner1.SetBarColor(Me.MenuItem7, System.Drawing.Color.LightSeaGreen)
        Me.MiriMexSkinner1.SetBorderColor(Me.MenuItem7, System.Drawing.Color.FromArgb(CType(91, Byte), CType(142, Byte), CType(193, Byte)))
        Me.MiriMexSkinner1.SetCheckBoxBackColor(Me.MenuItem7, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetCheckBoxHiLiteColor(Me.MenuItem7, System.Drawing.Color.LightSkyBlue)
        resources.ApplyResources(Me.MenuItem7, "MenuItem7")
        Me.MiriMexSkinner1.SetGradientBackColorLeft(Me.MenuItem7, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetGradientBackColorRight(Me.MenuItem7, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetHiLiteColor(Me.MenuItem7, System.Drawing.Color.FromArgb(CType(189, Byte), CType(212, Byte), CType(236, Byte)))
        Me.MiriMexSkinner1.SetHiLiteFont(Me.MenuItem7, New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World))
        Me.MiriMexSkinner1.SetHiLiteFontColor(Me.MenuItem7, System.Drawing.Color.Black)
        Me.MiriMexSkinner1.SetImageIndex(Me.MenuItem7, 1)
        Me.MenuItem7.Index = 1
        Me.MiriMexSkinner1.SetMainMenuHiLiteColor1(Me.MenuItem7, System.Drawing.Color.FromArgb(CType(189, Byte), CType(212, Byte), CType(236, Byte)))
        Me.MiriMexSkinner1.SetMainMenuHiLiteColor2(Me.MenuItem7, System.Drawing.Color.FromArgb(CType(189, Byte), CType(212, Byte), CType(236, Byte)))
        Me.MiriMexSkinner1.SetMainMenuSelectionGradientColor1(Me.MenuItem7, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetMainMenuSelectionGradientColor2(Me.MenuItem7, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetMenuBarItemFillStyle(Me.MenuItem7, VeldeTec.VeldeTec.Globals.MenuBarItemFillStyles.UseBarColor)
        Me.MiriMexSkinner1.SetMenuBarMenuItemShadowColor(Me.MenuItem7, System.Drawing.SystemColors.GrayText)
        Me.MiriMexSkinner1.SetMenuFont(Me.MenuItem7, New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World))
        Me.MiriMexSkinner1.SetMenuFontColor(Me.MenuItem7, System.Drawing.Color.Black)
        Me.MiriMexSkinner1.SetMenuIconStyle(Me.MenuItem7, VeldeTec.VeldeTec.Globals.IconStyle.SelectColorImage)
        Me.MiriMexSkinner1.SetMenuItemImageList(Me.MenuItem7, Me.ctxmenu_img)
        Me.MiriMexSkinner1.SetMenuStyle(Me.MenuItem7, VeldeTec.VeldeTec.Globals.MenuStyles.Image)
        Me.MenuItem7.OwnerDraw = True
        Me.MiriMexSkinner1.SetShadowUnderMBMItem(Me.MenuItem7, True)
        Me.MiriMexSkinner1.SetSideBarLeftColor(Me.MenuItem7, System.Drawing.Color.FromArgb(CType(239, Byte), CType(237, Byte), CType(222, Byte)))
        Me.MiriMexSkinner1.SetSideBarRightColor(Me.MenuItem7, System.Drawing.Color.FromArgb(CType(239, Byte), CType(237, Byte), CType(222, Byte)))
        '
        'MenuItem8
        '
        Me.MiriMexSkinner1.SetBackColor(Me.MenuItem8, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetBackColorGradientMode(Me.MenuItem8, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
        Me.MiriMexSkinner1.SetBackColorStyle(Me.MenuItem8, VeldeTec.VeldeTec.Globals.BackColorStyles.SolidColor)
        Me.MiriMexSkinner1.SetBarColor(Me.MenuItem8, System.Drawing.Color.LightSeaGreen)
        Me.MiriMexSkinner1.SetBorderColor(Me.MenuItem8, System.Drawing.Color.FromArgb(CType(91, Byte), CType(142, Byte), CType(193, Byte)))
        Me.MiriMexSkinner1.SetCheckBoxBackColor(Me.MenuItem8, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetCheckBoxHiLiteColor(Me.MenuItem8, System.Drawing.Color.LightSkyBlue)
        resources.ApplyResources(Me.MenuItem8, "MenuItem8")
        Me.MiriMexSkinner1.SetGradientBackColorLeft(Me.MenuItem8, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetGradientBackColorRight(Me.MenuItem8, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetHiLiteColor(Me.MenuItem8, System.Drawing.Color.FromArgb(CType(189, Byte), CType(212, Byte), CType(236, Byte)))
        Me.MiriMexSkinner1.SetHiLiteFont(Me.MenuItem8, New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World))
        Me.MiriMexSkinner1.SetHiLiteFontColor(Me.MenuItem8, System.Drawing.Color.Black)
        Me.MiriMexSkinner1.SetImageIndex(Me.MenuItem8, 2)
        Me.MenuItem8.Index = 2
        Me.MiriMexSkinner1.SetMainMenuHiLiteColor1(Me.MenuItem8, System.Drawing.Color.FromArgb(CType(189, Byte), CType(212, Byte), CType(236, Byte)))
        Me.MiriMexSkinner1.SetMainMenuHiLiteColor2(Me.MenuItem8, System.Drawing.Color.FromArgb(CType(189, Byte), CType(212, Byte), CType(236, Byte)))
        Me.MiriMexSkinner1.SetMainMenuSelectionGradientColor1(Me.MenuItem8, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetMainMenuSelectionGradientColor2(Me.MenuItem8, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetMenuBarItemFillStyle(Me.MenuItem8, VeldeTec.VeldeTec.Globals.MenuBarItemFillStyles.UseBarColor)
        Me.MiriMexSkinner1.SetMenuBarMenuItemShadowColor(Me.MenuItem8, System.Drawing.SystemColors.GrayText)
        Me.MiriMexSkinner1.SetMenuFont(Me.MenuItem8, New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World))
        Me.MiriMexSkinner1.SetMenuFontColor(Me.MenuItem8, System.Drawing.Color.Black)
        Me.MiriMexSkinner1.SetMenuIconStyle(Me.MenuItem8, VeldeTec.VeldeTec.Globals.IconStyle.SelectColorImage)
        Me.MiriMexSkinner1.SetMenuItemImageList(Me.MenuItem8, Me.ctxmenu_img)
        Me.MiriMexSkinner1.SetMenuStyle(Me.MenuItem8, VeldeTec.VeldeTec.Globals.MenuStyles.Image)
        Me.MenuItem8.OwnerDraw = True
        Me.MiriMexSkinner1.SetShadowUnderMBMItem(Me.MenuItem8, True)
        Me.MiriMexSkinner1.SetSideBarLeftColor(Me.MenuItem8, System.Drawing.Color.FromArgb(CType(239, Byte), CType(237, Byte), CType(222, Byte)))
        Me.MiriMexSkinner1.SetSideBarRightColor(Me.MenuItem8, System.Drawing.Color.FromArgb(CType(239, Byte), CType(237, Byte), CType(222, Byte)))
        '
        'MenuItem10
        '
        Me.MiriMexSkinner1.SetBackColor(Me.MenuItem10, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetBackColorGradientMode(Me.MenuItem10, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
        Me.MiriMexSkinner1.SetBackColorStyle(Me.MenuItem10, VeldeTec.VeldeTec.Globals.BackColorStyles.SolidColor)
        Me.MiriMexSkinner1.SetBarColor(Me.MenuItem10, System.Drawing.Color.LightSeaGreen)
        Me.MiriMexSkinner1.SetBorderColor(Me.MenuItem10, System.Drawing.Color.FromArgb(CType(91, Byte), CType(142, Byte), CType(193, Byte)))
        Me.MiriMexSkinner1.SetCheckBoxBackColor(Me.MenuItem10, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetCheckBoxHiLiteColor(Me.MenuItem10, System.Drawing.Color.LightSkyBlue)
        resources.ApplyResources(Me.MenuItem10, "MenuItem10")
        Me.MiriMexSkinner1.SetGradientBackColorLeft(Me.MenuItem10, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetGradientBackColorRight(Me.MenuItem10, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetHiLiteColor(Me.MenuItem10, System.Drawing.Color.FromArgb(CType(189, Byte), CType(212, Byte), CType(236, Byte)))
        Me.MiriMexSkinner1.SetHiLiteFont(Me.MenuItem10, New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World))
        Me.MiriMexSkinner1.SetHiLiteFontColor(Me.MenuItem10, System.Drawing.Color.Black)
        Me.MiriMexSkinner1.SetImageIndex(Me.MenuItem10, 3)
        Me.MenuItem10.Index = 3
        Me.MiriMexSkinner1.SetMainMenuHiLiteColor1(Me.MenuItem10, System.Drawing.Color.FromArgb(CType(189, Byte), CType(212, Byte), CType(236, Byte)))
        Me.MiriMexSkinner1.SetMainMenuHiLiteColor2(Me.MenuItem10, System.Drawing.Color.FromArgb(CType(189, Byte), CType(212, Byte), CType(236, Byte)))
        Me.MiriMexSkinner1.SetMainMenuSelectionGradientColor1(Me.MenuItem10, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetMainMenuSelectionGradientColor2(Me.MenuItem10, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetMenuBarItemFillStyle(Me.MenuItem10, VeldeTec.VeldeTec.Globals.MenuBarItemFillStyles.UseBarColor)
        Me.MiriMexSkinner1.SetMenuBarMenuItemShadowColor(Me.MenuItem10, System.Drawing.SystemColors.GrayText)
        Me.MiriMexSkinner1.SetMenuFont(Me.MenuItem10, New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World))
        Me.MiriMexSkinner1.SetMenuFontColor(Me.MenuItem10, System.Drawing.Color.Black)
        Me.MiriMexSkinner1.SetMenuIconStyle(Me.MenuItem10, VeldeTec.VeldeTec.Globals.IconStyle.SelectColorImage)
        Me.MiriMexSkinner1.SetMenuItemImageList(Me.MenuItem10, Me.ctxmenu_img)
        Me.MiriMexSkinner1.SetMenuStyle(Me.MenuItem10, VeldeTec.VeldeTec.Globals.MenuStyles.Image)
        Me.MenuItem10.OwnerDraw = True
        Me.MiriMexSkinner1.SetShadowUnderMBMItem(Me.MenuItem10, True)
        Me.MiriMexSkinner1.SetSideBarLeftColor(Me.MenuItem10, System.Drawing.Color.FromArgb(CType(239, Byte), CType(237, Byte), CType(222, Byte)))
        Me.MiriMexSkinner1.SetSideBarRightColor(Me.MenuItem10, System.Drawing.Color.FromArgb(CType(239, Byte), CType(237, Byte), CType(222, Byte)))
        '
        'MenuItem11
        '
        Me.MiriMexSkinner1.SetBackColor(Me.MenuItem11, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetBackColorGradientMode(Me.MenuItem11, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
        Me.MiriMexSkinner1.SetBackColorStyle(Me.MenuItem11, VeldeTec.VeldeTec.Globals.BackColorStyles.SolidColor)
        Me.MiriMexSkinner1.SetBarColor(Me.MenuItem11, System.Drawing.Color.LightSeaGreen)
        Me.MiriMexSkinner1.SetBorderColor(Me.MenuItem11, System.Drawing.Color.FromArgb(CType(91, Byte), CType(142, Byte), CType(193, Byte)))
        Me.MiriMexSkinner1.SetCheckBoxBackColor(Me.MenuItem11, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetCheckBoxHiLiteColor(Me.MenuItem11, System.Drawing.Color.LightSkyBlue)
        resources.ApplyResources(Me.MenuItem11, "MenuItem11")
        Me.MiriMexSkinner1.SetGradientBackColorLeft(Me.MenuItem11, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetGradientBackColorRight(Me.MenuItem11, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetHiLiteColor(Me.MenuItem11, System.Drawing.Color.FromArgb(CType(189, Byte), CType(212, Byte), CType(236, Byte)))
        Me.MiriMexSkinner1.SetHiLiteFont(Me.MenuItem11, New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World))
        Me.MiriMexSkinner1.SetHiLiteFontColor(Me.MenuItem11, System.Drawing.Color.Black)
        Me.MenuItem11.Index = 4
        Me.MiriMexSkinner1.SetMainMenuHiLiteColor1(Me.MenuItem11, System.Drawing.Color.FromArgb(CType(189, Byte), CType(212, Byte), CType(236, Byte)))
        Me.MiriMexSkinner1.SetMainMenuHiLiteColor2(Me.MenuItem11, System.Drawing.Color.FromArgb(CType(189, Byte), CType(212, Byte), CType(236, Byte)))
        Me.MiriMexSkinner1.SetMainMenuSelectionGradientColor1(Me.MenuItem11, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetMainMenuSelectionGradientColor2(Me.MenuItem11, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetMenuBarItemFillStyle(Me.MenuItem11, VeldeTec.VeldeTec.Globals.MenuBarItemFillStyles.UseBarColor)
        Me.MiriMexSkinner1.SetMenuBarMenuItemShadowColor(Me.MenuItem11, System.Drawing.SystemColors.GrayText)
        Me.MiriMexSkinner1.SetMenuFont(Me.MenuItem11, New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World))
        Me.MiriMexSkinner1.SetMenuFontColor(Me.MenuItem11, System.Drawing.Color.Black)
        Me.MiriMexSkinner1.SetMenuIconStyle(Me.MenuItem11, VeldeTec.VeldeTec.Globals.IconStyle.SelectColorImage)
        Me.MiriMexSkinner1.SetMenuItemImageList(Me.MenuItem11, Me.ctxmenu_img)
        Me.MiriMexSkinner1.SetMenuStyle(Me.MenuItem11, VeldeTec.VeldeTec.Globals.MenuStyles.Image)
        Me.MenuItem11.OwnerDraw = True
        Me.MiriMexSkinner1.SetShadowUnderMBMItem(Me.MenuItem11, True)
        Me.MiriMexSkinner1.SetSideBarLeftColor(Me.MenuItem11, System.Drawing.Color.FromArgb(CType(239, Byte), CType(237, Byte), CType(222, Byte)))
        Me.MiriMexSkinner1.SetSideBarRightColor(Me.MenuItem11, System.Drawing.Color.FromArgb(CType(239, Byte), CType(237, Byte), CType(222, Byte)))
        '
        'MenuItem9
        '
        Me.MiriMexSkinner1.SetBackColor(Me.MenuItem9, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetBackColorGradientMode(Me.MenuItem9, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
        Me.MiriMexSkinner1.SetBackColorStyle(Me.MenuItem9, VeldeTec.VeldeTec.Globals.BackColorStyles.SolidColor)
        Me.MiriMexSkinner1.SetBarColor(Me.MenuItem9, System.Drawing.Color.LightSeaGreen)
        Me.MiriMexSkinner1.SetBorderColor(Me.MenuItem9, System.Drawing.Color.FromArgb(CType(91, Byte), CType(142, Byte), CType(193, Byte)))
        Me.MiriMexSkinner1.SetCheckBoxBackColor(Me.MenuItem9, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetCheckBoxHiLiteColor(Me.MenuItem9, System.Drawing.Color.LightSkyBlue)
        resources.ApplyResources(Me.MenuItem9, "MenuItem9")
        Me.MiriMexSkinner1.SetGradientBackColorLeft(Me.MenuItem9, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetGradientBackColorRight(Me.MenuItem9, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetHiLiteColor(Me.MenuItem9, System.Drawing.Color.FromArgb(CType(189, Byte), CType(212, Byte), CType(236, Byte)))
        Me.MiriMexSkinner1.SetHiLiteFont(Me.MenuItem9, New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World))
        Me.MiriMexSkinner1.SetHiLiteFontColor(Me.MenuItem9, System.Drawing.Color.Black)
        Me.MiriMexSkinner1.SetImageIndex(Me.MenuItem9, 9)
        Me.MenuItem9.Index = 5
        Me.MiriMexSkinner1.SetMainMenuHiLiteColor1(Me.MenuItem9, System.Drawing.Color.FromArgb(CType(189, Byte), CType(212, Byte), CType(236, Byte)))
        Me.MiriMexSkinner1.SetMainMenuHiLiteColor2(Me.MenuItem9, System.Drawing.Color.FromArgb(CType(189, Byte), CType(212, Byte), CType(236, Byte)))
        Me.MiriMexSkinner1.SetMainMenuSelectionGradientColor1(Me.MenuItem9, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetMainMenuSelectionGradientColor2(Me.MenuItem9, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetMenuBarItemFillStyle(Me.MenuItem9, VeldeTec.VeldeTec.Globals.MenuBarItemFillStyles.UseBarColor)
        Me.MiriMexSkinner1.SetMenuBarMenuItemShadowColor(Me.MenuItem9, System.Drawing.SystemColors.GrayText)
        Me.MiriMexSkinner1.SetMenuFont(Me.MenuItem9, New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World))
        Me.MiriMexSkinner1.SetMenuFontColor(Me.MenuItem9, System.Drawing.Color.Black)
        Me.MiriMexSkinner1.SetMenuIconStyle(Me.MenuItem9, VeldeTec.VeldeTec.Globals.IconStyle.SelectColorImage)
        Me.MiriMexSkinner1.SetMenuItemImageList(Me.MenuItem9, Me.ctxmenu_img)
        Me.MiriMexSkinner1.SetMenuStyle(Me.MenuItem9, VeldeTec.VeldeTec.Globals.MenuStyles.Image)
        Me.MenuItem9.OwnerDraw = True
        Me.MiriMexSkinner1.SetShadowUnderMBMItem(Me.MenuItem9, True)
        Me.MiriMexSkinner1.SetSideBarLeftColor(Me.MenuItem9, System.Drawing.Color.FromArgb(CType(239, Byte), CType(237, Byte), CType(222, Byte)))
        Me.MiriMexSkinner1.SetSideBarRightColor(Me.MenuItem9, System.Drawing.Color.FromArgb(CType(239, Byte), CType(237, Byte), CType(222, Byte)))
        '
        'MenuItem12
        '
        Me.MiriMexSkinner1.SetBackColor(Me.MenuItem12, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetBackColorGradientMode(Me.MenuItem12, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
        Me.MiriMexSkinner1.SetBackColorStyle(Me.MenuItem12, VeldeTec.VeldeTec.Globals.BackColorStyles.SolidColor)
        Me.MiriMexSkinner1.SetBarColor(Me.MenuItem12, System.Drawing.Color.LightSeaGreen)
        Me.MiriMexSkinner1.SetBorderColor(Me.MenuItem12, System.Drawing.Color.FromArgb(CType(91, Byte), CType(142, Byte), CType(193, Byte)))
        Me.MiriMexSkinner1.SetCheckBoxBackColor(Me.MenuItem12, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetCheckBoxHiLiteColor(Me.MenuItem12, System.Drawing.Color.LightSkyBlue)
        resources.ApplyResources(Me.MenuItem12, "MenuItem12")
        Me.MiriMexSkinner1.SetGradientBackColorLeft(Me.MenuItem12, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetGradientBackColorRight(Me.MenuItem12, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetHiLiteColor(Me.MenuItem12, System.Drawing.Color.FromArgb(CType(189, Byte), CType(212, Byte), CType(236, Byte)))
        Me.MiriMexSkinner1.SetHiLiteFont(Me.MenuItem12, New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World))
        Me.MiriMexSkinner1.SetHiLiteFontColor(Me.MenuItem12, System.Drawing.Color.Black)
        Me.MiriMexSkinner1.SetImageIndex(Me.MenuItem12, 4)
        Me.MenuItem12.Index = 6
        Me.MiriMexSkinner1.SetMainMenuHiLiteColor1(Me.MenuItem12, System.Drawing.Color.FromArgb(CType(189, Byte), CType(212, Byte), CType(236, Byte)))
        Me.MiriMexSkinner1.SetMainMenuHiLiteColor2(Me.MenuItem12, System.Drawing.Color.FromArgb(CType(189, Byte), CType(212, Byte), CType(236, Byte)))
        Me.MiriMexSkinner1.SetMainMenuSelectionGradientColor1(Me.MenuItem12, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetMainMenuSelectionGradientColor2(Me.MenuItem12, System.Drawing.Color.White)
        Me.MiriMexSkinner1.SetMenuBarItemFillStyle(Me.MenuItem12, VeldeTec.VeldeTec.Globals.MenuBarItemFillStyles.UseBarColor)
        Me.MiriMexSkinner1.SetMenuBarMenuItemShadowColor(Me.MenuItem12, System.Drawing.SystemColors.GrayText)
        Me.MiriMexSkinner1.SetMenuFont(Me.MenuItem12, New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World))
        Me.MiriMexSkinner1.SetMenuFontColor(Me.MenuItem12, System.Drawing.Color.Black)
        Me.MiriMexSkinner1.SetMenuIconStyle(Me.MenuItem12, VeldeTec.VeldeTec.Globals.IconStyle.SelectColorImage)
        Me.MiriMexSkinner1.SetMenuItemImageList(Me.MenuItem12, Me.ctxmenu_img)
        Me.MiriMexSkinner1.SetMenuStyle(Me.MenuItem12, VeldeTec.VeldeTec.Globals.MenuStyles.Image)
        Me.MenuItem12.OwnerDraw = True
        Me.MiriMexSkinner1.SetShadowUnderMBMItem(Me.MenuItem12, True)
        Me.MiriMexSkinner1.SetSideBarLeftColor(Me.MenuItem12, System.Drawing.Color.FromArgb(CType(239, Byte), CType(237, Byte), CType(222, Byte)))
        Me.MiriMexSkinner1.SetSideBarRightColor(Me.MenuItem12, System.Drawing.Color.FromArgb(CType(239, Byte), CType(237, Byte), CType(222, Byte)))
        '
        'ProgressBar1
        '
        resources.ApplyResources(Me.ProgressBar1, "ProgressBar1")
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Step = 1
        Me.ToolTip1.SetToolTip(Me.ProgressBar1, resources.GetString("ProgressBar1.ToolTip"))
        '
        'CheckBox1
        '
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Name = "CheckBox1"
        Me.ToolTip1.SetToolTip(Me.CheckBox1, resources.GetString("CheckBox1.ToolTip"))
        '
        'lv_exif
        '
        resources.ApplyResources(Me.lv_exif, "lv_exif")
        Me.lv_exif.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lv_exif.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lv_exif.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.lv_exif.ForeColor = System.Drawing.Color.MediumBlue
        Me.lv_exif.FullRowSelect = True
        Me.lv_exif.Name = "lv_exif"
        Me.ToolTip1.SetToolTip(Me.lv_exif, resources.GetString("lv_exif.ToolTip"))
        Me.lv_exif.UseCompatibleStateImageBehavior = False
        Me.lv_exif.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        resources.ApplyResources(Me.ColumnHeader2, "ColumnHeader2")
        '
        'ColumnHeader4
        '
        resources.ApplyResources(Me.ColumnHeader4, "ColumnHeader4")
        '
        'ColumnHeader5
        '
        resources.ApplyResources(Me.ColumnHeader5, "ColumnHeader5")
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.lv_exif)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.CheckBox1)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.TextBox1)
        Me.Panel1.Name = "Panel1"
        Me.ToolTip1.SetToolTip(Me.Panel1, resources.GetString("Panel1.ToolTip"))
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        Me.ToolTip1.SetToolTip(Me.Label2, resources.GetString("Label2.ToolTip"))
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        Me.ToolTip1.SetToolTip(Me.Label1, resources.GetString("Label1.ToolTip"))
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox1, resources.GetString("GroupBox1.ToolTip"))
        '
        'RadioButton2
        '
        resources.ApplyResources(Me.RadioButton2, "RadioButton2")
        Me.RadioButton2.Name = "RadioButton2"
        Me.ToolTip1.SetToolTip(Me.RadioButton2, resources.GetString("RadioButton2.ToolTip"))
        '
        'RadioButton1
        '
        resources.ApplyResources(Me.RadioButton1, "RadioButton1")
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.TabStop = True
        Me.ToolTip1.SetToolTip(Me.RadioButton1, resources.GetString("RadioButton1.ToolTip"))
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.ToolTip1.SetToolTip(Me.Button1, resources.GetString("Button1.ToolTip"))
        '
        'TextBox1
        '
        resources.ApplyResources(Me.TextBox1, "TextBox1")
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox1.Name = "TextBox1"
        Me.ToolTip1.SetToolTip(Me.TextBox1, resources.GetString("TextBox1.ToolTip"))
        '
        'Splitter2
        '
        resources.ApplyResources(Me.Splitter2, "Splitter2")
        Me.Splitter2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Splitter2, resources.GetString("Splitter2.ToolTip"))
        '
        'MiriMexSkinner1
        '
        Me.MiriMexSkinner1.IconStyle = VeldeTec.VeldeTec.Globals.IconStyle.SelectColorImage
        Me.MiriMexSkinner1.ImageList = Me.ctxmenu_img
        Me.MiriMexSkinner1.MenuBarColor = System.Drawing.Color.LightSeaGreen
        Me.MiriMexSkinner1.MenuBarItemShadowColor = System.Drawing.SystemColors.GrayText
        Me.MiriMexSkinner1.SelectMenuBarItemFillStyle = VeldeTec.VeldeTec.Globals.MenuBarItemFillStyles.UseBarColor
        Me.MiriMexSkinner1.SelectMenuStyle = VeldeTec.VeldeTec.Globals.MenuStyles.Image
        '
        'ctxmenu_img
        '
        Me.ctxmenu_img.ImageStream = CType(resources.GetObject("ctxmenu_img.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ctxmenu_img.TransparentColor = System.Drawing.Color.Transparent
        Me.ctxmenu_img.Images.SetKeyName(0, "")
        Me.ctxmenu_img.Images.SetKeyName(1, "")
        Me.ctxmenu_img.Images.SetKeyName(2, "")
        Me.ctxmenu_img.Images.SetKeyName(3, "")
        Me.ctxmenu_img.Images.SetKeyName(4, "")
        Me.ctxmenu_img.Images.SetKeyName(5, "")
        Me.ctxmenu_img.Images.SetKeyName(6, "")
        Me.ctxmenu_img.Images.SetKeyName(7, "")
        Me.ctxmenu_img.Images.SetKeyName(8, "")
        Me.ctxmenu_img.Images.SetKeyName(9, "")
        '
        'Orientace
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.Splitter2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.ToolBar1)
        Me.Controls.Add(Me.StatusBar1)
        Me.Name = "Orientace"
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton6 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton5 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents imglist_menu As System.Windows.Forms.ImageList
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents ToolBarButton7 As System.Windows.Forms.ToolBarButton
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ctxm_lvi As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents MiriMexSkinner1 As VeldeTec.VeldeTec.MiriMexSkinner
    Friend WithEvents ctxmenu_img As System.Windows.Forms.ImageList
    Friend WithEvents ToolBarButton8 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lv_exif As System.Windows.Forms.ListView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButton9 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents ctxmenu_nahledy As System.Windows.Forms.ContextMenu
End Class
