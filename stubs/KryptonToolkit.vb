' Stand-in for the Krypton toolkit (ComponentFactory.Krypton.Toolkit), which no package registry
' serves. Written from its callers in src/: each control is a thin subclass of the Windows Forms
' control it stands for, with only the members, events and enum values that src/ uses.
Imports System.ComponentModel

Namespace ComponentFactory.Krypton.Toolkit

    <Flags>
    Public Enum PaletteDrawBorders
        Top = 1
        Bottom = 2
        Left = 4
        Right = 8
    End Enum

    Public Enum PaletteBackStyle
        ButtonBreadCrumb
        FormMainLowProfile
        GroupBackLowProfile
        GroupPanelClient
        TrackBarBreadCrumbActive
    End Enum

    Public Enum PaletteBorderStyle
        ButtonListItem
        GroupBorderLowProfile
        GroupPanelRibbon
        HeaderPrimary
    End Enum

    Public Enum PaletteColorStyle
        OverallLinear45
        RoundedGlassForthBottom
        RoundedSmallVertical
        SolidHorizontalMiddle
    End Enum

    Public Enum PaletteImageStyle
        TileFlipXY
    End Enum

    ' src/ only casts numbers to it.
    Public Enum PaletteRectangleAlign
        Local
    End Enum

    Public Enum PaletteRelativeAlign
        Near
        Center
        Far
    End Enum

    Public Enum PaletteMode
        Office2010Silver
    End Enum

    Public Enum PaletteTrackBarSize
        Small
    End Enum

    Public Enum LabelStyle
        GroupBoxCaption
        TitleControl
        TitlePanel
        TitleSmallPanel
    End Enum

    ''' <summary>Background settings; Color1 is the owner's BackColor when there is an owner.</summary>
    Public Class PaletteBack
        Private ReadOnly owner As Control
        Private _color1 As Color

        Public Sub New(Optional owner As Control = Nothing)
            Me.owner = owner
        End Sub

        Public Property Color1 As Color
            Get
                Return _color1
            End Get
            Set(value As Color)
                _color1 = value
                If owner IsNot Nothing Then owner.BackColor = value
            End Set
        End Property

        ''' <summary>
        ''' Color2, ColorStyle and the image settings are only stored. Krypton paints a gradient and
        ''' image from them, while here only Color1 has any effect, and only as the owner's
        ''' BackColor.
        ''' </summary>
        Public Property Color2 As Color
        Public Property ColorStyle As PaletteColorStyle
        Public Property Image As Image
        Public Property ImageAlign As PaletteRectangleAlign
        Public Property ImageStyle As PaletteImageStyle
    End Class

    Public Class PaletteBorder
        ''' <summary>
        ''' Nothing reads these border settings, so no border or rounding is drawn, unlike Krypton,
        ''' which paints the border from them.
        ''' </summary>
        Public Property Color1 As Color
        Public Property Color2 As Color
        Public Property DrawBorders As PaletteDrawBorders
        Public Property Rounding As Integer
    End Class

    Public Class PaletteDouble
        Public ReadOnly Property Back As PaletteBack
        Public ReadOnly Property Border As New PaletteBorder

        Public Sub New(Optional owner As Control = Nothing)
            Back = New PaletteBack(owner)
        End Sub
    End Class

    Public Class PaletteForm
        Inherits PaletteDouble
        Public ReadOnly Property Header As New PaletteDouble
    End Class

    ''' <summary>A label's text palette: colour, font and horizontal alignment of the label.</summary>
    Public Class PaletteContentText
        Private ReadOnly owner As Label
        Private _textH As PaletteRelativeAlign

        Public Sub New(owner As Label)
            Me.owner = owner
        End Sub

        Public Property Color1 As Color
            Get
                Return owner.ForeColor
            End Get
            Set(value As Color)
                owner.ForeColor = value
            End Set
        End Property

        Public Property Font As Font
            Get
                Return owner.Font
            End Get
            Set(value As Font)
                owner.Font = value
            End Set
        End Property

        Public Property TextH As PaletteRelativeAlign
            Get
                Return _textH
            End Get
            Set(value As PaletteRelativeAlign)
                _textH = value
                owner.TextAlign = {ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter, ContentAlignment.MiddleRight}(value)
            End Set
        End Property
    End Class

    Public Class PaletteContent
        Public ReadOnly Property ShortText As PaletteContentText

        Public Sub New(owner As Label)
            ShortText = New PaletteContentText(owner)
        End Sub
    End Class

    ''' <summary>Values.Text and Values.Image are the owner control's Text and Image.</summary>
    Public Class ContentValues
        Private ReadOnly owner As Object
        Private _extraText As String

        Public Sub New(owner As Control)
            Me.owner = owner
        End Sub

        Public Property Text As String
            Get
                Return owner.Text
            End Get
            Set(value As String)
                owner.Text = value
            End Set
        End Property

        Public Property Image As Image
            Get
                Return owner.Image
            End Get
            Set(value As Image)
                owner.Image = value
            End Set
        End Property

        Public Property ExtraText As String
            Get
                Return _extraText
            End Get
            Set(value As String)
                _extraText = value
                If owner.AutoSize Then owner.Size = owner.GetPreferredSize(Size.Empty)
                owner.Invalidate()
            End Set
        End Property
    End Class

    Public Class KryptonForm
        Inherits Form
        ''' <summary>
        ''' Nothing reads StateCommon or StateInactive here, so the form keeps the system frame.
        ''' Krypton draws its own caption and border from these palettes.
        ''' </summary>
        Public ReadOnly Property StateCommon As New PaletteForm
        Public ReadOnly Property StateInactive As New PaletteForm
        Private shownOnce As Boolean
        Private heldShowInTaskbar As Boolean?

        ' Mono puts a recreated window at its default place unless the start position is manual.
        Public Sub New()
            StartPosition = FormStartPosition.Manual
        End Sub

        ' Windows raises Load once, before the form is first shown. Mono raises it again whenever it
        ' recreates the window, as a ShowInTaskbar change does, and Form1_Load would then reread
        ' set.ini over the user's unsaved choices. Mono's own OnLoad still runs each time: it puts
        ' the recreated form back into Application.OpenForms.
        Public Shadows Event Load As EventHandler

        Protected Overrides Sub OnLoad(e As EventArgs)
            MyBase.OnLoad(e)
            If Not shownOnce Then RaiseEvent Load(Me, e)
        End Sub

        Protected Overrides Sub OnShown(e As EventArgs)
            shownOnce = True
            If heldShowInTaskbar.HasValue Then MyBase.ShowInTaskbar = heldShowInTaskbar.Value
            heldShowInTaskbar = Nothing
            MyBase.OnShown(e)
        End Sub

        ' Mono recreates the window for a ShowInTaskbar change and, during Load, leaves the first
        ' one on screen; a change between the window's creation and the first show waits for it.
        Public Shadows Property ShowInTaskbar As Boolean
            Get
                Return If(heldShowInTaskbar, MyBase.ShowInTaskbar)
            End Get
            Set(value As Boolean)
                If IsHandleCreated AndAlso Not shownOnce Then heldShowInTaskbar = value Else MyBase.ShowInTaskbar = value
            End Set
        End Property
    End Class

    Public Class KryptonManager
        Inherits Component
        Public ReadOnly Property GlobalStrings As New GlobalStrings

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
    End Class

    Public Class GlobalStrings
        Public Property Yes As String
        Public Property No As String
    End Class

    Public NotInheritable Class KryptonMessageBox
        ''' <summary>
        ''' Krypton's message box draws its own window in the current palette. This shows the plain
        ''' Windows Forms MessageBox instead, so GlobalStrings.Yes and No never label its buttons.
        ''' </summary>
        Public Shared Function Show(text As String) As DialogResult
            Return MessageBox.Show(text)
        End Function

        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function
    End Class

    Public Class KryptonButton
        Inherits Button
        Public ReadOnly Property StateCommon As New PaletteDouble
        Public ReadOnly Property Values As ContentValues

        Public Sub New()
            Values = New ContentValues(Me)
        End Sub
    End Class

    ''' <summary>A button that stays pressed: a click flips Checked before Click is raised.</summary>
    Public Class KryptonCheckButton
        Inherits KryptonButton
        Private _checked As Boolean
        Friend CheckSet As KryptonCheckSet

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                _checked = value
                If value Then BackColor = SystemColors.ControlDark Else ResetBackColor()
                If value AndAlso CheckSet IsNot Nothing Then
                    For Each other As KryptonCheckButton In CheckSet.CheckButtons
                        If other IsNot Me Then other.Checked = False
                    Next
                End If
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            ' In a check set without AllowUncheck the checked button stays checked.
            If Not (Checked AndAlso CheckSet IsNot Nothing AndAlso Not CheckSet.AllowUncheck) Then Checked = Not Checked
            MyBase.OnClick(e)
        End Sub
    End Class

    ''' <summary>Keeps at most one of its CheckButtons checked.</summary>
    Public Class KryptonCheckSet
        Inherits Component
        Implements ISupportInitialize
        Public Property AllowUncheck As Boolean
        Public ReadOnly Property CheckButtons As KryptonCheckButtonCollection

        Public Sub New(container As IContainer)
            container.Add(Me)
            CheckButtons = New KryptonCheckButtonCollection(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class KryptonCheckButtonCollection
        Inherits System.Collections.ObjectModel.Collection(Of KryptonCheckButton)
        Private ReadOnly owner As KryptonCheckSet

        Friend Sub New(owner As KryptonCheckSet)
            Me.owner = owner
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As KryptonCheckButton)
            MyBase.InsertItem(index, item)
            item.CheckSet = owner
        End Sub
    End Class

    ''' <summary>A button whose click shows its KryptonContextMenu below it.</summary>
    Public Class KryptonDropButton
        Inherits KryptonButton
        Public Property KryptonContextMenu As KryptonContextMenu
        Public Property Splitter As Boolean

        ''' <summary>
        ''' Splitter is ignored, so every click raises Click and then shows the menu. Krypton's drop
        ''' button with Splitter set shows the menu only from its arrow part.
        ''' </summary>
        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            If KryptonContextMenu IsNot Nothing Then KryptonContextMenu.Show(RectangleToScreen(ClientRectangle))
        End Sub
    End Class

    ''' <summary>
    ''' This is empty here. Krypton's version carries the menu, its position and a Cancel flag for
    ''' the DropDown handler.
    ''' </summary>
    Public Class ContextPositionMenuArgs
        Inherits EventArgs
    End Class

    Public Class ColorEventArgs
        Inherits EventArgs
        Public ReadOnly Property Color As Color

        Public Sub New(color As Color)
            Me.Color = color
        End Sub
    End Class

    ''' <summary>A click raises DropDown, then lets the user choose a colour.</summary>
    Public Class KryptonColorButton
        Inherits KryptonButton
        Private _selectedColor As Color
        Public Property Splitter As Boolean
        Public Event DropDown(sender As Object, e As ContextPositionMenuArgs)
        Public Event SelectedColorChanged(sender As Object, e As ColorEventArgs)

        Public Property SelectedColor As Color
            Get
                Return _selectedColor
            End Get
            Set(value As Color)
                If value = _selectedColor Then Return
                _selectedColor = value
                RaiseEvent SelectedColorChanged(Me, New ColorEventArgs(value))
            End Set
        End Property

        ''' <summary>
        ''' Krypton's colour button drops down its own menu of theme, standard and recent colours.
        ''' This stub opens a ColorDialog on every click and ignores Splitter, and a DropDown
        ''' handler can neither cancel nor change that.
        ''' </summary>
        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            RaiseEvent DropDown(Me, New ContextPositionMenuArgs)
            Using dialog As New ColorDialog With {.Color = SelectedColor}
                If dialog.ShowDialog(FindForm()) = DialogResult.OK Then SelectedColor = dialog.Color
            End Using
        End Sub
    End Class

    ''' <summary>Shows Values.ExtraText after its text; sizes itself to both unless AutoSize is False.</summary>
    Public Class KryptonLabel
        Inherits Label
        ''' <summary>
        ''' LabelStyle is only stored. Krypton restyles the label's font and colours from it.
        ''' </summary>
        Public Property LabelStyle As LabelStyle
        Public ReadOnly Property StateCommon As PaletteContent
        Public ReadOnly Property Values As ContentValues

        Public Sub New()
            StateCommon = New PaletteContent(Me)
            Values = New ContentValues(Me)
            AutoSize = True
        End Sub

        Public Overrides Function GetPreferredSize(proposedSize As Size) As Size
            If Values.ExtraText = "" Then Return MyBase.GetPreferredSize(proposedSize)
            ' Krypton draws ExtraText as a separate piece in its long-text style. This stub
            ' measures and draws it joined to Text by one space, in the label's own font.
            Return TextRenderer.MeasureText(Text & " " & Values.ExtraText, Font) + Padding.Size
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            If Values.ExtraText = "" Then
                MyBase.OnPaint(e)
            Else
                TextRenderer.DrawText(e.Graphics, Text & " " & Values.ExtraText, Font, ClientRectangle, ForeColor, TextFormatFlags.WordBreak)
            End If
        End Sub
    End Class

    Public Class KryptonLinkLabel
        Inherits LinkLabel
        Public ReadOnly Property Values As ContentValues

        Public Sub New()
            Values = New ContentValues(Me)
        End Sub
    End Class

    Public Class KryptonCheckBox
        Inherits CheckBox
        Public ReadOnly Property Values As ContentValues

        Public Sub New()
            Values = New ContentValues(Me)
        End Sub
    End Class

    ''' <summary>A panel whose controls sit in its .Panel; StateCommon.Back.Color1 is its colour.</summary>
    Public Class KryptonGroup
        Inherits System.Windows.Forms.Panel
        Implements ISupportInitialize
        ''' <summary>
        ''' GroupBackStyle and GroupBorderStyle are only stored, unlike Krypton, which draws the
        ''' group's background and border in those styles.
        ''' </summary>
        Public Property GroupBackStyle As PaletteBackStyle
        Public Property GroupBorderStyle As PaletteBorderStyle
        Public ReadOnly Property StateCommon As PaletteDouble
        Public ReadOnly Property Panel As New System.Windows.Forms.Panel

        Public Sub New()
            StateCommon = New PaletteDouble(Me)
            Controls.Add(Panel)
        End Sub

        ' Not docked: the designer adds the panel's anchored controls while the group's layout is
        ' suspended, so the panel must take the group's size at once, not at the next layout.
        Protected Overrides Sub OnSizeChanged(e As EventArgs)
            Panel.Size = ClientSize
            MyBase.OnSizeChanged(e)
        End Sub

        ' Scaling the form by its font scales the group and then the panel in it once more.
        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            Panel.Size = ClientSize
            MyBase.OnLayout(levent)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class KryptonPanel
        Inherits System.Windows.Forms.Panel
        Implements ISupportInitialize
        Public ReadOnly Property StateCommon As PaletteBack

        Public Sub New()
            StateCommon = New PaletteBack(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class KryptonBorderEdge
        Inherits Control

        Public Sub New()
            BackColor = SystemColors.ControlDark
        End Sub
    End Class

    Public Class KryptonTextBox
        Inherits TextBox
    End Class

    Public Class KryptonMaskedTextBox
        Inherits MaskedTextBox
    End Class

    Public Class KryptonListBox
        Inherits ListBox
    End Class

    Public Class KryptonComboBox
        Inherits ComboBox
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class KryptonNumericUpDown
        Inherits NumericUpDown
    End Class

    ''' <summary>Keeps the size the designer gives it.</summary>
    Public Class KryptonTrackBar
        Inherits TrackBar
        ''' <summary>
        ''' These style settings are only stored, so the standard TrackBar look stays. Krypton draws
        ''' the track bar itself in them.
        ''' </summary>
        Public Property BackStyle As PaletteBackStyle
        Public Property DrawBackground As Boolean
        Public Property PaletteMode As PaletteMode
        Public Property TrackBarSize As PaletteTrackBarSize

        Public Sub New()
            AutoSize = False
        End Sub
    End Class

    ''' <summary>Pops up a ContextMenuStrip built from its items, disposed once it has closed.</summary>
    Public Class KryptonContextMenu
        Inherits Component
        Public ReadOnly Property Items As New List(Of KryptonContextMenuItemBase)

        Public Sub Show(screenRect As Rectangle)
            Dim strip As New ContextMenuStrip
            For Each item As KryptonContextMenuItemBase In Items
                item.AddTo(strip.Items)
            Next
            ' Left undisposed, Mono's finalizer disposes the strip's controls at exit and crashes.
            ' Disposed after the click that closed it has been handled.
            AddHandler strip.Closed, Sub() strip.BeginInvoke(New MethodInvoker(AddressOf strip.Dispose))
            strip.Show(screenRect.Left, screenRect.Bottom)
        End Sub
    End Class

    Public MustInherit Class KryptonContextMenuItemBase
        Friend MustOverride Sub AddTo(items As ToolStripItemCollection)
    End Class

    Public Class KryptonContextMenuHeading
        Inherits KryptonContextMenuItemBase
        Public Property Text As String
        Public Property ExtraText As String

        Friend Overrides Sub AddTo(items As ToolStripItemCollection)
            ' Krypton draws a heading as a styled bar. Here it is a disabled menu item whose text
            ' is Text and ExtraText joined by a space, with outer spaces trimmed.
            items.Add(Trim(Text & " " & ExtraText)).Enabled = False
        End Sub
    End Class

    Public Class KryptonContextMenuSeparator
        Inherits KryptonContextMenuItemBase

        Friend Overrides Sub AddTo(items As ToolStripItemCollection)
            items.Add(New ToolStripSeparator)
        End Sub
    End Class

    Public Class KryptonContextMenuItems
        Inherits KryptonContextMenuItemBase
        Public ReadOnly Property Items As New List(Of KryptonContextMenuItemBase)

        Friend Overrides Sub AddTo(items As ToolStripItemCollection)
            For Each item As KryptonContextMenuItemBase In Me.Items
                item.AddTo(items)
            Next
        End Sub
    End Class

    Public Class KryptonContextMenuItem
        Inherits KryptonContextMenuItemBase
        Public Property Text As String
        Public Event Click As EventHandler

        Friend Overrides Sub AddTo(items As ToolStripItemCollection)
            items.Add(Text, Nothing, Sub(sender, e) RaiseEvent Click(Me, e))
        End Sub
    End Class

    ''' <summary>Offers the ImageList's images 0 to ImageIndexEnd, LineItems to a row.</summary>
    Public Class KryptonContextMenuImageSelect
        Inherits KryptonContextMenuItemBase
        Private _selectedIndex As Integer = -1
        Public Property ImageList As ImageList
        Public Property ImageIndexEnd As Integer
        Public Property LineItems As Integer
        Public Property Padding As Padding
        Public Event SelectedIndexChanged As EventHandler

        Public Property SelectedIndex As Integer
            Get
                Return _selectedIndex
            End Get
            Set(value As Integer)
                If value = _selectedIndex Then Return
                _selectedIndex = value
                RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Friend Overrides Sub AddTo(items As ToolStripItemCollection)
            Dim grid As New TableLayoutPanel With {.ColumnCount = LineItems, .AutoSize = True, .Padding = Padding}
            Dim host As New ToolStripControlHost(grid)
            For i As Integer = 0 To ImageIndexEnd
                Dim index As Integer = i
                Dim pick As New Button With {.Image = ImageList.Images(i), .Size = ImageList.ImageSize + New Size(8, 8),
                                             .FlatStyle = FlatStyle.Flat, .Margin = New Padding(0)}
                AddHandler pick.Click, Sub()
                                           host.Owner.Hide()
                                           SelectedIndex = index
                                       End Sub
                grid.Controls.Add(pick)
            Next
            host.Size = grid.PreferredSize
            items.Add(host)
        End Sub
    End Class

End Namespace
