' Loads four power settings from a temporary config file into the form's checkboxes and combo
' boxes, and writes the ticked ones back as a [power] section when Button2 is clicked. On load,
' power.tmp is read in preference to sys.tmp. Each setting is found by a separate full pass over
' that file, so when a key appears on several lines the last one wins. Each 0/1 setting has a pair
' of checkboxes, and their CheckedChanged handlers keep at most one of the pair ticked. Choosing
' from a combo box ticks its checkbox, and saving deletes the file again when no setting is
' ticked.
Imports System.IO

Public Class Energia
    ''' <summary>
    ''' Scratch text shared by Load and Button2; it holds the current line and then the value
    ''' extracted from it.
    ''' </summary>
    Private Linea As String
    ''' <summary>
    ''' Save target of Button2, and the first file Load looks for.
    ''' </summary>
    Private rutrabajo As String = System.IO.Path.GetTempPath() & "sysconfigurator\power.tmp"
    ''' <summary>
    ''' Fallback source for Load; nothing here writes to it.
    ''' </summary>
    Private rusystxt As String = System.IO.Path.GetTempPath() & "sysconfigurator\sys.tmp"
    ''' <summary>
    ''' Posicion and Posicion1 are only compared with zero: InStr is 1-based and returns 0 when the
    ''' key, or the key plus quote, is absent.
    ''' </summary>
    Private Posicion As Integer
    Private Posicion1 As Integer
    Private Sub Energia_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim ficherousar As String
        Dim StreamRU As StreamReader
        Dim StreamRU1 As StreamReader
        Dim StreamRU2 As StreamReader
        Dim StreamRU3 As StreamReader
        ' With neither file present nothing is loaded and the controls keep their initial state.
        If File.Exists(rutrabajo) Then
            ficherousar = rutrabajo
        ElseIf File.Exists(rusystxt) Then
            ficherousar = rusystxt
        Else
            Return
        End If
        ' Four readers on the same file, one per key; each is read to the end and closed in turn.
        StreamRU = New StreamReader(ficherousar)
        StreamRU1 = New StreamReader(ficherousar)
        StreamRU2 = New StreamReader(ficherousar)
        StreamRU3 = New StreamReader(ficherousar)
        Linea = StreamRU.ReadLine
        Do While Linea IsNot Nothing
            Dim prefijo As String
            ' Takes the text up to and including the last ';'. Only a line whose single ';' is its
            ' first character yields ";" and is skipped; a line with no ';' gives "" and is
            ' parsed, and ";a;b" gives ";a;" and is parsed too.
            prefijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If prefijo = ";" Then
            Else
                Posicion = InStr(Linea, "backlight_day=") 'Devuelve la posición donde empieza
                If Not Posicion = 0 Then
                    Posicion1 = InStr(Linea, "backlight_day=" & Chr(34))
                    If Not Posicion1 = 0 Then
                        ' 15 is the length of backlight_day= plus the quote, so Mid starts just
                        ' after the opening quote: backlight_day="30" gives 30" and the next line
                        ' trims at the last quote to 30. Without a closing quote the rest of the
                        ' line is kept.
                        Linea = Mid(Linea, InStrRev(Linea, "backlight_day=" & Chr(34)) + 15)
                        If InStrRev(Linea, Chr(34)) <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                    Else
                        ' Unquoted form: 14 skips the key and '=', so backlight_day=30 gives 30,
                        ' with any trailing text kept.
                        Linea = Mid(Linea, InStrRev(Linea, "backlight_day=") + 14)
                    End If
                    ' The checkbox is ticked so that the loaded value is written back on save.
                    ComboBox1.Text = Linea
                    CheckBox1.Checked = True
                End If
            End If
            Linea = StreamRU.ReadLine
        Loop
        StreamRU.Close()
        Linea = StreamRU1.ReadLine
        Do While Linea IsNot Nothing
            Dim prefijo As String
            prefijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If prefijo = ";" Then
            Else
                Posicion = InStr(Linea, "backlight_night=") 'Devuelve la posición donde empieza
                If Not Posicion = 0 Then
                    Posicion1 = InStr(Linea, "backlight_night=" & Chr(34))
                    If Not Posicion1 = 0 Then
                        ' 17 and 16 are the lengths of backlight_night= with and without the
                        ' quote, in the same scheme as the day pass.
                        Linea = Mid(Linea, InStrRev(Linea, "backlight_night=" & Chr(34)) + 17)
                        If InStrRev(Linea, Chr(34)) <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "backlight_night=") + 16)
                    End If
                    ComboBox2.Text = Linea
                    CheckBox2.Checked = True
                End If
            End If
            Linea = StreamRU1.ReadLine
        Loop
        StreamRU1.Close()
        Linea = StreamRU2.ReadLine
        Do While Linea IsNot Nothing
            Dim prefijo As String
            prefijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If prefijo = ";" Then
            Else
                Posicion = InStr(Linea, "powermgm_state=") 'Devuelve la posición donde empieza
                If Not Posicion = 0 Then
                    Posicion1 = InStr(Linea, "powermgm_state=" & Chr(34))
                    If Not Posicion1 = 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "powermgm_state=" & Chr(34)) + 16)
                        If InStrRev(Linea, Chr(34)) <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "powermgm_state=") + 15)
                    End If
                    ' Values other than 0 or 1 leave both boxes unchanged; ticking one unchecks
                    ' its partner through the CheckedChanged handlers.
                    If Linea = "0" Then CheckBox3.Checked = True
                    If Linea = "1" Then CheckBox3n.Checked = True
                End If
            End If
            Linea = StreamRU2.ReadLine
        Loop
        StreamRU2.Close()
        Linea = StreamRU3.ReadLine
        Do While Linea IsNot Nothing
            Dim prefijo As String
            prefijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If prefijo = ";" Then
            Else
                Posicion = InStr(Linea, "skip_suspend_process_all=") 'Devuelve la posición donde empieza
                If Not Posicion = 0 Then
                    Posicion1 = InStr(Linea, "skip_suspend_process_all=" & Chr(34))
                    If Not Posicion1 = 0 Then
                        ' skip_suspend_process_all= is 25 characters, hence 26 with the quote and
                        ' 25 without.
                        Linea = Mid(Linea, InStrRev(Linea, "skip_suspend_process_all=" & Chr(34)) + 26)
                        If InStrRev(Linea, Chr(34)) <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "skip_suspend_process_all=") + 25)
                    End If
                    ' The mapping is reversed relative to powermgm_state: 1 ticks CheckBox4 and 0
                    ' ticks CheckBox4n.
                    If Linea = "1" Then CheckBox4.Checked = True
                    If Linea = "0" Then CheckBox4n.Checked = True
                End If
            End If
            Linea = StreamRU3.ReadLine
        Loop
        StreamRU3.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If File.Exists(rutrabajo) Then My.Computer.FileSystem.DeleteFile(rutrabajo)
        ' Passing False makes the writer overwrite, so the file is rebuilt from the current
        ' controls only.
        Dim StreamW As StreamWriter = New StreamWriter(rutrabajo, False)
        ' The header is always written first, so the file has at least one line.
        StreamW.WriteLine("[power]")
        StreamW.Flush()
        If CheckBox1.Checked = True Then
            StreamW.WriteLine("backlight_day=" & Chr(34) & Me.ComboBox1.Text & Chr(34))
            StreamW.Flush()
        End If
        If CheckBox2.Checked = True Then
            StreamW.WriteLine("backlight_night=" & Chr(34) & Me.ComboBox2.Text & Chr(34))
            StreamW.Flush()
        End If
        ' The pair handlers leave at most one of CheckBox3 and CheckBox3n ticked, so at most one
        ' powermgm_state line is written.
        If CheckBox3.Checked = True Then
            StreamW.WriteLine("powermgm_state=" & Chr(34) & "0" & Chr(34))
            StreamW.Flush()
        End If
        If CheckBox3n.Checked = True Then
            StreamW.WriteLine("powermgm_state=" & Chr(34) & "1" & Chr(34))
            StreamW.Flush()
        End If

        If CheckBox4.Checked = True Then
            StreamW.WriteLine("skip_suspend_process_all=" & Chr(34) & "1" & Chr(34))
            StreamW.Flush()
        End If
        If CheckBox4n.Checked = True Then
            StreamW.WriteLine("skip_suspend_process_all=" & Chr(34) & "0" & Chr(34))
            StreamW.Flush()
        End If
        StreamW.Close()
        'Borramos el fichero temporal 
        If File.Exists(rutrabajo) Then
            Dim StreamR As StreamReader
            StreamR = New StreamReader(rutrabajo)
            ' The second line is the first setting written, or Nothing when only the header
            ' exists. Nothing compares equal to "" in VB, so a header-only file is deleted rather
            ' than left as an empty section.
            Linea = StreamR.ReadLine
            Linea = StreamR.ReadLine
            StreamR.Close()
            If Linea = "" AndAlso File.Exists(rutrabajo) Then My.Computer.FileSystem.DeleteFile(rutrabajo)
        End If
        ' The form closes right after saving; sys.tmp is not modified.
        Me.Close()
    End Sub


    ''' <summary>
    ''' Unchecking does not tick the partner, so both can be clear, and then no line is written for
    ''' this setting.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked = True Then CheckBox3n.Checked = False
    End Sub

    Private Sub CheckBox3n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3n.CheckedChanged
        If CheckBox3n.Checked = True Then CheckBox3.Checked = False
    End Sub

    ''' <summary>
    ''' Same exclusive pairing for skip_suspend_process_all.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked = True Then CheckBox4n.Checked = False
    End Sub

    Private Sub CheckBox4n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4n.CheckedChanged
        If CheckBox4n.Checked = True Then CheckBox4.Checked = False
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' The Focused check limits this to selections made while the user is on the combo. Text
        ' assigned in Load does not pass through here, and Load ticks the box itself.
        If ComboBox1.Focused = True Then
            CheckBox1.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the night backlight combo and CheckBox2.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        If ComboBox2.Focused = True Then
            CheckBox2.Checked = True
        End If
    End Sub
End Class
