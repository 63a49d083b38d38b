Imports System.Drawing
Imports System.Windows.Forms
Imports AutorizacionesMaterias
Imports Xunit

Public Class MessageBoxxTests
    <Fact>
    Public Sub MessageBoxx_CentraLaCajaSobreSuDueno()
        ' Manual start position makes the owner appear exactly at (100,100) with size 600x400.
        Using dueno As New Form With {.StartPosition = FormStartPosition.Manual, .Location = New Point(100, 100), .Size = New Size(600, 400)},
              reloj As New Timer With {.Interval = 50}
            Dim esperado, posicion As Point
            Dim vueltas As Integer = 0
            ' The move reaches the box's Location through the display server, so it is awaited for up to a second.
            AddHandler reloj.Tick, Sub()
                                       Dim caja As Form = Application.OpenForms.OfType(Of Form).FirstOrDefault(Function(f) f.Text = "Centrado")
                                       If caja Is Nothing Then Return
                                       ' Centres the box's client size in the owner's bounds with
                                       ' integer division. For example, a 300x150 box gives
                                       ' (100+150, 100+125) = (250, 225).
                                       esperado = New Point(100 + (600 - caja.ClientSize.Width) \ 2, 100 + (400 - caja.ClientSize.Height) \ 2)
                                       posicion = caja.Location
                                       vueltas += 1
                                       ' Twenty ticks at 50 ms is about a second. The box is
                                       ' closed either way, so a miss fails the assertion instead
                                       ' of hanging.
                                       If posicion = esperado OrElse vueltas = 20 Then
                                           reloj.Stop()
                                           caja.Close()
                                       End If
                                   End Sub
            DialogosTests.AlMostrarse(dueno, Sub()
                                                 reloj.Start()
                                                 ' The box is shown while the MessageBoxx instance
                                                 ' exists, and that instance is disposed as soon as
                                                 ' Show returns.
                                                 Using New MessageBoxx(dueno)
                                                     MessageBox.Show("Mensaje", "Centrado")
                                                 End Using
                                                 ' Closing the owner ends Application.Run.
                                                 dueno.Close()
                                             End Sub)
            ' Application.Run supplies the message loop that the Shown event and the timer need.
            Application.Run(dueno)
            ' If the box never matched, posicion holds the last location seen.
            Assert.Equal(esperado, posicion)
        End Using
    End Sub
End Class
