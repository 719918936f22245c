<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim RadRibbonBarCommandTab1 As Telerik.WinControls.UI.RadRibbonBarCommandTab = New Telerik.WinControls.UI.RadRibbonBarCommandTab
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ribNAV = New Telerik.WinControls.UI.RadRibbonBarChunk
        Me.btnBCK = New Telerik.WinControls.UI.RadButtonElement
        Me.btnFW = New Telerik.WinControls.UI.RadButtonElement
        Me.btnRF = New Telerik.WinControls.UI.RadButtonElement
        Me.btnSTP = New Telerik.WinControls.UI.RadButtonElement
        Me.btnHME = New Telerik.WinControls.UI.RadButtonElement
        Me.ribSTS = New Telerik.WinControls.UI.RadRibbonBarChunk
        Me.RadButtonElement9 = New Telerik.WinControls.UI.RadButtonElement
        Me.RadButtonElement10 = New Telerik.WinControls.UI.RadButtonElement
        Me.RadButtonElement11 = New Telerik.WinControls.UI.RadButtonElement
        Me.RadButtonElement12 = New Telerik.WinControls.UI.RadButtonElement
        Me.ribCUST = New Telerik.WinControls.UI.RadRibbonBarChunk
        Me.btnVS = New Telerik.WinControls.UI.RadButtonElement
        Me.btnHMEconfig = New Telerik.WinControls.UI.RadButtonElement
        Me.btnLNG = New Telerik.WinControls.UI.RadButtonElement
        Me.ribHLP = New Telerik.WinControls.UI.RadRibbonBarChunk
        Me.btnDOC = New Telerik.WinControls.UI.RadButtonElement
        Me.btnUPD = New Telerik.WinControls.UI.RadButtonElement
        Me.tab = New Telerik.WinControls.UI.TabItem
        Me.RibbonBar = New Telerik.WinControls.UI.RadRibbonBar
        Me.RadButtonElement1 = New Telerik.WinControls.UI.RadButtonElement
        Me.RadButtonElement2 = New Telerik.WinControls.UI.RadButtonElement
        Me.Open1 = New Telerik.WinControls.UI.RadMenuItem
        Me.print = New Telerik.WinControls.UI.RadMenuItem
        Me.RadMenuItem1 = New Telerik.WinControls.UI.RadMenuItem
        Me.save1 = New Telerik.WinControls.UI.RadMenuItem
        Me.ie = New Telerik.WinControls.UI.RadMenuItem
        Me.statusstrip = New System.Windows.Forms.StatusStrip
        Me.status = New System.Windows.Forms.ToolStripStatusLabel
        Me.progressbar = New System.Windows.Forms.ToolStripProgressBar
        Me.RadRibbonBarChunk2 = New Telerik.WinControls.UI.RadRibbonBarChunk
        Me.RadButtonElement8 = New Telerik.WinControls.UI.RadButtonElement
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer
        Me.mainweb = New System.Windows.Forms.WebBrowser
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.txtURL = New System.Windows.Forms.ToolStripTextBox
        Me.btnGO = New System.Windows.Forms.ToolStripButton
        Me.btnSRC = New System.Windows.Forms.ToolStripButton
        Me.open = New System.Windows.Forms.OpenFileDialog
        Me.gwtray = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.traymenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.showgw = New System.Windows.Forms.ToolStripMenuItem
        Me.ieproc = New System.Diagnostics.Process
        CType(Me.RibbonBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.statusstrip.SuspendLayout()
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.traymenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'ribNAV
        '
        Me.ribNAV.AccessibleDescription = ""
        Me.ribNAV.Items.AddRange(New Telerik.WinControls.RadItem() {Me.btnBCK, Me.btnFW, Me.btnRF, Me.btnSTP, Me.btnHME})
        Me.ribNAV.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.ribNAV.Text = "Navegação"
        '
        'btnBCK
        '
        Me.btnBCK.AccessibleDescription = ""
        Me.btnBCK.CanFocus = True
        Me.btnBCK.Class = "RibbonBarButtonElement"
        Me.btnBCK.Enabled = False
        Me.btnBCK.Image = CType(resources.GetObject("btnBCK.Image"), System.Drawing.Image)
        Me.btnBCK.Text = "Retroceder"
        Me.btnBCK.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnBCK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnFW
        '
        Me.btnFW.AccessibleDescription = ""
        Me.btnFW.CanFocus = True
        Me.btnFW.Class = "RibbonBarButtonElement"
        Me.btnFW.Enabled = False
        Me.btnFW.Image = CType(resources.GetObject("btnFW.Image"), System.Drawing.Image)
        Me.btnFW.Text = "Avançar"
        Me.btnFW.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnRF
        '
        Me.btnRF.AccessibleDescription = ""
        Me.btnRF.CanFocus = True
        Me.btnRF.Class = "RibbonBarButtonElement"
        Me.btnRF.Image = CType(resources.GetObject("btnRF.Image"), System.Drawing.Image)
        Me.btnRF.Text = "Actualizar"
        Me.btnRF.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnSTP
        '
        Me.btnSTP.AccessibleDescription = ""
        Me.btnSTP.CanFocus = True
        Me.btnSTP.Class = "RibbonBarButtonElement"
        Me.btnSTP.Image = CType(resources.GetObject("btnSTP.Image"), System.Drawing.Image)
        Me.btnSTP.Text = "Parar"
        Me.btnSTP.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnHME
        '
        Me.btnHME.AccessibleDescription = ""
        Me.btnHME.CanFocus = True
        Me.btnHME.Class = "RibbonBarButtonElement"
        Me.btnHME.Image = CType(resources.GetObject("btnHME.Image"), System.Drawing.Image)
        Me.btnHME.Text = "Home Page"
        Me.btnHME.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnHME.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ribSTS
        '
        Me.ribSTS.AccessibleDescription = ""
        Me.ribSTS.Items.AddRange(New Telerik.WinControls.RadItem() {Me.RadButtonElement9, Me.RadButtonElement10, Me.RadButtonElement11, Me.RadButtonElement12})
        Me.ribSTS.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.ribSTS.Text = "Sites de Interesse"
        '
        'RadButtonElement9
        '
        Me.RadButtonElement9.AccessibleDescription = ""
        Me.RadButtonElement9.CanFocus = True
        Me.RadButtonElement9.Class = "RibbonBarButtonElement"
        Me.RadButtonElement9.Text = "Artemis Explorer"
        '
        'RadButtonElement10
        '
        Me.RadButtonElement10.AccessibleDescription = ""
        Me.RadButtonElement10.CanFocus = True
        Me.RadButtonElement10.Class = "RibbonBarButtonElement"
        Me.RadButtonElement10.Text = "YouTube"
        '
        'RadButtonElement11
        '
        Me.RadButtonElement11.AccessibleDescription = ""
        Me.RadButtonElement11.CanFocus = True
        Me.RadButtonElement11.Class = "RibbonBarButtonElement"
        Me.RadButtonElement11.Text = "InfoNOW"
        '
        'RadButtonElement12
        '
        Me.RadButtonElement12.AccessibleDescription = ""
        Me.RadButtonElement12.CanFocus = True
        Me.RadButtonElement12.Class = "RibbonBarButtonElement"
        Me.RadButtonElement12.Text = "GMail"
        '
        'ribCUST
        '
        Me.ribCUST.AccessibleDescription = ""
        Me.ribCUST.Items.AddRange(New Telerik.WinControls.RadItem() {Me.btnVS, Me.btnHMEconfig, Me.btnLNG})
        Me.ribCUST.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.ribCUST.Text = "Personalização"
        '
        'btnVS
        '
        Me.btnVS.AccessibleDescription = ""
        Me.btnVS.CanFocus = True
        Me.btnVS.Class = "RibbonBarButtonElement"
        Me.btnVS.Image = CType(resources.GetObject("btnVS.Image"), System.Drawing.Image)
        Me.btnVS.Text = "Estilo Visual"
        Me.btnVS.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnHMEconfig
        '
        Me.btnHMEconfig.AccessibleDescription = ""
        Me.btnHMEconfig.CanFocus = True
        Me.btnHMEconfig.Class = "RibbonBarButtonElement"
        Me.btnHMEconfig.Image = CType(resources.GetObject("btnHMEconfig.Image"), System.Drawing.Image)
        Me.btnHMEconfig.Text = "Home Page"
        Me.btnHMEconfig.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnLNG
        '
        Me.btnLNG.AccessibleDescription = ""
        Me.btnLNG.CanFocus = True
        Me.btnLNG.Class = "RibbonBarButtonElement"
        Me.btnLNG.Image = CType(resources.GetObject("btnLNG.Image"), System.Drawing.Image)
        Me.btnLNG.Text = "Idioma"
        Me.btnLNG.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ribHLP
        '
        Me.ribHLP.AccessibleDescription = ""
        Me.ribHLP.Items.AddRange(New Telerik.WinControls.RadItem() {Me.btnDOC, Me.btnUPD})
        Me.ribHLP.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.ribHLP.Text = "Recursos"
        '
        'btnDOC
        '
        Me.btnDOC.AccessibleDescription = ""
        Me.btnDOC.CanFocus = True
        Me.btnDOC.Class = "RibbonBarButtonElement"
        Me.btnDOC.Image = CType(resources.GetObject("btnDOC.Image"), System.Drawing.Image)
        Me.btnDOC.Text = "G-Web Toolbar"
        Me.btnDOC.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnUPD
        '
        Me.btnUPD.AccessibleDescription = ""
        Me.btnUPD.CanFocus = True
        Me.btnUPD.Class = "RibbonBarButtonElement"
        Me.btnUPD.Image = CType(resources.GetObject("btnUPD.Image"), System.Drawing.Image)
        Me.btnUPD.Text = "Verificar Actualizações"
        Me.btnUPD.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tab
        '
        Me.tab.AccessibleDescription = ""
        Me.tab.CanFocus = True
        Me.tab.Class = "TabItem"
        Me.tab.ContentPanel.BackColor = System.Drawing.Color.Transparent
        Me.tab.ContentPanel.Location = New System.Drawing.Point(0, 0)
        Me.tab.ContentPanel.Name = ""
        Me.tab.ContentPanel.TabIndex = 0
        Me.tab.IsSelected = True
        Me.tab.Text = "Início"
        '
        'RibbonBar
        '
        Me.RibbonBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.RibbonBar.CloseButton = False
        Me.RibbonBar.CommandTabs.AddRange(New Telerik.WinControls.UI.RadRibbonBarCommandTab() {RadRibbonBarCommandTab1})
        RadRibbonBarCommandTab1.Items.AddRange(New Telerik.WinControls.RadItem() {Me.ribNAV, Me.ribSTS, Me.ribCUST, Me.ribHLP})
        RadRibbonBarCommandTab1.Tab = Me.tab
        Me.RibbonBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.RibbonBar.EnableKeyMap = True
        '
        '
        '
        Me.RibbonBar.ExitButton.AccessibleDescription = ""
        Me.RibbonBar.ExitButton.Alignment = System.Drawing.ContentAlignment.TopRight
        Me.RibbonBar.ExitButton.CanFocus = True
        Me.RibbonBar.ExitButton.Margin = New System.Windows.Forms.Padding(3)
        Me.RibbonBar.ExitButton.Padding = New System.Windows.Forms.Padding(3)
        Me.RibbonBar.ExitButton.Text = "Sair"
        Me.RibbonBar.ExitButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.RibbonBar.ExitButton.ZIndex = 2
        Me.RibbonBar.Location = New System.Drawing.Point(0, 0)
        Me.RibbonBar.MaximizeButton = False
        Me.RibbonBar.MinimizeButton = False
        Me.RibbonBar.Name = "RibbonBar"
        '
        '
        '
        Me.RibbonBar.OptionsButton.AccessibleDescription = ""
        Me.RibbonBar.OptionsButton.Alignment = System.Drawing.ContentAlignment.TopRight
        Me.RibbonBar.OptionsButton.CanFocus = True
        Me.RibbonBar.OptionsButton.Margin = New System.Windows.Forms.Padding(3)
        Me.RibbonBar.OptionsButton.Padding = New System.Windows.Forms.Padding(3)
        Me.RibbonBar.OptionsButton.Text = "Sobre o G-Web 2008"
        Me.RibbonBar.OptionsButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.RibbonBar.OptionsButton.ZIndex = 2
        Me.RibbonBar.QuickAccessToolbarBelowRibbon = False
        Me.RibbonBar.QuickAccessToolBarItems.AddRange(New Telerik.WinControls.RadItem() {Me.RadButtonElement1, Me.RadButtonElement2})
        '
        '
        '
        Me.RibbonBar.RootElement.AccessibleDescription = ""
        Me.RibbonBar.RootElement.AutoSizeMode = Telerik.WinControls.RadAutoSizeMode.WrapAroundChildren
        Me.RibbonBar.RootElement.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.RibbonBar.Size = New System.Drawing.Size(883, 144)
        Me.RibbonBar.StartButtonImage = CType(resources.GetObject("RibbonBar.StartButtonImage"), System.Drawing.Image)
        Me.RibbonBar.StartMenuItems.AddRange(New Telerik.WinControls.RadItem() {Me.Open1, Me.print, Me.RadMenuItem1})
        Me.RibbonBar.StartMenuRightColumnItems.AddRange(New Telerik.WinControls.RadItem() {Me.save1, Me.ie})
        Me.RibbonBar.TabIndex = 0
        Me.RibbonBar.ThemeName = "Office2007Silver"
        '
        'RadButtonElement1
        '
        Me.RadButtonElement1.AccessibleDescription = ""
        Me.RadButtonElement1.CanFocus = True
        Me.RadButtonElement1.DisplayStyle = Telerik.WinControls.DisplayStyle.Image
        Me.RadButtonElement1.Image = CType(resources.GetObject("RadButtonElement1.Image"), System.Drawing.Image)
        Me.RadButtonElement1.MaxSize = New System.Drawing.Size(0, 18)
        Me.RadButtonElement1.Padding = New System.Windows.Forms.Padding(2, 1, 2, 2)
        Me.RadButtonElement1.Text = "Abrir"
        Me.RadButtonElement1.ZIndex = 2
        '
        'RadButtonElement2
        '
        Me.RadButtonElement2.AccessibleDescription = ""
        Me.RadButtonElement2.CanFocus = True
        Me.RadButtonElement2.DisplayStyle = Telerik.WinControls.DisplayStyle.Image
        Me.RadButtonElement2.Image = CType(resources.GetObject("RadButtonElement2.Image"), System.Drawing.Image)
        Me.RadButtonElement2.MaxSize = New System.Drawing.Size(0, 18)
        Me.RadButtonElement2.Padding = New System.Windows.Forms.Padding(2, 1, 2, 2)
        Me.RadButtonElement2.Text = "Guardar"
        Me.RadButtonElement2.ZIndex = 1
        '
        'Open1
        '
        Me.Open1.AccessibleDescription = ""
        Me.Open1.Class = "RadMenuItem"
        Me.Open1.DescriptionText = ""
        Me.Open1.HasTwoColumnDropDown = False
        Me.Open1.Image = CType(resources.GetObject("Open1.Image"), System.Drawing.Image)
        Me.Open1.IsMainMenuItem = False
        Me.Open1.Text = "Abrir"
        Me.Open1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Open1.ToggleState = Telerik.WinControls.Enumerations.ToggleState.Off
        '
        'print
        '
        Me.print.AccessibleDescription = ""
        Me.print.Class = "RadMenuItem"
        Me.print.DescriptionText = ""
        Me.print.HasTwoColumnDropDown = False
        Me.print.Image = CType(resources.GetObject("print.Image"), System.Drawing.Image)
        Me.print.IsMainMenuItem = False
        Me.print.Text = "Imprimir"
        Me.print.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.print.ToggleState = Telerik.WinControls.Enumerations.ToggleState.Off
        '
        'RadMenuItem1
        '
        Me.RadMenuItem1.AccessibleDescription = ""
        Me.RadMenuItem1.Class = "RadMenuItem"
        Me.RadMenuItem1.DescriptionText = ""
        Me.RadMenuItem1.HasTwoColumnDropDown = False
        Me.RadMenuItem1.Image = CType(resources.GetObject("RadMenuItem1.Image"), System.Drawing.Image)
        Me.RadMenuItem1.IsMainMenuItem = False
        Me.RadMenuItem1.Text = "Configurar Página"
        Me.RadMenuItem1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.RadMenuItem1.ToggleState = Telerik.WinControls.Enumerations.ToggleState.Off
        '
        'save1
        '
        Me.save1.AccessibleDescription = ""
        Me.save1.Class = "RadMenuItem"
        Me.save1.DescriptionText = ""
        Me.save1.HasTwoColumnDropDown = False
        Me.save1.Image = CType(resources.GetObject("save1.Image"), System.Drawing.Image)
        Me.save1.IsMainMenuItem = False
        Me.save1.Text = "Guardar"
        Me.save1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.save1.ToggleState = Telerik.WinControls.Enumerations.ToggleState.Off
        '
        'ie
        '
        Me.ie.AccessibleDescription = ""
        Me.ie.Class = "RadMenuItem"
        Me.ie.DescriptionText = ""
        Me.ie.HasTwoColumnDropDown = False
        Me.ie.Image = CType(resources.GetObject("ie.Image"), System.Drawing.Image)
        Me.ie.IsMainMenuItem = False
        Me.ie.Text = "Abrir o Internet Explorer"
        Me.ie.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ie.ToggleState = Telerik.WinControls.Enumerations.ToggleState.Off
        '
        'statusstrip
        '
        Me.statusstrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.status, Me.progressbar})
        Me.statusstrip.Location = New System.Drawing.Point(0, 696)
        Me.statusstrip.Name = "statusstrip"
        Me.statusstrip.Size = New System.Drawing.Size(883, 22)
        Me.statusstrip.TabIndex = 1
        Me.statusstrip.Text = "statusstrip"
        '
        'status
        '
        Me.status.Image = CType(resources.GetObject("status.Image"), System.Drawing.Image)
        Me.status.Name = "status"
        Me.status.Size = New System.Drawing.Size(261, 17)
        Me.status.Text = "O G-Web 2008 foi inicializado correctamente."
        '
        'progressbar
        '
        Me.progressbar.Name = "progressbar"
        Me.progressbar.Size = New System.Drawing.Size(100, 16)
        '
        'RadRibbonBarChunk2
        '
        Me.RadRibbonBarChunk2.AccessibleDescription = ""
        Me.RadRibbonBarChunk2.Margin = New System.Windows.Forms.Padding(0)
        Me.RadRibbonBarChunk2.MaxSize = New System.Drawing.Size(0, 0)
        Me.RadRibbonBarChunk2.MinSize = New System.Drawing.Size(0, 0)
        Me.RadRibbonBarChunk2.Orientation = System.Windows.Forms.Orientation.Vertical
        '
        'RadButtonElement8
        '
        Me.RadButtonElement8.AccessibleDescription = ""
        Me.RadButtonElement8.CanFocus = True
        Me.RadButtonElement8.DisplayStyle = Telerik.WinControls.DisplayStyle.Text
        '
        'ToolStripContainer1
        '
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.mainweb)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(883, 527)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 144)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.Size = New System.Drawing.Size(883, 552)
        Me.ToolStripContainer1.TabIndex = 2
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        '
        'ToolStripContainer1.TopToolStripPanel
        '
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.ToolStrip1)
        '
        'mainweb
        '
        Me.mainweb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mainweb.Location = New System.Drawing.Point(0, 0)
        Me.mainweb.MinimumSize = New System.Drawing.Size(20, 20)
        Me.mainweb.Name = "mainweb"
        Me.mainweb.Size = New System.Drawing.Size(883, 527)
        Me.mainweb.TabIndex = 0
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.txtURL, Me.btnGO, Me.btnSRC})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(862, 25)
        Me.ToolStrip1.TabIndex = 0
        '
        'txtURL
        '
        Me.txtURL.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtURL.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.AllUrl
        Me.txtURL.Name = "txtURL"
        ' Mono gives the hosted text box no width of its own, and a click on it no txtURL.Click.
        Me.txtURL.TextBox.MinimumSize = New System.Drawing.Size(720, 0)
        AddHandler Me.txtURL.TextBox.Click, AddressOf Me.txtURL_Click
        Me.txtURL.Size = New System.Drawing.Size(720, 25)
        '
        'btnGO
        '
        Me.btnGO.Image = CType(resources.GetObject("btnGO.Image"), System.Drawing.Image)
        Me.btnGO.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnGO.Name = "btnGO"
        Me.btnGO.Size = New System.Drawing.Size(60, 22)
        Me.btnGO.Text = "Ir para"
        '
        'btnSRC
        '
        Me.btnSRC.Image = CType(resources.GetObject("btnSRC.Image"), System.Drawing.Image)
        Me.btnSRC.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSRC.Name = "btnSRC"
        Me.btnSRC.Size = New System.Drawing.Size(77, 22)
        Me.btnSRC.Text = "Pesquisar"
        '
        'gwtray
        '
        Me.gwtray.ContextMenuStrip = Me.traymenu
        Me.gwtray.Icon = CType(resources.GetObject("gwtray.Icon"), System.Drawing.Icon)
        Me.gwtray.Text = "G-Web 2008"
        '
        'traymenu
        '
        Me.traymenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.showgw})
        Me.traymenu.Name = "traymenu"
        Me.traymenu.Size = New System.Drawing.Size(193, 26)
        '
        'showgw
        '
        Me.showgw.Name = "showgw"
        Me.showgw.Size = New System.Drawing.Size(192, 22)
        Me.showgw.Text = "Mostrar o G-Web 2008"
        '
        'ieproc
        '
        Me.ieproc.EnableRaisingEvents = True
        Me.ieproc.StartInfo.Domain = ""
        Me.ieproc.StartInfo.FileName = "IEXPLORE.exe"
        Me.ieproc.StartInfo.LoadUserProfile = False
        Me.ieproc.StartInfo.Password = Nothing
        Me.ieproc.StartInfo.StandardErrorEncoding = Nothing
        Me.ieproc.StartInfo.StandardOutputEncoding = Nothing
        Me.ieproc.StartInfo.UserName = ""
        Me.ieproc.SynchronizingObject = Me
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(883, 718)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Controls.Add(Me.statusstrip)
        Me.Controls.Add(Me.RibbonBar)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "G-Web 2008"
        CType(Me.RibbonBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.statusstrip.ResumeLayout(False)
        Me.statusstrip.PerformLayout()
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.traymenu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RibbonBar As Telerik.WinControls.UI.RadRibbonBar
    Friend WithEvents RadButtonElement1 As Telerik.WinControls.UI.RadButtonElement
    Friend WithEvents RadButtonElement2 As Telerik.WinControls.UI.RadButtonElement
    Friend WithEvents tab As Telerik.WinControls.UI.TabItem
    Friend WithEvents Open1 As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents save1 As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents print As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents statusstrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ie As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents ribNAV As Telerik.WinControls.UI.RadRibbonBarChunk
    Friend WithEvents btnBCK As Telerik.WinControls.UI.RadButtonElement
    Friend WithEvents btnFW As Telerik.WinControls.UI.RadButtonElement
    Friend WithEvents btnRF As Telerik.WinControls.UI.RadButtonElement
    Friend WithEvents btnSTP As Telerik.WinControls.UI.RadButtonElement
    Friend WithEvents btnHME As Telerik.WinControls.UI.RadButtonElement
    Friend WithEvents ribSTS As Telerik.WinControls.UI.RadRibbonBarChunk
    Friend WithEvents RadRibbonBarChunk2 As Telerik.WinControls.UI.RadRibbonBarChunk
    Friend WithEvents RadButtonElement8 As Telerik.WinControls.UI.RadButtonElement
    Friend WithEvents RadButtonElement9 As Telerik.WinControls.UI.RadButtonElement
    Friend WithEvents RadButtonElement10 As Telerik.WinControls.UI.RadButtonElement
    Friend WithEvents RadButtonElement11 As Telerik.WinControls.UI.RadButtonElement
    Friend WithEvents RadButtonElement12 As Telerik.WinControls.UI.RadButtonElement
    Friend WithEvents ribCUST As Telerik.WinControls.UI.RadRibbonBarChunk
    Friend WithEvents btnVS As Telerik.WinControls.UI.RadButtonElement
    Friend WithEvents btnHMEconfig As Telerik.WinControls.UI.RadButtonElement
    Friend WithEvents btnLNG As Telerik.WinControls.UI.RadButtonElement
    Friend WithEvents ribHLP As Telerik.WinControls.UI.RadRibbonBarChunk
    Friend WithEvents btnDOC As Telerik.WinControls.UI.RadButtonElement
    Friend WithEvents btnUPD As Telerik.WinControls.UI.RadButtonElement
    Friend WithEvents ToolStripContainer1 As System.Windows.Forms.ToolStripContainer
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents txtURL As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents btnGO As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSRC As System.Windows.Forms.ToolStripButton
    Friend WithEvents status As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents progressbar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents mainweb As System.Windows.Forms.WebBrowser
    Friend WithEvents open As System.Windows.Forms.OpenFileDialog
    Friend WithEvents gwtray As System.Windows.Forms.NotifyIcon
    Friend WithEvents ieproc As System.Diagnostics.Process
    Friend WithEvents traymenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents showgw As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RadMenuItem1 As Telerik.WinControls.UI.RadMenuItem
End Class
