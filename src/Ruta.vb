' Edits the route settings for a configuration tool through one check box and one combo box per
' key. On load the form reads key=value lines from the working temp file, or from the system temp
' file if that is absent, and fills the controls. The save button writes a [route] section holding
' only the checked keys back to the working file. The two guidance check boxes form a yes/no pair
' that their handlers keep exclusive. Changing a combo box while it has focus ticks its check box,
' so the new value is saved.
Imports System.IO

Public Class Ruta

    ''' <summary>
    ''' Scratch line shared by the load and save handlers; each section of Ruta_Load overwrites it
    ''' with the extracted value before reading the next line.
    ''' </summary>
    Dim Linea As String
    ''' <summary>
    ''' Working file that the save button writes. Ruta_Load reads it in preference to the system
    ''' file, so once saved, later loads show the user's edits.
    ''' </summary>
    Dim rutrabajo As String = IO.Path.GetTempPath & "sysconfigurator\route.tmp"
    ''' <summary>
    ''' Fallback source, read only when the working file does not exist.
    ''' </summary>
    Dim rusystxt As String = IO.Path.GetTempPath & "sysconfigurator\sys.tmp"
    ''' <summary>
    ''' Only tested for non-zero; the actual cut points come from InStrRev, so the last occurrence
    ''' of a key on a line is the one parsed.
    ''' </summary>
    Dim Posicion As Integer
    Dim Posicion1 As Integer


    ''' <summary>
    ''' If neither temp file exists the sub returns before touching any control, so every box keeps
    ''' its designer default and stays unticked.
    ''' </summary>
    Private Sub Ruta_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Comentario As String
        Dim disco As String
        If File.Exists(rutrabajo) Then
            disco = rutrabajo
        Else
            If File.Exists(rusystxt) Then
                disco = rusystxt
            Else
                Exit Sub
            End If
        End If

        ' One reader per key section; each section scans the whole file from the start, so the
        ' order of keys in the file does not matter. Each reader is closed once its own loop ends.
        Dim ReadFile As New StreamReader(disco)
        Dim ReadFile0 As New StreamReader(disco)
        Dim ReadFile00 As New StreamReader(disco)
        Dim ReadFile01 As New StreamReader(disco)
        Dim ReadFile1 As New StreamReader(disco)
        Dim ReadFile2 As New StreamReader(disco)
        Dim ReadFile3 As New StreamReader(disco)
        Dim ReadFile31 As New StreamReader(disco)
        Dim ReadFile32 As New StreamReader(disco)


        ' TIPO DE RUTA ...
        Linea = ReadFile.ReadLine
        ' Runs to end of file without stopping at a match, so if a key appears on several lines
        ' the last one wins.
        Do Until Linea Is Nothing
            ' Takes everything up to and including the last semicolon. The line is skipped only
            ' when that semicolon is the first character. Example: ";route_type=ECO" gives ";" and
            ' is skipped. "route_type=ECO ;x" gives "route_type=ECO ;" and is still parsed. A line
            ' with no semicolon gives "".
            Comentario = Mid(Linea, 1, InStrRev(Linea, ";", -1, vbBinaryCompare))
            If Comentario = ";" Then GoTo Carga
            ' The match is case-sensitive and needs the key immediately followed by "=", so
            ' "route_type = ECO" or "Route_Type=ECO" is ignored.
            Posicion = InStr(Linea, "route_type=", vbBinaryCompare)
            If Posicion <> 0 Then
                ' The key is 11 characters, so +12 also skips the opening quote. For
                ' route_type="ECO" this leaves ECO" and the next line cuts before the last quote,
                ' giving ECO. A bare value keeps everything after the key.
                Posicion1 = InStr(Linea, "route_type=" & Chr(34), vbBinaryCompare)
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "route_type=", -1, vbBinaryCompare) + 12)
                    If InStrRev(Linea, Chr(34), -1, vbBinaryCompare) <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), -1, vbBinaryCompare) - 1)
                Else
                    ' Example: route_type=ECO yields ECO. Any trailing text, such as a following
                    ' comment, stays in the value.
                    Linea = Mid(Linea, InStrRev(Linea, "route_type=", -1, vbBinaryCompare) + 11)
                End If
                ' The stored value FAST is shown as RÁPIDO, and the save button maps it back.
                ' Every other value is shown exactly as read.
                Select Case Linea
                    Case "FAST"
                        ComboBox1.Text = "RÁPIDO"
                    Case Else
                        ComboBox1.Text = Linea
                End Select
                ' Ticking marks the key as present, so saving without changes writes it back.
                CheckBox1.Checked = True
            End If
' Commented lines jump here and only advance to the next line.
Carga:
            Linea = ReadFile.ReadLine
        Loop
        ReadFile.Close()


        ' VEHICULO ...
        Linea = ReadFile0.ReadLine
        Do Until Linea Is Nothing
            Comentario = Mid(Linea, 1, InStrRev(Linea, ";", -1, vbBinaryCompare))
            If Comentario = ";" Then GoTo Carga0
            Posicion = InStr(Linea, "vehicle_type=", vbBinaryCompare)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "vehicle_type=" & Chr(34), vbBinaryCompare)
                If Posicion1 <> 0 Then
                    ' vehicle_type= is 13 characters, and the quote makes 14. For vehicle_type="0"
                    ' starting at column 1, Mid from 15 gives 0", and the quote cut leaves 0.
                    Linea = Mid(Linea, InStrRev(Linea, "vehicle_type=" & Chr(34), -1, vbBinaryCompare) + 14)
                    If InStrRev(Linea, Chr(34), -1, vbBinaryCompare) <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), -1, vbBinaryCompare) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "vehicle_type=", -1, vbBinaryCompare) + 13)
                End If
                ' Setting Text directly lets values that are not in the item list still display
                ' and be saved unchanged.
                ComboBox2.Text = Linea
                CheckBox2.Checked = True
            End If
Carga0:
            Linea = ReadFile0.ReadLine
        Loop
        ReadFile0.Close()


        ' RETRASOS ...
        Linea = ReadFile00.ReadLine
        Do Until Linea Is Nothing
            Comentario = Mid(Linea, 1, InStrRev(Linea, ";", -1, vbBinaryCompare))
            If Comentario = ";" Then GoTo Carga00
            Posicion = InStr(Linea, "correctness=", vbBinaryCompare)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "correctness=" & Chr(34), vbBinaryCompare)
                If Posicion1 <> 0 Then
                    ' correctness= is 12 characters plus the quote, so for correctness="100" the
                    ' value starts 13 past the match: 100" is cut to 100.
                    Linea = Mid(Linea, InStrRev(Linea, "correctness=" & Chr(34), -1, vbBinaryCompare) + 13)
                    If InStrRev(Linea, Chr(34), -1, vbBinaryCompare) <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), -1, vbBinaryCompare) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "correctness=", -1, vbBinaryCompare) + 12)
                End If
                ComboBox3.Text = Linea
                CheckBox3.Checked = True
            End If
Carga00:
            Linea = ReadFile00.ReadLine
        Loop
        ReadFile00.Close()


        ' GUÍA EN RECORRIDO POR AUTOPISTAS ...
        Linea = ReadFile01.ReadLine
        Do Until Linea Is Nothing
            Comentario = Mid(Linea, 1, InStrRev(Linea, ";", -1, vbBinaryCompare))
            If Comentario = ";" Then GoTo Carga01
            Posicion = InStr(Linea, "guidance_at_highway_entry=", vbBinaryCompare)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "guidance_at_highway_entry=" & Chr(34), vbBinaryCompare)
                If Posicion1 <> 0 Then
                    ' The key is 26 characters plus the quote, hence +27; the bare form below uses
                    ' +26.
                    Linea = Mid(Linea, InStrRev(Linea, "guidance_at_highway_entry=" & Chr(34), -1, vbBinaryCompare) + 27)
                    If InStrRev(Linea, Chr(34), -1, vbBinaryCompare) <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), -1, vbBinaryCompare) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "guidance_at_highway_entry=", -1, vbBinaryCompare) + 26)
                End If
                ' Only an exact "1" or "0" ticks a box; any other value ticks neither, and the key
                ' is then omitted on save.
                If Linea = "1" Then
                    CheckBox4.Checked = True
                End If
                If Linea = "0" Then
                    CheckBox4n.Checked = True
                End If
            End If
Carga01:
            Linea = ReadFile01.ReadLine
        Loop
        ReadFile01.Close()


        ' DESVIO MÁXIMO ...
        Linea = ReadFile1.ReadLine
        Do Until Linea Is Nothing
            Comentario = Mid(Linea, 1, InStrRev(Linea, ";", -1, vbBinaryCompare))
            If Comentario = ";" Then GoTo Carga1
            Posicion = InStr(Linea, "minimum_hnr_distance_km=", vbBinaryCompare)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "minimum_hnr_distance_km=" & Chr(34), vbBinaryCompare)
                If Posicion1 <> 0 Then
                    ' The key is 24 characters plus the quote, so minimum_hnr_distance_km="100"
                    ' yields 100.
                    Linea = Mid(Linea, InStrRev(Linea, "minimum_hnr_distance_km=" & Chr(34), -1, vbBinaryCompare) + 25)
                    If InStrRev(Linea, Chr(34), -1, vbBinaryCompare) <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), -1, vbBinaryCompare) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "minimum_hnr_distance_km=", -1, vbBinaryCompare) + 24)
                End If
                ComboBox5.Text = Linea
                CheckBox5.Checked = True
            End If
Carga1:
            Linea = ReadFile1.ReadLine
        Loop
        ReadFile1.Close()


        ' VEHICULO LENTO ...
        Linea = ReadFile2.ReadLine
        Do Until Linea Is Nothing
            Comentario = Mid(Linea, 1, InStrRev(Linea, ";", -1, vbBinaryCompare))
            If Comentario = ";" Then GoTo Carga2
            Posicion = InStr(Linea, "slow_car_speed=", vbBinaryCompare)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "slow_car_speed=" & Chr(34), vbBinaryCompare)
                If Posicion1 <> 0 Then
                    ' slow_car_speed= is 15 characters; +16 skips the quote as well.
                    Linea = Mid(Linea, InStrRev(Linea, "slow_car_speed=" & Chr(34), -1, vbBinaryCompare) + 16)
                    If InStrRev(Linea, Chr(34), -1, vbBinaryCompare) <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), -1, vbBinaryCompare) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "slow_car_speed=", -1, vbBinaryCompare) + 15)
                End If
                ComboBox6.Text = Linea
                CheckBox6.Checked = True
            End If
Carga2:
            Linea = ReadFile2.ReadLine
        Loop
        ReadFile2.Close()


        ' VEHICULO RÁPIDO ...
        Linea = ReadFile3.ReadLine
        Do Until Linea Is Nothing
            Comentario = Mid(Linea, 1, InStrRev(Linea, ";", -1, vbBinaryCompare))
            If Comentario = ";" Then GoTo Carga3
            Posicion = InStr(Linea, "fast_car_speed=", vbBinaryCompare)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "fast_car_speed=" & Chr(34), vbBinaryCompare)
                If Posicion1 <> 0 Then
                    ' fast_car_speed= has the same length as slow_car_speed=, so the same offsets
                    ' of 16 and 15 apply.
                    Linea = Mid(Linea, InStrRev(Linea, "fast_car_speed=" & Chr(34), -1, vbBinaryCompare) + 16)
                    If InStrRev(Linea, Chr(34), -1, vbBinaryCompare) <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), -1, vbBinaryCompare) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "fast_car_speed=", -1, vbBinaryCompare) + 15)
                End If
                ComboBox7.Text = Linea
                CheckBox7.Checked = True
            End If
Carga3:
            Linea = ReadFile3.ReadLine
        Loop
        ReadFile3.Close()


        ' VELOCIDAD PARA MOTOCICLETAS ...
        Linea = ReadFile31.ReadLine
        Do Until Linea Is Nothing
            Comentario = Mid(Linea, 1, InStrRev(Linea, ";", -1, vbBinaryCompare))
            If Comentario = ";" Then GoTo Carga31
            Posicion = InStr(Linea, "motorcycle_speed=", vbBinaryCompare)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "motorcycle_speed=" & Chr(34), vbBinaryCompare)
                If Posicion1 <> 0 Then
                    ' motorcycle_speed= is 17 characters, hence +18 when quoted and +17 when bare.
                    Linea = Mid(Linea, InStrRev(Linea, "motorcycle_speed=" & Chr(34), -1, vbBinaryCompare) + 18)
                    If InStrRev(Linea, Chr(34), -1, vbBinaryCompare) <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), -1, vbBinaryCompare) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "motorcycle_speed=", -1, vbBinaryCompare) + 17)
                End If
                ComboBox8.Text = Linea
                CheckBox8.Checked = True
            End If
Carga31:
            Linea = ReadFile31.ReadLine
        Loop
        ReadFile31.Close()


        ' VELOCIDAD SIN ASFALTAR ...
        Linea = ReadFile32.ReadLine
        Do Until Linea Is Nothing
            Comentario = Mid(Linea, 1, InStrRev(Linea, ";", -1, vbBinaryCompare))
            If Comentario = ";" Then GoTo Carga32
            Posicion = InStr(Linea, "offroad_speed=", vbBinaryCompare)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "offroad_speed=" & Chr(34), vbBinaryCompare)
                If Posicion1 <> 0 Then
                    ' offroad_speed= is 14 characters; offroad_speed="40" yields 40.
                    Linea = Mid(Linea, InStrRev(Linea, "offroad_speed=" & Chr(34), -1, vbBinaryCompare) + 15)
                    If InStrRev(Linea, Chr(34), -1, vbBinaryCompare) <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), -1, vbBinaryCompare) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "offroad_speed=", -1, vbBinaryCompare) + 14)
                End If
                ComboBox9.Text = Linea
                CheckBox9.Checked = True
            End If
Carga32:
            Linea = ReadFile32.ReadLine
        Loop
        ReadFile32.Close()
    End Sub

    ''' <summary>
    ''' Checking one guidance box clears the other; unchecking does not tick the other, so both may
    ''' be clear, and then no guidance line is written.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked = True Then
            CheckBox4n.Checked = False
        End If
    End Sub

    Private Sub CheckBox4n_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox4n.CheckedChanged
        If CheckBox4n.Checked = True Then
            CheckBox4.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Builds the working file from scratch with one quoted key="value" line per checked box, in a
    ''' fixed order after the [route] header. It then removes the file again if nothing but the
    ''' header was written.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' Removing the old file first ensures keys that are now unchecked do not survive.
        If File.Exists(rutrabajo) Then My.Computer.FileSystem.DeleteFile(rutrabajo)

        Dim rurese As New IO.StreamWriter(rutrabajo, False)

        ' '[route]'
        rurese.WriteLine("[route]")
        rurese.Flush()

        ' 'route_type='RÁPIDO''
        If CheckBox1.Checked = True Then
            ' Reverses the load mapping so RÁPIDO is stored as FAST; any other text is written as
            ' typed.
            Select Case ComboBox1.Text
                Case "RÁPIDO"
                    rurese.WriteLine("route_type=" & Chr(34) & "FAST" & Chr(34))
                    rurese.Flush()
                Case Else
                    rurese.WriteLine("route_type=" & Chr(34) & ComboBox1.Text & Chr(34))
                    rurese.Flush()
            End Select
        End If

        ' 'vehicle_type='0''
        If CheckBox2.Checked = True Then
            rurese.WriteLine("vehicle_type=" & Chr(34) & ComboBox2.Text & Chr(34))
            rurese.Flush()
        End If

        ' 'correctness='100''
        If CheckBox3.Checked = True Then
            rurese.WriteLine("correctness=" & Chr(34) & ComboBox3.Text & Chr(34))
            rurese.Flush()
        End If

        ' 'guidance_at_highway_entry='1''
        If CheckBox4.Checked = True Then
            ' The pair handlers keep at most one guidance box checked, so at most one of these two
            ' lines is written.
            rurese.WriteLine("guidance_at_highway_entry=" & Chr(34) & "1" & Chr(34))
            rurese.Flush()
        End If

        If CheckBox4n.Checked = True Then
            rurese.WriteLine("guidance_at_highway_entry=" & Chr(34) & "0" & Chr(34))
            rurese.Flush()
        End If

        ' 'minimum_hnr_distance_km='100''
        If CheckBox5.Checked = True Then
            rurese.WriteLine("minimum_hnr_distance_km=" & Chr(34) & ComboBox5.Text & Chr(34))
            rurese.Flush()
        End If

        ' 'slow_car_speed='90''
        If CheckBox6.Checked = True Then
            rurese.WriteLine("slow_car_speed=" & Chr(34) & ComboBox6.Text & Chr(34))
            rurese.Flush()
        End If

        ' 'fast_car_speed='110''
        If CheckBox7.Checked = True Then
            rurese.WriteLine("fast_car_speed=" & Chr(34) & ComboBox7.Text & Chr(34))
            rurese.Flush()
        End If

        ' 'motorcycle_speed='100''
        If CheckBox8.Checked = True Then
            rurese.WriteLine("motorcycle_speed=" & Chr(34) & ComboBox8.Text & Chr(34))
            rurese.Flush()
        End If

        ' 'offroad_speed='40''
        If CheckBox9.Checked = True Then
            rurese.WriteLine("offroad_speed=" & Chr(34) & ComboBox9.Text & Chr(34))
            rurese.Flush()
        End If

        rurese.Close()

        ' The header is always line one, so line two tells whether any key was written.
        If File.Exists(rutrabajo) Then
            Dim ReadFilei As New StreamReader(rutrabajo)
            Linea = ReadFilei.ReadLine
            ' At end of file ReadLine returns Nothing, which Visual Basic compares equal to "". A
            ' header-only file is therefore deleted, and the next load falls back to the system
            ' file.
            Linea = ReadFilei.ReadLine
            ReadFilei.Close()

            If Linea = "" Then
                If File.Exists(rutrabajo) Then My.Computer.FileSystem.DeleteFile(rutrabajo)
            End If

        End If

        ' The form closes after every save, whether or not a file remains.
        Me.Close()
    End Sub

    ''' <summary>
    ''' The focus test limits this to changes made while the user is on the box; Text set by
    ''' Ruta_Load while the box lacks focus does not tick anything here.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If Me.ComboBox1.Focused = True Then
            Me.CheckBox1.Checked = True
        End If
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        If Me.ComboBox2.Focused = True Then
            Me.CheckBox2.Checked = True
        End If
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        If Me.ComboBox3.Focused = True Then
            Me.CheckBox3.Checked = True
        End If
    End Sub

    Private Sub ComboBox5_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox5.SelectedIndexChanged
        If Me.ComboBox5.Focused = True Then
            Me.CheckBox5.Checked = True
        End If
    End Sub

    Private Sub ComboBox6_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox6.SelectedIndexChanged
        If Me.ComboBox6.Focused = True Then
            Me.CheckBox6.Checked = True
        End If
    End Sub

    Private Sub ComboBox7_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox7.SelectedIndexChanged
        If Me.ComboBox7.Focused = True Then
            Me.CheckBox7.Checked = True
        End If
    End Sub

    Private Sub ComboBox8_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox8.SelectedIndexChanged
        If Me.ComboBox8.Focused = True Then
            Me.CheckBox8.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule as the other combo handlers: a selection made while focused marks offroad_speed
    ''' for saving.
    ''' </summary>
    Private Sub ComboBox9_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox9.SelectedIndexChanged
        If Me.ComboBox9.Focused = True Then
            Me.CheckBox9.Checked = True
        End If
    End Sub

End Class
