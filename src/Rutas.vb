' Edits the folder entries of a settings file held in the temp folder. On load, the form sets its
' labels from a language code, then reads each folder key from folders.tmp, or from sys.tmp if
' that is missing, into its combo box. On accept, it rebuilds folders.tmp as a "[folders]"
' section. Each filled-in box becomes an active key. An empty or placeholder box becomes a
' commented-out key, and only when sys.tmp holds that key uncommented. The shared Linea and
' Posicion fields are scratch values reused by every loop and branch. The Option Compare Text line
' makes every "=", Select Case and default InStr comparison here case-insensitive.
Option Compare Text
Public Class Rutas
    ''' <summary>
    ''' File whose first line holds the language code read by FunIdioma: 5 gives Spanish, 0 English
    ''' and 1 French.
    ''' </summary>
    Public LangSPPC As String = IO.Path.GetTempPath() & "LangSPPC.tmp"
    ''' <summary>
    ''' Kept as a String. The Integer 5 is stored as "5", and each "Idioma = n" test converts it
    ''' back to a number.
    ''' </summary>
    Public Idioma As String = 5
    ''' <summary>
    ''' Scratch line shared by every read loop and by the final check in Button1_Click. Each loop
    ''' overwrites it, so no value carries from one key to the next.
    ''' </summary>
    Private Linea As String
    ''' <summary>
    ''' Working copy of the folders section. The load step prefers it, and Button1_Click deletes and
    ''' rewrites it.
    ''' </summary>
    Private rutrabajo As String = IO.Path.GetTempPath() & "sysconfigurator\folders.tmp"
    ''' <summary>
    ''' Fallback source for the load step. Button1_Click also scans it to decide whether an empty
    ''' box must be written as a commented-out key.
    ''' </summary>
    Private rusystxt As String = IO.Path.GetTempPath() & "sysconfigurator\sys.tmp"
    ''' <summary>
    ''' Scratch 1-based result of InStr; 0 means not found, and any other value counts as True in
    ''' the If tests.
    ''' </summary>
    Private Posicion As Integer
    Private Posicion1 As Integer
    ''' <summary>
    ''' Fills the form's texts and combo boxes before the user sees them. An empty box means the key
    ''' was not found, or the line holding it was skipped as commented.
    ''' </summary>
    Private Sub Rutas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs before On Error Resume Next, so an error while reading the language file escapes
        ' this handler instead of being skipped.
        FunIdioma()
        ' From here on, any failing statement is skipped and execution goes on at the next one. A
        ' malformed line therefore cannot stop the remaining keys from loading.
        On Error Resume Next
        Dim compara As String
        Dim ficheroleer As String
        ' folders.tmp wins over sys.tmp. With neither file present the boxes stay blank.
        If IO.File.Exists(rutrabajo) Then
            ficheroleer = rutrabajo
        Else
            If IO.File.Exists(rusystxt) Then
                ficheroleer = rusystxt
            Else
                Exit Sub
            End If
        End If
   
        ' Each key has its own reader over the same file, so every loop scans the whole file from
        ' the start. All fifteen are opened here and each one is closed right after its loop.
        Dim app As New IO.StreamReader(ficheroleer)
        Dim content As New IO.StreamReader(ficheroleer)
        Dim data As New IO.StreamReader(ficheroleer)
        Dim sdcardpath As New IO.StreamReader(ficheroleer)
        Dim kmlpoi As New IO.StreamReader(ficheroleer)
        Dim kmlroute As New IO.StreamReader(ficheroleer)
        Dim user_car As New IO.StreamReader(ficheroleer)
        Dim tts_loq As New IO.StreamReader(ficheroleer)
        Dim secundario As New IO.StreamReader(ficheroleer)
        Dim tts_nua As New IO.StreamReader(ficheroleer)
        Dim radares As New IO.StreamReader(ficheroleer)
        Dim maps As New IO.StreamReader(ficheroleer)
        Dim buildings As New IO.StreamReader(ficheroleer)
        Dim lang As New IO.StreamReader(ficheroleer)
        Dim skin As New IO.StreamReader(ficheroleer)

        ' Every key loop follows this pattern: skip comment lines, find the key, then cut out the
        ' quoted value. A later matching line overwrites an earlier one, so the last match in the
        ' file wins.
        Linea = app.ReadLine
        While Not Linea Is Nothing
            ' Takes the text up to and including the last ";". It equals ";" only when the line
            ' starts with ";" and has no other ";". For ";app=\"x\"" this gives ";", so the line
            ' is skipped. A line with no ";" gives "", so it is processed.
            compara = Mid(Linea, 1, InStrRev(Linea, ";"))
            If compara = ";" Then GoTo siguientelinea1
            ' Plain substring search, so any key name that ends in these letters matches as well.
            Posicion = InStr(Linea, "app=")
            If Posicion Then
                ' "app=" is 4 characters, so +5 also skips the opening quote. For
                ' app="%SDCARD%\iGO8", the search returns 1 and the text from position 6 is
                ' %SDCARD%\iGO8 followed by the closing quote.
                Linea = Mid(Linea, InStrRev(Linea, "app=") + 5)
                ' Drops everything from the last quote on. With no closing quote the length is -1
                ' and Mid raises an error. On Error Resume Next then skips this line, so the box
                ' gets the text after the key unchanged.
                Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                ComboBox1.Text = Linea
            End If
siguientelinea1:
            Linea = app.ReadLine
        End While
        ' Closing each reader as soon as its key is done releases that handle before the next pass
        ' over the same file.
        app.Close()

        Linea = content.ReadLine
        While Not Linea Is Nothing
            compara = Mid(Linea, 1, InStrRev(Linea, ";"))
            If compara = ";" Then GoTo siguientelinea2
            Posicion = InStr(Linea, "content=")
            If Posicion Then
                ' Same cut as for app: "content=" is 8 characters, so +9 lands on the first
                ' character inside the quotes.
                Linea = Mid(Linea, InStrRev(Linea, "content=") + 9)
                Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                ComboBox2.Text = Linea
            End If
siguientelinea2:
            Linea = content.ReadLine
        End While
        content.Close()

        Linea = data.ReadLine
        While Not Linea Is Nothing
            compara = Mid(Linea, 1, InStrRev(Linea, ";"))
            If compara = ";" Then GoTo siguientelinea3
            Posicion = InStr(Linea, "data=")
            If Posicion Then
                Linea = Mid(Linea, InStrRev(Linea, "data=") + 6)
                Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                ComboBox3.Text = Linea
            End If
siguientelinea3:
            Linea = data.ReadLine
        End While
        data.Close()

        Linea = sdcardpath.ReadLine
        While Not Linea Is Nothing
            compara = Mid(Linea, 1, InStrRev(Linea, ";"))
            If compara = ";" Then GoTo siguientelinea4
            Posicion = InStr(Linea, "sdcardpath=")
            If Posicion Then
                Linea = Mid(Linea, InStrRev(Linea, "sdcardpath=") + 12)
                Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                ComboBox4.Text = Linea
            End If
siguientelinea4:
            Linea = sdcardpath.ReadLine
        End While
        sdcardpath.Close()

        Linea = kmlpoi.ReadLine
        While Not Linea Is Nothing
            compara = Mid(Linea, 1, InStrRev(Linea, ";"))
            If compara = ";" Then GoTo siguientelinea5
            Posicion = InStr(Linea, "kmlpoi=")
            If Posicion Then
                Linea = Mid(Linea, InStrRev(Linea, "kmlpoi=") + 8)
                Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                ' The kmlpoi key feeds ComboBox8 and kmlroute feeds ComboBox7. Box numbers do not
                ' follow the order of the keys.
                ComboBox8.Text = Linea
            End If
siguientelinea5:
            Linea = kmlpoi.ReadLine
        End While
        kmlpoi.Close()

        Linea = kmlroute.ReadLine
        While Not Linea Is Nothing
            compara = Mid(Linea, 1, InStrRev(Linea, ";"))
            If compara = ";" Then GoTo siguientelinea6
            Posicion = InStr(Linea, "kmlroute=")
            If Posicion Then
                Linea = Mid(Linea, InStrRev(Linea, "kmlroute=") + 10)
                Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                ComboBox7.Text = Linea
            End If
siguientelinea6:
            Linea = kmlroute.ReadLine
        End While
        kmlroute.Close()

        Linea = user_car.ReadLine
        While Not Linea Is Nothing
            compara = Mid(Linea, 1, InStrRev(Linea, ";"))
            If compara = ";" Then GoTo siguientelinea7
            Posicion = InStr(Linea, "user_car=")
            If Posicion Then
                Linea = Mid(Linea, InStrRev(Linea, "user_car=") + 10)
                Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                ' The user_car box offers only "" and "mycars" in its list, but the value read is
                ' shown even when it is not one of them.
                ComboBox6.Text = Linea
            End If
siguientelinea7:
            Linea = user_car.ReadLine
        End While
        user_car.Close()

        Linea = tts_loq.ReadLine
        While Not Linea Is Nothing
            compara = Mid(Linea, 1, InStrRev(Linea, ";"))
            If compara = ";" Then GoTo siguientelinea8
            Posicion = InStr(Linea, "tts_loq=")
            If Posicion Then
                Linea = Mid(Linea, InStrRev(Linea, "tts_loq=") + 9)
                Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                ComboBox5.Text = Linea
            End If
siguientelinea8:
            Linea = tts_loq.ReadLine
        End While
        tts_loq.Close()

        ' This pass only ticks CheckBox11 and never clears it, so the box stays unticked unless a
        ' matching line is found.
        Linea = secundario.ReadLine
        While Not Linea Is Nothing
            compara = Mid(Linea, 1, InStrRev(Linea, ";"))
            If compara = ";" Then GoTo siguientelinea9
            ' "as_secondary_root=0" also matches inside "has_secondary_root=0", the key that
            ' Button1_Click writes.
            Posicion = InStr(Linea, "as_secondary_root=0")
            If Posicion Then CheckBox11.Checked = True
            ' Second form with the value in quotes, for example as_secondary_root="0" or
            ' has_secondary_root="0".
            Posicion1 = InStr(Linea, "as_secondary_root=" & Chr(34) & "0" & Chr(34))
            If Posicion1 Then CheckBox11.Checked = True
siguientelinea9:
            Linea = secundario.ReadLine
        End While
        secundario.Close()

        Linea = tts_nua.ReadLine
        While Not Linea Is Nothing
            compara = Mid(Linea, 1, InStrRev(Linea, ";"))
            If compara = ";" Then GoTo siguientelinea10
            Posicion = InStr(Linea, "tts_nua_v5=")
            If Posicion Then
                Linea = Mid(Linea, InStrRev(Linea, "tts_nua_v5=") + 12)
                Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                ComboBox9.Text = Linea
            End If
siguientelinea10:
            Linea = tts_nua.ReadLine
        End While
        tts_nua.Close()

        Linea = radares.ReadLine
        While Not Linea Is Nothing
            compara = Mid(Linea, 1, InStrRev(Linea, ";"))
            If compara = ";" Then GoTo siguientelinea11
            Posicion = InStr(Linea, "speedcam=")
            If Posicion Then
                Linea = Mid(Linea, InStrRev(Linea, "speedcam=") + 10)
                Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                ComboBox11.Text = Linea
            End If
siguientelinea11:
            Linea = radares.ReadLine
        End While
        radares.Close()

        Linea = maps.ReadLine
        While Not Linea Is Nothing
            compara = Mid(Linea, 1, InStrRev(Linea, ";"))
            If compara = ";" Then GoTo siguientelinea12
            Posicion = InStr(Linea, "maps=")
            If Posicion Then
                Linea = Mid(Linea, InStrRev(Linea, "maps=") + 6)
                Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                ComboBox13.Text = Linea
            End If
siguientelinea12:
            Linea = maps.ReadLine
        End While
        maps.Close()

        Linea = buildings.ReadLine
        While Not Linea Is Nothing
            compara = Mid(Linea, 1, InStrRev(Linea, ";"))
            If compara = ";" Then GoTo siguientelinea13
            Posicion = InStr(Linea, "buildings=")
            If Posicion Then
                ' buildings is the one key whose value may come without quotes. With quotes, +11
                ' skips the 10-character key and the opening quote.
                Posicion1 = InStr(Linea, "buildings=" & Chr(34))
                If Posicion1 Then
                    Linea = Mid(Linea, InStrRev(Linea, "buildings=" & Chr(34)) + 11)
                    Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                Else
                    ' Unquoted form: the whole rest of the line is kept. For
                    ' buildings=\SDMMC\Content\building\ the box gets \SDMMC\Content\building\.
                    Linea = Mid(Linea, InStrRev(Linea, "buildings=") + 10)
                End If
                ComboBox14.Text = Linea
            End If
siguientelinea13:
            Linea = buildings.ReadLine
        End While
        buildings.Close()

        Linea = lang.ReadLine
        While Not Linea Is Nothing
            compara = Mid(Linea, 1, InStrRev(Linea, ";"))
            If compara = ";" Then GoTo siguientelinea14
            Posicion = InStr(Linea, "lang=")
            If Posicion Then
                Linea = Mid(Linea, InStrRev(Linea, "lang=") + 6)
                Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                ComboBox16.Text = Linea
            End If
siguientelinea14:
            Linea = lang.ReadLine
        End While
        lang.Close()

        ' Last pass. After this every reader is closed and the boxes hold the values the user will
        ' edit.
        Linea = skin.ReadLine
        While Not Linea Is Nothing
            compara = Mid(Linea, 1, InStrRev(Linea, ";"))
            If compara = ";" Then GoTo siguientelinea15
            Posicion = InStr(Linea, "skin=")
            If Posicion Then
                Linea = Mid(Linea, InStrRev(Linea, "skin=") + 6)
                Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                ComboBox17.Text = Linea
            End If
siguientelinea15:
            Linea = skin.ReadLine
        End While
        skin.Close()

    End Sub
    ''' <summary>
    ''' Rebuilds folders.tmp from the boxes, then closes the form. Unlike the load step, no error
    ''' trapping is active here, so a file error escapes to the caller.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' An empty program path needs a Yes answer to continue. For a language code other than 0,
        ' 1 or 5 no question is asked and the save goes on.
        If ComboBox1.Text = "" Then
            Dim msgboxvb1 As MsgBoxResult
            Dim msgboxvb2 As MsgBoxResult
            Dim msgboxvb3 As MsgBoxResult
            If Idioma = 5 Then
                msgboxvb1 = MsgBox("La ruta de la aplicación no debería dejarse vacía." & vbCrLf & "¿Estás seguro que quieres continuar?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Ruta no declarada")
                If msgboxvb1 = vbNo Then Exit Sub
            End If
            If Idioma = 0 Then
                msgboxvb2 = MsgBox("The path of the application should not be empty." & vbCrLf & "Are you sure you want to continue?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Path empty")
                If msgboxvb2 = vbNo Then Exit Sub
            End If
            If Idioma = 1 Then
                msgboxvb3 = MsgBox("Le chemin de la application ne devrait pas être vide." & vbCrLf & "Etes-vous sûr de vouloir continuer?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Pas de chemin")
                If msgboxvb3 = vbNo Then Exit Sub
            End If
        End If
        ' "-" stands for a missing sys.tmp. None of the keys appear in it, so every InStr below
        ' returns 0 and empty boxes write nothing.
        Dim primo As String = "-"
        If IO.File.Exists(rusystxt) Then
            Dim sysPrim As New IO.StreamReader(rusystxt)
            primo = sysPrim.ReadToEnd
            sysPrim.Close()
        End If
        ' The old working file is removed first, so keys the user has cleared do not survive from
        ' the previous save.
        If IO.File.Exists(rutrabajo) Then My.Computer.FileSystem.DeleteFile(rutrabajo)
        ' The sysconfigurator folder under the temp path must already exist, since nothing here
        ' creates it.
        Dim Fichero As New IO.StreamWriter(rutrabajo, False)
        ' Section header. The final check looks at the line after it to decide whether anything
        ' was written.
        Fichero.WriteLine("[folders]")
        Fichero.Flush()
        ' Three cases repeat for every key. Other text writes key="text". Empty or placeholder
        ' text writes ;key="text" only if sys.tmp has the key and no ";key=" anywhere. Otherwise
        ' nothing is written.
        Select Case ComboBox1.Text
            ' Example: sys.tmp holds app="\SDMMC\iGO8" and the box is empty. The first InStr finds
            ' the key, the second finds no ";app=", so ;app="" is written.
            Case ""
                Posicion = InStr(primo, "app=", CompareMethod.Text)
                If Posicion Then
                    Posicion = InStr(primo, ";app=", CompareMethod.Text)
                    If Posicion = 0 Then
                        Fichero.WriteLine(";app=" & Chr(34) & ComboBox1.Text & Chr(34))
                        Fichero.Flush()
                    End If
                End If
            ' Placeholder text, matched case-insensitively under Option Compare Text. It is
            ' written inside the commented line exactly as typed.
            Case "Por defecto"
                Posicion = InStr(primo, "app=", CompareMethod.Text)
                If Posicion Then
                    Posicion = InStr(primo, ";app=", CompareMethod.Text)
                    If Posicion = 0 Then
                        Fichero.WriteLine(";app=" & Chr(34) & ComboBox1.Text & Chr(34))
                        Fichero.Flush()
                    End If
                End If
            ' Any other text, including a path typed by hand, is written as an active key between
            ' quotes.
            Case Else
                Fichero.WriteLine("app=" & Chr(34) & ComboBox1.Text & Chr(34))
                Fichero.Flush()
        End Select

        ' Content folder. Same rules as app, using ComboBox2.
        Select Case ComboBox2.Text
            Case ""
                Posicion = InStr(primo, "content=", CompareMethod.Text)
                If Posicion Then
                    Posicion = InStr(primo, ";content=", CompareMethod.Text)
                    If Posicion = 0 Then
                        Fichero.WriteLine(";content=" & Chr(34) & ComboBox2.Text & Chr(34))
                        Fichero.Flush()
                    End If
                End If
            Case "Por defecto"
                Posicion = InStr(primo, "content=", CompareMethod.Text)
                If Posicion Then
                    Posicion = InStr(primo, ";content=", CompareMethod.Text)
                    If Posicion = 0 Then
                        Fichero.WriteLine(";content=" & Chr(34) & ComboBox2.Text & Chr(34))
                        Fichero.Flush()
                    End If
                End If
            Case Else
                Fichero.WriteLine("content=" & Chr(34) & ComboBox2.Text & Chr(34))
                Fichero.Flush()
        End Select

        Select Case ComboBox3.Text
            Case ""
                Posicion = InStr(primo, "data=", CompareMethod.Text)
                If Posicion Then
                    Posicion = InStr(primo, ";data=", CompareMethod.Text)
                    If Posicion = 0 Then
                        Fichero.WriteLine(";data=" & Chr(34) & ComboBox3.Text & Chr(34))
                        Fichero.Flush()
                    End If
                End If
            Case "Por defecto"
                Posicion = InStr(primo, "data=", CompareMethod.Text)
                If Posicion Then
                    Posicion = InStr(primo, ";data=", CompareMethod.Text)
                    If Posicion = 0 Then
                        Fichero.WriteLine(";data=" & Chr(34) & ComboBox3.Text & Chr(34))
                        Fichero.Flush()
                    End If
                End If
            Case Else
                Fichero.WriteLine("data=" & Chr(34) & ComboBox3.Text & Chr(34))
                Fichero.Flush()
        End Select

        Select Case ComboBox4.Text
            Case ""
                Posicion = InStr(primo, "sdcardpath=", CompareMethod.Text)
                If Posicion Then
                    Posicion = InStr(primo, ";sdcardpath=", CompareMethod.Text)
                    If Posicion = 0 Then
                        Fichero.WriteLine(";sdcardpath=" & Chr(34) & ComboBox4.Text & Chr(34))
                        Fichero.Flush()
                    End If
                End If
            Case "Por defecto"
                Posicion = InStr(primo, "sdcardpath=", CompareMethod.Text)
                If Posicion Then
                    Posicion = InStr(primo, ";sdcardpath=", CompareMethod.Text)
                    If Posicion = 0 Then
                        Fichero.WriteLine(";sdcardpath=" & Chr(34) & ComboBox4.Text & Chr(34))
                        Fichero.Flush()
                    End If
                End If
            Case Else
                Fichero.WriteLine("sdcardpath=" & Chr(34) & ComboBox4.Text & Chr(34))
                Fichero.Flush()
        End Select

        Select Case ComboBox8.Text
            Case ""
                Posicion = InStr(primo, "kmlpoi=", CompareMethod.Text)
                If Posicion Then
                    Posicion = InStr(primo, ";kmlpoi=", CompareMethod.Text)
                    If Posicion = 0 Then
                        Fichero.WriteLine(";kmlpoi=" & Chr(34) & ComboBox8.Text & Chr(34))
                        Fichero.Flush()
                    End If
                End If
            Case "Por defecto"
                Posicion = InStr(primo, "kmlpoi=", CompareMethod.Text)
                If Posicion Then
                    Posicion = InStr(primo, ";kmlpoi=", CompareMethod.Text)
                    If Posicion = 0 Then
                        Fichero.WriteLine(";kmlpoi=" & Chr(34) & ComboBox8.Text & Chr(34))
                        Fichero.Flush()
                    End If
                End If
            Case Else
                Fichero.WriteLine("kmlpoi=" & Chr(34) & ComboBox8.Text & Chr(34))
                Fichero.Flush()
        End Select

        Select Case ComboBox7.Text
            Case ""
                Posicion = InStr(primo, "kmlroute=", CompareMethod.Text)
                If Posicion Then
                    Posicion = InStr(primo, ";kmlroute=", CompareMethod.Text)
                    If Posicion = 0 Then
                        Fichero.WriteLine(";kmlroute=" & Chr(34) & ComboBox7.Text & Chr(34))
                        Fichero.Flush()
                    End If
                End If
            Case "Por defecto"
                Posicion = InStr(primo, "kmlroute=", CompareMethod.Text)
                If Posicion Then
                    Posicion = InStr(primo, ";kmlroute=", CompareMethod.Text)
                    If Posicion = 0 Then
                        Fichero.WriteLine(";kmlroute=" & Chr(34) & ComboBox7.Text & Chr(34))
                        Fichero.Flush()
                    End If
                End If
            Case Else
                Fichero.WriteLine("kmlroute=" & Chr(34) & ComboBox7.Text & Chr(34))
                Fichero.Flush()
        End Select

        Select Case ComboBox6.Text
            Case ""
                Posicion = InStr(primo, "user_car=", CompareMethod.Text)
                If Posicion Then
                    Posicion = InStr(primo, ";user_car=", CompareMethod.Text)
                    If Posicion = 0 Then
                        Fichero.WriteLine(";user_car=" & Chr(34) & ComboBox6.Text & Chr(34))
                        Fichero.Flush()
                    End If
                End If
            Case "Por defecto"
                Posicion = InStr(primo, "user_car=", CompareMethod.Text)
                If Posicion Then
                    Posicion = InStr(primo, ";user_car=", CompareMethod.Text)
                    If Posicion = 0 Then
                        Fichero.WriteLine(";user_car=" & Chr(34) & ComboBox6.Text & Chr(34))
                        Fichero.Flush()
                    End If
                End If
            Case Else
                Fichero.WriteLine("user_car=" & Chr(34) & ComboBox6.Text & Chr(34))
                Fichero.Flush()
        End Select

        ' Loquendo voices use "Sin voces TTS Loq" as their placeholder instead of "Por defecto".
        ' Both it and "" produce at most a commented line.
        Select Case ComboBox5.Text
            Case ""
                Posicion = InStr(primo, "tts_loq=", CompareMethod.Text)
                If Posicion Then
                    Posicion = InStr(primo, ";tts_loq=", CompareMethod.Text)
                    If Posicion = 0 Then
                        Fichero.WriteLine(";tts_loq=" & Chr(34) & ComboBox5.Text & Chr(34))
                        Fichero.Flush()
                    End If
                End If
            Case "Sin voces TTS Loq"
                Posicion = InStr(primo, "tts_loq=", CompareMethod.Text)
                If Posicion Then
                    Posicion = InStr(primo, ";tts_loq=", CompareMethod.Text)
                    If Posicion = 0 Then
                        Fichero.WriteLine(";tts_loq=" & Chr(34) & ComboBox5.Text & Chr(34))
                        Fichero.Flush()
                    End If
                End If
            Case Else
                Fichero.WriteLine("tts_loq=" & Chr(34) & ComboBox5.Text & Chr(34))
                Fichero.Flush()
        End Select

        Select Case ComboBox9.Text
            Case ""
                Posicion = InStr(primo, "tts_nua_v5=", CompareMethod.Text)
                If Posicion Then
                    Posicion = InStr(primo, ";tts_nua_v5=", CompareMethod.Text)
                    If Posicion = 0 Then
                        Fichero.WriteLine(";tts_nua_v5=" & Chr(34) & ComboBox9.Text & Chr(34))
                        Fichero.Flush()
                    End If
                End If
            ' The NUA voices placeholder must match this text (ignoring case) to be treated as "no
            ' folder". Any other wording is written as an active path.
            Case "Sin voces TTS nua"
                Posicion = InStr(primo, "tts_nua_v5=", CompareMethod.Text)
                If Posicion Then
                    Posicion = InStr(primo, ";tts_nua_v5=", CompareMethod.Text)
                    If Posicion = 0 Then
                        Fichero.WriteLine(";tts_nua_v5=" & Chr(34) & ComboBox9.Text & Chr(34))
                        Fichero.Flush()
                    End If
                End If
            Case Else
                Fichero.WriteLine("tts_nua_v5=" & Chr(34) & ComboBox9.Text & Chr(34))
                Fichero.Flush()
        End Select

        ' A ticked box always writes the active has_secondary_root="0". An unticked box can at
        ' most comment the key out.
        If CheckBox11.Checked Then
            Fichero.WriteLine("has_secondary_root=" & Chr(34) & "0" & Chr(34))
            Fichero.Flush()
        Else
            ' These two searches pass no compare method, so they follow Option Compare Text and
            ' ignore case like the others.
            Posicion = InStr(primo, "has_secondary_root=")
            If Posicion Then
                Posicion = InStr(primo, ";has_secondary_root=")
                If Posicion = 0 Then
                    Fichero.WriteLine(";has_secondary_root=" & Chr(34) & "0" & Chr(34))
                    Fichero.Flush()
                End If
            End If
        End If

        ' Speed camera folder. From here on the remaining keys repeat the same three-case rule,
        ' with "Por defecto" as the placeholder.
        Select Case ComboBox11.Text
            Case ""
                Posicion = InStr(primo, "speedcam=", CompareMethod.Text)
                If Posicion Then
                    Posicion = InStr(primo, ";speedcam=", CompareMethod.Text)
                    If Posicion = 0 Then
                        Fichero.WriteLine(";speedcam=" & Chr(34) & ComboBox11.Text & Chr(34))
                        Fichero.Flush()
                    End If
                End If
            Case "Por defecto"
                Posicion = InStr(primo, "speedcam=", CompareMethod.Text)
                If Posicion Then
                    Posicion = InStr(primo, ";speedcam=", CompareMethod.Text)
                    If Posicion = 0 Then
                        Fichero.WriteLine(";speedcam=" & Chr(34) & ComboBox11.Text & Chr(34))
                        Fichero.Flush()
                    End If
                End If
            Case Else
                Fichero.WriteLine("speedcam=" & Chr(34) & ComboBox11.Text & Chr(34))
                Fichero.Flush()
        End Select

        Select Case ComboBox13.Text
            Case ""
                Posicion = InStr(primo, "maps=", CompareMethod.Text)
                If Posicion Then
                    Posicion = InStr(primo, ";maps=", CompareMethod.Text)
                    If Posicion = 0 Then
                        Fichero.WriteLine(";maps=" & Chr(34) & ComboBox13.Text & Chr(34))
                        Fichero.Flush()
                    End If
                End If
            Case "Por defecto"
                Posicion = InStr(primo, "maps=", CompareMethod.Text)
                If Posicion Then
                    Posicion = InStr(primo, ";maps=", CompareMethod.Text)
                    If Posicion = 0 Then
                        Fichero.WriteLine(";maps=" & Chr(34) & ComboBox13.Text & Chr(34))
                        Fichero.Flush()
                    End If
                End If
            Case Else
                Fichero.WriteLine("maps=" & Chr(34) & ComboBox13.Text & Chr(34))
                Fichero.Flush()
        End Select

        ' The buildings value is always written quoted here, even though the load step also
        ' accepts it unquoted.
        Select Case ComboBox14.Text
            Case ""
                Posicion = InStr(primo, "buildings=", CompareMethod.Text)
                If Posicion Then
                    Posicion = InStr(primo, ";buildings=", CompareMethod.Text)
                    If Posicion = 0 Then
                        Fichero.WriteLine(";buildings=" & Chr(34) & ComboBox14.Text & Chr(34))
                        Fichero.Flush()
                    End If
                End If
            Case "Por defecto"
                Posicion = InStr(primo, "buildings=", CompareMethod.Text)
                If Posicion Then
                    Posicion = InStr(primo, ";buildings=", CompareMethod.Text)
                    If Posicion = 0 Then
                        Fichero.WriteLine(";buildings=" & Chr(34) & ComboBox14.Text & Chr(34))
                        Fichero.Flush()
                    End If
                End If
            Case Else
                Fichero.WriteLine("buildings=" & Chr(34) & ComboBox14.Text & Chr(34))
                Fichero.Flush()
        End Select

        Select Case ComboBox16.Text
            Case ""
                Posicion = InStr(primo, "lang=", CompareMethod.Text)
                If Posicion Then
                    Posicion = InStr(primo, ";lang=", CompareMethod.Text)
                    If Posicion = 0 Then
                        Fichero.WriteLine(";lang=" & Chr(34) & ComboBox16.Text & Chr(34))
                        Fichero.Flush()
                    End If
                End If
            Case "Por defecto"
                Posicion = InStr(primo, "lang=", CompareMethod.Text)
                If Posicion Then
                    Posicion = InStr(primo, ";lang=", CompareMethod.Text)
                    If Posicion = 0 Then
                        Fichero.WriteLine(";lang=" & Chr(34) & ComboBox16.Text & Chr(34))
                        Fichero.Flush()
                    End If
                End If
            Case Else
                Fichero.WriteLine("lang=" & Chr(34) & ComboBox16.Text & Chr(34))
                Fichero.Flush()
        End Select

        Select Case ComboBox17.Text
            Case ""
                Posicion = InStr(primo, "skin=", CompareMethod.Text)
                If Posicion Then
                    Posicion = InStr(primo, ";skin=", CompareMethod.Text)
                    If Posicion = 0 Then
                        Fichero.WriteLine(";skin=" & Chr(34) & ComboBox17.Text & Chr(34))
                        Fichero.Flush()
                    End If
                End If
            Case "Por defecto"
                Posicion = InStr(primo, "skin=", CompareMethod.Text)
                If Posicion Then
                    Posicion = InStr(primo, ";skin=", CompareMethod.Text)
                    If Posicion = 0 Then
                        Fichero.WriteLine(";skin=" & Chr(34) & ComboBox17.Text & Chr(34))
                        Fichero.Flush()
                    End If
                End If
            Case Else
                Fichero.WriteLine("skin=" & Chr(34) & ComboBox17.Text & Chr(34))
                Fichero.Flush()
        End Select

        ' The writer must be closed before the file is reopened for reading below.
        Fichero.Close()
        If IO.File.Exists(rutrabajo) Then
            Dim FichComp As New IO.StreamReader(rutrabajo)
            Linea = FichComp.ReadLine
            ' The second read gets the first line after "[folders]". In VB, Nothing compares equal
            ' to "", so a file holding only the header passes the next test.
            Linea = FichComp.ReadLine
            FichComp.Close()
            ' A section with no keys is removed, so no empty folders.tmp is left behind for the
            ' next load.
            If Linea = "" Then If IO.File.Exists(rutrabajo) Then My.Computer.FileSystem.DeleteFile(rutrabajo)
        End If
        ' The form closes only after a save. Answering No to the empty-path question leaves it
        ' open.
        Me.Close()
    End Sub
    ''' <summary>
    ''' Reads the language code and sets every label, the check box, the button and the title to
    ''' match. Called first by Rutas_Load, so the texts are in place before the boxes are filled.
    ''' </summary>
    Private Sub FunIdioma()
        ' Default when the language file is missing: the Spanish texts are used.
        Idioma = 5
        If IO.File.Exists(LangSPPC) Then
            Dim LangLabel As New IO.StreamReader(LangSPPC)
            ' Only the first line is read. A non-numeric line makes the numeric tests below raise
            ' an error, and Rutas_Load has no trapping active yet.
            Idioma = LangLabel.ReadLine
            LangLabel.Close()
        End If
        ' Each code sets the same set of controls, so a text added for one language needs adding
        ' for the others too.
        If Idioma = 5 Then
            Label2.Text = "Ruta del ejecutable del iGO"
            Label8.Text = "Ruta carpetas Custom y Save"
            Label6.Text = "Ruta de la Carpeta Content"
            Label10.Text = "Carpeta Backup"
            Label16.Text = "Carpeta para los POIs"
            Label14.Text = "Carpeta para las rutas"
            Label12.Text = "Carpeta para coches"
            Label3.Text = "Carpeta voces TTS Loquendo"
            Label13.Text = "Carpeta voces TTS NUA V5"
            Label4.Text = "Carpeta del Lang"
            Label9.Text = "Carpeta para los mapas"
            Label7.Text = "Carpeta para los edificios"
            Label1.Text = "Carpeta con los skins"
            Label11.Text = "Carpeta para los radares"
            CheckBox11.Text = "Evitar conflictos con iGO8 si Primo está en la misma Tarjeta o Memoria"
            Button1.Text = "Aceptar"
            GroupBox1.Text = "iGO8 y Primo"
            Me.Text = "Configuración Carpetas y Rutas"
        End If

        ' English. A code other than 0, 1 or 5 matches no block, and the texts set by the designer
        ' stay.
        If Idioma = 0 Then
            Label2.Text = "iGO8 executable path"
            Label8.Text = "Custom and Save folder path"
            Label6.Text = "Content folder path"
            Label10.Text = "Backup folder"
            Label16.Text = "POIs folder"
            Label14.Text = "Routes folder"
            Label12.Text = "Cars folder"
            Label3.Text = "Loquendo TTS folder"
            Label13.Text = "NUA TTS 5 folder"
            Label4.Text = "Lang folder"
            Label9.Text = "Maps folder"
            Label7.Text = "Buildings folder"
            Label1.Text = "Skin folder"
            Label11.Text = "Radars folder"
            CheckBox11.Text = "Avoid conflicts with iGO8 if Primo is in the same Memory or Card"
            Button1.Text = "OK"
            GroupBox1.Text = "iGO8 and Primo"
            Me.Text = "Folders and Pathes configuration"
        End If

        ' French. None of the blocks change GroupBox2, so its designer text "Primo" is kept in
        ' every language.
        If Idioma = 1 Then
            Label2.Text = "Executable iGO"
            Label8.Text = "Dossier Custom et Save"
            Label6.Text = "Dossier Content"
            Label10.Text = "Dossier Backup"
            Label16.Text = "Dossier POIs"
            Label14.Text = "Dossier Routes"
            Label12.Text = "Dossier Voitures"
            Label3.Text = "Dossier Loquendo TTS"
            Label13.Text = "Dossier NUA TTS 5"
            Label4.Text = "Dossier lang"
            Label9.Text = "Dossier Cartes"
            Label7.Text = "Dossier Batiments"
            Label1.Text = "Dossier Skins"
            Label11.Text = "Dossier Radars"
            CheckBox11.Text = "Eviter les confits avec iGO8 si Primo est dans le même memoire."
            Button1.Text = "OK"
            GroupBox1.Text = "iGO8 et Primo"
            Me.Text = "Chemin dossiers de configuration"
        End If
    End Sub
End Class
