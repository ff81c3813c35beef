''' <summary>
''' Dialog that builds table markup. The caller should read generatedText only after an OK result.
''' </summary>
Public Class TableDialog
    ''' <summary>
    ''' Cadena de caracteres que contendra la estructura de la tabla generada.
    ''' </summary>
    Public generatedText As String

    ''' <summary>
    ''' Boton aceptar del dialogo. Almacena el codigo de la tabla en la variable generatedText
    ''' </summary>
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        generatedText = "<table"

        If Me.BorderCheckBox.Checked Then
            generatedText += " border= " + Chr(34) + "1" + Chr(34)
        End If

        generatedText += ">" + vbCrLf

        ' Value is a count. At 0 the loop never runs, so zero rows give only the table tags.
        For fila = 1 To Me.FilasNumericUpDown.Value
            generatedText += vbTab + "<tr>" + vbCrLf
            For columna = 1 To Me.ColumnasNumericUpDown.Value
                generatedText += vbTab + vbTab + "<td"
                If Me.ClassCheckBox.Checked Then
                    ' The same class value goes on every cell.
                    generatedText += " class=" + Chr(34) + Me.ClassTextBox.Text + Chr(34)
                End If
                ' Each cell holds its position, e.g. row 2, column 3 gives " Celda2-3".
                generatedText += "> Celda" + fila.ToString + "-" + columna.ToString + "</td>" + vbCrLf
            Next
            generatedText += vbTab + "</tr>" + vbCrLf
        Next
        generatedText += "</table>"

        ' The result is set before closing so that ShowDialog returns OK to the caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Boton cancelar del formulario
    ''' </summary>
    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Control activas y desactivadas en el formulario
    ''' </summary>
    Private Sub TableDialog_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.ClassTextBox.Text = ""
        ' Setting Checked to False when it is already false raises no CheckedChanged, so the box
        ' is disabled here directly.
        Me.ClassTextBox.Enabled = False
        Me.ClassCheckBox.Checked = False
        Me.BorderCheckBox.Checked = False
        Me.FilasNumericUpDown.Value = 0
        Me.ColumnasNumericUpDown.Value = 0
    End Sub

    ''' <summary>
    ''' Evento info del checkBox para generar el atributo class.
    ''' </summary>
    Private Sub ClassCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles ClassCheckBox.CheckedChanged
        If Me.ClassCheckBox.Checked = True Then
            Me.ClassTextBox.Enabled = True
        Else
            Me.ClassTextBox.Enabled = False
        End If
    End Sub

End Class
