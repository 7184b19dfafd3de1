' Replacement for the Krypton Toolkit: caption and header buttons (button specs), the bar that
' shows them with a heading, and the pop-up context menu that a button spec may open.

Namespace ComponentFactory.Krypton.Toolkit

    ''' <summary>
    ''' A button in a window's or a header's bar. It follows its Text, Image, Visible, Enabled,
    ''' Checked and Type when they change, also when they are set from another thread.
    ''' </summary>
    Public MustInherit Class ButtonSpec
        Friend ReadOnly Button As New CheckBox With {.Appearance = Appearance.Button, .AutoCheck = False, .AutoSize = True,
            .FlatStyle = FlatStyle.Flat, .TextImageRelation = TextImageRelation.ImageBeforeText, .Margin = New Padding(1)}
        Private shown As Boolean = True
        Private usable As ButtonEnabled = ButtonEnabled.True
        Private kind As PaletteButtonSpecStyle = CType(-1, PaletteButtonSpecStyle)

        Public Event Click As EventHandler

        Public Property AllowInheritExtraText As Boolean
        Public Property Edge As PaletteRelativeEdgeAlign
        Public Property KryptonContextMenu As KryptonContextMenu
        ''' <summary>
        ''' Style and UniqueName are only stored here, where Krypton draws the button in the given
        ''' Style.
        ''' </summary>
        Public Property Style As PaletteButtonStyle
        Public Property UniqueName As String

        Public Sub New()
            Button.FlatAppearance.BorderSize = 0
            AddHandler Button.Click, Sub() PerformClick()
        End Sub

        Public Property Text As String
            Get
                Return Button.Text
            End Get
            Set(ByVal value As String)
                Sync(Sub() Button.Text = value)
            End Set
        End Property

        Public Property Image As Image
            Get
                Return Button.Image
            End Get
            Set(ByVal value As Image)
                Sync(Sub() Button.Image = value)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return shown
            End Get
            Set(ByVal value As Boolean)
                shown = value
                Sync(Sub() Button.Visible = value)
            End Set
        End Property

        Public Property Enabled As ButtonEnabled
            Get
                Return usable
            End Get
            Set(ByVal value As ButtonEnabled)
                usable = value
                ' Here only ButtonEnabled.True shows the button enabled. Krypton's
                ' ButtonEnabled.Container follows the owning control's state, which this stub
                ' treats as disabled.
                Sync(Sub() Button.Enabled = (value = ButtonEnabled.True))
            End Set
        End Property

        Public Property Checked As ButtonCheckState
            Get
                ' This stub knows two states only, so it gives Unchecked where Krypton gives
                ' NotCheckButton for a button that is not a check button.
                Return If(Button.Checked, ButtonCheckState.Checked, ButtonCheckState.Unchecked)
            End Get
            Set(ByVal value As ButtonCheckState)
                Sync(Sub() Button.Checked = (value = ButtonCheckState.Checked))
            End Set
        End Property

        ''' <summary>DropDownDouble and DropUpDouble show as a down and an up arrow.</summary>
        Public Property Type As PaletteButtonSpecStyle
            Get
                Return kind
            End Get
            Set(ByVal value As PaletteButtonSpecStyle)
                kind = value
                ' Krypton draws the style's arrow as an image and leaves Text alone. This stub
                ' overwrites Text with an arrow character, so a Text set earlier is lost.
                If value = PaletteButtonSpecStyle.DropDownDouble Then Text = "▼"
                If value = PaletteButtonSpecStyle.DropUpDouble Then Text = "▲"
            End Set
        End Property

        ''' <summary>Clicks the button as a user would: a hidden or disabled button does nothing.</summary>
        Public Sub PerformClick()
            If Not shown OrElse usable = ButtonEnabled.False Then Exit Sub
            If KryptonContextMenu IsNot Nothing Then KryptonContextMenu.Show(Button)
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Runs a change on the thread that owns the button's window.</summary>
        Private Sub Sync(ByVal change As Action)
            Dim owner As Control = Button
            Do While owner IsNot Nothing AndAlso Not owner.IsHandleCreated
                owner = owner.Parent
            Loop
            If owner IsNot Nothing AndAlso owner.InvokeRequired Then owner.BeginInvoke(change) Else change()
        End Sub
    End Class

    Public Class ButtonSpecAny
        Inherits ButtonSpec
    End Class

    Public Class ButtonSpecHeaderGroup
        Inherits ButtonSpec
    End Class

    Public Class ButtonSpecCollection(Of T As ButtonSpec)
        Inherits List(Of T)

        Private ReadOnly bar As HeaderBar

        Friend Sub New(ByVal bar As HeaderBar)
            Me.bar = bar
        End Sub

        Public Shadows Sub AddRange(ByVal specs As T())
            MyBase.AddRange(specs)
            For Each spec As T In specs
                bar.Add(spec)
            Next
        End Sub
    End Class

    ''' <summary>Heading, description and image of a header.</summary>
    Public Class HeaderValues
        Private ReadOnly owner As Control
        Private headingText As String = ""
        Private descriptionText As String = ""
        Private picture As Image

        Friend Sub New(ByVal owner As Control)
            Me.owner = owner
        End Sub

        Public Property Heading As String
            Get
                Return headingText
            End Get
            Set(ByVal value As String)
                headingText = value
                owner.Invalidate()
            End Set
        End Property

        Public Property Description As String
            Get
                Return descriptionText
            End Get
            Set(ByVal value As String)
                descriptionText = value
                owner.Invalidate()
            End Set
        End Property

        Public Property Image As Image
            Get
                Return picture
            End Get
            Set(ByVal value As Image)
                picture = value
                owner.Invalidate()
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A bar along the top of a window or a header group: button specs with Edge Near on the left,
    ''' the others on the right, and the image, heading and description drawn between them.
    ''' </summary>
    Friend Class HeaderBar
        Inherits Panel

        Friend ReadOnly Values As New HeaderValues(Me)
        Private ReadOnly nearButtons As New FlowLayoutPanel With {.Dock = DockStyle.Left, .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .WrapContents = False}
        Private ReadOnly farButtons As New FlowLayoutPanel With {.Dock = DockStyle.Right, .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .WrapContents = False}

        Friend Sub New(ByVal height As Integer)
            Me.Height = height
            Controls.Add(farButtons)
            Controls.Add(nearButtons)
        End Sub

        Friend Sub Add(ByVal spec As ButtonSpec)
            If spec.Edge = PaletteRelativeEdgeAlign.Near Then nearButtons.Controls.Add(spec.Button) Else farButtons.Controls.Add(spec.Button)
        End Sub

        Public Overrides Property BackColor As Color
            Get
                Return KryptonPalette.Tone(True)
            End Get
            Set(ByVal value As Color)
            End Set
        End Property

        Public Overrides Property ForeColor As Color
            Get
                Return KryptonPalette.HeaderText()
            End Get
            Set(ByVal value As Color)
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim x As Integer = nearButtons.Width + 4
            If Values.Image IsNot Nothing Then
                e.Graphics.DrawImage(Values.Image, x, (Height - 16) \ 2, 16, 16)
                x += 20
            End If
            Using bold As New Font(Font, FontStyle.Bold)
                Dim area As New Rectangle(x, 0, Width - x - farButtons.Width, Height)
                TextRenderer.DrawText(e.Graphics, Values.Heading, bold, area, ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
                Dim shift As Integer = TextRenderer.MeasureText(Values.Heading, bold).Width + 8
                area = New Rectangle(x + shift, 0, Math.Max(0, area.Width - shift), Height)
                TextRenderer.DrawText(e.Graphics, Values.Description, Font, area, ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            End Using
        End Sub
    End Class

    Public MustInherit Class KryptonContextMenuItemBase
        Friend MustOverride Sub AddTo(ByVal menu As ToolStripItemCollection)
    End Class

    Public Class KryptonContextMenuCollection
        Inherits List(Of KryptonContextMenuItemBase)
    End Class

    ''' <summary>A pop-up menu built from its items each time it opens.</summary>
    Public Class KryptonContextMenu
        Public ReadOnly Property Items As New KryptonContextMenuCollection

        Friend Sub Show(ByVal below As Control)
            Dim menu As New ContextMenuStrip
            For Each item As KryptonContextMenuItemBase In Items
                item.AddTo(menu.Items)
            Next
            menu.Show(below, New Point(0, below.Height))
        End Sub
    End Class

    Public Class KryptonContextMenuHeading
        Inherits KryptonContextMenuItemBase

        Public Property Text As String
        ''' <summary>
        ''' Stored but not shown: the stub's heading shows Text only, where Krypton draws ExtraText
        ''' beside it.
        ''' </summary>
        Public Property ExtraText As String

        Friend Overrides Sub AddTo(ByVal menu As ToolStripItemCollection)
            Dim heading As New ToolStripLabel(Text)
            heading.Font = New Font(heading.Font, FontStyle.Bold)
            menu.Add(heading)
        End Sub
    End Class

    Public Class KryptonContextMenuItems
        Inherits KryptonContextMenuItemBase

        Public ReadOnly Property Items As New KryptonContextMenuCollection

        Friend Overrides Sub AddTo(ByVal menu As ToolStripItemCollection)
            For Each item As KryptonContextMenuItemBase In Items
                item.AddTo(menu)
            Next
        End Sub
    End Class

    Public Class KryptonContextMenuItem
        Inherits KryptonContextMenuItemBase

        Public Property Text As String
        Public Property Visible As Boolean = True

        Public Event Click As EventHandler

        Public Sub PerformClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub

        Friend Overrides Sub AddTo(ByVal menu As ToolStripItemCollection)
            If Visible Then menu.Add(Text, Nothing, Sub() PerformClick())
        End Sub
    End Class

    Public Class KryptonContextMenuSeparator
        Inherits KryptonContextMenuItemBase

        Friend Overrides Sub AddTo(ByVal menu As ToolStripItemCollection)
            menu.Add(New ToolStripSeparator)
        End Sub
    End Class

End Namespace
