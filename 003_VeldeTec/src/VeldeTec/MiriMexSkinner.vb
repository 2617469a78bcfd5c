' Extends Windows Forms MenuItem objects with appearance settings that the designer can show, and
' switches an item to owner drawing once any of its settings is made. Per-item settings live in
' MenuInfo objects held in a Shared Hashtable keyed by the item. Each Set method fetches or
' creates the item's MenuInfo, changes one field, then calls AddOrRemoveIfNecessary, which stores
' the object, turns OwnerDraw on and attaches measure and draw handlers. Items whose parent is a
' MainMenu get the Parent_ handlers and all other items get the Client_ handlers; the draw
' handlers pass the event on to MenuItemDrawing or MainMenuItemDrawing. Several Get methods return
' a component-wide field instead of the per-item value, so the instance properties set on the
' component decide those looks.
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Drawing.Drawing2D

Namespace VeldeTec
    ''' <summary>
    ''' The designer matches each ProvideProperty name to a public Get and Set method pair on this
    ''' class whose first parameter is the extended object, so renaming a method without its
    ''' attribute entry, or the reverse, breaks that link. The toolbox icon resource is looked up
    ''' next to the type ToolBoxBitmapBugFix2.
    ''' </summary>
    <ToolboxBitmap(GetType(ToolBoxBitmapBugFix2), "toolbaricon.ico")> _
    <ProvideProperty("BarImage", GetType(MenuItem)), _
     ProvideProperty("BarColor", GetType(MenuItem)), _
     ProvideProperty("SideBarImage", GetType(MenuItem)), _
     ProvideProperty("SideBarRightColor", GetType(MenuItem)), _
     ProvideProperty("SideBarLeftColor", GetType(MenuItem)), _
     ProvideProperty("HiLiteColor", GetType(MenuItem)), _
     ProvideProperty("BorderColor", GetType(MenuItem)), _
     ProvideProperty("MenuStyle", GetType(MenuItem)), _
     ProvideProperty("MenuFont", GetType(MenuItem)), _
     ProvideProperty("MenuFontColor", GetType(MenuItem)), _
     ProvideProperty("HiLiteFont", GetType(MenuItem)), _
     ProvideProperty("HiLiteFontColor", GetType(MenuItem)), _
     ProvideProperty("BackColorStyle", GetType(MenuItem)), _
     ProvideProperty("BackColor", GetType(MenuItem)), _
     ProvideProperty("GradientBackColorLeft", GetType(MenuItem)), _
     ProvideProperty("GradientBackColorRight", GetType(MenuItem)), _
     ProvideProperty("BackColorGradientMode", GetType(MenuItem)), _
     ProvideProperty("MainMenuSelectionGradientColor1", GetType(MenuItem)), _
     ProvideProperty("MainMenuSelectionGradientColor2", GetType(MenuItem)), _
     ProvideProperty("MainMenuHiLiteColor1", GetType(MenuItem)), _
     ProvideProperty("MainMenuHiLiteColor2", GetType(MenuItem)), _
     ProvideProperty("MenuIconStyle", GetType(MenuItem)), _
     ProvideProperty("MenuBarItemFillStyle", GetType(MenuItem)), _
     ProvideProperty("MenuBarColor", GetType(MiriMexSkinner)), _
     ProvideProperty("MenuBarItemShadowColor", GetType(MiriMexSkinner)), _
     ProvideProperty("ShadowUnderMenuBarMenuItem", GetType(MiriMexSkinner)), _
     ProvideProperty("MenuBarMenuItemShadowColor", GetType(MenuItem)), _
     ProvideProperty("ShadowUnderMBMItem", GetType(MenuItem)), _
     ProvideProperty("MenuItemBackColor", GetType(MiriMexSkinner)), _
     ProvideProperty("MenuItemBackColorStyle", GetType(MiriMexSkinner)), _
     ProvideProperty("MenuItemLeftGradientColor", GetType(MiriMexSkinner)), _
     ProvideProperty("MenuItemRightGradientColor", GetType(MiriMexSkinner)), _
     ProvideProperty("MenuItemGradientStyle", GetType(MiriMexSkinner)), _
     ProvideProperty("MenuBorderColor", GetType(MiriMexSkinner)), _
     ProvideProperty("CheckBoxBackColor", GetType(MiriMexSkinner)), _
     ProvideProperty("CheckBoxHiLiteColor", GetType(MiriMexSkinner)), _
     ProvideProperty("CheckBoxBackColor", GetType(MenuItem)), _
     ProvideProperty("CheckBoxHiLiteColor", GetType(MenuItem)), _
     ProvideProperty("MenuItemImageList", GetType(MenuItem)), _
     ProvideProperty("ImageIndex", GetType(MenuItem)), _
     ProvideProperty("ImageList", GetType(MiriMexSkinner)), _
     ProvideProperty("IconStyle", GetType(MiriMexSkinner)), _
     ProvideProperty("SelectMenuStyle", GetType(MiriMexSkinner)), _
     ProvideProperty("SelectMenuBarItemFillStyle", GetType(MiriMexSkinner))> _
    Public Class MiriMexSkinner
        Inherits Component
        Implements IExtenderProvider

#Region "MenuInfo"
        ''' <summary>
        ''' Holds one menu item's look. One instance per stored item lives in m_MenuInfo, and the
        ''' Set methods change its public fields in place, so after the first store later changes
        ''' need no table update.
        ''' </summary>
        Public Class MenuInfo
            ''' <summary>
            ''' Per-item style default. GetMenuStyle returns the component's m_MenuStyle ahead of
            ''' it, so this value is kept but is not what the getter reports.
            ''' </summary>
            Public mnuStyle As MenuStyles = MenuStyles.Office2003_XPSilver
            ''' <summary>
            ''' Has no initializer, so it starts at the enum's zero value.
            ''' </summary>
            Public MenuBarItemFillStyle As MenuBarItemFillStyles
            Public SideBarImage As Image
            Public ShadowUnderMBMItem As Boolean = True
            Public MBMItemShadowColor As Color = SystemColors.GrayText
            ''' <summary>
            ''' Client_MeasureItem and Parent_MeasureItem measure text with this font, and
            ''' SetMenuFont calls Equals on it, so it is expected to stay non-Nothing.
            ''' </summary>
            Public MenuFont As Font = SystemInformation.MenuFont
            Public MenuFontColor As Color = Color.Black
            Public HiliteFont As Font = SystemInformation.MenuFont
            Public HiLiteFontColor As Color = Color.Black
            ''' <summary>
            ''' Per-item image list. When the component has its own ImageList, SetMenuItemImageList
            ''' stores that list here instead.
            ''' </summary>
            Public imgList As ImageList
            ''' <summary>
            ''' -1 means no icon. GetBarImage and GetMenuItemPicture read the list only when this is
            ''' above -1, and any value above -1 must be a valid index into imgList.
            ''' </summary>
            Public imgIndex As Integer = -1
            Public SideBar_RightColor As Color = Color.FromArgb(239, 237, 222)
            Public SideBar_LeftColor As Color = Color.FromArgb(239, 237, 222)
            Public HiLite_Color As Color = Color.FromArgb(189, 212, 236)
            Public MenuBarHiLite_Color1 As Color = Color.FromArgb(189, 212, 236)
            Public MenuBarHiLite_Color2 As Color = Color.FromArgb(189, 212, 236)
            Public Border_Color As Color = Color.FromArgb(91, 142, 193)
            Public m_BarColor As Color = Color.LightSeaGreen
            Public BackColor_Style As BackColorStyles = BackColorStyles.None
            Public Icon_Style As IconStyle = IconStyle.IconNone
            Public Back_Color As Color = Color.White
            Public ChkBoxBack_Color As Color = Color.White
            Public ChkBoxHiLite_Color As Color = Color.LightSkyBlue
            Public Back_GrColor1 As Color = Color.White
            Public Back_GrColor2 As Color = Color.White
            Public MainMenuSelection_GrColor1 As Color = Color.White
            Public MainMenuSelection_GrColor2 As Color = Color.White
            ''' <summary>
            ''' Has no initializer, so it starts at LinearGradientMode.Horizontal, that enum's zero
            ''' value, which matches the component's m_MenuItemGradientStyle.
            ''' </summary>
            Public BackColor_GrMode As LinearGradientMode


            ''' <summary>
            ''' Combines all six tests with And, which evaluates every operand. IsNothing(mnuStyle)
            ''' boxes the enum value, and a boxed value is never Nothing, so that operand is False
            ''' and the method returns False for every MenuInfo. For example, a fresh MenuInfo with
            ''' no image and index -1 still gives False. AddOrRemoveIfNecessary depends on this
            ''' result.
            ''' </summary>
            Public Function IsDefault() As Boolean

                Return SideBarImage Is Nothing And _
                       imgIndex = -1 And _
                       IsNothing(mnuStyle) And _
                       MenuFont Is Nothing And _
                       imgList Is Nothing And _
                       MenuFont Is Nothing

            End Function
        End Class
#End Region

#Region "Declare"

        '''''''''''''''''''''''''    Expose Properties    '''''''''''''''''''''''''''
        Public Shared m_MenuInfo As New Hashtable
        ''' <summary>
        ''' Only the m_MenuInfo table above, keyed by menu item, is Shared. The fields below belong
        ''' to each instance, so the component on one form keeps its settings apart from another's.
        ''' </summary>
        Public m_ImageList As ImageList
        ''' <summary>
        ''' Has no initializer, so the component fill style starts at the enum's zero value.
        ''' GetMenuBarItemFillStyle returns it for every item.
        ''' </summary>
        Public m_MenuBarItemFillStyle As MenuBarItemFillStyles ' Default
        Public m_IconStyle As IconStyle = IconStyle.IconNone

        ''' <summary>
        ''' Component-wide style. It starts different from MenuInfo's Office2003_XPSilver, and
        ''' GetMenuStyle returns this one for every item.
        ''' </summary>
        Public m_MenuStyle As MenuStyles = MenuStyles.Office2003_XPOliveGreen
        ''' <summary>
        ''' ShadowUnderMenuBarMenuItem reads and writes this field, and GetShadowUnderMBMItem
        ''' returns it for every item.
        ''' </summary>
        Public m_ShadowUnderMenuBarItem As Boolean = True
        Public m_MenuBarItemShadowColor As Color = SystemColors.GrayText
        Public m_MenuBarColor As Color = Color.LightSeaGreen
        Public m_MenuItemBackColor As Color = Color.White
        Public m_MenuItemGrColorRight As Color = Color.White
        Public m_MenuItemGrColorLeft As Color = Color.White
        Public m_MenuItemBackColorStyle As BackColorStyles = BackColorStyles.DefaultColor
        Public m_MenuItemGradientStyle As LinearGradientMode = LinearGradientMode.Horizontal
        Public m_MenuBorderColor As Color = Color.DarkBlue
        Public m_CheckBoxBackColor As Color = Color.LightBlue
        Public m_CheckBoxHiLiteColor As Color = Color.LightSteelBlue


#End Region

#Region " Windows Form Designer generated code "

        ''' <summary>
        ''' Chains to the parameterless constructor through MyClass, so InitializeComponent runs
        ''' first. It then registers with the designer's container, which disposes this component
        ''' along with the others it holds.
        ''' </summary>
        Public Sub New(ByVal Container As System.ComponentModel.IContainer)
            MyClass.New()

            'Required for Windows.Forms Class Composition Designer support
            Container.Add(Me)
        End Sub

        ''' <summary>
        ''' InitializeComponent only creates the components container that Dispose later releases.
        ''' </summary>
        Public Sub New()
            MyBase.New()

            'This call is required by the Component Designer.
            InitializeComponent()
        End Sub

        'Component overrides dispose to clean up the component list.
        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            ' The components container is released only on an explicit Dispose, not from
            ' finalization. Base disposal runs in both cases.
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        'Required by the Component Designer
        Private components As System.ComponentModel.IContainer

        'NOTE: The following procedure is required by the Component Designer
        'It can be modified using the Component Designer.  Do not modify it
        'using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
            components = New System.ComponentModel.Container
        End Sub

#End Region

#Region "DLL stuff"


#Region "--------------------------  IExtenderProvider  --------------------------"
        ' Only MenuItems can extend.
        Function CanExtend(ByVal extendee As Object) As Boolean _
            Implements System.ComponentModel.IExtenderProvider.CanExtend

            ' Only MenuItem instances get the provided properties. For any other object, CanExtend
            ' returns False and the designer offers none of them.
            Return TypeOf extendee Is MenuItem
        End Function

        ''' <summary>
        ''' Looks up the item's stored MenuInfo. When none is stored, a new default MenuInfo is
        ''' returned but not added, so getters for an untouched item report the field initializers.
        ''' A change made to that object is kept only if the caller then passes it to
        ''' AddOrRemoveIfNecessary.
        ''' </summary>
        Public Shared Function GetMenuInfo(ByVal menu_item As MenuItem) As MenuInfo
            If m_MenuInfo.Contains(menu_item) Then
                Return DirectCast(m_MenuInfo(menu_item), MenuInfo)
            Else
                Return New MenuInfo
            End If
        End Function

        ' Add or remove if necessary.
        Private Sub AddOrRemoveIfNecessary( _
            ByVal menu_item As MenuItem, _
            ByVal menu_info As MenuInfo)

            ' Acts only when the defaults test and the table call for a change: default and stored
            ' means remove, and not default and not stored means add. The other two cases need
            ' nothing, because a stored MenuInfo is the same object the setter has just changed in
            ' place. Given IsDefault's result, the first setter call for an item adds it.
            If menu_info.IsDefault() = m_MenuInfo.Contains(menu_item) Then

                If menu_info.IsDefault() Then
                    m_MenuInfo.Remove(menu_item)

                    ' Turns native drawing back on, then detaches. WindowMenu must pick the same
                    ' pair that was attached when the item was added, because RemoveHandler with a
                    ' delegate that is not attached removes nothing.
                    menu_item.OwnerDraw = False
                    If WindowMenu(menu_item) Then
                        RemoveHandler menu_item.MeasureItem, AddressOf Parent_MeasureItem
                        RemoveHandler menu_item.DrawItem, AddressOf Parent_DrawItem
                    Else
                        RemoveHandler menu_item.MeasureItem, AddressOf Client_MeasureItem
                        RemoveHandler menu_item.DrawItem, AddressOf Client_DrawItem
                    End If
                Else
                    ' Add cannot meet a duplicate key here, because this branch runs only when
                    ' Contains returned False.
                    m_MenuInfo.Add(menu_item, menu_info)

                    ' OwnerDraw makes Windows Forms raise MeasureItem and DrawItem for this item.
                    ' The handlers are bound to this instance, so the component whose setter first
                    ' stores an item does its measuring. Another instance later finds the entry
                    ' already stored and attaches nothing.
                    menu_item.OwnerDraw = True
                    If WindowMenu(menu_item) Then
                        AddHandler menu_item.MeasureItem, AddressOf Parent_MeasureItem
                        AddHandler menu_item.DrawItem, AddressOf Parent_DrawItem
                    Else
                        AddHandler menu_item.MeasureItem, AddressOf Client_MeasureItem
                        AddHandler menu_item.DrawItem, AddressOf Client_DrawItem
                    End If
                End If
            End If
        End Sub
#End Region

#Region "------------------------  SideBarImage Property  ------------------------"
        ''' <summary>
        ''' Reads through GetMenuInfo, so an item with no stored entry reports Nothing.
        ''' </summary>
        <Category("Appearance"), DefaultValue(GetType(Image), Nothing)> _
        Function GetSideBarImage(ByVal menu_item As MenuItem) As Image
            Return GetMenuInfo(menu_item).SideBarImage
        End Function

        <Category("Appearance"), DefaultValue(GetType(Image), Nothing)> _
        Sub SetSideBarImage(ByVal menu_item As MenuItem, ByVal menu_image As Image)
            ' Every Set method follows this order: fetch or create the MenuInfo, change one field,
            ' then call AddOrRemoveIfNecessary, which stores a new object and switches on owner
            ' drawing. Skipping the last call would leave a newly created MenuInfo unstored and
            ' lose the change.
            Dim menu_info As MenuInfo = GetMenuInfo(menu_item)
            menu_info.SideBarImage = menu_image
            AddOrRemoveIfNecessary(menu_item, menu_info)
        End Sub
#End Region

#Region "----------------------------  Bar Image  ------------------------------"

        ''' <summary>
        ''' Builds a fresh 16-by-16 icon on each call. The per-item list image wins when a list is
        ''' recorded and the index is above -1; otherwise the side-bar image is used; with neither,
        ''' the result is Nothing. Each GetMenuInfo call repeats the table lookup. For an unstored
        ''' item each call returns a new default object, which leads straight to Nothing.
        ''' </summary>
        <Browsable(False), DefaultValue(GetType(Image), Nothing)> _
        Public Shared Function GetBarImage(ByVal menu_item As MenuItem) As Image
            If Not IsNothing(GetMenuInfo(menu_item).imgList) Then
                ' The pixels come from the per-item list, which must hold an image at imgIndex, or
                ' the indexer throws.
                If GetMenuInfo(menu_item).imgIndex > -1 Then
                    ' A new Bitmap starts fully transparent. DrawImage at 0,0 draws the source at
                    ' its own physical size, so anything beyond the 16-by-16 canvas is clipped,
                    ' and a smaller image leaves the rest transparent.
                    Dim bm As New Bitmap(16, 16)
                    Dim gr As Graphics = Graphics.FromImage(bm)
                    gr.DrawImage(GetMenuInfo(menu_item).imgList.Images(GetMenuInfo(menu_item).imgIndex), 0, 0)
                    gr.Dispose()
                    ' Treats the top-left pixel as the background key: if it is at all opaque,
                    ' every pixel of that colour becomes transparent. For example, an icon with a
                    ' solid magenta corner loses all its magenta pixels. A top-left pixel with
                    ' alpha 0 is already transparent, so nothing is changed.
                    If bm.GetPixel(0, 0).A > 0 Then bm.MakeTransparent(bm.GetPixel(0, 0))
                    Return bm
                End If
            End If
            ' Reached when there is no list, or when the index is -1 or lower. Only the top-left
            ' region of the side-bar image that fits in 16 by 16 is kept.
            If Not IsNothing(GetMenuInfo(menu_item).SideBarImage) Then
                Dim bm As New Bitmap(16, 16)
                Dim gr As Graphics = Graphics.FromImage(bm)
                gr.DrawImage(GetMenuInfo(menu_item).SideBarImage, 0, 0)
                gr.Dispose()
                If bm.GetPixel(0, 0).A > 0 Then bm.MakeTransparent(bm.GetPixel(0, 0))
                Return bm
            End If

            Return Nothing
        End Function

#End Region

#Region "IconImageList"
        ' ImageList
        <Browsable(False), DefaultValue(GetType(ImageList), Nothing)> _
        Function GetMenuItemImageList(ByVal menu_item As MenuItem) As ImageList
            ' A component-wide ImageList overrides whatever list the item recorded, so every item
            ' reports the same list while it is set.
            If Not IsNothing(m_ImageList) Then Return m_ImageList
            Return GetMenuInfo(menu_item).imgList
        End Function

        <Browsable(False), DefaultValue(GetType(ImageList), Nothing)> _
        Sub SetMenuItemImageList(ByVal menu_item As MenuItem, ByVal menu_imagelist As ImageList)
            Dim menu_info As MenuInfo = GetMenuInfo(menu_item)
            If Not IsNothing(m_ImageList) Then
                ' With a component list set, the value the designer passes is ignored and the
                ' component list is stored. GetBarImage, which reads only the per-item field, then
                ' draws from the component list.
                menu_info.imgList = m_ImageList
            Else
                menu_info.imgList = menu_imagelist
            End If

            AddOrRemoveIfNecessary(menu_item, menu_info)
        End Sub
#End Region

#Region "ImageList"
        <Category("Appearance"), DefaultValue(GetType(ImageList), Nothing)> _
       Public Property ImageList() As ImageList
            Get
                Return m_ImageList
            End Get
            Set(ByVal Value As ImageList)
                m_ImageList = Value
            End Set
        End Property

#End Region

#Region "IconStyle"
        ''' <summary>
        ''' Component-wide icon style. GetMenuIconStyle returns it for every item.
        ''' </summary>
        <Category("Appearance"), DefaultValue(GetType(IconStyle), Nothing)> _
       Public Property IconStyle() As IconStyle
            Get
                Return m_IconStyle
            End Get
            Set(ByVal Value As IconStyle)
                m_IconStyle = Value
            End Set
        End Property

        ' IconStyle
        <Browsable(False), DefaultValue(GetType(IconStyle), Nothing)> _
        Function GetMenuIconStyle(ByVal menu_item As MenuItem) As IconStyle
            ' IconStyle is an enum, so IsNothing is False and this line returns m_IconStyle; the
            ' per-item Icon_Style is not reached.
            If Not IsNothing(m_IconStyle) Then Return m_IconStyle
            Return GetMenuInfo(menu_item).Icon_Style
        End Function

        <Browsable(False), DefaultValue(GetType(IconStyle), Nothing)> _
        Sub SetMenuIconStyle(ByVal menu_item As MenuItem, ByVal menuicon_style As IconStyle)
            Dim menu_info As MenuInfo = GetMenuInfo(menu_item)
            menu_info.Icon_Style = menuicon_style
            AddOrRemoveIfNecessary(menu_item, menu_info)
        End Sub
#End Region


#Region "Shadow under MenuBarMenu Item"

        ' SelectMenuStyle, ShadowUnderMenuBarMenuItem and MenuBarMenuItemShadowColor
        <Category("Appearance"), DefaultValue(GetType(Boolean), "True")> _
       Public Property ShadowUnderMenuBarMenuItem() As Boolean
            Get
                Return m_ShadowUnderMenuBarItem
            End Get
            Set(ByVal Value As Boolean)
                m_ShadowUnderMenuBarItem = Value
            End Set
        End Property


        ' SelectMenuStyle, ShadowUnderMenuBarMenuItem and MenuBarMenuItemShadowColor

        <Browsable(False), _
           DefaultValue(GetType(Boolean), Nothing)> _
        Function GetShadowUnderMBMItem(ByVal menu_item As MenuItem) As Boolean
            ' A Boolean is never Nothing, so this returns the component setting, and the per-item
            ' ShadowUnderMBMItem is only stored.
            If Not IsNothing(m_ShadowUnderMenuBarItem) Then Return m_ShadowUnderMenuBarItem
            Return GetMenuInfo(menu_item).ShadowUnderMBMItem
        End Function

        <Browsable(False), _
           DefaultValue(GetType(Boolean), Nothing)> _
        Sub SetShadowUnderMBMItem(ByVal menu_item As MenuItem, ByVal showshadow As Boolean)
            Dim menu_info As MenuInfo = GetMenuInfo(menu_item)
            menu_info.ShadowUnderMBMItem = showshadow
            AddOrRemoveIfNecessary(menu_item, menu_info)
        End Sub


        ' SelectMenuStyle, ShadowUnderMenuBarMenuItem and MenuBarMenuItemShadowColor
        <Browsable(False), _
            DefaultValue(GetType(Color), Nothing)> _
        Function GetMenuBarMenuItemShadowColor(ByVal menu_item As MenuItem) As Color
            ' The Color is never Nothing, so the component-wide shadow colour always wins.
            If Not IsNothing(m_MenuBarItemShadowColor) Then Return m_MenuBarItemShadowColor
            Return GetMenuInfo(menu_item).MBMItemShadowColor
        End Function

        <Browsable(False), _
            DefaultValue(GetType(Color), Nothing)> _
        Sub SetMenuBarMenuItemShadowColor(ByVal menu_item As MenuItem, ByVal shadow_color As Color)
            Dim menu_info As MenuInfo = GetMenuInfo(menu_item)
            menu_info.MBMItemShadowColor = shadow_color
            AddOrRemoveIfNecessary(menu_item, menu_info)
        End Sub

        ' SelectMenuStyle, ShadowUnderMenuBarMenuItem and MenuBarMenuItemShadowColor

        <Category("Appearance"), DefaultValue(GetType(Color), Nothing)> _
        Public Property MenuBarItemShadowColor() As Color
            Get
                Return m_MenuBarItemShadowColor
            End Get
            Set(ByVal Value As Color)
                m_MenuBarItemShadowColor = Value
            End Set
        End Property

        ''' <summary>
        ''' Component-wide style that GetMenuStyle returns for each item.
        ''' </summary>
        <Category("Appearance"), DefaultValue(GetType(MenuStyles), Nothing)> _
           Public Property SelectMenuStyle() As MenuStyles
            Get
                Return m_MenuStyle
            End Get
            Set(ByVal Value As MenuStyles)
                m_MenuStyle = Value
            End Set
        End Property
#End Region

#Region "MenuBarItemFillStyle"
        ''' <summary>
        ''' Component-wide fill style that GetMenuBarItemFillStyle returns for each item.
        ''' </summary>
        <Category("Appearance"), DefaultValue(GetType(MenuBarItemFillStyles), Nothing)> _
           Public Property SelectMenuBarItemFillStyle() As MenuBarItemFillStyles
            Get
                Return m_MenuBarItemFillStyle
            End Get
            Set(ByVal Value As MenuBarItemFillStyles)
                m_MenuBarItemFillStyle = Value
            End Set
        End Property

        <Browsable(False), _
       DefaultValue(GetType(MenuBarItemFillStyles), Nothing)> _
  Function GetMenuBarItemFillStyle(ByVal menu_item As MenuItem) As MenuBarItemFillStyles
            ' This is an enum, so the component-wide fill style is always returned.
            If Not IsNothing(m_MenuBarItemFillStyle) Then Return m_MenuBarItemFillStyle
            Return GetMenuInfo(menu_item).MenuBarItemFillStyle
        End Function

        <Browsable(False), _
           DefaultValue(GetType(MenuBarItemFillStyles), Nothing)> _
        Sub SetMenuBarItemFillStyle(ByVal menu_item As MenuItem, ByVal menubaritemfill_style As MenuBarItemFillStyles)
            Dim menu_info As MenuInfo = GetMenuInfo(menu_item)
            menu_info.MenuBarItemFillStyle = menubaritemfill_style
            AddOrRemoveIfNecessary(menu_item, menu_info)
        End Sub

#End Region

#Region "MenuItem Image"
        ' ImageIndex
        <Category("Appearance"), TypeConverter(GetType(ImageIndexConverter)), DefaultValue(-1), Editor("System.Windows.Forms.Design.ImageIndexEditor,System.Design", GetType(System.Drawing.Design.UITypeEditor))> _
        Function GetImageIndex(ByVal menu_item As MenuItem) As Integer
            ' Reports -1 whenever the component has no ImageList, even if the item stored an
            ' index. The stored imgIndex is still what GetBarImage and GetMenuItemPicture use.
            If m_ImageList Is Nothing Then Return -1 Else Return GetMenuInfo(menu_item).imgIndex
        End Function

        ' ImageIndex
        <Category("Appearance"), DefaultValue(-1), Editor("System.Windows.Forms.Design.ImageIndexEditor, System.Design", GetType(System.Drawing.Design.UITypeEditor)), TypeConverter(GetType(ImageIndexConverter))> _
        Function SetImageIndex(ByVal menu_item As MenuItem, ByVal menu_imageindex As Integer) As Integer
            Dim menu_info As MenuInfo = GetMenuInfo(menu_item)
            ' The index is stored without a range check. GetBarImage later indexes the item's list
            ' with it, so it must be -1 or within that list.
            menu_info.imgIndex = menu_imageindex
            AddOrRemoveIfNecessary(menu_item, menu_info)
        End Function
#End Region

#Region "MenuStyle"
        ' MenuStyle
        <Browsable(False), DefaultValue(GetType(MenuStyles), "None")> _
        Function GetMenuStyle(ByVal menu_item As MenuItem) As MenuStyles
            ' An enum is never Nothing, so m_MenuStyle is returned and mnuStyle is not reached.
            If Not IsNothing(m_MenuStyle) Then Return m_MenuStyle
            Return GetMenuInfo(menu_item).mnuStyle
        End Function

        <Browsable(False), DefaultValue(GetType(MenuStyles), "None")> _
        Sub SetMenuStyle(ByVal menu_item As MenuItem, ByVal menu_style As MenuStyles)
            Dim menu_info As MenuInfo = GetMenuInfo(menu_item)
            menu_info.mnuStyle = menu_style
            AddOrRemoveIfNecessary(menu_item, menu_info)
        End Sub
#End Region

#Region "MenuFont"
        ' MenuFont
        <Category("Appearance"), DefaultValue(GetType(Font), Nothing)> _
        Function GetMenuFont(ByVal menu_item As MenuItem) As Font
            ' Returns the per-item value with no component-wide override. An unstored item reports
            ' the MenuInfo default, SystemInformation.MenuFont.
            Return GetMenuInfo(menu_item).MenuFont
        End Function

        ' MenuFont
        <Category("Appearance"), DefaultValue(GetType(Font), Nothing)> _
        Sub SetMenuFont(ByVal menu_item As MenuItem, ByVal menu_font As Font)
            Dim menu_info As MenuInfo = GetMenuInfo(menu_item)
            ' Font.Equals compares the font's values rather than the reference, so a font equal to
            ' the stored one is not reassigned. The call is made on the stored font, which must
            ' not be Nothing.
            If menu_info.MenuFont.Equals(menu_font) = False Then
                menu_info.MenuFont = menu_font
            End If
            AddOrRemoveIfNecessary(menu_item, menu_info)
        End Sub
#End Region

#Region "MenuFontColor"
        ' MenuFontColor
        <Category("Appearance"), DefaultValue(GetType(Color), Nothing)> _
        Function GetMenuFontColor(ByVal menu_item As MenuItem) As Color
            ' This getter, and the getters for the highlight font, the highlight font colour, the
            ' side-bar colours, the highlight colour and the main-menu colours, read only the
            ' per-item MenuInfo; no component field overrides them.
            Return GetMenuInfo(menu_item).MenuFontColor
        End Function

        ' MenuFontColor
        <Category("Appearance"), DefaultValue(GetType(Color), Nothing)> _
        Sub SetMenuFontColor(ByVal menu_item As MenuItem, ByVal menu_fontcolor As Color)
            Dim menu_info As MenuInfo = GetMenuInfo(menu_item)
            menu_info.MenuFontColor = menu_fontcolor
            AddOrRemoveIfNecessary(menu_item, menu_info)
        End Sub
#End Region

#Region "HiLiteFont"
        ' HiLiteFont
        <Category("Appearance"), DefaultValue(GetType(Font), Nothing)> _
        Function GetHiLiteFont(ByVal menu_item As MenuItem) As Font
            Return GetMenuInfo(menu_item).HiliteFont
        End Function

        ' HiLiteFont
        <Category("Appearance"), DefaultValue(GetType(Font), Nothing)> _
        Sub SetHiLiteFont(ByVal menu_item As MenuItem, ByVal menuhilite_font As Font)
            Dim menu_info As MenuInfo = GetMenuInfo(menu_item)
            ' An equal font is not reassigned. Equals is called on the stored highlight font, so
            ' that font must not be Nothing.
            If menu_info.HiliteFont.Equals(menuhilite_font) = False Then
                menu_info.HiliteFont = menuhilite_font
            End If
            AddOrRemoveIfNecessary(menu_item, menu_info)
        End Sub
#End Region

#Region "HiLiteFontColor"
        ' HiLiteFontColor
        <Category("Appearance"), DefaultValue(GetType(Color), Nothing)> _
        Function GetHiLiteFontColor(ByVal menu_item As MenuItem) As Color
            Return GetMenuInfo(menu_item).HiLiteFontColor
        End Function

        ' HiLiteFontColor
        <Category("Appearance"), DefaultValue(GetType(Color), Nothing)> _
        Sub SetHiLiteFontColor(ByVal menu_item As MenuItem, ByVal menuhilite_fontcolor As Color)
            Dim menu_info As MenuInfo = GetMenuInfo(menu_item)
            menu_info.HiLiteFontColor = menuhilite_fontcolor
            AddOrRemoveIfNecessary(menu_item, menu_info)
        End Sub
#End Region

#Region "SideBar_RightColor"


        ' SideBar_RightColor
        <Category("Appearance"), DefaultValue(GetType(Color), Nothing)> _
        Function GetSideBarRightColor(ByVal menu_item As MenuItem) As Color
            Return GetMenuInfo(menu_item).SideBar_RightColor
        End Function

        ' SideBar_RightColor
        <Category("Appearance"), DefaultValue(GetType(Color), Nothing)> _
        Sub SetSideBarRightColor(ByVal menu_item As MenuItem, ByVal sidebar_rcolor As Color)
            Dim menu_info As MenuInfo = GetMenuInfo(menu_item)
            menu_info.SideBar_RightColor = sidebar_rcolor
            AddOrRemoveIfNecessary(menu_item, menu_info)
        End Sub
#End Region

#Region "SideBar_LeftColor"
        ' SideBar_LeftColor
        <Category("Appearance"), DefaultValue(GetType(Color), Nothing)> _
        Function GetSideBarLeftColor(ByVal menu_item As MenuItem) As Color
            Return GetMenuInfo(menu_item).SideBar_LeftColor
        End Function

        ' SideBar_LeftColor
        <Category("Appearance"), DefaultValue(GetType(Color), Nothing)> _
        Sub SetSideBarLeftColor(ByVal menu_item As MenuItem, ByVal sidebar_lcolor As Color)
            Dim menu_info As MenuInfo = GetMenuInfo(menu_item)
            menu_info.SideBar_LeftColor = sidebar_lcolor
            AddOrRemoveIfNecessary(menu_item, menu_info)
        End Sub
#End Region

#Region "MenuHiLite_Color"
        ' MenuHiLite_Color
        <Category("Appearance"), DefaultValue(GetType(Color), Nothing)> _
        Function GetHiLiteColor(ByVal menu_item As MenuItem) As Color
            Return GetMenuInfo(menu_item).HiLite_Color
        End Function

        ' MenuHiLite_Color
        <Category("Appearance"), DefaultValue(GetType(Color), Nothing)> _
        Sub SetHiLiteColor(ByVal menu_item As MenuItem, ByVal menuitemhilite_color As Color)
            Dim menu_info As MenuInfo = GetMenuInfo(menu_item)
            menu_info.HiLite_Color = menuitemhilite_color
            AddOrRemoveIfNecessary(menu_item, menu_info)
        End Sub
#End Region

#Region "MenuBarColor"

        <Category("Appearance"), DefaultValue(GetType(Color), Nothing)> _
                Public Property MenuBarColor() As Color
            Get
                Return m_MenuBarColor
            End Get
            Set(ByVal Value As Color)
                m_MenuBarColor = Value
            End Set
        End Property

        ' Bar Color
        <Browsable(False), DefaultValue(GetType(Color), Nothing)> _
        Function GetBarColor(ByVal menu_item As MenuItem) As Color
            ' Colors are value types, so the component-wide bar colour is always returned.
            If Not IsNothing(m_MenuBarColor) Then Return m_MenuBarColor
            Return GetMenuInfo(menu_item).m_BarColor
        End Function

        ' BarColor
        <Browsable(False), DefaultValue(GetType(Color), Nothing)> _
        Sub SetBarColor(ByVal menu_item As MenuItem, ByVal bar_color As Color)
            Dim menu_info As MenuInfo = GetMenuInfo(menu_item)
            menu_info.m_BarColor = bar_color
            AddOrRemoveIfNecessary(menu_item, menu_info)
        End Sub

#End Region

#Region "MainMenuHiliteColor"
        ' MainMenuHiLite_Color1
        <Category("Appearance"), DefaultValue(GetType(Color), Nothing)> _
        Function GetMainMenuHiLiteColor1(ByVal menu_item As MenuItem) As Color
            ' MenuBarHiLite_Color1 and MenuBarHiLite_Color2 both start at the same colour as
            ' HiLite_Color, so an untouched item reports three equal colours.
            Return GetMenuInfo(menu_item).MenuBarHiLite_Color1
        End Function

        ' MainMenuHiLite_Color1
        <Category("Appearance"), DefaultValue(GetType(Color), Nothing)> _
        Sub SetMainMenuHiLiteColor1(ByVal menu_item As MenuItem, ByVal menuitemhilite_color As Color)
            Dim menu_info As MenuInfo = GetMenuInfo(menu_item)
            menu_info.MenuBarHiLite_Color1 = menuitemhilite_color
            AddOrRemoveIfNecessary(menu_item, menu_info)
        End Sub
        ' MainMenuHiLite_Color2
        <Category("Appearance"), DefaultValue(GetType(Color), Nothing)> _
        Function GetMainMenuHiLiteColor2(ByVal menu_item As MenuItem) As Color
            Return GetMenuInfo(menu_item).MenuBarHiLite_Color2
        End Function

        ' MainMenuHiLite_Color2
        <Category("Appearance"), DefaultValue(GetType(Color), Nothing)> _
        Sub SetMainMenuHiLiteColor2(ByVal menu_item As MenuItem, ByVal menuitemhilite_color As Color)
            Dim menu_info As MenuInfo = GetMenuInfo(menu_item)
            menu_info.MenuBarHiLite_Color2 = menuitemhilite_color
            AddOrRemoveIfNecessary(menu_item, menu_info)
        End Sub
#End Region

#Region "MainMenuSelectionGradientColor"

        ' MainMenuSelectionGradientColor 1
        <Category("Appearance"), DefaultValue(GetType(Color), Nothing)> _
        Function GetMainMenuSelectionGradientColor1(ByVal menu_item As MenuItem) As Color
            Return GetMenuInfo(menu_item).MainMenuSelection_GrColor1
        End Function

        ' MainMenuSelectionGradientColor 1
        <Category("Appearance"), DefaultValue(GetType(Color), Nothing)> _
        Sub SetMainMenuSelectionGradientColor1(ByVal menu_item As MenuItem, ByVal mainmenuselection_color1 As Color)
            Dim menu_info As MenuInfo = GetMenuInfo(menu_item)
            menu_info.MainMenuSelection_GrColor1 = mainmenuselection_color1
            AddOrRemoveIfNecessary(menu_item, menu_info)
        End Sub
        ' MainMenuSelectionGradientColor 2
        <Category("Appearance"), DefaultValue(GetType(Color), Nothing)> _
        Function GetMainMenuSelectionGradientColor2(ByVal menu_item As MenuItem) As Color
            Return GetMenuInfo(menu_item).MainMenuSelection_GrColor2
        End Function

        ' MainMenuSelectionGradientColor 2
        <Category("Appearance"), DefaultValue(GetType(Color), Nothing)> _
        Sub SetMainMenuSelectionGradientColor2(ByVal menu_item As MenuItem, ByVal mainmenuselection_color2 As Color)
            Dim menu_info As MenuInfo = GetMenuInfo(menu_item)
            menu_info.MainMenuSelection_GrColor2 = mainmenuselection_color2
            AddOrRemoveIfNecessary(menu_item, menu_info)
        End Sub

#End Region

#Region "Border_Color"
        ' Border_Color
        <Browsable(False), Category("Appearance"), DefaultValue(GetType(Color), Nothing)> _
        Function GetBorderColor(ByVal menu_item As MenuItem) As Color
            ' The component-wide border colour is always returned. Per-item Border_Color is stored
            ' but not read here.
            If Not IsNothing(m_MenuBorderColor) Then Return m_MenuBorderColor
            Return GetMenuInfo(menu_item).Border_Color
        End Function

        ' Border_Color
        <Browsable(False), DefaultValue(GetType(Color), Nothing), Category("Appearance")> _
        Sub SetBorderColor(ByVal menu_item As MenuItem, ByVal menuitemborder_color As Color)
            Dim menu_info As MenuInfo = GetMenuInfo(menu_item)
            menu_info.Border_Color = menuitemborder_color
            AddOrRemoveIfNecessary(menu_item, menu_info)
        End Sub

#End Region


#Region "MenuBorderColor"

        ''' <summary>
        ''' Component-wide border colour that GetBorderColor returns for every item. Its initial
        ''' DarkBlue differs from the per-item Border_Color default.
        ''' </summary>
        <Category("Appearance"), DefaultValue(GetType(Color), Nothing)> _
        Public Property MenuBorderColor() As Color
            Get
                Return m_MenuBorderColor
            End Get
            Set(ByVal Value As Color)
                m_MenuBorderColor = Value
            End Set
        End Property
#End Region

#Region "CheckBoxBackColor"
        ' CheckBoxBackColor
        <Browsable(False), Category("Appearance"), DefaultValue(GetType(Color), Nothing)> _
        Function GetCheckBoxBackColor(ByVal menu_item As MenuItem) As Color
            ' The component-wide check-box back colour is always returned.
            If Not IsNothing(m_CheckBoxBackColor) Then Return m_CheckBoxBackColor
            Return GetMenuInfo(menu_item).ChkBoxBack_Color
        End Function

        ' CheckBoxBackColor
        <Browsable(False), Category("Appearance"), DefaultValue(GetType(Color), Nothing)> _
        Sub SetCheckBoxBackColor(ByVal menu_item As MenuItem, ByVal chkboxback_color As Color)
            Dim menu_info As MenuInfo = GetMenuInfo(menu_item)
            menu_info.ChkBoxBack_Color = chkboxback_color
            AddOrRemoveIfNecessary(menu_item, menu_info)
        End Sub

        ''' <summary>
        ''' Component-wide check-box back colour. It starts as LightBlue, while the per-item default
        ''' is white.
        ''' </summary>
        <Category("Appearance"), DefaultValue(GetType(Color), Nothing)> _
        Public Property CheckBoxBackColor() As Color
            Get
                Return m_CheckBoxBackColor
            End Get

            Set(ByVal Value As Color)
                m_CheckBoxBackColor = Value
            End Set
        End Property


#End Region

#Region "CheckBoxHiLiteColor"
        ' CheckBoxHiLiteColor
        <Browsable(False), Category("Appearance"), DefaultValue(GetType(Color), Nothing)> _
        Function GetCheckBoxHiLiteColor(ByVal menu_item As MenuItem) As Color
            ' The component-wide check-box highlight colour is always returned.
            If Not IsNothing(m_CheckBoxHiLiteColor) Then Return m_CheckBoxHiLiteColor
            Return GetMenuInfo(menu_item).ChkBoxHiLite_Color
        End Function

        ' CheckBoxHiLiteColor
        <Browsable(False), Category("Appearance"), DefaultValue(GetType(Color), Nothing)> _
        Sub SetCheckBoxHiLiteColor(ByVal menu_item As MenuItem, ByVal chkboxhilite_color As Color)
            Dim menu_info As MenuInfo = GetMenuInfo(menu_item)
            menu_info.ChkBoxHiLite_Color = chkboxhilite_color
            AddOrRemoveIfNecessary(menu_item, menu_info)
        End Sub

        ''' <summary>
        ''' Component-wide check-box highlight colour. It starts as LightSteelBlue, while the
        ''' per-item default is LightSkyBlue.
        ''' </summary>
        <Category("Appearance"), DefaultValue(GetType(Color), Nothing)> _
        Public Property CheckBoxHiLiteColor() As Color
            Get
                Return m_CheckBoxHiLiteColor
            End Get

            Set(ByVal Value As Color)
                m_CheckBoxHiLiteColor = Value
            End Set
        End Property


#End Region


#Region "Back_Color"
        ' Background Color
        <Category("Appearance"), DefaultValue(GetType(Color), Nothing), Browsable(False)> _
        Function GetBackColor(ByVal menu_item As MenuItem) As Color
            ' The component-wide back colour is always returned.
            If Not IsNothing(m_MenuItemBackColor) Then Return m_MenuItemBackColor
            Return GetMenuInfo(menu_item).Back_Color
        End Function

        ' Background Color
        <Browsable(False), Category("Appearance"), DefaultValue(GetType(Color), Nothing)> _
        Sub SetBackColor(ByVal menu_item As MenuItem, ByVal menuitemback_color As Color)
            Dim menu_info As MenuInfo = GetMenuInfo(menu_item)
            menu_info.Back_Color = menuitemback_color
            AddOrRemoveIfNecessary(menu_item, menu_info)
        End Sub
#End Region

#Region "Back_GrColor1"
        ' Background GrColor1
        <Browsable(False), Category("Appearance"), DefaultValue(GetType(Color), Nothing)> _
        Function GetGradientBackColorRight(ByVal menu_item As MenuItem) As Color
            ' "Right" maps to Back_GrColor1. The component-wide right colour is always returned.
            If Not IsNothing(m_MenuItemGrColorRight) Then Return m_MenuItemGrColorRight
            Return GetMenuInfo(menu_item).Back_GrColor1
        End Function

        ' Background GrColor1
        <Browsable(False), Category("Appearance"), DefaultValue(GetType(Color), Nothing)> _
        Sub SetGradientBackColorRight(ByVal menu_item As MenuItem, ByVal menuitemback_grcolor1 As Color)
            Dim menu_info As MenuInfo = GetMenuInfo(menu_item)
            menu_info.Back_GrColor1 = menuitemback_grcolor1
            AddOrRemoveIfNecessary(menu_item, menu_info)
        End Sub
#End Region

#Region "Back_GrColor2"


        ' Background GrColor2
        <Browsable(False), Category("Appearance"), DefaultValue(GetType(Color), Nothing)> _
        Function GetGradientBackColorLeft(ByVal menu_item As MenuItem) As Color
            ' "Left" maps to Back_GrColor2. The component-wide left colour is always returned.
            If Not IsNothing(m_MenuItemGrColorLeft) Then Return m_MenuItemGrColorLeft
            Return GetMenuInfo(menu_item).Back_GrColor2
        End Function

        ' Background GrColor2
        <Browsable(False), Category("Appearance"), DefaultValue(GetType(Color), Nothing)> _
        Sub SetGradientBackColorLeft(ByVal menu_item As MenuItem, ByVal menuitemback_grcolor2 As Color)
            Dim menu_info As MenuInfo = GetMenuInfo(menu_item)
            menu_info.Back_GrColor2 = menuitemback_grcolor2
            AddOrRemoveIfNecessary(menu_item, menu_info)
        End Sub
#End Region

#Region "BackColorStyle"
        ' BackColorStyle
        <Browsable(False), Category("Appearance"), DefaultValue(GetType(BackColorStyles), Nothing)> _
        Function GetBackColorStyle(ByVal menu_item As MenuItem) As BackColorStyles
            ' This is an enum, so the component-wide back-colour style is always returned.
            If Not IsNothing(m_MenuItemBackColorStyle) Then Return m_MenuItemBackColorStyle
            Return GetMenuInfo(menu_item).BackColor_Style
        End Function

        ' BackColorStyle
        <Browsable(False), Category("Appearance"), DefaultValue(GetType(BackColorStyles), "None")> _
        Sub SetBackColorStyle(ByVal menu_item As MenuItem, ByVal menuitemback_colorstyle As BackColorStyles)
            Dim menu_info As MenuInfo = GetMenuInfo(menu_item)
            menu_info.BackColor_Style = menuitemback_colorstyle
            AddOrRemoveIfNecessary(menu_item, menu_info)
        End Sub
#End Region

#Region "BackColorGradientMode"
        ' BackColorGradientMode
        <Browsable(False), Category("Appearance"), DefaultValue(GetType(LinearGradientMode), Nothing)> _
        Function GetBackColorGradientMode(ByVal menu_item As MenuItem) As LinearGradientMode
            ' This is an enum, so the component-wide gradient mode is always returned.
            If Not IsNothing(m_MenuItemGradientStyle) Then Return m_MenuItemGradientStyle
            Return GetMenuInfo(menu_item).BackColor_GrMode
        End Function

        ' BackColorGradientMode
        <Browsable(False), Category("Appearance"), DefaultValue(GetType(LinearGradientMode), "Horizontal")> _
        Sub SetBackColorGradientMode(ByVal menu_item As MenuItem, ByVal menuitemback_grmode As LinearGradientMode)
            Dim menu_info As MenuInfo = GetMenuInfo(menu_item)
            menu_info.BackColor_GrMode = menuitemback_grmode
            AddOrRemoveIfNecessary(menu_item, menu_info)
        End Sub
#End Region

#Region "MenuItemBackColor(combined)"
        ''' <summary>
        ''' Component-wide back colour that GetBackColor returns for every item in place of
        ''' Back_Color. The getter reads this field directly, so a change reaches every item without
        ''' a per-item copy.
        ''' </summary>
        <Category("Appearance"), DefaultValue(GetType(Color), Nothing)> _
             Public Property MenuItemBackColor() As Color
            Get
                Return m_MenuItemBackColor
            End Get

            Set(ByVal Value As Color)
                m_MenuItemBackColor = Value
            End Set
        End Property

#End Region

#Region "MenuItemRightGradientColor"
        <Category("Appearance"), DefaultValue(GetType(Color), Nothing)> _
             Public Property MenuItemRightGradientColor() As Color
            Get
                Return m_MenuItemGrColorRight
            End Get
            Set(ByVal Value As Color)
                m_MenuItemGrColorRight = Value
            End Set
        End Property
#End Region

#Region "MenuItemLeftGradientColor"
        <Category("Appearance"), DefaultValue(GetType(Color), Nothing)> _
       Public Property MenuItemLeftGradientColor() As Color
            Get
                Return m_MenuItemGrColorLeft
            End Get
            Set(ByVal Value As Color)
                m_MenuItemGrColorLeft = Value
            End Set
        End Property
#End Region

#Region "MenuItemBackColorStyle"
        ''' <summary>
        ''' Component-wide style that GetBackColorStyle returns. It starts at DefaultColor, while
        ''' MenuInfo starts at None.
        ''' </summary>
        <Category("Appearance"), DefaultValue(GetType(BackColorStyles), Nothing)> _
     Public Property MenuItemBackColorStyle() As BackColorStyles
            Get
                Return m_MenuItemBackColorStyle
            End Get
            Set(ByVal Value As BackColorStyles)
                m_MenuItemBackColorStyle = Value
            End Set
        End Property
#End Region

#Region "MenuItemGradientStyle"
        <Category("Appearance"), DefaultValue(GetType(LinearGradientMode), Nothing)> _
       Public Property MenuItemGradientStyle() As LinearGradientMode
            Get
                Return m_MenuItemGradientStyle
            End Get
            Set(ByVal Value As LinearGradientMode)
                m_MenuItemGradientStyle = Value
            End Set
        End Property
#End Region

#End Region

#Region " OwnerDraw "

#Region "------------------------------  Icons  ------------------------------"
        ''' <summary>
        ''' Returns the list icon when a per-item list is recorded and the index is above -1.
        ''' Otherwise it returns the side-bar image, which may be Nothing. As in GetBarImage, the
        ''' per-item list must hold that index.
        ''' </summary>
        Public Shared Function GetMenuItemPicture(ByVal menu_item As MenuItem) As Image
            ' One lookup serves the whole method. For an unstored item the fresh MenuInfo has no
            ' list and no side-bar image, so Nothing is returned. Unlike GetBarImage, the image is
            ' returned as stored, at its own size and with no transparency key applied.
            Dim mi As MenuInfo = GetMenuInfo(menu_item)
            If Not IsNothing(mi.imgList) Then
                If mi.imgIndex > -1 Then Return mi.imgList.Images(mi.imgIndex)
            End If
            Return mi.SideBarImage
        End Function

#End Region

#Region "Workers"
        ' Menu is a window menu in a MDI window.
        Public Shared Function WindowMenu(ByVal menu_item As MenuItem) As Boolean
            ' True for items whose direct parent is a MainMenu, that is, items on the menu bar
            ' itself. Submenu items, whose parent is another MenuItem, and context-menu items give
            ' False. AddOrRemoveIfNecessary uses this to pick the Parent_ or Client_ handlers.
            Return TypeOf menu_item.Parent Is MainMenu
        End Function

        ' IsRTL
        Public Shared Function RTLMenu(ByVal menu_item As MenuItem) As Boolean
            ' Takes the direction from the context menu that holds the item, or else from its main
            ' menu. An item in neither makes GetMainMenu return Nothing, and reading its property
            ' then throws. The RightToLeft enum converts to Boolean by being nonzero, so No gives
            ' False, while Yes and Inherit give True.
            If IsNothing(menu_item.GetContextMenu) Then
                Return menu_item.GetMainMenu().RightToLeft
            Else
                Return menu_item.GetContextMenu.RightToLeft
            End If
        End Function
#End Region

#Region "-----------------------  MenuItem Draw  -----------------------------"
        ' Handle the MeasureItem event.
        Private Sub Client_MeasureItem(ByVal sender As Object, ByVal e As System.Windows.Forms.MeasureItemEventArgs)
            ' Runs for owner-drawn items off the menu bar. All sizes come from the per-item
            ' MenuFont, not from HiliteFont. The width is the text width plus the shortcut width
            ' plus two PIC_AREA_SIZE picture areas, with no extra gap between the text and the
            ' shortcut.
            Dim menu_item As MenuItem = DirectCast(sender, MenuItem)
            Dim menu_info As MenuInfo = GetMenuInfo(menu_item)

            ' Return if this is a separator.
            If menu_item.Text = "-" Then
                ' Items whose text is "-" are treated as separators: they get a fixed 5-pixel
                ' height, and no width is set.
                e.ItemHeight = 5
                Exit Sub
            End If

            ' Measure the item's text.
            Dim sizef As SizeF = e.Graphics.MeasureString(menu_item.Text, menu_info.MenuFont)

            ' Add room for the shortcut, if appropriate.
            Dim shortcut_width As Integer = 0
            If menu_item.ShowShortcut = True Then
                ' Comparing with Nothing tests for Shortcut.None, the enum's zero value, so items
                ' without a shortcut keep shortcut_width at 0.
                If menu_item.Shortcut = Nothing Then
                Else
                    Dim key_string As String
                    ' Shortcut values are Keys combinations, so the Keys converter turns one into
                    ' display text such as Ctrl+S, which is then measured in the menu font.
                    Dim shortkey As Keys = menu_item.Shortcut()
                    Dim sizef2 As SizeF

                    key_string = _
                        TypeDescriptor.GetConverter( _
                            GetType(Keys)).ConvertToString(shortkey)
                    sizef2 = e.Graphics.MeasureString(key_string, menu_info.MenuFont)
                    ' CInt rounds to the nearest whole pixel, with halves going to the even
                    ' number.
                    shortcut_width = CInt(sizef2.Width)
                End If
            End If

            ' Height
            Dim item_height As Integer = CInt(sizef.Height) + 7
            ' The height is the text height plus 7 pixels of padding, and anything under 25 is
            ' replaced by MIN_MENU_HEIGHT. For example, a measured height of 14.6 rounds to 15,
            ' giving 22, which is under 25, so MIN_MENU_HEIGHT is used; a height of 20 gives 27,
            ' which passes this test.
            If item_height < 25 Then item_height = MIN_MENU_HEIGHT
            e.ItemHeight = item_height
            ' The MIN_MENU_HEIGHT floor applies only when the result is still below it.
            If e.ItemHeight < MIN_MENU_HEIGHT Then e.ItemHeight = MIN_MENU_HEIGHT


            ' Width.
            e.ItemWidth = CInt(sizef.Width) + shortcut_width + (PIC_AREA_SIZE * 2)
        End Sub

        ' Handle the DrawItem event.
        Private Sub Client_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs)
            ' Drawing is handed entirely to MenuItemDrawing.DrawMenuItem with the event data and
            ' the item.
            MenuItemDrawing.DrawMenuItem(e, _
               DirectCast(sender, MenuItem))
        End Sub

#End Region

#Region "Parent Drawing"
        ' Handle the parent measure events.
        Private Sub Parent_MeasureItem( _
            ByVal sender As Object, ByVal e As MeasureItemEventArgs)

            ' Runs for items directly on the menu bar, which WindowMenu picked for the Parent_
            ' handlers.
            Dim menu_item As MenuItem = DirectCast(sender, MenuItem)
            Dim menu_info As MenuInfo = GetMenuInfo(menu_item)
            Dim sizef As SizeF = _
                e.Graphics.MeasureString( _
                menu_item.Text, menu_info.MenuFont)

            ' Only the width is set, to the rounded text width in the per-item MenuFont with no
            ' padding. The height keeps the value Windows Forms supplied in the event data.
            e.ItemWidth = CInt(sizef.Width)
        End Sub

        ' Handle the DrawItem event.
        Private Sub Parent_DrawItem(ByVal sender As Object, ByVal e As DrawItemEventArgs)
            ' Menu-bar items are painted by MainMenuItemDrawing.DrawMenuItem rather than by the
            ' painter used for submenu items.
            MainMenuItemDrawing.DrawMenuItem( _
                e, _
                DirectCast(sender, MenuItem))
        End Sub
#End Region
#End Region

    End Class
End Namespace
