' Stand-in for the shared enumerations of the outside control suite (Janus.Windows.UI and
' Janus.Windows.UI.Dock), written from the program's own callers: only the values it uses.
Namespace Janus.Windows.UI

    Public Enum VisualStyle
        Office2003 = 1
        Office2007
        Office2010
        OfficeXP
        VS2005
    End Enum

    ' 0 = inherit from the owner; frmModello.6.vb assigns the Integers 1 and 2.
    Public Enum InheritableBoolean
        [True] = 1
        [False] = 2
    End Enum

    Public Enum DropDownAnimation
        Office = 1
    End Enum

End Namespace

Namespace Janus.Windows.UI.Dock

    Public Enum PanelVisualStyle
        Office2003 = 1
        Office2007
    End Enum

End Namespace
