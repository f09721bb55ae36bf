' Edits the 2d section of a key=value settings file through a form of check boxes and combo boxes,
' where a ticked check box means its setting is saved. On load the form reads the working file
' 2d.tmp, or sys.tmp when that is absent, scanning the file once per setting and filling the
' matching controls. On accept it rewrites 2d.tmp from the ticked controls only and closes. The
' combo box handlers tick the matching check box when the user picks a value, so that value is
' also saved. The label order setting is translated between Spanish display text and English
' tokens in both directions, using the same six string pairs.
Imports System.IO

Public Class _2d
    ''' <summary>
    ''' Shared line buffer used by the write check and by every read loop in load. It holds each raw
    ''' line first and then the value cut out of it.
    ''' </summary>
    Dim Linea As String
    ''' <summary>
    ''' Working copy that this form writes and reads first. It sits in a subfolder of the user's
    ''' temp directory, which must already exist because StreamWriter does not create folders.
    ''' </summary>
    Dim rutrabajo As String = System.IO.Path.GetTempPath & "sysconfigurator\2d.tmp"
    ''' <summary>
    ''' Fallback source that load reads only when the working copy is absent. This form never writes
    ''' it.
    ''' </summary>
    Dim rusystxt As String = System.IO.Path.GetTempPath & "sysconfigurator\sys.tmp"
    ''' <summary>
    ''' Scratch results from InStr, which are 1-based with 0 meaning not found. They are only tested
    ''' for non-zero and are reset on every line.
    ''' </summary>
    Dim Posicion As Integer
    Dim Posicion1 As Integer

#Region " Click Aceptar "
    ''' <summary>
    ''' Writes the section header, then one line per ticked check box in a fixed order with each
    ''' value in double quotes, and closes the form.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click


        ' The old copy is removed, and the writer below also opens in overwrite mode, so nothing
        ' from an earlier save survives.
        If System.IO.File.Exists(rutrabajo) Then
            My.Computer.FileSystem.DeleteFile(rutrabajo)
        End If


        Dim outFile As New StreamWriter(rutrabajo, False)

        outFile.WriteLine("[2d]")
        outFile.Flush()

        ' The handlers keep these two boxes exclusive, so at most one of the two lines is written,
        ' and neither when both boxes are clear.
        If CheckBox1.Checked = True Then
            outFile.WriteLine("show_planned_route_arrows=""1""")
            outFile.Flush()
        End If
        If CheckBox1n.Checked = True Then
            outFile.WriteLine("show_planned_route_arrows=""0""")
            outFile.Flush()
        End If
        If CheckBox2.Checked = True Then
            ' Combo text is written as typed, with no checking, so an empty box writes
            ' max_icons_shown="".
            outFile.WriteLine("max_icons_shown=""" & ComboBox2.Text & """")
            outFile.Flush()
        End If
        If CheckBox3.Checked = True Then
            outFile.WriteLine("maxcarsize=""" & ComboBox3.Text & """")
            outFile.Flush()
        End If
        If CheckBox4.Checked = True Then
            outFile.WriteLine("mincarsize=""" & ComboBox4.Text & """")
            outFile.Flush()
        End If
        If CheckBox5.Checked = True Then
            outFile.WriteLine("carcenter_y=""" & ComboBox5.Text & """")
            outFile.Flush()
        End If
        If CheckBox6.Checked = True Then
            outFile.WriteLine("building_maxzoomlevel=""" & ComboBox6.Text & """")
            outFile.Flush()
        End If
        If CheckBox7.Checked = True Then
            ' Maps the Spanish display order to the token list. For example, "iconos, textos,
            ' pantallas" becomes icons,texts,shields. The spelling "icoons" must match the load
            ' table exactly, or that choice falls to Case Else and is written untranslated.
            Select Case ComboBox7.Text
                Case "textos, pantallas, iconos"
                    outFile.WriteLine("label_rendering_order=""texts,shields,icons""")
                Case "textos, iconos, pantallas"
                    outFile.WriteLine("label_rendering_order=""texts,icons,shields""")
                Case "iconos, pantallas, textos"
                    outFile.WriteLine("label_rendering_order=""icons,shields,texts""")
                Case "iconos, textos, pantallas"
                    outFile.WriteLine("label_rendering_order=""icons,texts,shields""")
                Case "pantallas, iconos, textos"
                    outFile.WriteLine("label_rendering_order=""shields,icons,texts""")
                Case "pantallas, textos, icoons"
                    outFile.WriteLine("label_rendering_order=""shields,texts,icons""")
                ' Text that matches none of the six choices is written raw, so an unknown order
                ' read from a file survives a round trip.
                Case Else
                    outFile.WriteLine("label_rendering_order=""" & ComboBox7.Text & """")
            End Select
            outFile.Flush()
        End If


        ' Closing flushes the data and releases the file before it is read back below.
        outFile.Close()

        ' Reads the second line to see whether any setting was written. With only the header,
        ' ReadLine returns Nothing, which VB's = treats as equal to "". In that case the file is
        ' deleted, and load falls back to sys.tmp next time.
        If System.IO.File.Exists(rutrabajo) Then
            Dim lectura2 As New StreamReader(rutrabajo)
            Linea = lectura2.ReadLine()
            Linea = lectura2.ReadLine()
            lectura2.Close()
            If Linea = "" Then
                If System.IO.File.Exists(rutrabajo) Then
                    My.Computer.FileSystem.DeleteFile(rutrabajo)
                End If
            End If
        End If

        Me.Close()


    End Sub
#End Region


#Region " Carga "
    ''' <summary>
    ''' Fills the controls from a settings file. Each of the seven readers below scans the whole
    ''' file for a single key. A later matching line overwrites an earlier one, so the last
    ''' occurrence wins.
    ''' </summary>
    Private Sub _2d_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim HayFichero As Integer
        Dim RutaCarga As String = Nothing
        Dim Primero As String

        ' The working copy takes priority, so values saved earlier from this form reappear instead
        ' of the system file's values.
        If System.IO.File.Exists(rutrabajo) Then
            RutaCarga = rutrabajo
            HayFichero = 1

        ElseIf System.IO.File.Exists(rusystxt) Then
            RutaCarga = rusystxt
            HayFichero = 1

        End If


        ' When neither file exists, nothing is read and every control keeps its designer default.
        If HayFichero = 1 Then

            Dim lectura2 As New StreamReader(RutaCarga)
            Dim lectura3 As New StreamReader(RutaCarga)
            Dim lectura4 As New StreamReader(RutaCarga)
            Dim lectura5 As New StreamReader(RutaCarga)
            Dim lectura7 As New StreamReader(RutaCarga)
            Dim lectura8 As New StreamReader(RutaCarga)
            Dim lectura9 As New StreamReader(RutaCarga)

            Linea = lectura2.ReadLine()
            While Linea IsNot Nothing

                ' Primero is the text up to and including the last semicolon. It equals ";" only
                ' when the line's one semicolon is its first character, as in ";maxcarsize=10",
                ' and such lines are skipped. A line with a semicolon elsewhere, or with more than
                ' one, is still searched.
                Primero = Mid(Linea, 1, InStrRev(Linea, ";"))
                If Primero = ";" Then
                    Linea = lectura2.ReadLine()

                Else

                    Posicion = InStr(Linea, "show_planned_route_arrows=")
                    If Posicion <> 0 Then
                        Posicion1 = InStr(Linea, "show_planned_route_arrows=""")
                        If Posicion1 <> 0 Then
                            ' Quoted form: skip the 26-character key plus the quote (27), then cut
                            ' before the last quote. For show_planned_route_arrows="1" this leaves
                            ' 1.
                            Linea = Mid(Linea, InStrRev(Linea, "show_planned_route_arrows=""") + 27)
                            If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                        Else
                            ' Unquoted form: skip only the 26-character key and keep the rest of
                            ' the line as the value.
                            Linea = Mid(Linea, InStrRev(Linea, "show_planned_route_arrows=") + 26)
                        End If

                        ' Any value other than 1 or 0 ticks neither box. Ticking one box fires its
                        ' handler, which clears the other.
                        If Linea = "1" Then CheckBox1.Checked = True
                        If Linea = "0" Then CheckBox1n.Checked = True

                    End If

                    Linea = lectura2.ReadLine()
                End If

            End While

            lectura2.Close()

            Linea = lectura3.ReadLine()
            While Linea IsNot Nothing

                Primero = Mid(Linea, 1, InStrRev(Linea, ";"))
                If Primero = ";" Then
                    Linea = lectura3.ReadLine()

                Else

                    Posicion = InStr(Linea, "max_icons_shown=")
                    If Posicion <> 0 Then
                        Posicion1 = InStr(Linea, "max_icons_shown=""")
                        If Posicion1 <> 0 Then
                            Linea = Mid(Linea, InStrRev(Linea, "max_icons_shown=""") + 17)
                            If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                        Else
                            Linea = Mid(Linea, InStrRev(Linea, "max_icons_shown=") + 16)
                        End If
                        ' A value not in the list is still shown as text. Ticking the box means it
                        ' is saved back unchanged on accept.
                        ComboBox2.Text = Linea
                        CheckBox2.Checked = True

                    End If

                    Linea = lectura3.ReadLine()
                End If

            End While
            lectura3.Close()

            Linea = lectura4.ReadLine()
            While Linea IsNot Nothing

                Primero = Mid(Linea, 1, InStrRev(Linea, ";"))
                If Primero = ";" Then
                    Linea = lectura4.ReadLine()

                Else

                    Posicion = InStr(Linea, "maxcarsize=")
                    If Posicion <> 0 Then
                        Posicion1 = InStr(Linea, "maxcarsize=""")
                        If Posicion1 <> 0 Then
                            ' For maxcarsize="80" the key sits at 1, so Mid from 13 gives 80".
                            ' Cutting before the last quote, at position 3, leaves 80.
                            Linea = Mid(Linea, InStrRev(Linea, "maxcarsize=""") + 12)
                            If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)

                        Else
                            ' For maxcarsize=80, Mid from position 12 gives 80.
                            Linea = Mid(Linea, InStrRev(Linea, "maxcarsize=") + 11)
                        End If

                        ComboBox3.Text = Linea
                        CheckBox3.Checked = True

                    End If


                    Linea = lectura4.ReadLine()
                End If

            End While

            lectura4.Close()

            Linea = lectura5.ReadLine()
            While Linea IsNot Nothing

                Primero = Mid(Linea, 1, InStrRev(Linea, ";"))
                If Primero = ";" Then
                    Linea = lectura5.ReadLine()

                Else

                    ' mincarsize= has the same length as maxcarsize=, hence the same 12 and 11
                    ' offsets.
                    Posicion = InStr(Linea, "mincarsize=")
                    If Posicion <> 0 Then
                        Posicion1 = InStr(Linea, "mincarsize=""")
                        If Posicion1 <> 0 Then
                            Linea = Mid(Linea, InStrRev(Linea, "mincarsize=""") + 12)
                            If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                        Else
                            Linea = Mid(Linea, InStrRev(Linea, "mincarsize=") + 11)
                        End If

                        ComboBox4.Text = Linea
                        CheckBox4.Checked = True

                    End If

                    Linea = lectura5.ReadLine()
                End If

            End While

            lectura5.Close()
            Linea = lectura7.ReadLine()
            While Linea IsNot Nothing

                Primero = Mid(Linea, 1, InStrRev(Linea, ";"))
                If Primero = ";" Then
                    Linea = lectura7.ReadLine()

                Else

                    ' The key is 12 characters long, so the quoted form skips 13 and the unquoted
                    ' form skips 12.
                    Posicion = InStr(Linea, "carcenter_y=")
                    If Posicion <> 0 Then
                        Posicion1 = InStr(Linea, "carcenter_y=""")
                        If Posicion1 <> 0 Then
                            Linea = Mid(Linea, InStrRev(Linea, "carcenter_y=""") + 13)
                            If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                        Else
                            Linea = Mid(Linea, InStrRev(Linea, "carcenter_y=") + 12)
                        End If

                        ComboBox5.Text = Linea
                        CheckBox5.Checked = True

                    End If


                    Linea = lectura7.ReadLine()
                End If

            End While
            lectura7.Close()
            Linea = lectura8.ReadLine()
            While Linea IsNot Nothing

                Primero = Mid(Linea, 1, InStrRev(Linea, ";"))
                If Primero = ";" Then
                    Linea = lectura8.ReadLine()

                Else
                    Posicion = InStr(Linea, "building_maxzoomlevel=")
                    If Posicion <> 0 Then
                        Posicion1 = InStr(Linea, "building_maxzoomlevel=""")
                        If Posicion1 <> 0 Then
                            ' The key is 22 characters long, so the quoted form skips 23 and the
                            ' unquoted form skips 22.
                            Linea = Mid(Linea, InStrRev(Linea, "building_maxzoomlevel=""") + 23)
                            If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                        Else
                            Linea = Mid(Linea, InStrRev(Linea, "building_maxzoomlevel=") + 22)
                        End If
                        ComboBox6.Text = Linea
                        CheckBox6.Checked = True
                    End If
                    Linea = lectura8.ReadLine()
                End If

            End While

            lectura8.Close()

            Linea = lectura9.ReadLine()
            While Linea IsNot Nothing

                Primero = Mid(Linea, 1, InStrRev(Linea, ";"))
                If Primero = ";" Then
                    Linea = lectura9.ReadLine()

                Else

                    Posicion = InStr(Linea, "label_rendering_order=")
                    If Posicion <> 0 Then

                        Posicion1 = InStr(Linea, "label_rendering_order=""")
                        If Posicion1 <> 0 Then
                            ' The search here is for the key without its quote, but adding 23
                            ' still steps over the key's 22 characters plus the opening quote,
                            ' giving the same result as the other blocks.
                            Linea = Mid(Linea, InStrRev(Linea, "label_rendering_order=") + 23)
                            If InStrRev(Linea, """") <> 0 Then Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                        Else
                            Linea = Mid(Linea, InStrRev(Linea, "label_rendering_order=") + 22)
                        End If

                        ' This is the reverse of the table in Button2_Click. Tokens must match
                        ' exactly, with no spaces, and anything else is shown raw.
                        Select Case Linea
                            Case "texts,shields,icons"
                                ComboBox7.Text = "textos, pantallas, iconos"
                            Case "texts,icons,shields"
                                ComboBox7.Text = "textos, iconos, pantallas"
                            Case "icons,shields,texts"
                                ComboBox7.Text = "iconos, pantallas, textos"
                            Case "icons,texts,shields"
                                ComboBox7.Text = "iconos, textos, pantallas"
                            Case "shields,icons,texts"
                                ComboBox7.Text = "pantallas, iconos, textos"
                            Case "shields,texts,icons"
                                ComboBox7.Text = "pantallas, textos, icoons"
                            Case Else
                                ComboBox7.Text = Linea
                        End Select

                        CheckBox7.Checked = True

                    End If

                    Linea = lectura9.ReadLine()

                End If

            End While

            lectura9.Close()

        End If

    End Sub
#End Region


#Region " Cambiar "
    ''' <summary>
    ''' Keeps the two arrow boxes exclusive. Ticking one clears the other, but clearing one leaves
    ''' the other as it is, so both may be clear and then no arrow line is written.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            CheckBox1n.Checked = False

        End If

    End Sub
    Private Sub CheckBox1n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1n.CheckedChanged
        If CheckBox1n.Checked = True Then
            CheckBox1.Checked = False

        End If
    End Sub
    ''' <summary>
    ''' Ticks the save box only for index changes made while the combo has focus, that is, by the
    ''' user. Changes raised while it lacks focus, such as from code, are ignored. Typing text does
    ''' not always change the index, so a typed value may need its box ticked by hand.
    ''' </summary>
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

    Private Sub ComboBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox5.SelectedIndexChanged
        If ComboBox5.Focused = True Then
            CheckBox5.Checked = True
        End If

    End Sub

    Private Sub ComboBox6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox6.SelectedIndexChanged
        If ComboBox6.Focused = True Then
            CheckBox6.Checked = True
        End If

    End Sub
    ''' <summary>
    ''' The same focus rule applies to the label order box. Picking any of its six entries ticks
    ''' CheckBox7 so the order is saved.
    ''' </summary>
    Private Sub ComboBox7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox7.SelectedIndexChanged
        If ComboBox7.Focused = True Then
            CheckBox7.Checked = True
        End If

    End Sub
#End Region


End Class
