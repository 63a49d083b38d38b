''' <summary>
''' Asks the user to pick one of two mutually exclusive options for the subject text passed to
''' MuestraDlg, and returns the choice as a number. MuestraDlg fills the label and shows the form
''' modally. The checkbox handlers keep at most one option checked. The Aceptar and Cancelar
''' handlers set the shared resultado field and close the form. MuestraDlg then returns that field.
''' </summary>
Public Class FOpciones
    ''' <summary>
    ''' Holds -1 for cancel, 0 when chbNueva is chosen and 1 when chbIgual is chosen; it starts at
    ''' -1.
    ''' </summary>
    Dim resultado As Short = -1
    Private Sub chbNueva_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbNueva.CheckStateChanged
        If CType(sender, CheckBox).CheckState = CheckState.Checked Then
            CType(sender, CheckBox).ForeColor = Color.Blue
            ' Unchecking the other box keeps the two options exclusive; that fires chbIgual's
            ' handler, which only recolors it black.
            chbIgual.CheckState = CheckState.Unchecked
        Else
            CType(sender, CheckBox).ForeColor = Color.Black
        End If
    End Sub

    Private Sub chbIgual_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbIgual.CheckStateChanged
        If CType(sender, CheckBox).CheckState = CheckState.Checked Then
            CType(sender, CheckBox).ForeColor = Color.Blue
            chbNueva.CheckState = CheckState.Unchecked
        Else
            CType(sender, CheckBox).ForeColor = Color.Black
        End If
    End Sub

    Private Sub bCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bCancelar.Click
        resultado = -1
        Me.Close()
    End Sub

    Private Sub bAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bAceptar.Click
        ' With nothing checked, the form stays open, so the user must choose an option or cancel.
        If chbNueva.CheckState = CheckState.Unchecked AndAlso chbIgual.CheckState = CheckState.Unchecked Then
            MessageBoxx("Es necesario que seleccione alguna opción...", "AVISO", MessageBoxButtons.OK, _
                       MessageBoxIcon.Exclamation)
        Else
            If chbNueva.CheckState = CheckState.Checked Then
                resultado = 0
                Me.Close()
            Else
                If chbIgual.CheckState = CheckState.Checked Then
                    resultado = 1
                    Me.Close()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' ShowDialog blocks until a handler calls Close; for example, checking chbIgual and pressing
    ''' Aceptar returns 1.
    ''' </summary>
    Public Function MuestraDlg(ByVal materia As String) As Short
        lbMateria.Text = materia
        ShowDialog()
        Return resultado
    End Function

    Private Sub bAceptar_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles bAceptar.MouseLeave
        CType(sender, Button).BackColor = Color.White
        CType(sender, Button).ForeColor = Color.Blue
    End Sub

    ''' <summary>
    ''' MouseMove repaints the button on every movement over it, and MouseLeave restores its colors.
    ''' </summary>
    Private Sub bAceptar_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles bAceptar.MouseMove
        CType(sender, Button).BackColor = Color.Blue
        CType(sender, Button).ForeColor = Color.White
    End Sub

    Private Sub bCancelar_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles bCancelar.MouseLeave
        CType(sender, Button).BackColor = Color.White
        CType(sender, Button).ForeColor = Color.Red
    End Sub

    Private Sub bCancelar_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles bCancelar.MouseMove
        CType(sender, Button).BackColor = Color.Red
        CType(sender, Button).ForeColor = Color.White
    End Sub

    Private Function MessageBoxx(ByVal mensaje As String, Optional ByVal titulo As String = "", Optional ByVal botones As MessageBoxButtons = MessageBoxButtons.OK, Optional ByVal icono As MessageBoxIcon = MessageBoxIcon.Error) As DialogResult
        ' The message box is shown while a MessageBoxx built on this form exists, and Using
        ' disposes that object after Show returns.
        Using msg As New MessageBoxx(Me)
            Return MessageBox.Show(mensaje, titulo, botones, icono)
        End Using
    End Function

End Class
