<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class visualsets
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(visualsets))
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.RadCheckBox1 = New Telerik.WinControls.UI.RadCheckBox
        Me.RadCheckBox2 = New Telerik.WinControls.UI.RadCheckBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.RadButton1 = New Telerik.WinControls.UI.RadButton
        Me.RadButton2 = New Telerik.WinControls.UI.RadButton
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.RadCheckBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadCheckBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.RadButton1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadButton2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(323, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "As definições de estilo visual ajudam a personalizar o G-Web 2008."
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 34)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(357, 105)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.RadCheckBox1)
        Me.TabPage1.Controls.Add(Me.RadCheckBox2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(349, 79)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Geral"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'RadCheckBox1
        '
        Me.RadCheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.RadCheckBox1.CheckAligment = System.Drawing.ContentAlignment.MiddleLeft
        Me.RadCheckBox1.DisplayStyle = Telerik.WinControls.DisplayStyle.Text
        Me.RadCheckBox1.ImageAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.RadCheckBox1.IsChecked = False
        Me.RadCheckBox1.Location = New System.Drawing.Point(7, 48)
        Me.RadCheckBox1.Name = "RadCheckBox1"
        Me.RadCheckBox1.RootElement.AccessibleDescription = ""
        Me.RadCheckBox1.RootElement.BackColor = System.Drawing.Color.Transparent
        Me.RadCheckBox1.Size = New System.Drawing.Size(336, 23)
        Me.RadCheckBox1.TabIndex = 5
        Me.RadCheckBox1.Text = "Exibir notificações na barra de tarefas."
        Me.RadCheckBox1.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.RadCheckBox1.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.RadCheckBox1.ToggleState = Telerik.WinControls.Enumerations.ToggleState.Off
        '
        'RadCheckBox2
        '
        Me.RadCheckBox2.BackColor = System.Drawing.Color.Transparent
        Me.RadCheckBox2.CheckAligment = System.Drawing.ContentAlignment.MiddleLeft
        Me.RadCheckBox2.DisplayStyle = Telerik.WinControls.DisplayStyle.Text
        Me.RadCheckBox2.ImageAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.RadCheckBox2.IsChecked = False
        Me.RadCheckBox2.Location = New System.Drawing.Point(7, 19)
        Me.RadCheckBox2.Name = "RadCheckBox2"
        Me.RadCheckBox2.RootElement.AccessibleDescription = ""
        Me.RadCheckBox2.RootElement.BackColor = System.Drawing.Color.Transparent
        Me.RadCheckBox2.Size = New System.Drawing.Size(243, 23)
        Me.RadCheckBox2.TabIndex = 4
        Me.RadCheckBox2.Text = "Activar transparências nas caixas de diálogo."
        Me.RadCheckBox2.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.RadCheckBox2.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.RadCheckBox2.ToggleState = Telerik.WinControls.Enumerations.ToggleState.Off
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.ListBox1)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(349, 79)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Tema"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Items.AddRange(New Object() {"Blue", "Black", "Silver"})
        Me.ListBox1.Location = New System.Drawing.Point(64, 23)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(132, 43)
        Me.ListBox1.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Escolha:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(269, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Existem temas para tornar o G-Web 2008 mais atracivo."
        '
        'RadButton1
        '
        Me.RadButton1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.RadButton1.DisplayStyle = Telerik.WinControls.DisplayStyle.Text
        Me.RadButton1.ImageAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.RadButton1.Location = New System.Drawing.Point(308, 145)
        Me.RadButton1.Name = "RadButton1"
        Me.RadButton1.RootElement.AccessibleDescription = ""
        Me.RadButton1.Size = New System.Drawing.Size(57, 21)
        Me.RadButton1.TabIndex = 2
        Me.RadButton1.Text = "OK"
        Me.RadButton1.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'RadButton2
        '
        Me.RadButton2.DisplayStyle = Telerik.WinControls.DisplayStyle.Text
        Me.RadButton2.ImageAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.RadButton2.Location = New System.Drawing.Point(234, 145)
        Me.RadButton2.Name = "RadButton2"
        Me.RadButton2.RootElement.AccessibleDescription = ""
        Me.RadButton2.Size = New System.Drawing.Size(68, 21)
        Me.RadButton2.TabIndex = 3
        Me.RadButton2.Text = "Cancelar"
        Me.RadButton2.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'visualsets
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(381, 177)
        Me.Controls.Add(Me.RadButton2)
        Me.Controls.Add(Me.RadButton1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "visualsets"
        Me.ShowInTaskbar = False
        Me.Text = "Definições do Estilo Visual"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.RadCheckBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadCheckBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.RadButton1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadButton2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents RadButton1 As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadCheckBox2 As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents RadButton2 As Telerik.WinControls.UI.RadButton
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents RadCheckBox1 As Telerik.WinControls.UI.RadCheckBox
End Class
