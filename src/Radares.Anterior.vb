' Edits speed-camera alert settings kept as key="value" text files in the temp folder's
' sysconfigurator directory. On load, four global settings are read from the [speedcam] section of
' speedcam.tmp, or of sys.tmp when speedcam.tmp is absent; Funcionlectura then loads the
' per-category settings. Funcionlectura prefers a speedcam_category..N.tmp file and otherwise
' falls back to the [speedcam_category:N] section of sys.tmp. The shared field variable holds the
' current category index; choosing another category in ComboBox0 saves the old one through
' funcionescritura before switching and reloading. Button2 writes speedcam.tmp and one or all
' twelve category files, may open Advertencias through FuncionEspecial, deletes any working file
' whose second line is missing or empty, and closes the form.
Imports System.IO

Public Class Radares
    ''' <summary>
    ''' Current category index as text, "0" to "11". It goes into both the per-category file name
    ''' and the [speedcam_category:N] header. Other methods assign Integer literals to it, which VB
    ''' turns into their string form (0 becomes "0"). Its initial "0" makes the Funcionlectura call
    ''' in Load read category 0.
    ''' </summary>
    Dim variable As String = "0"
    ''' <summary>
    ''' Linea, Posicion, Posicion1, Posicion2, puntoycoma, rutatmp and rutrabajo are scratch fields
    ''' reused by every method. rutatmp and rutrabajo are reassigned before each use, so nothing
    ''' meaningful carries over between calls.
    ''' </summary>
    Dim Linea As String
    ''' <summary>
    ''' Fallback source for both the global and the per-category settings; this class only ever
    ''' opens it for reading.
    ''' </summary>
    Dim rusystxt As String = Path.GetTempPath() + ("sysconfigurator\sys.tmp")
    ''' <summary>
    ''' Flag file. Load clears CheckBox2 and CheckBox3 when its first line contains "0", and
    ''' FuncionEspecial rewrites it with the single line "1".
    ''' </summary>
    Dim rutrabajo1 As String = Path.GetTempPath() + ("sysconfigurator\interc.tmp")
    ''' <summary>
    ''' Holds the [speedcam] section that Button2 writes; Load reads it in preference to sys.tmp.
    ''' </summary>
    Dim rutrabajo2 As String = Path.GetTempPath() + ("sysconfigurator\speedcam.tmp")
    Dim Posicion As Integer
    Dim puntoycoma As String
    Dim rutatmp As String
    Dim rutrabajo As String
    Dim Posicion1 As Integer
    Dim Posicion2 As Integer

    Private Sub Radares_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The chosen path goes to rutatmp, and all four scans below read that same file.
        If File.Exists(rutrabajo2) Then
            rutatmp = rutrabajo2
        ElseIf File.Exists(rusystxt) Then
            rutatmp = rusystxt
        Else
            ' With neither file present, the global reads and Funcionlectura are both skipped, so
            ' the controls keep their designer state. Only the interc.tmp check at seguir1 runs.
            GoTo seguir1
        End If

        ' One reader per setting. Each scan starts again from the top of the file, so the four
        ' keys may appear in any order inside the section. Each reader is closed right after its
        ' own scan.
        Dim filex1 As New StreamReader(rutatmp)
        Dim filex2 As New StreamReader(rutatmp)
        Dim filex5 As New StreamReader(rutatmp)
        Dim filex6 As New StreamReader(rutatmp)

        ' Skips ahead to the section header. The closing bracket in the search text keeps
        ' "[speedcam_category:0]" from matching. If no header is found, Linea ends as Nothing and
        ' the next ReadLine also returns Nothing, so the value loop never runs and the control is
        ' left untouched.
        Linea = filex1.ReadLine
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[speedcam]")
            If Not Posicion = 0 Then
                Exit Do
            Else
                Linea = filex1.ReadLine
            End If
        Loop

        Linea = filex1.ReadLine
        Do While Not Linea Is Nothing
            ' Any line containing "[" ends the section, taken as the next header; a value holding
            ' "[" would end it too.
            Posicion2 = InStr(Linea, "[")
            If Not Posicion2 = 0 Then
                Exit Do
            End If

            ' Holds the line up to and including its last ";". It equals ";" only when that last
            ' semicolon is the first character. So ";note" is skipped as a comment, while ";a;b"
            ' (giving ";a;") and "x=1;" are still parsed. A line without ";" gives "" and is
            ' parsed.
            puntoycoma = Mid(Linea, 1, InStrRev(Linea, ";"))

            If puntoycoma = ";" Then
                Linea = filex1.ReadLine()
                Continue Do
            End If

            ' Buscamos Speedcam_max_angle

            Posicion = InStr(Linea, "Speedcam_max_angle=")


            ' InStr is a substring test, so the key may sit anywhere on the line. Two forms are
            ' accepted: key="value" and key=value.
            If Not Posicion = 0 Then
                Posicion1 = InStr(Linea, "Speedcam_max_angle=" & Chr(34))
                If Not Posicion1 = 0 Then
                    ' "Speedcam_max_angle=" is 19 characters, so +20 also skips the opening quote.
                    ' For example, Speedcam_max_angle="10" gives 10" here, and the quote strip
                    ' below leaves "10". InStrRev uses the last occurrence of the key on the line.
                    Linea = Mid(Linea, InStrRev(Linea, "Speedcam_max_angle=" & Chr(34)) + 20)
                    ' A value with no closing quote keeps the rest of the line.
                    If InStrRev(Linea, Chr(34)) <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                Else
                    ' The bare form skips only the 19-character key, so Speedcam_max_angle=10
                    ' gives "10". Anything after the value, such as a trailing note, stays in the
                    ' text.
                    Linea = Mid(Linea, InStrRev(Linea, "Speedcam_max_angle=") + 19)
                End If

                ' The ticked box marks the setting as present, so Button2 writes it back. Exit Do
                ' keeps the first match in the section, whereas Funcionlectura's loops let a later
                ' line overwrite an earlier one.
                ComboBox1.Text = Linea
                CheckBox1.Checked = True
                Exit Do

            End If

            Linea = filex1.ReadLine()

        Loop

        filex1.Close()

        'Buscamos Speedcam_snap_distance

        Linea = filex2.ReadLine
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[speedcam]")
            If Not Posicion = 0 Then
                Exit Do
            Else
                Linea = filex2.ReadLine
            End If
        Loop

        Linea = filex2.ReadLine
        Do While Not Linea Is Nothing
            Posicion2 = InStr(Linea, "[")
            If Not Posicion2 = 0 Then
                Exit Do
            End If

            puntoycoma = Mid(Linea, 1, InStrRev(Linea, ";"))

            If puntoycoma = ";" Then
                Linea = filex2.ReadLine()
                Continue Do
            End If

            Posicion = InStr(Linea, "Speedcam_snap_distance=")

            If Not Posicion = 0 Then
                Posicion1 = InStr(Linea, "Speedcam_snap_distance=" & Chr(34))
                If Not Posicion1 = 0 Then
                    ' "Speedcam_snap_distance=" is 23 characters, hence +24 for the quoted form
                    ' and +23 for the bare one.
                    Linea = Mid(Linea, InStrRev(Linea, "Speedcam_snap_distance=" & Chr(34)) + 24)
                    If InStrRev(Linea, Chr(34)) <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "Speedcam_snap_distance=") + 23)
                End If

                ComboBox2.Text = Linea
                CheckBox2.Checked = True
                Exit Do

            End If

            Linea = filex2.ReadLine()

        Loop

        filex2.Close()

        'Buscamos Speedcam_max_lookahead

        Linea = filex5.ReadLine
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[speedcam]")
            If Not Posicion = 0 Then
                Exit Do
            Else
                Linea = filex5.ReadLine
            End If
        Loop

        Linea = filex5.ReadLine
        Do While Not Linea Is Nothing
            Posicion2 = InStr(Linea, "[")
            If Not Posicion2 = 0 Then
                Exit Do
            End If

            puntoycoma = Mid(Linea, 1, InStrRev(Linea, ";"))

            If puntoycoma = ";" Then
                Linea = filex5.ReadLine()
                Continue Do
            End If

            Posicion = InStr(Linea, "Speedcam_max_lookahead=")

            If Not Posicion = 0 Then
                Posicion1 = InStr(Linea, "Speedcam_max_lookahead=" & Chr(34))
                If Not Posicion1 = 0 Then
                    ' "Speedcam_max_lookahead=" is also 23 characters, giving the same +24 / +23
                    ' offsets.
                    Linea = Mid(Linea, InStrRev(Linea, "Speedcam_max_lookahead=" & Chr(34)) + 24)
                    If InStrRev(Linea, Chr(34)) <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "Speedcam_max_lookahead=") + 23)
                End If

                ComboBox3.Text = Linea
                CheckBox3.Checked = True
                Exit Do

            End If

            Linea = filex5.ReadLine()

        Loop

        filex5.Close()

        'Buscamos Speedcam_maxdistance_from_road

        Linea = filex6.ReadLine
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[speedcam]")
            If Not Posicion = 0 Then
                Exit Do
            Else
                Linea = filex6.ReadLine
            End If
        Loop

        Linea = filex6.ReadLine
        Do While Not Linea Is Nothing
            Posicion2 = InStr(Linea, "[")
            If Not Posicion2 = 0 Then
                Exit Do
            End If

            puntoycoma = Mid(Linea, 1, InStrRev(Linea, ";"))

            If puntoycoma = ";" Then
                Linea = filex6.ReadLine()
                Continue Do
            End If

            Posicion = InStr(Linea, "Speedcam_maxdistance_from_road=")

            If Not Posicion = 0 Then
                Posicion1 = InStr(Linea, "Speedcam_maxdistance_from_road=" & Chr(34))
                If Not Posicion1 = 0 Then
                    ' "Speedcam_maxdistance_from_road=" is 31 characters, hence +32 quoted and +31
                    ' bare.
                    Linea = Mid(Linea, InStrRev(Linea, "Speedcam_maxdistance_from_road=" & Chr(34)) + 32)
                    If InStrRev(Linea, Chr(34)) <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "Speedcam_maxdistance_from_road=") + 31)
                End If

                ComboBox4.Text = Linea
                CheckBox4.Checked = True
                Exit Do

            End If

            Linea = filex6.ReadLine()

        Loop

        filex6.Close()

        'Marcamos las Checkbox de la categoria

        Funcionlectura()

seguir1:


        'Buscamos si existe el fichero interrmedio de alertas repetidas

        If File.Exists(rutrabajo1) Then
            ' This runs after the category has loaded, and also when no settings file existed.
            ' InStr looks for "0" anywhere, so a first line of "10" also clears both boxes. An
            ' empty file gives Nothing, for which InStr returns 0, so nothing changes. Clearing
            ' CheckBox2 or CheckBox3 also clears CheckBox5 through their handlers.
            Dim filex As New StreamReader(rutrabajo1)
            Linea = filex.ReadLine
            Posicion = InStr(Linea, "0")
            If Not Posicion = 0 Then
                CheckBox2.Checked = False
                CheckBox3.Checked = False
            End If
            filex.Close()
        End If

    End Sub

    Private Sub ComboBox0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox0.SelectedIndexChanged
        ' Only a selection made while the combo has focus is acted on, so text set by code while
        ' it lacks focus neither saves nor reloads. funcionescritura must run before variable
        ' changes; otherwise the edits would be stored under the new category's file, or lost.
        If ComboBox0.Focused = True Then


            'Grabamos las informaciones del radar anterior
            funcionescritura()

            'Leemos las informaciones del radar elegido

            Select Case ComboBox0.Text
                ' Maps the visible name to the index used in file names. For example, "Radar de
                ' túnel" gives variable 5 and so speedcam_category..5.tmp. "Radar de semáforo" (2)
                ' and "Radar semáforo" (4) are separate categories.
                Case "Radar fijo"
                    variable = 0
                Case "Radar camuflado"
                    variable = 1
                Case "Radar de semáforo"
                    variable = 2
                Case "Inicio de tramo controlado"
                    variable = 3
                Case "Radar semáforo"
                    variable = 4
                Case "Radar de túnel"
                    variable = 5
                Case "Radar dudoso"
                    variable = 6
                Case "Posible control de alcoholemia"
                    variable = 7
                Case "Punto de circulación peligroso"
                    variable = 8
                Case "Panel informativo"
                    variable = 9
                Case "Radar fijo de velocidad variable"
                    variable = 10
                Case "Radar camuflado de velocidad variable"
                    variable = 11
                Case Else
                    ' variable stays unchanged here, so the Funcionlectura call below reloads the
                    ' category that was just saved.
                    MsgBox("Не введены типы предупреждений", MsgBoxStyle.Exclamation, "Radar erróneo")
            End Select

            ' Reloading resets every category control first, so values from the previous category
            ' never leak into the new one.
            Funcionlectura()
        End If
    End Sub
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' A user's pick ticks the matching box so Button2 writes that setting. The focus test
        ' keeps Text set by code (Load, CheckBox5) from ticking boxes through this handler.
        If ComboBox1.Focused = True Then
            CheckBox1.Checked = True
        End If
    End Sub
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        If ComboBox2.Focused = True Then
            CheckBox2.Checked = True
        End If
    End Sub
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        If ComboBox3.Focused = True Then
            CheckBox3.Checked = True
        End If
    End Sub
    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        If ComboBox4.Focused = True Then
            CheckBox4.Checked = True
        End If
    End Sub
    Private Sub ComboBox9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox9.SelectedIndexChanged

        ' Same rule for the category-level combos: picking a value marks it to be written by
        ' funcionescritura.
        If ComboBox9.Focused = True Then
            CheckBox9.Checked = True
        End If


    End Sub
    Private Sub ComboBox10_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox10.SelectedIndexChanged

        If ComboBox10.Focused = True Then
            CheckBox10.Checked = True
        End If

    End Sub
    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        ' CheckBox6 and CheckBox6n are the "speech" and "none" choices for activated_spoken_type,
        ' so checking one unchecks the other. CheckBox11 turns CheckBox6 to CheckBox10 on
        ' together, so dropping CheckBox6 also drops CheckBox11.
        If CheckBox6.Checked = True Then
            CheckBox6n.Checked = False
        End If

        If CheckBox6.Checked = False Then
            CheckBox11.Checked = False
        End If

    End Sub
    Private Sub CheckBox6n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6n.CheckedChanged
        ' Checking CheckBox6n unchecks CheckBox6, whose own handler then clears CheckBox11 as
        ' well.
        If CheckBox6n.Checked = True Then
            CheckBox6.Checked = False
        End If

    End Sub
    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        ' Same pairing for approach_beep_spoken_type: CheckBox7 is "speech" and CheckBox7n is
        ' "none".
        If CheckBox7.Checked = True Then
            CheckBox7n.Checked = False
        End If

        If CheckBox7.Checked = False Then
            CheckBox11.Checked = False
        End If
    End Sub
    Private Sub CheckBox7n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7n.CheckedChanged
        If CheckBox7n.Checked = True Then
            CheckBox7.Checked = False
        End If
    End Sub
    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        ' Pairing for activated_min_speech_repeat_delay: CheckBox8 writes "1" and CheckBox8n
        ' writes "0".
        If CheckBox8.Checked = True Then
            CheckBox8n.Checked = False
        End If

        If CheckBox8.Checked = False Then
            CheckBox11.Checked = False
        End If
    End Sub
    Private Sub CheckBox8n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8n.CheckedChanged
        If CheckBox8n.Checked = True Then
            CheckBox8.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Fills the category controls for the index in variable. It is called from Load and after a
    ''' category switch, and runs after funcioninicial has reset the controls, so any key missing
    ''' from the source leaves its box unchecked and its combo at the default.
    ''' </summary>
    Private Sub Funcionlectura()


        ' The name has two dots. For example, variable "3" gives
        ' ...\sysconfigurator\speedcam_category..3.tmp. funcionescritura and Button2's cleanup
        ' build the same pattern, and all three must stay in step.
        rutrabajo = Path.GetTempPath() + ("sysconfigurator\speedcam_category.." & variable & ".tmp")

        'Desmarcamos y situamos texto por defecto

        funcioninicial()

        'Dar valores a los objetos


        If File.Exists(rutrabajo) Then
            ' A saved per-category file takes precedence over sys.tmp.
            GoTo seguir
        ElseIf File.Exists(rusystxt) Then
            GoTo seguir1
        Else
            ' With no source, the controls keep the defaults just set by funcioninicial.
            Exit Sub
        End If

seguir:

        ' A per-category file holds the single section written by funcionescritura. So this branch
        ' scans the whole file, with no header search and no stop at "[". The header line contains
        ' none of the keys.
        rutatmp = rutrabajo

        Dim archivotxt As New StreamReader(rutatmp)
        Dim archivotxt1 As New StreamReader(rutatmp)
        Dim archivotxt3 As New StreamReader(rutatmp)
        Dim archivotxt4 As New StreamReader(rutatmp)
        Dim archivotxt5 As New StreamReader(rutatmp)



        ' Activated spoken type
        Linea = archivotxt.ReadLine
        ' These loops have no Exit Do, so the last matching line wins. For example, "speech"
        ' followed by "none" first checks CheckBox6, then CheckBox6n, whose handler unchecks
        ' CheckBox6.
        Do While Not Linea Is Nothing
            puntoycoma = Mid(Linea, 1, InStrRev(Linea, ";"))

            If puntoycoma = ";" Then
                Linea = archivotxt.ReadLine()
                Continue Do
            End If

            Posicion = InStr(Linea, "activated_spoken_type=")


            If Not Posicion = 0 Then
                Posicion1 = InStr(Linea, "activated_spoken_type=" & Chr(34))
                If Not Posicion1 = 0 Then
                    ' "activated_spoken_type=" is 22 characters, hence +23 quoted and +22 bare.
                    Linea = Mid(Linea, InStrRev(Linea, "activated_spoken_type=" & Chr(34)) + 23)
                    If InStrRev(Linea, Chr(34)) <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "activated_spoken_type=") + 22)
                End If

                ' Only exact "speech" or "none" checks a box. Any other value leaves both
                ' unchecked, so the key is omitted at the next save.
                If Linea = "speech" Then
                    CheckBox6.Checked = True
                End If

                If Linea = "none" Then
                    CheckBox6n.Checked = True
                End If

            End If

            Linea = archivotxt.ReadLine()

        Loop

        archivotxt.Close()

        'approach_beep_spoken_type

        Linea = archivotxt1.ReadLine
        Do While Not Linea Is Nothing
            puntoycoma = Mid(Linea, 1, InStrRev(Linea, ";"))

            If puntoycoma = ";" Then
                Linea = archivotxt1.ReadLine()
                Continue Do
            End If

            Posicion = InStr(Linea, "approach_beep_spoken_type=")


            If Not Posicion = 0 Then
                Posicion1 = InStr(Linea, "approach_beep_spoken_type=" & Chr(34))
                If Not Posicion1 = 0 Then
                    ' "approach_beep_spoken_type=" is 26 characters, hence +27 quoted and +26
                    ' bare.
                    Linea = Mid(Linea, InStrRev(Linea, "approach_beep_spoken_type=" & Chr(34)) + 27)
                    If InStrRev(Linea, Chr(34)) <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "approach_beep_spoken_type=") + 26)
                End If

                If Linea = "speech" Then
                    CheckBox7.Checked = True
                End If

                If Linea = "none" Then
                    CheckBox7n.Checked = True
                End If

            End If

            Linea = archivotxt1.ReadLine()

        Loop

        archivotxt1.Close()

        ' Activated_min_speech_repeat_delay

        Linea = archivotxt3.ReadLine
        Do While Not Linea Is Nothing
            puntoycoma = Mid(Linea, 1, InStrRev(Linea, ";"))

            If puntoycoma = ";" Then
                Linea = archivotxt3.ReadLine()
                Continue Do
            End If

            Posicion = InStr(Linea, "activated_min_speech_repeat_delay=")

            If Not Posicion = 0 Then
                Posicion1 = InStr(Linea, "activated_min_speech_repeat_delay=" & Chr(34))
                If Not Posicion1 = 0 Then
                    ' "activated_min_speech_repeat_delay=" is 34 characters, hence +35 quoted and
                    ' +34 bare.
                    Linea = Mid(Linea, InStrRev(Linea, "activated_min_speech_repeat_delay=" & Chr(34)) + 35)
                    If InStrRev(Linea, Chr(34)) <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "activated_min_speech_repeat_delay=") + 34)
                End If

                If Linea = "1" Then
                    CheckBox8.Checked = True
                End If

                If Linea = "0" Then
                    CheckBox8n.Checked = True
                End If

            End If

            Linea = archivotxt3.ReadLine()

        Loop

        archivotxt3.Close()

        ' Certificamos el aviso de texto

        Linea = archivotxt4.ReadLine
        Do While Not Linea Is Nothing
            puntoycoma = Mid(Linea, 1, InStrRev(Linea, ";"))

            If puntoycoma = ";" Then
                Linea = archivotxt4.ReadLine()
                Continue Do
            End If


            Posicion = InStr(Linea, "activated_speech=")

            If Not Posicion = 0 Then
                Posicion1 = InStr(Linea, "activated_speech=" & Chr(34))
                If Not Posicion1 = 0 Then
                    ' "activated_speech=" is 17 characters. activated_speech="Radar dudoso"
                    ' becomes "Radar dudoso", and that text goes into ComboBox9 without being
                    ' checked against its list.
                    Linea = Mid(Linea, InStrRev(Linea, "activated_speech=" & Chr(34)) + 18)
                    If InStrRev(Linea, Chr(34)) <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "activated_speech=") + 17)
                End If

                ComboBox9.Text = Linea

                CheckBox9.Checked = True

            End If

            Linea = archivotxt4.ReadLine()

        Loop

        archivotxt4.Close()

        'Buscamos Sonido del Pitido

        Linea = archivotxt5.ReadLine
        Do While Not Linea Is Nothing
            puntoycoma = Mid(Linea, 1, InStrRev(Linea, ";"))

            If puntoycoma = ";" Then
                Linea = archivotxt5.ReadLine()
                Continue Do
            End If


            Posicion = InStr(Linea, "approach_beep_sound=")

            If Not Posicion = 0 Then
                Posicion1 = InStr(Linea, "approach_beep_sound=" & Chr(34))
                If Not Posicion1 = 0 Then
                    ' The search drops the quote, but this branch has already seen the quoted
                    ' form. +21 skips the 20-character key and the quote, so
                    ' approach_beep_sound="!proxi" becomes "!proxi".
                    Linea = Mid(Linea, InStrRev(Linea, "approach_beep_sound=") + 21)
                    If InStrRev(Linea, Chr(34)) <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "approach_beep_sound=") + 20)
                End If
                ComboBox10.Text = Linea

                CheckBox10.Checked = True

            End If

            Linea = archivotxt5.ReadLine()

        Loop

        archivotxt5.Close()

        ' Keeps the sys.tmp branch below from also running after the per-category file was read.
        Exit Sub

seguir1:
        ' sys.tmp fallback. Each of the five readers finds the [speedcam_category:N] header, then
        ' reads until the next line containing "[".
        rutatmp = rusystxt

        Dim archivotxt01 As New StreamReader(rutatmp)
        Dim archivotxt11 As New StreamReader(rutatmp)
        Dim archivotxt31 As New StreamReader(rutatmp)
        Dim archivotxt41 As New StreamReader(rutatmp)


        Dim archivotxt51 As New StreamReader(rutatmp)

        ' Activated spoken type

        Linea = archivotxt01.ReadLine
        Do While Not Linea Is Nothing
            ' The closing bracket matters here: with variable "1", the line
            ' "[speedcam_category:10]" does not contain "[speedcam_category:1]", because "0"
            ' follows the "1" there. Without the bracket, category 1 would match category 10's
            ' header if that came first.
            Posicion = InStr(Linea, "[speedcam_category:" & variable & "]")
            If Not Posicion = 0 Then
                Exit Do
            Else
                Linea = archivotxt01.ReadLine
            End If
        Loop

        Linea = archivotxt01.ReadLine
        Do While Not Linea Is Nothing
            ' Stops at the next section, so keys of other categories are never read into this one.
            Posicion2 = InStr(Linea, "[")
            If Not Posicion2 = 0 Then
                Exit Do
            End If

            puntoycoma = Mid(Linea, 1, InStrRev(Linea, ";"))

            If puntoycoma = ";" Then
                Linea = archivotxt01.ReadLine()
                Continue Do
            End If

            Posicion = InStr(Linea, "activated_spoken_type=")


            If Not Posicion = 0 Then
                Posicion1 = InStr(Linea, "activated_spoken_type=" & Chr(34))
                If Not Posicion1 = 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "activated_spoken_type=" & Chr(34)) + 23)
                    If InStrRev(Linea, Chr(34)) <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "activated_spoken_type=") + 22)
                End If

                If Linea = "speech" Then
                    CheckBox6.Checked = True
                End If

                If Linea = "none" Then
                    CheckBox6n.Checked = True
                End If

            End If

            Linea = archivotxt01.ReadLine()

        Loop

        archivotxt01.Close()

        'approach_beep_spoken_type

        Linea = archivotxt11.ReadLine
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[speedcam_category:" & variable & "]")
            If Not Posicion = 0 Then
                Exit Do
            Else
                Linea = archivotxt11.ReadLine
            End If
        Loop

        Linea = archivotxt11.ReadLine
        Do While Not Linea Is Nothing
            Posicion2 = InStr(Linea, "[")
            If Not Posicion2 = 0 Then
                Exit Do
            End If

            puntoycoma = Mid(Linea, 1, InStrRev(Linea, ";"))

            If puntoycoma = ";" Then
                Linea = archivotxt11.ReadLine()
                Continue Do
            End If

            Posicion = InStr(Linea, "approach_beep_spoken_type=")


            If Not Posicion = 0 Then
                Posicion1 = InStr(Linea, "approach_beep_spoken_type=" & Chr(34))
                If Not Posicion1 = 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "approach_beep_spoken_type=" & Chr(34)) + 27)
                    If InStrRev(Linea, Chr(34)) <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "approach_beep_spoken_type=") + 26)
                End If

                If Linea = "speech" Then
                    CheckBox7.Checked = True
                End If

                If Linea = "none" Then
                    CheckBox7n.Checked = True
                End If

            End If

            Linea = archivotxt11.ReadLine()

        Loop

        archivotxt11.Close()

        ' Activated_min_speech_repeat_delay

        Linea = archivotxt31.ReadLine
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[speedcam_category:" & variable & "]")
            If Not Posicion = 0 Then
                Exit Do
            Else
                Linea = archivotxt31.ReadLine
            End If
        Loop

        Linea = archivotxt31.ReadLine
        Do While Not Linea Is Nothing
            Posicion2 = InStr(Linea, "[")
            If Not Posicion2 = 0 Then
                Exit Do
            End If

            puntoycoma = Mid(Linea, 1, InStrRev(Linea, ";"))

            If puntoycoma = ";" Then
                Linea = archivotxt31.ReadLine()
                Continue Do
            End If

            Posicion = InStr(Linea, "activated_min_speech_repeat_delay=")

            If Not Posicion = 0 Then
                Posicion1 = InStr(Linea, "activated_min_speech_repeat_delay=" & Chr(34))
                If Not Posicion1 = 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "activated_min_speech_repeat_delay=" & Chr(34)) + 35)
                    If InStrRev(Linea, Chr(34)) <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "activated_min_speech_repeat_delay=") + 34)
                End If

                If Linea = "1" Then
                    CheckBox8.Checked = True
                End If

                If Linea = "0" Then
                    CheckBox8n.Checked = True
                End If

            End If

            Linea = archivotxt31.ReadLine()

        Loop

        archivotxt31.Close()

        ' Certificamos el aviso de texto

        Linea = archivotxt41.ReadLine
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[speedcam_category:" & variable & "]")
            If Not Posicion = 0 Then
                Exit Do
            Else
                Linea = archivotxt41.ReadLine
            End If
        Loop

        Linea = archivotxt41.ReadLine
        Do While Not Linea Is Nothing
            Posicion2 = InStr(Linea, "[")
            If Not Posicion2 = 0 Then
                Exit Do
            End If

            puntoycoma = Mid(Linea, 1, InStrRev(Linea, ";"))

            If puntoycoma = ";" Then
                Linea = archivotxt41.ReadLine()
                Continue Do
            End If

            Posicion = InStr(Linea, "activated_speech=")

            If Not Posicion = 0 Then
                Posicion1 = InStr(Linea, "activated_speech=" & Chr(34))
                If Not Posicion1 = 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "activated_speech=" & Chr(34)) + 18)
                    If InStrRev(Linea, Chr(34)) <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "activated_speech=") + 17)
                End If

                ComboBox9.Text = Linea

                CheckBox9.Checked = True

            End If

            Linea = archivotxt41.ReadLine()

        Loop

        archivotxt41.Close()

        ' Buscamos el Sonido del Pitido

        Linea = archivotxt51.ReadLine
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[speedcam_category:" & variable & "]")
            If Not Posicion = 0 Then
                Exit Do
            Else
                Linea = archivotxt51.ReadLine
            End If
        Loop

        Linea = archivotxt51.ReadLine
        Do While Not Linea Is Nothing
            Posicion2 = InStr(Linea, "[")
            If Not Posicion2 = 0 Then
                Exit Do
            End If

            puntoycoma = Mid(Linea, 1, InStrRev(Linea, ";"))

            If puntoycoma = ";" Then
                Linea = archivotxt51.ReadLine()
                Continue Do
            End If

            Posicion = InStr(Linea, "approach_beep_sound=")


            If Not Posicion = 0 Then
                Posicion1 = InStr(Linea, "approach_beep_sound=" & Chr(34))
                If Not Posicion1 = 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "approach_beep_sound=") + 21)
                    If InStrRev(Linea, Chr(34)) <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "approach_beep_sound=") + 20)
                End If
                ComboBox10.Text = Linea

                CheckBox10.Checked = True
            End If

            Linea = archivotxt51.ReadLine()

        Loop

        archivotxt51.Close()

    End Sub

    Private Sub funcionescritura()
        ' Saves the category controls into the file for the current variable. A header is always
        ' written, followed by one quoted line for each checked option. A file left with only its
        ' header is deleted by Button2's cleanup.
        rutrabajo = Path.GetTempPath() + ("sysconfigurator\speedcam_category.." & variable & ".tmp")
        If File.Exists(rutrabajo) Then
            My.Computer.FileSystem.DeleteFile(rutrabajo)
        End If
        ' False means overwrite rather than append, so the file holds exactly the current state.
        Dim archivotxt As New StreamWriter(rutrabajo, False)
        'Escribimos los datos
        archivotxt.WriteLine("[speedcam_category:" & variable & "]")
        archivotxt.Flush()
        ' The pair handlers keep at most one box of each pair checked, so each key is written at
        ' most once. With neither box checked, the key is left out.
        If CheckBox6.Checked = True Then
            archivotxt.WriteLine("activated_spoken_type=" & Chr(34) & "speech" & Chr(34))
            archivotxt.Flush()
        End If
        If CheckBox6n.Checked = True Then
            archivotxt.WriteLine("activated_spoken_type=" & Chr(34) & "none" & Chr(34))
            archivotxt.Flush()
        End If
        If CheckBox7.Checked = True Then
            archivotxt.WriteLine("approach_beep_spoken_type=" & Chr(34) & "speech" & Chr(34))
            archivotxt.Flush()
        End If
        If CheckBox7n.Checked = True Then
            archivotxt.WriteLine("approach_beep_spoken_type=" & Chr(34) & "none" & Chr(34))
            archivotxt.Flush()
        End If
        If CheckBox8.Checked = True Then
            archivotxt.WriteLine("activated_min_speech_repeat_delay=" & Chr(34) & "1" & Chr(34))
            archivotxt.Flush()
        End If
        If CheckBox8n.Checked = True Then
            archivotxt.WriteLine("activated_min_speech_repeat_delay=" & Chr(34) & "0" & Chr(34))
            archivotxt.Flush()
        End If
        If CheckBox9.Checked = True Then
            ' Written quoted, so Funcionlectura's quoted branch reads it back. For example, "Radar
            ' dudoso" is stored as activated_speech="Radar dudoso".
            archivotxt.WriteLine("activated_speech=" & Chr(34) & ComboBox9.Text & Chr(34))
            archivotxt.Flush()
        End If
        If CheckBox10.Checked = True Then
            archivotxt.WriteLine("approach_beep_sound=" & Chr(34) & ComboBox10.Text & Chr(34))
            archivotxt.Flush()
        End If


        archivotxt.Close()
    End Sub

    ''' <summary>
    ''' Resets the category controls before a load. Unchecking CheckBox6 to CheckBox10 also fires
    ''' their handlers, which clear CheckBox11. So CheckBox11 is never carried over from one
    ''' category to another. Clearing CheckBox5 leaves CheckBox1 to CheckBox4 unchanged, since its
    ''' handler acts only on checking.
    ''' </summary>
    Private Sub funcioninicial()
        CheckBox5.Checked = False
        CheckBox6.Checked = False
        CheckBox7.Checked = False
        CheckBox8.Checked = False
        CheckBox6n.Checked = False
        CheckBox7n.Checked = False
        CheckBox8n.Checked = False
        CheckBox9.Checked = False
        CheckBox10.Checked = False
        CheckBox11.Checked = False
        ' Defaults that stay only when the source has no activated_speech or approach_beep_sound
        ' line.
        ComboBox9.Text = "Radar fijo"
        ComboBox10.Text = "!proxi"
    End Sub


    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        ' Preset for the four global settings: 10, 200, 400 and 10. The CheckBox1 to CheckBox4
        ' handlers react only to unchecking, so ticking them here leaves CheckBox5 on. Unchecking
        ' any of them later clears CheckBox5.
        If CheckBox5.Checked = True Then
            CheckBox1.Checked = True
            ComboBox1.Text = "10"
            CheckBox2.Checked = True
            ComboBox2.Text = "200"
            CheckBox3.Checked = True
            ComboBox3.Text = "400"
            CheckBox4.Checked = True
            ComboBox4.Text = "10"

        End If

    End Sub


    Private Sub CheckBox11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox11.CheckedChanged
        ' Applies one setup to all twelve categories. Checking CheckBox6, CheckBox7 and CheckBox8
        ' makes their handlers uncheck CheckBox6n, CheckBox7n and CheckBox8n.
        If CheckBox11.Checked = True Then
            'Marcamos activated_speech y approach_beep_sound
            CheckBox6.Checked = True
            CheckBox7.Checked = True
            CheckBox8.Checked = True
            CheckBox9.Checked = True
            CheckBox10.Checked = True
            ComboBox10.Text = "!proxi"
            'Escribimos en todos los ficheros variables
            Dim mostrada As String = variable
            ' Each pass writes one category file from the same boxes; only ComboBox9's text
            ' changes, set to that category's name. The index for category 4 also gets "Radar de
            ' semáforo", which is the text the Select below uses for "Radar semáforo". variable
            ' was saved in mostrada so the form stays on its current category.
            For j As Integer = 1 To 12

                Select Case j

                    Case 1
                        variable = 0
                        ComboBox9.Text = "Radar fijo"
                        funcionescritura()
                    Case 2
                        variable = 1
                        ComboBox9.Text = "Radar camuflado"
                        funcionescritura()
                    Case 3
                        variable = 2
                        ComboBox9.Text = "Radar de semáforo"
                        funcionescritura()
                    Case 4
                        variable = 3
                        ComboBox9.Text = "Inicio de tramo controlado"
                        funcionescritura()
                    Case 5
                        variable = 4
                        ComboBox9.Text = "Radar de semáforo"
                        funcionescritura()
                    Case 6
                        variable = 5
                        ComboBox9.Text = "Radar de túnel"
                        funcionescritura()
                    Case 7
                        variable = 6
                        ComboBox9.Text = "Radar dudoso"
                        funcionescritura()
                    Case 8
                        variable = 7
                        ComboBox9.Text = "Posible control de alcoholemia"
                        funcionescritura()
                    Case 9
                        variable = 8
                        ComboBox9.Text = "Punto de circulación peligroso"
                        funcionescritura()
                    Case 10
                        variable = 9
                        ComboBox9.Text = "Panel informativo"
                        funcionescritura()
                    Case 11
                        variable = 10
                        ComboBox9.Text = "Radar fijo de velocidad variable"
                        funcionescritura()
                    Case 12
                        variable = 11
                        ComboBox9.Text = "Radar camuflado de velocidad variable"
                        funcionescritura()
                End Select
            Next
            ' Restores the displayed category, so the next ComboBox0 switch saves under the right
            ' index.
            variable = mostrada

            ' This Select resets ComboBox9's text to match ComboBox0.
            Select Case ComboBox0.Text
                Case "Radar fijo"
                    ComboBox9.Text = "Radar fijo"
                Case "Radar camuflado"
                    ComboBox9.Text = "Radar camuflado"
                Case "Radar de semáforo"
                    ComboBox9.Text = "Radar de semáforo"
                Case "Inicio de tramo controlado"
                    ComboBox9.Text = "Inicio de tramo controlado"
                Case "Radar semáforo"
                    ComboBox9.Text = "Radar de semáforo"
                Case "Radar de túnel"
                    ComboBox9.Text = "Radar de túnel"
                Case "Radar dudoso"
                    ComboBox9.Text = "Radar dudoso"
                Case "Posible control de alcoholemia"
                    ComboBox9.Text = "Posible control de alcoholemia"
                Case "Punto de circulación peligroso"
                    ComboBox9.Text = "Punto de circulación peligroso"
                Case "Panel informativo"
                    ComboBox9.Text = "Panel informativo"
                Case "Radar fijo de velocidad variable"
                    ComboBox9.Text = "Radar fijo de velocidad variable"
                Case "Radar camuflado de velocidad variable"
                    ComboBox9.Text = "Radar camuflado de velocidad variable"
                Case Else
                    ' With an unknown category name, ComboBox9 keeps the last text from the loop,
                    ' "Radar camuflado de velocidad variable".
                    MsgBox("Не введены типы предупреждений", MsgBoxStyle.Exclamation, "Radar erróneo")
            End Select


        End If

    End Sub


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' Same path as rutrabajo2; rutrabajo is reused here for the global file.
        rutrabajo = Path.GetTempPath() + ("sysconfigurator\speedcam.tmp")
        If File.Exists(rutrabajo) Then
            My.Computer.FileSystem.DeleteFile(rutrabajo)
        End If
        ' This writer stays open while the category files are written, and is closed before the
        ' cleanup below reopens the file for reading.
        Dim archivotxt5 As New StreamWriter(rutrabajo, False)
        'Escribimos los datos
        archivotxt5.WriteLine("[speedcam]")
        archivotxt5.Flush()

        ' Only checked settings are written, so an unchecked global setting is absent from
        ' speedcam.tmp and is not reloaded next time.
        If CheckBox1.Checked = True Then
            archivotxt5.WriteLine("Speedcam_max_angle=" & Chr(34) & ComboBox1.Text & Chr(34))
            archivotxt5.Flush()
        End If

        If CheckBox2.Checked = True Then
            archivotxt5.WriteLine("Speedcam_snap_distance=" & Chr(34) & ComboBox2.Text & Chr(34))
            archivotxt5.Flush()
        End If

        If CheckBox3.Checked = True Then
            archivotxt5.WriteLine("Speedcam_max_lookahead=" & Chr(34) & ComboBox3.Text & Chr(34))
            archivotxt5.Flush()
        End If

        If CheckBox4.Checked = True Then
            archivotxt5.WriteLine("Speedcam_maxdistance_from_road=" & Chr(34) & ComboBox4.Text & Chr(34))
            archivotxt5.Flush()
        End If

        ' Without CheckBox11, only the displayed category is saved here; the others were saved
        ' when ComboBox0 switched away from them. With CheckBox11, all twelve are rewritten from
        ' the current boxes and variable ends at "11". Nothing after this point in the handler
        ' reads it.
        If CheckBox11.Checked = False Then
            funcionescritura()
        Else

            For i As Integer = 1 To 12

                Select Case i
                    Case 1
                        variable = 0
                        ComboBox9.Text = "Radar fijo"
                        funcionescritura()
                    Case 2
                        variable = 1
                        ComboBox9.Text = "Radar camuflado"
                        funcionescritura()
                    Case 3
                        variable = 2
                        ComboBox9.Text = "Radar de semáforo"
                        funcionescritura()
                    Case 4
                        variable = 3
                        ComboBox9.Text = "Inicio de tramo controlado"
                        funcionescritura()
                    Case 5
                        variable = 4
                        ComboBox9.Text = "Radar de semáforo"
                        funcionescritura()
                    Case 6
                        variable = 5
                        ComboBox9.Text = "Radar de túnel"
                        funcionescritura()
                    Case 7
                        variable = 6
                        ComboBox9.Text = "Radar dudoso"
                        funcionescritura()
                    Case 8
                        variable = 7
                        ComboBox9.Text = "Posible control de alcoholemia"
                        funcionescritura()
                    Case 9
                        variable = 8
                        ComboBox9.Text = "Punto de circulación peligroso"
                        funcionescritura()
                    Case 10
                        variable = 9
                        ComboBox9.Text = "Panel informativo"
                        funcionescritura()
                    Case 11
                        variable = 10
                        ComboBox9.Text = "Radar fijo de velocidad variable"
                        funcionescritura()
                    Case 12
                        variable = 11
                        ComboBox9.Text = "Radar camuflado de velocidad variable"
                        funcionescritura()

                End Select
            Next

        End If

        archivotxt5.Close()

        ' Runs before the cleanup, so the interc.tmp it may write is checked by the same rule
        ' below.
        FuncionEspecial()

        ' Cleanup rule: read the second line. A missing line gives Nothing, which VB's = treats as
        ' equal to "". So any file with fewer than two lines, or an empty second line, is deleted.
        If File.Exists(rutrabajo1) Then
            Dim filex As New StreamReader(rutrabajo1)
            Linea = filex.ReadLine
            Linea = filex.ReadLine
            filex.Close()
            If Linea = "" Then
                If File.Exists(rutrabajo1) Then
                    My.Computer.FileSystem.DeleteFile(rutrabajo1)
                End If
            End If
        End If

        ' A speedcam.tmp holding only "[speedcam]" is removed, so the next Load falls back to
        ' sys.tmp.
        If File.Exists(rutrabajo2) Then
            Dim filex As New StreamReader(rutrabajo2)
            Linea = filex.ReadLine
            Linea = filex.ReadLine
            filex.Close()
            If Linea = "" Then
                If File.Exists(rutrabajo2) Then
                    My.Computer.FileSystem.DeleteFile(rutrabajo2)
                End If
            End If
        End If

        ' The same rule applies to each category file 0 to 11. A category saved with no boxes
        ' checked loses its file, and Funcionlectura then reads it from sys.tmp.
        For l As Integer = 0 To 11
            rutrabajo = Path.GetTempPath() + ("sysconfigurator\speedcam_category.." & l & ".tmp")
            If File.Exists(rutrabajo) Then
                Dim filex As New StreamReader(rutrabajo)
                Linea = filex.ReadLine
                Linea = filex.ReadLine
                filex.Close()
                If Linea = "" Then
                    If File.Exists(rutrabajo) Then
                        My.Computer.FileSystem.DeleteFile(rutrabajo)
                    End If
                End If
            End If

        Next


        ' Closing here follows FuncionEspecial's Show, which does not wait for Advertencias to
        ' close.
        Me.Close()

    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' The preset no longer holds once any of its four boxes is cleared. CheckBox2 and
        ' CheckBox3 also reach this rule when Load clears them.
        If CheckBox1.Checked = False Then
            CheckBox5.Checked = False
        End If
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked = False Then
            CheckBox5.Checked = False
        End If
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked = False Then
            CheckBox5.Checked = False
        End If
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked = False Then
            CheckBox5.Checked = False
        End If
    End Sub

    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        ' CheckBox9 and CheckBox10 are among the boxes CheckBox11 sets, so clearing either one
        ' clears CheckBox11.
        If CheckBox9.Checked = False Then
            CheckBox11.Checked = False
        End If
    End Sub

    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        If CheckBox10.Checked = False Then
            CheckBox11.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Runs from Button2 after the settings files are written. If CheckBox2 or CheckBox3 is
    ''' checked, the user is told they conflict with an option in the Advertencias window,
    ''' interc.tmp is rewritten with "1", and Advertencias opens.
    ''' </summary>
    Private Sub FuncionEspecial()

        ' Comprobamos si CheckBox2.Checked = True or CheckBox3.Checked = True

        Dim Condicion As Integer = 0

        If CheckBox2.Checked = True Then
            Condicion = 1
        End If

        If CheckBox3.Checked = True Then
            Condicion = 1
        End If


        If Condicion = 1 Then

            ' The message names the two options, names the conflicting option in Advertencias, and
            ' says that window will open.
            MsgBox("Las funciones " & Chr(34) & "Distancia mínima de aviso del radar" & Chr(34) & " y " & Chr(34) & "Máxima búsqueda anticipada del radar" & Chr(34) & " son incompatibles con la función " & Chr(34) & "Avisar a las siguientes distancias" & Chr(34) & " del apartado " & Chr(34) & "Advertencias" & Chr(34) & "." & vbCrLf & vbCrLf & "Se va a abrir la ventana " & Chr(34) & "Advertencias" & Chr(34) & " y se desmarcará esa opción si está marcada. ", MsgBoxStyle.Information, vbNullString)

            Dim textomarcar As StreamWriter

            If File.Exists(rutrabajo1) Then
                My.Computer.FileSystem.DeleteFile(rutrabajo1)
            End If
            'Escribimos el 1 en el archivo temporal
            textomarcar = New StreamWriter(rutrabajo1, False)
            ' "1" contains no "0", so Load's check on interc.tmp leaves CheckBox2 and CheckBox3 as
            ' they are.
            textomarcar.WriteLine("1")
            textomarcar.Flush()
            textomarcar.Close()

            Dim myformAutoRun2 As New Advertencias()

            ' Show opens the form modeless, so Button2 goes on to its cleanup and Me.Close at
            ' once.
            myformAutoRun2.Show()

        End If

    End Sub


End Class
