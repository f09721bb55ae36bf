''' <summary>
''' A settings form for text-to-speech options, backed by an INI-style temp file. On load it reads
''' tts.tmp, or sys.tmp if tts.tmp is missing, and copies each recognised key into a checkbox or
''' combo. Most yes/no keys use a pair of checkboxes (CheckBox2 and CheckBox2n, and so on), and the
''' CheckedChanged handlers keep each pair exclusive. Button2 writes a fresh [tts] section to
''' tts.tmp with only the checked options. If that leaves nothing but the header, it deletes the
''' file, so the next load falls back to sys.tmp.
''' </summary>
Public Class TTS
    Dim Linea As String
    ''' <summary>
    ''' tts.tmp is the preferred source on load and the only file that Button2 writes. sys.tmp is
    ''' only ever read, as a fallback.
    ''' </summary>
    Dim rutrabajo As String = System.IO.Path.GetTempPath & "sysconfigurator\tts.tmp"
    Dim rusystxt As String = System.IO.Path.GetTempPath & "sysconfigurator\sys.tmp"
    ''' <summary>
    ''' Scratch fields shared by every parsing pass. Only whether they are zero or non-zero matters,
    ''' because InStr returns 0 when the key is absent.
    ''' </summary>
    Dim Posicion As Integer
    Dim Posicion1 As Integer

    Private Sub TTS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim directorio As String
        ' If neither file exists the load stops here, so every control keeps its designer default.
        ' Section headers are never checked, so a matching key anywhere in sys.tmp is applied,
        ' even under another section.
        If System.IO.File.Exists(rutrabajo) Then directorio = rutrabajo _
        Else If System.IO.File.Exists(rusystxt) Then directorio = rusystxt _
        Else Exit Sub
        ' Nine readers are opened on the same file, and each one is used up by exactly one of the
        ' key passes below. All nine are open at once, and each is closed only when its own pass
        ' ends.
        Dim reader1 As New System.IO.StreamReader(directorio)
        Dim reader2 As New System.IO.StreamReader(directorio)
        Dim reader3 As New System.IO.StreamReader(directorio)
        Dim reader4 As New System.IO.StreamReader(directorio)
        Dim reader5 As New System.IO.StreamReader(directorio)
        Dim reader6 As New System.IO.StreamReader(directorio)
        Dim reader7 As New System.IO.StreamReader(directorio)
        Dim reader8 As New System.IO.StreamReader(directorio)
        Dim reader9 As New System.IO.StreamReader(directorio)

        Linea = reader1.ReadLine
        While Not Linea Is Nothing
            ' This takes the text up to and including the last semicolon. A line with no semicolon
            ' gives an empty string and is parsed. A line is skipped only when its last semicolon
            ' is its first character. For example, ";tts_buffer=8" gives ";" and is skipped, while
            ' "tts_buffer=8 ;x" gives "tts_buffer=8 ;" and is still parsed.
            Dim LineaComentario As String = Mid(Linea, 1, InStrRev(Linea, ";"))
            If LineaComentario <> ";" Then
                ' InStr matches the key anywhere in the line, not only at its start. Each matching
                ' line overwrites the controls, so the last matching line in the file wins.
                Posicion = InStr(Linea, "tts_buffer=")
                If Posicion <> 0 Then
                    Posicion1 = InStr(Linea, "tts_buffer=""")
                    If Posicion1 <> 0 Then
                        ' 12 is the length of tts_buffer=" with its quote. For tts_buffer="4096",
                        ' this leaves 4096" and the next line cuts at the last quote to give 4096.
                        ' If no closing quote follows, the rest of the line is kept.
                        Linea = Mid(Linea, InStrRev(Linea, "tts_buffer=""") + 12)
                        If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                    Else
                        ' Unquoted values run to the end of the line, including any trailing
                        ' spaces or inline comment text.
                        Linea = Mid(Linea, InStrRev(Linea, "tts_buffer=") + 11)
                    End If
                    ' The checkbox is ticked for any value, even an empty one, and the raw text
                    ' goes straight into the combo.
                    CheckBox1.Checked = True
                    ComboBox1.Text = Linea
                End If
            End If
            Linea = reader1.ReadLine
        End While
        reader1.Close()

        Linea = reader2.ReadLine
        While Not Linea Is Nothing
            Dim LineaComentario As String = Mid(Linea, 1, InStrRev(Linea, ";"))
            If LineaComentario <> ";" Then
                Posicion = InStr(Linea, "announce_exit_directions=")
                If Posicion <> 0 Then
                    Posicion1 = InStr(Linea, "announce_exit_directions=""")
                    If Posicion1 <> 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "announce_exit_directions=""") + 26)
                        If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "announce_exit_directions=") + 25)
                    End If
                    ' Only an exact "1" or "0" sets a box. Any other value leaves both boxes of
                    ' the pair untouched. Ticking one box fires its handler, which clears the
                    ' partner, so a later line with the other value flips the pair.
                    If Linea = "1" Then CheckBox2.Checked = True
                    If Linea = "0" Then CheckBox2n.Checked = True
                End If
            End If
            Linea = reader2.ReadLine
        End While
        reader2.Close()

        Linea = reader3.ReadLine
        While Not Linea Is Nothing
            Dim LineaComentario As String = Mid(Linea, 1, InStrRev(Linea, ";"))
            If LineaComentario <> ";" Then
                ' This only detects the value 3, by substring, so "tts_logics=30" also ticks
                ' CheckBox3. The key has no partner box, and nothing in this pass ever clears
                ' CheckBox3.
                Posicion = InStr(Linea, "tts_logics=3")
                If Posicion <> 0 Then
                    CheckBox3.Checked = True
                End If
                Posicion1 = InStr(Linea, "tts_logics=""3""")
                If Posicion1 <> 0 Then
                    CheckBox3.Checked = True
                End If
            End If
            Linea = reader3.ReadLine
        End While
        reader3.Close()

        Linea = reader4.ReadLine
        While Not Linea Is Nothing
            Dim LineaComentario As String = Mid(Linea, 1, InStrRev(Linea, ";"))
            If LineaComentario <> ";" Then
                Posicion = InStr(Linea, "always_say_road_names=")
                If Posicion <> 0 Then
                    Posicion1 = InStr(Linea, "always_say_road_names=""")
                    If Posicion1 <> 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "always_say_road_names=""") + 23)
                        If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "always_say_road_names=") + 22)
                    End If
                    ' Both 1 and 3 tick CheckBox4, but Button2 always writes 3 for it, so a file
                    ' holding 1 is rewritten as 3 on save.
                    If Linea = "1" Then CheckBox4.Checked = True
                    If Linea = "3" Then CheckBox4.Checked = True
                    If Linea = "0" Then CheckBox4n.Checked = True
                End If
            End If
            Linea = reader4.ReadLine
        End While
        reader4.Close()

        Linea = reader5.ReadLine
        While Not Linea Is Nothing
            Dim LineaComentario As String = Mid(Linea, 1, InStrRev(Linea, ";"))
            If LineaComentario <> ";" Then
                Posicion = InStr(Linea, "announce_street_name=")
                If Posicion <> 0 Then
                    Posicion1 = InStr(Linea, "announce_street_name=""")
                    If Posicion1 <> 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "announce_street_name=""") + 22)
                        If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "announce_street_name=") + 21)
                    End If
                    If Linea = "1" Then CheckBox5.Checked = True
                    If Linea = "0" Then CheckBox5n.Checked = True
                End If
            End If
            Linea = reader5.ReadLine
        End While
        reader5.Close()

        Linea = reader6.ReadLine
        While Not Linea Is Nothing
            Dim LineaComentario As String = Mid(Linea, 1, InStrRev(Linea, ";"))
            If LineaComentario <> ";" Then
                Posicion = InStr(Linea, "skip_exit_numbers=")
                If Posicion <> 0 Then
                    Posicion1 = InStr(Linea, "skip_exit_numbers=""")
                    If Posicion1 <> 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "skip_exit_numbers=""") + 19)
                        If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "skip_exit_numbers=") + 18)
                    End If
                    If Linea = "1" Then CheckBox6.Checked = True
                    If Linea = "0" Then CheckBox6n.Checked = True
                End If
            End If
            Linea = reader6.ReadLine
        End While
        reader6.Close()

        Linea = reader7.ReadLine
        While Not Linea Is Nothing
            Dim LineaComentario As String = Mid(Linea, 1, InStrRev(Linea, ";"))
            If LineaComentario <> ";" Then
                Posicion = InStr(Linea, "supress_trivial_right=")
                If Posicion <> 0 Then
                    Posicion1 = InStr(Linea, "supress_trivial_right=""")
                    If Posicion1 <> 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "supress_trivial_right=""") + 23)
                        If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "supress_trivial_right=") + 22)
                    End If
                    If Linea = "1" Then CheckBox7.Checked = True
                    If Linea = "0" Then CheckBox7n.Checked = True
                End If
            End If
            Linea = reader7.ReadLine
        End While
        reader7.Close()

        Linea = reader8.ReadLine
        While Not Linea Is Nothing
            Dim LineaComentario As String = Mid(Linea, 1, InStrRev(Linea, ";"))
            If LineaComentario <> ";" Then
                Posicion = InStr(Linea, "supress_trivial_left=")
                If Posicion <> 0 Then
                    Posicion1 = InStr(Linea, "supress_trivial_left=""")
                    If Posicion1 <> 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "supress_trivial_left=""") + 22)
                        If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "supress_trivial_left=") + 21)
                    End If
                    If Linea = "1" Then CheckBox8.Checked = True
                    If Linea = "0" Then CheckBox8n.Checked = True
                End If
            End If
            Linea = reader8.ReadLine
        End While
        reader8.Close()

        Linea = reader9.ReadLine
        While Not Linea Is Nothing
            Dim LineaComentario As String = Mid(Linea, 1, InStrRev(Linea, ";"))
            If LineaComentario <> ";" Then
                Posicion = InStr(Linea, "priority=")
                If Posicion <> 0 Then
                    ' 10 skips priority= and the opening quote, then the text from the last quote
                    ' on is dropped. Example: priority="HIGH" gives HIGH. An unquoted value is the
                    ' rest of the line. A name outside the six cases still ticks CheckBox9 but
                    ' leaves the combo text as it was.
                    Posicion1 = InStr(Linea, "priority=""")
                    If Posicion1 <> 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "priority=") + 10)
                        If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "priority=") + 9)
                    End If
                    CheckBox9.Checked = True
                    ' These labels must match the ones Button2 maps back, character for character,
                    ' including the accent in "Crítica". Otherwise the priority is lost on save.
                    Select Case Linea
                        Case "CRITICAL"
                            ComboBox9.Text = "Crítica"
                        Case "VERY_HIGH"
                            ComboBox9.Text = "Muy alta"
                        Case "HIGH"
                            ComboBox9.Text = "Alta"
                        Case "NORMAL"
                            ComboBox9.Text = "Normal"
                        Case "LOW"
                            ComboBox9.Text = "Baja"
                        Case "VERY_LOW"
                            ComboBox9.Text = "Muy baja"
                    End Select
                End If
            End If
            Linea = reader9.ReadLine
        End While
        reader9.Close()

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Focused is only true when the user is working with the combo, so this auto-ticks
        ' CheckBox1 on a user choice and not when Load sets the text in code.
        If ComboBox1.Focused = True Then
            CheckBox1.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' As with ComboBox1, only a user choice ticks CheckBox9.
    ''' </summary>
    Private Sub ComboBox9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox9.SelectedIndexChanged
        If ComboBox9.Focused = True Then
            CheckBox9.Checked = True
        End If
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' Clearing the partner fires the partner's handler, which does nothing when its box is
        ' unchecked, so the two handlers do not loop. Both boxes may still be unchecked, and the
        ' key is then left out of the saved file.
        If CheckBox2.Checked = True Then CheckBox2n.Checked = False
    End Sub

    Private Sub CheckBox2n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2n.CheckedChanged
        If CheckBox2n.Checked = True Then CheckBox2.Checked = False
    End Sub

    ''' <summary>
    ''' Same exclusion as the CheckBox2 pair. CheckBox3 has no partner and no handler.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked = True Then CheckBox4n.Checked = False
    End Sub

    Private Sub CheckBox4n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4n.CheckedChanged
        If CheckBox4n.Checked = True Then CheckBox4.Checked = False
    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        If CheckBox5.Checked = True Then CheckBox5n.Checked = False
    End Sub

    Private Sub CheckBox5n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5n.CheckedChanged
        If CheckBox5n.Checked = True Then CheckBox5.Checked = False
    End Sub

    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        If CheckBox6.Checked = True Then CheckBox6n.Checked = False
    End Sub

    Private Sub CheckBox6n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6n.CheckedChanged
        If CheckBox6n.Checked = True Then CheckBox6.Checked = False
    End Sub

    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        If CheckBox7.Checked = True Then CheckBox7n.Checked = False
    End Sub

    Private Sub CheckBox7n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7n.CheckedChanged
        If CheckBox7n.Checked = True Then CheckBox7.Checked = False
    End Sub

    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        If CheckBox8.Checked = True Then CheckBox8n.Checked = False
    End Sub

    Private Sub CheckBox8n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8n.CheckedChanged
        If CheckBox8n.Checked = True Then CheckBox8.Checked = False
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The file is always rebuilt from scratch, so any keys this form does not handle, and any
        ' comments, are lost from tts.tmp.
        If System.IO.File.Exists(rutrabajo) Then
            My.Computer.FileSystem.DeleteFile(rutrabajo)
        End If
        Dim writer As New System.IO.StreamWriter(rutrabajo, False)

        ' The header is always line one. The emptiness check after Close relies on this by looking
        ' only at the second line.
        writer.WriteLine("[tts]")
        writer.Flush()

        ' The combo text is written between quotes exactly as typed, with nothing escaped. Load
        ' strips back to the last quote, so a value that contains a quote still reads back whole.
        If CheckBox1.Checked = True Then writer.WriteLine("tts_buffer=""" & ComboBox1.Text & """") : writer.Flush()
        If CheckBox2.Checked = True Then writer.WriteLine("announce_exit_directions=""1""") : writer.Flush()
        If CheckBox2n.Checked = True Then writer.WriteLine("announce_exit_directions=""0""") : writer.Flush()
        If CheckBox3.Checked = True Then writer.WriteLine("tts_logics=""3""") : writer.Flush()
        ' The "on" state of this key is stored as 3, unlike the other pairs, which use 1.
        If CheckBox4.Checked = True Then writer.WriteLine("always_say_road_names=""3""") : writer.Flush()
        If CheckBox4n.Checked = True Then writer.WriteLine("always_say_road_names=""0""") : writer.Flush()
        If CheckBox5.Checked = True Then writer.WriteLine("announce_street_name=""1""") : writer.Flush()
        If CheckBox5n.Checked = True Then writer.WriteLine("announce_street_name=""0""") : writer.Flush()
        If CheckBox6.Checked = True Then writer.WriteLine("skip_exit_numbers=""1""") : writer.Flush()
        If CheckBox6n.Checked = True Then writer.WriteLine("skip_exit_numbers=""0""") : writer.Flush()
        If CheckBox7.Checked = True Then writer.WriteLine("supress_trivial_right=""1""") : writer.Flush()
        If CheckBox7n.Checked = True Then writer.WriteLine("supress_trivial_right=""0""") : writer.Flush()
        If CheckBox8.Checked = True Then writer.WriteLine("supress_trivial_left=""1""") : writer.Flush()
        If CheckBox8n.Checked = True Then writer.WriteLine("supress_trivial_left=""0""") : writer.Flush()
        ' If CheckBox9 is ticked but the combo text is not one of the six labels, no priority line
        ' is written at all.
        If CheckBox9.Checked = True Then
            Select Case ComboBox9.Text
                Case "Crítica"
                    writer.WriteLine("priority=""CRITICAL""")
                Case "Muy alta"
                    writer.WriteLine("priority=""VERY_HIGH""")
                Case "Alta"
                    writer.WriteLine("priority=""HIGH""")
                Case "Normal"
                    writer.WriteLine("priority=""NORMAL""")
                Case "Baja"
                    writer.WriteLine("priority=""LOW""")
                Case "Muy baja"
                    writer.WriteLine("priority=""VERY_LOW""")
            End Select
            writer.Flush()
        End If

        writer.Close()

        ' The second ReadLine returns Nothing when only the header was written. In Visual Basic,
        ' Nothing = "" is True, so a header-only file is deleted. This leaves no tts.tmp, and the
        ' next load uses sys.tmp instead.
        If System.IO.File.Exists(rutrabajo) Then
            Dim lector As New System.IO.StreamReader(rutrabajo)
            Linea = lector.ReadLine
            Linea = lector.ReadLine
            lector.Close()
            If Linea = "" Then
                If System.IO.File.Exists(rutrabajo) Then
                    My.Computer.FileSystem.DeleteFile(rutrabajo)
                End If
            End If
        End If

        ' The form closes only after the file has been fully written and closed, or deleted.
        Me.Close()
    End Sub

End Class
