' A dialog lets the user choose one revalidated subject from a combo box. The constructor builds a
' key and name table from the revalidated list, looking up each name in the second list, and binds
' it to the combo box. Accept narrows the list to the chosen key and sets Resultado. The second
' class centres the next standard dialog on an owner form by queuing repeated searches of the
' current thread's windows on the owner's message loop; Dispose stops the searches.
Imports System.Windows.Forms
Imports System.Runtime.InteropServices

Public Class FRevalidacionExluyente
    Public Property Resultado As Boolean = False
    Public Property LMateriasRevalidadas As ArrayList
    Public Sub New(ByVal LMateriasRevalidadas As ArrayList, ByVal LMaterias As ArrayList)

        ' Llamada necesaria para el Diseñador.
        InitializeComponent()
        ' Only the accept handler sets this to True, so Cancel or any other close leaves it False.
        Resultado = False
        ' Agregue cualquier inicialización después de la llamada a 'InitializeComponent()'.
        Me.LMateriasRevalidadas = LMateriasRevalidadas
        GenerarDataSourceMaterias(LMaterias)
    End Sub
    Private Sub GenerarDataSourceMaterias(ByVal LMaterias As ArrayList)
        Dim Compartidas As New Compartida.ForAll
        Dim DtMaterias As New DataTable
        DtMaterias.Columns.Add("clave", GetType(Short))
        DtMaterias.Columns.Add("Nombre", GetType(String))
        ' Each list entry adds one row, so an entry whose key appears twice produces two rows with
        ' the same key.
        For Each tMateria As Compartida.ForAll.MAT_REV_USADAA In LMateriasRevalidadas
            Dim cve As Short = tMateria.Clave
            Dim nombre As String = Compartidas.Busca_Nombre_Materia2(cve, LMaterias).Trim
            DtMaterias.Rows.Add(New Object() {cve, nombre})
        Next
        CargarMaterias(DtMaterias)

    End Sub
    Private Sub CargarMaterias(ByVal DTMaterias As DataTable)
        Try
            cbxMaterias.DataSource = DTMaterias
            cbxMaterias.ValueMember = "clave"
            cbxMaterias.DisplayMember = "nombre"
        Catch ex As Exception
            ' If binding fails, the error is shown and the dialog closes with Resultado still
            ' False.
            MessageBox.Show("Occurrió un error al tratar de cargar las opciones.", "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End Try

    End Sub
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Dim Materia As  _
            Compartida.ForAll.MAT_REV_USADAA = LMateriasRevalidadas.OfType(Of Compartida.ForAll.MAT_REV_USADAA).FirstOrDefault(Function(m As Compartida.ForAll.MAT_REV_USADAA) m.Clave = cbxMaterias.SelectedValue)
        ' The list is replaced by every entry sharing the chosen key, not just the first match;
        ' for keys 5, 7, 5 with 5 chosen, two entries remain.
        LMateriasRevalidadas = New ArrayList(LMateriasRevalidadas.OfType(Of Compartida.ForAll.MAT_REV_USADAA).Where(Function(m As Compartida.ForAll.MAT_REV_USADAA) m.Clave = Materia.Clave).ToList)
        Resultado = True
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub
End Class


Public Class MessageBoxx
    Implements IDisposable
    Private mTries As Integer = 0
    Private mOwner As Form

    Public Sub New(ByVal owner As Form)
        Try
            mOwner = owner
            ' The search runs later, when the owner's message loop handles the queued call, so the
            ' dialog shown after this constructor can already exist.
            owner.BeginInvoke(New MethodInvoker(AddressOf findDialog))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub findDialog()
        ' Enumerate windows to find the message box
        If mTries < 0 Then
            Return
        End If
        Dim callback As New EnumThreadWndProc(AddressOf checkWindow)
        ' A True result means no callback returned False, so no dialog was found and another try
        ' is queued.
        If EnumThreadWindows(GetCurrentThreadId(), callback, IntPtr.Zero) Then
            ' The counter rises from 1 to 10, so the search runs at most ten times.
            If System.Threading.Interlocked.Increment(mTries) < 10 Then
                mOwner.BeginInvoke(New MethodInvoker(AddressOf findDialog))
            End If
        End If
    End Sub

    Private Function checkWindow(ByVal hWnd As IntPtr, ByVal lp As IntPtr) As Boolean
        ' Checks if <hWnd> is a dialog
        Dim sb As New System.Text.StringBuilder(260)
        GetClassName(hWnd, sb, sb.Capacity)
        ' #32770 is the standard Win32 dialog class; returning True lets enumeration move on to
        ' the next window.
        If sb.ToString() <> "#32770" Then
            Return True
        End If
        ' Got it
        Dim frmRect As New Rectangle(mOwner.Location, mOwner.Size)
        Dim dlgRect As RECT
        GetWindowRect(hWnd, dlgRect)
        ' This centres the dialog and keeps its size: for a form at x 100 and width 600 and a
        ' dialog 200 wide, x = 100 + (600 - 200) \ 2 = 300.
        MoveWindow(hWnd, frmRect.Left + (frmRect.Width - dlgRect.Right + dlgRect.Left) \ 2, frmRect.Top + (frmRect.Height - dlgRect.Bottom + dlgRect.Top) \ 2, dlgRect.Right - dlgRect.Left, dlgRect.Bottom - dlgRect.Top, True)
        ' Returning False stops the enumeration, which makes EnumThreadWindows return False and
        ' ends the retries.
        Return False
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        mTries = -1
    End Sub

    ' P/Invoke declarations
    Private Delegate Function EnumThreadWndProc(ByVal hWnd As IntPtr, ByVal lp As IntPtr) As Boolean
    <DllImport("user32.dll", EntryPoint:="EnumThreadWindows")> _
    Private Shared Function EnumThreadWindows(ByVal tid As Integer, ByVal callback As EnumThreadWndProc, ByVal lp As IntPtr) As Boolean
    End Function
    <DllImport("kernel32.dll", EntryPoint:="GetCurrentThreadId")> _
    Private Shared Function GetCurrentThreadId() As Integer
    End Function
    <DllImport("user32.dll", EntryPoint:="GetClassName")> _
    Private Shared Function GetClassName(ByVal hWnd As IntPtr, ByVal buffer As System.Text.StringBuilder, ByVal buflen As Integer) As Integer
    End Function
    <DllImport("user32.dll", EntryPoint:="GetWindowRect")> _
    Private Shared Function GetWindowRect(ByVal hWnd As IntPtr, ByRef rc As RECT) As Boolean
    End Function
    <DllImport("user32.dll", EntryPoint:="MoveWindow")> _
    Private Shared Function MoveWindow(ByVal hWnd As IntPtr, ByVal x As Integer, ByVal y As Integer, ByVal w As Integer, ByVal h As Integer, ByVal repaint As Boolean) As Boolean
    End Function

    ''' <summary>
    ''' The field order matches the Win32 RECT layout that GetWindowRect fills in.
    ''' </summary>
    Private Structure RECT
        Public Left As Integer
        Public Top As Integer
        Public Right As Integer
        Public Bottom As Integer
    End Structure
End Class
