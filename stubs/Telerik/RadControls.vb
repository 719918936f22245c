' Stand-in for the Telerik RadControls for WinForms (no registry here serves them): the ribbon,
' the button and the check box that gweb2008's forms use, built on real Windows Forms controls.
Namespace Telerik.WinControls.UI

    ' The look that each theme name gives a control and all it holds.
    Friend Module Themes
        ''' <summary>
        ''' Each theme here is only a fixed back and fore colour painted down the whole control
        ''' tree. A name outside these three leaves the colours untouched, whereas Telerik applies a
        ''' full theme of element styles.
        ''' </summary>
        Friend Sub Apply(ByVal target As Control, ByVal themeName As String)
            Dim back As Color, fore As Color = Color.Black
            Select Case themeName
                Case "ControlDefault"
                    back = Color.FromArgb(191, 219, 254)
                Case "Office2007Black"
                    back = Color.FromArgb(64, 64, 64)
                    fore = Color.White
                Case "Office2007Silver"
                    back = Color.FromArgb(208, 212, 221)
                Case Else
                    Return
            End Select
            target.BackColor = back
            target.ForeColor = fore
            For Each child As Control In target.Controls
                Apply(child, themeName)
            Next
        End Sub
    End Module

    ' The ribbon: a strip with the start menu, the quick-access items and the About and Exit
    ' buttons, over one TabPage a command tab, each chunk a GroupBox of buttons.
    Public Class RadRibbonBar
        Inherits UserControl
        Implements ISupportInitialize

        Private _themeName As String = ""
        Private ReadOnly strip As New ToolStrip() With {.GripStyle = ToolStripGripStyle.Hidden, .RenderMode = ToolStripRenderMode.System}
        Private ReadOnly tabs As New TabControl() With {.Dock = DockStyle.Fill}
        Private ReadOnly startButton As New ToolStripDropDownButton() With {.DisplayStyle = ToolStripItemDisplayStyle.Image}

        ''' <summary>
        ''' These five are only stored and nothing reads them, so they change nothing shown, unlike
        ''' the Telerik ribbon, where they control its caption buttons, key tips and the toolbar's
        ''' position.
        ''' </summary>
        Public Property CloseButton As Boolean
        Public Property MaximizeButton As Boolean
        Public Property MinimizeButton As Boolean
        Public Property EnableKeyMap As Boolean
        Public Property QuickAccessToolbarBelowRibbon As Boolean
        Public ReadOnly Property CommandTabs As New List(Of RadRibbonBarCommandTab)
        Public ReadOnly Property QuickAccessToolBarItems As New List(Of RadItem)
        Public ReadOnly Property StartMenuItems As New List(Of RadItem)
        Public ReadOnly Property StartMenuRightColumnItems As New List(Of RadItem)
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ExitButton As New RadButtonElement()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property OptionsButton As New RadButtonElement()
        Public ReadOnly Property RootElement As RootRadElement

        Public Sub New()
            RootElement = New RootRadElement(Me)
            Controls.Add(tabs)
            Controls.Add(strip)
        End Sub

        Public Property StartButtonImage As Image
            Get
                Return startButton.Image
            End Get
            Set(ByVal value As Image)
                startButton.Image = value
            End Set
        End Property

        Public Property ThemeName As String
            Get
                Return _themeName
            End Get
            Set(ByVal value As String)
                _themeName = value
                Themes.Apply(Me, value)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ' Builds the views of every item that the designer added.
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ' Views are built once, at this point, so items added to these lists after EndInit
            ' never appear, whereas the Telerik ribbon shows items added at any time.
            strip.Items.Add(startButton)
            For Each item As RadItem In StartMenuItems
                startButton.DropDownItems.Add(item.Show(New ToolStripMenuItem()))
            Next
            startButton.DropDownItems.Add(New ToolStripSeparator())
            For Each item As RadItem In StartMenuRightColumnItems
                startButton.DropDownItems.Add(item.Show(New ToolStripMenuItem()))
            Next
            For Each item As RadItem In QuickAccessToolBarItems
                strip.Items.Add(item.Show(New ToolStripButton()))
            Next
            strip.Items.Add(ExitButton.Show(New ToolStripButton()))
            strip.Items.Add(OptionsButton.Show(New ToolStripButton()))
            For Each commandTab As RadRibbonBarCommandTab In CommandTabs
                Dim page As TabPage = commandTab.Tab.Page
                page.Controls.Add(commandTab.Tab.ContentPanel)
                For Each chunk As RadRibbonBarChunk In commandTab.Items
                    Dim buttons As New ToolStrip() With {.Dock = DockStyle.None, .Location = New Point(3, 16), .GripStyle = ToolStripGripStyle.Hidden, .RenderMode = ToolStripRenderMode.System, .AutoSize = True}
                    If chunk.Orientation = Orientation.Vertical Then
                        buttons.LayoutStyle = ToolStripLayoutStyle.Table
                        CType(buttons.LayoutSettings, TableLayoutSettings).ColumnCount = 2
                    End If
                    For Each item As RadItem In chunk.Items
                        buttons.Items.Add(item.Show(New ToolStripButton()))
                    Next
                    chunk.Box.Controls.Add(buttons)
                    commandTab.Tab.ContentPanel.Controls.Add(chunk.Box)
                Next
                tabs.TabPages.Add(page)
                If commandTab.Tab.IsSelected Then tabs.SelectedTab = page
            Next
            Themes.Apply(Me, _themeName)
        End Sub
    End Class

    ' A button whose look follows ThemeName.
    Public Class RadButton
        Inherits Button
        Implements ISupportInitialize

        Private _themeName As String = ""
        ''' <summary>
        ''' DisplayStyle is only stored; the button draws its text and image as a plain Windows
        ''' Forms Button would.
        ''' </summary>
        Public Property DisplayStyle As DisplayStyle
        Public ReadOnly Property RootElement As RootRadElement

        Public Sub New()
            RootElement = New RootRadElement(Me)
        End Sub

        Public Property ImageAlignment As ContentAlignment
            Get
                Return ImageAlign
            End Get
            Set(ByVal value As ContentAlignment)
                ImageAlign = value
            End Set
        End Property

        Public Property TextAlignment As ContentAlignment
            Get
                Return TextAlign
            End Get
            Set(ByVal value As ContentAlignment)
                TextAlign = value
            End Set
        End Property

        Public Property ThemeName As String
            Get
                Return _themeName
            End Get
            Set(ByVal value As String)
                _themeName = value
                Themes.Apply(Me, value)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' A check box whose IsChecked is its checked state.
    Public Class RadCheckBox
        Inherits CheckBox
        Implements ISupportInitialize

        ''' <summary>
        ''' DisplayStyle is only stored and does not change how the check box is drawn.
        ''' </summary>
        Public Property DisplayStyle As DisplayStyle
        Public ReadOnly Property RootElement As RootRadElement

        Public Sub New()
            RootElement = New RootRadElement(Me)
        End Sub

        Public Property IsChecked As Boolean
            Get
                Return Checked
            End Get
            Set(ByVal value As Boolean)
                Checked = value
            End Set
        End Property

        Public Property ToggleState As Enumerations.ToggleState
            Get
                Return CType(CheckState, Enumerations.ToggleState)
            End Get
            Set(ByVal value As Enumerations.ToggleState)
                CheckState = CType(value, CheckState)
            End Set
        End Property

        Public Property CheckAligment As ContentAlignment
            Get
                Return CheckAlign
            End Get
            Set(ByVal value As ContentAlignment)
                CheckAlign = value
            End Set
        End Property

        Public Property ImageAlignment As ContentAlignment
            Get
                Return ImageAlign
            End Get
            Set(ByVal value As ContentAlignment)
                ImageAlign = value
            End Set
        End Property

        Public Property TextAlignment As ContentAlignment
            Get
                Return TextAlign
            End Get
            Set(ByVal value As ContentAlignment)
                TextAlign = value
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
