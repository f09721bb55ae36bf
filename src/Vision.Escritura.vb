' Writes camera settings as INI-style files: one per camera under a sysconfigurator folder in the
' temp path, plus single-section files at the paths in rutrabajo2 and rutrabajo3. Values come
' either from the form's checkbox and combo pairs through funcionescritura, or from a fixed
' preset: funcionescritura2 for CheckBox0 and funcionescritura1 for CheckBox0n. CheckedChanged
' handlers keep each yes/no checkbox pair exclusive, so a key is written at most once. Button2
' runs the matching writer, deletes each known output file whose second line is empty or missing,
' then closes the form.
Partial Public Class Vision
    Inherits System.Windows.Forms.Form

#Region "FUNCION ESCRITURA"

    ''' <summary>
    ''' Builds the camera file for the camera numbered by variable from the form controls, then
    ''' rewrites the intersection-zoom and roundabout files. Only checked settings produce lines, so
    ''' a file can end up with just its header; Button2_Click relies on that to delete files that
    ''' carry no setting.
    ''' </summary>
    Private Sub funcionescritura()
        'ESTADO PÁG2
        Dim ficherotem1 As String = System.IO.Path.GetTempPath & "sysconfigurator\" & "camera" & variable & ".tmp"
        ' The path joins the temp folder, sysconfigurator and variable, so a variable of 2 gives
        ' ...\sysconfigurator\camera2.tmp. The folder is not created here, so it must already
        ' exist or the StreamWriter constructor throws. Any earlier copy is removed so the file
        ' holds only what this call writes.
        If System.IO.File.Exists(ficherotem1) Then
            My.Computer.FileSystem.DeleteFile(ficherotem1)
        End If
        ' Passing False opens the file for overwrite. This writer stays open until the end of the
        ' method, together with the two writers opened below.
        Dim escribir As New System.IO.StreamWriter(ficherotem1, False)
        ' The section header is written unconditionally. With no box checked the file has one
        ' line, its second ReadLine in Button2_Click returns Nothing, and the file is deleted
        ' there.
        escribir.WriteLine("[camera" & variable & "]")
        escribir.Flush()

        ' Each checked box adds key="combo text", with the text copied unchanged between quotes
        ' and not checked for being a number. For example, CheckBox1 checked with ComboBox1
        ' showing 500 writes maxdistance="500". An unchecked box leaves its key out entirely
        ' rather than writing a default.
        If CheckBox1.Checked Then
            escribir.WriteLine("maxdistance=""" & ComboBox1.Text & """")
            escribir.Flush()
        End If
        If CheckBox2.Checked Then
            escribir.WriteLine("minzoom2d=""" & ComboBox2.Text & """")
            escribir.Flush()
        End If
        If CheckBox3.Checked Then
            escribir.WriteLine("maxzoom2d=""" & ComboBox3.Text & """")
            escribir.Flush()
        End If
        If CheckBox4.Checked Then
            escribir.WriteLine("defaultzoom2d=""" & ComboBox4.Text & """")
            escribir.Flush()
        End If
        If CheckBox5.Checked Then
            escribir.WriteLine("minzoom=""" & ComboBox5.Text & """")
            escribir.Flush()
        End If
        If CheckBox6.Checked Then
            escribir.WriteLine("maxzoom=""" & ComboBox6.Text & """")
            escribir.Flush()
        End If
        If CheckBox7.Checked Then
            escribir.WriteLine("minangle=""" & ComboBox7.Text & """")
            escribir.Flush()
        End If
        If CheckBox8.Checked Then
            escribir.WriteLine("maxangle=""" & ComboBox8.Text & """")
            escribir.Flush()
        End If
        If CheckBox9.Checked Then
            escribir.WriteLine("defaultzoom3d=""" & ComboBox9.Text & """")
            escribir.Flush()
        End If
        If CheckBox10.Checked Then
            escribir.WriteLine("defaultangle=""" & ComboBox10.Text & """")
            escribir.Flush()
        End If
        If CheckBox11.Checked Then
            escribir.WriteLine("angleoffset=""" & ComboBox11.Text & """")
            escribir.Flush()
        End If
        ' Yes/no keys use a checkbox pair instead of a combo: CheckBox12 writes 1 and CheckBox12n
        ' writes 0. The CheckedChanged handlers keep at most one of the pair checked, so the key
        ' appears once or, when both are clear, not at all.
        If CheckBox12.Checked Then
            escribir.WriteLine("speedzoom=""1""")
            escribir.Flush()
        End If
        If CheckBox12n.Checked Then
            escribir.WriteLine("speedzoom=""0""")
            escribir.Flush()
        End If
        If CheckBox13.Checked Then
            escribir.WriteLine("speedangle=""1""")
            escribir.Flush()
        End If
        If CheckBox13n.Checked Then
            escribir.WriteLine("speedangle=""0""")
            escribir.Flush()
        End If
        ' overview_enabled follows the same pair rule with CheckBox14 and CheckBox14n.
        If CheckBox14.Checked Then
            escribir.WriteLine("overview_enabled=""1""")
            escribir.Flush()
        End If
        If CheckBox14n.Checked Then
            escribir.WriteLine("overview_enabled=""0""")
            escribir.Flush()
        End If
        ' The three overview values go back to the combo pattern, reading ComboBox15 to
        ' ComboBox17.
        If CheckBox15.Checked Then
            escribir.WriteLine("overview_distance=""" & ComboBox15.Text & """")
            escribir.Flush()
        End If
        If CheckBox16.Checked Then
            escribir.WriteLine("overview_zoom3d=""" & ComboBox16.Text & """")
            escribir.Flush()
        End If
        If CheckBox17.Checked Then
            escribir.WriteLine("overview_angle=""" & ComboBox17.Text & """")
            escribir.Flush()
        End If

        'ESTADO PÁG3 VALOR 1
        If System.IO.File.Exists(rutrabajo2) Then
            ' The intersection-zoom file at rutrabajo2 is recreated on every call, even when
            ' neither CheckBox18 nor CheckBox18n is checked. In that case it stays empty and
            ' Button2_Click deletes it.
            My.Computer.FileSystem.DeleteFile(rutrabajo2)
        End If
        Dim escribir1 As New System.IO.StreamWriter(rutrabajo2, False)
        ' ElseIf gives CheckBox18 precedence if both were checked, though its handlers do not
        ' allow that. Header and enabled line are written together, so the file is either empty or
        ' two lines long.
        If CheckBox18.Checked = True Then
            escribir1.WriteLine("[camera.intersection_zoom]")
            escribir1.WriteLine("enabled=""1""")
            escribir1.Flush()
        ElseIf CheckBox18n.Checked = True Then
            escribir1.WriteLine("[camera.intersection_zoom]")
            escribir1.WriteLine("enabled=""0""")
            escribir1.Flush()
        End If

        'ESTADO PÁG3 VALOR 2
        If System.IO.File.Exists(rutrabajo3) Then
            ' The roundabout file at rutrabajo3 follows the same rule, driven by CheckBox19 and
            ' CheckBox19n.
            My.Computer.FileSystem.DeleteFile(rutrabajo3)
        End If
        Dim escribir2 As New System.IO.StreamWriter(rutrabajo3, False)
        If CheckBox19.Checked = True Then
            escribir2.WriteLine("[camera.roundabout]")
            escribir2.WriteLine("enabled=""1""")
            escribir2.Flush()
        ElseIf CheckBox19n.Checked = True Then
            escribir2.WriteLine("[camera.roundabout]")
            escribir2.WriteLine("enabled=""0""")
            escribir2.Flush()
        End If
        ' Close flushes and releases each file. Button2_Click opens rutrabajo2, rutrabajo3 and the
        ' camera files for reading right after this method returns, so they must be closed by
        ' then.
        escribir.Close()
        escribir2.Close()
        escribir1.Close()
    End Sub
#End Region

    ''' <summary>
    ''' Resets the page-two controls: clears every setting checkbox, including the yes/no pairs, and
    ''' puts default numbers in the combos. The integer literals are converted to strings on
    ''' assignment, so ComboBox1 shows 500. Clearing a box does not disturb its partner, because the
    ''' pair handlers act only when a box becomes checked. CheckBox0, CheckBox0n and the CheckBox18
    ''' and CheckBox19 pairs are left as they are.
    ''' </summary>
    Private Sub funcioninicial()
        CheckBox1.Checked = False
        CheckBox2.Checked = False
        CheckBox3.Checked = False
        CheckBox4.Checked = False
        CheckBox5.Checked = False
        CheckBox6.Checked = False
        CheckBox7.Checked = False
        CheckBox8.Checked = False
        CheckBox9.Checked = False
        CheckBox10.Checked = False
        CheckBox11.Checked = False
        CheckBox12.Checked = False
        CheckBox13.Checked = False
        CheckBox14.Checked = False
        CheckBox12n.Checked = False
        CheckBox13n.Checked = False
        CheckBox14n.Checked = False
        CheckBox15.Checked = False
        CheckBox16.Checked = False
        CheckBox17.Checked = False
        ComboBox1.Text = 500
        ComboBox2.Text = 50
        ComboBox3.Text = 200
        ComboBox4.Text = 300
        ' Defaults of 25 and 60 for minzoom and maxzoom are the same values that funcionescritura1
        ' writes for camera1.
        ComboBox5.Text = 25
        ComboBox6.Text = 60
        ComboBox7.Text = 70
        ComboBox8.Text = 82
        ComboBox9.Text = 45
        ComboBox10.Text = 80
        ComboBox11.Text = 65
        ComboBox15.Text = 500
        ComboBox16.Text = 50
        ComboBox17.Text = 80
    End Sub

    ''' <summary>
    ''' Checking CheckBox12 clears CheckBox12n. That assignment raises CheckBox12n's CheckedChanged,
    ''' which does nothing because the box is now unchecked, so the two handlers never loop.
    ''' Unchecking does not check the partner, so both boxes may be clear, and then the key is
    ''' omitted.
    ''' </summary>
    Private Sub CheckBox12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox12.CheckedChanged
        If CheckBox12.Checked = True Then
            CheckBox12n.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the handler above: checking the 0 box clears the 1 box.
    ''' </summary>
    Private Sub CheckBox12n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox12n.CheckedChanged
        If CheckBox12n.Checked = True Then
            CheckBox12.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Same exclusive pairing for the speedangle boxes.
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
    ''' Same exclusive pairing for the overview_enabled boxes.
    ''' </summary>
    Private Sub CheckBox14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox14.CheckedChanged
        If CheckBox14.Checked = True Then
            CheckBox14n.Checked = False
        End If
    End Sub

    Private Sub CheckBox14n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox14n.CheckedChanged
        If CheckBox14n.Checked = True Then
            CheckBox14.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Saves and closes: writes the files for the selected source, prunes any output file left
    ''' without settings, then closes the form. The writers must finish first because the pruning
    ''' reads what they produced.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The CheckBox0 handlers keep CheckBox0 and CheckBox0n exclusive, so exactly one of these
        ' three branches runs: form values when neither preset is chosen, otherwise the matching
        ' preset.
        If Not (CheckBox0.Checked) AndAlso Not (CheckBox0n.Checked) Then
            funcionescritura()
        End If

        ' The preset was already written when the box was checked. Writing it again here replaces
        ' whatever those files received since then.
        If CheckBox0.Checked Then
            funcionescritura2()
        End If

        If CheckBox0n.Checked Then
            funcionescritura1()
        End If

        ' Reused for every camera file path checked below.
        Dim rutarchivo As String

        ' Pruning rule: read two lines and delete the file when the second is empty. At end of
        ' file ReadLine returns Nothing, and VB's = treats Nothing as equal to "", so an empty
        ' file and a header-only file both qualify. For example, with neither CheckBox18 nor
        ' CheckBox18n checked, rutrabajo2 is empty, both reads return Nothing, and the file is
        ' removed. Linea is a class field; only its value after the second read matters.
        If System.IO.File.Exists(rutrabajo2) Then
            Dim lector As New System.IO.StreamReader(rutrabajo2)
            Linea = lector.ReadLine()
            Linea = lector.ReadLine()
            lector.Close()
            ' The reader is already closed, so the delete does not hit an open handle. A file
            ' whose second line is literally blank is deleted too, even if later lines hold
            ' settings.
            If Linea = "" Then
                If System.IO.File.Exists(rutrabajo2) Then
                    My.Computer.FileSystem.DeleteFile(rutrabajo2)
                End If
            End If
        End If

        ' Same test for the roundabout file at rutrabajo3.
        If System.IO.File.Exists(rutrabajo3) Then
            Dim lector1 As New System.IO.StreamReader(rutrabajo3)
            Linea = lector1.ReadLine()
            Linea = lector1.ReadLine()
            lector1.Close()
            If Linea = "" Then
                If System.IO.File.Exists(rutrabajo3) Then
                    My.Computer.FileSystem.DeleteFile(rutrabajo3)
                End If
            End If
        End If

        'ESTADO PÁG2
        rutarchivo = System.IO.Path.GetTempPath() & "sysconfigurator\" & "camera1.tmp"
        ' Same test for camera1.tmp. Preset files always have a setting as their second line, so
        ' they survive. A form-written file survives only when at least one box was checked.
        If System.IO.File.Exists(rutarchivo) Then
            Dim lector As New System.IO.StreamReader(rutarchivo)
            Linea = lector.ReadLine()
            Linea = lector.ReadLine()
            lector.Close()
            If Linea = "" Then
                If System.IO.File.Exists(rutarchivo) Then
                    My.Computer.FileSystem.DeleteFile(rutarchivo)
                End If
            End If
        End If

        'ESTADO PÁG2 VALOR 2
        rutarchivo = System.IO.Path.GetTempPath() & "sysconfigurator\" & "camera2.tmp"

        ' Same test for camera2.tmp.
        If System.IO.File.Exists(rutarchivo) Then
            Dim lector1 As New System.IO.StreamReader(rutarchivo)
            Linea = lector1.ReadLine()
            Linea = lector1.ReadLine()
            lector1.Close()
            If Linea = "" Then
                If System.IO.File.Exists(rutarchivo) Then
                    My.Computer.FileSystem.DeleteFile(rutarchivo)
                End If
            End If
        End If

        'ESTADO PÁG2 VALOR 3
        rutarchivo = System.IO.Path.GetTempPath() & "sysconfigurator\" & "camera3.tmp"

        ' Same test for camera3.tmp.
        If System.IO.File.Exists(rutarchivo) Then
            Dim lector2 As New System.IO.StreamReader(rutarchivo)
            Linea = lector2.ReadLine()
            Linea = lector2.ReadLine()
            lector2.Close()
            If Linea = "" Then
                If System.IO.File.Exists(rutarchivo) Then
                    My.Computer.FileSystem.DeleteFile(rutarchivo)
                End If
            End If
        End If

        ' Same test for camera11.tmp, which both presets write with the full settings list.
        rutarchivo = System.IO.Path.GetTempPath() & "sysconfigurator\" & "camera11.tmp"
        If System.IO.File.Exists(rutarchivo) Then
            Dim lector As New System.IO.StreamReader(rutarchivo)
            Linea = lector.ReadLine()
            Linea = lector.ReadLine()
            lector.Close()
            If Linea = "" Then
                If System.IO.File.Exists(rutarchivo) Then
                    My.Computer.FileSystem.DeleteFile(rutarchivo)
                End If
            End If
        End If

        'ESTADO PÁG2 VALOR 2
        rutarchivo = System.IO.Path.GetTempPath() & "sysconfigurator\" & "camera21.tmp"

        ' Same test for camera21.tmp.
        If System.IO.File.Exists(rutarchivo) Then
            Dim lector1 As New System.IO.StreamReader(rutarchivo)
            Linea = lector1.ReadLine()
            Linea = lector1.ReadLine()
            lector1.Close()
            If Linea = "" Then
                If System.IO.File.Exists(rutarchivo) Then
                    My.Computer.FileSystem.DeleteFile(rutarchivo)
                End If
            End If
        End If

        'ESTADO PÁG2 VALOR 3
        rutarchivo = System.IO.Path.GetTempPath() & "sysconfigurator\" & "camera31.tmp"

        ' camera31.tmp is the last one checked. A form-written file named for any other value of
        ' variable is not examined and stays as written.
        If System.IO.File.Exists(rutarchivo) Then
            Dim lector2 As New System.IO.StreamReader(rutarchivo)
            Linea = lector2.ReadLine()
            Linea = lector2.ReadLine()
            lector2.Close()
            If Linea = "" Then
                If System.IO.File.Exists(rutarchivo) Then
                    My.Computer.FileSystem.DeleteFile(rutarchivo)
                End If
            End If
        End If

        ' The form closes only after every write and delete above has completed.
        Me.Close()
    End Sub

    ''' <summary>
    ''' First preset, run for CheckBox0. It writes six complete camera files, a plain and a
    ''' 1-suffixed variant for cameras 1, 2 and 3, each with all seventeen keys in the same order as
    ''' funcionescritura. It then switches intersection zoom and roundabout off. File names are
    ''' fixed and do not depend on variable.
    ''' </summary>
    Private Sub funcionescritura2()
        Dim ficherotem1 As String = System.IO.Path.GetTempPath & "sysconfigurator\" & "camera1.tmp"
        If System.IO.File.Exists(ficherotem1) Then
            My.Computer.FileSystem.DeleteFile(ficherotem1)
        End If
        Dim escribir As New System.IO.StreamWriter(ficherotem1, False)
        'ESTADO PÁG2 VALOR 1
        escribir.WriteLine("[camera1]")
        ' Camera 1 values: minzoom 15 and maxzoom 30, and overview on with zoom3d 30. The
        ' remaining numbers equal the combo defaults set in funcioninicial.
        escribir.WriteLine("maxdistance=""500""")
        escribir.WriteLine("minzoom2d=""50""")
        escribir.WriteLine("maxzoom2d=""200""")
        escribir.WriteLine("defaultzoom2d=""300""")
        escribir.WriteLine("minzoom=""15""")
        escribir.WriteLine("maxzoom=""30""")
        escribir.WriteLine("minangle=""70""")
        escribir.WriteLine("maxangle=""82""")
        escribir.WriteLine("defaultzoom3d=""45""")
        escribir.WriteLine("defaultangle=""80""")
        escribir.WriteLine("angleoffset=""65""")
        escribir.WriteLine("speedzoom=""1""")
        escribir.WriteLine("speedangle=""1""")
        escribir.WriteLine("overview_enabled=""1""")
        escribir.WriteLine("overview_distance=""500""")
        escribir.WriteLine("overview_zoom3d=""30""")
        escribir.WriteLine("overview_angle=""80""")
        escribir.Flush()
        escribir.Close()

        ficherotem1 = System.IO.Path.GetTempPath & "sysconfigurator\" & "camera11.tmp"
        If System.IO.File.Exists(ficherotem1) Then
            My.Computer.FileSystem.DeleteFile(ficherotem1)
        End If
        Dim escribir01 As New System.IO.StreamWriter(ficherotem1, False)
        'ESTADO PÁG2 VALOR 1
        escribir01.WriteLine("[Camera11]")
        ' The 1-suffixed variant differs from its base file in four values: maxzoom2d 300 instead
        ' of 200, defaultzoom2d 400 instead of 300, defaultzoom3d 50 instead of 45, and
        ' angleoffset 43 instead of 65. The same four differences hold for camera21 and camera31.
        escribir01.WriteLine("maxdistance=""500""")
        escribir01.WriteLine("minzoom2d=""50""")
        escribir01.WriteLine("maxzoom2d=""300""")
        escribir01.WriteLine("defaultzoom2d=""400""")
        escribir01.WriteLine("minzoom=""15""")
        escribir01.WriteLine("maxzoom=""30""")
        escribir01.WriteLine("minangle=""70""")
        escribir01.WriteLine("maxangle=""82""")
        escribir01.WriteLine("defaultzoom3d=""50""")
        escribir01.WriteLine("defaultangle=""80""")
        escribir01.WriteLine("angleoffset=""43""")
        escribir01.WriteLine("speedzoom=""1""")
        escribir01.WriteLine("speedangle=""1""")
        escribir01.WriteLine("overview_enabled=""1""")
        escribir01.WriteLine("overview_distance=""500""")
        escribir01.WriteLine("overview_zoom3d=""30""")
        escribir01.WriteLine("overview_angle=""80""")
        escribir01.Flush()
        escribir01.Close()

        ficherotem1 = System.IO.Path.GetTempPath & "sysconfigurator\" & "camera2.tmp"
        If System.IO.File.Exists(ficherotem1) Then
            My.Computer.FileSystem.DeleteFile(ficherotem1)
        End If
        Dim escribir1 As New System.IO.StreamWriter(ficherotem1, False)
        'ESTADO PÁG2 VALOR 2
        escribir1.WriteLine("[Camera2]")
        ' Camera 2: minzoom 20 and maxzoom 35, and overview disabled with distance 300 and zoom3d
        ' 500.
        escribir1.WriteLine("maxdistance=""500""")
        escribir1.WriteLine("minzoom2d=""50""")
        escribir1.WriteLine("maxzoom2d=""200""")
        escribir1.WriteLine("defaultzoom2d=""300""")
        escribir1.WriteLine("minzoom=""20""")
        escribir1.WriteLine("maxzoom=""35""")
        escribir1.WriteLine("minangle=""70""")
        escribir1.WriteLine("maxangle=""82""")
        escribir1.WriteLine("defaultzoom3d=""45""")
        escribir1.WriteLine("defaultangle=""80""")
        escribir1.WriteLine("angleoffset=""65""")
        escribir1.WriteLine("speedzoom=""1""")
        escribir1.WriteLine("speedangle=""1""")
        escribir1.WriteLine("overview_enabled=""0""")
        escribir1.WriteLine("overview_distance=""300""")
        escribir1.WriteLine("overview_zoom3d=""500""")
        escribir1.WriteLine("overview_angle=""80""")
        escribir1.Flush()
        escribir1.Close()

        ficherotem1 = System.IO.Path.GetTempPath & "sysconfigurator\" & "camera21.tmp"
        If System.IO.File.Exists(ficherotem1) Then
            My.Computer.FileSystem.DeleteFile(ficherotem1)
        End If
        Dim escribir11 As New System.IO.StreamWriter(ficherotem1, False)
        'ESTADO PÁG2 VALOR 2
        escribir11.WriteLine("[Camera21]")
        escribir11.WriteLine("maxdistance=""500""")
        escribir11.WriteLine("minzoom2d=""50""")
        escribir11.WriteLine("maxzoom2d=""300""")
        escribir11.WriteLine("defaultzoom2d=""400""")
        escribir11.WriteLine("minzoom=""20""")
        escribir11.WriteLine("maxzoom=""35""")
        escribir11.WriteLine("minangle=""70""")
        escribir11.WriteLine("maxangle=""82""")
        escribir11.WriteLine("defaultzoom3d=""50""")
        escribir11.WriteLine("defaultangle=""80""")
        escribir11.WriteLine("angleoffset=""43""")
        escribir11.WriteLine("speedzoom=""1""")
        escribir11.WriteLine("speedangle=""1""")
        escribir11.WriteLine("overview_enabled=""0""")
        escribir11.WriteLine("overview_distance=""300""")
        escribir11.WriteLine("overview_zoom3d=""500""")
        escribir11.WriteLine("overview_angle=""80""")
        escribir11.Flush()
        escribir11.Close()

        ficherotem1 = System.IO.Path.GetTempPath & "sysconfigurator\" & "camera3.tmp"
        If System.IO.File.Exists(ficherotem1) Then
            My.Computer.FileSystem.DeleteFile(ficherotem1)
        End If
        Dim escribir2 As New System.IO.StreamWriter(ficherotem1, False)
        'ESTADO PÁG2 VALOR 3
        escribir2.WriteLine("[camera3]")
        ' Camera 3: minzoom 20 and maxzoom 40, and overview enabled with distance 3000 and zoom3d
        ' 800.
        escribir2.WriteLine("maxdistance=""500""")
        escribir2.WriteLine("minzoom2d=""50""")
        escribir2.WriteLine("maxzoom2d=""200""")
        escribir2.WriteLine("defaultzoom2d=""300""")
        escribir2.WriteLine("minzoom=""20""")
        escribir2.WriteLine("maxzoom=""40""")
        escribir2.WriteLine("minangle=""70""")
        escribir2.WriteLine("maxangle=""82""")
        escribir2.WriteLine("defaultzoom3d=""45""")
        escribir2.WriteLine("defaultangle=""80""")
        escribir2.WriteLine("angleoffset=""65""")
        escribir2.WriteLine("speedzoom=""1""")
        escribir2.WriteLine("speedangle=""1""")
        escribir2.WriteLine("overview_enabled=""1""")
        escribir2.WriteLine("overview_distance=""3000""")
        escribir2.WriteLine("overview_zoom3d=""800""")
        escribir2.WriteLine("overview_angle=""80""")
        escribir2.Flush()
        escribir2.Close()

        ficherotem1 = System.IO.Path.GetTempPath & "sysconfigurator\" & "camera31.tmp"
        If System.IO.File.Exists(ficherotem1) Then
            My.Computer.FileSystem.DeleteFile(ficherotem1)
        End If
        Dim escribir21 As New System.IO.StreamWriter(ficherotem1, False)
        'ESTADO PÁG2 VALOR 3
        escribir21.WriteLine("[camera31]")
        ' camera31 keeps camera3's numbers apart from the four variant values, and also writes
        ' overview_enabled as 0.
        escribir21.WriteLine("maxdistance=""500""")
        escribir21.WriteLine("minzoom2d=""50""")
        escribir21.WriteLine("maxzoom2d=""300""")
        escribir21.WriteLine("defaultzoom2d=""400""")
        escribir21.WriteLine("minzoom=""20""")
        escribir21.WriteLine("maxzoom=""40""")
        escribir21.WriteLine("minangle=""70""")
        escribir21.WriteLine("maxangle=""82""")
        escribir21.WriteLine("defaultzoom3d=""50""")
        escribir21.WriteLine("defaultangle=""80""")
        escribir21.WriteLine("angleoffset=""43""")
        escribir21.WriteLine("speedzoom=""1""")
        escribir21.WriteLine("speedangle=""1""")
        escribir21.WriteLine("overview_enabled=""0""")
        escribir21.WriteLine("overview_distance=""3000""")
        escribir21.WriteLine("overview_zoom3d=""800""")
        escribir21.WriteLine("overview_angle=""80""")
        escribir21.Flush()
        escribir21.Close()

        ' Both presets force intersection zoom and roundabout off, whatever the CheckBox18 and
        ' CheckBox19 pairs show. Each file therefore has two lines and survives pruning in
        ' Button2_Click.
        If System.IO.File.Exists(rutrabajo2) Then
            My.Computer.FileSystem.DeleteFile(rutrabajo2)
        End If
        Dim escribir4 As New System.IO.StreamWriter(rutrabajo2, False)
        escribir4.WriteLine("[camera.intersection_zoom]")
        escribir4.WriteLine("enabled=""0""")
        escribir4.Flush()
        escribir4.Close()

        If System.IO.File.Exists(rutrabajo3) Then
            My.Computer.FileSystem.DeleteFile(rutrabajo3)
        End If
        Dim escribir5 As New System.IO.StreamWriter(rutrabajo3, False)
        escribir5.WriteLine("[camera.roundabout]")
        escribir5.WriteLine("enabled=""0""")
        escribir5.Flush()
        escribir5.Close()

    End Sub

    ''' <summary>
    ''' Choosing the first preset clears CheckBox0n, writes the preset files at once, and then calls
    ''' Funcionlectura, so the files exist before that call. Clearing CheckBox0n this way fires its
    ''' handler, which does nothing because the box is unchecked. Unchecking CheckBox0 leaves the
    ''' written files in place.
    ''' </summary>
    Private Sub CheckBox0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox0.CheckedChanged
        If CheckBox0.Checked = True Then
            CheckBox0n.Checked = False
            funcionescritura2()
            Funcionlectura()
        End If
    End Sub

    ''' <summary>
    ''' Mirror for the second preset, using funcionescritura1.
    ''' </summary>
    Private Sub CheckBox0n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox0n.CheckedChanged
        If CheckBox0n.Checked = True Then
            CheckBox0.Checked = False
            funcionescritura1()
            Funcionlectura()
        End If
    End Sub

    ''' <summary>
    ''' Second preset, run for CheckBox0n. It writes the same six files and two off switches as
    ''' funcionescritura2, with wider 3D zoom ranges and some larger overview values.
    ''' </summary>
    Private Sub funcionescritura1()
        Dim ficherotem1 As String = System.IO.Path.GetTempPath & "sysconfigurator\" & "camera1.tmp"
        If System.IO.File.Exists(ficherotem1) Then
            My.Computer.FileSystem.DeleteFile(ficherotem1)
        End If
        Dim escribir As New System.IO.StreamWriter(ficherotem1, False)
        'ESTADO PÁG2 VALOR 1
        escribir.WriteLine("[camera1]")
        ' Camera 1: minzoom 25 and maxzoom 60, the same pair funcioninicial puts in the combos.
        escribir.WriteLine("maxdistance=""500""")
        escribir.WriteLine("minzoom2d=""50""")
        escribir.WriteLine("maxzoom2d=""200""")
        escribir.WriteLine("defaultzoom2d=""300""")
        escribir.WriteLine("minzoom=""25""")
        escribir.WriteLine("maxzoom=""60""")
        escribir.WriteLine("minangle=""70""")
        escribir.WriteLine("maxangle=""82""")
        escribir.WriteLine("defaultzoom3d=""45""")
        escribir.WriteLine("defaultangle=""80""")
        escribir.WriteLine("angleoffset=""65""")
        escribir.WriteLine("speedzoom=""1""")
        escribir.WriteLine("speedangle=""1""")
        escribir.WriteLine("overview_enabled=""1""")
        escribir.WriteLine("overview_distance=""500""")
        escribir.WriteLine("overview_zoom3d=""30""")
        escribir.WriteLine("overview_angle=""80""")
        escribir.Flush()
        escribir.Close()

        ficherotem1 = System.IO.Path.GetTempPath & "sysconfigurator\" & "camera11.tmp"
        If System.IO.File.Exists(ficherotem1) Then
            My.Computer.FileSystem.DeleteFile(ficherotem1)
        End If
        Dim escribir01 As New System.IO.StreamWriter(ficherotem1, False)
        'ESTADO PÁG2 VALOR 1
        escribir01.WriteLine("[Camera11]")
        ' camera11 applies the usual four variant values and also raises overview_zoom3d from 30
        ' to 50.
        escribir01.WriteLine("maxdistance=""500""")
        escribir01.WriteLine("minzoom2d=""50""")
        escribir01.WriteLine("maxzoom2d=""300""")
        escribir01.WriteLine("defaultzoom2d=""400""")
        escribir01.WriteLine("minzoom=""25""")
        escribir01.WriteLine("maxzoom=""60""")
        escribir01.WriteLine("minangle=""70""")
        escribir01.WriteLine("maxangle=""82""")
        escribir01.WriteLine("defaultzoom3d=""50""")
        escribir01.WriteLine("defaultangle=""80""")
        escribir01.WriteLine("angleoffset=""43""")
        escribir01.WriteLine("speedzoom=""1""")
        escribir01.WriteLine("speedangle=""1""")
        escribir01.WriteLine("overview_enabled=""1""")
        escribir01.WriteLine("overview_distance=""500""")
        escribir01.WriteLine("overview_zoom3d=""50""")
        escribir01.WriteLine("overview_angle=""80""")
        escribir01.Flush()
        escribir01.Close()

        ficherotem1 = System.IO.Path.GetTempPath & "sysconfigurator\" & "camera2.tmp"
        If System.IO.File.Exists(ficherotem1) Then
            My.Computer.FileSystem.DeleteFile(ficherotem1)
        End If
        Dim escribir1 As New System.IO.StreamWriter(ficherotem1, False)
        'ESTADO PÁG2 VALOR 2
        escribir1.WriteLine("[Camera2]")
        ' Camera 2: minzoom 30 and maxzoom 75. Overview stays disabled, but with distance 3000
        ' rather than the 300 of the first preset.
        escribir1.WriteLine("maxdistance=""500""")
        escribir1.WriteLine("minzoom2d=""50""")
        escribir1.WriteLine("maxzoom2d=""200""")
        escribir1.WriteLine("defaultzoom2d=""300""")
        escribir1.WriteLine("minzoom=""30""")
        escribir1.WriteLine("maxzoom=""75""")
        escribir1.WriteLine("minangle=""70""")
        escribir1.WriteLine("maxangle=""82""")
        escribir1.WriteLine("defaultzoom3d=""45""")
        escribir1.WriteLine("defaultangle=""80""")
        escribir1.WriteLine("angleoffset=""65""")
        escribir1.WriteLine("speedzoom=""1""")
        escribir1.WriteLine("speedangle=""1""")
        escribir1.WriteLine("overview_enabled=""0""")
        escribir1.WriteLine("overview_distance=""3000""")
        escribir1.WriteLine("overview_zoom3d=""500""")
        escribir1.WriteLine("overview_angle=""80""")
        escribir1.Flush()
        escribir1.Close()

        ficherotem1 = System.IO.Path.GetTempPath & "sysconfigurator\" & "camera21.tmp"
        If System.IO.File.Exists(ficherotem1) Then
            My.Computer.FileSystem.DeleteFile(ficherotem1)
        End If
        Dim escribir11 As New System.IO.StreamWriter(ficherotem1, False)
        'ESTADO PÁG2 VALOR 2
        escribir11.WriteLine("[Camera21]")
        escribir11.WriteLine("maxdistance=""500""")
        escribir11.WriteLine("minzoom2d=""50""")
        escribir11.WriteLine("maxzoom2d=""300""")
        escribir11.WriteLine("defaultzoom2d=""400""")
        escribir11.WriteLine("minzoom=""30""")
        escribir11.WriteLine("maxzoom=""75""")
        escribir11.WriteLine("minangle=""70""")
        escribir11.WriteLine("maxangle=""82""")
        escribir11.WriteLine("defaultzoom3d=""50""")
        escribir11.WriteLine("defaultangle=""80""")
        escribir11.WriteLine("angleoffset=""43""")
        escribir11.WriteLine("speedzoom=""1""")
        escribir11.WriteLine("speedangle=""1""")
        escribir11.WriteLine("overview_enabled=""0""")
        escribir11.WriteLine("overview_distance=""3000""")
        escribir11.WriteLine("overview_zoom3d=""500""")
        escribir11.WriteLine("overview_angle=""80""")
        escribir11.Flush()
        escribir11.Close()

        ficherotem1 = System.IO.Path.GetTempPath & "sysconfigurator\" & "camera3.tmp"
        If System.IO.File.Exists(ficherotem1) Then
            My.Computer.FileSystem.DeleteFile(ficherotem1)
        End If
        Dim escribir2 As New System.IO.StreamWriter(ficherotem1, False)
        'ESTADO PÁG2 VALOR 3
        escribir2.WriteLine("[camera3]")
        ' Camera 3: minzoom 40 and maxzoom 85, and overview enabled with distance 3000 and zoom3d
        ' 1000.
        escribir2.WriteLine("maxdistance=""500""")
        escribir2.WriteLine("minzoom2d=""50""")
        escribir2.WriteLine("maxzoom2d=""200""")
        escribir2.WriteLine("defaultzoom2d=""300""")
        escribir2.WriteLine("minzoom=""40""")
        escribir2.WriteLine("maxzoom=""85""")
        escribir2.WriteLine("minangle=""70""")
        escribir2.WriteLine("maxangle=""82""")
        escribir2.WriteLine("defaultzoom3d=""45""")
        escribir2.WriteLine("defaultangle=""80""")
        escribir2.WriteLine("angleoffset=""65""")
        escribir2.WriteLine("speedzoom=""1""")
        escribir2.WriteLine("speedangle=""1""")
        escribir2.WriteLine("overview_enabled=""1""")
        escribir2.WriteLine("overview_distance=""3000""")
        escribir2.WriteLine("overview_zoom3d=""1000""")
        escribir2.WriteLine("overview_angle=""80""")
        escribir2.Flush()
        escribir2.Close()

        ficherotem1 = System.IO.Path.GetTempPath & "sysconfigurator\" & "camera31.tmp"
        If System.IO.File.Exists(ficherotem1) Then
            My.Computer.FileSystem.DeleteFile(ficherotem1)
        End If
        Dim escribir21 As New System.IO.StreamWriter(ficherotem1, False)
        'ESTADO PÁG2 VALOR 3
        escribir21.WriteLine("[camera31]")
        ' As in the first preset, camera31 keeps camera3's numbers apart from the variant values
        ' and writes overview_enabled as 0.
        escribir21.WriteLine("maxdistance=""500""")
        escribir21.WriteLine("minzoom2d=""50""")
        escribir21.WriteLine("maxzoom2d=""300""")
        escribir21.WriteLine("defaultzoom2d=""400""")
        escribir21.WriteLine("minzoom=""40""")
        escribir21.WriteLine("maxzoom=""85""")
        escribir21.WriteLine("minangle=""70""")
        escribir21.WriteLine("maxangle=""82""")
        escribir21.WriteLine("defaultzoom3d=""50""")
        escribir21.WriteLine("defaultangle=""80""")
        escribir21.WriteLine("angleoffset=""43""")
        escribir21.WriteLine("speedzoom=""1""")
        escribir21.WriteLine("speedangle=""1""")
        escribir21.WriteLine("overview_enabled=""0""")
        escribir21.WriteLine("overview_distance=""3000""")
        escribir21.WriteLine("overview_zoom3d=""1000""")
        escribir21.WriteLine("overview_angle=""80""")
        escribir21.Flush()
        escribir21.Close()

        ' As in the first preset, both switch files are written with enabled="0".
        If System.IO.File.Exists(rutrabajo2) Then
            My.Computer.FileSystem.DeleteFile(rutrabajo2)
        End If
        Dim escribir4 As New System.IO.StreamWriter(rutrabajo2, False)
        escribir4.WriteLine("[camera.intersection_zoom]")
        escribir4.WriteLine("enabled=""0""")
        escribir4.Flush()
        escribir4.Close()

        If System.IO.File.Exists(rutrabajo3) Then
            My.Computer.FileSystem.DeleteFile(rutrabajo3)
        End If
        Dim escribir5 As New System.IO.StreamWriter(rutrabajo3, False)
        escribir5.WriteLine("[camera.roundabout]")
        escribir5.WriteLine("enabled=""0""")
        escribir5.Flush()
        escribir5.Close()
    End Sub
#Region "ESTADOS DE AVISOS"

    ''' <summary>
    ''' The roundabout and intersection-zoom pairs use the same exclusive pattern. At most one box
    ''' per pair is checked, and funcionescritura reads them with If/ElseIf.
    ''' </summary>
    Private Sub CheckBox19_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox19.CheckedChanged
        If CheckBox19.Checked = True Then
            CheckBox19n.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Checking CheckBox18 clears CheckBox18n. The resulting event on CheckBox18n does nothing,
    ''' since that box is now unchecked.
    ''' </summary>
    Private Sub CheckBox18_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox18.CheckedChanged
        If CheckBox18.Checked = True Then
            CheckBox18n.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Mirror for CheckBox18n: checking it clears CheckBox18.
    ''' </summary>
    Private Sub CheckBox18n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox18n.CheckedChanged
        If CheckBox18n.Checked = True Then
            CheckBox18.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Mirror for CheckBox19n: checking it clears CheckBox19.
    ''' </summary>
    Private Sub CheckBox19n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox19n.CheckedChanged
        If CheckBox19n.Checked = True Then
            CheckBox19.Checked = False
        End If
    End Sub
#End Region

    ''' <summary>
    ''' The handler has no body, so clicking Label2 has no effect.
    ''' </summary>
    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub


End Class
