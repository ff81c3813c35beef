''' <summary>
''' Tests the HTML viewer window as FormHtml and FormCss windows drive it, each starting from one
''' shown FormHtml editor. Files are opened through dialog answers prepared with AnswerFile. Viewer
''' finds the one open VisorHtml, and Title pumps messages before reading its caption. The tests
''' check that the caption follows the page title as "Web Workbench - title", that the viewer
''' switches to the activated editor, and that the arrange buttons alternate between a centred pair
''' and two screen halves.
''' </summary>
Public Class ViewerTests
    Inherits FormsTest

    Private ReadOnly first As New FormHtml()

    Public Sub New()
        first.Show()
    End Sub

    Private Function Viewer() As VisorHtml
        ' Single throws unless exactly one viewer is open.
        Return Opened(Of VisorHtml)().Single()
    End Function

    ''' <summary>The viewer's caption once the pages sent to it have loaded.</summary>
    Private Function Title() As String
        Application.DoEvents()
        Return Viewer().Text
    End Function

    ''' <summary>Abrir documento en nueva ventana from the first window, answered with an HTML file.</summary>
    Private Function OpenWindow(name As String, text As String) As FormHtml
        AnswerFile(NewFile(name, text))
        first.AbrirEnNuevaVentana.PerformClick()
        ' The newly opened editor is taken to be the last FormHtml in the list.
        Return Opened(Of FormHtml)().Last()
    End Function

    <Fact>
    Public Sub ViewerShowsTheWindowsPageAndFollowsItsTitle()
        AnswerFile(NewFile("hola.html", "<html><title>Hola</title></html>"))
        first.AbrirHTML.PerformClick()
        first.AbrirVisorHTML.PerformClick()
        ' Refreshed again before the first page has loaded.
        Viewer().Button1.PerformClick()
        Assert.False(visorIsClosed)
        Assert.True(Viewer().Visible)
        Assert.Equal("Web Workbench - Hola", Title())

        first.RichTextBox1.Text = "<html><title>Adiós</title></html>"
        Assert.Equal("Web Workbench - Adiós", Title())

        ' The file is changed on disk without touching the editor, and the refresh then shows a
        ' page with no title as the bare "Web Workbench".
        File.WriteAllText(first.path, "<p>sin titulo</p>")
        Viewer().Button1.PerformClick()
        Assert.Equal("Web Workbench", Title())

        ' After Save As, edits in the editor still update the caption, so the viewer follows the
        ' new file.
        AnswerFile(Path.Combine(folder, "copia.html"))
        first.Guardarcomo.PerformClick()
        first.RichTextBox1.Text = "<title>Copia</title>"
        Assert.Equal("Web Workbench - Copia", Title())
    End Sub

    <Fact>
    Public Sub ViewerMovesToTheActivatedWindowAndClosingItIsNoted()
        Dim one = OpenWindow("uno.html", "<title>Uno</title>")
        Dim two = OpenWindow("dos.html", "<title>Dos</title>")
        two.AbrirVisorHTML.PerformClick()
        Assert.Equal("Web Workbench - Dos", Title())
        Activate(one)
        Assert.Equal(one.path, activePath)
        Assert.Equal("Web Workbench - Uno", Title())
        Viewer().Close()
        Assert.True(visorIsClosed)
    End Sub

    <Fact>
    Public Sub CssWindowShowsItsPageBesideItAndItsEditsRefreshIt()
        Dim page = NewFile("pagina.html", "<title>Pagina</title>")
        ' A .css answer makes the new-window command open a FormCss.
        AnswerFile(NewFile("estilo.css", "p {}"), 1)
        first.AbrirEnNuevaVentana.PerformClick()
        Dim css = Opened(Of FormCss)().Single()
        AnswerFile(page)
        css.visorHtmlToolStrip.PerformClick()
        Assert.Equal("Web Workbench - Pagina", Title())
        ' 417 is the editor width of 412 plus a 5 pixel gap, which places the CSS window just
        ' right of the viewer.
        Assert.Equal(Viewer().Location + New Size(417, 0), css.Location)
        Assert.True(css.PosicionarVentanasToolStripButton.Visible)
        Assert.True(css.OpenInNavigator.Visible)

        File.WriteAllText(page, "<title>Nueva</title>")
        css.RichTextBox1.AppendText(" p { color: red }")
        Assert.Equal("Web Workbench - Nueva", Title())

        AnswerFile(NewFile("otro.css", "h1 {}"))
        ' Once another CSS file is opened, the page link is dropped, so later edits leave the
        ' caption at "Nueva".
        css.OpenCssToolStrip.PerformClick()
        Assert.Equal("h1 {}", css.RichTextBox1.Text)
        Assert.Equal(Programa & " - otro.css", css.Text)
        Assert.Equal("", css.path)
        Assert.False(css.PosicionarVentanasToolStripButton.Visible)
        Assert.False(css.OpenInNavigator.Visible)
        File.WriteAllText(page, "<title>Otra</title>")
        css.RichTextBox1.AppendText(" h2 {}")
        Assert.Equal("Web Workbench - Nueva", Title())
    End Sub

    Private Function Centred() As Rectangle
        Dim area = My.Computer.Screen.WorkingArea
        ' For a 1920x1040 working area this gives X = 960 - 412 - 5 = 543 and Y = 520 - 275 = 245.
        Return New Rectangle(CInt(area.Width / 2 - 412 - 5), CInt(area.Height / 2 - 550 / 2), 412, 550)
    End Function

    Private Function Half(right As Boolean) As Rectangle
        Dim area = My.Computer.Screen.WorkingArea
        ' For a width of 1920, the left half is (0, 0, 960, height) and the right half starts at X
        ' = 960.
        Return New Rectangle(If(right, CInt(area.Width / 2), 0), 0, CInt(area.Width / 2), area.Height)
    End Function

    <Fact>
    Public Sub ArrangeInTheHtmlWindowAlternatesTheCentredPairAndTheHalves()
        ' Clicks alternate: the first gives the centred pair, the second gives the halves, and the
        ' third gives the centred pair again.
        first.PosicionarVentanas.PerformClick()
        Assert.Equal(Centred(), Viewer().Bounds)
        Assert.Equal(Centred().Location + New Size(417, 0), first.Location)
        Assert.Equal(New Size(412, 550), first.Size)
        first.PosicionarVentanas.PerformClick()
        Assert.Equal(Half(False), Viewer().Bounds)
        Assert.Equal(Half(True), first.Bounds)
        first.PosicionarVentanas.PerformClick()
        Assert.Equal(Centred(), Viewer().Bounds)
    End Sub

    <Fact>
    Public Sub ArrangeInTheCssWindowAlternatesTheHalvesAndTheCentredPair()
        Dim css As New FormCss()
        css.Show()
        ' The CSS window's first click gives the halves, the reverse of the HTML window's order.
        css.PosicionarVentanasToolStripButton.PerformClick()
        Assert.Equal(Half(False), Viewer().Bounds)
        Assert.Equal(Half(True), css.Bounds)
        css.PosicionarVentanasToolStripButton.PerformClick()
        Assert.Equal(Centred(), Viewer().Bounds)
        ' The expected height is 549, one pixel less than the viewer's 550.
        Assert.Equal(New Rectangle(Centred().X + 417, Centred().Y, 412, 549), css.Bounds)
    End Sub
End Class
