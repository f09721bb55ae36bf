' The program's main window: one button for each settings form. Before it opens, the start
' creates the forms' working folder and, given the path of a sys.txt, copies that file to the
' forms' sys.tmp, from which each form loads its values.
Public Class Principal
    Public Shared Sub Preparar(ByVal argumentos As IList(Of String))
        System.IO.Directory.CreateDirectory(System.IO.Path.GetTempPath() & "sysconfigurator")
        If argumentos.Count = 1 Then
            System.IO.File.Copy(argumentos(0), System.IO.Path.GetTempPath() & "sysconfigurator\sys.tmp", True)
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Energia.Show()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Radares.Show()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Ruta.Show()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Rutas.Show()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Sonido.Show()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        TTS.Show()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Vision.Show()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        _2d.Show()
    End Sub
End Class
