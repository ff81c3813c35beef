''' <summary>
''' Preview window for the current page. The main program tracks whether it is open through
''' visorIsClosed.
''' </summary>
Public Class VisorHtml

    ''' <summary>
    ''' Funcion de carga del formulario
    ''' </summary>
    Private Sub VisorHtml_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Establecer la posicion del formulario.
        Me.Location = New Point(My.Computer.Screen.WorkingArea.Width / 2 - Me.Size.Width - 5, _
                                My.Computer.Screen.WorkingArea.Height / 2 - Me.Size.Height / 2)
    End Sub

    ''' <summary>
    ''' Funcion para actualizar el formulario. Navega a la direccion establecida, por defecto se
    ''' le pasa el argumento "activePath" para poder cambiarla desde el documento principal.
    ''' </summary>
    Public Sub actualizar()
        ' activePath is read at each call, so the main document can change the target before
        ' refreshing. The page loads after Navigate returns; its title is read once it has loaded.
        Me.WebBrowser1.Navigate(activePath)
    End Sub

    ''' <summary>
    ''' Actualizar el titulo del formulario cuando la pagina ha terminado de cargar
    ''' </summary>
    Private Sub WebBrowser1_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        If Me.WebBrowser1.Document.Title = "" Then
            Me.Text = Programa
        Else
            Me.Text = Programa + " - " + Me.WebBrowser1.Document.Title
        End If

    End Sub

    ''' <summary>
    ''' Boton del formulario para actualizar
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        actualizar()
    End Sub

    ''' <summary>
    ''' Indica que el formulario se ha cerrado
    ''' </summary>
    Private Sub VisorHtml_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Set on closing and cleared on Shown, so the flag stays true from close until the window
        ' is displayed again.
        visorIsClosed = True
    End Sub

    ''' <summary>
    ''' Indica que el formulario se ha hecho visible
    ''' </summary>
    Private Sub VisorHtml_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        visorIsClosed = False
    End Sub

End Class
