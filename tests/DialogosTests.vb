Imports System.Windows.Forms
Imports AutorizacionesMaterias
Imports AutorizacionesMaterias.Compartida
Imports Xunit

' Drives the real dialogs: the clicks start from the form's Shown event, and the controls are found
' by their names.
Public Class DialogosTests
    ''' <summary>
    ''' Searches nested containers too and takes the first match. A missing name throws at (0), and
    ''' a control of another type fails the CType.
    ''' </summary>
    Private Shared Function Control(Of T As Control)(ByVal form As Form, ByVal nombre As String) As T
        Return CType(form.Controls.Find(nombre, True)(0), T)
    End Function

    Friend Shared Sub AlMostrarse(ByVal form As Form, ByVal accion As Action)
        ' The modal loop blocks the test, so actions can only run from the form's own events.
        ' BeginInvoke queues the action until after Shown returns, when that loop is pumping
        ' messages. Each call adds one more handler, and none is removed.
        AddHandler form.Shown, Sub() form.BeginInvoke(accion)
    End Sub

    ''' <summary>
    ''' Each row gives the box to tick, the button to click and the Short that MuestraDlg should
    ''' return. Cancelar gives -1 even with a box ticked.
    ''' </summary>
    <Theory>
    <InlineData("chbNueva", "bAceptar", 0)>
    <InlineData("chbIgual", "bAceptar", 1)>
    <InlineData("chbIgual", "bCancelar", -1)>
    Public Sub FOpciones_DevuelveLaOpcionElegida(ByVal casilla As String, ByVal boton As String, ByVal esperado As Short)
        Using dlg As New FOpciones
            AlMostrarse(dlg, Sub()
                                 Control(Of CheckBox)(dlg, casilla).CheckState = CheckState.Checked
                                 Control(Of Button)(dlg, boton).PerformClick()
                             End Sub)
            ' Blocks until the queued clicks close the dialog. The form is not disposed until End
            ' Using, so lbMateria can still be read afterwards.
            Assert.Equal(esperado, dlg.MuestraDlg("Física"))
            Assert.Equal("Física", Control(Of Label)(dlg, "lbMateria").Text)
        End Using
    End Sub

    <Fact>
    Public Sub FOpciones_AceptarSinOpcionAvisaYSigueAbierto()
        ' This Timer is the Windows Forms one, so its ticks run on the UI thread while the Aceptar
        ' click is still inside the notice box's loop.
        Using dlg As New FOpciones, reloj As New Timer With {.Interval = 50}
            Dim avisos As Integer = 0
            Dim cierres As Integer = 0
            Dim cierresTrasAviso As Integer = -1
            AddHandler dlg.FormClosing, Sub() cierres += 1
            AddHandler reloj.Tick, Sub()
                                       ' The notice is found by its caption among the open forms,
                                       ' and ticks repeat until it appears.
                                       Dim caja As Form = Application.OpenForms.OfType(Of Form).FirstOrDefault(Function(f) f.Text = "AVISO")
                                       If caja IsNot Nothing Then
                                           ' Stopping first keeps a later tick from counting the
                                           ' same box twice.
                                           reloj.Stop()
                                           avisos += 1
                                           caja.Close()
                                       End If
                                   End Sub
            AlMostrarse(dlg, Sub()
                                 reloj.Start()
                                 Control(Of Button)(dlg, "bAceptar").PerformClick()
                                 ' By now the notice has been closed. A value of 0 means Aceptar
                                 ' without a ticked option did not close the form.
                                 cierresTrasAviso = cierres
                                 Control(Of Button)(dlg, "bCancelar").PerformClick()
                             End Sub)
            ' The S suffix makes both arguments Short, which matches MuestraDlg's result.
            Assert.Equal(-1S, dlg.MuestraDlg("Física"))
            Assert.Equal(1, avisos)
            Assert.Equal(0, cierresTrasAviso)
        End Using
    End Sub

    <Fact>
    Public Sub FOpciones_LasCasillasSeExcluyen()
        Using dlg As New FOpciones
            ' The controls are looked up before showing, since they already exist once the form is
            ' constructed.
            Dim igual As CheckBox = Control(Of CheckBox)(dlg, "chbIgual")
            Dim nueva As CheckBox = Control(Of CheckBox)(dlg, "chbNueva")
            ' Object elements let Booleans and Colors share one list.
            Dim estados As New List(Of Object)
            AlMostrarse(dlg, Sub()
                                 igual.CheckState = CheckState.Checked
                                 nueva.CheckState = CheckState.Checked
                                 ' Ticking Nueva after Igual should clear Igual, leave Igual black
                                 ' and turn Nueva blue.
                                 estados.AddRange({igual.Checked, igual.ForeColor, nueva.ForeColor})
                                 igual.CheckState = CheckState.Checked
                                 ' Ticking Igual again should clear Nueva.
                                 estados.Add(nueva.Checked)
                                 Control(Of Button)(dlg, "bCancelar").PerformClick()
                             End Sub)
            dlg.MuestraDlg("Física")
            Assert.Equal(New Object() {False, Drawing.Color.Black, Drawing.Color.Blue, False}, estados)
        End Using
    End Sub

    Private Shared Function Catalogo() As ArrayList
        Return New ArrayList From {
            New ForAll.MATERIA With {.Clave = 101, .Nombre = "Álgebra "},
            New ForAll.MATERIA With {.Clave = 102, .Nombre = "Física"},
            New ForAll.MATERIA With {.Clave = 103, .Nombre = "Química"}}
    End Function

    Private Shared Function Revalidadas(ParamArray claves As Short()) As ArrayList
        Return New ArrayList(claves.Select(Function(c) New ForAll.MAT_REV_USADAA With {.Clave = c}).ToList)
    End Function

    <Fact>
    Public Sub FRevalidacionExluyente_AceptarDejaSoloLaClaveElegida()
        Dim nombres As New List(Of String)
        ' The list has a duplicate (102) and a clave missing from the catalogue (999), whose name
        ' comes out as "".
        Using dlg As New FRevalidacionExluyente(Revalidadas(101, 102, 999, 102), Catalogo())
            Dim combo As ComboBox = Control(Of ComboBox)(dlg, "cbxMaterias")
            AlMostrarse(dlg, Sub()
                                 ' The combo lists one item per revalidated entry, in list order,
                                 ' so the duplicate appears twice.
                                 nombres.AddRange(combo.Items.Cast(Of Object).Select(Function(i) combo.GetItemText(i)))
                                 ' Index 3 is the second 102. Both 102 entries remain afterwards,
                                 ' so the result keeps every entry with the chosen clave rather
                                 ' than one position.
                                 combo.SelectedIndex = 3
                                 Control(Of Button)(dlg, "btnAceptar").PerformClick()
                             End Sub)
            dlg.ShowDialog()
            Assert.Equal({"Álgebra", "Física", "", "Física"}, nombres)
            Assert.True(dlg.Resultado)
            Assert.Equal(New Short() {102, 102}, dlg.LMateriasRevalidadas.OfType(Of ForAll.MAT_REV_USADAA).Select(Function(m) m.Clave))
        End Using
    End Sub

    <Fact>
    Public Sub FRevalidacionExluyente_CancelarNoCambiaNada()
        Dim lista As ArrayList = Revalidadas(101, 102)
        Using dlg As New FRevalidacionExluyente(lista, Catalogo())
            AlMostrarse(dlg, Sub() Control(Of Button)(dlg, "btnCancelar").PerformClick())
            dlg.ShowDialog()
            Assert.False(dlg.Resultado)
            ' Cancelar must leave the very same list instance, with its count unchanged.
            Assert.Same(lista, dlg.LMateriasRevalidadas)
            Assert.Equal(2, lista.Count)
        End Using
    End Sub
End Class
