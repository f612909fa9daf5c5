' Stand-in for the Janus edit controls (Janus.Windows.EditControls: UIButton, UIGroupBox,
' UICheckBox, UIRadioButton) and the Janus.Windows.UI style enums that the forms set on them.
' They are the WinForms Button, Panel, CheckBox and RadioButton; the Janus looks are only stored.

Imports System.ComponentModel

Namespace Janus.Windows.UI

    Public Enum VisualStyle
        Office2003
        Office2007
        Office2007WithoutGlass
        Office2010
        OfficeXP
        TwoTone
        VS2005
    End Enum

End Namespace

Namespace Janus.Windows.UI.Dock

    Public Enum PanelVisualStyle
        Office2003
        Office2007
        Office2010
        OfficeXP
        Professional
    End Enum

End Namespace

Namespace Janus.Windows.EditControls

    Public Enum BackgroundStyle
        Border
        ButtonFace
        ButtonKeyTipFace
        Combo
        Control
        ControlPanel
        Custom
        DropShadow
        ExplorerBarExpanded
        Gradient
        Gray25_
        LinearGradient
        Panel
        PanelGroupBox
        TextBox
        TopImage
    End Enum

    Public Enum FrameStyle
        None
    End Enum

    Public Enum TextAlignment
        Near
    End Enum

    Public Class UIButton
        Inherits Button

        Public Property VisualStyle As Janus.Windows.UI.VisualStyle
    End Class

    ''' <summary>
    ''' Built on Panel, so its Text is not drawn as a caption, unlike the Janus group box, which
    ''' shows it in its frame.
    ''' </summary>
    Public Class UIGroupBox
        Inherits Panel
        Implements ISupportInitialize

        Public Property BackgroundStyle As BackgroundStyle
        Public Property FrameStyle As FrameStyle
        Public Property VisualStyle As Janus.Windows.UI.Dock.PanelVisualStyle

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UICheckBox
        Inherits CheckBox

        Public Property VisualStyle As Janus.Windows.UI.VisualStyle
        Public Property TextVerticalAlignment As TextAlignment
    End Class

    Public Class UIRadioButton
        Inherits RadioButton
    End Class

End Namespace
