''' <summary>
''' Values and routines shared by the editor windows (FormHtml, FormCss) and the viewer (VisorHtml).
''' </summary>
Public Module Globals
    Public Const Programa As String = "Web Workbench"
    Public Const htmlFilter As String = "Documento de html (*.html)|*.html"
    Public Const cssFilter As String = "Documento de css (*.css)|*.css"
    ' FilterIndex 1 is HTML and 2 is CSS in the new and open dialogs.
    Public Const genericFilter As String = htmlFilter & "|" & cssFilter

    ''' <summary>Editor windows open; the first window counts as one.</summary>
    Public openedForms As Integer = 1
    ''' <summary>The file that the viewer shows.</summary>
    Public activePath As String = ""
    Public visorIsClosed As Boolean = True
    ''' <summary>When set, FormHtml saves accented letters as HTML entities.</summary>
    Public acentos As Boolean = True

    ''' <summary>
    ''' Display name of the default web browser, as Windows records it under
    ''' Software\Clients\StartMenuInternet (the user's first, then the machine's). Empty if none.
    ''' </summary>
    Public ReadOnly Property Navegator As String
        Get
            For Each root In {My.Computer.Registry.CurrentUser, My.Computer.Registry.LocalMachine}
                Dim clients = root.OpenSubKey("Software\Clients\StartMenuInternet")
                If clients IsNot Nothing AndAlso clients.GetValue("") IsNot Nothing Then
                    Dim browser = clients.OpenSubKey(clients.GetValue(""))
                    If browser IsNot Nothing Then Return browser.GetValue("", "")
                End If
            Next
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' Counts off a closed editor window. Closing the last one ends the program, viewer included.
    ''' </summary>
    Public Sub deleteform()
        openedForms -= 1
        If openedForms = 0 Then
            Application.Exit()
            ' Exit closes every window, the one being closed too, which counts it off again.
            openedForms = 0
        End If
    End Sub

    ''' <summary>
    ''' Inverse of FormHtml.acentoToHtml: the 24 entities it writes become letters again, and all
    ''' other text passes through. Example: "canci&amp;oacute;n" becomes "canción".
    ''' </summary>
    Public Function HtmlToAcent(ByVal text As String) As String
        Dim letras As String = text
        letras = Replace(letras, "&agrave;", "à")
        letras = Replace(letras, "&aacute;", "á")
        letras = Replace(letras, "&egrave;", "è")
        letras = Replace(letras, "&eacute;", "é")
        letras = Replace(letras, "&igrave;", "ì")
        letras = Replace(letras, "&iacute;", "í")
        letras = Replace(letras, "&ograve;", "ò")
        letras = Replace(letras, "&oacute;", "ó")
        letras = Replace(letras, "&ugrave;", "ù")
        letras = Replace(letras, "&uacute;", "ú")
        letras = Replace(letras, "&ccedil;", "ç")
        letras = Replace(letras, "&ntilde;", "ñ")

        letras = Replace(letras, "&Agrave;", "À")
        letras = Replace(letras, "&Aacute;", "Á")
        letras = Replace(letras, "&Egrave;", "È")
        letras = Replace(letras, "&Eacute;", "É")
        letras = Replace(letras, "&Igrave;", "Ì")
        letras = Replace(letras, "&Iacute;", "Í")
        letras = Replace(letras, "&Ograve;", "Ò")
        letras = Replace(letras, "&Oacute;", "Ó")
        letras = Replace(letras, "&Ugrave;", "Ù")
        letras = Replace(letras, "&Uacute;", "Ú")
        letras = Replace(letras, "&Ccedil;", "Ç")
        letras = Replace(letras, "&Ntilde;", "Ñ")

        Return letras
    End Function
End Module
