' Edits speed-camera alert settings kept as INI-style text in temporary files: the four global
' keys of the [speedcam] section go to speedcam.tmp, and the spoken and beep options of each of
' the twelve camera categories go to a file named speedcam_category..N.tmp. Values come from those
' work files when they exist and otherwise from the matching section of sys.tmp, which this form
' only reads. The field variable names the category on screen: Funcionlectura loads it after
' funcioninicial resets the controls, and funcionescritura saves it, so a category switch must
' save before variable changes. Accepting writes the files, deletes any that hold only a header
' line, and adjusts warning.tmp.
Option Compare Text
''' <summary>
''' Settings form whose methods share the scratch fields below (Linea, Posicion, rutatmp,
''' rutrabajo), so each method overwrites what the previous one left there. Option Compare Text at
''' the top of the file makes every string "=" and Select Case in this class ignore case, so a value
''' "Speech" in a file matches "speech", and a typed "radar fijo" in ComboBox0 matches "Radar fijo".
''' </summary>
Public Class Radares
    ''' <summary>
    ''' Temp file whose first line FunIdioma reads as the language code; when the file is absent the
    ''' form stays in Spanish.
    ''' </summary>
    Public LangTELRANIX As String = IO.Path.GetTempPath & "LangTELRANIX.tmp"
    ''' <summary>
    ''' Holds a number as a String; comparisons such as Idioma = 5 convert it to a number. The texts
    ''' set in FunIdioma show 5 as Spanish, 0 as English and 1 as French; any other value leaves the
    ''' designer texts and skips every language-specific branch.
    ''' </summary>
    Public Idioma As String = 5
    '"variable" es la variable que me marca el tipo del radar
    '"0" = fijo
    '"1" = camuflado
    '"2" = radar semáforo y velocidad
    '"3" = inicio de tramo controlado
    '"4" = radar semáforo
    '"5" = radar túnel
    '"6" = radar dudoso
    '"7" = posible control de alcoholemia
    '"8" = punto de circulación peligroso
    '"9" = panel informativo
    '"10" = radar fijo de velocidad variable
    '"11" = radar camuflado de velocidad variable
    Private variable As String = "0"
    ''' <summary>
    ''' Line buffer shared by every reader loop and by the pruning in Button2_Click; each loop
    ''' reassigns it and also cuts it down while extracting a value, so it carries nothing useful
    ''' between methods.
    ''' </summary>
    Dim Linea As String
    ''' <summary>
    ''' sys.tmp is the fallback source: Radares_Load reads its [speedcam] section, Funcionlectura
    ''' its [speedcam_category:N] sections, and funcionescritura and Button2_Click read those
    ''' sections to decide which unset keys get a commented-out line.
    ''' </summary>
    Dim rusystxt As String = IO.Path.GetTempPath & "sysconfigurator\sys.tmp"
    ''' <summary>
    ''' interc.tmp: Radares_Load looks only at its first line, and Button2_Click deletes it when it
    ''' has no second line.
    ''' </summary>
    Dim rutrabajo1 As String = IO.Path.GetTempPath & "sysconfigurator\interc.tmp"
    ''' <summary>
    ''' speedcam.tmp, rewritten by Button2_Click; at load it takes precedence over sys.tmp as the
    ''' source of the four global keys.
    ''' </summary>
    Dim rutrabajo2 As String = IO.Path.GetTempPath & "sysconfigurator\speedcam.tmp"
    ''' <summary>
    ''' Position returned by InStr, 1-based, with 0 meaning not found; every loop reassigns it
    ''' before testing it.
    ''' </summary>
    Dim Posicion As Integer
    ''' <summary>
    ''' Holds the line up to and including its last semicolon, used to skip commented lines.
    ''' ";Speedcam_max_angle=15" gives ";" and is skipped; "Speedcam_max_angle=15" has no semicolon
    ''' and gives "", so it is read; "Speedcam_max_angle=15 ;note" gives "Speedcam_max_angle=15 ;"
    ''' and is read too. A line counts as a comment only when its sole semicolon is its first
    ''' character.
    ''' </summary>
    Dim puntoycoma As String
    ''' <summary>
    ''' File currently being read by Radares_Load or Funcionlectura; FuncionEspecial and
    ''' FuncionEspecial2 declare locals of the same name that hide this field.
    ''' </summary>
    Dim rutatmp As String
    ''' <summary>
    ''' Path of the work file being read, written or pruned; Funcionlectura, funcionescritura and
    ''' Button2_Click each reassign it, so its value after a call depends on which of them ran last.
    ''' </summary>
    Dim rutrabajo As String
    ''' <summary>
    ''' Nonzero when the key is directly followed by a double quote, which selects the quoted way of
    ''' cutting out the value.
    ''' </summary>
    Dim Posicion1 As Integer
    ''' <summary>
    ''' Nonzero when the current line holds "[", which ends the scan of a section.
    ''' </summary>
    Dim Posicion2 As Integer

    ''' <summary>
    ''' Fills the form at startup. FunIdioma runs first because it sets Idioma, which funcioninicial
    ''' (called from Funcionlectura) needs for its default texts, and fills the combo lists. Then
    ''' category "0" is loaded, then the four global keys, and finally interc.tmp may clear two of
    ''' them.
    ''' </summary>
    Private Sub Radares_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FunIdioma()

        ' From here on a run-time error skips to the next statement of this method; an error
        ' raised inside Funcionlectura, which has no handler of its own, also lands here, so the
        ' form still opens.
        On Error Resume Next
        ' variable still holds its initial "0", so this loads the first category into the
        ' right-hand controls.
        Funcionlectura()
        ' speedcam.tmp, written by an earlier Accept, wins over sys.tmp; with neither file present
        ' the global combos keep their designer values and their checkboxes stay unchecked.
        If IO.File.Exists(rutrabajo2) Then
            rutatmp = rutrabajo2
        Else
            If IO.File.Exists(rusystxt) Then
                rutatmp = rusystxt

            Else
                ' Skips all four key scans but still runs the interc.tmp check after the label.
                GoTo salir
            End If
        End If

        ' One reader per key, all on the same file; each pass starts again from the first line, so
        ' the order of the keys inside the section does not matter.
        Dim objreader1 As New System.IO.StreamReader(rutatmp)
        Dim objreader2 As New System.IO.StreamReader(rutatmp)
        Dim objreader3 As New System.IO.StreamReader(rutatmp)
        Dim objreader4 As New System.IO.StreamReader(rutatmp)
        ' InStr with text comparison finds the header in any case. If the header never appears the
        ' loop ends with Linea as Nothing, the next ReadLine also returns Nothing, and the section
        ' loop below does not run, leaving the control unchanged.
        Linea = objreader1.ReadLine()
        Do Until Linea Is Nothing
            Posicion = InStr(Linea, "[speedcam]", CompareMethod.Text)
            If Posicion <> 0 Then
                Exit Do
            End If
            Linea = objreader1.ReadLine()
        Loop
        ' Reads the first line after the header so the header itself is not taken for the end of
        ' the section.
        Linea = objreader1.ReadLine()
        Do Until Linea Is Nothing
            ' Any line containing "[" ends the section, so the scan stops at the next header.
            Posicion2 = InStr(Linea, "[", CompareMethod.Text)
            If Posicion2 <> 0 Then
                Exit Do
            End If
            puntoycoma = Mid(Linea, 1, InStrRev(Linea, ";", -1, CompareMethod.Text))
            If puntoycoma = ";" Then
            Else
                ' The key may stand anywhere on the line; the cuts below use InStrRev, so the last
                ' occurrence on the line is the one read.
                Posicion = InStr(Linea, "Speedcam_max_angle=", CompareMethod.Text)
                If Posicion <> 0 Then
                    ' Quoted and unquoted values are both accepted; the writers in this form
                    ' produce the quoted form.
                    Posicion1 = InStr(Linea, "Speedcam_max_angle=" & Chr(34), CompareMethod.Text)
                    If Posicion1 <> 0 Then

                        ' Worked example for Speedcam_max_angle="15": the key plus quote starts at
                        ' 1, and the 19-character key plus 1 for the quote gives 20, so Mid starts
                        ' at 21 and yields 15 with its closing quote; the next line cuts before
                        ' the last quote, leaving "15".
                        Linea = Mid(Linea, InStrRev(Linea, "Speedcam_max_angle=" & Chr(34), -1, CompareMethod.Text) + 20)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), -1, CompareMethod.Text) - 1)
                    Else
                        ' Unquoted form: everything after the 19-character key to the end of the
                        ' line is kept, so "Speedcam_max_angle=15 ;note" yields "15 ;note".
                        Linea = Mid(Linea, InStrRev(Linea, "Speedcam_max_angle=", -1, CompareMethod.Text) + 19)
                    End If
                    ' Ticking the checkbox marks the value as set, so Button2_Click writes it back
                    ' uncommented.
                    ComboBox1.Text = Linea
                    CheckBox1.Checked = True
                    ' Leaving the loop here means the first uncommented occurrence in the section
                    ' wins.
                    Exit Do
                End If
            End If
            Linea = objreader1.ReadLine()
        Loop
        ' Closing each reader as soon as its pass ends releases the file handle.
        objreader1.Close()
        Linea = objreader2.ReadLine()
        Do Until Linea Is Nothing
            Posicion = InStr(Linea, "[speedcam]", CompareMethod.Text)
            If Posicion <> 0 Then
                Exit Do
            End If
            Linea = objreader2.ReadLine()
        Loop
        Linea = objreader2.ReadLine()
        Do Until Linea Is Nothing
            Posicion2 = InStr(Linea, "[", CompareMethod.Text)
            If Posicion2 <> 0 Then
                Exit Do
            End If
            puntoycoma = Mid(Linea, 1, InStrRev(Linea, ";", -1, CompareMethod.Text))
            If puntoycoma = ";" Then
            Else
                Posicion = InStr(Linea, "Speedcam_snap_distance=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion1 = InStr(Linea, "Speedcam_snap_distance=" & Chr(34), CompareMethod.Text)
                    If Posicion1 <> 0 Then
                        ' 24 is the 23 characters of the snap-distance key plus the opening quote;
                        ' Speedcam_snap_distance="200" yields "200".
                        Linea = Mid(Linea, InStrRev(Linea, "Speedcam_snap_distance=" & Chr(34), -1, CompareMethod.Text) + 24)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), -1, CompareMethod.Text) - 1)
                    Else
                        ' Unquoted snap distance: the text after the 23-character key up to the
                        ' line end.
                        Linea = Mid(Linea, InStrRev(Linea, "Speedcam_snap_distance=", -1, CompareMethod.Text) + 23)
                    End If
                    ComboBox2.Text = Linea
                    CheckBox2.Checked = True
                    Exit Do
                End If
            End If
            Linea = objreader2.ReadLine()
        Loop
        objreader2.Close()
        Linea = objreader3.ReadLine()
        Do Until Linea Is Nothing
            Posicion = InStr(Linea, "[speedcam]", CompareMethod.Text)
            If Posicion <> 0 Then
                Exit Do
            End If
            Linea = objreader3.ReadLine()
        Loop
        Linea = objreader3.ReadLine()
        Do Until Linea Is Nothing
            Posicion2 = InStr(Linea, "[", CompareMethod.Text)
            If Posicion2 <> 0 Then
                Exit Do
            End If
            puntoycoma = Mid(Linea, 1, InStrRev(Linea, ";", -1, CompareMethod.Text))
            If puntoycoma = ";" Then
            Else
                Posicion = InStr(Linea, "Speedcam_max_lookahead=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion1 = InStr(Linea, "Speedcam_max_lookahead=" & Chr(34), CompareMethod.Text)
                    If Posicion1 <> 0 Then
                        ' Same length as the snap-distance key: 23 characters plus the quote, so
                        ' Speedcam_max_lookahead="400" yields "400".
                        Linea = Mid(Linea, InStrRev(Linea, "Speedcam_max_lookahead=" & Chr(34), -1, CompareMethod.Text) + 24)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), -1, CompareMethod.Text) - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "Speedcam_max_lookahead=", -1, CompareMethod.Text) + 23)
                    End If
                    ComboBox3.Text = Linea

                    CheckBox3.Checked = True
                    Exit Do
                End If
            End If
            Linea = objreader3.ReadLine()
        Loop
        objreader3.Close()
        Linea = objreader4.ReadLine()
        Do Until Linea Is Nothing
            Posicion = InStr(Linea, "[speedcam]", CompareMethod.Text)
            If Posicion <> 0 Then
                Exit Do
            End If
            Linea = objreader4.ReadLine()
        Loop
        Linea = objreader4.ReadLine()
        Do Until Linea Is Nothing
            Posicion2 = InStr(Linea, "[", CompareMethod.Text)
            If Posicion2 <> 0 Then
                Exit Do
            End If
            puntoycoma = Mid(Linea, 1, InStrRev(Linea, ";", -1, CompareMethod.Text))
            If puntoycoma = ";" Then
            Else
                Posicion = InStr(Linea, "Speedcam_maxdistance_from_road=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion1 = InStr(Linea, "Speedcam_maxdistance_from_road=" & Chr(34), CompareMethod.Text)
                    If Posicion1 <> 0 Then
                        ' 32 is the 31-character road-distance key plus the quote;
                        ' Speedcam_maxdistance_from_road="10" yields "10".
                        Linea = Mid(Linea, InStrRev(Linea, "Speedcam_maxdistance_from_road=" & Chr(34), -1, CompareMethod.Text) + 32)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), -1, CompareMethod.Text) - 1)
                    Else
                        ' Unquoted road distance: the text after the 31-character key.
                        Linea = Mid(Linea, InStrRev(Linea, "Speedcam_maxdistance_from_road=", -1, CompareMethod.Text) + 31)
                    End If
                    ComboBox4.Text = Linea
                    CheckBox4.Checked = True
                    Exit Do
                End If
            End If
            Linea = objreader4.ReadLine()
        Loop
        ' All four readers are closed at this point, so the source file is free when Button2_Click
        ' later rewrites speedcam.tmp.
        objreader4.Close()

' Reached after the four scans or directly when no source file exists.
salir:
        ' Only the first line of interc.tmp is read.
        If IO.File.Exists(rutrabajo1) Then
            Dim objreader20 As New System.IO.StreamReader(rutrabajo1)
            Linea = objreader20.ReadLine()
            ' Any "0" in that line, as in "0" or "10", unchecks the minimum-distance and lookahead
            ' options; their handlers then also clear CheckBox5. An empty file gives Nothing,
            ' InStr returns 0 and nothing changes.
            Posicion = InStr(Linea, "0", CompareMethod.Text)
            If Posicion <> 0 Then
                CheckBox2.Checked = False
                CheckBox3.Checked = False
            End If
            objreader20.Close()
        End If

    End Sub

    ''' <summary>
    ''' Switches the category being edited: saves the controls into the file of the category being
    ''' left, works out the new category index from the text, then loads it.
    ''' </summary>
    Private Sub ComboBox0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox0.SelectedIndexChanged
        ' Focused is true only while the user is in the combo, so the text assignments in
        ' FunIdioma do not trigger a save and reload.
        If ComboBox0.Focused Then
            ' Must run while variable still holds the previous category; moving it after the
            ' Select Case would write the old controls into the new category's file.
            funcionescritura()
            ' The three language blocks map onto the same indices 0 to 11, so the files do not
            ' depend on the display language; the names must match the items FunIdioma adds to
            ' ComboBox0 to be recognised.
            Select Case ComboBox0.Text
                Case "Radar fijo"
                    ' variable is a String, so the integer turns into "0" and so on, which
                    ' funcionescritura and Funcionlectura place in the file name and the section
                    ' header.
                    variable = 0

                Case "Radar camuflado"

                    variable = 1

                Case "Radar de semáforo y velocidad"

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

                ' English names from FunIdioma's list, mapped onto the same indices as the Spanish
                ' ones above.
                Case "Fixec camera"

                    variable = 0

                Case "Radar camouflage"

                    variable = 1

                Case "Trafic light and speed radar"

                    variable = 2

                Case "Start of controlled segment"

                    variable = 3
                Case "Trafic light radar"

                    variable = 4

                Case "Radar tunnel"

                    variable = 5

                Case "Radar doubtful"

                    variable = 6

                Case "Possible alcohol control"

                    variable = 7

                Case "About dangerous traffic"

                    variable = 8

                Case "Information panel"

                    variable = 9

                Case "Variable speed fixed camera"

                    variable = 10

                Case "Variable speed radar camouflage"

                    variable = 11

                Case "Radars fixes"

                    variable = 0

                Case "Radar camouflée"

                    variable = 1

                Case "Radar feu et velocite"

                    variable = 2

                Case "Debut du segment controler"

                    variable = 3
                Case "Radar de feu"

                    variable = 4

                Case "Radar de tunnel"

                    variable = 5

                Case "Radar douteux"

                    variable = 6

                Case "Control possible alcool"

                    variable = 7

                Case "Trafic dangereaux"

                    variable = 8

                Case "Paneaux d'infos"

                    variable = 9

                Case "Radar fixe variable"

                    variable = 10

                Case "Radar camouflage variable"

                    variable = 11

                ' Unknown text leaves variable unchanged, so Funcionlectura below reloads the
                ' category just saved and the controls keep its values.
                Case Else
                    If Idioma = 5 Then MsgBox("No se reconoce el radar introducido", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Radar erróneo")
                    If Idioma = 0 Then MsgBox("Unrecognized introuced radar", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Error radar")
                    If Idioma = 1 Then MsgBox("No reconnu introduit radar", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Radar erronée")
            End Select
            ' Resets the controls and loads the newly chosen category.
            Funcionlectura()
        End If
    End Sub

    ''' <summary>
    ''' Choosing an angle from the list while the combo has focus ticks its checkbox so that
    ''' Button2_Click writes Speedcam_max_angle; code that sets the text (Radares_Load, CheckBox5)
    ''' sets the checkbox itself.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If ComboBox1.Focused Then
            CheckBox1.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same focus-guarded pattern for the minimum warning distance, written as
    ''' Speedcam_snap_distance.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        If ComboBox2.Focused Then
            CheckBox2.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the lookahead, written as Speedcam_max_lookahead.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        If ComboBox3.Focused Then
            CheckBox3.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the distance from the road, written as Speedcam_maxdistance_from_road.
    ''' </summary>
    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        If ComboBox4.Focused Then
            CheckBox4.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the spoken text, written per category as activated_speech.
    ''' </summary>
    Private Sub ComboBox9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox9.SelectedIndexChanged
        If ComboBox9.Focused Then
            CheckBox9.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the beep sound, written per category as approach_beep_sound.
    ''' </summary>
    Private Sub ComboBox10_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox10.SelectedIndexChanged
        If ComboBox10.Focused Then
            CheckBox10.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' CheckBox6 and CheckBox6n are a Yes/No pair for activated_spoken_type: at most one is ticked,
    ''' and both unticked means no explicit choice, which funcionescritura handles separately.
    ''' Because the all-radars preset ticks Yes, unticking it clears CheckBox11.
    ''' </summary>
    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        If CheckBox6.Checked = True Then
            CheckBox6n.Checked = False
        End If
        If CheckBox6.Checked = False Then
            CheckBox11.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Ticking No unticks Yes, and CheckBox6's handler then clears CheckBox11 as well.
    ''' </summary>
    Private Sub CheckBox6n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6n.CheckedChanged
        If CheckBox6n.Checked = True Then
            CheckBox6.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Yes/No pair for approach_beep_spoken_type; unticking Yes clears CheckBox11 in the same way
    ''' as for CheckBox6.
    ''' </summary>
    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        If CheckBox7.Checked = True Then
            CheckBox7n.Checked = False
        End If
        If CheckBox7.Checked = False Then
            CheckBox11.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Ticking No unticks Yes, which raises CheckBox7's handler in turn.
    ''' </summary>
    Private Sub CheckBox7n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7n.CheckedChanged
        If CheckBox7n.Checked = True Then
            CheckBox7.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Yes/No pair for activated_min_speech_repeat_delay, where Yes is written as "1" and No as -1.
    ''' </summary>
    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        If CheckBox8.Checked = True Then
            CheckBox8n.Checked = False
        End If
        If CheckBox8.Checked = False Then
            CheckBox11.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Ticking No unticks Yes.
    ''' </summary>
    Private Sub CheckBox8n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8n.CheckedChanged
        If CheckBox8n.Checked = True Then
            CheckBox8.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Loads the category held in variable into the right-hand controls. A category work file, when
    ''' present, is scanned from top to bottom with no section bounds, and sys.tmp is used only when
    ''' that file is missing, limited to the [speedcam_category:N] section. There is one pass per
    ''' key, and a pass does not stop at the first match, so for the Yes/No pairs the last matching
    ''' line decides.
    ''' </summary>
    Private Sub Funcionlectura()
        ' For variable "3" this gives the temp folder plus
        ' sysconfigurator\speedcam_category..3.tmp; funcionescritura and the pruning loop in
        ' Button2_Click build the same name, so all three must stay identical.
        rutrabajo = IO.Path.GetTempPath & "sysconfigurator\speedcam_category.." & variable & ".tmp"
        ' Resetting first means keys missing from the source show defaults instead of the previous
        ' category's values.
        funcioninicial()
        ' With neither source present the method ends after the reset, leaving defaults on screen.
        If IO.File.Exists(rutrabajo) Then
        Else
            If IO.File.Exists(rusystxt) Then
            Else
                Exit Sub
            End If
        End If
        ' The category work file takes precedence over sys.tmp.
        If IO.File.Exists(rutrabajo) Then
            rutatmp = rutrabajo
            ' Six readers, one per key, each reading the whole file; the header line
            ' "[speedcam_category:N]" contains none of the keys, so it is passed over.
            Dim objreader1 As New System.IO.StreamReader(rutatmp)
            Dim objreader4 As New System.IO.StreamReader(rutatmp)
            Dim objreader7 As New System.IO.StreamReader(rutatmp)
            Dim objreader8 As New System.IO.StreamReader(rutatmp)
            Dim objreader2 As New System.IO.StreamReader(rutatmp)
            Dim objreader3 As New System.IO.StreamReader(rutatmp)
            ' There is no Exit Do in these passes, so every uncommented occurrence is applied in
            ' turn.
            Linea = objreader1.ReadLine()
            Do Until Linea Is Nothing

                puntoycoma = Mid(Linea, 1, InStrRev(Linea, ";", -1, CompareMethod.Text))
                If puntoycoma = ";" Then
                Else
                    Posicion = InStr(Linea, "activated_spoken_type=", CompareMethod.Text)
                    If Posicion <> 0 Then
                        Posicion1 = InStr(Linea, "activated_spoken_type=" & Chr(34), CompareMethod.Text)
                        If Posicion1 <> 0 Then

                            Linea = Mid(Linea, InStrRev(Linea, "activated_spoken_type=" & Chr(34), -1, CompareMethod.Text) + 23)
                            If InStrRev(Linea, Chr(34), -1, CompareMethod.Text) <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), -1, CompareMethod.Text) - 1)
                        Else
                            Linea = Mid(Linea, InStrRev(Linea, "activated_spoken_type=", -1, CompareMethod.Text) + 22)
                        End If
                        ' With text comparison "Speech" also counts as "speech"; any other value
                        ' leaves both boxes as they were. If "speech" and then "none" both appear,
                        ' ticking No unticks Yes through the pair handler, so the later line wins.
                        If Linea = "speech" Then
                            CheckBox6.Checked = True
                        End If
                        If Linea = "none" Then
                            CheckBox6n.Checked = True
                        End If
                    End If
                End If
                ' Reading continues to the end of the file, since this file holds a single
                ' section.
                Linea = objreader1.ReadLine()
            Loop
            objreader1.Close()
            Linea = objreader4.ReadLine()
            Do Until Linea Is Nothing

                puntoycoma = Mid(Linea, 1, InStrRev(Linea, ";", -1, CompareMethod.Text))
                If puntoycoma = ";" Then
                Else
                    Posicion = InStr(Linea, "approach_beep_spoken_type=", CompareMethod.Text)
                    If Posicion <> 0 Then
                        Posicion1 = InStr(Linea, "approach_beep_spoken_type=" & Chr(34), CompareMethod.Text)
                        If Posicion1 <> 0 Then

                            Linea = Mid(Linea, InStrRev(Linea, "approach_beep_spoken_type=" & Chr(34), -1, CompareMethod.Text) + 27)
                            If InStrRev(Linea, Chr(34), -1, CompareMethod.Text) <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), -1, CompareMethod.Text) - 1)
                        Else
                            Linea = Mid(Linea, InStrRev(Linea, "approach_beep_spoken_type=", -1, CompareMethod.Text) + 26)
                        End If
                        If Linea = "speech" Then
                            CheckBox7.Checked = True
                        End If
                        If Linea = "none" Then
                            CheckBox7n.Checked = True
                        End If
                    End If
                End If
                Linea = objreader4.ReadLine()
            Loop
            objreader4.Close()
            Linea = objreader7.ReadLine()
            Do Until Linea Is Nothing

                puntoycoma = Mid(Linea, 1, InStrRev(Linea, ";", -1, CompareMethod.Text))
                If puntoycoma = ";" Then
                Else
                    Posicion = InStr(Linea, "activated_min_speech_repeat_delay=", CompareMethod.Text)
                    If Posicion <> 0 Then
                        Posicion1 = InStr(Linea, "activated_min_speech_repeat_delay=" & Chr(34), CompareMethod.Text)
                        If Posicion1 <> 0 Then

                            Linea = Mid(Linea, InStrRev(Linea, "activated_min_speech_repeat_delay=" & Chr(34), -1, CompareMethod.Text) + 35)
                            If InStrRev(Linea, Chr(34), -1, CompareMethod.Text) <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), -1, CompareMethod.Text) - 1)
                        Else
                            Linea = Mid(Linea, InStrRev(Linea, "activated_min_speech_repeat_delay=", -1, CompareMethod.Text) + 34)
                        End If
                        ' Worked example: activated_min_speech_repeat_delay="1" starts the cut at
                        ' 36 (34-character key plus quote) and yields "1", so Yes is ticked; "0"
                        ' and "-1" both tick No, and any other number leaves the pair unset.
                        If Linea = "1" Then
                            CheckBox8.Checked = True
                        End If
                        If Linea = "0" Then
                            CheckBox8n.Checked = True
                        End If
                        If Linea = "-1" Then
                            CheckBox8n.Checked = True
                        End If
                    End If
                End If
                Linea = objreader7.ReadLine()
            Loop
            objreader7.Close()
            Linea = objreader8.ReadLine()
            Do Until Linea Is Nothing

                puntoycoma = Mid(Linea, 1, InStrRev(Linea, ";", -1, CompareMethod.Text))
                If puntoycoma = ";" Then
                Else
                    Posicion = InStr(Linea, "activated_speech=", CompareMethod.Text)
                    If Posicion <> 0 Then
                        Posicion1 = InStr(Linea, "activated_speech=" & Chr(34), CompareMethod.Text)
                        If Posicion1 <> 0 Then

                            Linea = Mid(Linea, InStrRev(Linea, "activated_speech=" & Chr(34), -1, CompareMethod.Text) + 18)
                            If InStrRev(Linea, Chr(34), -1, CompareMethod.Text) <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), -1, CompareMethod.Text) - 1)
                        Else
                            Linea = Mid(Linea, InStrRev(Linea, "activated_speech=", -1, CompareMethod.Text) + 17)
                        End If
                        ' Quoted text loses its quotes; an unquoted value is shown verbatim,
                        ' including any trailing text on the line.
                        ComboBox9.Text = Linea
                        CheckBox9.Checked = True

                    End If
                End If
                Linea = objreader8.ReadLine()
            Loop
            objreader8.Close()
            Linea = objreader2.ReadLine()
            Do Until Linea Is Nothing
                puntoycoma = Mid(Linea, 1, InStrRev(Linea, ";", -1, CompareMethod.Text))
                If puntoycoma = ";" Then
                Else


                    Posicion = InStr(Linea, "approach_beep_sound=", CompareMethod.Text)
                    If Posicion <> 0 Then
                        Posicion1 = InStr(Linea, "approach_beep_sound=" & Chr(34), CompareMethod.Text)
                        ' A quoted value starts 21 characters in, one past the 20-character key
                        ' and its quote, and ends before the last quote: approach_beep_sound="!ding"
                        ' yields "!ding". An unquoted value is the rest of the line.
                        If Posicion1 <> 0 Then
                            Linea = Mid(Linea, InStrRev(Linea, "approach_beep_sound=", -1, CompareMethod.Text) + 21)
                            If InStrRev(Linea, Chr(34), -1, CompareMethod.Text) <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), -1, CompareMethod.Text) - 1)
                        Else
                            Linea = Mid(Linea, InStrRev(Linea, "approach_beep_sound=", -1, CompareMethod.Text) + 20)
                        End If
                        ComboBox10.Text = Linea
                        CheckBox10.Checked = True

                    Else
                        ' Every other uncommented line resets the combo to the language's "none"
                        ' text while CheckBox10 is still unticked; once a sound line has ticked
                        ' it, later lines no longer reset the combo.
                        If Not CheckBox10.Checked Then
                            If Idioma = 5 Then ComboBox10.Text = "Ninguno"
                            If Idioma <> 5 Then ComboBox10.Text = "None"
                        End If

                    End If
                End If
                Linea = objreader2.ReadLine()
            Loop
            objreader2.Close()
            Linea = objreader3.ReadLine()
            Do Until Linea Is Nothing

                puntoycoma = Mid(Linea, 1, InStrRev(Linea, ";", -1, CompareMethod.Text))
                If puntoycoma = ";" Then
                Else
                    Posicion = InStr(Linea, "overspeed_spoken_type=", CompareMethod.Text)
                    If Posicion <> 0 Then
                        Posicion1 = InStr(Linea, "overspeed_spoken_type=" & Chr(34), CompareMethod.Text)
                        If Posicion1 <> 0 Then

                            Linea = Mid(Linea, InStrRev(Linea, "overspeed_spoken_type=" & Chr(34), -1, CompareMethod.Text) + 23)
                            If InStrRev(Linea, Chr(34), -1, CompareMethod.Text) <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), -1, CompareMethod.Text) - 1)
                        Else
                            Linea = Mid(Linea, InStrRev(Linea, "overspeed_spoken_type=", -1, CompareMethod.Text) + 22)
                        End If

                        ' Same Yes/No mapping as above, here for the overspeed warning pair.
                        If Linea = "speech" Then
                            CheckBox13.Checked = True
                        End If
                        If Linea = "none" Then
                            CheckBox13n.Checked = True
                        End If
                    End If
                End If
                Linea = objreader3.ReadLine()
            Loop
            objreader3.Close()
            ' With a category file present sys.tmp is not consulted, even for keys the file lacks;
            ' those keep funcioninicial's defaults.
            Exit Sub
        End If
        ' sys.tmp branch: each pass first seeks the category's header and then reads only up to
        ' the next line containing "[".
        If IO.File.Exists(rusystxt) Then
            rutatmp = rusystxt
            Dim objreader2 As New System.IO.StreamReader(rutatmp)
            Dim objreader5 As New System.IO.StreamReader(rutatmp)
            Dim objreader8 As New System.IO.StreamReader(rutatmp)
            Dim objreader11 As New System.IO.StreamReader(rutatmp)
            Dim objreader3 As New System.IO.StreamReader(rutatmp)
            Dim objreader9 As New System.IO.StreamReader(rutatmp)

            ' The first loop positions the reader at the category header.
            Linea = objreader2.ReadLine()
            Do Until Linea Is Nothing
                ' The closing bracket in the search text keeps category "1" from matching
                ' "[speedcam_category:10]" or "[speedcam_category:11]".
                Posicion = InStr(Linea, "[speedcam_category:" & variable & "]", CompareMethod.Text)
                If Posicion <> 0 Then
                    Exit Do
                End If
                Linea = objreader2.ReadLine()
            Loop
            ' If the header is missing the reader is already at the end, ReadLine returns Nothing
            ' and the section loop is skipped, so the defaults stay.
            Linea = objreader2.ReadLine()
            Do Until Linea Is Nothing
                ' Stops at the next section header, so keys of neighbouring categories are never
                ' read.
                Posicion2 = InStr(Linea, "[", CompareMethod.Text)
                If Posicion2 <> 0 Then
                    Exit Do
                End If
                puntoycoma = Mid(Linea, 1, InStrRev(Linea, ";", -1, CompareMethod.Text))
                If puntoycoma = ";" Then
                Else
                    Posicion = InStr(Linea, "activated_spoken_type=", CompareMethod.Text)
                    If Posicion <> 0 Then
                        Posicion1 = InStr(Linea, "activated_spoken_type=" & Chr(34), CompareMethod.Text)
                        If Posicion1 <> 0 Then

                            Linea = Mid(Linea, InStrRev(Linea, "activated_spoken_type=" & Chr(34), -1, CompareMethod.Text) + 23)
                            If InStrRev(Linea, Chr(34), -1, CompareMethod.Text) <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), -1, CompareMethod.Text) - 1)
                        Else
                            Linea = Mid(Linea, InStrRev(Linea, "activated_spoken_type=", -1, CompareMethod.Text) + 22)
                        End If
                        If Linea = "speech" Then
                            CheckBox6.Checked = True
                        End If
                        If Linea = "none" Then
                            CheckBox6n.Checked = True
                        End If
                    End If
                End If
                Linea = objreader2.ReadLine()
            Loop
            objreader2.Close()
            Linea = objreader5.ReadLine()
            Do Until Linea Is Nothing
                Posicion = InStr(Linea, "[speedcam_category:" & variable & "]", CompareMethod.Text)
                If Posicion <> 0 Then
                    Exit Do
                End If
                Linea = objreader5.ReadLine()
            Loop
            Linea = objreader5.ReadLine()
            Do Until Linea Is Nothing
                Posicion2 = InStr(Linea, "[", CompareMethod.Text)
                If Posicion2 <> 0 Then
                    Exit Do
                End If
                puntoycoma = Mid(Linea, 1, InStrRev(Linea, ";", -1, CompareMethod.Text))
                If puntoycoma = ";" Then
                Else
                    Posicion = InStr(Linea, "approach_beep_spoken_type=", CompareMethod.Text)
                    If Posicion <> 0 Then
                        Posicion1 = InStr(Linea, "approach_beep_spoken_type=" & Chr(34), CompareMethod.Text)
                        If Posicion1 <> 0 Then

                            Linea = Mid(Linea, InStrRev(Linea, "approach_beep_spoken_type=" & Chr(34), -1, CompareMethod.Text) + 27)
                            If InStrRev(Linea, Chr(34), -1, CompareMethod.Text) <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), -1, CompareMethod.Text) - 1)
                        Else
                            Linea = Mid(Linea, InStrRev(Linea, "approach_beep_spoken_type=", -1, CompareMethod.Text) + 26)
                        End If
                        If Linea = "speech" Then
                            CheckBox7.Checked = True
                        End If
                        If Linea = "none" Then
                            CheckBox7n.Checked = True
                        End If
                    End If
                End If
                Linea = objreader5.ReadLine()
            Loop
            objreader5.Close()
            Linea = objreader8.ReadLine()
            Do Until Linea Is Nothing
                Posicion = InStr(Linea, "[speedcam_category:" & variable & "]", CompareMethod.Text)
                If Posicion <> 0 Then
                    Exit Do
                End If
                Linea = objreader8.ReadLine()
            Loop
            Linea = objreader8.ReadLine()
            Do Until Linea Is Nothing
                Posicion2 = InStr(Linea, "[", CompareMethod.Text)
                If Posicion2 <> 0 Then
                    Exit Do
                End If
                puntoycoma = Mid(Linea, 1, InStrRev(Linea, ";", -1, CompareMethod.Text))
                If puntoycoma = ";" Then
                Else
                    Posicion = InStr(Linea, "activated_min_speech_repeat_delay=", CompareMethod.Text)
                    If Posicion <> 0 Then
                        Posicion1 = InStr(Linea, "activated_min_speech_repeat_delay=" & Chr(34), CompareMethod.Text)
                        If Posicion1 <> 0 Then

                            Linea = Mid(Linea, InStrRev(Linea, "activated_min_speech_repeat_delay=" & Chr(34), -1, CompareMethod.Text) + 35)
                            If InStrRev(Linea, Chr(34), -1, CompareMethod.Text) <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), -1, CompareMethod.Text) - 1)
                        Else
                            Linea = Mid(Linea, InStrRev(Linea, "activated_min_speech_repeat_delay=", -1, CompareMethod.Text) + 34)
                        End If
                        ' Same value rules as in the category-file branch: "1" means Yes, "0" or
                        ' "-1" means No.
                        If Linea = "1" Then
                            CheckBox8.Checked = True
                        End If
                        If Linea = "0" Then
                            CheckBox8n.Checked = True
                        End If
                        If Linea = "-1" Then
                            CheckBox8n.Checked = True
                        End If
                    End If
                End If
                Linea = objreader8.ReadLine()
            Loop
            objreader8.Close()
            Linea = objreader11.ReadLine()
            Do Until Linea Is Nothing
                Posicion = InStr(Linea, "[speedcam_category:" & variable & "]", CompareMethod.Text)
                If Posicion <> 0 Then
                    Exit Do
                End If
                Linea = objreader11.ReadLine()
            Loop
            Linea = objreader11.ReadLine()
            Do Until Linea Is Nothing
                Posicion2 = InStr(Linea, "[", CompareMethod.Text)
                If Posicion2 <> 0 Then
                    Exit Do
                End If
                puntoycoma = Mid(Linea, 1, InStrRev(Linea, ";", -1, CompareMethod.Text))
                If puntoycoma = ";" Then
                Else
                    Posicion = InStr(Linea, "activated_speech=", CompareMethod.Text)
                    If Posicion <> 0 Then
                        Posicion1 = InStr(Linea, "activated_speech=" & Chr(34), CompareMethod.Text)
                        If Posicion1 <> 0 Then

                            Linea = Mid(Linea, InStrRev(Linea, "activated_speech=" & Chr(34), -1, CompareMethod.Text) + 18)
                            If InStrRev(Linea, Chr(34), -1, CompareMethod.Text) <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), -1, CompareMethod.Text) - 1)
                        Else
                            Linea = Mid(Linea, InStrRev(Linea, "activated_speech=", -1, CompareMethod.Text) + 17)
                        End If
                        ' Spoken text from the base section, shown without quotes when it was
                        ' quoted.
                        ComboBox9.Text = Linea
                        CheckBox9.Checked = True

                    End If
                End If
                Linea = objreader11.ReadLine()
            Loop
            objreader11.Close()
            Linea = objreader3.ReadLine()
            Do Until Linea Is Nothing
                Posicion = InStr(Linea, "[speedcam_category:" & variable & "]", CompareMethod.Text)
                If Posicion <> 0 Then
                    Exit Do
                End If
                Linea = objreader3.ReadLine()
            Loop
            Linea = objreader3.ReadLine()
            Do Until Linea Is Nothing
                Posicion2 = InStr(Linea, "[", CompareMethod.Text)
                If Posicion2 <> 0 Then
                    Exit Do
                End If
                puntoycoma = Mid(Linea, 1, InStrRev(Linea, ";", -1, CompareMethod.Text))
                If puntoycoma = ";" Then
                Else


                    Posicion = InStr(Linea, "approach_beep_sound=", CompareMethod.Text)
                    If Posicion <> 0 Then
                        Posicion1 = InStr(Linea, "approach_beep_sound=" & Chr(34), CompareMethod.Text)
                        ' Same cuts as in the category-file branch.
                        If Posicion1 <> 0 Then
                            Linea = Mid(Linea, InStrRev(Linea, "approach_beep_sound=", -1, CompareMethod.Text) + 21)
                            If InStrRev(Linea, Chr(34), -1, CompareMethod.Text) <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), -1, CompareMethod.Text) - 1)
                        Else
                            Linea = Mid(Linea, InStrRev(Linea, "approach_beep_sound=", -1, CompareMethod.Text) + 20)
                        End If
                        ComboBox10.Text = Linea
                        CheckBox10.Checked = True


                    Else
                        If Not CheckBox10.Checked Then
                            If Idioma = 5 Then ComboBox10.Text = "Ninguno"
                            If Idioma <> 5 Then ComboBox10.Text = "None"
                        End If

                    End If
                End If
                Linea = objreader3.ReadLine()
            Loop
            objreader3.Close()
            Linea = objreader9.ReadLine()
            Do Until Linea Is Nothing
                Posicion = InStr(Linea, "[speedcam_category:" & variable & "]", CompareMethod.Text)
                If Posicion <> 0 Then
                    Exit Do
                End If
                Linea = objreader9.ReadLine()
            Loop
            Linea = objreader9.ReadLine()
            Do Until Linea Is Nothing
                Posicion2 = InStr(Linea, "[", CompareMethod.Text)
                If Posicion2 <> 0 Then
                    Exit Do
                End If
                puntoycoma = Mid(Linea, 1, InStrRev(Linea, ";", -1, CompareMethod.Text))
                If puntoycoma = ";" Then
                Else
                    Posicion = InStr(Linea, "overspeed_spoken_type=", CompareMethod.Text)
                    If Posicion <> 0 Then
                        Posicion1 = InStr(Linea, "overspeed_spoken_type=" & Chr(34), CompareMethod.Text)
                        If Posicion1 <> 0 Then

                            Linea = Mid(Linea, InStrRev(Linea, "overspeed_spoken_type=" & Chr(34), -1, CompareMethod.Text) + 23)
                            If InStrRev(Linea, Chr(34), -1, CompareMethod.Text) <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), -1, CompareMethod.Text) - 1)
                        Else
                            Linea = Mid(Linea, InStrRev(Linea, "overspeed_spoken_type=", -1, CompareMethod.Text) + 22)
                        End If

                        If Linea = "speech" Then
                            CheckBox13.Checked = True
                        End If
                        If Linea = "none" Then
                            CheckBox13n.Checked = True
                        End If
                    End If
                End If
                Linea = objreader9.ReadLine()
            Loop
            objreader9.Close()
        End If

    End Sub

    ''' <summary>
    ''' Writes the category held in variable from the current control state, recreating its work
    ''' file from scratch. The existing work file is not read; only the category's section in
    ''' sys.tmp is consulted, to decide whether an unset option needs a commented line. Called when
    ''' switching categories, for all twelve categories by the all-radars preset, and on Accept.
    ''' </summary>
    Private Sub funcionescritura()
        Dim objwriter As System.IO.StreamWriter
        Dim totalinea As String
        ' Collects the base section into one string for substring tests: the lines "a=1" and
        ' ";b=2" give "- a=1 ;b=2". With no sys.tmp it stays "-", so unset options write nothing.
        totalinea = "-"
        ' This file is only read here, never written.
        If IO.File.Exists(rusystxt) Then
            'leemos sys.tmp para mantener toda su informacion
            Dim objreader As New System.IO.StreamReader(rusystxt)
            Linea = objreader.ReadLine()
            Do Until Linea Is Nothing
                ' Same header search as in Funcionlectura, with the closing bracket telling
                ' category 1 apart from 10 and 11.
                Posicion = InStr(Linea, "[speedcam_category:" & variable & "]", CompareMethod.Text)
                If Posicion <> 0 Then
                    Exit Do
                End If
                Linea = objreader.ReadLine()
            Loop
            Linea = objreader.ReadLine()
            Do Until Linea Is Nothing
                Dim secc_final As Integer
                secc_final = InStr(Linea, "[", CompareMethod.Text)
                If secc_final <> 0 Then
                    Exit Do
                End If

                ' Lines are joined with a space, so the key tests below can match anywhere in the
                ' section text.
                totalinea = totalinea & " " & Linea

                Linea = objreader.ReadLine()
            Loop
            objreader.Close()
        End If

        ' Same file name format as Funcionlectura; variable decides which category is written.
        rutrabajo = IO.Path.GetTempPath & "sysconfigurator\speedcam_category.." & variable & ".tmp"
        ' The old file is removed and a new one created, so options left unset here no longer
        ' appear in it.
        If IO.File.Exists(rutrabajo) Then
            My.Computer.FileSystem.DeleteFile(rutrabajo)
        End If
        objwriter = New System.IO.StreamWriter(rutrabajo, False)
        ' The header is the first line; a file that ends up holding only this line is deleted by
        ' Button2_Click.
        objwriter.WriteLine("[speedcam_category:" & variable & "]")
        objwriter.Flush()

        ' Yes writes speech and No writes none. With neither ticked, a commented line is added
        ' only when the base section has the key and nowhere has it commented.
        If CheckBox6.Checked = True Then
            objwriter.WriteLine("activated_spoken_type=speech")
            objwriter.Flush()
        Else
            If CheckBox6n.Checked = True Then
                objwriter.WriteLine("activated_spoken_type=none")
                objwriter.Flush()

            Else


                ' Worked example: base line "activated_spoken_type=speech" puts the key in
                ' totalinea without ";activated_spoken_type=", so ";activated_spoken_type=none" is
                ' written; if the base line is ";activated_spoken_type=none", both tests match and
                ' nothing is written. One commented occurrence anywhere in the section is enough
                ' to suppress the line.
                Posicion = InStr(totalinea, "activated_spoken_type=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion = InStr(totalinea, ";activated_spoken_type=", CompareMethod.Text)
                    If Posicion = 0 Then
                        objwriter.WriteLine(";activated_spoken_type=none")
                        objwriter.Flush()
                    End If
                End If
            End If
        End If
        If CheckBox7.Checked = True Then
            objwriter.WriteLine("approach_beep_spoken_type=speech")
            objwriter.Flush()
        Else
            If CheckBox7n.Checked = True Then
                objwriter.WriteLine("approach_beep_spoken_type=none")
                objwriter.Flush()


            Else


                Posicion = InStr(totalinea, "approach_beep_spoken_type=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion = InStr(totalinea, ";approach_beep_spoken_type=", CompareMethod.Text)
                    If Posicion = 0 Then
                        objwriter.WriteLine(";approach_beep_spoken_type=none")
                        objwriter.Flush()
                    End If
                End If
            End If
        End If
        ' Yes is written as a quoted "1" and No as an unquoted -1; Funcionlectura reads both back
        ' into the pair.
        If CheckBox8.Checked = True Then
            objwriter.WriteLine("activated_min_speech_repeat_delay=" & Chr(34) & "1" & Chr(34))
            objwriter.Flush()
        Else
            If CheckBox8n.Checked = True Then
                objwriter.WriteLine("activated_min_speech_repeat_delay=-1")
                objwriter.Flush()
            Else


                Posicion = InStr(totalinea, "activated_min_speech_repeat_delay=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion = InStr(totalinea, ";activated_min_speech_repeat_delay=", CompareMethod.Text)
                    If Posicion = 0 Then
                        objwriter.WriteLine(";activated_min_speech_repeat_delay=-1")
                        objwriter.Flush()
                    End If
                End If
            End If
        End If
        ' The spoken text has no No box: ticked writes the combo text in quotes, unticked follows
        ' the commented-line rule with the same text.
        If CheckBox9.Checked = True Then
            objwriter.WriteLine("activated_speech=" & Chr(34) & ComboBox9.Text & Chr(34))
            objwriter.Flush()

        Else

            ' The commented line keeps the current combo text, so the text survives in the file
            ' even though it is switched off.
            Posicion = InStr(totalinea, "activated_speech=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(totalinea, ";activated_speech=", CompareMethod.Text)
                If Posicion = 0 Then
                    objwriter.WriteLine(";activated_speech=" & Chr(34) & ComboBox9.Text & Chr(34))
                    objwriter.Flush()
                End If
            End If

        End If

        ' The "none" text of either language (French also shows "None") is written only as a
        ' commented line; any other text is written as the quoted sound name exactly as it appears
        ' in the combo.
        If CheckBox10.Checked = True Then
            If ComboBox10.Text = "Ninguno" Then
                objwriter.WriteLine(";approach_beep_sound=none")
                objwriter.Flush()
            Else
                If ComboBox10.Text = "None" Then
                    objwriter.WriteLine(";approach_beep_sound=none")
                    objwriter.Flush()

                Else

                    objwriter.WriteLine("approach_beep_sound=" & Chr(34) & ComboBox10.Text & Chr(34))
                    objwriter.Flush()
                End If
            End If
        Else
            ' CheckBox10 unticked: commented sound line only when the base section has the key
            ' uncommented.
            Posicion = InStr(totalinea, "approach_beep_sound=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(totalinea, ";approach_beep_sound=", CompareMethod.Text)
                If Posicion = 0 Then
                    objwriter.WriteLine(";approach_beep_sound=none")
                    objwriter.Flush()
                End If
            End If

        End If



        ' Overspeed pair, written with the same three-way rule as the other Yes/No pairs.
        If CheckBox13.Checked = True Then
            objwriter.WriteLine("overspeed_spoken_type=speech")
            objwriter.Flush()
        Else
            If CheckBox13n.Checked = True Then
                objwriter.WriteLine("overspeed_spoken_type=none")

                objwriter.Flush()


            Else


                Posicion = InStr(totalinea, "overspeed_spoken_type=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion = InStr(totalinea, ";overspeed_spoken_type=", CompareMethod.Text)
                    If Posicion = 0 Then

                        objwriter.WriteLine(";overspeed_spoken_type=none")
                        objwriter.Flush()
                    End If
                End If
            End If
        End If
        ' Closing flushes and releases the file, so Funcionlectura and the pruning in
        ' Button2_Click can open it straight afterwards.
        objwriter.Close()

    End Sub

    ''' <summary>
    ''' Puts every per-category control back to its unset state before Funcionlectura fills in what
    ''' the source holds. It also clears the two auto-setup boxes, CheckBox5 and CheckBox11.
    ''' </summary>
    Private Sub funcioninicial()

        ' Each assignment that changes a value raises that box's CheckedChanged handler, so the
        ' pair and preset rules run here as well.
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
        CheckBox13.Checked = False
        CheckBox13n.Checked = False
        ' Default spoken text and beep text for the language; for an unrecognised Idioma both
        ' combos keep their current text.
        If Idioma = 5 Then
            ComboBox9.Text = "Atención. Radar fijo"
            ComboBox10.Text = "Ninguno"
        End If
        If Idioma = 0 Then
            ComboBox9.Text = "Attention. Fixec camera"
            ComboBox10.Text = "None"
        End If
        If Idioma = 1 Then
            ComboBox9.Text = "Attention. Radars fixes"
            ComboBox10.Text = "None"
        End If

    End Sub

    ''' <summary>
    ''' Preset for the four global keys: ticking it fills in 10, 200, 400 and 10, the same values
    ''' the designer starts with, and ticks each option. Unticking it changes nothing; the CheckBox1
    ''' to CheckBox4 handlers untick it again when any of those is cleared.
    ''' </summary>
    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        If CheckBox5.Checked = True Then

            ' Each checkbox is ticked before its value is set; the combo handlers do not react
            ' because the combos do not have focus.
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

    ''' <summary>
    ''' All-radars preset: ticking it sets a fixed set of per-category options and immediately
    ''' writes every category file with them, before Accept is pressed. Each assignment raises the
    ''' target box's CheckedChanged handler, so the pair rules run during the preset.
    ''' </summary>
    Private Sub CheckBox11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox11.CheckedChanged

        ' The preset is voice on, approach beep off, repeat off, spoken text on, overspeed warning
        ' on and no beep sound.
        If CheckBox11.Checked = True Then
            CheckBox6.Checked = True
            CheckBox7n.Checked = True
            CheckBox8n.Checked = True
            CheckBox9.Checked = True
            CheckBox13.Checked = True
            CheckBox10.Checked = False
            If Idioma = 5 Then ComboBox10.Text = "Ninguno"
            If Idioma = 0 Then ComboBox10.Text = "None"
            If Idioma = 1 Then ComboBox10.Text = "None"
            ' Index 1 to 12 sets variable to Index minus 1, puts that category's spoken text,
            ' without a final period, into ComboBox9, and saves the category from the shared
            ' controls; every category therefore gets the same boxes and differs only in the
            ' spoken text. variable is kept aside and put back after the loop.
            Dim mostrada As String = variable
            For Index = 1 To 12
                Select Case Index
                    Case 1
                        variable = 0
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Radar fijo"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Fixec camera"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Radars fixes"
                        funcionescritura()
                    Case 2
                        variable = 1
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Radar camuflado"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Radar camouflage"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Radar camouflée"
                        funcionescritura()
                    Case 3
                        variable = 2
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Radar de semáforo y velocidad"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Trafic light and speed radar"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Radar feu et velocite"
                        funcionescritura()
                    Case 4
                        variable = 3
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Inicio de tramo controlado"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Start of controlled segment"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Debut du segment controler"
                        funcionescritura()
                    Case 5
                        variable = 4
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Radar de semáforo"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Trafic light radar"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Radar de feu"
                        funcionescritura()
                    Case 6
                        variable = 5
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Radar de túnel"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Radar tunnel"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Radar de tunnel"
                        funcionescritura()
                    Case 7
                        variable = 6
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Radar dudoso"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Radar doubtful"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Radar douteux"
                        funcionescritura()
                    Case 8
                        variable = 7
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Posible control de alcoholemia"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Possible alcohol control"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Control possible alcool"
                        funcionescritura()

                    Case 9
                        variable = 8
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Punto de circulación peligroso"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. About dangerous traffic"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Trafic dangereaux"
                        funcionescritura()
                    Case 10
                        variable = 9
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Panel informativo"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Information panel"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Paneaux d'infos"
                        funcionescritura()
                    Case 11
                        variable = 10
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Radar fijo de velocidad variable"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Variable speed fixed camera"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Radar fixe variable"
                        funcionescritura()
                    Case 12
                        variable = 11
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Radar camuflado de velocidad variable"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Variable speed radar camouflage"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Radar camouflage variable"
                        funcionescritura()
                End Select
            Next
            variable = mostrada
            ' This block changes the spoken text back to the one for the category shown in
            ' ComboBox0, here with a final period.
            Select Case ComboBox0.Text
                Case "Radar fijo"
                    ComboBox9.Text = "Atención. Radar fijo."
                Case "Radar camuflado"
                    ComboBox9.Text = "Atención. Radar camuflado."

                Case "Radar de semáforo y velocidad"

                    ComboBox9.Text = "Atención. Radar de semáforo y velocidad."

                Case "Inicio de tramo controlado"

                    ComboBox9.Text = "Atención. Inicio de tramo controlado."
                Case "Radar semáforo"

                    ComboBox9.Text = "Atención. Radar de semáforo."

                Case "Radar de túnel"

                    ComboBox9.Text = "Atención. Radar de túnel."

                Case "Radar dudoso"

                    ComboBox9.Text = "Atención. Radar dudoso."

                Case "Posible control de alcoholemia"

                    ComboBox9.Text = "Atención. Posible control de alcoholemia."

                Case "Punto de circulación peligroso"

                    ComboBox9.Text = "Atención. Punto de circulación peligroso."

                Case "Panel informativo"

                    ComboBox9.Text = "Atención. Panel informativo."

                Case "Radar fijo de velocidad variable"

                    ComboBox9.Text = "Atención. Radar fijo de velocidad variable."

                Case "Radar camuflado de velocidad variable"

                    ComboBox9.Text = "Atención. Radar camuflado de velocidad variable."

                Case "Fixec camera"
                    ComboBox9.Text = "Attention. Fixec camera."
                Case "Radar camouflage"
                    ComboBox9.Text = "Attention. Radar camouflage."

                Case "Trafic light and speed radar"

                    ComboBox9.Text = "Attention. Trafic light and speed radar."

                Case "Start of controlled segment"

                    ComboBox9.Text = "Attention. Start of controlled segment."

                Case "Trafic light radar"

                    ComboBox9.Text = "Attention. Trafic light radar."

                Case "Radar tunnel"

                    ComboBox9.Text = "Attention. Radar tunnel."

                Case "Radar doubtful"

                    ComboBox9.Text = "Attention. Radar doubtful."

                Case "Possible alcohol control"

                    ComboBox9.Text = "Attention. Possible alcohol control."

                Case "About dangerous traffic"

                    ComboBox9.Text = "Attention. About dangerous traffic."

                Case "Information panel"

                    ComboBox9.Text = "Attention. Information panel."

                Case "Variable speed fixed camera"

                    ComboBox9.Text = "Attention. Variable speed fixed camera."

                Case "Variable speed radar camouflage"

                    ComboBox9.Text = "Attention. Variable speed radar camouflage."

                Case "Radars fixes"
                    ComboBox9.Text = "Attention. Radars fixes."
                Case "Radar camouflée"
                    ComboBox9.Text = "Attention. Radar camouflée."

                Case "Radar feu et velocite"

                    ComboBox9.Text = "Attention. Radar feu et velocite."

                Case "Debut du segment controler"

                    ComboBox9.Text = "Attention. Debut du segment controler."

                Case "Radar de feu"

                    ComboBox9.Text = "Attention. Radar de feu."

                Case "Radar de tunnel"

                    ComboBox9.Text = "Attention. Radar de tunnel."

                Case "Radar douteux"

                    ComboBox9.Text = "Attention. Radar douteux."

                Case "Control possible alcool"

                    ComboBox9.Text = "Attention. Control possible alcool."

                Case "Trafic dangereaux"

                    ComboBox9.Text = "Attention. Trafic dangereaux."

                Case "Paneaux d'infos"

                    ComboBox9.Text = "Attention. Paneaux d'infos."

                Case "Radar fixe variable"

                    ComboBox9.Text = "Attention. Radar fixe variable."

                Case "Radar camouflage variable"

                    ComboBox9.Text = "Attention. Radar camouflage variable."

                ' An unrecognised ComboBox0 text leaves ComboBox9 on the last category's text and
                ' shows the warning in the current language.
                Case Else
                    If Idioma = 5 Then MsgBox("No se reconoce el radar introducido", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Radar erróneo")
                    If Idioma = 0 Then MsgBox("Unrecognized introuced radar", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Error radar")
                    If Idioma = 1 Then MsgBox("No reconnu introduit radar", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Radar erronée")
            End Select

        End If

    End Sub

    ''' <summary>
    ''' Accept: writes speedcam.tmp from the four global options, saves the current category or all
    ''' twelve, deletes work files left with only a header, applies FuncionEspecial to warning.tmp
    ''' and closes the form.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim objwriter As System.IO.StreamWriter
        Dim totalinea As String
        totalinea = "-"
        ' Builds totalinea from the [speedcam] section of sys.tmp, in the same way
        ' funcionescritura does for a category.
        If IO.File.Exists(rusystxt) Then
            'leemos sys.tmp para mantener toda su informacion
            Dim objreader As New System.IO.StreamReader(rusystxt)
            Linea = objreader.ReadLine()
            Do Until Linea Is Nothing
                Posicion = InStr(Linea, "[speedcam]", CompareMethod.Text)
                If Posicion <> 0 Then
                    Exit Do
                End If
                Linea = objreader.ReadLine()
            Loop
            Linea = objreader.ReadLine()
            Do Until Linea Is Nothing
                Dim secc_final As Integer
                secc_final = InStr(Linea, "[", CompareMethod.Text)
                If secc_final <> 0 Then
                    Exit Do
                End If

                totalinea = totalinea & " " & Linea

                Linea = objreader.ReadLine()
            Loop
            objreader.Close()
        End If

        ' rutrabajo now points to speedcam.tmp; the pruning loop below reassigns it to each
        ' category file.
        rutrabajo = IO.Path.GetTempPath & "sysconfigurator\speedcam.tmp"
        If IO.File.Exists(rutrabajo) Then
            My.Computer.FileSystem.DeleteFile(rutrabajo)
        End If
        objwriter = New System.IO.StreamWriter(rutrabajo, False)
        objwriter.WriteLine("[speedcam]")
        objwriter.Flush()
        ' Ticked writes the combo value in quotes. Unticked, when sys.tmp has the key uncommented,
        ' writes a commented line with the current value: with CheckBox1 off, base
        ' Speedcam_max_angle=15 and ComboBox1 at 10, the line is ;Speedcam_max_angle="10".
        If CheckBox1.Checked = True Then
            objwriter.WriteLine("Speedcam_max_angle=" & Chr(34) & ComboBox1.Text & Chr(34))
            objwriter.Flush()
        Else


            ' One commented occurrence anywhere in the base section suppresses the commented line.
            Posicion = InStr(totalinea, "Speedcam_max_angle=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(totalinea, ";Speedcam_max_angle=", CompareMethod.Text)
                If Posicion = 0 Then
                    objwriter.WriteLine(";Speedcam_max_angle=" & Chr(34) & ComboBox1.Text & Chr(34))
                    objwriter.Flush()
                End If
            End If

        End If

        If CheckBox2.Checked = True Then
            objwriter.WriteLine("Speedcam_snap_distance=" & Chr(34) & ComboBox2.Text & Chr(34))
            objwriter.Flush()
        Else


            Posicion = InStr(totalinea, "Speedcam_snap_distance=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(totalinea, ";Speedcam_snap_distance=", CompareMethod.Text)
                If Posicion = 0 Then
                    objwriter.WriteLine(";Speedcam_snap_distance=" & Chr(34) & ComboBox2.Text & Chr(34))
                    objwriter.Flush()
                End If
            End If

        End If

        If CheckBox3.Checked = True Then
            objwriter.WriteLine("Speedcam_max_lookahead=" & Chr(34) & ComboBox3.Text & Chr(34))
            objwriter.Flush()
        Else


            Posicion = InStr(totalinea, "Speedcam_max_lookahead=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(totalinea, ";Speedcam_max_lookahead=", CompareMethod.Text)
                If Posicion = 0 Then
                    objwriter.WriteLine(";Speedcam_max_lookahead=" & Chr(34) & ComboBox3.Text & Chr(34))
                    objwriter.Flush()
                End If
            End If

        End If

        If CheckBox4.Checked = True Then
            objwriter.WriteLine("Speedcam_maxdistance_from_road=" & Chr(34) & ComboBox4.Text & Chr(34))
            objwriter.Flush()
        Else


            Posicion = InStr(totalinea, "Speedcam_maxdistance_from_road=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(totalinea, ";Speedcam_maxdistance_from_road=", CompareMethod.Text)
                If Posicion = 0 Then
                    objwriter.WriteLine(";Speedcam_maxdistance_from_road=" & Chr(34) & ComboBox4.Text & Chr(34))
                    objwriter.Flush()
                End If
            End If

        End If

        ' Without the all-radars preset only the category on screen is saved; with it all twelve
        ' are rewritten and warning.tmp is adjusted by FuncionEspecial2.
        If CheckBox11.Checked = False Then
            funcionescritura()
        Else

            ' Same twelve-category loop as in CheckBox11's handler, so the preset is written again
            ' on Accept with the current box states.
            For Index = 1 To 12
                Select Case Index
                    Case 1
                        variable = 0
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Radar fijo"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Fixec camera"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Radars fixes"
                        funcionescritura()
                    Case 2
                        variable = 1
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Radar camuflado"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Radar camouflage"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Radar camouflée"
                        funcionescritura()
                    Case 3
                        variable = 2
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Radar de semáforo y velocidad"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Trafic light and speed radar"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Radar feu et velocite"
                        funcionescritura()
                    Case 4
                        variable = 3
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Inicio de tramo controlado"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Start of controlled segment"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Debut du segment controler"
                        funcionescritura()
                    Case 5
                        variable = 4
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Radar de semáforo"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Trafic light radar"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Radar de feu"
                        funcionescritura()
                    Case 6
                        variable = 5
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Radar de túnel"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Radar tunnel"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Radar de tunnel"
                        funcionescritura()
                    Case 7
                        variable = 6
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Radar dudoso"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Radar doubtful"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Radar douteux"
                        funcionescritura()
                    Case 8
                        variable = 7
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Posible control de alcoholemia"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Possible alcohol control"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Control possible alcool"
                        funcionescritura()
                    Case 9
                        variable = 8
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Punto de circulación peligroso"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. About dangerous traffic"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Trafic dangereaux"
                        funcionescritura()
                    Case 10
                        variable = 9
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Panel informativo"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Information panel"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Paneaux d'infos"
                        funcionescritura()
                    Case 11
                        variable = 10
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Radar fijo de velocidad variable"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Variable speed fixed camera"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Radar fixe variable"
                        funcionescritura()
                    Case 12
                        variable = 11
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Radar camuflado de velocidad variable"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Variable speed radar camouflage"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Radar camouflage variable"
                        funcionescritura()
                End Select
            Next

            ' Runs after the category files are written, and before FuncionEspecial, which may
            ' then comment out warn_distances in the file written here.
            FuncionEspecial2()

        End If


        ' The speedcam.tmp writer stays open until now; its lines were already flushed one by one,
        ' and closing it releases the file for the pruning below.
        objwriter.Close()
        ' Pruning: the second line is read, and when it is Nothing or empty the file is deleted;
        ' VB treats Nothing = "" as true, so a file with fewer than two lines goes too.
        If IO.File.Exists(rutrabajo1) Then
            Dim objreader As New System.IO.StreamReader(rutrabajo1)
            Linea = objreader.ReadLine()
            Linea = objreader.ReadLine()
            objreader.Close()
            ' For interc.tmp this removes a file whose content was at most one line.
            If Linea = "" Then
                If IO.File.Exists(rutrabajo1) Then
                    My.Computer.FileSystem.DeleteFile(rutrabajo1)
                End If
            End If
        End If

        ' speedcam.tmp is deleted when only its [speedcam] header was written, for instance with
        ' all four options unticked and none of the keys in sys.tmp.
        If IO.File.Exists(rutrabajo2) Then
            Dim objreader As New System.IO.StreamReader(rutrabajo2)
            Linea = objreader.ReadLine()
            Linea = objreader.ReadLine()
            objreader.Close()
            If Linea = "" Then
                If IO.File.Exists(rutrabajo2) Then
                    My.Computer.FileSystem.DeleteFile(rutrabajo2)
                End If
            End If
        End If

        ' Checks all twelve category files, not only those written in this click, using the same
        ' name format as funcionescritura.
        For index = 0 To 11
            rutrabajo = IO.Path.GetTempPath & "sysconfigurator\speedcam_category.." & index & ".tmp"
            If IO.File.Exists(rutrabajo) Then
                Dim objreader As New System.IO.StreamReader(rutrabajo)
                Linea = objreader.ReadLine()
                Linea = objreader.ReadLine()
                objreader.Close()
                If Linea = "" Then
                    If IO.File.Exists(rutrabajo) Then
                        My.Computer.FileSystem.DeleteFile(rutrabajo)
                    End If
                End If
            End If
        Next
        ' FuncionEspecial reads CheckBox2 and CheckBox3, which still hold the user's choice at
        ' this point.
        FuncionEspecial()
        ' Closing the form ends the edit; nothing else in this class writes the files afterwards.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Any of the four global options being unticked means the CheckBox5 preset no longer holds, so
    ''' the preset box is cleared.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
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

    ''' <summary>
    ''' The spoken text is part of the all-radars preset, so unticking it clears CheckBox11.
    ''' </summary>
    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        If CheckBox9.Checked = False Then
            CheckBox11.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' The beep sound box likewise clears the all-radars preset whenever it is unticked.
    ''' </summary>
    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        If CheckBox10.Checked = False Then
            CheckBox11.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Yes/No pair for overspeed_spoken_type; at most one box is ticked at a time.
    ''' </summary>
    Private Sub CheckBox13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox13.CheckedChanged
        If CheckBox13.Checked = True Then
            CheckBox13n.Checked = False
        End If

    End Sub

    Private Sub CheckBox13n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox13n.CheckedChanged
        If CheckBox13n.Checked = True Then
            CheckBox13.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Runs on Accept: when the minimum warning distance or the lookahead is ticked, comments out
    ''' warn_distances in warning.tmp and tells the user, or creates warning.tmp with that key
    ''' commented when the file is missing.
    ''' </summary>
    Private Sub FuncionEspecial()
        ' File errors in this method skip to the next statement instead of stopping Accept.
        On Error Resume Next
        Dim Comprobacion As Integer
        Comprobacion = 0
        ' Either of the two ticked options is enough to trigger the change.
        If CheckBox2.Checked = True Then
            Comprobacion = 1
        End If

        If CheckBox3.Checked = True Then
            Comprobacion = 1
        End If

        ' With neither ticked warning.tmp is left untouched.
        If Comprobacion = 1 Then
            Dim rutatmp As String
            rutatmp = IO.Path.GetTempPath & "sysconfigurator\warning.tmp"
            ' A missing file jumps to the label below, which creates one.
            If IO.File.Exists(rutatmp) Then
            Else
                GoTo CrearFichero
            End If
            Dim objreader2 As New System.IO.StreamReader(rutatmp)
            ' The whole file is held in memory, the file is deleted and then rewritten from that
            ' text; WriteLine adds a line break after it.
            Linea = objreader2.ReadToEnd
            objreader2.Close()
            ' Removing the file first means the writer below starts from an empty file.
            If IO.File.Exists(rutatmp) Then
                My.Computer.FileSystem.DeleteFile(rutatmp)
            End If
            'deshabilitar setting en warning distances
            Posicion = InStr(Linea, "warn_distances=", CompareMethod.Text)
            ' Nothing is changed when the key is absent.
            If Posicion <> 0 Then
                ' A single commented occurrence anywhere leaves the text as it is and shows no
                ' message.
                Posicion2 = InStr(Linea, ";warn_distances=", CompareMethod.Text)
                If Posicion2 = 0 Then
                    ' Every occurrence in the text gets a leading semicolon; the message then
                    ' tells the user, in the form's language, that the option was switched off in
                    ' the warnings section.
                    Linea = Replace(Linea, "warn_distances=", ";warn_distances=", , , CompareMethod.Text)
                    If Idioma = 5 Then MsgBox("Las instrucciones " & Chr(34) & "Distancia mínima de aviso del radar" & Chr(34) & " y " & Chr(34) & "Máxima búsqueda anticipada del radar" & Chr(34) & " son incompatibles con la instrucción " & Chr(34) & "Avisar a las siguientes distancias" & Chr(34) & " del apartado " & Chr(34) & "Advertencias" & Chr(34) & "." & vbCrLf & vbCrLf & "Esta opción ha sido desmarcada en la sección " & Chr(34) & "Advertencias" & Chr(34) & "", MsgBoxStyle.Information)
                    If Idioma = 0 Then MsgBox("The commands " & Chr(34) & "Minimum distante radar warning" & Chr(34) & " and " & Chr(34) & "Radar maximum lookahead" & Chr(34) & " are incompatible with the command " & Chr(34) & "Notify the following distances" & Chr(34) & " of " & Chr(34) & "Warnings" & Chr(34) & " section." & vbCrLf & vbCrLf & "This option has been unchecked in " & Chr(34) & "Warnings" & Chr(34) & " section", MsgBoxStyle.Information)
                    If Idioma = 1 Then MsgBox("Les commandes " & Chr(34) & "Distance minimale alerte radar" & Chr(34) & " et " & Chr(34) & "Maximum avant radar" & Chr(34) & " sont incompatibles avec le commande " & Chr(34) & "Avertir distances suivantes" & Chr(34) & " de la section " & Chr(34) & "Alertes" & Chr(34) & "." & vbCrLf & vbCrLf & "Cette option a été désactivée dans la section " & Chr(34) & "Alertes" & Chr(34) & "", MsgBoxStyle.Information)
                End If
            End If
            ' The text, changed or not, is written back to the same path.
            Dim objwriter As System.IO.StreamWriter
            objwriter = New System.IO.StreamWriter(rutatmp, False)
            objwriter.WriteLine(Linea)
            objwriter.Flush()
            objwriter.Close()
            Exit Sub
' Reached only when warning.tmp did not exist: a new file gets the [warning] header and
' warn_distances commented with an empty quoted value.
CrearFichero:
            objwriter = New System.IO.StreamWriter(rutatmp, False)
            objwriter.WriteLine("[warning]")
            objwriter.WriteLine(";warn_distances=" & Chr(34) & Chr(34))
            objwriter.Flush()
            objwriter.Close()
            Exit Sub
        End If
    End Sub


    ''' <summary>
    ''' Sets Idioma from the language file and then the texts of every control for Spanish (5),
    ''' English (0) or French (1). Combo items are appended to the lists without clearing them, and
    ''' Radares_Load calls this once before any file is read.
    ''' </summary>
    Private Sub FunIdioma()
        ' Spanish is the default when the language file does not exist.
        Idioma = 5
        ' The language file holds the code on its first line.
        If IO.File.Exists(LangTELRANIX) Then
            Dim reader As IO.StreamReader
            reader = New IO.StreamReader(LangTELRANIX)
            ' The line is stored as text; the comparisons below convert it to a number.
            Idioma = reader.ReadLine
            reader.Close()
        End If
        ' Spanish texts, together with the category names and spoken texts the rest of the class
        ' matches in Spanish.
        If Idioma = 5 Then
            CheckBox1.Text = "Ángulo máximo de radar"
            CheckBox2.Text = "Distancia mínima de aviso del radar"
            CheckBox3.Text = "Máxima búsqueda anticipada del radar"
            CheckBox4.Text = "Distancia máxima del radar a la carretera"
            GroupBox3.Text = "Configuración automática"
            CheckBox5.Text = "Avisos de radares en un solo sentido en Autopistas y Autovías"
            Label12.Text = "Más opciones similares en las secciones Advertencias y Sonidos"

            Label2.Text = "Radar a editar"
            ' The start text matches the Spanish name that ComboBox0_SelectedIndexChanged maps to
            ' category "0", the category Radares_Load loads.
            ComboBox0.Text = "Radar fijo"
            ComboBox0.Items.Add("Radar fijo")
            ComboBox0.Items.Add("Radar camuflado")
            ComboBox0.Items.Add("Radar de semáforo y velocidad")
            ComboBox0.Items.Add("Inicio de tramo controlado")
            ComboBox0.Items.Add("Radar semáforo")
            ComboBox0.Items.Add("Radar de túnel")
            ComboBox0.Items.Add("Radar dudoso")
            ComboBox0.Items.Add("Posible control de alcoholemia")
            ComboBox0.Items.Add("Punto de circulación peligroso")
            ComboBox0.Items.Add("Panel informativo")
            ComboBox0.Items.Add("Radar fijo de velocidad variable")
            ComboBox0.Items.Add("Radar camuflado de velocidad variable")
            Label4.Text = "Anuncios de radar por voz"
            Label1.Text = "Aviso con pitido de aproximación"
            Label3.Text = "Aviso con repetición"
            Label5.Text = "Aviso al exceder la velocidad"
            CheckBox9.Text = "Aviso"
            ' The spoken text on screen until Funcionlectura's reset replaces it with the default.
            ComboBox9.Text = "Atención. Radar fijo."

            ComboBox9.Items.Add("Atención. Radar fijo")
            ComboBox9.Items.Add("Atención. Radar camuflado")
            ComboBox9.Items.Add("Atención. Radar de semáforo y velocidad")
            ComboBox9.Items.Add("Atención. Inicio de tramo controlado")
            ComboBox9.Items.Add("Atención. Radar semáforo")
            ComboBox9.Items.Add("Atención. Radar de túnel")
            ComboBox9.Items.Add("Atención. Radar dudoso")
            ComboBox9.Items.Add("Atención. Posible control de alcoholemia")
            ComboBox9.Items.Add("Atención. Punto de circulación peligroso")
            ComboBox9.Items.Add("Atención. Panel informativo")
            ComboBox9.Items.Add("Atención. Radar fijo de velocidad variable")
            ComboBox9.Items.Add("Atención. Radar camuflado de velocidad variable")
            CheckBox10.Text = "Sonido del pitido"
            ComboBox10.Text = "Ninguno"
            ComboBox10.Items.Add("Ninguno")

            GroupBox4.Text = "Configuración automática"
            CheckBox11.Text = "Configurar todos los radares"
            Label6.Text = "Las categorías de radar corresponden a las desarrolladas por Obnorio"
            CheckBox6.Text = "Sí"
            CheckBox7.Text = "Sí"
            CheckBox8.Text = "Sí"
            CheckBox13.Text = "Sí"
            Button2.Text = "Aceptar"
            Me.Text = "Radares"
        End If

        ' English texts; the ComboBox0 item names must match the English cases in
        ' ComboBox0_SelectedIndexChanged to be recognised.
        If Idioma = 0 Then
            CheckBox1.Text = "Maximum angle of the radar"
            CheckBox2.Text = "Minimum distante radar warning"
            CheckBox3.Text = "Radar maximum lookahead"
            CheckBox4.Text = "Maximum distante from the road radar"
            GroupBox3.Text = "Auto setup"
            CheckBox5.Text = "Safety camera alerts in a one-way highways and motorways"
            Label12.Text = "More similar option in the " & Chr(34) & "Warnings" & Chr(34) & " and " & Chr(34) & "Sound" & Chr(34) & " sections"

            Label2.Text = "Radar editing"
            ComboBox0.Text = "Fixec camera"
            ComboBox0.Items.Add("Fixec camera")
            ComboBox0.Items.Add("Radar camouflage")
            ComboBox0.Items.Add("Trafic light and speed radar")
            ComboBox0.Items.Add("Start of controlled segment")
            ComboBox0.Items.Add("Trafic light radar")
            ComboBox0.Items.Add("Radar tunnel")
            ComboBox0.Items.Add("Radar doubtful")
            ComboBox0.Items.Add("Possible alcohol control")
            ComboBox0.Items.Add("About dangerous traffic")
            ComboBox0.Items.Add("Information panel")
            ComboBox0.Items.Add("Variable speed fixed camera")
            ComboBox0.Items.Add("Variable speed radar camouflage")
            Label4.Text = "Radar voice"
            Label1.Text = "Approximation notice beep"
            Label3.Text = "Pepeat notice"
            Label5.Text = "Notic"
            CheckBox9.Text = "Overspeed notice"
            ComboBox9.Text = "Attention. Fixec camera"

            ComboBox9.Items.Add("Attention. Fixec camera")
            ComboBox9.Items.Add("Attention. Radar camouflage")
            ComboBox9.Items.Add("Attention. Trafic light and speed radar")
            ComboBox9.Items.Add("Attention. Start of controlled segment")
            ComboBox9.Items.Add("Attention. Trafic light radar")
            ComboBox9.Items.Add("Attention. Radar tunnel")
            ComboBox9.Items.Add("Attention. Radar doubtful")
            ComboBox9.Items.Add("Attention. Possible alcohol control")
            ComboBox9.Items.Add("Attention. About dangerous traffic")
            ComboBox9.Items.Add("Attention. Information panel")
            ComboBox9.Items.Add("Attention. Variable speed fixed camera")
            ComboBox9.Items.Add("Attention. Variable speed radar camouflage")
            CheckBox10.Text = "Beep sound"
            ComboBox10.Text = "None"
            ComboBox10.Items.Add("None")
            GroupBox4.Text = "Auto setup"
            CheckBox11.Text = "Set all radars"
            Label6.Text = "Radar categories correspond to those developed by Obnorio"
            CheckBox6.Text = "Yes"
            CheckBox7.Text = "Yes"
            CheckBox8.Text = "Yes"
            CheckBox13.Text = "Yes"
            Button2.Text = "OK"
            Me.Text = "Radars"
        End If


        ' French texts, matched in the same way by the French cases of the category switch and of
        ' the CheckBox11 preset.
        If Idioma = 1 Then
            CheckBox1.Text = "Angle maximum du radar"
            CheckBox2.Text = "Distance minimale alerte radar"
            CheckBox3.Text = "Maximum avant radar"
            CheckBox4.Text = "Distance maximun entre radar routier"
            GroupBox3.Text = "Setup auto"
            CheckBox5.Text = "Alertes radars dans un sens unique routes et autoroutes"
            Label12.Text = "Plus d'options similaires dans sections " & Chr(34) & "Alertes" & Chr(34) & " et " & Chr(34) & "Sons" & Chr(34)

            Label2.Text = "Edition radar"
            ComboBox0.Text = "Radars fixes"
            ComboBox0.Items.Add("Radars fixes")
            ComboBox0.Items.Add("Radar camouflée")
            ComboBox0.Items.Add("Radar feu et velocite")
            ComboBox0.Items.Add("Debut du segment controler")
            ComboBox0.Items.Add("Radar de feu")
            ComboBox0.Items.Add("Radar de tunnel")
            ComboBox0.Items.Add("Radar douteux")
            ComboBox0.Items.Add("Control possible alcool")
            ComboBox0.Items.Add("Trafic dangereaux")
            ComboBox0.Items.Add("Paneaux d'infos")
            ComboBox0.Items.Add("Radar fixe variable")
            ComboBox0.Items.Add("Radar camouflage variable")
            Label4.Text = "Annoncer voix radars"
            Label1.Text = "Bip avis rapprochement"
            Label3.Text = "Repeter avis"
            Label5.Text = "Avis vitesse dépassée"

            CheckBox9.Text = "Avis"
            ComboBox9.Text = "Attention. Radars fixes"

            ComboBox9.Items.Add("Attention. Radars fixes")
            ComboBox9.Items.Add("Attention. Radar camouflée")
            ComboBox9.Items.Add("Attention. Radar feu et velocite")
            ComboBox9.Items.Add("Attention. Debut du segment controler")
            ComboBox9.Items.Add("Attention. Radar de feu")
            ComboBox9.Items.Add("Attention. Radar de tunnel")
            ComboBox9.Items.Add("Attention. Radar douteux")
            ComboBox9.Items.Add("Attention. Control possible alcool")
            ComboBox9.Items.Add("Attention. Trafic dangereaux")
            ComboBox9.Items.Add("Attention. Paneaux d'infos")
            ComboBox9.Items.Add("Attention. Radar fixe variable")
            ComboBox9.Items.Add("Attention. Radar camouflage variable")
            CheckBox10.Text = "Son bip"
            ComboBox10.Text = "None"
            ComboBox10.Items.Add("None")
            GroupBox4.Text = "Auto Setup"
            CheckBox11.Text = "Tous Radars"
            Label6.Text = "Radar catégories correspondent à celles développées par Obnorio"
            CheckBox6.Text = "Oui"
            CheckBox7.Text = "Oui"
            CheckBox8.Text = "Oui"
            CheckBox13.Text = "Oui"
            Button2.Text = "Ok"
            Me.Text = "Radars"
        End If
        ' Sound names are added after the language's "none" entry for every language; the chosen
        ' name is written verbatim as approach_beep_sound.
        ComboBox10.Items.Add("!alert1")
        ComboBox10.Items.Add("!alert2")
        ComboBox10.Items.Add("!alert3")
        ComboBox10.Items.Add("!alert4")
        ComboBox10.Items.Add("!alert5")
        ComboBox10.Items.Add("!alert6")
        ComboBox10.Items.Add("!back")
        ComboBox10.Items.Add("!button")
        ComboBox10.Items.Add("!checkoff")
        ComboBox10.Items.Add("!checkon")
        ComboBox10.Items.Add("!ding")
        ComboBox10.Items.Add("!ding_left")
        ComboBox10.Items.Add("!ding_right")
        ComboBox10.Items.Add("!ding_straight")
        ComboBox10.Items.Add("!disabled")
        ComboBox10.Items.Add("!invalid")
        ComboBox10.Items.Add("!key")
        ComboBox10.Items.Add("!key_release")
        ComboBox10.Items.Add("!mapclick")
        ComboBox10.Items.Add("!msgbox")
        ComboBox10.Items.Add("!nav_ding")
        ComboBox10.Items.Add("!nav_dingding")
        ComboBox10.Items.Add("!proxi")
        ComboBox10.Items.Add("!radio")
        ComboBox10.Items.Add("!success")
        ComboBox10.Items.Add("!vr_activate")
        ComboBox10.Items.Add("!vr_confirm")
        ComboBox10.Items.Add("!vr_deactivate")
        ComboBox10.Items.Add("!wheel")
        ComboBox10.Items.Add("!alert1")
        ComboBox10.Items.Add("!alert2")
        ComboBox10.Items.Add("!alert3")
        ComboBox10.Items.Add("!alert4")
        ComboBox10.Items.Add("!alert5")
        ComboBox10.Items.Add("!alert6")
        ComboBox10.Items.Add("!back")
        ComboBox10.Items.Add("!button")
        ComboBox10.Items.Add("!checkoff")
        ComboBox10.Items.Add("!checkon")
        ComboBox10.Items.Add("!ding")
        ComboBox10.Items.Add("!ding_left")
        ComboBox10.Items.Add("!ding_right")
        ComboBox10.Items.Add("!ding_straight")
        ComboBox10.Items.Add("!disabled")
        ComboBox10.Items.Add("!invalid")
        ComboBox10.Items.Add("!key")
        ComboBox10.Items.Add("!key_release")
        ComboBox10.Items.Add("!mapclick")
        ComboBox10.Items.Add("!msgbox")
        ComboBox10.Items.Add("!nav_ding")
        ComboBox10.Items.Add("!nav_dingding")
        ComboBox10.Items.Add("!proxi")
        ComboBox10.Items.Add("!radio")
        ComboBox10.Items.Add("!success")
        ComboBox10.Items.Add("!vr_activate")
        ComboBox10.Items.Add("!vr_confirm")
        ComboBox10.Items.Add("!vr_deactivate")
        ComboBox10.Items.Add("!wheel")
    End Sub

    ''' <summary>
    ''' Part of Accept with the all-radars preset: forces speedcam_warning, is_spoken,
    ''' speedwarn_alt_tolerance and speedwarn_tolerance in warning.tmp to fixed values, keeping the
    ''' other lines, and tells the user what was switched on.
    ''' </summary>
    Private Sub FuncionEspecial2()
        Dim Comprobacion As Integer
        ' Button2_Click calls this only with CheckBox11 ticked; the check here repeats that
        ' condition.
        If CheckBox11.Checked = True Then
            Dim rutatmp As String
            Dim rutatmp2 As String
            rutatmp = IO.Path.GetTempPath & "sysconfigurator\warning.tmp"
            rutatmp2 = IO.Path.GetTempPath & "sysconfigurator\warning2.tmp"
            ' An existing file is copied to warning2.tmp and then rebuilt from that copy, so
            ' reading and writing never use the same file.
            If IO.File.Exists(rutatmp) Then
                Dim objreader As New System.IO.StreamReader(rutatmp)
                Linea = objreader.ReadToEnd
                objreader.Close()
                ' The copy gets the whole text plus a final line break; empty lines are dropped
                ' when the file is rebuilt.
                Dim objwriter As New System.IO.StreamWriter(rutatmp2, False)
                objwriter.WriteLine(Linea)
                objwriter.Flush()
                objwriter.Close()
                Linea = ""
                ' Deleting the original lets the writer below start from an empty file.
                If IO.File.Exists(rutatmp) Then
                    My.Computer.FileSystem.DeleteFile(rutatmp)
                End If

                'lectura y eliminación de speedcam_warning is_spoken speedwarn_alt_tolerance speedwarn_tolerance
                Dim objwriter1 As New System.IO.StreamWriter(rutatmp, False)
                ' The writer on warning.tmp is opened just before this reader on the copy, and
                ' both stay open until the rebuilt file is complete.
                Dim objreader2 As New System.IO.StreamReader(rutatmp2)
                Linea = objreader2.ReadLine()
                Comprobacion = 0
                Do Until Linea Is Nothing
                    ' Any line that contains one of the four keys, commented or not, is dropped,
                    ' so each key ends up in the file exactly once; speedwarn_tolerance= does not
                    ' occur inside speedwarn_alt_tolerance=, so the two tests stay separate.
                    Posicion = InStr(Linea, "speedcam_warning=", CompareMethod.Text)
                    If Posicion <> 0 Then
                        Comprobacion = 1
                    End If
                    Posicion = InStr(Linea, "is_spoken=", CompareMethod.Text)
                    If Posicion <> 0 Then
                        Comprobacion = 1
                    End If
                    Posicion = InStr(Linea, "speedwarn_alt_tolerance=", CompareMethod.Text)
                    If Posicion <> 0 Then
                        Comprobacion = 1
                    End If
                    Posicion = InStr(Linea, "speedwarn_tolerance=", CompareMethod.Text)
                    If Posicion <> 0 Then
                        Comprobacion = 1
                    End If
                    ' Lines without the keys are kept in their original order, apart from empty
                    ' ones.
                    If Comprobacion = 0 Then
                        If Linea = "" Then
                        Else
                            objwriter1.WriteLine(Linea)

                        End If
                    End If
                    ' Reset for the next line, because every test above only ever sets the flag.
                    Comprobacion = 0
                    Linea = objreader2.ReadLine()
                Loop
                ' The four keys are appended after the last kept line with the values "1", "1",
                ' "100" and "100".
                objwriter1.WriteLine("speedcam_warning=" & Chr(34) & "1" & Chr(34))
                objwriter1.WriteLine("is_spoken=" & Chr(34) & "1" & Chr(34))
                objwriter1.WriteLine("speedwarn_alt_tolerance=" & Chr(34) & "100" & Chr(34))
                objwriter1.WriteLine("speedwarn_tolerance=" & Chr(34) & "100" & Chr(34))
                objwriter1.Flush()
                objreader2.Close()
                objwriter1.Close()
                ' The temporary copy is removed once the rebuilt file is closed.
                If IO.File.Exists(rutatmp2) Then
                    My.Computer.FileSystem.DeleteFile(rutatmp2)
                End If
                If Idioma = 5 Then MsgBox("La configuración automática ha activado las instrucciones " & Chr(34) & "Activar avisos de aproximación" & Chr(34) & ", " & Chr(34) & "Advertir al 100% de la velocidad límite" & Chr(34) & " y " & Chr(34) & "Alertas de proximidad por voces TTS" & Chr(34) & " de la sección " & Chr(34) & "Advertencias" & Chr(34) & "." & vbCrLf & vbCrLf, MsgBoxStyle.Information)
                If Idioma = 0 Then MsgBox("Setup autos checked the commands " & Chr(34) & "Activate Radar notices" & Chr(34) & ", " & Chr(34) & "Warn 100% of the speed limit" & Chr(34) & " and " & Chr(34) & "Proximity TTS alerts" & Chr(34) & " of the section " & Chr(34) & "Warnings" & Chr(34) & "." & vbCrLf & vbCrLf, MsgBoxStyle.Information)
                If Idioma = 1 Then MsgBox("Auto Setup a activé les instructions " & Chr(34) & "Activer rapprochement avertissements" & Chr(34) & ", " & Chr(34) & "Avertir à  100% de la limite de vitesse" & Chr(34) & " et " & Chr(34) & "Proximite alerte TTS" & Chr(34) & " dans section " & Chr(34) & "Alertes" & Chr(34) & "." & vbCrLf & vbCrLf, MsgBoxStyle.Information)
            Else
                ' Without a warning.tmp a new file is created holding the [warning] header and the
                ' same four keys.
                Dim objwriter As New System.IO.StreamWriter(rutatmp, False)
                objwriter.WriteLine("[warning]")
                objwriter.WriteLine("speedcam_warning=" & Chr(34) & "1" & Chr(34))
                objwriter.WriteLine("is_spoken=" & Chr(34) & "1" & Chr(34))
                objwriter.WriteLine("speedwarn_alt_tolerance=" & Chr(34) & "100" & Chr(34))
                objwriter.WriteLine("speedwarn_tolerance=" & Chr(34) & "100" & Chr(34))
                objwriter.Flush()
                objwriter.Close()
                If Idioma = 5 Then MsgBox("La configuración automática ha activado las instrucciones " & Chr(34) & "Activar avisos de aproximación" & Chr(34) & ", " & Chr(34) & "Advertir al 100% de la velocidad límite" & Chr(34) & " y " & Chr(34) & "Alertas de proximidad por voces TTS" & Chr(34) & " de la sección " & Chr(34) & "Advertencias" & Chr(34) & "." & vbCrLf & vbCrLf, MsgBoxStyle.Information)
                If Idioma = 0 Then MsgBox("Setup autos checked the commands " & Chr(34) & "Activate Radar notices" & Chr(34) & ", " & Chr(34) & "Warn 100% of the speed limit" & Chr(34) & " and " & Chr(34) & "Proximity TTS alerts" & Chr(34) & " of the section " & Chr(34) & "Warnings" & Chr(34) & "." & vbCrLf & vbCrLf, MsgBoxStyle.Information)
                If Idioma = 1 Then MsgBox("Auto Setup a activé les instructions " & Chr(34) & "Activer rapprochement avertissements" & Chr(34) & ", " & Chr(34) & "Avertir à  100% de la limite de vitesse" & Chr(34) & " et " & Chr(34) & "Proximite alerte TTS" & Chr(34) & " dans section " & Chr(34) & "Alertes" & Chr(34) & "." & vbCrLf & vbCrLf, MsgBoxStyle.Information)
            End If
        End If
    End Sub

End Class
