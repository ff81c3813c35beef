<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCss
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCss))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.newFileToolStrip = New System.Windows.Forms.ToolStripButton()
        Me.openNewWindowToolStrip = New System.Windows.Forms.ToolStripButton()
        Me.OpenCssToolStrip = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.visorHtmlToolStrip = New System.Windows.Forms.ToolStripButton()
        Me.PosicionarVentanasToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.OpenInNavigator = New System.Windows.Forms.ToolStripButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.newFileToolStrip, Me.openNewWindowToolStrip, Me.OpenCssToolStrip, Me.ToolStripSeparator1, Me.visorHtmlToolStrip, Me.PosicionarVentanasToolStripButton, Me.OpenInNavigator})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(32, 512)
        Me.ToolStrip1.TabIndex = 4
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'newFileToolStrip
        '
        Me.newFileToolStrip.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.newFileToolStrip.Image = My.Resources.Resource1.pageblank16
        Me.newFileToolStrip.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.newFileToolStrip.Name = "newFileToolStrip"
        Me.newFileToolStrip.Size = New System.Drawing.Size(29, 20)
        Me.newFileToolStrip.Text = "Nuevo documento"
        '
        'openNewWindowToolStrip
        '
        Me.openNewWindowToolStrip.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.openNewWindowToolStrip.Image = My.Resources.Resource1._042b_AddCategory_16x16_72
        Me.openNewWindowToolStrip.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.openNewWindowToolStrip.Name = "openNewWindowToolStrip"
        Me.openNewWindowToolStrip.Size = New System.Drawing.Size(29, 20)
        Me.openNewWindowToolStrip.Text = "Abrir en nueva ventana"
        '
        'OpenCssToolStrip
        '
        Me.OpenCssToolStrip.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenCssToolStrip.Image = My.Resources.Resource1.FOLDER
        Me.OpenCssToolStrip.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OpenCssToolStrip.Name = "OpenCssToolStrip"
        Me.OpenCssToolStrip.Size = New System.Drawing.Size(29, 20)
        Me.OpenCssToolStrip.Text = "Abrir documento de css"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(29, 6)
        '
        'visorHtmlToolStrip
        '
        Me.visorHtmlToolStrip.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.visorHtmlToolStrip.Image = My.Resources.Resource1.show
        Me.visorHtmlToolStrip.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.visorHtmlToolStrip.Name = "visorHtmlToolStrip"
        Me.visorHtmlToolStrip.Size = New System.Drawing.Size(29, 20)
        Me.visorHtmlToolStrip.Text = "ToolStripButton2"
        '
        'PosicionarVentanasToolStripButton
        '
        Me.PosicionarVentanasToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PosicionarVentanasToolStripButton.Image = My.Resources.Resource1.position
        Me.PosicionarVentanasToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PosicionarVentanasToolStripButton.Name = "PosicionarVentanasToolStripButton"
        Me.PosicionarVentanasToolStripButton.Size = New System.Drawing.Size(29, 20)
        Me.PosicionarVentanasToolStripButton.Text = "Posicionar ventanas"
        Me.PosicionarVentanasToolStripButton.Visible = False
        '
        'OpenInNavigator
        '
        Me.OpenInNavigator.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenInNavigator.Image = My.Resources.Resource1.internet
        Me.OpenInNavigator.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OpenInNavigator.Name = "OpenInNavigator"
        Me.OpenInNavigator.Size = New System.Drawing.Size(29, 20)
        Me.OpenInNavigator.Text = "Abrir en navegador por defecto"
        Me.OpenInNavigator.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(36, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(118, 22)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Editor de Css"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.AcceptsTab = True
        Me.RichTextBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Location = New System.Drawing.Point(40, 45)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.RichTextBox1.Size = New System.Drawing.Size(344, 455)
        Me.RichTextBox1.TabIndex = 6
        Me.RichTextBox1.Text = ""
        '
        'FormCss
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(396, 512)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormCss"
        Me.Text = "FormCss"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents newFileToolStrip As System.Windows.Forms.ToolStripButton
    Friend WithEvents visorHtmlToolStrip As System.Windows.Forms.ToolStripButton
    Friend WithEvents PosicionarVentanasToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents openNewWindowToolStrip As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpenCssToolStrip As System.Windows.Forms.ToolStripButton
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents OpenInNavigator As System.Windows.Forms.ToolStripButton
End Class
