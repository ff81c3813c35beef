''' <summary>
''' A WinForms editor window for one HTML file that writes RichTextBox1 back to the file at path on
''' each edit, once a path is set. It keeps the shared preview window VisorHtml in step by calling
''' actualizar after edits, loads and window activation. Menu handlers open, create or save files,
''' spawning a FormHtml or a FormCss depending on the filter picked in the dialog, and insert link,
''' table, div and img snippets at the caret. The module-level activePath tells which window's file
''' the preview should show, and every load, save-as, new-file or activation path updates it before
''' refreshing. Any code that loads text into the box must set enuso to True first and back to False
''' after, or the TextChanged handler rewrites the source file during the load.
''' </summary>
Public Class FormHtml
    ''' <summary>
    ''' File this window reads and writes. VB's string comparison treats Nothing and "" alike, so an
    ''' unset path counts as empty and TextChanged skips autosaving until one is assigned.
    ''' </summary>
    Public path As String
    Public enuso As Boolean = False
    ''' <summary>
    ''' Text as it was loaded from disk, after HtmlToAcent; FileRestoreToolStripItem puts it back,
    ''' and Guardar como replaces it with the text just saved.
    ''' </summary>
    Public initialText As String
    ''' <summary>
    ''' Text seen by the last handled TextChanged, so an event that leaves the text unchanged
    ''' neither saves nor refreshes the preview again.
    ''' </summary>
    Private lastText As String

    Private Sub FormHtml_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The button's icon and label follow the global Navegator string by exact match; any other
        ' value leaves the designer defaults in place.
        If Navegator = "Internet Explorer" Then
            OpenInNavigator.Image = My.Resources.Resource1.ie
            OpenInNavigator.Text = "Abrir Html en Internet Explorer"
        ElseIf Navegator = "Google Chrome" Then
            OpenInNavigator.Image = My.Resources.Resource1.Chrome
            OpenInNavigator.Text = "Abrir Html en Google Chrome"
        ElseIf Navegator = "Mozilla Firefox" Then
            OpenInNavigator.Image = My.Resources.Resource1.Mozilla
            OpenInNavigator.Text = "Abrir Html en Mozilla Firefox"
        ElseIf Navegator = "Opera Stable" Then
            OpenInNavigator.Image = My.Resources.Resource1.Opera
            OpenInNavigator.Text = "Abrir Html en Opera"
        ElseIf Navegator = "Safari" Then
            OpenInNavigator.Image = My.Resources.Resource1.Safari
            OpenInNavigator.Text = "Abrir Html en Safari"
        End If
    End Sub

    Private Sub FormHtml_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        deleteform()
    End Sub

    Private Sub Nuevodocumento_Click(sender As Object, e As EventArgs) Handles Nuevodocumento.Click
        ' FilterIndex is 1-based: entry 1 makes an HTML window, entry 2 a CSS window, and any
        ' later entry creates no file and only returns focus to the editor.
        Dim sfd As New SaveFileDialog With {
            .Filter = genericFilter
        }
        If sfd.ShowDialog = Windows.Forms.DialogResult.OK Then
            If sfd.FilterIndex = 1 Then
                Dim nuevaForm As New FormHtml With {
                    .path = sfd.FileName,
                    .Text = Programa & " - " & IO.Path.GetFileName(sfd.FileName)
                }
                openedForms += 1
                activePath = nuevaForm.path
                ' Creating the StreamWriter creates or truncates the chosen file, so it exists and
                ' is empty before the new window's first edit saves to it.
                Dim sw As New IO.StreamWriter(sfd.FileName)
                sw.Write("")
                sw.Close()
                ' If Show throws on the preview form, it is made visible through Visible instead.
                Try
                    VisorHtml.Show()
                Catch ex As Exception
                    VisorHtml.Visible = True
                End Try
                nuevaForm.Show()
                ' Location is set after Show so the new window lands 30 pixels right and down from
                ' this one.
                nuevaForm.Location = Me.Location + New Point(30, 30)
                ' activePath already points at the new file here, so the refresh targets it.
                If Not visorIsClosed Then VisorHtml.actualizar()
            ElseIf sfd.FilterIndex = 2 Then
                Dim nuevaForm As New FormCss With {
                    .pathCss = sfd.FileName,
                    .Text = Programa & " - " & IO.Path.GetFileName(sfd.FileName)
                }
                openedForms += 1
                Dim sw As New IO.StreamWriter(sfd.FileName)
                sw.Write("")
                sw.Close()
                nuevaForm.Show()
                nuevaForm.Location = Me.Location + New Point(30, 30)
            Else
                RichTextBox1.Focus()
            End If
        End If
    End Sub

    Private Sub AbrirEnNuevaVentana_Click(sender As Object, e As EventArgs) Handles AbrirEnNuevaVentana.Click
        Dim ofd As New OpenFileDialog With {
            .Filter = genericFilter
        }
        If ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If ofd.FilterIndex = 1 Then
                Dim nuevaForm As New FormHtml With {
                    .path = ofd.FileName,
                    .Text = Programa & " - " & IO.Path.GetFileName(ofd.FileName)
                }
                ' The restore item is shown only on windows whose text came from a file, since
                ' only they have a meaningful initialText.
                nuevaForm.FileRestoreToolStripItem.Visible = True
                openedForms += 1
                activePath = nuevaForm.path
                nuevaForm.enuso = True
                Dim sr As New IO.StreamReader(ofd.FileName)
                ' initialText is filled before Text so the restore target is ready when the window
                ' appears.
                nuevaForm.initialText = HtmlToAcent(sr.ReadToEnd)
                nuevaForm.RichTextBox1.Text = nuevaForm.initialText
                sr.Close()
                nuevaForm.enuso = False
                nuevaForm.Show()
                nuevaForm.Location = Me.Location + New Point(30, 30)
                If Not visorIsClosed Then VisorHtml.actualizar()
            ElseIf ofd.FilterIndex = 2 Then
                Dim nuevaForm As New FormCss With {
                    .pathCss = ofd.FileName,
                    .Text = Programa & " - " & IO.Path.GetFileName(ofd.FileName)
                }
                openedForms += 1
                nuevaForm.enuso = True
                Dim sr As New IO.StreamReader(ofd.FileName)
                ' CSS text is shown as read, without the HtmlToAcent pass used for HTML.
                nuevaForm.RichTextBox1.Text = sr.ReadToEnd
                sr.Close()
                nuevaForm.enuso = False
                nuevaForm.Show()
                nuevaForm.Location = Me.Location + New Point(30, 30)
            Else
                RichTextBox1.Focus()
            End If
        End If
    End Sub

    Private Sub AbrirHTML_Click(sender As Object, e As EventArgs) Handles AbrirHTML.Click
        Dim ofd As New OpenFileDialog With {
            .Filter = htmlFilter
        }
        If ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Reuses this window for the chosen file instead of opening a new one.
            path = ofd.FileName
            activePath = path
            Me.Text = Programa & " - " & IO.Path.GetFileName(ofd.FileName)
            enuso = True
            Dim sr As New IO.StreamReader(path)

            initialText = HtmlToAcent(sr.ReadToEnd)
            RichTextBox1.Text = initialText
            sr.Close()
            enuso = False
            FileRestoreToolStripItem.Visible = True
            If Not visorIsClosed Then VisorHtml.actualizar()
        End If
        RichTextBox1.Focus()
    End Sub

    Private Sub Guardarcomo_Click(sender As Object, e As EventArgs) Handles Guardarcomo.Click
        Dim sfd As New SaveFileDialog
        ' The .txt entry still writes through guardarHTML, so accent conversion applies to it too
        ' when acentos is set.
        sfd.Filter = htmlFilter + "|Documento de texto (*.txt)|*.txt"
        If sfd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            path = sfd.FileName
            activePath = path
            Me.Text = Programa & " - " & IO.Path.GetFileName(sfd.FileName)
            guardarHTML()
            ' Resets the restore target to the text as saved under the new name.
            initialText = RichTextBox1.Text
        Else
            RichTextBox1.Focus()
        End If
    End Sub

    Private Sub AbrirVisorHTML_Click(sender As Object, e As EventArgs) Handles AbrirVisorHTML.Click
        ' The preview is only shown when closed, but it is refreshed on every click.
        If visorIsClosed Then
            Try
                VisorHtml.Show()
            Catch ex As Exception
                VisorHtml.Visible = True
            End Try
        End If
        VisorHtml.actualizar()
        RichTextBox1.Focus()
    End Sub

    Private Sub PosicionarVentanas_Click(sender As Object, e As EventArgs) Handles PosicionarVentanas.Click
        If visorIsClosed Then
            Try
                VisorHtml.Show()
            Catch ex As Exception
                VisorHtml.Visible = True
            End Try
            VisorHtml.actualizar()
        End If
        ' Toggles between two layouts. Example with a 1920x1040 working area: the centred pair has
        ' the viewer at (543, 245) and this window at (960, 245), both 412x550; pressing again
        ' from exactly there gives the viewer (0, 0) at 960x1040 and this window (960, 0). Any
        ' other arrangement, including the half-screen one, falls back to the centred pair.
        If VisorHtml.Location = New Point(My.Computer.Screen.WorkingArea.Width / 2 - VisorHtml.Size.Width - 5, _
                                          My.Computer.Screen.WorkingArea.Height / 2 - VisorHtml.Size.Height / 2) _
            And Me.Location = VisorHtml.Location + New Point(VisorHtml.Size.Width + 5, 0) Then
            VisorHtml.Location = New Point(0, 0)
            VisorHtml.Size = New Size(My.Computer.Screen.WorkingArea.Width / 2, My.Computer.Screen.WorkingArea.Height)
            Me.Size = New Size(My.Computer.Screen.WorkingArea.Width / 2, My.Computer.Screen.WorkingArea.Height)
            Me.Location = VisorHtml.Location + New Point(VisorHtml.Size.Width, 0)
        Else
            ' Returning to Normal state first lets the new size and location apply to the visible
            ' window.
            VisorHtml.WindowState = FormWindowState.Normal
            VisorHtml.Size = New Size(412, 550)
            VisorHtml.Location = New Point(My.Computer.Screen.WorkingArea.Width / 2 - VisorHtml.Size.Width - 5, _
                                          My.Computer.Screen.WorkingArea.Height / 2 - VisorHtml.Size.Height / 2)
            Me.Size = New Size(412, 550)
            Me.Location = VisorHtml.Location + New Point(VisorHtml.Size.Width + 5, 0)
        End If
        RichTextBox1.Focus()
    End Sub

    Private Sub OpenInNavigator_Click(sender As Object, e As EventArgs) Handles OpenInNavigator.Click
        ' Process.Start on a file path opens it with the system's default handler for its
        ' extension, which need not be the browser named on the button.
        System.Diagnostics.Process.Start(path)
    End Sub

    Private Sub RichTextBox1_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox1.TextChanged
        If Not RichTextBox1.Text = lastText Then
            ' enuso is True only while a file is being loaded into the box, so loading does not
            ' rewrite the file it came from. The first window has no file until Guardar como or
            ' Abrir documento gives it one, and keeps its text until then.
            If Not enuso And Not path = "" Then
                guardarHTML()
            End If
            ' lastText is updated even when nothing is saved, so later comparisons are against the
            ' text on screen.
            lastText = RichTextBox1.Text
            If Not visorIsClosed Then VisorHtml.actualizar()
        End If
    End Sub

    Private Sub guardarHTML()
        ' The StreamWriter overwrites the whole file; when the global acentos is set the text is
        ' converted to entities first.
        Dim sw As New IO.StreamWriter(path)
        If acentos Then
            sw.Write(acentoToHtml(RichTextBox1.Text))
        Else
            sw.Write(RichTextBox1.Text)
        End If
        sw.Close()
    End Sub

    ''' <summary>
    ''' Each Replace is a case-sensitive pass over the whole string, so upper and lower case letters
    ''' need separate lines. Example: "Año más" becomes "A&amp;ntilde;o m&amp;aacute;s". The
    ''' entities contain no accented letters, so later passes never touch earlier output.
    ''' </summary>
    Private Function acentoToHtml(ByVal text As String)
        Dim degenerado As String = text
        degenerado = Replace(degenerado, "à", "&agrave;")
        degenerado = Replace(degenerado, "á", "&aacute;")
        degenerado = Replace(degenerado, "è", "&egrave;")
        degenerado = Replace(degenerado, "é", "&eacute;")
        degenerado = Replace(degenerado, "ì", "&igrave;")
        degenerado = Replace(degenerado, "í", "&iacute;")
        degenerado = Replace(degenerado, "ò", "&ograve;")
        degenerado = Replace(degenerado, "ó", "&oacute;")
        degenerado = Replace(degenerado, "ù", "&ugrave;")
        degenerado = Replace(degenerado, "ú", "&uacute;")
        degenerado = Replace(degenerado, "ç", "&ccedil;")
        degenerado = Replace(degenerado, "ñ", "&ntilde;")

        degenerado = Replace(degenerado, "À", "&Agrave;")
        degenerado = Replace(degenerado, "Á", "&Aacute;")
        degenerado = Replace(degenerado, "È", "&Egrave;")
        degenerado = Replace(degenerado, "É", "&Eacute;")
        degenerado = Replace(degenerado, "Ì", "&Igrave;")
        degenerado = Replace(degenerado, "Í", "&Iacute;")
        degenerado = Replace(degenerado, "Ò", "&Ograve;")
        degenerado = Replace(degenerado, "Ó", "&Oacute;")
        degenerado = Replace(degenerado, "Ù", "&Ugrave;")
        degenerado = Replace(degenerado, "Ú", "&Uacute;")
        degenerado = Replace(degenerado, "Ç", "&Ccedil;")
        degenerado = Replace(degenerado, "Ñ", "&Ntilde;")

        Return degenerado
    End Function

    Private Sub FormHtml_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Activating a window points the preview at its file; the refresh runs only when
        ' activePath actually changes, so refocusing the same window does not reload the preview.
        If Not activePath = path Then
            activePath = path
            If Not visorIsClosed Then VisorHtml.actualizar()
        End If
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        ' An empty document goes straight to the template. Otherwise Yes passes the current text
        ' to be kept inside body, No discards it, and Cancel changes nothing. Assigning Text
        ' raises TextChanged, which saves.
        If RichTextBox1.Text = "" Then
            HtmlTemplate.insertActualText = False
            If HtmlTemplate.ShowDialog() = Windows.Forms.DialogResult.OK Then
                RichTextBox1.Text = HtmlTemplate.generatedText
            End If
        Else
            Dim resp As DialogResult
            resp = MsgBox("El documento no está vacío. Qué desa hacer?" & vbNewLine & vbNewLine _
                          & "    * Si para conservar el texto dentro del tag <body>." & vbNewLine _
                          & "    * No para descartar el texto.", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNoCancel, _
                          "Advertencia: El documento actual no está vacío!")
            If resp = DialogResult.Yes Then
                HtmlTemplate.insertActualText = True
                HtmlTemplate.insertText = RichTextBox1.Text
                If HtmlTemplate.ShowDialog() = Windows.Forms.DialogResult.OK Then RichTextBox1.Text = HtmlTemplate.generatedText
            ElseIf resp = DialogResult.No Then
                HtmlTemplate.insertActualText = False
                If HtmlTemplate.ShowDialog() = Windows.Forms.DialogResult.OK Then RichTextBox1.Text = HtmlTemplate.generatedText
            End If
        End If
        If Not visorIsClosed Then VisorHtml.actualizar()
        RichTextBox1.Focus()
    End Sub

    Private Sub cortarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles cortarToolStripMenuItem.Click
        RichTextBox1.Cut()
    End Sub

    Private Sub CopiarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopiarToolStripMenuItem.Click
        RichTextBox1.Copy()
    End Sub

    Private Sub PegarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PegarToolStripMenuItem.Click
        RichTextBox1.Paste()
    End Sub

    Private Sub DeshacerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeshacerToolStripMenuItem.Click
        RichTextBox1.Undo()
    End Sub

    Private Sub CssToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CssToolStripMenuItem.Click
        ' The caret position is taken before the dialog; the link goes in there and the caret is
        ' put back at the start of the inserted text.
        Dim po = RichTextBox1.SelectionStart
        Dim ofd As New OpenFileDialog With {
            .Filter = cssFilter
        }
        If ofd.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim text As String = "<link href = """ + ofd.FileName + """ rel = ""stylesheet"" type = ""text/css""/>"
            ' Replacing the whole Text raises a single TextChanged, so the insertion is saved at
            ' once.
            RichTextBox1.Text = RichTextBox1.Text.Insert(po, text)
        End If
        RichTextBox1.SelectionStart = po
        If Not visorIsClosed Then VisorHtml.actualizar()
        RichTextBox1.Focus()
    End Sub

    ''' <summary>
    ''' Handles both the menu item and the toolbar button.
    ''' </summary>
    Private Sub GenerarTabla(sender As Object, e As EventArgs) Handles GenerarTablaToolStripMenuItem.Click, GenerarTablaToolStripButton.Click
        Dim selection = RichTextBox1.SelectionStart
        If TableDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            RichTextBox1.Text = RichTextBox1.Text.Insert(selection, TableDialog.generatedText)
            VisorHtml.actualizar()
        End If
        RichTextBox1.SelectionStart = selection
        RichTextBox1.Focus()
    End Sub

    Private Sub DivToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles DivToolStripMenuItem1.Click
        Dim selection = RichTextBox1.SelectionStart
        ' The caret stays in front of the inserted pair.
        RichTextBox1.Text = RichTextBox1.Text.Insert(selection, "<div></div>")
        RichTextBox1.SelectionStart = selection
        RichTextBox1.Focus()
    End Sub

    Private Sub RehacerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RehacerToolStripMenuItem.Click
        RichTextBox1.Redo()
    End Sub

    Private Sub FileRestoreToolStripItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FileRestoreToolStripItem.Click
        ' The restore item is made visible only after a file is loaded, so path is set here; the
        ' file is rewritten with the loaded text.
        RichTextBox1.Text = initialText
        guardarHTML()
    End Sub

    Private Sub ImageToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImageToolStripMenuItem.Click
        Dim selection = RichTextBox1.SelectionStart
        Dim ofd As New OpenFileDialog With {
            .Filter = "Documentos de imagen (*.jpg, *.png, *.gif, *.bmp)|*.jpg;*.png;*.gif;*.bmp"
        }
        If ofd.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' src holds the image's full local path and alt its file name; unlike the CSS handler,
            ' the caret is only restored when a file was picked.
            Dim text As String = "<img src=""" & ofd.FileName & """ alt=""" & IO.Path.GetFileName(ofd.FileName) & """>"
            RichTextBox1.Text = RichTextBox1.Text.Insert(selection, text)
            RichTextBox1.SelectionStart = selection
            RichTextBox1.Focus()
        End If
    End Sub


End Class
