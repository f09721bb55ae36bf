''' <summary>
''' Checks the start of the program. Every button of the main window must open its form visibly.
''' Preparar must copy a given sys.txt into the working folder, so a form shows its values even
''' after the source file is deleted.
''' </summary>
Module StartTests
    Public Sub EachFormOpensFromTheMainWindow()
        For Each name As String In {"Energia", "Radares", "Ruta", "Rutas", "Sonido", "TTS", "Vision", "_2d"}
            Dim f As Form = Open(name)
            If f Is Nothing OrElse Not f.Visible Then Throw New Exception(name & " did not open")
        Next
    End Sub

    Public Sub StartWithSysTxtShowsItsValuesInAForm()
        Dim sysTxt As String = Path.GetTempPath() & "start-sys.txt"
        File.WriteAllText(sysTxt, "[power]" & vbCrLf & "backlight_day=" & Chr(34) & "80" & Chr(34) & vbCrLf)
        SysConfigurator.Principal.Preparar(New String() {sysTxt})
        File.Delete(sysTxt)
        Dim f As Form = Open("Energia")
        Same("80", Ctl(f, "ComboBox1").Text)
    End Sub
End Module
