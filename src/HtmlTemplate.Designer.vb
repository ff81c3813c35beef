<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HtmlTemplate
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.headcheck = New System.Windows.Forms.CheckBox()
        Me.titlecheck = New System.Windows.Forms.CheckBox()
        Me.titletextbox = New System.Windows.Forms.TextBox()
        Me.titleEnd = New System.Windows.Forms.Label()
        Me.headEnd = New System.Windows.Forms.Label()
        Me.bodyEnd = New System.Windows.Forms.Label()
        Me.csscheck = New System.Windows.Forms.CheckBox()
        Me.csstextbox = New System.Windows.Forms.TextBox()
        Me.cssButton = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cssEnd = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(217, 215)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "Aceptar"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancelar"
        '
        'headcheck
        '
        Me.headcheck.AutoSize = True
        Me.headcheck.Location = New System.Drawing.Point(29, 88)
        Me.headcheck.Name = "headcheck"
        Me.headcheck.Size = New System.Drawing.Size(62, 17)
        Me.headcheck.TabIndex = 2
        Me.headcheck.Text = "<head>"
        Me.headcheck.UseVisualStyleBackColor = True
        '
        'titlecheck
        '
        Me.titlecheck.AutoSize = True
        Me.titlecheck.Location = New System.Drawing.Point(54, 111)
        Me.titlecheck.Name = "titlecheck"
        Me.titlecheck.Size = New System.Drawing.Size(54, 17)
        Me.titlecheck.TabIndex = 3
        Me.titlecheck.Text = "<title>"
        Me.titlecheck.UseVisualStyleBackColor = True
        '
        'titletextbox
        '
        Me.titletextbox.Location = New System.Drawing.Point(114, 109)
        Me.titletextbox.Name = "titletextbox"
        Me.titletextbox.Size = New System.Drawing.Size(133, 20)
        Me.titletextbox.TabIndex = 4
        '
        'titleEnd
        '
        Me.titleEnd.AutoSize = True
        Me.titleEnd.Location = New System.Drawing.Point(253, 112)
        Me.titleEnd.Name = "titleEnd"
        Me.titleEnd.Size = New System.Drawing.Size(40, 13)
        Me.titleEnd.TabIndex = 5
        Me.titleEnd.Text = "</title>"
        '
        'headEnd
        '
        Me.headEnd.AutoSize = True
        Me.headEnd.Location = New System.Drawing.Point(44, 159)
        Me.headEnd.Name = "headEnd"
        Me.headEnd.Size = New System.Drawing.Size(48, 13)
        Me.headEnd.TabIndex = 6
        Me.headEnd.Text = "</head>"
        '
        'bodyEnd
        '
        Me.bodyEnd.AutoSize = True
        Me.bodyEnd.Location = New System.Drawing.Point(82, 179)
        Me.bodyEnd.Name = "bodyEnd"
        Me.bodyEnd.Size = New System.Drawing.Size(47, 13)
        Me.bodyEnd.TabIndex = 8
        Me.bodyEnd.Text = "</body>"
        '
        'csscheck
        '
        Me.csscheck.AutoSize = True
        Me.csscheck.Location = New System.Drawing.Point(54, 139)
        Me.csscheck.Name = "csscheck"
        Me.csscheck.Size = New System.Drawing.Size(75, 17)
        Me.csscheck.TabIndex = 9
        Me.csscheck.Text = "<link href="
        Me.csscheck.UseVisualStyleBackColor = True
        '
        'csstextbox
        '
        Me.csstextbox.Location = New System.Drawing.Point(135, 137)
        Me.csstextbox.Name = "csstextbox"
        Me.csstextbox.ReadOnly = True
        Me.csstextbox.Size = New System.Drawing.Size(133, 20)
        Me.csstextbox.TabIndex = 10
        '
        'cssButton
        '
        Me.cssButton.Location = New System.Drawing.Point(274, 136)
        Me.cssButton.Name = "cssButton"
        Me.cssButton.Size = New System.Drawing.Size(45, 23)
        Me.cssButton.TabIndex = 11
        Me.cssButton.Text = "..."
        Me.cssButton.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(27, 203)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "</html>"
        '
        'cssEnd
        '
        Me.cssEnd.AutoSize = True
        Me.cssEnd.Location = New System.Drawing.Point(322, 141)
        Me.cssEnd.Name = "cssEnd"
        Me.cssEnd.Size = New System.Drawing.Size(21, 13)
        Me.cssEnd.TabIndex = 13
        Me.cssEnd.Text = " />"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(26, 26)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(85, 22)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Template"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(27, 68)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "<html>"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(44, 179)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 13)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "<body>"
        '
        'HtmlTemplate
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(375, 256)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cssEnd)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cssButton)
        Me.Controls.Add(Me.csstextbox)
        Me.Controls.Add(Me.csscheck)
        Me.Controls.Add(Me.bodyEnd)
        Me.Controls.Add(Me.headEnd)
        Me.Controls.Add(Me.titleEnd)
        Me.Controls.Add(Me.titletextbox)
        Me.Controls.Add(Me.titlecheck)
        Me.Controls.Add(Me.headcheck)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "HtmlTemplate"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "HtmlTemplate"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents headcheck As System.Windows.Forms.CheckBox
    Friend WithEvents titlecheck As System.Windows.Forms.CheckBox
    Friend WithEvents titletextbox As System.Windows.Forms.TextBox
    Friend WithEvents titleEnd As System.Windows.Forms.Label
    Friend WithEvents headEnd As System.Windows.Forms.Label
    Friend WithEvents bodyEnd As System.Windows.Forms.Label
    Friend WithEvents csscheck As System.Windows.Forms.CheckBox
    Friend WithEvents csstextbox As System.Windows.Forms.TextBox
    Friend WithEvents cssButton As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cssEnd As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label

End Class
