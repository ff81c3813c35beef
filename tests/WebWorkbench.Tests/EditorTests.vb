''' <summary>
''' Drives the HTML and CSS editor windows through their menus and toolbar buttons, then checks the
''' text box, window title, file on disk and shared counters that result. Each test starts from one
''' shown FormHtml, in a temporary folder set up by FormsTest. A modal dialog blocks the click that
''' opens it, so every answer (AnswerFile, AnswerMsgBox, AnswerTemplate, AnswerTable) starts its
''' timer before that PerformClick. The timer finds the dialog once it is open. Expected HTML is
''' joined with vbLf, and Lines removes the box's carriage returns so line endings do not matter.
''' </summary>
Public Class EditorTests
    Inherits FormsTest

    ''' <summary>
    ''' Built after the base constructor has reset openedForms to 1, so this window is the one that
    ''' count already includes. Further windows come from the menus, and opening them raises the
    ''' count, as the first test's final check of 3 shows.
    ''' </summary>
    Private ReadOnly first As New FormHtml()

    Public Sub New()
        first.Show()
    End Sub

    ''' <summary>
    ''' Removes carriage returns so text with either line ending compares equal to expectations
    ''' joined with vbLf.
    ''' </summary>
    Private Shared Function Lines(text As String) As String
        Return text.Replace(vbCr, "")
    End Function

    <Fact>
    Public Sub NewDocumentFromTheHtmlWindowCreatesTheFileAndOpensItsEditor()
        Dim page = Path.Combine(folder, "nueva.html")
        ' Index 0 picks the HTML type in the dialog's type list, and index 1 picks CSS.
        AnswerFile(page, 0)
        first.Nuevodocumento.PerformClick()
        Dim html = Opened(Of FormHtml)().Last()
        Assert.Equal(page, html.path)
        Assert.Equal("", File.ReadAllText(page))
        ' Creating a page through the dialog also opens the viewer.
        Assert.False(visorIsClosed)
        ' Each change to the box is written to the file at once, with ñ stored as &ntilde; because
        ' acentos starts True.
        html.RichTextBox1.AppendText("<p>año</p>")
        Assert.Equal("<p>a&ntilde;o</p>", File.ReadAllText(page))

        Dim sheet = Path.Combine(folder, "nueva.css")
        AnswerFile(sheet, 1)
        first.Nuevodocumento.PerformClick()
        Dim css = Opened(Of FormCss)().Single()
        Assert.Equal(sheet, css.pathCss)
        Assert.Equal(Programa & " - nueva.css", css.Text)
        css.RichTextBox1.AppendText("p { color: red }")
        Assert.Equal("p { color: red }", File.ReadAllText(sheet))
        ' Counts the first window, the new HTML editor and the CSS editor; the viewer opened for
        ' the page is not counted.
        Assert.Equal(3, openedForms)
    End Sub

    <Fact>
    Public Sub NewDocumentFromTheCssWindowCreatesTheFileAndOpensItsEditor()
        Dim origin As New FormCss()
        origin.Show()
        Dim page = Path.Combine(folder, "nueva.html")
        AnswerFile(page, 0)
        origin.newFileToolStrip.PerformClick()
        Dim html = Opened(Of FormHtml)().Last()
        Assert.Equal(page, html.path)
        ' A page created from the CSS window becomes the file the viewer shows.
        Assert.Equal(page, activePath)
        html.RichTextBox1.AppendText("<b>sí</b>")
        Assert.Equal("<b>s&iacute;</b>", File.ReadAllText(page))

        Dim sheet = Path.Combine(folder, "nueva.css")
        AnswerFile(sheet, 1)
        origin.newFileToolStrip.PerformClick()
        Dim css = Opened(Of FormCss)().Last()
        Assert.Equal(sheet, css.pathCss)
        css.RichTextBox1.AppendText("h1 {}")
        Assert.Equal("h1 {}", File.ReadAllText(sheet))
    End Sub
    <Fact>
    Public Sub OpenInANewWindowFromTheHtmlWindowShowsTheFilesText()
        Dim page = NewFile("cancion.html", "<p>canci&oacute;n</p>")
        AnswerFile(page, 0)
        first.AbrirEnNuevaVentana.PerformClick()
        Dim html = Opened(Of FormHtml)().Last()
        ' Entities become letters again for editing, while the file on disk keeps them.
        Assert.Equal("<p>canción</p>", html.RichTextBox1.Text)
        Assert.Equal(Programa & " - cancion.html", html.Text)
        Assert.True(html.FileRestoreToolStripItem.Visible)
        Assert.Equal("<p>canci&oacute;n</p>", File.ReadAllText(page))

        AnswerFile(NewFile("estilo.css", "p { font: &amp; }"), 1)
        first.AbrirEnNuevaVentana.PerformClick()
        ' &amp; is not one of the accent entities, so it stays in the box exactly as stored.
        Assert.Equal("p { font: &amp; }", Opened(Of FormCss)().Single().RichTextBox1.Text)
    End Sub

    <Fact>
    Public Sub OpenInANewWindowFromTheCssWindowShowsTheFilesText()
        Dim origin As New FormCss()
        origin.Show()
        AnswerFile(NewFile("cancion.html", "<p>canci&oacute;n</p>"), 0)
        origin.openNewWindowToolStrip.PerformClick()
        Assert.Equal("<p>canción</p>", Opened(Of FormHtml)().Last().RichTextBox1.Text)

        Dim sheet = NewFile("estilo.css", "p {}")
        AnswerFile(sheet, 1)
        origin.openNewWindowToolStrip.PerformClick()
        Dim css = Opened(Of FormCss)().Last()
        Assert.Equal(sheet, css.pathCss)
        Assert.Equal("p {}", css.RichTextBox1.Text)
    End Sub

    <Fact>
    Public Sub EditsInTheFirstWindowWaitForAFileThenSaveAsAndRestoreWriteIt()
        ' With no file yet, edits stay only in the box, with their letters unconverted.
        first.RichTextBox1.AppendText("<p>ñandú</p>")
        Assert.Equal("<p>ñandú</p>", first.RichTextBox1.Text)

        Dim page = Path.Combine(folder, "guardada.html")
        AnswerFile(page)
        first.Guardarcomo.PerformClick()
        Assert.Equal("<p>&ntilde;and&uacute;</p>", File.ReadAllText(page))
        Assert.Equal(Programa & " - guardada.html", first.Text)

        Dim notes = Path.Combine(folder, "notas.txt")
        ' Type index 1 is the CSS filter, but the HTML window still writes its entities, here to a
        ' .txt name.
        AnswerFile(notes, 1)
        first.Guardarcomo.PerformClick()
        first.RichTextBox1.AppendText(" más")
        Assert.Equal("<p>&ntilde;and&uacute;</p> m&aacute;s", File.ReadAllText(notes))
        ' Restore puts back the text the window had at its last save-as and writes that text to
        ' the file again.
        first.FileRestoreToolStripItem.PerformClick()
        Assert.Equal("<p>ñandú</p>", first.RichTextBox1.Text)
        Assert.Equal("<p>&ntilde;and&uacute;</p>", File.ReadAllText(notes))
    End Sub

    <Fact>
    Public Sub OpenDocumentReplacesTheTextWithoutWritingTheFileAndRestoreGoesBackToIt()
        Dim page = NewFile("abierta.html", "<p>canci&oacute;n ñ</p>")
        AnswerFile(page)
        ' Opening reads and decodes the file but does not write it back, so the bare ñ stays in
        ' the file until the text changes.
        first.AbrirHTML.PerformClick()
        Assert.Equal("<p>canción ñ</p>", first.RichTextBox1.Text)
        Assert.Equal(Programa & " - abierta.html", first.Text)
        Assert.True(first.FileRestoreToolStripItem.Visible)
        Assert.Equal("<p>canci&oacute;n ñ</p>", File.ReadAllText(page))

        first.RichTextBox1.Text = "<p>otra</p>"
        Assert.Equal("<p>otra</p>", File.ReadAllText(page))
        first.FileRestoreToolStripItem.PerformClick()
        Assert.Equal("<p>canción ñ</p>", first.RichTextBox1.Text)
        ' Restoring rewrites the file from the decoded text, so the bare ñ now comes back as
        ' &ntilde;.
        Assert.Equal("<p>canci&oacute;n &ntilde;</p>", File.ReadAllText(page))
    End Sub

    ''' <summary>Answers HtmlTemplate: a head with a title and a CSS file when title is given, then OK.</summary>
    Private Sub AnswerTemplate(Optional title As String = Nothing, Optional css As String = Nothing)
        Answer("HtmlTemplate",
            Sub(dialog)
                Dim template = CType(dialog, HtmlTemplate)
                template.headcheck.Checked = title IsNot Nothing
                If title IsNot Nothing Then
                    template.titlecheck.Checked = True
                    template.titletextbox.Text = title
                    template.csscheck.Checked = True
                    ' The CSS file dialog opens from inside the template dialog, so its answer is
                    ' set up within the template's answer, just before the button that opens it.
                    AnswerFile(css)
                    template.cssButton.PerformClick()
                End If
                template.OK_Button.PerformClick()
            End Sub)
    End Sub

    <Fact>
    Public Sub TemplateInAnEmptyDocumentBuildsHeadTitleAndCssLink()
        Dim css = NewFile("estilo.css")
        AnswerTemplate("Mi página", css)
        first.ToolStripButton1.PerformClick()
        Assert.Equal(String.Join(vbLf, "<html>", vbTab & "<head>", vbTab & vbTab & "<title>Mi página</title>",
                                 vbTab & vbTab & "<link href=""" & css & """ rel=""stylesheet"" type=""text/css"" />",
                                 vbTab & "</head>", vbTab & "<body>", vbTab & "</body>", "</html>"),
                     Lines(first.RichTextBox1.Text))
    End Sub

    <Fact>
    Public Sub TemplateOnADocumentWithTextKeepsItDropsItOrLeavesAll()
        first.RichTextBox1.Text = "<p>hola</p>"
        ' Existing text makes the template ask first. Each answer timer acts only on its own
        ' dialog type, so the two answers can be started in either order.
        AnswerMsgBox("Yes")
        AnswerTemplate()
        first.ToolStripButton1.PerformClick()
        Dim kept = String.Join(vbLf, "<html>", vbTab & "<body>", "<p>hola</p>", vbTab & "</body>", "</html>")
        Assert.Equal(kept, Lines(first.RichTextBox1.Text))

        ' Cancel ends before the template dialog opens, so no answer is set up for it, and the
        ' text stays as it was.
        AnswerMsgBox("Cancel")
        first.ToolStripButton1.PerformClick()
        Assert.Equal(kept, Lines(first.RichTextBox1.Text))

        ' No drops the old text and builds the template around an empty body.
        AnswerMsgBox("No")
        AnswerTemplate()
        first.ToolStripButton1.PerformClick()
        Assert.Equal(String.Join(vbLf, "<html>", vbTab & "<body>", vbTab & "</body>", "</html>"), Lines(first.RichTextBox1.Text))
    End Sub

    ''' <summary>Answers TableDialog with rows x columns, with border and class when cssClass is given.</summary>
    Private Sub AnswerTable(rows As Integer, columns As Integer, Optional cssClass As String = Nothing)
        Answer("TableDialog",
            Sub(dialog)
                Dim table = CType(dialog, TableDialog)
                table.FilasNumericUpDown.Value = rows
                table.ColumnasNumericUpDown.Value = columns
                table.BorderCheckBox.Checked = cssClass IsNot Nothing
                table.ClassCheckBox.Checked = cssClass IsNot Nothing
                table.ClassTextBox.Text = If(cssClass, "")
                table.OK_Button.PerformClick()
            End Sub)
    End Sub

    <Fact>
    Public Sub TableGoesInAtTheCaretFromTheToolbarAndTheMenu()
        first.RichTextBox1.Text = "<body></body>"
        ' Places the caret just after <body>, so the table goes between the tags.
        first.RichTextBox1.SelectionStart = 6
        AnswerTable(2, 3, "c")
        first.GenerarTablaToolStripButton.PerformClick()
        ' Cells are numbered Celda row-column from 1, each with the class. The border attribute
        ' comes with the class answer and is written with a space after the equals sign.
        Dim rows = From r In {1, 2} Select vbTab & "<tr>" & vbLf &
                       String.Concat(From c In {1, 2, 3} Select $"{vbTab}{vbTab}<td class=""c""> Celda{r}-{c}</td>{vbLf}") & vbTab & "</tr>" & vbLf
        Dim table = "<table border= ""1"">" & vbLf & String.Concat(rows) & "</table>"
        Assert.Equal("<body>" & table & "</body>", Lines(first.RichTextBox1.Text))

        first.RichTextBox1.SelectionStart = 6
        ' Zero rows give only the table's opening and closing tags, with no border because no
        ' class is given. Inserted at the same caret, this table lands before the first one.
        AnswerTable(0, 4)
        first.GenerarTablaToolStripMenuItem.PerformClick()
        Assert.Equal("<body><table>" & vbLf & "</table>" & table & "</body>", Lines(first.RichTextBox1.Text))
    End Sub

    <Fact>
    Public Sub InsertMenuPutsALinkADivAndAnImageAtTheCaret()
        Dim css = NewFile("estilo.css")
        Dim image = NewFile("foto.png")
        first.RichTextBox1.Text = "<head></head>"
        first.RichTextBox1.SelectionStart = 6
        AnswerFile(css)
        first.CssToolStripMenuItem.PerformClick()
        ' This link is spaced differently from the one the template writes.
        Dim link = "<link href = """ & css & """ rel = ""stylesheet"" type = ""text/css""/>"
        Assert.Equal("<head>" & link & "</head>", first.RichTextBox1.Text)

        first.RichTextBox1.SelectionStart = 6
        first.DivToolStripMenuItem1.PerformClick()
        Assert.Equal("<head><div></div>" & link & "</head>", first.RichTextBox1.Text)

        first.RichTextBox1.SelectionStart = 0
        AnswerFile(image)
        first.ImageToolStripMenuItem.PerformClick()
        ' The image's alt text is its file name. Only the start of the text is checked.
        Assert.StartsWith("<img src=""" & image & """ alt=""foto.png""><head>", first.RichTextBox1.Text)
    End Sub

    <Fact>
    Public Sub EditMenuUndoesRedoesCutsCopiesAndPastes()
        Dim box = first.RichTextBox1
        ' Setting SelectedText at the caret makes one undoable insert.
        box.SelectedText = "uno"
        first.DeshacerToolStripMenuItem.PerformClick()
        Assert.Equal("", box.Text)
        first.RehacerToolStripMenuItem.PerformClick()
        Assert.Equal("uno", box.Text)

        box.Select(0, 2)
        first.CopiarToolStripMenuItem.PerformClick()
        ' Pasting "un" at the end gives "unoun". Cutting the first three letters leaves "un" with
        ' the caret at 0, and pasting "uno" there gives "unoun" again.
        box.Select(3, 0)
        first.PegarToolStripMenuItem.PerformClick()
        Assert.Equal("unoun", box.Text)
        box.Select(0, 3)
        first.cortarToolStripMenuItem.PerformClick()
        Assert.Equal("un", box.Text)
        first.PegarToolStripMenuItem.PerformClick()
        Assert.Equal("unoun", box.Text)
    End Sub

    <Fact>
    Public Sub ClosingCountsEachEditorOffAndTheLastEndsTheProgramWithTheViewer()
        AnswerFile(NewFile("otra.html"))
        first.AbrirEnNuevaVentana.PerformClick()
        Dim second = Opened(Of FormHtml)().Last()
        ' Opens the viewer too, so the test can see that ending the program closes it.
        first.AbrirVisorHTML.PerformClick()
        Dim counts As New List(Of Integer)
        ' The closes run from a timer so they happen inside the message loop that Application.Run
        ' starts below. The Application.Exit reached through the last close then has a loop to
        ' end.
        Dim closer As New Timer With {.Interval = 50}
        AddHandler closer.Tick,
            Sub()
                closer.Dispose()
                first.Close()
                ' After the first close one editor remains, and after the second close the count
                ' reaches 0 and deleteform calls Application.Exit.
                counts.Add(openedForms)
                second.Close()
                counts.Add(openedForms)
            End Sub
        ' Ends the loop after five seconds if Exit never does, so a failure shows in the asserts
        ' instead of a hung test.
        Dim guard As New Timer With {.Interval = 5000}
        AddHandler guard.Tick, Sub() Application.ExitThread()
        closer.Start()
        guard.Start()
        Application.Run()
        guard.Dispose()
        ' The second count is 0, not -1, because deleteform sets the count back to 0 after Exit
        ' closes the closing window and counts it off again.
        Assert.Equal({1, 0}, counts)
        Assert.Empty(Application.OpenForms)
        Assert.True(visorIsClosed)
    End Sub
End Class
