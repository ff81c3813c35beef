' Builds an HTML skeleton string from the dialog's choices: an optional head with a title and a
' stylesheet link, then a body that can wrap text supplied by the caller. The checkbox handlers
' cascade: head unlocks the title and css checks, and those unlock their own inputs. Unticking a
' box clears the values that depend on it. OK fills generatedText before closing, so the caller
' reads it after ShowDialog returns OK, and sets insertActualText and insertText before showing
' the dialog.
Imports System.IO

Public Class HtmlTemplate
    ''' <summary>
    ''' Read only by generateTemplate; when True, insertText goes inside the body.
    ''' </summary>
    Public insertActualText As Boolean 'flag para ver si hay archivo actual
    Private cssFilename As String
    ''' <summary>
    ''' Emptied on Load and filled only by OK, so a cancelled dialog leaves it empty.
    ''' </summary>
    Public generatedText As String
    Public insertText As String 'en caso de que haya archivo actual
    ''' <summary>
    ''' Starts with head unticked, so every dependent control is disabled; insertActualText and
    ''' insertText are left as the caller set them.
    ''' </summary>
    Private Sub HtmlTemplate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'todas las cajas en falso
        headcheck.Checked = False
        titlecheck.Checked = False
        titlecheck.Enabled = False
        titletextbox.Enabled = False
        titletextbox.Text = ""
        titleEnd.Enabled = False
        csscheck.Checked = False
        csscheck.Enabled = False
        csstextbox.Enabled = False
        csstextbox.Text = ""
        cssButton.Enabled = False
        cssEnd.Enabled = False
        generatedText = ""
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' Runs before the close so the result exists when ShowDialog returns.
        generateTemplate()
        DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub cssButton_Click(sender As Object, e As EventArgs) Handles cssButton.Click
        Dim target As New OpenFileDialog
        target.Filter = "Documento de Css (*.css)|*.css"
        If target.ShowDialog() = DialogResult.OK Then
            ' The full path is kept for the href while the box shows only the name, e.g.
            ' C:\web\site.css shows as site.css.
            Me.cssFilename = target.FileName
            csstextbox.Text = Path.GetFileName(target.FileName)
        End If
    End Sub

    Private Sub titlecheck_CheckedChanged(sender As Object, e As EventArgs) Handles titlecheck.CheckedChanged
        If titlecheck.Checked = True Then
            Me.titletextbox.Enabled = True
            Me.titleEnd.Enabled = True
        Else
            Me.titletextbox.Enabled = False
            Me.titletextbox.Text = ""
            Me.titleEnd.Enabled = False
        End If
    End Sub

    Private Sub csscheck_CheckedChanged(sender As Object, e As EventArgs) Handles csscheck.CheckedChanged
        If csscheck.Checked = True Then
            Me.cssButton.Enabled = True
            Me.csstextbox.Enabled = True
            Me.cssEnd.Enabled = True
        Else
            Me.cssButton.Enabled = False
            Me.csstextbox.Enabled = False
            Me.csstextbox.Text = ""
            ' Clearing the path means re-ticking without browsing gives an empty href, not the
            ' earlier file.
            Me.cssFilename = ""
            Me.cssEnd.Enabled = False
        End If
    End Sub

    Private Sub headcheck_CheckedChanged(sender As Object, e As EventArgs) Handles headcheck.CheckedChanged
        If headcheck.Checked = True Then
            Me.titlecheck.Enabled = True
            Me.titleEnd.Enabled = True
            Me.csscheck.Enabled = True
            Me.cssEnd.Enabled = True
        Else
            ' Unticking title and css also fires their own handlers, which clear their inputs and
            ' the css path.
            Me.titlecheck.Checked = False
            Me.titlecheck.Enabled = False
            Me.titletextbox.Enabled = False
            Me.titletextbox.Text = ""
            Me.titleEnd.Enabled = False
            Me.csscheck.Checked = False
            Me.csscheck.Enabled = False
            Me.csstextbox.Enabled = False
            Me.csstextbox.Text = ""
            Me.cssButton.Enabled = False
            Me.cssEnd.Enabled = False
        End If
    End Sub
    'generate
    Private Sub generateTemplate()
        'inicio del html
        generatedText = "<html>" & vbNewLine
        If headcheck.Checked Then
            ' Title and css are emitted only inside the head block.
            generatedText = generatedText & vbTab & "<head>" & vbNewLine
            If titlecheck.Checked Then
                generatedText = generatedText & vbTab & vbTab & "<title>" & titletextbox.Text & "</title>" & vbNewLine
            End If
            If csscheck.Checked Then
                ' Chr(34) writes the double quotes around each attribute value.
                generatedText = generatedText & vbTab & vbTab & "<link href=" & Chr(34) & cssFilename & Chr(34) & " rel=" & Chr(34) & "stylesheet" & Chr(34) & " type=" & Chr(34) & "text/css" & Chr(34) & " />" & vbNewLine
            End If
            generatedText = generatedText & vbTab & "</head>" & vbNewLine
        End If
        'conenido de la pagina
        generatedText = generatedText & vbTab & "<body>" & vbNewLine
        If insertActualText = True Then
            ' insertText is added without indentation; an empty value still adds a blank line.
            generatedText = generatedText & insertText & vbNewLine
        End If
        ' No newline follows </html>.
        generatedText = generatedText & vbTab & "</body>" & vbNewLine & "</html>"
    End Sub
End Class
