Imports AutorizacionesMaterias
Imports AutorizacionesMaterias.Compartida

' Shows FOpciones for the subject named by the first argument, then FRevalidacionExluyente for
' the subjects given as clave=nombre.
Module Program
    Sub Main(ByVal args As String())
        ' Fails with an IndexOutOfRangeException when no argument is given, because the first
        ' argument is read unconditionally.
        Console.WriteLine("MuestraDlg: " & New FOpciones().MuestraDlg(args(0)))

        Dim LMaterias As New ArrayList
        Dim LMateriasRevalidadas As New ArrayList
        For Each arg As String In args.Skip(1)
            ' The limit of 2 keeps any later "=" in the name, so "101=A=B" gives clave "101" and
            ' nombre "A=B". An argument with no "=" has no partes(1), and CShort fails on a
            ' non-numeric or out-of-range clave.
            Dim partes As String() = arg.Split(New Char() {"="c}, 2)
            LMaterias.Add(New ForAll.MATERIA With {.Clave = CShort(partes(0)), .Nombre = partes(1)})
            ' Every catalogue entry also starts out revalidated under the same clave.
            LMateriasRevalidadas.Add(New ForAll.MAT_REV_USADAA With {.Clave = CShort(partes(0))})
        Next
        Dim revalidacion As New FRevalidacionExluyente(LMateriasRevalidadas, LMaterias)
        revalidacion.ShowDialog()
        Console.WriteLine("Resultado: " & revalidacion.Resultado)
        ' The dialog's list is read back after it closes.
        For Each materia As ForAll.MAT_REV_USADAA In revalidacion.LMateriasRevalidadas
            Console.WriteLine("Clave: " & materia.Clave)
        Next
    End Sub
End Module
