' Replacement for the Krypton Toolkit: the window, the containers and the message box. Their
' backgrounds take the global palette's tone unless the designer gives them a colour.

Namespace ComponentFactory.Krypton.Toolkit

    ''' <summary>A window whose ButtonSpecs stand in a bar along the top of its client area.</summary>
    Public Class KryptonForm
        Inherits Form

        Private ReadOnly bar As New HeaderBar(28) With {.Dock = DockStyle.Top}

        Public ReadOnly Property ButtonSpecs As New ButtonSpecCollection(Of ButtonSpecAny)(bar)

        ''' <summary>
        ''' Not passed on: the designers' layouts are kept as drawn, where Mono's wider default font
        ''' would scale every window and its controls.
        ''' </summary>
        Public Shadows Property AutoScaleMode As AutoScaleMode

        Private loaded As Boolean

        Public Sub New()
            Controls.Add(bar)
        End Sub

        ''' <summary>
        ''' Load once for each showing, as on Windows: Mono raises it again when the handle of a shown
        ''' window is made anew (ShowInTaskbar, TopMost).
        ''' </summary>
        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            If loaded Then Exit Sub
            loaded = True
            MyBase.OnLoad(e)
        End Sub

        Protected Overrides Sub OnVisibleChanged(ByVal e As EventArgs)
            MyBase.OnVisibleChanged(e)
            If Not Visible Then loaded = False
        End Sub

        ''' <summary>Keeps the bar docked first, so that a filling control takes the room below it.</summary>
        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            bar.SendToBack()
        End Sub

        ''' <summary>The designers' client sizes leave out the bar, so it is added to them.</summary>
        Protected Overrides Sub SetClientSizeCore(ByVal x As Integer, ByVal y As Integer)
            MyBase.SetClientSizeCore(x, y + bar.Height)
        End Sub
    End Class

    Public Class KryptonPanel
        Inherits Panel
        Implements ISupportInitialize

        Public Property StateCommon As New PaletteBack
        Public Property PanelBackStyle As PaletteBackStyle

        Public Overrides Property BackColor As Color
            Get
                Return If(StateCommon.Color1.IsEmpty, KryptonPalette.Tone(False), StateCommon.Color1)
            End Get
            Set(ByVal value As Color)
            End Set
        End Property

        Public Overrides Property BackgroundImage As Image
            Get
                Return StateCommon.Image
            End Get
            Set(ByVal value As Image)
            End Set
        End Property

        Public Overrides Property BackgroundImageLayout As ImageLayout
            Get
                Return ImageLayout.Stretch
            End Get
            Set(ByVal value As ImageLayout)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A bordered container: its Panel holds the controls, the border shows around it.</summary>
    Public Class KryptonGroup
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly content As New KryptonPanel

        Public ReadOnly Property StateCommon As New PaletteTriple With {.Back = content.StateCommon}

        Public Sub New()
            Controls.Add(content)
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Panel As KryptonPanel
            Get
                Return content
            End Get
        End Property

        Public Overrides Property BackColor As Color
            Get
                Return If(StateCommon.Border.Color1.IsEmpty, SystemColors.ControlDark, StateCommon.Border.Color1)
            End Get
            Set(ByVal value As Color)
            End Set
        End Property

        ''' <summary>
        ''' Sizes the Panel at once, also while the designer has layout suspended, so that the
        ''' anchors of the controls in it are taken against its real size.
        ''' </summary>
        Protected Overrides Sub OnSizeChanged(ByVal e As EventArgs)
            MyBase.OnSizeChanged(e)
            Dim edges As PaletteDrawBorders = StateCommon.Border.DrawBorders
            Dim left As Integer = If(edges.HasFlag(PaletteDrawBorders.Left), 1, 0)
            Dim top As Integer = If(edges.HasFlag(PaletteDrawBorders.Top), 1, 0)
            content.SetBounds(left, top, Math.Max(0, Width - left - If(edges.HasFlag(PaletteDrawBorders.Right), 1, 0)),
                              Math.Max(0, Height - top - If(edges.HasFlag(PaletteDrawBorders.Bottom), 1, 0)))
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' A primary header (image, heading, description, button specs), a secondary header below it
    ''' and a content Panel. Shrunk to its MinimumSize it shows only the primary header.
    ''' </summary>
    Public Class KryptonHeaderGroup
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly primary As New HeaderBar(30)
        Private ReadOnly secondary As New HeaderBar(22)
        Private ReadOnly content As New KryptonPanel

        Public ReadOnly Property ButtonSpecs As New ButtonSpecCollection(Of ButtonSpecHeaderGroup)(primary)
        Public Property HeaderPositionSecondary As VisualOrientation

        Public Sub New()
            Controls.Add(content)
            Controls.Add(secondary)
            Controls.Add(primary)
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Panel As KryptonPanel
            Get
                Return content
            End Get
        End Property

        ''' <summary>Places the headers and the Panel at once, as KryptonGroup does.</summary>
        Protected Overrides Sub OnSizeChanged(ByVal e As EventArgs)
            MyBase.OnSizeChanged(e)
            primary.SetBounds(0, 0, Width, primary.Height)
            secondary.SetBounds(0, primary.Height, Width, secondary.Height)
            content.SetBounds(0, primary.Height + secondary.Height, Width, Math.Max(0, Height - primary.Height - secondary.Height))
        End Sub

        Public ReadOnly Property ValuesPrimary As HeaderValues
            Get
                Return primary.Values
            End Get
        End Property

        Public ReadOnly Property ValuesSecondary As HeaderValues
            Get
                Return secondary.Values
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>The text of a label, button or check box.</summary>
    Public Class ContentValues
        Private ReadOnly owner As Control

        Friend Sub New(ByVal owner As Control)
            Me.owner = owner
        End Sub

        Public Property Text As String
            Get
                Return owner.Text
            End Get
            Set(ByVal value As String)
                owner.Text = value
            End Set
        End Property
    End Class

    Public Class KryptonLabel
        Inherits Label

        Public Property LabelStyle As LabelStyle
        Public ReadOnly Property StateCommon As New PaletteContent
        Public ReadOnly Property Values As New ContentValues(Me)

        Public Sub New()
            AutoSize = True
        End Sub
    End Class

    Public Class KryptonButton
        Inherits Button

        Public Property ButtonStyle As ButtonStyle
        Public ReadOnly Property Values As New ContentValues(Me)
    End Class

    Public Class KryptonCheckBox
        Inherits CheckBox

        Public Property LabelStyle As LabelStyle
        Public ReadOnly Property Values As New ContentValues(Me)

        Public Sub New()
            AutoSize = True
        End Sub
    End Class

    Public Class KryptonComboBox
        Inherits ComboBox
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class KryptonListBox
        Inherits ListBox
    End Class

    Public Class KryptonMaskedTextBox
        Inherits MaskedTextBox
    End Class

    ''' <summary>A modal message box; Yes and No take their texts from KryptonManager.GlobalStrings.</summary>
    Public NotInheritable Class KryptonMessageBox

        Public Shared Function Show(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
            Using box As New Form With {.Name = "KryptonMessageBox", .Text = caption, .FormBorderStyle = FormBorderStyle.FixedDialog, .MinimizeBox = False, .MaximizeBox = False,
                                        .ShowInTaskbar = False, .StartPosition = FormStartPosition.CenterScreen, .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink}
                Dim page As New FlowLayoutPanel With {.FlowDirection = FlowDirection.TopDown, .AutoSize = True, .Padding = New Padding(10)}
                Dim row As New FlowLayoutPanel With {.AutoSize = True}
                Dim symbol As Icon = Nothing
                Select Case icon
                    Case MessageBoxIcon.Information : symbol = SystemIcons.Information
                    Case MessageBoxIcon.Warning : symbol = SystemIcons.Warning
                    Case MessageBoxIcon.Error : symbol = SystemIcons.Error
                    Case MessageBoxIcon.Question : symbol = SystemIcons.Question
                End Select
                If symbol IsNot Nothing Then row.Controls.Add(New PictureBox With {.Image = symbol.ToBitmap(), .Size = New Size(32, 32)})
                row.Controls.Add(New Label With {.Name = "Message", .Text = text, .AutoSize = True, .MaximumSize = New Size(480, 0), .Padding = New Padding(4, 8, 4, 8)})
                page.Controls.Add(row)
                Dim answers As New FlowLayoutPanel With {.AutoSize = True, .Anchor = AnchorStyles.Right}
                If buttons = MessageBoxButtons.YesNo Then
                    answers.Controls.Add(New Button With {.Text = KryptonManager.Strings.Yes, .DialogResult = DialogResult.Yes})
                    answers.Controls.Add(New Button With {.Text = KryptonManager.Strings.No, .DialogResult = DialogResult.No})
                Else
                    answers.Controls.Add(New Button With {.Text = "OK", .DialogResult = DialogResult.OK})
                End If
                page.Controls.Add(answers)
                box.Controls.Add(page)
                Return box.ShowDialog()
            End Using
        End Function
    End Class

End Namespace
