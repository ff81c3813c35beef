Imports Microsoft.Win32

Public Class StartTests
    Implements IDisposable

    ''' <summary>
    ''' Key path whose default value names the default browser; Record writes it and ForgetBrowsers
    ''' deletes it under both CurrentUser and LocalMachine.
    ''' </summary>
    Private Const Clients As String = "Software\Clients\StartMenuInternet"

    ''' <summary>Starts the program as its Main does and reads the main window while it runs.</summary>
    Private Function StartAndRead() As (Form As FormHtml, Icon As Icon, Image As Image, Text As String)
        ' A fresh application object is built and run as Main would run it, and the result is
        ' filled in later from inside the message loop.
        Dim app As New Global.Web_Workbench.My.MyApplication()
        Dim seen As (Form As FormHtml, Icon As Icon, Image As Image, Text As String) = Nothing
        ' The tick fires on the UI thread only once app.Run pumps messages, and disposing the
        ' timer inside the handler keeps it from firing twice.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                timer.Dispose()
                ' Single throws if the start left no FormHtml open, or more than one.
                Dim main = Application.OpenForms.OfType(Of FormHtml)().Single()
                seen = (main, main.Icon, main.OpenInNavigator.Image, main.OpenInNavigator.Text)
                ' Closing the main window ends app.Run, which lets the function return what the
                ' tick saw.
                main.Close()
            End Sub
        ' The first test expects the start-and-close cycle to bring this back to 0.
        openedForms = 1
        timer.Start()
        app.Run({})
        Return seen
    End Function

    <Fact>
    Public Sub StartOpensTheHtmlEditorWithTheGenericBrowserButton()
        ' With no browser recorded in either hive, the button keeps its generic caption.
        ForgetBrowsers()
        Dim seen = StartAndRead()
        Assert.Equal("Editor de Html", seen.Form.Label1.Text)
        Assert.NotNull(seen.Icon)
        Assert.NotNull(seen.Image)
        Assert.Equal("Abrir html en navegador predeterminado", seen.Text)
        Assert.Equal(0, openedForms)
    End Sub

    Private Sub Record(root As RegistryKey, browser As String)
        Using key = root.CreateSubKey(Clients)
            ' An empty value name writes the key's default value.
            key.SetValue("", browser)
            key.CreateSubKey(browser).SetValue("", browser)
        End Using
    End Sub

    <Fact>
    Public Sub StartNamesTheDefaultBrowserRecordedInTheRegistry()
        Record(Registry.LocalMachine, "Mozilla Firefox")
        Assert.Equal("Abrir Html en Mozilla Firefox", StartAndRead().Text)
        ' The CurrentUser entry is written while the LocalMachine one still exists, and its name
        ' is the one expected, so CurrentUser takes precedence.
        Record(Registry.CurrentUser, "Google Chrome")
        Assert.Equal("Abrir Html en Google Chrome", StartAndRead().Text)
    End Sub

    <Fact>
    Public Sub HtmlToAcentTurnsTheEntitiesBackIntoLetters()
        Dim entities = "&agrave;&aacute;&egrave;&eacute;&igrave;&iacute;&ograve;&oacute;&ugrave;&uacute;&ccedil;&ntilde;" &
                       "&Agrave;&Aacute;&Egrave;&Eacute;&Igrave;&Iacute;&Ograve;&Oacute;&Ugrave;&Uacute;&Ccedil;&Ntilde;"
        Assert.Equal("àáèéìíòóùúçñÀÁÈÉÌÍÒÓÙÚÇÑ", HtmlToAcent(entities))
        ' Only the listed accented-letter entities are converted, so &amp;, &Aring; and an entity
        ' without its semicolon stay as written.
        Assert.Equal("<p>&amp; &Aring; &aacute canción</p>", HtmlToAcent("<p>&amp; &Aring; &aacute canción</p>"))
    End Sub

    ''' <summary>
    ''' xUnit disposes each test instance, so the keys are cleared after every test; False makes
    ''' deleting an absent key a no-op.
    ''' </summary>
    Private Sub ForgetBrowsers() Implements IDisposable.Dispose
        Registry.CurrentUser.DeleteSubKeyTree(Clients, False)
        Registry.LocalMachine.DeleteSubKeyTree(Clients, False)
    End Sub
End Class
