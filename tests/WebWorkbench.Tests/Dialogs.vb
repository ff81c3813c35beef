<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Answers the program's modal dialogs as a person would: a timer started before the click finds
''' the dialog among the open forms and works its controls.
''' </summary>
Public Module Dialogs
    Public Sub Answer(formType As String, respond As Action(Of Form))
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = formType AndAlso f.Visible)
                If dialog Is Nothing Then Return
                timer.Dispose()
                respond(dialog)
            End Sub
        timer.Start()
    End Sub

    ''' <summary>Picks a file type (0 is the first) and a file name, then Save or Open.</summary>
    Public Sub AnswerFile(fileName As String, Optional typeIndex As Integer = 0)
        Answer("DialogForm",
            Sub(dialog)
                Dim combos = Controls(dialog).OfType(Of ComboBox)().ToList()
                combos(0).SelectedIndex = typeIndex
                combos(1).Text = fileName
                Click(dialog, "Save", "Open")
            End Sub)
    End Sub

    Public Sub AnswerMsgBox(button As String)
        Answer("MessageBoxForm", Sub(dialog) Click(dialog, button))
    End Sub

    Public Sub Click(dialog As Form, ParamArray texts As String())
        Controls(dialog).OfType(Of Button)().First(Function(b) texts.Contains(b.Text)).PerformClick()
    End Sub

    ''' <summary>
    ''' What a window manager does when a person clicks a window. Xvfb runs none, so Form.Activate
    ''' changes nothing there; the form is told directly.
    ''' </summary>
    Public Sub Activate(window As Form)
        GetType(Form).GetMethod("OnActivated", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(window, {EventArgs.Empty})
    End Sub

    Public Function Controls(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(Controls(c)))
    End Function
End Module

''' <summary>
''' Each test starts as the program does, with one editor window counted and the viewer closed,
''' in a folder of its own; the windows it leaves open are disposed afterwards.
''' </summary>
Public MustInherit Class FormsTest
    Implements IDisposable

    Protected ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Protected Sub New()
        Directory.CreateDirectory(folder)
        ' Mono's file dialogs fall back to the desktop when the folder they used last is gone, and
        ' stop on a message box first when that is missing too.
        Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.Desktop))
        openedForms = 1
        visorIsClosed = True
        activePath = ""
    End Sub

    Protected Function NewFile(name As String, Optional text As String = "") As String
        Dim file = Path.Combine(folder, name)
        IO.File.WriteAllText(file, text)
        Return file
    End Function

    Protected Function Opened(Of T As Form)() As List(Of T)
        Return Application.OpenForms.OfType(Of T)().ToList()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        Directory.Delete(folder, True)
    End Sub
End Class
