<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRevalidacionExluyente
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.LbTitulo = New System.Windows.Forms.Label
        Me.lbMateria = New System.Windows.Forms.Label
        Me.cbxMaterias = New System.Windows.Forms.ComboBox
        Me.tlpPrincipal = New System.Windows.Forms.TableLayoutPanel
        Me.tlpMaterias = New System.Windows.Forms.TableLayoutPanel
        Me.tlpBotones = New System.Windows.Forms.TableLayoutPanel
        Me.tlpPrincipal.SuspendLayout()
        Me.tlpMaterias.SuspendLayout()
        Me.tlpBotones.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancelar
        '
        Me.btnCancelar.BackColor = System.Drawing.Color.White
        Me.btnCancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.ForeColor = System.Drawing.Color.Red
        Me.btnCancelar.Location = New System.Drawing.Point(337, 3)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(76, 28)
        Me.btnCancelar.TabIndex = 2
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.White
        Me.btnAceptar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.ForeColor = System.Drawing.Color.Blue
        Me.btnAceptar.Location = New System.Drawing.Point(449, 3)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(76, 28)
        Me.btnAceptar.TabIndex = 3
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.UseVisualStyleBackColor = False
        '
        'LbTitulo
        '
        Me.LbTitulo.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LbTitulo.AutoSize = True
        Me.LbTitulo.BackColor = System.Drawing.Color.White
        Me.LbTitulo.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbTitulo.ForeColor = System.Drawing.Color.Black
        Me.LbTitulo.Location = New System.Drawing.Point(3, 20)
        Me.LbTitulo.Name = "LbTitulo"
        Me.LbTitulo.Size = New System.Drawing.Size(528, 14)
        Me.LbTitulo.TabIndex = 0
        Me.LbTitulo.Text = "Seleccione la Materia"
        '
        'lbMateria
        '
        Me.lbMateria.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbMateria.AutoSize = True
        Me.lbMateria.BackColor = System.Drawing.Color.White
        Me.lbMateria.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMateria.ForeColor = System.Drawing.Color.Blue
        Me.lbMateria.Location = New System.Drawing.Point(3, 7)
        Me.lbMateria.Name = "lbMateria"
        Me.lbMateria.Size = New System.Drawing.Size(57, 14)
        Me.lbMateria.TabIndex = 0
        Me.lbMateria.Text = "Materia"
        '
        'cbxMaterias
        '
        Me.cbxMaterias.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbxMaterias.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbxMaterias.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbxMaterias.BackColor = System.Drawing.Color.White
        Me.cbxMaterias.DisplayMember = "materia_opcion"
        Me.cbxMaterias.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxMaterias.ForeColor = System.Drawing.Color.Black
        Me.cbxMaterias.FormattingEnabled = True
        Me.cbxMaterias.Location = New System.Drawing.Point(66, 3)
        Me.cbxMaterias.MaxDropDownItems = 20
        Me.cbxMaterias.Name = "cbxMaterias"
        Me.cbxMaterias.Size = New System.Drawing.Size(459, 22)
        Me.cbxMaterias.TabIndex = 1
        Me.cbxMaterias.ValueMember = "clave_materia_opcion"
        '
        'tlpPrincipal
        '
        Me.tlpPrincipal.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpPrincipal.ColumnCount = 1
        Me.tlpPrincipal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpPrincipal.Controls.Add(Me.LbTitulo, 0, 0)
        Me.tlpPrincipal.Controls.Add(Me.tlpMaterias, 0, 1)
        Me.tlpPrincipal.Controls.Add(Me.tlpBotones, 0, 2)
        Me.tlpPrincipal.Location = New System.Drawing.Point(12, 12)
        Me.tlpPrincipal.Name = "tlpPrincipal"
        Me.tlpPrincipal.RowCount = 3
        Me.tlpPrincipal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpPrincipal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpPrincipal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpPrincipal.Size = New System.Drawing.Size(534, 163)
        Me.tlpPrincipal.TabIndex = 13
        '
        'tlpMaterias
        '
        Me.tlpMaterias.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpMaterias.ColumnCount = 2
        Me.tlpMaterias.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpMaterias.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMaterias.Controls.Add(Me.lbMateria, 0, 0)
        Me.tlpMaterias.Controls.Add(Me.cbxMaterias, 1, 0)
        Me.tlpMaterias.Location = New System.Drawing.Point(3, 67)
        Me.tlpMaterias.Name = "tlpMaterias"
        Me.tlpMaterias.RowCount = 1
        Me.tlpMaterias.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpMaterias.Size = New System.Drawing.Size(528, 28)
        Me.tlpMaterias.TabIndex = 14
        '
        'tlpBotones
        '
        Me.tlpBotones.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpBotones.ColumnCount = 4
        Me.tlpBotones.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpBotones.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpBotones.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tlpBotones.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpBotones.Controls.Add(Me.btnCancelar, 1, 0)
        Me.tlpBotones.Controls.Add(Me.btnAceptar, 3, 0)
        Me.tlpBotones.Location = New System.Drawing.Point(3, 118)
        Me.tlpBotones.Name = "tlpBotones"
        Me.tlpBotones.RowCount = 1
        Me.tlpBotones.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpBotones.Size = New System.Drawing.Size(528, 34)
        Me.tlpBotones.TabIndex = 15
        '
        'FRevalidacionExluyente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(558, 187)
        Me.ControlBox = False
        Me.Controls.Add(Me.tlpPrincipal)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FRevalidacionExluyente"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Opciones para revalidación"
        Me.tlpPrincipal.ResumeLayout(False)
        Me.tlpPrincipal.PerformLayout()
        Me.tlpMaterias.ResumeLayout(False)
        Me.tlpMaterias.PerformLayout()
        Me.tlpBotones.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents LbTitulo As System.Windows.Forms.Label
    Friend WithEvents lbMateria As System.Windows.Forms.Label
    Friend WithEvents cbxMaterias As System.Windows.Forms.ComboBox
    Friend WithEvents tlpPrincipal As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpBotones As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpMaterias As System.Windows.Forms.TableLayoutPanel
End Class
