' Replacement for the Krypton Toolkit (ComponentFactory.Krypton.Toolkit), which no package
' registry here serves: the enums that the program's designers and code name.

Namespace ComponentFactory.Krypton.Toolkit

    ''' <summary>
    ''' Krypton's ButtonEnabled also has a Container value, which this stub lacks, so only True and
    ''' False can be set.
    ''' </summary>
    Public Enum ButtonEnabled
        [True]
        [False]
    End Enum

    Public Enum ButtonCheckState
        Unchecked
        Checked
    End Enum

    Public Enum ButtonStyle
        LowProfile
    End Enum

    Public Enum LabelStyle
        NormalPanel
        SeparatorLine
    End Enum

    Public Enum PaletteBackStyle
        PanelClient
    End Enum

    Public Enum PaletteButtonSpecStyle
        DropDownDouble
        DropUpDouble
    End Enum

    Public Enum PaletteButtonStyle
        LowProfile
    End Enum

    <Flags()>
    Public Enum PaletteDrawBorders
        Top = 1
        Bottom = 2
        Left = 4
        Right = 8
    End Enum

    Public Enum PaletteImageStyle
        Stretch
    End Enum

    Public Enum PaletteMode
        Office2010Blue
        Office2010Silver
        Office2010Black
        Office2007Blue
        Office2007Silver
        Office2007Black
        ProfessionalSystem
        SparkleBlue
        [Global]
    End Enum

    Public Enum PaletteModeManager
        Custom
    End Enum

    Public Enum PaletteRelativeAlign
        Near
    End Enum

    Public Enum PaletteRelativeEdgeAlign
        Far
        Near
    End Enum

    Public Enum VisualOrientation
        Top
    End Enum

End Namespace
