' Edits a CSS file in a rich text box, rewriting it on disk after every change unless loading is
' in progress. It can link one HTML file to show in the shared VisorHtml viewer and refreshes that
' viewer when the text changes or this window becomes active. Toolbar handlers create or open
' further HTML or CSS editor windows and arrange this window beside the viewer. The enuso flag
' must be raised while text is loaded programmatically, or the load is written straight back to
' disk.
Imports System.IO

Public Class FormCss
    ''' <summary>
    ''' Linked HTML file; it starts as Nothing, and VB's = compares Nothing as equal to "", so both
    ''' mean no link in the checks below.
    ''' </summary>
    Public path As String
    ''' <summary>
    ''' CSS file that every text change is written to.
    ''' </summary>
    Public pathCss As String
    ''' <summary>
    ''' Raise this while assigning RichTextBox1.Text in code so TextChanged skips the save.
    ''' </summary>
    Public enuso As Boolean = False
    Private Sub RichTextBox1_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox1.TextChanged
        ' The StreamWriter overwrites pathCss with the full editor text on each keystroke rather
        ' than appending.
        If enuso = False Then
            Dim writer As New StreamWriter(pathCss)
            writer.Write(RichTextBox1.Text)
            writer.Close()
        End If
        ' The viewer is refreshed only when an HTML file is linked and VisorHtml is not closed.
        If Not path = "" Then
            If Not visorIsClosed Then
                VisorHtml.actualizar()
            End If
        End If
    End Sub

    Private Sub FormCss_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        deleteform()
    End Sub
    Private Sub visorHtmlToolStrip_Click(sender As Object, e As EventArgs) Handles visorHtmlToolStrip.Click
        Dim dialog As OpenFileDialog = New OpenFileDialog()
        dialog.Filter = htmlFilter
        If dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            path = dialog.FileName
            activePath = path
            ' If Show throws, the fallback just makes VisorHtml visible.
            Try
                VisorHtml.Show()
            Catch ex As Exception
                VisorHtml.Visible = True
            End Try
            VisorHtml.Size = New Size(412, 550)
            ' Centres the pair. On a 1920x1040 working area the viewer goes to (543, 245), and
            ' this window to (960, 245), leaving a 5-pixel gap.
            VisorHtml.Location = New Point(My.Computer.Screen.WorkingArea.Width / 2 - VisorHtml.Size.Width - 5,
                My.Computer.Screen.WorkingArea.Height / 2 - VisorHtml.Size.Height / 2)
            Me.Size = New Size(412, 549)
            Me.Location = VisorHtml.Location + New Point(VisorHtml.Size.Width + 5, 0)
            PosicionarVentanasToolStripButton.Visible = True
            OpenInNavigator.Visible = True
            ' The viewer is refreshed only when visorIsClosed is False.
            If Not visorIsClosed Then
                VisorHtml.actualizar()
            End If
        End If
    End Sub

    Private Sub FormCss_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If Not path = "" Then
            ' Refreshes only when another editor last set activePath, so activating the same
            ' window twice does not reload the viewer.
            If Not activePath = path Then
                activePath = path
                If Not visorIsClosed Then
                    VisorHtml.actualizar()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Starts False, so the first click uses the Else branch and splits the screen into halves.
    ''' </summary>
    Private posicionarSwitch As Boolean

    Private Sub PosicionarVentanasToolStripButton_Click(sender As Object, e As EventArgs) Handles PosicionarVentanasToolStripButton.Click
        ' Toggles between the centred 412-pixel layout used when linking HTML and two windows each
        ' half the working area wide.
        If posicionarSwitch Then
            Try
                VisorHtml.Show()
            Catch ex As Exception
                VisorHtml.Visible = True
            End Try
            VisorHtml.Size = New Size(412, 550)
            VisorHtml.Location = New Point(My.Computer.Screen.WorkingArea.Width / 2 - VisorHtml.Size.Width - 5,
                My.Computer.Screen.WorkingArea.Height / 2 - VisorHtml.Size.Height / 2)
            Me.Size = New Size(412, 549)
            Me.Location = VisorHtml.Location + New Point(VisorHtml.Size.Width + 5, 0)
            posicionarSwitch = False
        Else
            Try
                VisorHtml.Show()
            Catch ex As Exception
                VisorHtml.Visible = True
            End Try
            VisorHtml.Location = New Point(0, 0)
            ' Dividing with / gives a Double, which is rounded when passed to Size; a 1366-wide
            ' area gives 683 for each window.
            VisorHtml.Size = New Size(My.Computer.Screen.WorkingArea.Width / 2, My.Computer.Screen.WorkingArea.Height)
            Me.Size = New Size(My.Computer.Screen.WorkingArea.Width / 2, My.Computer.Screen.WorkingArea.Height)
            Me.Location = VisorHtml.Location + New Point(VisorHtml.Size.Width, 0)
            posicionarSwitch = True
        End If
        RichTextBox1.Focus()
    End Sub

    Private Sub newFileToolStrip_Click(sender As Object, e As EventArgs) Handles newFileToolStrip.Click
        Dim saveDialog = New SaveFileDialog()

        saveDialog.Filter = genericFilter
        If saveDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' FilterIndex is 1-based: 1 opens a new HTML editor, 2 a new CSS editor, and any other
            ' index just returns focus here.
            If saveDialog.FilterIndex = 1 Then
                Dim miform As FormHtml = New FormHtml()
                miform.path = saveDialog.FileName
                miform.Text = Programa + " - " + IO.Path.GetFileName(saveDialog.FileName)
                openedForms += 1
                activePath = miform.path
                ' Writing an empty string creates the chosen file or truncates an existing one
                ' before its editor opens.
                Dim writer As New StreamWriter(saveDialog.FileName)
                writer.Write("")
                writer.Close()

                miform.Show()
                miform.Location = Location + New Point(30, 30)
                If Not visorIsClosed Then
                    VisorHtml.actualizar()
                End If
            ElseIf saveDialog.FilterIndex = 2 Then
                Dim miform As FormCss = New FormCss()
                ' A new CSS editor gets only pathCss, so it has no HTML link and activePath is not
                ' changed.
                miform.pathCss = saveDialog.FileName
                miform.Text = Programa + " - " + IO.Path.GetFileName(saveDialog.FileName)
                openedForms += 1
                Dim writer As New StreamWriter(saveDialog.FileName)
                writer.Write("")
                writer.Close()
                miform.Show()
                miform.Location = Location + New Point(30, 30)
            Else
                RichTextBox1.Focus()

            End If
        End If
    End Sub

    Private Sub openNewWindow_Click(sender As Object, e As EventArgs) Handles openNewWindowToolStrip.Click
        Dim openDialog = New OpenFileDialog()
        openDialog.Filter = genericFilter

        If openDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If openDialog.FilterIndex = 1 Then
                Dim miform As FormHtml = New FormHtml()
                miform.path = openDialog.FileName
                miform.Text = Programa + " - " + IO.Path.GetFileName(openDialog.FileName)
                openedForms += 1
                activePath = miform.path
                ' enuso stays True while the HTML file's text, passed through HtmlToAcent, is put
                ' into the new editor.
                miform.enuso = True
                Dim reader As New StreamReader(openDialog.FileName)
                miform.RichTextBox1.Text = HtmlToAcent(reader.ReadToEnd())
                reader.Close()
                miform.enuso = False
                miform.Show()
                miform.Location = Location + New Point(30, 30)
                If Not visorIsClosed Then
                    VisorHtml.actualizar()
                End If
            ElseIf openDialog.FilterIndex = 2 Then
                Dim miform As FormCss = New FormCss()
                miform.pathCss = openDialog.FileName
                miform.Text = Programa + " - " + IO.Path.GetFileName(openDialog.FileName)
                openedForms += 1
                ' Without enuso here, assigning the text would fire TextChanged and write the file
                ' back to itself.
                miform.enuso = True
                Dim reader As New StreamReader(openDialog.FileName)
                miform.RichTextBox1.Text = reader.ReadToEnd()
                reader.Close()
                miform.enuso = False
                miform.Show()
                miform.Location = Location + New Point(30, 30)
            Else
                RichTextBox1.Focus()

            End If
        End If
    End Sub

    Private Sub OpenCssToolStrip_Click(sender As Object, e As EventArgs) Handles OpenCssToolStrip.Click
        Dim openDialog = New OpenFileDialog()
        openDialog.Filter = cssFilter
        If openDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then

            pathCss = openDialog.FileName
            Me.Text = Programa + " - " + IO.Path.GetFileName(openDialog.FileName)
            ' Switching to another CSS file drops the HTML link and hides the buttons that need
            ' it.
            path = ""
            enuso = True
            Dim reader As New StreamReader(pathCss)
            RichTextBox1.Text = reader.ReadToEnd()
            reader.Close()
            enuso = False
            PosicionarVentanasToolStripButton.Visible = False
            OpenInNavigator.Visible = False
            ' Unlike the other handlers, this refresh does not check visorIsClosed first.
            VisorHtml.actualizar()
        End If
        RichTextBox1.Focus()
    End Sub

    Private Sub FormCss_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Any Navegator value not listed leaves OpenInNavigator with its designer image and text.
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

    Private Sub OpenInDefaultBrowserToolStripItem_Click(sender As Object, e As EventArgs) Handles OpenInNavigator.Click
        ' Starts the linked HTML path through the shell. The button is shown only once an HTML
        ' file has been linked.
        Process.Start(path)
    End Sub

End Class
