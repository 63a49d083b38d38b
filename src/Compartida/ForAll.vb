Namespace Compartida
    ''' <summary>
    ''' The subject records that the dialogs share.
    ''' </summary>
    Public Class ForAll
        ''' <summary>
        ''' A revalidated subject, known by its clave.
        ''' </summary>
        Public Structure MAT_REV_USADAA
            Public Clave As Short
        End Structure

        ''' <summary>
        ''' An entry of the subject catalogue.
        ''' </summary>
        Public Structure MATERIA
            Public Clave As Short
            Public Nombre As String
        End Structure

        ''' <summary>
        ''' The name of the catalogue entry with that clave, or an empty string when there is none.
        ''' </summary>
        Public Function Busca_Nombre_Materia2(ByVal clave As Short, ByVal LMaterias As ArrayList) As String
            For Each tMateria As MATERIA In LMaterias
                If tMateria.Clave = clave Then
                    Return tMateria.Nombre
                End If
            Next
            Return ""
        End Function
    End Class
End Namespace
