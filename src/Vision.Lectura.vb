Partial Public Class Vision
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the vision form for the current camera. It first reads the camera keys from the
    ''' per-camera temp file, or else from the [camera&lt;variable&gt;] section of rusystxt. It then
    ''' reads the intersection-zoom switch and then the roundabout switch, each of which has its own
    ''' file fallback. Each camera key gets its own reader and its own full pass over the file.
    ''' </summary>
    Private Sub Funcionlectura()
        Dim d As Integer
        Dim ruta As String
        ' GetTempPath ends with a separator, so none is added before the folder name. With
        ' variable 2 the path ends in \sysconfigurator\camera2.tmp.
        Dim ruarchcamint As String = System.IO.Path.GetTempPath() + "sysconfigurator\camera" & variable & ".tmp"
        ' funcioninicial runs before any file is read. This routine only ever sets text and ticks
        ' boxes and never clears them, so a key absent from the file leaves its controls as they
        ' were after that call.
        funcioninicial()
        ' When the temp file exists it replaces the system file for every camera key. A key
        ' missing from the temp file is not looked up in the system file; it stays as
        ' funcioninicial left it.
        If System.IO.File.Exists(ruarchcamint) Then
            ruta = ruarchcamint
        ElseIf System.IO.File.Exists(rusystxt) Then
            ' This reads only the [camera<variable>] section of the system file. The jump passes
            ' over the temp-file readers, so they are never opened on this path.
            GoTo lectura
        Else
            ' With neither file present, no camera key is read. The intersection and roundabout
            ' steps still run, since they first look in their own files.
            GoTo systxt
        End If
        Dim sufijo As String
        'RESTO DE LECTURAS GRAFICA DE CONFIGURACIÓN.AJUSTES, AJUSTES2, AJUSTES3, Y ESPEC.
        Dim rameras1 As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim rameras4 As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim rameras7n As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim rameras8n As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim rameras8 As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim rameras2 As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim rameras7 As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim rameras9 As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim rameras11 As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim rameras12 As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim rameras1n As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim rameras3n As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim rameras13n As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim rameras4n As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim rameras6 As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim rameras13 As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim rameras14 As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Linea = rameras1.ReadLine
        Do While Not Linea Is Nothing
            ' Only a line whose last ';' is also its first character counts as a comment and is
            ' skipped. For example, ";maxdistance=9" is skipped. But ";a;maxdistance=9", "
            ' ;maxdistance=9" and "maxdistance=9 ;note" are all parsed. A line with no ';' gives
            ' an empty prefix and is parsed too.
            sufijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If sufijo = ";" Then GoTo siguientelinealectura1
            '********************************************************************AJUSTES
            ' maxdistance=
            Posicion = InStr(Linea, "maxdistance=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "maxdistance=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    ' Worked example of the offset: "maxdistance=" is 12 characters and the quote
                    ' makes 13. For maxdistance="500" the key starts at 1, so Mid starts at 14 and
                    ' gives 500". InStrRev takes the key's last occurrence if it appears twice on
                    ' the line.
                    Linea = Mid(Linea, InStrRev(Linea, "maxdistance=""") + 13)
                    ' This cuts at the last quote on the line, so for maxdistance="500" ;note the
                    ' result is 500 and the trailing comment drops off. A quoted value with no
                    ' closing quote keeps the rest of the line.
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    ' The unquoted form keeps everything after the '='. So maxdistance=500 ;note
                    ' puts "500 ;note" into the box, and trailing spaces are kept as well.
                    Linea = Mid(Linea, InStrRev(Linea, "maxdistance=") + 12)
                End If
                ' The loop goes on after a match, so a later line with the same key overwrites the
                ' text and the last occurrence in the file wins. The box is ticked at the first
                ' match, and nothing here unticks it.
                ComboBox1.Text = Linea
                CheckBox1.Checked = True
            End If
siguientelinealectura1:
            ' Linea now holds the extracted value and no longer the line. Reading the next line
            ' here is what moves the scan forward; the same holds for every loop below.
            Linea = rameras1.ReadLine
        Loop
        rameras1.Close()
        Linea = rameras4.ReadLine
        Do While Not Linea Is Nothing
            sufijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If sufijo = ";" Then GoTo siguientelinealectura12
            ' minzoom2d=
            Posicion = InStr(Linea, "minzoom2d=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "minzoom2d=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    ' "minzoom2d=" is 10 characters and the quote makes 11. For minzoom2d="3" the
                    ' value starts at position 12.
                    Linea = Mid(Linea, InStrRev(Linea, "minzoom2d=""") + 11)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "minzoom2d=") + 10)
                End If
                ComboBox2.Text = Linea
                CheckBox2.Checked = True
            End If
siguientelinealectura12:
            Linea = rameras4.ReadLine
        Loop
        rameras4.Close()
        Linea = rameras1n.ReadLine
        Do While Not Linea Is Nothing
            sufijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If sufijo = ";" Then GoTo siguientelineaamarilla1
            ' maxzoom2d=
            Posicion = InStr(Linea, "maxzoom2d=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "maxzoom2d=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "maxzoom2d=""") + 11)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "maxzoom2d=") + 10)
                End If
                ComboBox3.Text = Linea
                CheckBox3.Checked = True
            End If
siguientelineaamarilla1:
            Linea = rameras1n.ReadLine
        Loop
        rameras1n.Close()
        '****************************************************************************Fin-AJUSTES

        Linea = rameras7n.ReadLine
        Do While Not Linea Is Nothing
            sufijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If sufijo = ";" Then GoTo siguientelineaF2
            'defaultzoom2d=
            Posicion = InStr(Linea, "defaultzoom2d=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "defaultzoom2d=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    ' "defaultzoom2d=" is 14 characters, plus 1 for the quote.
                    Linea = Mid(Linea, InStrRev(Linea, "defaultzoom2d=""") + 15)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "defaultzoom2d=") + 14)
                End If
                ComboBox4.Text = Linea
                CheckBox4.Checked = True
            End If
siguientelineaF2:
            Linea = rameras7n.ReadLine
        Loop
        rameras7n.Close()
        Linea = rameras2.ReadLine
        Do While Not Linea Is Nothing
            sufijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If sufijo = ";" Then GoTo siguientelineaF3
            'minzoom=;  maxzoom=  minangle=  maxangle= defaultzoom3d=
            Posicion = InStr(Linea, "minzoom=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "minzoom=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "minzoom=""") + 9)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "minzoom=") + 8)
                End If
                ComboBox5.Text = Linea
                CheckBox5.Checked = True
            End If
siguientelineaF3:
            Linea = rameras2.ReadLine
        Loop
        rameras2.Close()
        Linea = rameras8.ReadLine
        Do While Not Linea Is Nothing
            sufijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If sufijo = ";" Then GoTo siguientelineaF4
            'maxzoom=;
            Posicion = InStr(Linea, "maxzoom=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "maxzoom=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "maxzoom=""") + 9)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "maxzoom=") + 8)
                End If
                ComboBox6.Text = Linea
                CheckBox6.Checked = True
            End If
siguientelineaF4:
            Linea = rameras8.ReadLine
        Loop
        rameras8.Close()
        Linea = rameras8n.ReadLine
        Do While Not Linea Is Nothing
            sufijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If sufijo = ";" Then GoTo siguientelineaF5
            'minangle=      
            Posicion = InStr(Linea, "minangle=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "minangle=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "minangle=""") + 10)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "minangle=") + 9)
                End If
                ComboBox7.Text = Linea
                CheckBox7.Checked = True
            End If
siguientelineaF5:
            Linea = rameras8n.ReadLine
        Loop
        rameras8n.Close()
        Linea = rameras11.ReadLine
        Do While Not Linea Is Nothing
            sufijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If sufijo = ";" Then GoTo siguientelineaF6
            'maxangle=  
            Posicion = InStr(Linea, "maxangle=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "maxangle=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "maxangle=""") + 10)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "maxangle=") + 9)
                End If
                ComboBox8.Text = Linea
                CheckBox8.Checked = True
            End If
siguientelineaF6:
            Linea = rameras11.ReadLine
        Loop
        rameras11.Close()
        Linea = rameras12.ReadLine
        Do While Not Linea Is Nothing
            sufijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If sufijo = ";" Then GoTo siguientelineaF7
            'defaultzoom3d= 
            Posicion = InStr(Linea, "defaultzoom3d=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "defaultzoom3d=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "defaultzoom3d=""") + 15)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "defaultzoom3d=") + 14)
                End If
                ComboBox9.Text = Linea
                CheckBox9.Checked = True
            End If
siguientelineaF7:
            Linea = rameras12.ReadLine
        Loop
        rameras12.Close()
        Linea = rameras3n.ReadLine
        Do While Not Linea Is Nothing
            sufijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If sufijo = ";" Then GoTo siguientelineaF8
            ' defaultangle=  
            Posicion = InStr(Linea, "defaultangle=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "defaultangle=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "defaultangle=""") + 14)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "defaultangle=") + 13)
                End If
                ComboBox10.Text = Linea
                CheckBox10.Checked = True
            End If
siguientelineaF8:
            Linea = rameras3n.ReadLine
        Loop
        rameras3n.Close()
        Linea = rameras4n.ReadLine
        Do While Not Linea Is Nothing
            sufijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If sufijo = ";" Then GoTo siguientelineaF9
            ' angleoffset=    
            Posicion = InStr(Linea, "angleoffset=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "angleoffset=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "angleoffset=""") + 13)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "angleoffset=") + 12)
                End If
                ComboBox11.Text = Linea
                CheckBox11.Checked = True
            End If
siguientelineaF9:
            Linea = rameras4n.ReadLine
        Loop
        rameras4n.Close()
        Linea = rameras13n.ReadLine
        Do While Not Linea Is Nothing
            sufijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If sufijo = ";" Then GoTo siguientelineaF10
            ' speedzoom=     
            Posicion = InStr(Linea, "speedzoom=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "speedzoom=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "speedzoom=""") + 11)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "speedzoom=") + 10)
                End If
                ' Only the exact text "1" or "0" ticks a box. An unquoted value with a trailing
                ' space or comment, such as "1 ", ticks neither. If the file holds both values for
                ' this key, both boxes get ticked, because nothing here unticks one. The same
                ' holds for speedangle and overview_enabled.
                If Linea = "1" Then CheckBox12.Checked = True
                If Linea = "0" Then CheckBox12n.Checked = True
            End If
siguientelineaF10:
            Linea = rameras13n.ReadLine
        Loop
        rameras13n.Close()
        Linea = rameras6.ReadLine
        Do While Not Linea Is Nothing
            sufijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If sufijo = ";" Then GoTo siguientelineaF11
            ' speedangle=      
            Posicion = InStr(Linea, "speedangle=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "speedangle=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "speedangle=""") + 12)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "speedangle=") + 11)
                End If
                If Linea = "1" Then CheckBox13.Checked = True
                If Linea = "0" Then CheckBox13n.Checked = True
            End If
siguientelineaF11:
            Linea = rameras6.ReadLine
        Loop
        rameras6.Close()

        '***********************************************************************************************************
        Linea = rameras13.ReadLine
        Do While Not Linea Is Nothing
            sufijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If sufijo = ";" Then GoTo siguientelineaF12
            'overview_enabled=   
            Posicion = InStr(Linea, "overview_enabled=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "overview_enabled=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    ' "overview_enabled=" is 17 characters, plus 1 for the quote.
                    Linea = Mid(Linea, InStrRev(Linea, "overview_enabled=""") + 18)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "overview_enabled=") + 17)
                End If
                If Linea = "1" Then CheckBox14.Checked = True
                If Linea = "0" Then CheckBox14n.Checked = True
            End If
siguientelineaF12:
            Linea = rameras13.ReadLine
        Loop
        rameras13.Close()
        Linea = rameras9.ReadLine
        Do While Not Linea Is Nothing
            sufijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If sufijo = ";" Then GoTo siguientelineaF13
            'overview_distance=
            Posicion = InStr(Linea, "overview_distance=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "overview_distance=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    ' "overview_distance=" is 18 characters, plus 1 for the quote.
                    Linea = Mid(Linea, InStrRev(Linea, "overview_distance=""") + 19)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "overview_distance=") + 18)
                End If
                ComboBox15.Text = Linea
                CheckBox15.Checked = True
            End If
siguientelineaF13:
            Linea = rameras9.ReadLine
        Loop
        rameras9.Close()
        Linea = rameras7.ReadLine
        Do While Not Linea Is Nothing
            sufijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If sufijo = ";" Then GoTo siguientelineaF14
            ' overview_zoom3d=   
            Posicion = InStr(Linea, "overview_zoom3d=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "overview_zoom3d=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "overview_zoom3d=""") + 17)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "overview_zoom3d=") + 16)
                End If
                ComboBox16.Text = Linea
                CheckBox16.Checked = True
            End If
siguientelineaF14:
            Linea = rameras7.ReadLine
        Loop
        rameras7.Close()
        Linea = rameras14.ReadLine
        Do While Not Linea Is Nothing
            sufijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If sufijo = ";" Then GoTo siguientelineaF15
            ' overview_angle=  
            Posicion = InStr(Linea, "overview_angle=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "overview_angle=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "overview_angle=""") + 16)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "overview_angle=") + 15)
                End If
                ComboBox17.Text = Linea
                CheckBox17.Checked = True
            End If
siguientelineaF15:
            Linea = rameras14.ReadLine
        Loop
        rameras14.Close()
        ' The camera keys came from the temp file, so the system-file camera section is skipped.
        GoTo systxt
lectura:
        ' ruta is assigned here because the jump from the top bypasses the temp-file assignment.
        ruta = rusystxt
        Dim rameras As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        'Lectura de system.txt solo cuando no hay camera.ini.tmp
        Dim rameras2v As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim rameras1s As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim rameras4s As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim rameras7ns As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim rameras8ns As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim rameras8s As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim rameras2s As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim rameras11v As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim rameras12v As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim rameras13nv As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim rameras6v As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim rameras4v As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim rameras13v As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim rameras9v As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim rameras11vv As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim rameras12vv As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Linea = rameras.ReadLine
        Do While Not Linea Is Nothing
            ' This is a substring test, and it has no comment check, so a header line that starts
            ' with ';' still opens the section. The closing ']' keeps a search for [camera1] from
            ' also matching [camera10] when variable is 1.
            Posicion = InStr(Linea, "[camera" & variable & "]", CompareMethod.Binary)
            If Posicion <> 0 Then GoTo label1
            Linea = rameras.ReadLine
        Loop
' If the header is never found, the reader is already at the end. The ReadLine below then returns
' Nothing and no key is read from the system file, so the controls keep their earlier values.
label1:
        ' Key reading starts on the line after the header, so the header itself is never parsed as
        ' a key.
        Linea = rameras.ReadLine
        Do While Not Linea Is Nothing
            ' Any '[' anywhere on a line ends the section, even inside a value or on a ';' line,
            ' because this test runs before the comment test. The key loops below all follow the
            ' same rule.
            d = InStr(Linea, "[", CompareMethod.Binary)
            If d <> 0 Then GoTo label2
            sufijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If sufijo = ";" Then GoTo siguientelinea
            '********************************************************************AJUSTES
            ' maxdistance=
            Posicion = InStr(Linea, "maxdistance=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "maxdistance=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "maxdistance=""") + 13)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "maxdistance=") + 12)
                End If
                ComboBox1.Text = Linea
                CheckBox1.Checked = True
            End If

siguientelinea:
            Linea = rameras.ReadLine
        Loop
label2:
        rameras.Close()

        Linea = rameras1s.ReadLine
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[camera" & variable & "]", CompareMethod.Binary)
            If Posicion <> 0 Then GoTo label1s
            Linea = rameras1s.ReadLine
        Loop
label1s:
        Linea = rameras1s.ReadLine
        Do While Not Linea Is Nothing
            d = InStr(Linea, "[", CompareMethod.Binary)
            If d <> 0 Then GoTo label2s
            sufijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If sufijo = ";" Then GoTo siguientelinea1s
            ' minzoom2d=
            Posicion = InStr(Linea, "minzoom2d=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "minzoom2d=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "minzoom2d=""") + 11)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "minzoom2d=") + 10)
                End If
                ComboBox2.Text = Linea
                CheckBox2.Checked = True
            End If
siguientelinea1s:
            Linea = rameras1s.ReadLine
        Loop
label2s:
        rameras1s.Close()

        Linea = rameras4s.ReadLine
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[camera" & variable & "]", CompareMethod.Binary)
            If Posicion <> 0 Then GoTo label1s1
            Linea = rameras4s.ReadLine
        Loop
label1s1:
        Linea = rameras4s.ReadLine
        Do While Not Linea Is Nothing
            d = InStr(Linea, "[", CompareMethod.Binary)
            If d <> 0 Then GoTo label2s1
            sufijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If sufijo = ";" Then GoTo siguientelinea1s1
            ' maxzoom2d=
            Posicion = InStr(Linea, "maxzoom2d=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "maxzoom2d=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    ' "maxzoom2d=" & """" is the same 11-character pattern as the quoted literal
                    ' used in the temp-file branch.
                    Linea = Mid(Linea, InStrRev(Linea, "maxzoom2d=" & """") + 11)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "maxzoom2d=") + 10)
                End If
                ComboBox3.Text = Linea
                CheckBox3.Checked = True
            End If
siguientelinea1s1:
            Linea = rameras4s.ReadLine
        Loop
label2s1:
        rameras4s.Close()
        'AJUSTES2
        Linea = rameras7ns.ReadLine
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[camera" & variable & "]", CompareMethod.Binary)
            If Posicion <> 0 Then GoTo label1s2
            Linea = rameras7ns.ReadLine
        Loop
label1s2:
        Linea = rameras7ns.ReadLine
        Do While Not Linea Is Nothing
            d = InStr(Linea, "[", CompareMethod.Binary)
            If d <> 0 Then GoTo label2s2
            sufijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If sufijo = ";" Then GoTo siguientelinea1s2
            'defaultzoom2d=
            Posicion = InStr(Linea, "defaultzoom2d=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "defaultzoom2d=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "defaultzoom2d=""") + 15)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "defaultzoom2d=") + 14)
                End If
                ComboBox4.Text = Linea
                CheckBox4.Checked = True
            End If
siguientelinea1s2:
            Linea = rameras7ns.ReadLine
        Loop
label2s2:
        rameras7ns.Close()

        'SIGUIENTES DE AJUSTES 3 y SPEED
        Linea = rameras2s.ReadLine
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[camera" & variable & "]", CompareMethod.Binary)
            If Posicion <> 0 Then GoTo label1s3
            Linea = rameras2s.ReadLine
        Loop
label1s3:
        Linea = rameras2s.ReadLine
        Do While Not Linea Is Nothing
            d = InStr(Linea, "[", CompareMethod.Binary)
            If d <> 0 Then GoTo label2s3
            sufijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If sufijo = ";" Then GoTo siguientelinea1s3
            ' "minzoom="
            Posicion = InStr(Linea, "minzoom=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "minzoom=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "minzoom=""") + 9)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "minzoom=") + 8)
                End If
                ComboBox5.Text = Linea
                CheckBox5.Checked = True
            End If
siguientelinea1s3:
            Linea = rameras2s.ReadLine
        Loop
label2s3:
        rameras2s.Close()

        Linea = rameras8s.ReadLine
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[camera" & variable & "]", CompareMethod.Binary)
            If Posicion <> 0 Then GoTo label1s4
            Linea = rameras8s.ReadLine
        Loop
label1s4:
        Linea = rameras8s.ReadLine
        Do While Not Linea Is Nothing
            d = InStr(Linea, "[", CompareMethod.Binary)
            If d <> 0 Then GoTo label2s4
            sufijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If sufijo = ";" Then GoTo siguientelinea1s4
            'maxzoom=;
            Posicion = InStr(Linea, "maxzoom=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "maxzoom=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "maxzoom=""") + 9)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "maxzoom=") + 8)
                End If
                ComboBox6.Text = Linea
                CheckBox6.Checked = True
            End If
siguientelinea1s4:
            Linea = rameras8s.ReadLine
        Loop
label2s4:
        rameras8s.Close()

        Linea = rameras8ns.ReadLine
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[camera" & variable & "]", CompareMethod.Binary)
            If Posicion <> 0 Then GoTo label1s5
            Linea = rameras8ns.ReadLine
        Loop
label1s5:
        Linea = rameras8ns.ReadLine
        Do While Not Linea Is Nothing
            d = InStr(Linea, "[", CompareMethod.Binary)
            If d <> 0 Then GoTo label2s5
            sufijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If sufijo = ";" Then GoTo siguientelinea1s5
            'minangle=      
            Posicion = InStr(Linea, "minangle=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "minangle=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "minangle=""") + 10)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "minangle=") + 9)
                End If
                ComboBox7.Text = Linea
                CheckBox7.Checked = True
            End If
siguientelinea1s5:
            Linea = rameras8ns.ReadLine
        Loop
label2s5:
        rameras8ns.Close()

        Linea = rameras11v.ReadLine
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[camera" & variable & "]", CompareMethod.Binary)
            If Posicion <> 0 Then GoTo label1s6
            Linea = rameras11v.ReadLine
        Loop
label1s6:
        Linea = rameras11v.ReadLine
        Do While Not Linea Is Nothing
            d = InStr(Linea, "[", CompareMethod.Binary)
            If d <> 0 Then GoTo label2s6
            sufijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If sufijo = ";" Then GoTo siguientelinea1s6
            'maxangle=  
            Posicion = InStr(Linea, "maxangle=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "maxangle=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "maxangle=""") + 10)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "maxangle=") + 9)
                End If
                ComboBox8.Text = Linea
                CheckBox8.Checked = True
            End If
siguientelinea1s6:
            Linea = rameras11v.ReadLine
        Loop
label2s6:
        rameras11v.Close()

        Linea = rameras12vv.ReadLine
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[camera" & variable & "]", CompareMethod.Binary)
            If Posicion <> 0 Then GoTo label1s7
            Linea = rameras12vv.ReadLine
        Loop
label1s7:
        Linea = rameras12vv.ReadLine
        Do While Not Linea Is Nothing
            d = InStr(Linea, "[", CompareMethod.Binary)
            If d <> 0 Then GoTo label2s7
            sufijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If sufijo = ";" Then GoTo siguientelinea1s7
            'defaultzoom3d= 
            Posicion = InStr(Linea, "defaultzoom3d=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "defaultzoom3d=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "defaultzoom3d=""") + 15)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "defaultzoom3d=") + 14)
                End If
                ComboBox9.Text = Linea
                CheckBox9.Checked = True
            End If
siguientelinea1s7:
            Linea = rameras12vv.ReadLine
        Loop
label2s7:
        rameras12vv.Close()

        '********************************************************************************************************
        Linea = rameras2v.ReadLine
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[camera" & variable & "]", CompareMethod.Binary)
            If Posicion <> 0 Then GoTo label1s8
            Linea = rameras2v.ReadLine
        Loop
label1s8:
        Linea = rameras2v.ReadLine
        Do While Not Linea Is Nothing
            d = InStr(Linea, "[", CompareMethod.Binary)
            If d <> 0 Then GoTo label2s8
            sufijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If sufijo = ";" Then GoTo siguientelinea1s8
            ' defaultangle=  
            Posicion = InStr(Linea, "defaultangle=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "defaultangle=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "defaultangle=""") + 14)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "defaultangle=") + 13)
                End If
                ComboBox10.Text = Linea
                CheckBox10.Checked = True
            End If
siguientelinea1s8:
            Linea = rameras2v.ReadLine
        Loop
label2s8:
        rameras2v.Close()

        Linea = rameras4v.ReadLine
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[camera" & variable & "]", CompareMethod.Binary)
            If Posicion <> 0 Then GoTo label1s9
            Linea = rameras4v.ReadLine
        Loop
label1s9:
        Linea = rameras4v.ReadLine
        Do While Not Linea Is Nothing
            d = InStr(Linea, "[", CompareMethod.Binary)
            If d <> 0 Then GoTo label2s9
            sufijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If sufijo = ";" Then GoTo siguientelinea1s9
            ' angleoffset=    
            Posicion = InStr(Linea, "angleoffset=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "angleoffset=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "angleoffset=""") + 13)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "angleoffset=") + 12)
                End If
                ComboBox11.Text = Linea
                CheckBox11.Checked = True
            End If
siguientelinea1s9:
            Linea = rameras4v.ReadLine
        Loop
label2s9:
        rameras4v.Close()

        '*****************************************************************************************
        Linea = rameras13nv.ReadLine
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[camera" & variable & "]", CompareMethod.Binary)
            If Posicion <> 0 Then GoTo label1s10
            Linea = rameras13nv.ReadLine
        Loop
label1s10:
        Linea = rameras13nv.ReadLine
        Do While Not Linea Is Nothing
            d = InStr(Linea, "[", CompareMethod.Binary)
            If d <> 0 Then GoTo label2s10
            sufijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If sufijo = ";" Then GoTo siguientelinea1s10
            ' speedzoom=     
            Posicion = InStr(Linea, "speedzoom=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "speedzoom=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "speedzoom=""") + 11)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "speedzoom=") + 10)
                End If
                If Linea = "1" Then CheckBox12.Checked = True
                If Linea = "0" Then CheckBox12n.Checked = True
            End If
siguientelinea1s10:
            Linea = rameras13nv.ReadLine
        Loop
label2s10:
        rameras13nv.Close()

        Linea = rameras6v.ReadLine
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[camera" & variable & "]", CompareMethod.Binary)
            If Posicion <> 0 Then GoTo label1s11
            Linea = rameras6v.ReadLine
        Loop
label1s11:
        Linea = rameras6v.ReadLine
        Do While Not Linea Is Nothing
            d = InStr(Linea, "[", CompareMethod.Binary)
            If d <> 0 Then GoTo label2s11
            sufijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If sufijo = ";" Then GoTo siguientelinea1s11
            ' speedangle=      
            Posicion = InStr(Linea, "speedangle=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "speedangle=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "speedangle=""") + 12)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "speedangle=") + 11)
                End If
                If Linea = "1" Then CheckBox13.Checked = True
                If Linea = "0" Then CheckBox13n.Checked = True
            End If
siguientelinea1s11:
            Linea = rameras6v.ReadLine
        Loop
label2s11:
        rameras6v.Close()

        '***************************************************************************************************************
        Linea = rameras13v.ReadLine
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[camera" & variable & "]", CompareMethod.Binary)
            If Posicion <> 0 Then GoTo label1s12
            Linea = rameras13v.ReadLine
        Loop
label1s12:
        Linea = rameras13v.ReadLine
        Do While Not Linea Is Nothing
            d = InStr(Linea, "[", CompareMethod.Binary)
            If d <> 0 Then GoTo label2s12
            sufijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If sufijo = ";" Then GoTo siguientelinea1s12
            ' overview_enabled=     
            Posicion = InStr(Linea, "overview_enabled=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "overview_enabled=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "overview_enabled=""") + 18)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "overview_enabled=") + 17)
                End If
                If Linea = "1" Then CheckBox14.Checked = True
                If Linea = "0" Then CheckBox14n.Checked = True
            End If
siguientelinea1s12:
            Linea = rameras13v.ReadLine
        Loop
label2s12:
        rameras13v.Close()

        Linea = rameras9v.ReadLine
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[camera" & variable & "]", CompareMethod.Binary)
            If Posicion <> 0 Then GoTo label1s13
            Linea = rameras9v.ReadLine
        Loop
label1s13:
        Linea = rameras9v.ReadLine
        Do While Not Linea Is Nothing
            d = InStr(Linea, "[", CompareMethod.Binary)
            If d <> 0 Then GoTo label2s13
            sufijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If sufijo = ";" Then GoTo siguientelinea1s13
            'overview_distance=
            Posicion = InStr(Linea, "overview_distance=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "overview_distance=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "overview_distance=""") + 19)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "overview_distance=") + 18)
                End If
                ComboBox15.Text = Linea
                CheckBox15.Checked = True
            End If
siguientelinea1s13:
            Linea = rameras9v.ReadLine
        Loop
label2s13:
        rameras9v.Close()

        Linea = rameras11vv.ReadLine
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[camera" & variable & "]", CompareMethod.Binary)
            If Posicion <> 0 Then GoTo label1s14
            Linea = rameras11vv.ReadLine
        Loop
label1s14:
        Linea = rameras11vv.ReadLine
        Do While Not Linea Is Nothing
            d = InStr(Linea, "[", CompareMethod.Binary)
            If d <> 0 Then GoTo label2s14
            sufijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If sufijo = ";" Then GoTo siguientelinea1s14
            ' overview_zoom3d=   
            Posicion = InStr(Linea, "overview_zoom3d=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "overview_zoom3d=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "overview_zoom3d=""") + 17)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "overview_zoom3d=") + 16)
                End If
                ComboBox16.Text = Linea
                CheckBox16.Checked = True
            End If
siguientelinea1s14:
            Linea = rameras11vv.ReadLine
        Loop
label2s14:
        rameras11vv.Close()

        Linea = rameras12v.ReadLine
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[camera" & variable & "]", CompareMethod.Binary)
            If Posicion <> 0 Then GoTo label1s15
            Linea = rameras12v.ReadLine
        Loop
label1s15:
        Linea = rameras12v.ReadLine
        Do While Not Linea Is Nothing
            d = InStr(Linea, "[", CompareMethod.Binary)
            If d <> 0 Then GoTo label2s15
            sufijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If sufijo = ";" Then GoTo siguientelinea1s15
            ' overview_angle=  
            Posicion = InStr(Linea, "overview_angle=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "overview_angle=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "overview_angle=""") + 16)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "overview_angle=") + 15)
                End If
                ComboBox17.Text = Linea
                CheckBox17.Checked = True
            End If
siguientelinea1s15:
            Linea = rameras12v.ReadLine
        Loop
label2s15:
        rameras12v.Close()

systxt:
        ' The intersection-zoom source is chosen on its own: rutrabajo2 if it exists, otherwise
        ' rusystxt. It does not depend on which file supplied the camera keys.
        If System.IO.File.Exists(rutrabajo2) Then
            ruta = rutrabajo2
        ElseIf System.IO.File.Exists(rusystxt) Then
            ruta = rusystxt
        Else : GoTo systxt2
        End If
        Dim systxt2 As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Linea = systxt2.ReadLine
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[camera.intersection_zoom]", CompareMethod.Binary)
            If Posicion <> 0 Then GoTo label1s16
            Linea = systxt2.ReadLine
        Loop
label1s16:
        Linea = systxt2.ReadLine
        Do While Not Linea Is Nothing
            d = InStr(Linea, "[", CompareMethod.Binary)
            If d <> 0 Then GoTo label2s16
            sufijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If sufijo = ";" Then GoTo siguientelinea1s16
            'enabled=
            Posicion = InStr(Linea, "enabled=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "enabled=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "enabled=""") + 9)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "enabled=") + 8)
                End If
                If Linea = "1" Then CheckBox18.Checked = True
                If Linea = "0" Then CheckBox18n.Checked = True
                ' Unlike the camera keys, only the first enabled= line in the section is used; any
                ' later one is never read.
                GoTo label2s16
            End If
siguientelinea1s16:
            Linea = systxt2.ReadLine
        Loop
label2s16:
        systxt2.Close()

systxt2:

        ' The roundabout source is chosen the same way, from rutrabajo3 or else rusystxt. With
        ' neither file present the routine ends here, and the roundabout boxes keep their earlier
        ' state.
        If System.IO.File.Exists(rutrabajo3) Then
            ruta = rutrabajo3
        ElseIf System.IO.File.Exists(rusystxt) Then
            ruta = rusystxt
        Else : Exit Sub
        End If
        Dim systxt3 As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Linea = systxt3.ReadLine
        Do While Not Linea Is Nothing
            ' If this header is missing, the reader ends up at the end of the file and the loop
            ' below reads nothing.
            Posicion = InStr(Linea, "[camera.roundabout]", CompareMethod.Binary)
            If Posicion <> 0 Then GoTo label3
            Linea = systxt3.ReadLine
        Loop
label3:
        Linea = systxt3.ReadLine
        Do While Not Linea Is Nothing
            d = InStr(Linea, "[", CompareMethod.Binary)
            If d <> 0 Then GoTo label4
            sufijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If sufijo = ";" Then GoTo siguientelinea1
            'enabled=
            Posicion = InStr(Linea, "enabled=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "enabled=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "enabled=""") + 9)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "enabled=") + 8)
                End If
                If Linea = "1" Then CheckBox19.Checked = True
                If Linea = "0" Then CheckBox19n.Checked = True
                ' As with the intersection zoom, the first enabled= line in the section decides
                ' and the scan stops there.
                GoTo label4
            End If
siguientelinea1:
            Linea = systxt3.ReadLine
        Loop
label4:
        systxt3.Close()

    End Sub
End Class
