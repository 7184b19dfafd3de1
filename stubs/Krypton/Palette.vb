' Replacement for the Krypton Toolkit: the palette, the manager that makes a palette global, and
' the state objects that the designers fill. The global palette's BasePaletteMode gives every
' Krypton container and header its background tone.

Namespace ComponentFactory.Krypton.Toolkit

    Public Class KryptonPalette
        Inherits Component

        Private mode As PaletteMode = PaletteMode.Office2010Blue

        Public ReadOnly Property ButtonStyles As New KryptonPaletteButtonStyles

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property BasePaletteMode As PaletteMode
            Get
                Return mode
            End Get
            Set(ByVal value As PaletteMode)
                mode = value
                For Each window As Form In Application.OpenForms
                    window.Invalidate(True)
                Next
            End Set
        End Property

        ''' <summary>The background of a header (header True) or of a panel in the global palette's mode.</summary>
        Friend Shared Function Tone(ByVal header As Boolean) As Color
            ' A colour rule of this stub's own, not Krypton's drawn themes: with no global palette
            ' Office2010Blue is assumed, and ProfessionalSystem, Global or any unlisted mode gives
            ' system control colours.
            Dim current As PaletteMode = If(KryptonManager.Palette Is Nothing, PaletteMode.Office2010Blue, KryptonManager.Palette.mode)
            Select Case current
                Case PaletteMode.Office2007Blue, PaletteMode.Office2010Blue
                    Return If(header, Color.FromArgb(187, 206, 230), Color.FromArgb(221, 232, 245))
                Case PaletteMode.Office2007Silver, PaletteMode.Office2010Silver
                    Return If(header, Color.FromArgb(204, 208, 214), Color.FromArgb(238, 240, 243))
                Case PaletteMode.Office2007Black, PaletteMode.Office2010Black
                    Return If(header, Color.FromArgb(60, 60, 60), Color.FromArgb(196, 196, 196))
                Case PaletteMode.SparkleBlue
                    Return If(header, Color.FromArgb(45, 70, 110), Color.FromArgb(205, 215, 230))
                Case Else
                    Return If(header, SystemColors.ControlDark, SystemColors.Control)
            End Select
        End Function

        Friend Shared Function HeaderText() As Color
            ' Text turns white below brightness 0.4: the black modes' 60,60,60 header gives about
            ' 0.24, and SparkleBlue's gives about 0.30.
            Return If(Tone(True).GetBrightness() < 0.4, Color.White, SystemColors.ControlText)
        End Function
    End Class

    Public Class KryptonManager
        Inherits Component

        Friend Shared Palette As KryptonPalette
        Friend Shared ReadOnly Strings As New GlobalStrings

        Public Property GlobalPaletteMode As PaletteModeManager

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property GlobalPalette As KryptonPalette
            Get
                Return Palette
            End Get
            Set(ByVal value As KryptonPalette)
                Palette = value
            End Set
        End Property

        Public ReadOnly Property GlobalStrings As GlobalStrings
            Get
                Return Strings
            End Get
        End Property
    End Class

    ''' <summary>The button texts of KryptonMessageBox.</summary>
    Public Class GlobalStrings
        ''' <summary>
        ''' Krypton's GlobalStrings also holds texts such as OK, Cancel, Abort, Retry and Ignore;
        ''' only Yes and No exist here.
        ''' </summary>
        Public Property Yes As String = "Yes"
        Public Property No As String = "No"
    End Class

    Public Class KryptonPaletteButtonStyles
        Public ReadOnly Property ButtonCustom1 As New PaletteTripleRedirect
        Public ReadOnly Property ButtonCustom2 As New PaletteTripleRedirect
        Public ReadOnly Property ButtonCustom3 As New PaletteTripleRedirect
    End Class

    Public Class PaletteTripleRedirect
        Public ReadOnly Property StateCommon As New PaletteTriple
    End Class

    Public Class PaletteTriple
        Public Property Back As New PaletteBack
        Public ReadOnly Property Border As New PaletteBorder
    End Class

    Public Class PaletteBack
        Public Property Color1 As Color = Color.Empty
        Public Property Image As Image
        Public Property ImageStyle As PaletteImageStyle
    End Class

    Public Class PaletteBorder
        Public Property Color1 As Color = Color.Empty
        Public Property DrawBorders As PaletteDrawBorders = PaletteDrawBorders.Top Or PaletteDrawBorders.Bottom Or PaletteDrawBorders.Left Or PaletteDrawBorders.Right
    End Class

    Public Class PaletteContent
        Public ReadOnly Property ShortText As New PaletteContentText
    End Class

    Public Class PaletteContentText
        Public Property MultiLineH As PaletteRelativeAlign
        Public Property TextH As PaletteRelativeAlign
    End Class

End Namespace
