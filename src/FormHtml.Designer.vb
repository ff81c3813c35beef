<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormHtml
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormHtml))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.Nuevodocumento = New System.Windows.Forms.ToolStripButton()
        Me.AbrirEnNuevaVentana = New System.Windows.Forms.ToolStripButton()
        Me.AbrirHTML = New System.Windows.Forms.ToolStripButton()
        Me.Guardarcomo = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.GenerarTablaToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.AbrirVisorHTML = New System.Windows.Forms.ToolStripButton()
        Me.PosicionarVentanas = New System.Windows.Forms.ToolStripButton()
        Me.FileRestoreToolStripItem = New System.Windows.Forms.ToolStripButton()
        Me.OpenInNavigator = New System.Windows.Forms.ToolStripButton()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DeshacerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RehacerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cortarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopiarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PegarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.InsertarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CssToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DivToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LinkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TagToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GenerarTablaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.ToolStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Nuevodocumento, Me.AbrirEnNuevaVentana, Me.AbrirHTML, Me.Guardarcomo, Me.ToolStripSeparator3, Me.ToolStripButton1, Me.GenerarTablaToolStripButton, Me.ToolStripSeparator4, Me.AbrirVisorHTML, Me.PosicionarVentanas, Me.FileRestoreToolStripItem, Me.OpenInNavigator})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(32, 512)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip"
        '
        'Nuevodocumento
        '
        Me.Nuevodocumento.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Nuevodocumento.Image = My.Resources.Resource1.pageblank16
        Me.Nuevodocumento.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Nuevodocumento.Name = "Nuevodocumento"
        Me.Nuevodocumento.Size = New System.Drawing.Size(29, 20)
        Me.Nuevodocumento.Text = "Nuevo documento"
        '
        'AbrirEnNuevaVentana
        '
        Me.AbrirEnNuevaVentana.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AbrirEnNuevaVentana.Image = My.Resources.Resource1._042b_AddCategory_16x16_72
        Me.AbrirEnNuevaVentana.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AbrirEnNuevaVentana.Name = "AbrirEnNuevaVentana"
        Me.AbrirEnNuevaVentana.Size = New System.Drawing.Size(29, 20)
        Me.AbrirEnNuevaVentana.Text = "Abrir documento en nueva ventana"
        '
        'AbrirHTML
        '
        Me.AbrirHTML.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AbrirHTML.Image = My.Resources.Resource1.FOLDER
        Me.AbrirHTML.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AbrirHTML.Name = "AbrirHTML"
        Me.AbrirHTML.Size = New System.Drawing.Size(29, 20)
        Me.AbrirHTML.Text = "Abrir documento"
        '
        'Guardarcomo
        '
        Me.Guardarcomo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Guardarcomo.Image = My.Resources.Resource1.Save_black_16
        Me.Guardarcomo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Guardarcomo.Name = "Guardarcomo"
        Me.Guardarcomo.Size = New System.Drawing.Size(29, 20)
        Me.Guardarcomo.Text = "Guardar como"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(29, 6)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = My.Resources.Resource1.doc_edit
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(29, 20)
        Me.ToolStripButton1.Text = "Template de Html"
        '
        'GenerarTablaToolStripButton
        '
        Me.GenerarTablaToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.GenerarTablaToolStripButton.Image = My.Resources.Resource1.Table__2_
        Me.GenerarTablaToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.GenerarTablaToolStripButton.Name = "GenerarTablaToolStripButton"
        Me.GenerarTablaToolStripButton.Size = New System.Drawing.Size(29, 20)
        Me.GenerarTablaToolStripButton.Text = "Generar tabla"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(29, 6)
        '
        'AbrirVisorHTML
        '
        Me.AbrirVisorHTML.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AbrirVisorHTML.Image = My.Resources.Resource1.show
        Me.AbrirVisorHTML.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AbrirVisorHTML.Name = "AbrirVisorHTML"
        Me.AbrirVisorHTML.Size = New System.Drawing.Size(29, 20)
        Me.AbrirVisorHTML.Text = "Abrir Visor de Html"
        '
        'PosicionarVentanas
        '
        Me.PosicionarVentanas.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PosicionarVentanas.Image = My.Resources.Resource1.position
        Me.PosicionarVentanas.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PosicionarVentanas.Name = "PosicionarVentanas"
        Me.PosicionarVentanas.Size = New System.Drawing.Size(29, 20)
        Me.PosicionarVentanas.Text = "Posiconar ventanas"
        '
        'FileRestoreToolStripItem
        '
        Me.FileRestoreToolStripItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.FileRestoreToolStripItem.Image = My.Resources.Resource1.restore
        Me.FileRestoreToolStripItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.FileRestoreToolStripItem.Name = "FileRestoreToolStripItem"
        Me.FileRestoreToolStripItem.Size = New System.Drawing.Size(29, 20)
        Me.FileRestoreToolStripItem.Text = "Restaurar archivo"
        Me.FileRestoreToolStripItem.Visible = False
        '
        'OpenInNavigator
        '
        Me.OpenInNavigator.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenInNavigator.Image = My.Resources.Resource1.internet_generic
        Me.OpenInNavigator.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OpenInNavigator.Name = "OpenInNavigator"
        Me.OpenInNavigator.Size = New System.Drawing.Size(29, 20)
        Me.OpenInNavigator.Text = "Abrir html en navegador predeterminado"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeshacerToolStripMenuItem, Me.RehacerToolStripMenuItem, Me.ToolStripSeparator1, Me.cortarToolStripMenuItem, Me.CopiarToolStripMenuItem, Me.PegarToolStripMenuItem, Me.ToolStripSeparator2, Me.InsertarToolStripMenuItem, Me.GenerarTablaToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(145, 170)
        '
        'DeshacerToolStripMenuItem
        '
        Me.DeshacerToolStripMenuItem.Image = My.Resources.Resource1.undo
        Me.DeshacerToolStripMenuItem.Name = "DeshacerToolStripMenuItem"
        Me.DeshacerToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.DeshacerToolStripMenuItem.Text = "Deshacer"
        '
        'RehacerToolStripMenuItem
        '
        Me.RehacerToolStripMenuItem.Image = My.Resources.Resource1.redo
        Me.RehacerToolStripMenuItem.Name = "RehacerToolStripMenuItem"
        Me.RehacerToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.RehacerToolStripMenuItem.Text = "Rehacer"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(141, 6)
        '
        'cortarToolStripMenuItem
        '
        Me.cortarToolStripMenuItem.Image = My.Resources.Resource1.cut
        Me.cortarToolStripMenuItem.Name = "cortarToolStripMenuItem"
        Me.cortarToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.cortarToolStripMenuItem.Text = "Cortar"
        '
        'CopiarToolStripMenuItem
        '
        Me.CopiarToolStripMenuItem.Image = My.Resources.Resource1.copy
        Me.CopiarToolStripMenuItem.Name = "CopiarToolStripMenuItem"
        Me.CopiarToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.CopiarToolStripMenuItem.Text = "Copiar"
        '
        'PegarToolStripMenuItem
        '
        Me.PegarToolStripMenuItem.Image = My.Resources.Resource1.grey_new_seo_44_16
        Me.PegarToolStripMenuItem.Name = "PegarToolStripMenuItem"
        Me.PegarToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.PegarToolStripMenuItem.Text = "Pegar"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(141, 6)
        '
        'InsertarToolStripMenuItem
        '
        Me.InsertarToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CssToolStripMenuItem, Me.DivToolStripMenuItem1, Me.LinkToolStripMenuItem, Me.TagToolStripMenuItem, Me.ImageToolStripMenuItem})
        Me.InsertarToolStripMenuItem.Image = My.Resources.Resource1.insert
        Me.InsertarToolStripMenuItem.Name = "InsertarToolStripMenuItem"
        Me.InsertarToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.InsertarToolStripMenuItem.Text = "Insertar"
        '
        'CssToolStripMenuItem
        '
        Me.CssToolStripMenuItem.Image = My.Resources.Resource1.file_css
        Me.CssToolStripMenuItem.Name = "CssToolStripMenuItem"
        Me.CssToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.CssToolStripMenuItem.Text = "CSS"
        '
        'DivToolStripMenuItem1
        '
        Me.DivToolStripMenuItem1.Name = "DivToolStripMenuItem1"
        Me.DivToolStripMenuItem1.Size = New System.Drawing.Size(107, 22)
        Me.DivToolStripMenuItem1.Text = "Div"
        '
        'LinkToolStripMenuItem
        '
        Me.LinkToolStripMenuItem.Name = "LinkToolStripMenuItem"
        Me.LinkToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.LinkToolStripMenuItem.Text = "Link"
        '
        'TagToolStripMenuItem
        '
        Me.TagToolStripMenuItem.Name = "TagToolStripMenuItem"
        Me.TagToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.TagToolStripMenuItem.Text = "Tag"
        '
        'ImageToolStripMenuItem
        '
        Me.ImageToolStripMenuItem.Name = "ImageToolStripMenuItem"
        Me.ImageToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.ImageToolStripMenuItem.Text = "Image"
        '
        'GenerarTablaToolStripMenuItem
        '
        Me.GenerarTablaToolStripMenuItem.Image = My.Resources.Resource1.Table__2_
        Me.GenerarTablaToolStripMenuItem.Name = "GenerarTablaToolStripMenuItem"
        Me.GenerarTablaToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.GenerarTablaToolStripMenuItem.Text = "Generar tabla"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(36, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(123, 22)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Editor de Html"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.AcceptsTab = True
        Me.RichTextBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.RichTextBox1.Location = New System.Drawing.Point(40, 45)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.RichTextBox1.Size = New System.Drawing.Size(344, 455)
        Me.RichTextBox1.TabIndex = 4
        Me.RichTextBox1.Text = ""
        '
        'FormHtml
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(396, 512)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormHtml"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Web Workbench"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents Nuevodocumento As System.Windows.Forms.ToolStripButton
    Friend WithEvents AbrirVisorHTML As System.Windows.Forms.ToolStripButton
    Friend WithEvents PosicionarVentanas As System.Windows.Forms.ToolStripButton
    Friend WithEvents AbrirEnNuevaVentana As System.Windows.Forms.ToolStripButton
    Friend WithEvents AbrirHTML As System.Windows.Forms.ToolStripButton
    Friend WithEvents Guardarcomo As System.Windows.Forms.ToolStripButton
    Friend WithEvents OpenInNavigator As System.Windows.Forms.ToolStripButton
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cortarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopiarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PegarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents DeshacerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents InsertarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CssToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TagToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DivToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LinkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GenerarTablaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GenerarTablaToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents RehacerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileRestoreToolStripItem As System.Windows.Forms.ToolStripButton
End Class
