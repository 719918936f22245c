<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class hmesets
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.RadCheckBox1 = New Telerik.WinControls.UI.RadCheckBox
        Me.RadButton1 = New Telerik.WinControls.UI.RadButton
        Me.RadButton2 = New Telerik.WinControls.UI.RadButton
        CType(Me.RadCheckBox1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Label1.Text = "Escreva o endereço da página que o G-Web 2008 abre primeiro."
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(15, 34)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(350, 20)
        Me.TextBox1.TabIndex = 1
        '
        'RadCheckBox1
        '
        Me.RadCheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.RadCheckBox1.DisplayStyle = Telerik.WinControls.DisplayStyle.Text
        Me.RadCheckBox1.IsChecked = False
        Me.RadCheckBox1.Location = New System.Drawing.Point(15, 62)
        Me.RadCheckBox1.Name = "RadCheckBox1"
        Me.RadCheckBox1.Size = New System.Drawing.Size(350, 23)
        Me.RadCheckBox1.TabIndex = 2
        Me.RadCheckBox1.Text = "Usar a home page do Internet Explorer."
        '
        'RadButton1
        '
        Me.RadButton1.DisplayStyle = Telerik.WinControls.DisplayStyle.Text
        Me.RadButton1.Location = New System.Drawing.Point(308, 95)
        Me.RadButton1.Name = "RadButton1"
        Me.RadButton1.Size = New System.Drawing.Size(57, 21)
        Me.RadButton1.TabIndex = 3
        Me.RadButton1.Text = "OK"
        '
        'RadButton2
        '
        Me.RadButton2.DisplayStyle = Telerik.WinControls.DisplayStyle.Text
        Me.RadButton2.Location = New System.Drawing.Point(234, 95)
        Me.RadButton2.Name = "RadButton2"
        Me.RadButton2.Size = New System.Drawing.Size(68, 21)
        Me.RadButton2.TabIndex = 4
        Me.RadButton2.Text = "Cancelar"
        '
        'hmesets
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(381, 127)
        Me.Controls.Add(Me.RadButton2)
        Me.Controls.Add(Me.RadButton1)
        Me.Controls.Add(Me.RadCheckBox1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "hmesets"
        Me.ShowInTaskbar = False
        Me.Text = "Definições da Home Page"
        CType(Me.RadCheckBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadButton1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadButton2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents RadCheckBox1 As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents RadButton1 As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadButton2 As Telerik.WinControls.UI.RadButton
End Class
