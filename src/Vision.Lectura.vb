' Fills the form's combo boxes and check boxes with the camera settings of the camera chosen by
' variable, then with the intersection-zoom and roundabout switches. Funcionlectura prefers a
' per-camera temp file and scans every line of it. When that file is absent, it falls back to
' rusystxt and reads only the lines between the [camera<variable>] header and the next line
' containing "[". Each setting gets its own StreamReader and a full pass over the file, so the
' file is read once per key. Whichever source was used, control reaches the two closing passes,
' which read [camera.intersection_zoom] and [camera.roundabout] from rutrabajo2 or rutrabajo3, or
' else from rusystxt; this method only ever sets controls and never clears them.
Partial Public Class Vision
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Linea, Posicion and Posicion1 are not declared in this method, so every pass below
    ''' overwrites them. After the call they hold whatever the last pass left. funcioninicial runs
    ''' before any file is checked, so it runs even when no settings file exists.
    ''' </summary>
    Private Sub Funcionlectura()
        ' Used only in the section loops: a nonzero position of "[" on a line ends the current
        ' section.
        Dim Posicion2 As Integer
        Dim ruta As String
        ' With variable = "2" the path is <temp>\sysconfigurator\camera2.tmp. GetTempPath already
        ' ends in a separator, so no backslash is added before sysconfigurator.
        Dim ruarchcamint As String = System.IO.Path.GetTempPath() + "sysconfigurator\camera" & variable & ".tmp"
        funcioninicial()
        ' Source priority: the per-camera temp file wins over rusystxt. When neither exists, only
        ' the two closing sections are attempted.
        If System.IO.File.Exists(ruarchcamint) Then
            ruta = ruarchcamint
        ElseIf System.IO.File.Exists(rusystxt) Then
            ' The jump skips the 17 temp-file readers, so none of them is opened and ruta is
            ' assigned only at the lectura label.
            GoTo lectura
        Else
            ' Reaching neither file is not an early exit, because rutrabajo2 and rutrabajo3 may
            ' still hold the intersection and roundabout sections.
            GoTo systxt
        End If
        ' prefijo is the line up to and including its last ";". With no ";", InStrRev gives 0 and
        ' Mid returns an empty string.
        Dim prefijo As String
        'RESTO DE LECTURAS GRAFICA DE CONFIGURACIÓN.AJUSTES, AJUSTES2, AJUSTES3, Y ESPEC.
        Dim camaras1 As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        ' All 17 readers are opened on the same file before any is read, and each is closed right
        ' after its own pass. StreamReader(path) opens for reading with read sharing, so the
        ' concurrent handles coexist.
        Dim camaras4 As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim camaras7n As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim camaras8n As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim camaras8 As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim camaras2 As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim camaras7 As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim camaras9 As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim camaras11 As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim camaras12 As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim camaras1n As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim camaras3n As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim camaras13n As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim camaras4n As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim camaras6 As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim camaras13 As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim camaras14 As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        ' Priming read: ReadLine returns Nothing at end of stream, and that is the only way each
        ' of these loops ends.
        Linea = camaras1.ReadLine
        Do While Not Linea Is Nothing
            ' Examples: ";maxdistance=5" gives ";" and is skipped. "  ;x" gives "  ;" and ";a;b"
            ' gives ";a;", so neither of those is skipped. A line with no ";" gives "", so it is
            ' processed.
            prefijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            ' Only a line whose sole ";" is its first character counts as commented out. Any other
            ' placement of ";" leaves the line to the key search.
            If prefijo = ";" Then GoTo siguientelinealectura1
            '********************************************************************AJUSTES
            ' maxdistance=
            Posicion = InStr(Linea, "maxdistance=", CompareMethod.Binary)
            ' InStr with CompareMethod.Binary is a case-sensitive substring test anywhere on the
            ' line. "MaxDistance=5" never matches, while "x maxdistance=5" does.
            If Posicion <> 0 Then
                ' The value is treated as quoted only if the key is followed directly by a quote.
                ' A space before the quote sends the line to the unquoted branch.
                Posicion1 = InStr(Linea, "maxdistance=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    ' 13 is the length of maxdistance=" so the slice starts just after the opening
                    ' quote. InStrRev uses the last occurrence when the key appears twice.
                    Linea = Mid(Linea, InStrRev(Linea, "maxdistance=""") + 13)
                    ' This cuts at the last quote on the line, so for maxdistance="500" ;note the
                    ' result is 500 and the trailing comment drops off. A quoted value with no
                    ' closing quote keeps the rest of the line.
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    ' Unquoted values keep everything after the key. "maxdistance=500 ;far" yields
                    ' "500 ;far" and "maxdistance=500 " keeps the trailing space.
                    Linea = Mid(Linea, InStrRev(Linea, "maxdistance=") + 12)
                End If
                ' The loop never exits on a match, so a later matching line overwrites an earlier
                ' one and the last occurrence in the file wins.
                ComboBox1.Text = Linea
                ' Checking the box records that the key was present. Absence leaves both the text
                ' and the box as they were before the call.
                CheckBox1.Checked = True
            End If
siguientelinealectura1:
            Linea = camaras1.ReadLine
        Loop
        ' Closing here releases this handle while the remaining readers stay open for their own
        ' passes.
        camaras1.Close()
        ' Each reader starts at the top of the file, so this pass rescans from line one for
        ' minzoom2d= alone.
        Linea = camaras4.ReadLine
        Do While Not Linea Is Nothing
            prefijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If prefijo = ";" Then GoTo siguientelinealectura12
            ' minzoom2d=
            Posicion = InStr(Linea, "minzoom2d=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "minzoom2d=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    ' 11 is the length of minzoom2d=" and the same +11 applies to maxzoom2d="
                    ' below. For minzoom2d="0.5" the slice is 0.5" and the quote cut leaves 0.5.
                    Linea = Mid(Linea, InStrRev(Linea, "minzoom2d=""") + 11)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    ' 10 is the length of minzoom2d= without the quote, so minzoom2d=0.5 yields
                    ' 0.5.
                    Linea = Mid(Linea, InStrRev(Linea, "minzoom2d=") + 10)
                End If
                ComboBox2.Text = Linea
                CheckBox2.Checked = True
            End If
siguientelinealectura12:
            Linea = camaras4.ReadLine
        Loop
        camaras4.Close()
        Linea = camaras1n.ReadLine
        Do While Not Linea Is Nothing
            prefijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If prefijo = ";" Then GoTo siguientelineaamarilla1
            ' maxzoom2d=
            Posicion = InStr(Linea, "maxzoom2d=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "maxzoom2d=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "maxzoom2d=""") + 11)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    ' For maxzoom2d=8 the position of the key is 1, plus 10 gives 11, and Mid from
                    ' 11 yields 8.
                    Linea = Mid(Linea, InStrRev(Linea, "maxzoom2d=") + 10)
                End If
                ComboBox3.Text = Linea
                CheckBox3.Checked = True
            End If
siguientelineaamarilla1:
            Linea = camaras1n.ReadLine
        Loop
        camaras1n.Close()
        '****************************************************************************Fin-AJUSTES

        Linea = camaras7n.ReadLine
        Do While Not Linea Is Nothing
            prefijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If prefijo = ";" Then GoTo siguientelineaF2
            'defaultzoom2d=
            Posicion = InStr(Linea, "defaultzoom2d=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "defaultzoom2d=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    ' 15 is the length of defaultzoom2d=" so defaultzoom2d="3" reduces to 3 after
                    ' the quote cut.
                    Linea = Mid(Linea, InStrRev(Linea, "defaultzoom2d=""") + 15)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    ' 14 is the length of defaultzoom2d= and the unquoted branch keeps the rest of
                    ' the line as is.
                    Linea = Mid(Linea, InStrRev(Linea, "defaultzoom2d=") + 14)
                End If
                ComboBox4.Text = Linea
                CheckBox4.Checked = True
            End If
siguientelineaF2:
            Linea = camaras7n.ReadLine
        Loop
        camaras7n.Close()
        Linea = camaras2.ReadLine
        Do While Not Linea Is Nothing
            prefijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If prefijo = ";" Then GoTo siguientelineaF3
            'minzoom=;  maxzoom=  minangle=  maxangle= defaultzoom3d=
            Posicion = InStr(Linea, "minzoom=", CompareMethod.Binary)
            ' "minzoom=" does not occur inside "minzoom2d=", because "2d" sits between "minzoom"
            ' and "=". The 2D and 3D keys are therefore kept apart.
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "minzoom=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    ' 9 is the length of minzoom=" so minzoom="20" yields 20.
                    Linea = Mid(Linea, InStrRev(Linea, "minzoom=""") + 9)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "minzoom=") + 8)
                End If
                ComboBox5.Text = Linea
                CheckBox5.Checked = True
            End If
siguientelineaF3:
            Linea = camaras2.ReadLine
        Loop
        camaras2.Close()
        Linea = camaras8.ReadLine
        Do While Not Linea Is Nothing
            prefijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If prefijo = ";" Then GoTo siguientelineaF4
            'maxzoom=;
            Posicion = InStr(Linea, "maxzoom=", CompareMethod.Binary)
            ' Likewise "maxzoom=" never matches a maxzoom2d= line, so ComboBox6 gets only the
            ' plain maxzoom value.
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "maxzoom=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    ' 9 is the length of maxzoom=" and 8 below is the length without the quote.
                    Linea = Mid(Linea, InStrRev(Linea, "maxzoom=""") + 9)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "maxzoom=") + 8)
                End If
                ComboBox6.Text = Linea
                CheckBox6.Checked = True
            End If
siguientelineaF4:
            Linea = camaras8.ReadLine
        Loop
        camaras8.Close()
        Linea = camaras8n.ReadLine
        Do While Not Linea Is Nothing
            prefijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If prefijo = ";" Then GoTo siguientelineaF5
            'minangle=      
            Posicion = InStr(Linea, "minangle=", CompareMethod.Binary)
            ' "minangle=" does not match "defaultangle=" or "overview_angle=", so only its own key
            ' reaches ComboBox7.
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "minangle=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    ' 10 is the length of minangle=" so minangle="15" yields 15.
                    Linea = Mid(Linea, InStrRev(Linea, "minangle=""") + 10)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "minangle=") + 9)
                End If
                ComboBox7.Text = Linea
                CheckBox7.Checked = True
            End If
siguientelineaF5:
            Linea = camaras8n.ReadLine
        Loop
        camaras8n.Close()
        Linea = camaras11.ReadLine
        Do While Not Linea Is Nothing
            prefijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If prefijo = ";" Then GoTo siguientelineaF6
            'maxangle=  
            Posicion = InStr(Linea, "maxangle=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "maxangle=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    ' 10 is the length of maxangle=" and 9 below is the unquoted length.
                    ' maxangle=75 gives 75.
                    Linea = Mid(Linea, InStrRev(Linea, "maxangle=""") + 10)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "maxangle=") + 9)
                End If
                ComboBox8.Text = Linea
                CheckBox8.Checked = True
            End If
siguientelineaF6:
            Linea = camaras11.ReadLine
        Loop
        camaras11.Close()
        Linea = camaras12.ReadLine
        Do While Not Linea Is Nothing
            prefijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If prefijo = ";" Then GoTo siguientelineaF7
            'defaultzoom3d= 
            Posicion = InStr(Linea, "defaultzoom3d=", CompareMethod.Binary)
            ' "defaultzoom3d=" is not a substring of "overview_zoom3d=", so the overview setting
            ' does not overwrite ComboBox9.
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "defaultzoom3d=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    ' 15 is the length of defaultzoom3d=" matching the same offset used for
                    ' defaultzoom2d.
                    Linea = Mid(Linea, InStrRev(Linea, "defaultzoom3d=""") + 15)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "defaultzoom3d=") + 14)
                End If
                ComboBox9.Text = Linea
                CheckBox9.Checked = True
            End If
siguientelineaF7:
            Linea = camaras12.ReadLine
        Loop
        camaras12.Close()
        Linea = camaras3n.ReadLine
        Do While Not Linea Is Nothing
            prefijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If prefijo = ";" Then GoTo siguientelineaF8
            ' defaultangle=  
            Posicion = InStr(Linea, "defaultangle=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "defaultangle=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    ' 14 is the length of defaultangle=" so defaultangle="45" yields 45.
                    Linea = Mid(Linea, InStrRev(Linea, "defaultangle=""") + 14)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "defaultangle=") + 13)
                End If
                ComboBox10.Text = Linea
                CheckBox10.Checked = True
            End If
siguientelineaF8:
            Linea = camaras3n.ReadLine
        Loop
        camaras3n.Close()
        Linea = camaras4n.ReadLine
        Do While Not Linea Is Nothing
            prefijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If prefijo = ";" Then GoTo siguientelineaF9
            ' angleoffset=    
            Posicion = InStr(Linea, "angleoffset=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "angleoffset=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    ' 13 is the length of angleoffset=" and 12 below is the unquoted length.
                    Linea = Mid(Linea, InStrRev(Linea, "angleoffset=""") + 13)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "angleoffset=") + 12)
                End If
                ComboBox11.Text = Linea
                CheckBox11.Checked = True
            End If
siguientelineaF9:
            Linea = camaras4n.ReadLine
        Loop
        camaras4n.Close()
        Linea = camaras13n.ReadLine
        Do While Not Linea Is Nothing
            prefijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If prefijo = ";" Then GoTo siguientelineaF10
            ' speedzoom=     
            Posicion = InStr(Linea, "speedzoom=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "speedzoom=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    ' 11 is the length of speedzoom=" so speedzoom="1" reduces to 1.
                    Linea = Mid(Linea, InStrRev(Linea, "speedzoom=""") + 11)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "speedzoom=") + 10)
                End If
                ' Only the exact strings "1" and "0" act. "true", "1 " or "1 ;note" (the unquoted
                ' branch keeps trailing text) set neither box.
                If Linea = "1" Then CheckBox12.Checked = True
                ' The two boxes are set independently, so a file with speedzoom=1 and later
                ' speedzoom=0 checks both within this method.
                If Linea = "0" Then CheckBox12n.Checked = True
            End If
siguientelineaF10:
            Linea = camaras13n.ReadLine
        Loop
        camaras13n.Close()
        Linea = camaras6.ReadLine
        Do While Not Linea Is Nothing
            prefijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If prefijo = ";" Then GoTo siguientelineaF11
            ' speedangle=      
            Posicion = InStr(Linea, "speedangle=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "speedangle=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    ' 12 is the length of speedangle=" and 11 below is the unquoted length.
                    Linea = Mid(Linea, InStrRev(Linea, "speedangle=""") + 12)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "speedangle=") + 11)
                End If
                ' Same rule as speedzoom: exactly "1" checks CheckBox13, exactly "0" checks
                ' CheckBox13n, and anything else changes nothing.
                If Linea = "1" Then CheckBox13.Checked = True
                If Linea = "0" Then CheckBox13n.Checked = True
            End If
siguientelineaF11:
            Linea = camaras6.ReadLine
        Loop
        camaras6.Close()

        '***********************************************************************************************************
        Linea = camaras13.ReadLine
        Do While Not Linea Is Nothing
            prefijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If prefijo = ";" Then GoTo siguientelineaF12
            'overview_enabled=   
            Posicion = InStr(Linea, "overview_enabled=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "overview_enabled=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    ' 18 is the length of overview_enabled=" so overview_enabled="0" reduces to 0
                    ' and checks CheckBox14n.
                    Linea = Mid(Linea, InStrRev(Linea, "overview_enabled=""") + 18)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "overview_enabled=") + 17)
                End If
                If Linea = "1" Then CheckBox14.Checked = True
                If Linea = "0" Then CheckBox14n.Checked = True
            End If
siguientelineaF12:
            Linea = camaras13.ReadLine
        Loop
        camaras13.Close()
        Linea = camaras9.ReadLine
        Do While Not Linea Is Nothing
            prefijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If prefijo = ";" Then GoTo siguientelineaF13
            'overview_distance=
            Posicion = InStr(Linea, "overview_distance=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "overview_distance=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    ' 19 is the length of overview_distance=" and 18 below is the unquoted length.
                    Linea = Mid(Linea, InStrRev(Linea, "overview_distance=""") + 19)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "overview_distance=") + 18)
                End If
                ComboBox15.Text = Linea
                CheckBox15.Checked = True
            End If
siguientelineaF13:
            Linea = camaras9.ReadLine
        Loop
        camaras9.Close()
        Linea = camaras7.ReadLine
        Do While Not Linea Is Nothing
            prefijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If prefijo = ";" Then GoTo siguientelineaF14
            ' overview_zoom3d=   
            Posicion = InStr(Linea, "overview_zoom3d=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "overview_zoom3d=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    ' 17 is the length of overview_zoom3d=" so overview_zoom3d="12" yields 12.
                    Linea = Mid(Linea, InStrRev(Linea, "overview_zoom3d=""") + 17)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "overview_zoom3d=") + 16)
                End If
                ComboBox16.Text = Linea
                CheckBox16.Checked = True
            End If
siguientelineaF14:
            Linea = camaras7.ReadLine
        Loop
        camaras7.Close()
        Linea = camaras14.ReadLine
        Do While Not Linea Is Nothing
            prefijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If prefijo = ";" Then GoTo siguientelineaF15
            ' overview_angle=  
            Posicion = InStr(Linea, "overview_angle=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "overview_angle=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    ' 16 is the length of overview_angle=" and 15 below is the unquoted length.
                    Linea = Mid(Linea, InStrRev(Linea, "overview_angle=""") + 16)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "overview_angle=") + 15)
                End If
                ComboBox17.Text = Linea
                CheckBox17.Checked = True
            End If
siguientelineaF15:
            Linea = camaras14.ReadLine
        Loop
        camaras14.Close()
        ' The temp-file branch ends here and jumps past the rusystxt section reading, so rusystxt
        ' is not used for these settings when the temp file exists.
        GoTo systxt
lectura:
        ' Reached only by the jump taken when the temp file is absent and rusystxt exists.
        ruta = rusystxt
        ' As in the temp branch, all 17 readers are opened together on rusystxt before any pass
        ' runs, and each is closed after its pass.
        Dim camaras As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        'Lectura de system.txt solo cuando no hay camera.ini.tmp
        Dim camaras2v As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim camaras1s As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim camaras4s As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim camaras7ns As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim camaras8ns As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim camaras8s As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim camaras2s As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim camaras11v As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim camaras12v As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim camaras13nv As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim camaras6v As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim camaras4v As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim camaras13v As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim camaras9v As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim camaras11vv As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Dim camaras12vv As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        ' First phase of each pass: skip lines until one contains [camera<variable>]. With
        ' variable = "1" the text searched is "[camera1]", which does not match "[camera10]"
        ' because of the closing bracket.
        Linea = camaras.ReadLine
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[camera" & variable & "]", CompareMethod.Binary)
            If Posicion <> 0 Then GoTo enseccion
            Linea = camaras.ReadLine
        Loop
' If the header never appears, Linea is already Nothing. The next ReadLine at end of stream also
' returns Nothing, so the section loop does not run and no control changes.
enseccion:
        Linea = camaras.ReadLine
        Do While Not Linea Is Nothing
            ' Any "[" anywhere on the line ends the section, not only a header at its start. A
            ' value containing "[" therefore stops the pass early.
            Posicion2 = InStr(Linea, "[", CompareMethod.Binary)
            If Posicion2 <> 0 Then GoTo finseccion
            ' The "[" test comes before the comment test, so a commented header such as ";[x]"
            ' still ends the section.
            prefijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If prefijo = ";" Then GoTo siguientelinea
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
                ' Several maxdistance= lines inside the section leave the last one in ComboBox1.
                ComboBox1.Text = Linea
                CheckBox1.Checked = True
            End If

siguientelinea:
            Linea = camaras.ReadLine
        Loop
finseccion:
        camaras.Close()

        ' Each pass repeats the header search on its own reader because every reader starts at the
        ' top of rusystxt.
        Linea = camaras1s.ReadLine
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[camera" & variable & "]", CompareMethod.Binary)
            If Posicion <> 0 Then GoTo enseccions
            Linea = camaras1s.ReadLine
        Loop
enseccions:
        Linea = camaras1s.ReadLine
        Do While Not Linea Is Nothing
            Posicion2 = InStr(Linea, "[", CompareMethod.Binary)
            If Posicion2 <> 0 Then GoTo finseccions
            prefijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If prefijo = ";" Then GoTo siguientelinea1s
            ' minzoom2d=
            Posicion = InStr(Linea, "minzoom2d=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "minzoom2d=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    ' 11 is the length of minzoom2d=" exactly as in the temp-file pass.
                    Linea = Mid(Linea, InStrRev(Linea, "minzoom2d=""") + 11)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "minzoom2d=") + 10)
                End If
                ComboBox2.Text = Linea
                CheckBox2.Checked = True
            End If
siguientelinea1s:
            Linea = camaras1s.ReadLine
        Loop
finseccions:
        camaras1s.Close()

        Linea = camaras4s.ReadLine
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[camera" & variable & "]", CompareMethod.Binary)
            If Posicion <> 0 Then GoTo enseccions1
            Linea = camaras4s.ReadLine
        Loop
enseccions1:
        Linea = camaras4s.ReadLine
        Do While Not Linea Is Nothing
            Posicion2 = InStr(Linea, "[", CompareMethod.Binary)
            If Posicion2 <> 0 Then GoTo finseccions1
            prefijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If prefijo = ";" Then GoTo siguientelinea1s1
            ' maxzoom2d=
            Posicion = InStr(Linea, "maxzoom2d=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "maxzoom2d=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    ' "maxzoom2d=" & """" builds the same text as "maxzoom2d=""", so the +11
                    ' offset is unchanged.
                    Linea = Mid(Linea, InStrRev(Linea, "maxzoom2d=" & """") + 11)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "maxzoom2d=") + 10)
                End If
                ComboBox3.Text = Linea
                CheckBox3.Checked = True
            End If
siguientelinea1s1:
            Linea = camaras4s.ReadLine
        Loop
finseccions1:
        camaras4s.Close()
        'AJUSTES2
        Linea = camaras7ns.ReadLine
        ' Same two-phase scan: find [camera<variable>], then read until the next line containing
        ' "[".
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[camera" & variable & "]", CompareMethod.Binary)
            If Posicion <> 0 Then GoTo enseccions2
            Linea = camaras7ns.ReadLine
        Loop
enseccions2:
        Linea = camaras7ns.ReadLine
        Do While Not Linea Is Nothing
            Posicion2 = InStr(Linea, "[", CompareMethod.Binary)
            If Posicion2 <> 0 Then GoTo finseccions2
            prefijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If prefijo = ";" Then GoTo siguientelinea1s2
            'defaultzoom2d=
            Posicion = InStr(Linea, "defaultzoom2d=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "defaultzoom2d=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    ' 15 is the length of defaultzoom2d=" so the slice starts after the opening
                    ' quote.
                    Linea = Mid(Linea, InStrRev(Linea, "defaultzoom2d=""") + 15)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "defaultzoom2d=") + 14)
                End If
                ComboBox4.Text = Linea
                CheckBox4.Checked = True
            End If
siguientelinea1s2:
            Linea = camaras7ns.ReadLine
        Loop
finseccions2:
        camaras7ns.Close()

        'SIGUIENTES DE AJUSTES 3 y SPEED
        Linea = camaras2s.ReadLine
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[camera" & variable & "]", CompareMethod.Binary)
            If Posicion <> 0 Then GoTo enseccions3
            Linea = camaras2s.ReadLine
        Loop
enseccions3:
        Linea = camaras2s.ReadLine
        Do While Not Linea Is Nothing
            Posicion2 = InStr(Linea, "[", CompareMethod.Binary)
            If Posicion2 <> 0 Then GoTo finseccions3
            prefijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If prefijo = ";" Then GoTo siguientelinea1s3
            ' "minzoom="
            Posicion = InStr(Linea, "minzoom=", CompareMethod.Binary)
            ' Only lines with "minzoom=" match, so minzoom2d= lines in the same section are
            ' ignored here.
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
            Linea = camaras2s.ReadLine
        Loop
finseccions3:
        camaras2s.Close()

        Linea = camaras8s.ReadLine
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[camera" & variable & "]", CompareMethod.Binary)
            If Posicion <> 0 Then GoTo enseccions4
            Linea = camaras8s.ReadLine
        Loop
enseccions4:
        Linea = camaras8s.ReadLine
        Do While Not Linea Is Nothing
            Posicion2 = InStr(Linea, "[", CompareMethod.Binary)
            If Posicion2 <> 0 Then GoTo finseccions4
            prefijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If prefijo = ";" Then GoTo siguientelinea1s4
            'maxzoom=;
            Posicion = InStr(Linea, "maxzoom=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "maxzoom=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    ' 9 is the length of maxzoom=" and 8 below is the unquoted length.
                    Linea = Mid(Linea, InStrRev(Linea, "maxzoom=""") + 9)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "maxzoom=") + 8)
                End If
                ComboBox6.Text = Linea
                CheckBox6.Checked = True
            End If
siguientelinea1s4:
            Linea = camaras8s.ReadLine
        Loop
finseccions4:
        camaras8s.Close()

        Linea = camaras8ns.ReadLine
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[camera" & variable & "]", CompareMethod.Binary)
            If Posicion <> 0 Then GoTo enseccions5
            Linea = camaras8ns.ReadLine
        Loop
enseccions5:
        Linea = camaras8ns.ReadLine
        Do While Not Linea Is Nothing
            Posicion2 = InStr(Linea, "[", CompareMethod.Binary)
            If Posicion2 <> 0 Then GoTo finseccions5
            prefijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If prefijo = ";" Then GoTo siguientelinea1s5
            'minangle=      
            Posicion = InStr(Linea, "minangle=", CompareMethod.Binary)
            ' minangle= is read only from the selected camera's section, so equal keys in other
            ' sections never reach ComboBox7.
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
            Linea = camaras8ns.ReadLine
        Loop
finseccions5:
        camaras8ns.Close()

        Linea = camaras11v.ReadLine
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[camera" & variable & "]", CompareMethod.Binary)
            If Posicion <> 0 Then GoTo enseccions6
            Linea = camaras11v.ReadLine
        Loop
enseccions6:
        Linea = camaras11v.ReadLine
        Do While Not Linea Is Nothing
            Posicion2 = InStr(Linea, "[", CompareMethod.Binary)
            If Posicion2 <> 0 Then GoTo finseccions6
            prefijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If prefijo = ";" Then GoTo siguientelinea1s6
            'maxangle=  
            Posicion = InStr(Linea, "maxangle=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "maxangle=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    ' 10 is the length of maxangle=" so maxangle="80" yields 80.
                    Linea = Mid(Linea, InStrRev(Linea, "maxangle=""") + 10)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "maxangle=") + 9)
                End If
                ComboBox8.Text = Linea
                CheckBox8.Checked = True
            End If
siguientelinea1s6:
            Linea = camaras11v.ReadLine
        Loop
finseccions6:
        camaras11v.Close()

        ' camaras12vv serves defaultzoom3d and camaras12v serves overview_angle. Each reader is
        ' consumed by exactly one pass.
        Linea = camaras12vv.ReadLine
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[camera" & variable & "]", CompareMethod.Binary)
            If Posicion <> 0 Then GoTo enseccions7
            Linea = camaras12vv.ReadLine
        Loop
enseccions7:
        Linea = camaras12vv.ReadLine
        Do While Not Linea Is Nothing
            Posicion2 = InStr(Linea, "[", CompareMethod.Binary)
            If Posicion2 <> 0 Then GoTo finseccions7
            prefijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If prefijo = ";" Then GoTo siguientelinea1s7
            'defaultzoom3d= 
            Posicion = InStr(Linea, "defaultzoom3d=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "defaultzoom3d=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    ' 15 is the length of defaultzoom3d=" as in the temp-file pass.
                    Linea = Mid(Linea, InStrRev(Linea, "defaultzoom3d=""") + 15)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "defaultzoom3d=") + 14)
                End If
                ComboBox9.Text = Linea
                CheckBox9.Checked = True
            End If
siguientelinea1s7:
            Linea = camaras12vv.ReadLine
        Loop
finseccions7:
        camaras12vv.Close()

        '********************************************************************************************************
        Linea = camaras2v.ReadLine
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[camera" & variable & "]", CompareMethod.Binary)
            If Posicion <> 0 Then GoTo enseccions8
            Linea = camaras2v.ReadLine
        Loop
enseccions8:
        Linea = camaras2v.ReadLine
        Do While Not Linea Is Nothing
            Posicion2 = InStr(Linea, "[", CompareMethod.Binary)
            If Posicion2 <> 0 Then GoTo finseccions8
            prefijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If prefijo = ";" Then GoTo siguientelinea1s8
            ' defaultangle=  
            Posicion = InStr(Linea, "defaultangle=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "defaultangle=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    ' 14 is the length of defaultangle=" and 13 below is the unquoted length.
                    Linea = Mid(Linea, InStrRev(Linea, "defaultangle=""") + 14)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "defaultangle=") + 13)
                End If
                ComboBox10.Text = Linea
                CheckBox10.Checked = True
            End If
siguientelinea1s8:
            Linea = camaras2v.ReadLine
        Loop
finseccions8:
        camaras2v.Close()

        Linea = camaras4v.ReadLine
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[camera" & variable & "]", CompareMethod.Binary)
            If Posicion <> 0 Then GoTo enseccions9
            Linea = camaras4v.ReadLine
        Loop
enseccions9:
        Linea = camaras4v.ReadLine
        Do While Not Linea Is Nothing
            Posicion2 = InStr(Linea, "[", CompareMethod.Binary)
            If Posicion2 <> 0 Then GoTo finseccions9
            prefijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If prefijo = ";" Then GoTo siguientelinea1s9
            ' angleoffset=    
            Posicion = InStr(Linea, "angleoffset=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "angleoffset=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    ' 13 is the length of angleoffset=" so angleoffset="-5" yields -5.
                    Linea = Mid(Linea, InStrRev(Linea, "angleoffset=""") + 13)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "angleoffset=") + 12)
                End If
                ComboBox11.Text = Linea
                CheckBox11.Checked = True
            End If
siguientelinea1s9:
            Linea = camaras4v.ReadLine
        Loop
finseccions9:
        camaras4v.Close()

        '*****************************************************************************************
        Linea = camaras13nv.ReadLine
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[camera" & variable & "]", CompareMethod.Binary)
            If Posicion <> 0 Then GoTo enseccions10
            Linea = camaras13nv.ReadLine
        Loop
enseccions10:
        Linea = camaras13nv.ReadLine
        Do While Not Linea Is Nothing
            Posicion2 = InStr(Linea, "[", CompareMethod.Binary)
            If Posicion2 <> 0 Then GoTo finseccions10
            prefijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If prefijo = ";" Then GoTo siguientelinea1s10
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
                ' Exactly "1" or "0" is required. An unquoted value followed by spaces or a
                ' comment sets neither box.
                If Linea = "1" Then CheckBox12.Checked = True
                If Linea = "0" Then CheckBox12n.Checked = True
            End If
siguientelinea1s10:
            Linea = camaras13nv.ReadLine
        Loop
finseccions10:
        camaras13nv.Close()

        Linea = camaras6v.ReadLine
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[camera" & variable & "]", CompareMethod.Binary)
            If Posicion <> 0 Then GoTo enseccions11
            Linea = camaras6v.ReadLine
        Loop
enseccions11:
        Linea = camaras6v.ReadLine
        Do While Not Linea Is Nothing
            Posicion2 = InStr(Linea, "[", CompareMethod.Binary)
            If Posicion2 <> 0 Then GoTo finseccions11
            prefijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If prefijo = ";" Then GoTo siguientelinea1s11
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
                ' CheckBox13 and CheckBox13n are only ever set true here, never cleared.
                If Linea = "1" Then CheckBox13.Checked = True
                If Linea = "0" Then CheckBox13n.Checked = True
            End If
siguientelinea1s11:
            Linea = camaras6v.ReadLine
        Loop
finseccions11:
        camaras6v.Close()

        '***************************************************************************************************************
        Linea = camaras13v.ReadLine
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[camera" & variable & "]", CompareMethod.Binary)
            If Posicion <> 0 Then GoTo enseccions12
            Linea = camaras13v.ReadLine
        Loop
enseccions12:
        Linea = camaras13v.ReadLine
        Do While Not Linea Is Nothing
            Posicion2 = InStr(Linea, "[", CompareMethod.Binary)
            If Posicion2 <> 0 Then GoTo finseccions12
            prefijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If prefijo = ";" Then GoTo siguientelinea1s12
            ' overview_enabled=     
            Posicion = InStr(Linea, "overview_enabled=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "overview_enabled=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    ' 18 is the length of overview_enabled=" matching the temp-file pass.
                    Linea = Mid(Linea, InStrRev(Linea, "overview_enabled=""") + 18)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "overview_enabled=") + 17)
                End If
                If Linea = "1" Then CheckBox14.Checked = True
                If Linea = "0" Then CheckBox14n.Checked = True
            End If
siguientelinea1s12:
            Linea = camaras13v.ReadLine
        Loop
finseccions12:
        camaras13v.Close()

        Linea = camaras9v.ReadLine
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[camera" & variable & "]", CompareMethod.Binary)
            If Posicion <> 0 Then GoTo enseccions13
            Linea = camaras9v.ReadLine
        Loop
enseccions13:
        Linea = camaras9v.ReadLine
        Do While Not Linea Is Nothing
            Posicion2 = InStr(Linea, "[", CompareMethod.Binary)
            If Posicion2 <> 0 Then GoTo finseccions13
            prefijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If prefijo = ";" Then GoTo siguientelinea1s13
            'overview_distance=
            Posicion = InStr(Linea, "overview_distance=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "overview_distance=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    ' 19 is the length of overview_distance=" and 18 below is the unquoted length.
                    Linea = Mid(Linea, InStrRev(Linea, "overview_distance=""") + 19)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "overview_distance=") + 18)
                End If
                ComboBox15.Text = Linea
                CheckBox15.Checked = True
            End If
siguientelinea1s13:
            Linea = camaras9v.ReadLine
        Loop
finseccions13:
        camaras9v.Close()

        Linea = camaras11vv.ReadLine
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[camera" & variable & "]", CompareMethod.Binary)
            If Posicion <> 0 Then GoTo enseccions14
            Linea = camaras11vv.ReadLine
        Loop
enseccions14:
        Linea = camaras11vv.ReadLine
        Do While Not Linea Is Nothing
            Posicion2 = InStr(Linea, "[", CompareMethod.Binary)
            If Posicion2 <> 0 Then GoTo finseccions14
            prefijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If prefijo = ";" Then GoTo siguientelinea1s14
            ' overview_zoom3d=   
            Posicion = InStr(Linea, "overview_zoom3d=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "overview_zoom3d=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    ' 17 is the length of overview_zoom3d=" so overview_zoom3d="9" yields 9.
                    Linea = Mid(Linea, InStrRev(Linea, "overview_zoom3d=""") + 17)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "overview_zoom3d=") + 16)
                End If
                ComboBox16.Text = Linea
                CheckBox16.Checked = True
            End If
siguientelinea1s14:
            Linea = camaras11vv.ReadLine
        Loop
finseccions14:
        camaras11vv.Close()

        Linea = camaras12v.ReadLine
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[camera" & variable & "]", CompareMethod.Binary)
            If Posicion <> 0 Then GoTo enseccions15
            Linea = camaras12v.ReadLine
        Loop
enseccions15:
        Linea = camaras12v.ReadLine
        Do While Not Linea Is Nothing
            Posicion2 = InStr(Linea, "[", CompareMethod.Binary)
            If Posicion2 <> 0 Then GoTo finseccions15
            prefijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If prefijo = ";" Then GoTo siguientelinea1s15
            ' overview_angle=  
            Posicion = InStr(Linea, "overview_angle=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "overview_angle=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    ' 16 is the length of overview_angle=" and 15 below is the unquoted length.
                    Linea = Mid(Linea, InStrRev(Linea, "overview_angle=""") + 16)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "overview_angle=") + 15)
                End If
                ComboBox17.Text = Linea
                CheckBox17.Checked = True
            End If
siguientelinea1s15:
            Linea = camaras12v.ReadLine
        Loop
finseccions15:
        camaras12v.Close()

' Every path through this method reaches this label, from the temp branch by jump and from the
' rusystxt branch by falling through.
systxt:
        ' rutrabajo2 takes priority over rusystxt for the intersection section. With neither
        ' present, this section is skipped and the roundabout section is still tried.
        If System.IO.File.Exists(rutrabajo2) Then
            ruta = rutrabajo2
        ElseIf System.IO.File.Exists(rusystxt) Then
            ruta = rusystxt
        Else : GoTo systxt2
        End If
        ' A single reader is enough here because only one key is read from this section.
        Dim systxt2 As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Linea = systxt2.ReadLine
        Do While Not Linea Is Nothing
            ' Header match is a case-sensitive substring test, so "[camera.intersection_zoom]"
            ' must appear exactly.
            Posicion = InStr(Linea, "[camera.intersection_zoom]", CompareMethod.Binary)
            If Posicion <> 0 Then GoTo enseccions16
            Linea = systxt2.ReadLine
        Loop
enseccions16:
        Linea = systxt2.ReadLine
        Do While Not Linea Is Nothing
            Posicion2 = InStr(Linea, "[", CompareMethod.Binary)
            If Posicion2 <> 0 Then GoTo finseccions16
            prefijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            If prefijo = ";" Then GoTo siguientelinea1s16
            'enabled=
            Posicion = InStr(Linea, "enabled=", CompareMethod.Binary)
            ' "enabled=" is a substring test, so a line such as overview_enabled= inside this
            ' section would also match.
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "enabled=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    ' 9 is the length of enabled=" so enabled="1" reduces to 1.
                    Linea = Mid(Linea, InStrRev(Linea, "enabled=""") + 9)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "enabled=") + 8)
                End If
                ' Exactly "1" checks CheckBox18 and exactly "0" checks CheckBox18n. Any other
                ' value checks neither box but still ends the pass.
                If Linea = "1" Then CheckBox18.Checked = True
                If Linea = "0" Then CheckBox18n.Checked = True
                ' Unlike the camera passes, the first matching line ends the section, so the first
                ' enabled= wins, not the last.
                GoTo finseccions16
            End If
siguientelinea1s16:
            Linea = systxt2.ReadLine
        Loop
finseccions16:
        ' Reached either by the jump after a match, by a line with "[", or at end of file.
        systxt2.Close()

systxt2:

        ' rutrabajo3 takes priority over rusystxt for the roundabout section. With neither present
        ' the method returns here, and everything read before stays applied.
        If System.IO.File.Exists(rutrabajo3) Then
            ruta = rutrabajo3
        ElseIf System.IO.File.Exists(rusystxt) Then
            ruta = rusystxt
        Else : Exit Sub
        End If
        ' The reader is opened only after one of the two paths is confirmed to exist.
        Dim systxt3 As System.IO.StreamReader = New System.IO.StreamReader(ruta)
        Linea = systxt3.ReadLine
        Do While Not Linea Is Nothing
            ' If "[camera.roundabout]" never appears, the loop below starts at end of stream and
            ' does nothing.
            Posicion = InStr(Linea, "[camera.roundabout]", CompareMethod.Binary)
            If Posicion <> 0 Then GoTo enseccionrotonda
            Linea = systxt3.ReadLine
        Loop
enseccionrotonda:
        Linea = systxt3.ReadLine
        Do While Not Linea Is Nothing
            Posicion2 = InStr(Linea, "[", CompareMethod.Binary)
            If Posicion2 <> 0 Then GoTo finseccionrotonda
            prefijo = Mid(Linea, 1, InStrRev(Linea, ";"))
            ' Commented-out lines are skipped with the same first-character ";" rule used by every
            ' pass above.
            If prefijo = ";" Then GoTo siguientelinea1
            'enabled=
            Posicion = InStr(Linea, "enabled=", CompareMethod.Binary)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "enabled=""", CompareMethod.Binary)
                If Posicion1 <> 0 Then
                    ' 9 is the length of enabled=" exactly as in the intersection section.
                    Linea = Mid(Linea, InStrRev(Linea, "enabled=""") + 9)
                    If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "enabled=") + 8)
                End If
                ' Exactly "1" checks CheckBox19 and exactly "0" checks CheckBox19n.
                If Linea = "1" Then CheckBox19.Checked = True
                If Linea = "0" Then CheckBox19n.Checked = True
                ' As with the intersection section, the first enabled= line in the section decides
                ' the result.
                GoTo finseccionrotonda
            End If
siguientelinea1:
            Linea = systxt3.ReadLine
        Loop
finseccionrotonda:
        ' Closing here releases the last reader this method opens.
        systxt3.Close()

    End Sub
End Class
