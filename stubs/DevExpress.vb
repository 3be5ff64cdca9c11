' Stand-in for the DevExpress tab control and progress bar, which no registry serves here.
' Written from Form1's callers: a TabControl of XtraTabPage pages whose SelectedPageChanged
' is raised on every change of page, and a ProgressBar whose Text is its position.
' The look-and-feel settings the designer sets are kept and not drawn.
Imports System.ComponentModel

Namespace DevExpress.Utils

    ''' <summary>
    ''' This stub defines only True. DevExpress's DefaultBoolean also has False and Default.
    ''' </summary>
    Public Enum DefaultBoolean
        [True]
    End Enum

    Public Enum ToolTipIconType
        None
    End Enum

    Public Class LookAndFeelSettings
        Public Property SkinName As String
        Public Property UseDefaultLookAndFeel As Boolean
    End Class

End Namespace

Namespace DevExpress.XtraTab

    ''' <summary>
    ''' This stub defines only Left. DevExpress also offers Top, Bottom and Right.
    ''' </summary>
    Public Enum TabHeaderLocation
        Left
    End Enum

    Public Enum TabOrientation
        Horizontal
    End Enum

    Public Class TabPageChangedEventArgs
        Inherits EventArgs
    End Class

    Public Class XtraTabPage
        Inherits TabPage

        Private pageImage As Image

        Public Property PageEnabled As Boolean = True
        Public Property TooltipIconType As Utils.ToolTipIconType

        ' The image shows on the page's tab through the control's image list.
        Public Property Image As Image
            Get
                Return pageImage
            End Get
            Set(ByVal newImage As Image)
                pageImage = newImage
                Dim owner As XtraTabControl = TryCast(Parent, XtraTabControl)
                If owner IsNot Nothing Then owner.ShowImage(Me)
            End Set
        End Property
    End Class

    Public Class XtraTabPageCollection
        Inherits TabControl.TabPageCollection

        Public Sub New(ByVal owner As XtraTabControl)
            MyBase.New(owner)
        End Sub

        Default Public Shadows ReadOnly Property Item(ByVal index As Integer) As XtraTabPage
            Get
                Return MyBase.Item(index)
            End Get
        End Property
    End Class

    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        Public Event SelectedPageChanged(ByVal sender As Object, ByVal e As TabPageChangedEventArgs)

        Public Sub New()
            TabPages = New XtraTabPageCollection(Me)
        End Sub

        Public Shadows ReadOnly Property TabPages As XtraTabPageCollection
        Public ReadOnly Property LookAndFeel As New Utils.LookAndFeelSettings
        Public Property PaintStyleName As String
        ''' <summary>
        ''' These header settings are only stored and never reach the base TabControl. MultiLine
        ''' shadows its Multiline, so the tabs are not moved or wrapped as DevExpress does with
        ''' them.
        ''' </summary>
        Public Property HeaderLocation As TabHeaderLocation
        Public Property HeaderOrientation As TabOrientation
        Public Property HeaderAutoFill As Utils.DefaultBoolean
        Public Shadows Property MultiLine As Utils.DefaultBoolean

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return SelectedTab
            End Get
            Set(ByVal page As XtraTabPage)
                SelectedTabPageIndex = TabPages.IndexOf(page)
            End Set
        End Property

        ' An index outside the pages leaves the selection as it is.
        Public Property SelectedTabPageIndex As Integer
            Get
                Return SelectedIndex
            End Get
            Set(ByVal index As Integer)
                If index >= 0 And index < TabCount Then SelectedIndex = index
            End Set
        End Property

        Friend Sub ShowImage(ByVal page As XtraTabPage)
            If ImageList Is Nothing Then ImageList = New ImageList With {.ColorDepth = ColorDepth.Depth32Bit, .ImageSize = page.Image.Size}
            ImageList.Images.Add(page.Image)
            page.ImageIndex = ImageList.Images.Count - 1
        End Sub

        ' A page whose PageEnabled is False can't be entered.
        Protected Overrides Sub OnSelecting(ByVal e As TabControlCancelEventArgs)
            If e.TabPage IsNot Nothing AndAlso Not CType(e.TabPage, XtraTabPage).PageEnabled Then e.Cancel = True
            MyBase.OnSelecting(e)
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            RaiseEvent SelectedPageChanged(Me, New TabPageChangedEventArgs())
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors

    Public Class ProgressBarProperties
        Implements ISupportInitialize

        Public ReadOnly Property LookAndFeel As New Utils.LookAndFeelSettings

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' Text and EditValue are the bar's position, 0 to 100.
    Public Class ProgressBarControl
        Inherits ProgressBar

        Public ReadOnly Property Properties As New ProgressBarProperties

        Public Overrides Property Text As String
            Get
                Return CStr(Value)
            End Get
            Set(ByVal position As String)
                Value = CInt(position)
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return Value
            End Get
            Set(ByVal position As Object)
                Value = CInt(position)
            End Set
        End Property
    End Class

End Namespace
