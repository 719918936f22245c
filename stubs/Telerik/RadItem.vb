' Stand-in for the Telerik RadControls for WinForms (no registry here serves them): the items
' that gweb2008's ribbon holds, each shown through a real Windows Forms ToolStripItem.
Namespace Telerik.WinControls

    Public Enum RadAutoSizeMode
        FitToAvailableSize
        WrapAroundChildren
    End Enum

    ' Same values as ToolStripItemDisplayStyle, so one converts to the other.
    Public Enum DisplayStyle
        None
        Text
        Image
        ImageAndText
    End Enum

    ' The root element of a control: its BackColor is the control's own.
    Public Class RootRadElement
        Private ReadOnly owner As Control
        ''' <summary>
        ''' Both are only stored and never reach the owner control.
        ''' </summary>
        Public Property AccessibleDescription As String
        Public Property AutoSizeMode As RadAutoSizeMode

        Public Sub New(ByVal owner As Control)
            Me.owner = owner
        End Sub

        Public Property BackColor As Color
            Get
                Return owner.BackColor
            End Get
            Set(ByVal value As Color)
                owner.BackColor = value
            End Set
        End Property
    End Class

    Public Class RadItem
        Inherits Component

        Private _text As String = ""
        Private _enabled As Boolean = True
        Private _image As Image
        Private _displayStyle As DisplayStyle = DisplayStyle.ImageAndText
        Private _relation As TextImageRelation = TextImageRelation.ImageBeforeText
        Private _textAlignment As ContentAlignment = ContentAlignment.MiddleLeft
        Private _alignment As ContentAlignment = ContentAlignment.MiddleLeft
        Private _padding As Padding = Padding.Empty
        Private _margin As Padding = New Padding(1)
        Protected Friend View As ToolStripItem

        ''' <summary>
        ''' These six are only stored and never passed to the view, so size limits, style class,
        ''' focus and stacking order change nothing shown.
        ''' </summary>
        Public Property AccessibleDescription As String
        Public Property CanFocus As Boolean
        Public Property [Class] As String
        Public Property MaxSize As Size
        Public Property MinSize As Size
        Public Property ZIndex As Integer

        Public Event Click As EventHandler

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(ByVal value As String)
                _text = value
                Sync()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(ByVal value As Boolean)
                _enabled = value
                Sync()
            End Set
        End Property

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(ByVal value As Image)
                _image = value
                Sync()
            End Set
        End Property

        Public Property DisplayStyle As DisplayStyle
            Get
                Return _displayStyle
            End Get
            Set(ByVal value As DisplayStyle)
                _displayStyle = value
                Sync()
            End Set
        End Property

        Public Property TextImageRelation As TextImageRelation
            Get
                Return _relation
            End Get
            Set(ByVal value As TextImageRelation)
                _relation = value
                Sync()
            End Set
        End Property

        Public Property TextAlignment As ContentAlignment
            Get
                Return _textAlignment
            End Get
            Set(ByVal value As ContentAlignment)
                _textAlignment = value
                Sync()
            End Set
        End Property

        ' A right-hand alignment puts the item at the right end of its strip.
        Public Property Alignment As ContentAlignment
            Get
                Return _alignment
            End Get
            Set(ByVal value As ContentAlignment)
                _alignment = value
                Sync()
            End Set
        End Property

        Public Property Padding As Padding
            Get
                Return _padding
            End Get
            Set(ByVal value As Padding)
                _padding = value
                Sync()
            End Set
        End Property

        Public Property Margin As Padding
            Get
                Return _margin
            End Get
            Set(ByVal value As Padding)
                _margin = value
                Sync()
            End Set
        End Property

        ' Raises Click as a click on the item does; a disabled item ignores it.
        Public Sub PerformClick()
            If Enabled Then RaiseEvent Click(Me, EventArgs.Empty)
        End Sub

        ' Shows the item through a ToolStripItem, which follows every later change.
        Friend Function Show(ByVal item As ToolStripItem) As ToolStripItem
            View = item
            AddHandler item.Click, Sub(s, e) PerformClick()
            Sync()
            Return item
        End Function

        Protected Overridable Sub Sync()
            If View Is Nothing Then Return
            View.Text = _text
            ' The tooltip is always the item's text here, because this stub has no separate
            ' tooltip text as Telerik's items do.
            View.ToolTipText = _text
            View.Enabled = _enabled
            View.Image = _image
            View.DisplayStyle = CType(_displayStyle, ToolStripItemDisplayStyle)
            View.TextImageRelation = _relation
            View.TextAlign = _textAlignment
            View.Padding = _padding
            View.Margin = _margin
            Dim right As Boolean = _alignment = ContentAlignment.TopRight OrElse _alignment = ContentAlignment.MiddleRight OrElse _alignment = ContentAlignment.BottomRight
            View.Alignment = If(right, ToolStripItemAlignment.Right, ToolStripItemAlignment.Left)
        End Sub
    End Class

    Namespace Enumerations
        Public Enum ToggleState
            Off
            [On]
            Indeterminate
        End Enum
    End Namespace
End Namespace

Namespace Telerik.WinControls.UI

    Public Class RadButtonElement
        Inherits RadItem
    End Class

    Public Class RadMenuItem
        Inherits RadItem

        Private _toggle As Enumerations.ToggleState
        ''' <summary>
        ''' These three are only stored, so descriptions, a two-column drop-down and main-menu
        ''' styling are not shown.
        ''' </summary>
        Public Property DescriptionText As String
        Public Property HasTwoColumnDropDown As Boolean
        Public Property IsMainMenuItem As Boolean

        Public Property ToggleState As Enumerations.ToggleState
            Get
                Return _toggle
            End Get
            Set(ByVal value As Enumerations.ToggleState)
                _toggle = value
                Sync()
            End Set
        End Property

        Protected Overrides Sub Sync()
            MyBase.Sync()
            Dim menu As ToolStripMenuItem = TryCast(View, ToolStripMenuItem)
            If menu IsNot Nothing Then menu.CheckState = CType(_toggle, CheckState)
        End Sub
    End Class

    ' The tab of a command tab: its text is the TabPage's, its ContentPanel holds the chunks.
    Public Class TabItem
        Inherits RadItem

        Friend Page As New TabPage()
        Public ReadOnly Property ContentPanel As Panel = New FlowLayoutPanel() With {.Dock = DockStyle.Fill, .WrapContents = False}
        Public Property IsSelected As Boolean

        Protected Overrides Sub Sync()
            ' Only the text reaches the TabPage here; the tab's image, enabled state, padding and
            ' alignment are never applied.
            Page.Text = Text
        End Sub
    End Class

    ' A titled group of items on a command tab.
    Public Class RadRibbonBarChunk
        Inherits RadItem

        Friend Box As New GroupBox() With {.AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink}
        Public ReadOnly Property Items As New List(Of RadItem)
        Public Property Orientation As Orientation

        Protected Overrides Sub Sync()
            ' Only the text reaches the GroupBox as its title; the chunk's image, enabled state
            ' and other item settings are not applied.
            Box.Text = Text
        End Sub
    End Class

    Public Class RadRibbonBarCommandTab
        Public ReadOnly Property Items As New List(Of RadItem)
        Public Property Tab As TabItem
    End Class
End Namespace
