' Stand-in for Krypton's KryptonManager and KryptonPalette: components that keep the styles set on
' them, in a few small reusable classes. Nothing is drawn with them.
Imports System.ComponentModel

Public Class KryptonManager : Inherits Component
    Public Sub New(ByVal container As IContainer)
        container.Add(Me)
    End Sub

    ''' <summary>
    ''' Both properties only store their values here, whereas Krypton's KryptonManager applies the
    ''' chosen palette or palette mode to the Krypton controls of the whole application; the stub
    ''' controls draw nothing with them.
    ''' </summary>
    Public Property GlobalPalette As KryptonPalette
    Public Property GlobalPaletteMode As PaletteModeManager
End Class

Public Class KryptonPalette : Inherits Component
    Public Sub New(ByVal container As IContainer)
        container.Add(Me)
    End Sub

    Public Property AllowFormChrome As InheritBool
    ''' <summary>
    ''' Krypton's KryptonPalette takes every value left unset from its base palette; here the mode
    ''' is only stored, and no value falls back to it.
    ''' </summary>
    Public Property BasePaletteMode As PaletteMode
    Public ReadOnly Property ButtonStyles As New PaletteButtonStyles
    Public ReadOnly Property DragDrop As New PaletteDragDrop
    Public ReadOnly Property FormStyles As New PaletteFormStyles
    Public ReadOnly Property GridStyles As New PaletteGridStyles
    Public ReadOnly Property HeaderStyles As New PaletteHeaderStyles
    Public ReadOnly Property PanelStyles As New PalettePanelStyles
    Public ReadOnly Property Ribbon As New PaletteRibbon
    Public ReadOnly Property SeparatorStyles As New PaletteSeparatorStyles
    Public ReadOnly Property ToolMenuStatus As New PaletteToolMenuStatus
End Class

''' <summary>
''' These classes only hold the values set on them: Inherit and unset values stay as they are,
''' whereas Krypton resolves them through the base palette.
''' </summary>
Public Class PaletteBack
    Public Property Color1 As Color
    Public Property Color2 As Color
    Public Property ColorAngle As Single
    Public Property ColorStyle As PaletteColorStyle
    Public Property Draw As InheritBool
    Public Property ImageStyle As PaletteImageStyle
End Class

Public Class PaletteState
    Public ReadOnly Property Back As New PaletteBack
End Class

Public Class PaletteStates
    Public ReadOnly Property StateCommon As New PaletteState
    Public ReadOnly Property StateNormal As New PaletteState
    Public ReadOnly Property OverrideDefault As New PaletteState
End Class

Public Class PaletteButtonStyles
    Public ReadOnly Property ButtonForm As New PaletteStates
    Public ReadOnly Property ButtonNavigatorMini As New PaletteStates
    Public ReadOnly Property ButtonNavigatorStack As New PaletteStates
    Public ReadOnly Property ButtonStandalone As New PaletteStates
End Class

Public Class PaletteFormStyles
    Public ReadOnly Property FormMain As New PaletteStates
End Class

Public Class PaletteHeaderStyles
    Public ReadOnly Property HeaderCommon As New PaletteStates
    Public ReadOnly Property HeaderForm As New PaletteStates
End Class

Public Class PaletteSeparatorStyles
    Public ReadOnly Property SeparatorCommon As New PaletteStates
End Class

Public Class PaletteGridState
    Public Property BackStyle As PaletteBackStyle
    Public ReadOnly Property Background As New PaletteBack
    Public ReadOnly Property HeaderColumn As New PaletteState
End Class

Public Class PaletteGridStyle
    Public ReadOnly Property StateCommon As New PaletteGridState
End Class

Public Class PaletteGridStyles
    Public ReadOnly Property GridCommon As New PaletteGridStyle
    Public ReadOnly Property GridCustom1 As New PaletteGridStyle
    Public ReadOnly Property GridList As New PaletteGridStyle
    Public ReadOnly Property GridSheet As New PaletteGridStyle
End Class

Public Class PalettePanelStyle
    Public ReadOnly Property StateCommon As New PaletteBack
End Class

Public Class PalettePanelStyles
    Public ReadOnly Property PanelClient As New PalettePanelStyle
    Public ReadOnly Property PanelCommon As New PalettePanelStyle
End Class

Public Class PaletteDragDrop
    Public Property DropDockActive As Color
    Public Property DropDockBack As Color
    Public Property DropDockBorder As Color
    Public Property DropDockInactive As Color
    Public Property SolidBack As Color
    Public Property SolidBorder As Color
End Class

Public Class PaletteToolMenuStatus
    Public ReadOnly Property MenuStrip As New PaletteColors
    Public ReadOnly Property StatusStrip As New PaletteColors
    Public ReadOnly Property ToolStrip As New PaletteColors
End Class

Public Class PaletteColors
    Public Property MenuStripGradientBegin As Color
    Public Property MenuStripGradientEnd As Color
    Public Property StatusStripGradientBegin As Color
    Public Property StatusStripGradientEnd As Color
    Public Property ToolStripBorder As Color
    Public Property ToolStripContentPanelGradientBegin As Color
    Public Property ToolStripContentPanelGradientEnd As Color
    Public Property ToolStripGradientBegin As Color
    Public Property ToolStripGradientEnd As Color
    Public Property ToolStripGradientMiddle As Color
    Public Property ToolStripPanelGradientBegin As Color
    Public Property ToolStripPanelGradientEnd As Color
End Class

Public Class PaletteRibbonValues
    Public Property BackColor1 As Color
    Public Property BackColor2 As Color
    Public Property BackColor3 As Color
    Public Property BackColor4 As Color
    Public Property BackColor5 As Color
    Public Property TextColor As Color
End Class

Public Class PaletteRibbonStates
    Public ReadOnly Property OverrideFocus As New PaletteRibbonValues
    Public ReadOnly Property StateActive As New PaletteRibbonValues
    Public ReadOnly Property StateCheckedNormal As New PaletteRibbonValues
    Public ReadOnly Property StateCheckedTracking As New PaletteRibbonValues
    Public ReadOnly Property StateCommon As New PaletteRibbonValues
    Public ReadOnly Property StateContextCheckedNormal As New PaletteRibbonValues
    Public ReadOnly Property StateContextCheckedTracking As New PaletteRibbonValues
    Public ReadOnly Property StateContextNormal As New PaletteRibbonValues
    Public ReadOnly Property StateContextTracking As New PaletteRibbonValues
    Public ReadOnly Property StateDisabled As New PaletteRibbonValues
    Public ReadOnly Property StateInactive As New PaletteRibbonValues
    Public ReadOnly Property StateNormal As New PaletteRibbonValues
    Public ReadOnly Property StatePressed As New PaletteRibbonValues
    Public ReadOnly Property StateTracking As New PaletteRibbonValues
End Class

Public Class PaletteRibbonGeneral
    Public Property DisabledDark As Color
    Public Property DisabledLight As Color
    Public Property GroupDialogDark As Color
    Public Property GroupDialogLight As Color
    Public Property GroupSeparatorDark As Color
    Public Property GroupSeparatorLight As Color
    Public Property MinimizeBarDarkColor As Color
    Public Property MinimizeBarLightColor As Color
    Public Property QATButtonDarkColor As Color
    Public Property QATButtonLightColor As Color
    Public Property TabSeparatorColor As Color
    Public Property TabSeparatorContextColor As Color
End Class

Public Class PaletteRibbon
    Public ReadOnly Property RibbonAppButton As New PaletteRibbonStates
    Public ReadOnly Property RibbonAppMenuDocs As New PaletteRibbonValues
    Public ReadOnly Property RibbonAppMenuDocsEntry As New PaletteRibbonValues
    Public ReadOnly Property RibbonAppMenuDocsTitle As New PaletteRibbonValues
    Public ReadOnly Property RibbonAppMenuInner As New PaletteRibbonValues
    Public ReadOnly Property RibbonAppMenuOuter As New PaletteRibbonValues
    Public ReadOnly Property RibbonGalleryBack As New PaletteRibbonValues
    Public ReadOnly Property RibbonGalleryBorder As New PaletteRibbonValues
    Public ReadOnly Property RibbonGeneral As New PaletteRibbonGeneral
    Public ReadOnly Property RibbonGroupArea As New PaletteRibbonStates
    Public ReadOnly Property RibbonGroupButtonText As New PaletteRibbonStates
    Public ReadOnly Property RibbonGroupCheckBoxText As New PaletteRibbonStates
    Public ReadOnly Property RibbonGroupCollapsedBack As New PaletteRibbonStates
    Public ReadOnly Property RibbonGroupCollapsedBorder As New PaletteRibbonStates
    Public ReadOnly Property RibbonGroupCollapsedFrameBack As New PaletteRibbonStates
    Public ReadOnly Property RibbonGroupCollapsedFrameBorder As New PaletteRibbonStates
    Public ReadOnly Property RibbonGroupCollapsedText As New PaletteRibbonStates
    Public ReadOnly Property RibbonGroupLabelText As New PaletteRibbonStates
    Public ReadOnly Property RibbonGroupNormalBorder As New PaletteRibbonStates
    Public ReadOnly Property RibbonGroupNormalTitle As New PaletteRibbonStates
    Public ReadOnly Property RibbonGroupRadioButtonText As New PaletteRibbonStates
    Public ReadOnly Property RibbonQATFullbar As New PaletteRibbonValues
    Public ReadOnly Property RibbonQATMinibar As New PaletteRibbonStates
    Public ReadOnly Property RibbonQATOverflow As New PaletteRibbonValues
    Public ReadOnly Property RibbonTab As New PaletteRibbonStates
End Class

Public Enum InheritBool
    Inherit
    [True]
    [False]
End Enum

''' <summary>
''' This enum and PaletteModeManager have fewer modes than Krypton's, which also offer
''' ProfessionalSystem, so a mode's number here need not match Krypton's.
''' </summary>
Public Enum PaletteMode
    [Global]
    Office2007Blue
    Office2007Silver
    Office2007Black
    Custom
End Enum

Public Enum PaletteModeManager
    Office2007Blue
    Office2007Silver
    Office2007Black
    Custom
End Enum

Public Enum PaletteColorStyle
    Inherit
    Solid
    LinearVertical
    OneNote
    OrangeWorkspace
End Enum

Public Enum PaletteImageStyle
    Inherit
    CenterMiddle
End Enum

''' <summary>
''' Krypton's PaletteBackStyle has many more styles; only these four exist in this stub.
''' </summary>
Public Enum PaletteBackStyle
    GridBackgroundList
    GridBackgroundSheet
    GridBackgroundCustom1
    InputControlGridCustom1
End Enum
