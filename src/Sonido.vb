' Loads and saves the sound options shown in this dialog. When the form loads, FunIdioma relabels
' the controls for the language code in LangSPPC. Sonido_Load then reads key=value lines from four
' per-section working files, using sys.tmp for any file that is missing, and sets each Yes/No
' pair, or each enable box and its combo, from the values it finds. Paired handlers keep each Sí
' and No box exclusive while still letting both be clear, and combo handlers tick the enable box
' when the user picks a value. Button2_Click rebuilds the four files from the form, checks sys.tmp
' for options left unset, deletes any file that holds only its header, and closes the dialog.
' Option Compare Text makes the plain = tests and Select Case tests below case-insensitive.
Option Compare Text

''' <summary>
''' All option state lives in the controls themselves. Each boolean option has a Sí box and a No box
''' whose name ends in n. Each numeric option has an enable box and a combo, and the combo's Text is
''' written out as an active entry only while its box is ticked. Linea, Posicion and Posicion1 are
''' shared scratch fields that every parsing loop and every write block reuses, so no block may rely
''' on values left by an earlier one.
''' </summary>
Public Class Sonido
  ''' <summary>
  ''' FunIdioma reads only the first line of this file, as the language code.
  ''' </summary>
  Public LangSPPC As String = System.IO.Path.GetTempPath & "LangSPPC.tmp"
  ''' <summary>
  ''' Declared as String but assigned numbers. 5 is the Spanish default, and FunIdioma compares the
  ''' value numerically with 5, 0 and 1.
  ''' </summary>
  Public Idioma As String = 5
  ''' <summary>
  ''' Holds the line being parsed. Each parsing step overwrites it with the extracted value, so
  ''' every loop reads the next line into it before testing it again.
  ''' </summary>
  Dim Linea As String
  ''' <summary>
  ''' Working file for the [sound] section. Button2_Click writes every option here except the two
  ''' GPS announcements, the speech delay and the compressor block.
  ''' </summary>
  Dim rutrabajo As String = System.IO.Path.GetTempPath & "sysconfigurator\sound.tmp"
  ''' <summary>
  ''' Working file for the [sound.announcer] section. Only gps_signal_lost and gps_disconnected are
  ''' read from it and written to it.
  ''' </summary>
  Dim rutrabajo2 As String = System.IO.Path.GetTempPath & "sysconfigurator\sound.announcer.tmp"
  ''' <summary>
  ''' Working file for the [sound.speech] section. Only delay_msec_between_speeches is read from it
  ''' and written to it.
  ''' </summary>
  Dim rutrabajo3 As String = System.IO.Path.GetTempPath & "sysconfigurator\sound.speech.tmp"
  ''' <summary>
  ''' Working file for the [dynamiccompressor] section. It receives the five compressor lines that
  ''' are written as a group for CheckBox22.
  ''' </summary>
  Dim rutrabajo4 As String = System.IO.Path.GetTempPath & "sysconfigurator\dynamiccompressor.tmp"
  ''' <summary>
  ''' Fallback source. Sonido_Load parses it whenever a section's own working file is absent.
  ''' Button2_Click searches its whole text to decide whether to write a commented line for an
  ''' option the user left unset.
  ''' </summary>
  Dim rusystxt As String = System.IO.Path.GetTempPath & "sysconfigurator\sys.tmp"
  ''' <summary>
  ''' InStr results: 0 means not found and any other value is a 1-based position. They are tested as
  ''' booleans with If Posicion Then.
  ''' </summary>
  Dim Posicion, Posicion1 As Integer

  ''' <summary>
  ''' Fills the form in four stages, one per section. Each stage picks its own source file, so
  ''' [sound] may come from its working file while the announcer keys come from sys.tmp. Within a
  ''' stage, every option has its own reader and a full pass over the file, so the last matching
  ''' line decides that control's state. An option whose key is never found keeps the designer
  ''' defaults: both Yes/No boxes clear, the enable box clear, and the combo showing its initial
  ''' text.
  ''' </summary>
  Private Sub Sonido_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
    ' Relabels the controls before any file is read. The call comes before On Error Resume Next,
    ' so that statement does not cover it.
    FunIdioma()

    ' From here to the end of the handler, any run-time error is ignored and execution continues
    ' at the next statement. A file that cannot be opened or read therefore does not stop the form
    ' from showing.
    On Error Resume Next
    'primer archivo rutrabajo
    Dim unarchivo As String
    ' Prefers the [sound] working file left by an earlier Accept, then sys.tmp. With neither file
    ' present, the jump to Quitar skips the whole stage and its controls keep their defaults.
    If System.IO.File.Exists(rutrabajo) Then
      unarchivo = rutrabajo
    ElseIf System.IO.File.Exists(rusystxt) Then
      unarchivo = rusystxt
    Else
      GoTo Quitar
    End If

    ' Eighteen readers are opened on the same file, one for each key parsed below. Each is read
    ' until ReadLine returns Nothing and is closed before the next one starts.
    Dim opcion_txt As System.IO.StreamReader = New System.IO.StreamReader(unarchivo)
    Dim opcion_txt2 As System.IO.StreamReader = New System.IO.StreamReader(unarchivo)
    Dim opcion_txt3 As System.IO.StreamReader = New System.IO.StreamReader(unarchivo)
    Dim opcion_txt4 As System.IO.StreamReader = New System.IO.StreamReader(unarchivo)
    Dim opcion_txt5 As System.IO.StreamReader = New System.IO.StreamReader(unarchivo)
    Dim opcion_txt6 As System.IO.StreamReader = New System.IO.StreamReader(unarchivo)
    Dim opcion_txt7 As System.IO.StreamReader = New System.IO.StreamReader(unarchivo)
    Dim opcion_txt8 As System.IO.StreamReader = New System.IO.StreamReader(unarchivo)
    Dim opcion_txt9 As System.IO.StreamReader = New System.IO.StreamReader(unarchivo)
    Dim sonido1 As System.IO.StreamReader = New System.IO.StreamReader(unarchivo)
    Dim sonido2 As System.IO.StreamReader = New System.IO.StreamReader(unarchivo)
    Dim sonido3 As System.IO.StreamReader = New System.IO.StreamReader(unarchivo)
    Dim sonido4 As System.IO.StreamReader = New System.IO.StreamReader(unarchivo)
    Dim sonido5 As System.IO.StreamReader = New System.IO.StreamReader(unarchivo)
    Dim sonido6 As System.IO.StreamReader = New System.IO.StreamReader(unarchivo)
    Dim sonido7 As System.IO.StreamReader = New System.IO.StreamReader(unarchivo)
    Dim sonido8 As System.IO.StreamReader = New System.IO.StreamReader(unarchivo)
    Dim sonido10 As System.IO.StreamReader = New System.IO.StreamReader(unarchivo)

    ' First pass, for sound_muted. Its mapping is the reverse of the other Yes/No keys: 0 ticks
    ' the Sí box (sound on the keys) and 1 ticks No.
    Linea = opcion_txt.ReadLine
    Do Until Linea Is Nothing
      Dim Parte As String
      Parte = ""
      ' Parte is the text up to and including the last semicolon, or empty when the line has none.
      ' For ;sound_muted=1, InStrRev returns 1 and Parte is ";". For sound_muted=1, InStrRev
      ' returns 0 and Mid with length 0 gives an empty string.
      Parte = Mid(Linea, 1, InStrRev(Linea, ";", , vbTextCompare))
      ' Only a line whose single semicolon is its first character matches the ";" case. A
      ' semicolon later in the line, or spaces before it, gives a different Parte, and the line is
      ' parsed like any other.
      Select Case Parte
        ' Empty branch: lines commented out this way are skipped.
        Case ";"
        Case Else
          'revisa sound_muted
          Posicion = InStr(Linea, "sound_muted=", vbTextCompare)
          ' Matching is by substring and ignores case, so any text may come before the key on the
          ' line, including spaces or a longer name that ends with the same letters.
          If Posicion Then
            Posicion1 = InStr(Linea, "sound_muted=""", vbTextCompare)
            ' Separates key="value" from key=value. The quoted form has to be trimmed at both
            ' ends, while the bare form runs to the end of the line.
            If Posicion1 Then
              ' Jumps past the last occurrence of the key plus its opening quote, 13 characters in
              ' all. For sound_muted="0" the key starts at 1, so Mid starts at 14 and leaves 0".
              Linea = Mid(Linea, InStrRev(Linea, "sound_muted=""", , vbTextCompare) + 13)
              ' Cuts at the last quote in what remains. In 0" that quote is at position 2, so one
              ' character, 0, is kept and anything after the quote is dropped.
              Linea = Mid(Linea, 1, InStrRev(Linea, """", , vbTextCompare) - 1)
            Else
              ' Bare form: 12 characters are skipped, so sound_muted=1 yields 1. Any trailing
              ' text, such as spaces, stays in the value and makes both tests below fail.
              Linea = Mid(Linea, InStrRev(Linea, "sound_muted=", , vbTextCompare) + 12)

            End If
            ' A value other than exactly 0 or 1 ticks neither box. Ticking one box clears its
            ' partner through the CheckedChanged handlers, so a later line in the file overrides
            ' an earlier one.
            If Linea = "0" Then CheckBox1.Checked = True
            If Linea = "1" Then CheckBox1n.Checked = True
          End If

      End Select
      ' Linea now holds the extracted value, so the next line must be read here before the loop
      ' test runs.
      Linea = opcion_txt.ReadLine
    Loop
    opcion_txt.Close()
    ' Pass for os_muted, with the usual mapping: 1 ticks Sí and 0 ticks No. The offsets 10 and 9
    ' are the key's length with and without the opening quote, a pattern every later key follows.
    Linea = opcion_txt2.ReadLine
    Do Until Linea Is Nothing
      Dim Parte As String
      Parte = ""
      Parte = Mid(Linea, 1, InStrRev(Linea, ";", , vbTextCompare))
      Select Case Parte
        Case ";"
        Case Else
          'revisa os_muted
          Posicion = InStr(Linea, "os_muted=", vbTextCompare)
          If Posicion Then
            Posicion1 = InStr(Linea, "os_muted=""", vbTextCompare)
            If Posicion1 Then
              Linea = Mid(Linea, InStrRev(Linea, "os_muted=""", , vbTextCompare) + 10)
              Linea = Mid(Linea, 1, InStrRev(Linea, """", , vbTextCompare) - 1)
            Else
              Linea = Mid(Linea, InStrRev(Linea, "os_muted=", , vbTextCompare) + 9)

            End If
            If Linea = "1" Then CheckBox2.Checked = True
            If Linea = "0" Then CheckBox2n.Checked = True
          End If
      End Select
      Linea = opcion_txt2.ReadLine
    Loop
    opcion_txt2.Close()
    ' Pass for queue_length. For a numeric key, whatever value is found, even one missing from the
    ' combo list, is copied into the combo's Text and the enable box is ticked. Accept then writes
    ' the value back unchanged unless the user edits it.
    Linea = opcion_txt3.ReadLine
    Do Until Linea Is Nothing
      Dim Parte As String
      Parte = ""
      Parte = Mid(Linea, 1, InStrRev(Linea, ";", , vbTextCompare))
      Select Case Parte
        Case ";"
        Case Else
          'revisa queue_length
          Posicion = InStr(Linea, "queue_length=", vbTextCompare)
          If Posicion Then
            Posicion1 = InStr(Linea, "queue_length=""", vbTextCompare)
            If Posicion1 Then
              ' 14 is the length of queue_length=" and 13 the length of queue_length=. For
              ' queue_length="300", Mid starts at 15 and the trim at the closing quote leaves 300.
              Linea = Mid(Linea, InStrRev(Linea, "queue_length=""", , vbTextCompare) + 14)
              Linea = Mid(Linea, 1, InStrRev(Linea, """", , vbTextCompare) - 1)
            Else
              Linea = Mid(Linea, InStrRev(Linea, "queue_length=", , vbTextCompare) + 13)

            End If
            ' Setting Text while the combo lacks focus does not tick the box through
            ' ComboBox3_SelectedIndexChanged. The line after this one ticks it directly.
            ComboBox3.Text = Linea
            CheckBox3.Checked = True
          End If
      End Select
      Linea = opcion_txt3.ReadLine
    Loop
    opcion_txt3.Close()

    ' Pass for os_volume, which fills ComboBox4 and ticks CheckBox4 (master volume).
    Linea = opcion_txt4.ReadLine
    Do Until Linea Is Nothing
      Dim Parte As String
      Parte = ""
      Parte = Mid(Linea, 1, InStrRev(Linea, ";", , vbTextCompare))
      Select Case Parte
        Case ";"
        Case Else
          'revisa os_volume
          Posicion = InStr(Linea, "os_volume=", vbTextCompare)
          If Posicion Then
            Posicion1 = InStr(Linea, "os_volume=""", vbTextCompare)
            If Posicion1 Then
              Linea = Mid(Linea, InStrRev(Linea, "os_volume=""", , vbTextCompare) + 11)
              Linea = Mid(Linea, 1, InStrRev(Linea, """", , vbTextCompare) - 1)
            Else
              Linea = Mid(Linea, InStrRev(Linea, "os_volume=", , vbTextCompare) + 10)

            End If
            ComboBox4.Text = Linea
            CheckBox4.Checked = True
          End If
      End Select
      Linea = opcion_txt4.ReadLine
    Loop
    opcion_txt4.Close()
    ' Pass for voice_volume, which fills ComboBox5. That combo's list tops out at 63, but a larger
    ' value read from the file is still shown and kept as it is.
    Linea = opcion_txt5.ReadLine
    Do Until Linea Is Nothing
      Dim Parte As String
      Parte = ""
      Parte = Mid(Linea, 1, InStrRev(Linea, ";", , vbTextCompare))
      Select Case Parte
        Case ";"
        Case Else
          'revisa voice_volume
          Posicion = InStr(Linea, "voice_volume=", vbTextCompare)
          If Posicion Then
            Posicion1 = InStr(Linea, "voice_volume=""", vbTextCompare)
            If Posicion1 Then
              Linea = Mid(Linea, InStrRev(Linea, "voice_volume=""", , vbTextCompare) + 14)
              Linea = Mid(Linea, 1, InStrRev(Linea, """", , vbTextCompare) - 1)
            Else
              Linea = Mid(Linea, InStrRev(Linea, "voice_volume=", , vbTextCompare) + 13)

            End If
            ComboBox5.Text = Linea
            CheckBox5.Checked = True
          End If
      End Select
      Linea = opcion_txt5.ReadLine
    Loop
    opcion_txt5.Close()
    ' Pass for ding, the chime before voice instructions: 1 ticks Sí and 0 ticks No. The 6 and 5
    ' offsets match ding=" and ding=.
    Linea = opcion_txt6.ReadLine
    Do Until Linea Is Nothing
      Dim Parte As String
      Parte = ""
      Parte = Mid(Linea, 1, InStrRev(Linea, ";", , vbTextCompare))
      Select Case Parte
        Case ";"
        Case Else
          'revisa ding
          Posicion = InStr(Linea, "ding=", vbTextCompare)
          If Posicion Then
            Posicion1 = InStr(Linea, "ding=""", vbTextCompare)
            If Posicion1 Then
              Linea = Mid(Linea, InStrRev(Linea, "ding=""", , vbTextCompare) + 6)
              Linea = Mid(Linea, 1, InStrRev(Linea, """", , vbTextCompare) - 1)
            Else
              Linea = Mid(Linea, InStrRev(Linea, "ding=", , vbTextCompare) + 5)

            End If
            If Linea = "1" Then CheckBox6.Checked = True
            If Linea = "0" Then CheckBox6n.Checked = True
          End If
      End Select
      Linea = opcion_txt6.ReadLine
    Loop
    opcion_txt6.Close()
    ' Pass for dynamic_volume_type, handled as a Yes/No option. Only 0 and 1 are recognised, and
    ' any other value leaves both boxes clear.
    Linea = opcion_txt7.ReadLine
    Do Until Linea Is Nothing
      Dim Parte As String
      Parte = ""
      Parte = Mid(Linea, 1, InStrRev(Linea, ";", , vbTextCompare))
      Select Case Parte
        Case ";"
        Case Else
          'revisa dynamic_volume_type
          Posicion = InStr(Linea, "dynamic_volume_type=", vbTextCompare)
          If Posicion Then
            Posicion1 = InStr(Linea, "dynamic_volume_type=""", vbTextCompare)
            If Posicion1 Then
              Linea = Mid(Linea, InStrRev(Linea, "dynamic_volume_type=""", , vbTextCompare) + 21)
              Linea = Mid(Linea, 1, InStrRev(Linea, """", , vbTextCompare) - 1)
            Else
              Linea = Mid(Linea, InStrRev(Linea, "dynamic_volume_type=", , vbTextCompare) + 20)

            End If
            If Linea = "1" Then CheckBox7.Checked = True
            If Linea = "0" Then CheckBox7n.Checked = True
          End If
      End Select
      Linea = opcion_txt7.ReadLine
    Loop
    opcion_txt7.Close()
    ' Pass for dynamic_volume_minspeed. The quoted key is 25 characters long, so for
    ' dynamic_volume_minspeed="50" the value starts at 26 and the trim leaves 50.
    Linea = opcion_txt8.ReadLine
    Do Until Linea Is Nothing
      Dim Parte As String
      Parte = ""
      Parte = Mid(Linea, 1, InStrRev(Linea, ";", , vbTextCompare))
      Select Case Parte
        Case ";"
        Case Else
          'revisa dynamic_volume_minspeed
          Posicion = InStr(Linea, "dynamic_volume_minspeed=", vbTextCompare)
          If Posicion Then
            Posicion1 = InStr(Linea, "dynamic_volume_minspeed=""", vbTextCompare)
            If Posicion1 Then
              Linea = Mid(Linea, InStrRev(Linea, "dynamic_volume_minspeed=""", , vbTextCompare) + 25)
              Linea = Mid(Linea, 1, InStrRev(Linea, """", , vbTextCompare) - 1)
            Else
              Linea = Mid(Linea, InStrRev(Linea, "dynamic_volume_minspeed=", , vbTextCompare) + 24)

            End If
            ComboBox8.Text = Linea
            CheckBox8.Checked = True
          End If
      End Select
      Linea = opcion_txt8.ReadLine
    Loop
    opcion_txt8.Close()

    ' Pass for dynamic_volume_maxspeed. Its key is as long as the minspeed key, which is why the
    ' offsets 25 and 24 repeat.
    Linea = opcion_txt9.ReadLine
    Do Until Linea Is Nothing
      Dim Parte As String
      Parte = ""
      Parte = Mid(Linea, 1, InStrRev(Linea, ";", , vbTextCompare))
      Select Case Parte
        Case ";"
        Case Else
          'revisa dynamic_volume_maxspeed
          Posicion = InStr(Linea, "dynamic_volume_maxspeed=", vbTextCompare)
          If Posicion Then
            Posicion1 = InStr(Linea, "dynamic_volume_maxspeed=""", vbTextCompare)
            If Posicion1 Then
              Linea = Mid(Linea, InStrRev(Linea, "dynamic_volume_maxspeed=""", , vbTextCompare) + 25)
              Linea = Mid(Linea, 1, InStrRev(Linea, """", , vbTextCompare) - 1)
            Else
              Linea = Mid(Linea, InStrRev(Linea, "dynamic_volume_maxspeed=", , vbTextCompare) + 24)

            End If
            ComboBox9.Text = Linea
            CheckBox9.Checked = True
          End If
      End Select
      Linea = opcion_txt9.ReadLine
    Loop
    opcion_txt9.Close()

    ' Pass for mute_os_key. It fills the key-sound pair in the third group (CheckBox10), which is
    ' separate from sound_muted and CheckBox1: 1 ticks Sí and 0 ticks No.
    Linea = sonido1.ReadLine
    Do Until Linea Is Nothing
      Dim Parte As String
      Parte = ""
      Parte = Mid(Linea, 1, InStrRev(Linea, ";", , vbTextCompare))
      Select Case Parte
        Case ";"
        Case Else
          'revisa mute_os_key
          Posicion = InStr(Linea, "mute_os_key=", vbTextCompare)
          If Posicion Then
            Posicion1 = InStr(Linea, "mute_os_key=""", vbTextCompare)
            If Posicion1 Then
              Linea = Mid(Linea, InStrRev(Linea, "mute_os_key=""", , vbTextCompare) + 13)
              Linea = Mid(Linea, 1, InStrRev(Linea, """", , vbTextCompare) - 1)
            Else
              Linea = Mid(Linea, InStrRev(Linea, "mute_os_key=", , vbTextCompare) + 12)

            End If
            If Linea = "1" Then CheckBox10.Checked = True
            If Linea = "0" Then CheckBox10n.Checked = True
          End If
      End Select
      Linea = sonido1.ReadLine
    Loop
    sonido1.Close()
    ' Pass for wheelsound, which fills the scroll-bar pair CheckBox11: 1 ticks Sí and 0 ticks No.
    Linea = sonido2.ReadLine
    Do Until Linea Is Nothing
      Dim Parte As String
      Parte = ""
      Parte = Mid(Linea, 1, InStrRev(Linea, ";", , vbTextCompare))
      Select Case Parte
        Case ";"
        Case Else
          'revisa wheelsound
          Posicion = InStr(Linea, "wheelsound=", vbTextCompare)
          If Posicion Then
            Posicion1 = InStr(Linea, "wheelsound=""", vbTextCompare)
            If Posicion1 Then
              Linea = Mid(Linea, InStrRev(Linea, "wheelsound=""", , vbTextCompare) + 12)
              Linea = Mid(Linea, 1, InStrRev(Linea, """", , vbTextCompare) - 1)
            Else
              Linea = Mid(Linea, InStrRev(Linea, "wheelsound=", , vbTextCompare) + 11)

            End If
            If Linea = "1" Then CheckBox11.Checked = True
            If Linea = "0" Then CheckBox11n.Checked = True
          End If
      End Select
      Linea = sonido2.ReadLine
    Loop
    sonido2.Close()
    ' Pass for pause_mp3_sooner, which fills ComboBox14, whose list holds 1 and 2.
    Linea = sonido3.ReadLine
    Do Until Linea Is Nothing
      Dim Parte As String
      Parte = ""
      Parte = Mid(Linea, 1, InStrRev(Linea, ";", , vbTextCompare))
      Select Case Parte
        Case ";"
        Case Else
          'revisa pause_mp3_sooner
          Posicion = InStr(Linea, "pause_mp3_sooner=", vbTextCompare)
          If Posicion Then
            Posicion1 = InStr(Linea, "pause_mp3_sooner=""", vbTextCompare)
            If Posicion1 Then
              Linea = Mid(Linea, InStrRev(Linea, "pause_mp3_sooner=""", , vbTextCompare) + 18)
              Linea = Mid(Linea, 1, InStrRev(Linea, """", , vbTextCompare) - 1)
            Else
              Linea = Mid(Linea, InStrRev(Linea, "pause_mp3_sooner=", , vbTextCompare) + 17)

            End If
            ComboBox14.Text = Linea
            CheckBox14.Checked = True
          End If
      End Select
      Linea = sonido3.ReadLine
    Loop
    sonido3.Close()
    ' Pass for guidance_volume, which fills ComboBox16 and ticks CheckBox16.
    Linea = sonido4.ReadLine
    Do Until Linea Is Nothing
      Dim Parte As String
      Parte = ""
      Parte = Mid(Linea, 1, InStrRev(Linea, ";", , vbTextCompare))
      Select Case Parte
        Case ";"
        Case Else
          'revisa guidance_volume
          Posicion = InStr(Linea, "guidance_volume=", vbTextCompare)
          If Posicion Then
            Posicion1 = InStr(Linea, "guidance_volume=""", vbTextCompare)
            If Posicion1 Then
              Linea = Mid(Linea, InStrRev(Linea, "guidance_volume=""", , vbTextCompare) + 17)
              Linea = Mid(Linea, 1, InStrRev(Linea, """", , vbTextCompare) - 1)
            Else
              Linea = Mid(Linea, InStrRev(Linea, "guidance_volume=", , vbTextCompare) + 16)

            End If
            ComboBox16.Text = Linea
            CheckBox16.Checked = True
          End If
      End Select
      Linea = sonido4.ReadLine
    Loop
    sonido4.Close()
    ' Pass for tts_volume, which fills ComboBox17 and ticks CheckBox17.
    Linea = sonido5.ReadLine
    Do Until Linea Is Nothing
      Dim Parte As String
      Parte = ""
      Parte = Mid(Linea, 1, InStrRev(Linea, ";", , vbTextCompare))
      Select Case Parte
        Case ";"
        Case Else
          'revisa tts_volume
          Posicion = InStr(Linea, "tts_volume=", vbTextCompare)
          If Posicion Then
            Posicion1 = InStr(Linea, "tts_volume=""", vbTextCompare)
            If Posicion1 Then
              Linea = Mid(Linea, InStrRev(Linea, "tts_volume=""", , vbTextCompare) + 12)
              Linea = Mid(Linea, 1, InStrRev(Linea, """", , vbTextCompare) - 1)
            Else
              Linea = Mid(Linea, InStrRev(Linea, "tts_volume=", , vbTextCompare) + 11)

            End If
            ComboBox17.Text = Linea
            CheckBox17.Checked = True
          End If
      End Select
      Linea = sonido5.ReadLine
    Loop
    sonido5.Close()
    ' Pass for alarm_volume, which fills ComboBox18 and ticks CheckBox18.
    Linea = sonido6.ReadLine
    Do Until Linea Is Nothing
      Dim Parte As String
      Parte = ""
      Parte = Mid(Linea, 1, InStrRev(Linea, ";", , vbTextCompare))
      Select Case Parte
        Case ";"
        Case Else
          'revisa alarm_volume
          Posicion = InStr(Linea, "alarm_volume=", vbTextCompare)
          If Posicion Then
            Posicion1 = InStr(Linea, "alarm_volume=""", vbTextCompare)
            If Posicion1 Then
              Linea = Mid(Linea, InStrRev(Linea, "alarm_volume=""", , vbTextCompare) + 14)
              Linea = Mid(Linea, 1, InStrRev(Linea, """", , vbTextCompare) - 1)
            Else
              Linea = Mid(Linea, InStrRev(Linea, "alarm_volume=", , vbTextCompare) + 13)

            End If
            ComboBox18.Text = Linea
            CheckBox18.Checked = True
          End If
      End Select
      Linea = sonido6.ReadLine
    Loop
    sonido6.Close()
    ' Pass for effect_volume, which fills ComboBox19 and ticks CheckBox19.
    Linea = sonido7.ReadLine
    Do Until Linea Is Nothing
      Dim Parte As String
      Parte = ""
      Parte = Mid(Linea, 1, InStrRev(Linea, ";", , vbTextCompare))
      Select Case Parte
        Case ";"
        Case Else
          'revisa effect_volume
          Posicion = InStr(Linea, "effect_volume=", vbTextCompare)
          If Posicion Then
            Posicion1 = InStr(Linea, "effect_volume=""", vbTextCompare)
            If Posicion1 Then
              Linea = Mid(Linea, InStrRev(Linea, "effect_volume=""", , vbTextCompare) + 15)
              Linea = Mid(Linea, 1, InStrRev(Linea, """", , vbTextCompare) - 1)
            Else
              Linea = Mid(Linea, InStrRev(Linea, "effect_volume=", , vbTextCompare) + 14)

            End If
            ComboBox19.Text = Linea
            CheckBox19.Checked = True
          End If
      End Select
      Linea = sonido7.ReadLine
    Loop
    sonido7.Close()
    ' Pass for mic_volume, which fills ComboBox20 and ticks CheckBox20.
    Linea = sonido8.ReadLine
    Do Until Linea Is Nothing
      Dim Parte As String
      Parte = ""
      Parte = Mid(Linea, 1, InStrRev(Linea, ";", , vbTextCompare))
      Select Case Parte
        Case ";"
        Case Else
          'revisa mic_volume
          Posicion = InStr(Linea, "mic_volume=", vbTextCompare)
          If Posicion Then
            Posicion1 = InStr(Linea, "mic_volume=""", vbTextCompare)
            If Posicion1 Then
              Linea = Mid(Linea, InStrRev(Linea, "mic_volume=""", , vbTextCompare) + 12)
              Linea = Mid(Linea, 1, InStrRev(Linea, """", , vbTextCompare) - 1)
            Else
              Linea = Mid(Linea, InStrRev(Linea, "mic_volume=", , vbTextCompare) + 11)

            End If
            ComboBox20.Text = Linea
            CheckBox20.Checked = True
          End If
      End Select
      Linea = sonido8.ReadLine
    Loop
    sonido8.Close()
    ' Last [sound] pass, for csv_voice_enabled, which fills the CheckBox26 pair: 1 ticks Sí and 0
    ' ticks No.
    Linea = sonido10.ReadLine
    Do Until Linea Is Nothing
      Dim Parte As String
      Parte = ""
      Parte = Mid(Linea, 1, InStrRev(Linea, ";", , vbTextCompare))
      Select Case Parte
        Case ";"
        Case Else
          'revisa csv_voice_enabled
          Posicion = InStr(Linea, "csv_voice_enabled=", vbTextCompare)
          If Posicion Then
            Posicion1 = InStr(Linea, "csv_voice_enabled=""", vbTextCompare)
            If Posicion1 Then
              Linea = Mid(Linea, InStrRev(Linea, "csv_voice_enabled=""", , vbTextCompare) + 19)
              Linea = Mid(Linea, 1, InStrRev(Linea, """", , vbTextCompare) - 1)
            Else
              Linea = Mid(Linea, InStrRev(Linea, "csv_voice_enabled=", , vbTextCompare) + 18)

            End If
            If Linea = "1" Then CheckBox26.Checked = True
            If Linea = "0" Then CheckBox26n.Checked = True

          End If
      End Select
      Linea = sonido10.ReadLine
    Loop
    sonido10.Close()

' Reached after the [sound] stage, or directly when it had no source. unarchivo is reassigned
' below before it is used again.
Quitar:

    'segundo archivo rutrabajo2
    If System.IO.File.Exists(rutrabajo2) Then
      ' The announcer working file comes first, then sys.tmp. With neither present, the jump to
      ' Quitar2 leaves both GPS pairs clear.
      unarchivo = rutrabajo2
    ElseIf System.IO.File.Exists(rusystxt) Then
      unarchivo = rusystxt
    Else
      GoTo Quitar2
    End If

    ' Two readers, one each for gps_signal_lost and gps_disconnected, the only keys this stage
    ' looks for.
    Dim onoff_txt As System.IO.StreamReader = New System.IO.StreamReader(unarchivo)
    Dim onoff_txt2 As System.IO.StreamReader = New System.IO.StreamReader(unarchivo)
    ' Pass for gps_signal_lost, which fills CheckBox12. 17 is the length of gps_signal_lost=".
    Linea = onoff_txt.ReadLine
    Do Until Linea Is Nothing
      Dim Parte As String
      Parte = ""
      Parte = Mid(Linea, 1, InStrRev(Linea, ";", , vbTextCompare))
      Select Case Parte
        Case ";"
        Case Else
          'revisa gps_signal_lost
          Posicion = InStr(Linea, "gps_signal_lost=", vbTextCompare)
          If Posicion Then
            Posicion1 = InStr(Linea, "gps_signal_lost=""", vbTextCompare)
            If Posicion1 Then
              Linea = Mid(Linea, InStrRev(Linea, "gps_signal_lost=""", , vbTextCompare) + 17)
              Linea = Mid(Linea, 1, InStrRev(Linea, """", , vbTextCompare) - 1)
            Else
              Linea = Mid(Linea, InStrRev(Linea, "gps_signal_lost=", , vbTextCompare) + 16)

            End If
            If Linea = "1" Then CheckBox12.Checked = True
            If Linea = "0" Then CheckBox12n.Checked = True
          End If
      End Select
      Linea = onoff_txt.ReadLine
    Loop
    onoff_txt.Close()
    ' Pass for gps_disconnected, which fills CheckBox13. 18 is the length of gps_disconnected=".
    Linea = onoff_txt2.ReadLine
    Do Until Linea Is Nothing
      Dim Parte As String
      Parte = ""
      Parte = Mid(Linea, 1, InStrRev(Linea, ";", , vbTextCompare))
      Select Case Parte
        Case ";"
        Case Else
          'revisa gps_disconnected
          Posicion = InStr(Linea, "gps_disconnected=", vbTextCompare)
          If Posicion Then
            Posicion1 = InStr(Linea, "gps_disconnected=""", vbTextCompare)
            If Posicion1 Then
              Linea = Mid(Linea, InStrRev(Linea, "gps_disconnected=""", , vbTextCompare) + 18)
              Linea = Mid(Linea, 1, InStrRev(Linea, """", , vbTextCompare) - 1)
            Else
              Linea = Mid(Linea, InStrRev(Linea, "gps_disconnected=", , vbTextCompare) + 17)

            End If
            If Linea = "1" Then CheckBox13.Checked = True
            If Linea = "0" Then CheckBox13n.Checked = True
          End If
      End Select
      Linea = onoff_txt2.ReadLine
    Loop
    onoff_txt2.Close()

' Speech stage. It is reached even when the announcer stage was skipped.
Quitar2:

    ''tercer archivo rutrabajo3
    If System.IO.File.Exists(rutrabajo3) Then
      unarchivo = rutrabajo3
    ElseIf System.IO.File.Exists(rusystxt) Then
      unarchivo = rusystxt
    Else
      GoTo Quitar3
    End If

    ' One reader for delay_msec_between_speeches, which goes to ComboBox15. The offsets 29 and 28
    ' are the key's length with and without the quote.
    Dim voice_txt As System.IO.StreamReader = New System.IO.StreamReader(unarchivo)
    Linea = voice_txt.ReadLine
    Do Until Linea Is Nothing
      Dim Parte As String
      Parte = ""
      Parte = Mid(Linea, 1, InStrRev(Linea, ";", , vbTextCompare))
      Select Case Parte
        Case ";"
        Case Else
          'revisa delay_msec_between_speeches
          Posicion = InStr(Linea, "delay_msec_between_speeches=", vbTextCompare)
          If Posicion Then
            Posicion1 = InStr(Linea, "delay_msec_between_speeches=""", vbTextCompare)
            If Posicion1 Then
              Linea = Mid(Linea, InStrRev(Linea, "delay_msec_between_speeches=""", , vbTextCompare) + 29)
              Linea = Mid(Linea, 1, InStrRev(Linea, """", , vbTextCompare) - 1)
            Else
              Linea = Mid(Linea, InStrRev(Linea, "delay_msec_between_speeches=", , vbTextCompare) + 28)

            End If
            ComboBox15.Text = Linea
            CheckBox15.Checked = True
          End If
      End Select
      Linea = voice_txt.ReadLine
    Loop
    voice_txt.Close()

' Compressor stage, the last one. It decides only whether CheckBox22 is ticked.
Quitar3:

    'Lee archivo dynamiccompressor.tmp'
    If System.IO.File.Exists(rutrabajo4) Then
      unarchivo = rutrabajo4
    ElseIf System.IO.File.Exists(rusystxt) Then
      unarchivo = rusystxt
    Else
      ' With no compressor source the handler ends here and CheckBox22 stays clear.
      Exit Sub
    End If
    ' resultado counts compressor evidence over four passes, and the fifth pass ticks CheckBox22
    ' only if the count is exactly 4 when a gain= line is met. The block Button2_Click writes,
    ' with compressor="1" plus one a0, thrs and ratio line, gives 1+1+1+1 = 4 and ticks the box. A
    ' compressor value of 0 gives 3, and a duplicated a0 line gives 5; both leave the box clear.
    Dim resultado As Integer = 0
    Dim dynamiccompressor As System.IO.StreamReader = New System.IO.StreamReader(unarchivo)
    Dim dynamiccompressor1 As System.IO.StreamReader = New System.IO.StreamReader(unarchivo)
    Dim dynamiccompressor2 As System.IO.StreamReader = New System.IO.StreamReader(unarchivo)
    Dim dynamiccompressor3 As System.IO.StreamReader = New System.IO.StreamReader(unarchivo)
    Dim dynamiccompressor4 As System.IO.StreamReader = New System.IO.StreamReader(unarchivo)
    Linea = dynamiccompressor.ReadLine
    Do Until Linea Is Nothing
      Dim Parte As String
      Parte = ""
      Parte = Mid(Linea, 1, InStrRev(Linea, ";", , vbTextCompare))
      Select Case Parte
        Case ";"
        Case Else
          'revisa compressor
          Posicion = InStr(Linea, "compressor=1", vbTextCompare)
          ' Counts the bare form with the value 1.
          If Posicion Then
            resultado = resultado + 1
          End If
          ' Counts the quoted form. A single line cannot match both forms, because compressor=1 is
          ' not a substring of compressor="1".
          Posicion1 = InStr(Linea, "compressor=""1""", vbTextCompare)
          If Posicion1 Then
            resultado = resultado + 1
          End If
      End Select
      Linea = dynamiccompressor.ReadLine
    Loop
    dynamiccompressor.Close()

    Linea = dynamiccompressor1.ReadLine
    Do Until Linea Is Nothing
      Dim Parte As String
      Parte = ""
      Parte = Mid(Linea, 1, InStrRev(Linea, ";", , vbTextCompare))
      Select Case Parte
        Case ";"
        Case Else
          'revisa a0=
          Posicion = InStr(Linea, "a0=", vbTextCompare)
          ' Any a0= line counts, whatever its value. The same holds for thrs= and ratio= in the
          ' next two passes.
          If Posicion Then
            resultado = resultado + 1
          End If
      End Select
      Linea = dynamiccompressor1.ReadLine
    Loop
    dynamiccompressor1.Close()

    Linea = dynamiccompressor2.ReadLine
    Do Until Linea Is Nothing
      Dim Parte As String
      Parte = ""
      Parte = Mid(Linea, 1, InStrRev(Linea, ";", , vbTextCompare))
      Select Case Parte
        Case ";"
        Case Else
          'revisa thrs=
          Posicion = InStr(Linea, "thrs=", vbTextCompare)
          If Posicion Then
            resultado = resultado + 1
          End If
      End Select
      Linea = dynamiccompressor2.ReadLine
    Loop
    dynamiccompressor2.Close()

    Linea = dynamiccompressor3.ReadLine
    Do Until Linea Is Nothing
      Dim Parte As String
      Parte = ""
      Parte = Mid(Linea, 1, InStrRev(Linea, ";", , vbTextCompare))
      Select Case Parte
        Case ";"
        Case Else
          'revisa ratio=
          Posicion = InStr(Linea, "ratio=", vbTextCompare)
          ' ratio= is matched as a substring too, so a line such as a longer key ending in ratio=
          ' also adds to the count.
          If Posicion Then
            resultado = resultado + 1
          End If
      End Select
      Linea = dynamiccompressor3.ReadLine
    Loop
    dynamiccompressor3.Close()

    Linea = dynamiccompressor4.ReadLine
    Do Until Linea Is Nothing
      Dim Parte As String
      Parte = ""
      Parte = Mid(Linea, 1, InStrRev(Linea, ";", , vbTextCompare))
      Select Case Parte
        Case ";"
        Case Else
          'revisa gain=
          Posicion = InStr(Linea, "gain=", vbTextCompare)
          If Posicion Then
            ' Only the count matters here; the value after gain= is never read.
            If resultado = 4 Then
              CheckBox22.Checked = True
            End If
          End If
      End Select
      Linea = dynamiccompressor4.ReadLine
    Loop
    dynamiccompressor4.Close()

  End Sub

  ''' <summary>
  ''' CheckBox1 and CheckBox1n act as a radio pair that may also be empty. Ticking one clears the
  ''' other, and unticking changes nothing. The empty state means "not chosen", which Button2_Click
  ''' handles differently from an explicit No.
  ''' </summary>
  Private Sub CheckBox1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox1.CheckedChanged
    If CheckBox1.Checked Then
      CheckBox1n.Checked = False
    End If
  End Sub

  ''' <summary>
  ''' Partner of the handler above. Clearing CheckBox1 here fires its handler, but that handler acts
  ''' only on a tick, so the two do not loop.
  ''' </summary>
  Private Sub CheckBox1n_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox1n.CheckedChanged
    If CheckBox1n.Checked Then
      CheckBox1.Checked = False
    End If
  End Sub

  ''' <summary>
  ''' Same exclusive pairing for the os_muted boxes.
  ''' </summary>
  Private Sub CheckBox2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox2.CheckedChanged
    If CheckBox2.Checked Then
      CheckBox2n.Checked = False
    End If
  End Sub

  Private Sub CheckBox2n_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox2n.CheckedChanged
    If CheckBox2n.Checked Then
      CheckBox2.Checked = False
    End If
  End Sub

  ''' <summary>
  ''' Same exclusive pairing for the ding boxes.
  ''' </summary>
  Private Sub CheckBox6_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox6.CheckedChanged
    If CheckBox6.Checked Then
      CheckBox6n.Checked = False
    End If
  End Sub

  Private Sub CheckBox6n_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox6n.CheckedChanged
    If CheckBox6n.Checked Then
      CheckBox6.Checked = False
    End If
  End Sub

  ''' <summary>
  ''' Same exclusive pairing for the dynamic_volume_type boxes.
  ''' </summary>
  Private Sub CheckBox7_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox7.CheckedChanged
    If CheckBox7.Checked Then
      CheckBox7n.Checked = False
    End If
  End Sub

  Private Sub CheckBox7n_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox7n.CheckedChanged
    If CheckBox7n.Checked Then
      CheckBox7.Checked = False
    End If
  End Sub

  ''' <summary>
  ''' Same exclusive pairing for the mute_os_key boxes.
  ''' </summary>
  Private Sub CheckBox10_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox10.CheckedChanged
    If CheckBox10.Checked Then
      CheckBox10n.Checked = False
    End If
  End Sub

  Private Sub CheckBox10n_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox10n.CheckedChanged
    If CheckBox10n.Checked Then
      CheckBox10.Checked = False
    End If
  End Sub

  ''' <summary>
  ''' Same exclusive pairing for the wheelsound boxes.
  ''' </summary>
  Private Sub CheckBox11_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox11.CheckedChanged
    If CheckBox11.Checked Then
      CheckBox11n.Checked = False
    End If
  End Sub

  Private Sub CheckBox11n_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox11n.CheckedChanged
    If CheckBox11n.Checked Then
      CheckBox11.Checked = False
    End If
  End Sub

  ''' <summary>
  ''' Same exclusive pairing for the gps_signal_lost boxes.
  ''' </summary>
  Private Sub CheckBox12_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox12.CheckedChanged
    If CheckBox12.Checked Then
      CheckBox12n.Checked = False
    End If
  End Sub

  Private Sub CheckBox12n_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox12n.CheckedChanged
    If CheckBox12n.Checked Then
      CheckBox12.Checked = False
    End If
  End Sub

  ''' <summary>
  ''' Same exclusive pairing for the gps_disconnected boxes.
  ''' </summary>
  Private Sub CheckBox13_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox13.CheckedChanged
    If CheckBox13.Checked Then
      CheckBox13n.Checked = False
    End If
  End Sub

  Private Sub CheckBox13n_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox13n.CheckedChanged
    If CheckBox13n.Checked Then
      CheckBox13.Checked = False
    End If
  End Sub

  ''' <summary>
  ''' Rewrites all four working files from scratch. A boolean option has three outcomes: Sí writes
  ''' its enabled value, No writes the other value, and neither writes a commented-out line, but
  ''' only when sys.tmp mentions the key and does not already hold it commented. A numeric option
  ''' writes the combo text when its box is ticked and otherwise follows the same commented rule
  ''' with the combo's current text. Files left with only their header are deleted before the form
  ''' closes.
  ''' </summary>
  Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
    Dim contenido As String
    ' "-" stands in for a missing sys.tmp. It contains no key, so every unset option is then left
    ' out of the files entirely.
    Dim sys As String = "-"

    ' The whole file is read into one string, so the later key tests search across all its lines
    ' at once.
    If System.IO.File.Exists(rusystxt) Then
      Dim sys_txt As System.IO.StreamReader = New System.IO.StreamReader(rusystxt)
      contenido = sys_txt.ReadToEnd
      sys_txt.Close()
      sys = contenido
    End If
    'eliminamos el archivo temporal para vaciarlo y rellenarlo
    Dim datos As System.IO.StreamWriter
    Dim datos2 As System.IO.StreamWriter
    Dim datos3 As System.IO.StreamWriter
    Dim datos4 As System.IO.StreamWriter

    ' The old files are deleted and new ones are created with append set to False, so nothing from
    ' a previous Accept survives.
    If System.IO.File.Exists(rutrabajo) Then
      My.Computer.FileSystem.DeleteFile(rutrabajo)
    End If

    If System.IO.File.Exists(rutrabajo2) Then
      My.Computer.FileSystem.DeleteFile(rutrabajo2)
    End If

    If System.IO.File.Exists(rutrabajo3) Then
      My.Computer.FileSystem.DeleteFile(rutrabajo3)
    End If

    If System.IO.File.Exists(rutrabajo4) Then
      My.Computer.FileSystem.DeleteFile(rutrabajo4)
    End If

    ' All four writers stay open together because options are written in form order, not file
    ' order. The GPS keys, for example, go to datos2 in between [sound] keys.
    datos = New System.IO.StreamWriter(rutrabajo, False)
    datos2 = New System.IO.StreamWriter(rutrabajo2, False)
    datos3 = New System.IO.StreamWriter(rutrabajo3, False)
    datos4 = New System.IO.StreamWriter(rutrabajo4, False)

    ' Each file starts with its section header. The cleanup after the writes relies on the header
    ' being the first line.
    datos.WriteLine("[sound]")
    datos.Flush()
    datos2.WriteLine("[sound.announcer]")
    datos2.Flush()
    datos3.WriteLine("[sound.speech]")
    datos3.Flush()
    datos4.WriteLine("[dynamiccompressor]")
    datos4.Flush()

    ' Sí means sound on the keys, so it writes sound_muted="0". Sonido_Load maps 0 back to the Sí
    ' box, which keeps the round trip consistent.
    If CheckBox1.Checked = True Then
      datos.WriteLine("sound_muted=""0""")
      datos.Flush()
    Else
      If CheckBox1n.Checked = True Then
        datos.WriteLine("sound_muted=""1""")
        datos.Flush()
      Else
        'TRABAJAMOSVALOR DEFECTO O SIN ELEGIR NADA EN EL FORMULARIO
        Posicion = InStr(sys, "sound_muted=", vbTextCompare)
        ' InStr searches the whole sys text, not one line at a time. If ;sound_muted= appears
        ' anywhere, nothing is written, even when an active line also exists.
        If Posicion Then
          'Comprobamos que no exista la linea como comentario, en ese caso no hacemos nada
          Posicion = InStr(sys, ";sound_muted=", vbTextCompare)
          ' Writes a commented default. Sonido_Load skips it, so the key stays inactive in the
          ' working file while still being listed.
          If Posicion = 0 Then
            'en caso de NO estar la ponemos comentada en nuestro temporal de trabajo
            datos.WriteLine(";sound_muted=""1""")
            datos.Flush()
          End If
        End If

      End If


    End If

    ' os_muted: Sí writes 1 and No writes 0; if neither is ticked, a commented 0 is written under
    ' the sys.tmp rule.
    If CheckBox2.Checked = True Then
      datos.WriteLine("os_muted=""1""")
      datos.Flush()
    Else
      If CheckBox2n.Checked = True Then
        datos.WriteLine("os_muted=""0""")
        datos.Flush()
      Else
        'TRABAJAMOSVALOR DEFECTO O SIN ELEGIR NADA EN EL FORMULARIO
        Posicion = InStr(sys, "os_muted=", vbTextCompare)
        If Posicion Then
          'Comprobamos que no exista la linea como comentario, en ese caso no hacemos nada
          Posicion = InStr(sys, ";os_muted=", vbTextCompare)
          If Posicion = 0 Then
            'en caso de NO estar la ponemos comentada en nuestro temporal de trabajo
            datos.WriteLine(";os_muted=""0""")
            datos.Flush()
          End If
        End If

      End If

    End If

    ' When the box is unticked, the commented line still carries the combo's Text, which is either
    ' the designer default or a value loaded earlier.
    If CheckBox3.Checked = True Then
      datos.WriteLine("queue_length=""" & ComboBox3.Text & """")
      datos.Flush()
    Else
      'TRABAJAMOSVALOR DEFECTO O SIN ELEGIR NADA EN EL FORMULARIO
      Posicion = InStr(sys, "queue_length=", vbTextCompare)
      If Posicion Then
        'Comprobamos que no exista la linea como comentario, en ese caso no hacemos nada
        Posicion = InStr(sys, ";queue_length=", vbTextCompare)
        If Posicion = 0 Then
          'en caso de NO estar la ponemos comentada en nuestro temporal de trabajo
          datos.WriteLine(";queue_length=""" & ComboBox3.Text & """")
          datos.Flush()
        End If
      End If

    End If

    ' Master volume follows the numeric rule, with ComboBox4 as the value source.
    If CheckBox4.Checked = True Then
      datos.WriteLine("os_volume=""" & ComboBox4.Text & """")
      datos.Flush()
    Else
      'TRABAJAMOSVALOR DEFECTO O SIN ELEGIR NADA EN EL FORMULARIO
      Posicion = InStr(sys, "os_volume=", vbTextCompare)
      If Posicion Then
        'Comprobamos que no exista la linea como comentario, en ese caso no hacemos nada
        Posicion = InStr(sys, ";os_volume=", vbTextCompare)
        If Posicion = 0 Then
          'en caso de NO estar la ponemos comentada en nuestro temporal de trabajo
          datos.WriteLine(";os_volume=""" & ComboBox4.Text & """")
          datos.Flush()
        End If
      End If

    End If

    ' Voice volume follows the numeric rule, with ComboBox5 as the value source.
    If CheckBox5.Checked = True Then
      datos.WriteLine("voice_volume=""" & ComboBox5.Text & """")
      datos.Flush()
    Else
      'TRABAJAMOSVALOR DEFECTO O SIN ELEGIR NADA EN EL FORMULARIO
      Posicion = InStr(sys, "voice_volume=", vbTextCompare)
      If Posicion Then
        'Comprobamos que no exista la linea como comentario, en ese caso no hacemos nada
        Posicion = InStr(sys, ";voice_volume=", vbTextCompare)
        If Posicion = 0 Then
          'en caso de NO estar la ponemos comentada en nuestro temporal de trabajo
          datos.WriteLine(";voice_volume=""" & ComboBox5.Text & """")
          datos.Flush()
        End If
      End If

    End If

    ' ding follows the three-outcome boolean rule, and a commented line carries 0.
    If CheckBox6.Checked = True Then
      datos.WriteLine("ding=""1""")
      datos.Flush()
    Else
      If CheckBox6n.Checked = True Then
        datos.WriteLine("ding=""0""")
        datos.Flush()
      Else
        'TRABAJAMOSVALOR DEFECTO O SIN ELEGIR NADA EN EL FORMULARIO
        Posicion = InStr(sys, "ding=", vbTextCompare)
        If Posicion Then
          'Comprobamos que no exista la linea como comentario, en ese caso no hacemos nada
          Posicion = InStr(sys, ";ding=", vbTextCompare)
          If Posicion = 0 Then
            'en caso de NO estar la ponemos comentada en nuestro temporal de trabajo
            datos.WriteLine(";ding=""0""")
            datos.Flush()
          End If
        End If

      End If

    End If

    ' dynamic_volume_type follows the same three-outcome rule as ding.
    If CheckBox7.Checked = True Then
      datos.WriteLine("dynamic_volume_type=""1""")
      datos.Flush()
    Else
      If CheckBox7n.Checked = True Then
        datos.WriteLine("dynamic_volume_type=""0""")
        datos.Flush()
      Else
        'TRABAJAMOSVALOR DEFECTO O SIN ELEGIR NADA EN EL FORMULARIO
        Posicion = InStr(sys, "dynamic_volume_type=", vbTextCompare)
        If Posicion Then
          'Comprobamos que no exista la linea como comentario, en ese caso no hacemos nada
          Posicion = InStr(sys, ";dynamic_volume_type=", vbTextCompare)
          If Posicion = 0 Then
            'en caso de NO estar la ponemos comentada en nuestro temporal de trabajo
            datos.WriteLine(";dynamic_volume_type=""0""")
            datos.Flush()
          End If
        End If

      End If

    End If

    ' The minimum and maximum speeds are written independently. Nothing here checks that the
    ' minimum is below the maximum.
    If CheckBox8.Checked = True Then
      datos.WriteLine("dynamic_volume_minspeed=""" & ComboBox8.Text & """")
      datos.Flush()
    Else
      'TRABAJAMOSVALOR DEFECTO O SIN ELEGIR NADA EN EL FORMULARIO
      Posicion = InStr(sys, "dynamic_volume_minspeed=", vbTextCompare)
      If Posicion Then
        'Comprobamos que no exista la linea como comentario, en ese caso no hacemos nada
        Posicion = InStr(sys, ";dynamic_volume_minspeed=", vbTextCompare)
        If Posicion = 0 Then
          'en caso de NO estar la ponemos comentada en nuestro temporal de trabajo
          datos.WriteLine(";dynamic_volume_minspeed=""" & ComboBox8.Text & """")
          datos.Flush()
        End If
      End If

    End If

    If CheckBox9.Checked = True Then
      datos.WriteLine("dynamic_volume_maxspeed=""" & ComboBox9.Text & """")
      datos.Flush()
    Else
      'TRABAJAMOSVALOR DEFECTO O SIN ELEGIR NADA EN EL FORMULARIO
      Posicion = InStr(sys, "dynamic_volume_maxspeed=", vbTextCompare)
      If Posicion Then
        'Comprobamos que no exista la linea como comentario, en ese caso no hacemos nada
        Posicion = InStr(sys, ";dynamic_volume_maxspeed=", vbTextCompare)
        If Posicion = 0 Then
          'en caso de NO estar la ponemos comentada en nuestro temporal de trabajo
          datos.WriteLine(";dynamic_volume_maxspeed=""" & ComboBox9.Text & """")
          datos.Flush()
        End If
      End If

    End If

    ' mute_os_key goes to the [sound] file, together with the scroll-bar key.
    If CheckBox10.Checked = True Then
      datos.WriteLine("mute_os_key=""1""")
      datos.Flush()
    Else
      If CheckBox10n.Checked = True Then
        datos.WriteLine("mute_os_key=""0""")
        datos.Flush()
      Else
        'TRABAJAMOSVALOR DEFECTO O SIN ELEGIR NADA EN EL FORMULARIO
        Posicion = InStr(sys, "mute_os_key=", vbTextCompare)
        If Posicion Then
          'Comprobamos que no exista la linea como comentario, en ese caso no hacemos nada
          Posicion = InStr(sys, ";mute_os_key=", vbTextCompare)
          If Posicion = 0 Then
            'en caso de NO estar la ponemos comentada en nuestro temporal de trabajo
            datos.WriteLine(";mute_os_key=""0""")
            datos.Flush()
          End If
        End If

      End If

    End If

    ' wheelsound follows the three-outcome boolean rule, and a commented line carries 0.
    If CheckBox11.Checked = True Then
      datos.WriteLine("wheelsound=""1""")
      datos.Flush()
    Else
      If CheckBox11n.Checked = True Then
        datos.WriteLine("wheelsound=""0""")
        datos.Flush()
      Else
        'TRABAJAMOSVALOR DEFECTO O SIN ELEGIR NADA EN EL FORMULARIO
        Posicion = InStr(sys, "wheelsound=", vbTextCompare)
        If Posicion Then
          'Comprobamos que no exista la linea como comentario, en ese caso no hacemos nada
          Posicion = InStr(sys, ";wheelsound=", vbTextCompare)
          If Posicion = 0 Then
            'en caso de NO estar la ponemos comentada en nuestro temporal de trabajo
            datos.WriteLine(";wheelsound=""0""")
            datos.Flush()
          End If
        End If

      End If

    End If

    ' gps_signal_lost goes to datos2, the announcer file, matching where Sonido_Load reads it
    ' back.
    If CheckBox12.Checked = True Then
      datos2.WriteLine("gps_signal_lost=""1""")
      datos2.Flush()
    Else
      If CheckBox12n.Checked = True Then
        datos2.WriteLine("gps_signal_lost=""0""")
        datos2.Flush()
      Else
        'TRABAJAMOSVALOR DEFECTO O SIN ELEGIR NADA EN EL FORMULARIO
        Posicion = InStr(sys, "gps_signal_lost=", vbTextCompare)
        If Posicion Then
          'Comprobamos que no exista la linea como comentario, en ese caso no hacemos nada
          Posicion = InStr(sys, ";gps_signal_lost=", vbTextCompare)
          If Posicion = 0 Then
            'en caso de NO estar la ponemos comentada en nuestro temporal de trabajo
            datos2.WriteLine(";gps_signal_lost=""0""")
            datos2.Flush()
          End If
        End If

      End If

    End If

    ' gps_disconnected also goes to datos2 and follows the same rule.
    If CheckBox13.Checked = True Then
      datos2.WriteLine("gps_disconnected=""1""")
      datos2.Flush()
    Else
      If CheckBox13n.Checked = True Then
        datos2.WriteLine("gps_disconnected=""0""")
        datos2.Flush()
      Else
        'TRABAJAMOSVALOR DEFECTO O SIN ELEGIR NADA EN EL FORMULARIO
        Posicion = InStr(sys, "gps_disconnected=", vbTextCompare)
        If Posicion Then
          'Comprobamos que no exista la linea como comentario, en ese caso no hacemos nada
          Posicion = InStr(sys, ";gps_disconnected=", vbTextCompare)
          If Posicion = 0 Then
            'en caso de NO estar la ponemos comentada en nuestro temporal de trabajo
            datos2.WriteLine(";gps_disconnected=""0""")
            datos2.Flush()
          End If
        End If

      End If

    End If

    ' pause_mp3_sooner goes to the [sound] file, not the speech file.
    If CheckBox14.Checked = True Then
      datos.WriteLine("pause_mp3_sooner=""" & ComboBox14.Text & """")
      datos.Flush()
    Else
      'TRABAJAMOSVALOR DEFECTO O SIN ELEGIR NADA EN EL FORMULARIO
      Posicion = InStr(sys, "pause_mp3_sooner", vbTextCompare)
      If Posicion Then
        'Comprobamos que no exista la linea como comentario, en ese caso no hacemos nada
        Posicion = InStr(sys, ";pause_mp3_sooner", vbTextCompare)
        If Posicion = 0 Then
          'en caso de NO estar la ponemos comentada en nuestro temporal de trabajo
          datos.WriteLine(";pause_mp3_sooner=""" & ComboBox14.Text & """")
          datos.Flush()
        End If
      End If

    End If

    ' The speech delay is the only option written to datos3.
    If CheckBox15.Checked = True Then
      datos3.WriteLine("delay_msec_between_speeches=""" & ComboBox15.Text & """")
      datos3.Flush()
    Else
      'TRABAJAMOSVALOR DEFECTO O SIN ELEGIR NADA EN EL FORMULARIO
      Posicion = InStr(sys, "delay_msec_between_speeches=", vbTextCompare)
      If Posicion Then
        'Comprobamos que no exista la linea como comentario, en ese caso no hacemos nada
        Posicion = InStr(sys, ";delay_msec_between_speeches=", vbTextCompare)
        If Posicion = 0 Then
          'en caso de NO estar la ponemos comentada en nuestro temporal de trabajo
          datos3.WriteLine(";delay_msec_between_speeches=""" & ComboBox15.Text & """")
          datos3.Flush()
        End If
      End If

    End If

    ' guidance_volume, tts_volume, alarm_volume, effect_volume and mic_volume below all follow the
    ' numeric rule into the [sound] file, each using its own combo.
    If CheckBox16.Checked = True Then
      datos.WriteLine("guidance_volume=""" & ComboBox16.Text & """")
      datos.Flush()
    Else
      'TRABAJAMOSVALOR DEFECTO O SIN ELEGIR NADA EN EL FORMULARIO
      Posicion = InStr(sys, "guidance_volume=", vbTextCompare)
      If Posicion Then
        'Comprobamos que no exista la linea como comentario, en ese caso no hacemos nada
        Posicion = InStr(sys, ";guidance_volume=", vbTextCompare)
        If Posicion = 0 Then
          'en caso de NO estar la ponemos comentada en nuestro temporal de trabajo
          datos.WriteLine(";guidance_volume=""" & ComboBox16.Text & """")
          datos.Flush()
        End If
      End If

    End If

    If CheckBox17.Checked = True Then
      datos.WriteLine("tts_volume=""" & ComboBox17.Text & """")
      datos.Flush()
    Else
      'TRABAJAMOSVALOR DEFECTO O SIN ELEGIR NADA EN EL FORMULARIO
      Posicion = InStr(sys, "tts_volume=", vbTextCompare)
      If Posicion Then
        'Comprobamos que no exista la linea como comentario, en ese caso no hacemos nada
        Posicion = InStr(sys, ";tts_volume=", vbTextCompare)
        If Posicion = 0 Then
          'en caso de NO estar la ponemos comentada en nuestro temporal de trabajo
          datos.WriteLine(";tts_volume=""" & ComboBox17.Text & """")
          datos.Flush()
        End If
      End If

    End If

    If CheckBox18.Checked = True Then
      datos.WriteLine("alarm_volume=""" & ComboBox18.Text & """")
      datos.Flush()
    Else
      'TRABAJAMOSVALOR DEFECTO O SIN ELEGIR NADA EN EL FORMULARIO
      Posicion = InStr(sys, "alarm_volume=", vbTextCompare)
      If Posicion Then
        'Comprobamos que no exista la linea como comentario, en ese caso no hacemos nada
        Posicion = InStr(sys, ";alarm_volume=", vbTextCompare)
        If Posicion = 0 Then
          'en caso de NO estar la ponemos comentada en nuestro temporal de trabajo
          datos.WriteLine(";alarm_volume=""" & ComboBox18.Text & """")
          datos.Flush()
        End If
      End If

    End If

    If CheckBox19.Checked = True Then
      datos.WriteLine("effect_volume=""" & ComboBox19.Text & """")
      datos.Flush()
    Else
      'TRABAJAMOSVALOR DEFECTO O SIN ELEGIR NADA EN EL FORMULARIO
      Posicion = InStr(sys, "effect_volume=", vbTextCompare)
      If Posicion Then
        'Comprobamos que no exista la linea como comentario, en ese caso no hacemos nada
        Posicion = InStr(sys, ";effect_volume=", vbTextCompare)
        If Posicion = 0 Then
          'en caso de NO estar la ponemos comentada en nuestro temporal de trabajo
          datos.WriteLine(";effect_volume=""" & ComboBox19.Text & """")
          datos.Flush()
        End If
      End If

    End If

    If CheckBox20.Checked = True Then
      datos.WriteLine("mic_volume=""" & ComboBox20.Text & """")
      datos.Flush()
    Else
      'TRABAJAMOSVALOR DEFECTO O SIN ELEGIR NADA EN EL FORMULARIO
      Posicion = InStr(sys, "mic_volume=", vbTextCompare)
      If Posicion Then
        'Comprobamos que no exista la linea como comentario, en ese caso no hacemos nada
        Posicion = InStr(sys, ";mic_volume=", vbTextCompare)
        If Posicion = 0 Then
          'en caso de NO estar la ponemos comentada en nuestro temporal de trabajo
          datos.WriteLine(";mic_volume=""" & ComboBox20.Text & """")
          datos.Flush()
        End If
      End If

    End If

    ' csv_voice_enabled is the last [sound] entry and follows the three-outcome boolean rule.
    If CheckBox26.Checked = True Then
      datos.WriteLine("csv_voice_enabled=""1""")
      datos.Flush()
    Else
      If CheckBox26n.Checked = True Then
        datos.WriteLine("csv_voice_enabled=""0""")
        datos.Flush()
      Else
        'TRABAJAMOSVALOR DEFECTO O SIN ELEGIR NADA EN EL FORMULARIO
        Posicion = InStr(sys, "csv_voice_enabled=", vbTextCompare)
        If Posicion Then
          'Comprobamos que no exista la linea como comentario, en ese caso no hacemos nada
          Posicion = InStr(sys, ";csv_voice_enabled=", vbTextCompare)
          If Posicion = 0 Then
            'en caso de NO estar la ponemos comentada en nuestro temporal de trabajo
            datos.WriteLine(";csv_voice_enabled=""0""")
            datos.Flush()
          End If
        End If

      End If

    End If

    ' The five compressor lines are written as one fixed group. Sonido_Load recognises exactly
    ' this set through its count of 4, so changing or dropping one of the first four lines changes
    ' how the box is restored.
    If CheckBox22.Checked = True Then
      datos4.WriteLine("compressor=""1""")
      datos4.WriteLine("a0=""56806""")
      datos4.WriteLine("thrs=""24703""")
      datos4.WriteLine("ratio=""8""")
      datos4.WriteLine("gain=""12""")
      datos4.Flush()
    Else
      'TRABAJAMOSVALOR DEFECTO O SIN ELEGIR NADA EN EL FORMULARIO
      Posicion = InStr(sys, "compressor=", vbTextCompare)
      ' When the box is unticked, the same group is written commented out, under the sys.tmp test
      ' on compressor= alone.
      If Posicion Then
        'Comprobamos que no exista la linea como comentario, en ese caso no hacemos nada
        Posicion = InStr(sys, ";compressor=", vbTextCompare)
        If Posicion = 0 Then
          'en caso de NO estar la ponemos comentada en nuestro temporal de trabajo
          datos4.WriteLine(";compressor=""1""")
          datos4.WriteLine(";a0=""56806""")
          datos4.WriteLine(";thrs=""24703""")
          datos4.WriteLine(";ratio=""8""")
          datos4.WriteLine(";gain=""12""")
          datos4.Flush()
        End If
      End If

    End If

    ' Closing flushes and releases the files before the cleanup below reopens them for reading.
    datos.Close()
    datos2.Close()
    datos3.Close()
    datos4.Close()

    ' The second line of each file decides whether it is kept. ReadLine returns Nothing at the end
    ' of the file, and Nothing compares equal to "" in Visual Basic, so a file holding only its
    ' section header is deleted. For example, with both GPS pairs clear and no GPS keys in
    ' sys.tmp, sound.announcer.tmp contains just [sound.announcer] and is removed.
    Dim leer As System.IO.StreamReader
    If System.IO.File.Exists(rutrabajo) Then
      leer = New System.IO.StreamReader(rutrabajo)
      Linea = leer.ReadLine
      Linea = leer.ReadLine
      leer.Close()
      If Linea = "" Then
        If System.IO.File.Exists(rutrabajo) Then
          My.Computer.FileSystem.DeleteFile(rutrabajo)
        End If
      End If
    End If

    ' The same header-only test for the announcer file.
    If System.IO.File.Exists(rutrabajo2) Then
      leer = New System.IO.StreamReader(rutrabajo2)
      Linea = leer.ReadLine
      Linea = leer.ReadLine
      leer.Close()
      If Linea = "" Then
        If System.IO.File.Exists(rutrabajo2) Then
          My.Computer.FileSystem.DeleteFile(rutrabajo2)
        End If
      End If
    End If

    ' The same header-only test for the speech file.
    If System.IO.File.Exists(rutrabajo3) Then
      leer = New System.IO.StreamReader(rutrabajo3)
      Linea = leer.ReadLine
      Linea = leer.ReadLine
      leer.Close()
      If Linea = "" Then
        If System.IO.File.Exists(rutrabajo3) Then
          My.Computer.FileSystem.DeleteFile(rutrabajo3)
        End If
      End If
    End If

    ' The same header-only test for the compressor file.
    If System.IO.File.Exists(rutrabajo4) Then
      leer = New System.IO.StreamReader(rutrabajo4)
      Linea = leer.ReadLine
      Linea = leer.ReadLine
      leer.Close()
      If Linea = "" Then
        If System.IO.File.Exists(rutrabajo4) Then
          My.Computer.FileSystem.DeleteFile(rutrabajo4)
        End If
      End If
    End If

    ' Closes the dialog without setting a DialogResult. The written files are the only output.
    Me.Close()
  End Sub

  ''' <summary>
  ''' Focused is true only while the user is working the combo, so only a selection made in the list
  ''' ticks the enable box. Text assignments made by Sonido_Load tick the box themselves instead.
  ''' </summary>
  Private Sub ComboBox3_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
    If ComboBox3.Focused Then
      CheckBox3.Checked = True
    End If
  End Sub

  ''' <summary>
  ''' Same focus-guarded tick, for master volume.
  ''' </summary>
  Private Sub ComboBox4_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
    If ComboBox4.Focused Then
      CheckBox4.Checked = True
    End If
  End Sub

  ''' <summary>
  ''' Same focus-guarded tick, for voice volume.
  ''' </summary>
  Private Sub ComboBox5_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox5.SelectedIndexChanged
    If ComboBox5.Focused Then
      CheckBox5.Checked = True
    End If
  End Sub

  ''' <summary>
  ''' Same focus-guarded tick, for minimum speed.
  ''' </summary>
  Private Sub ComboBox8_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox8.SelectedIndexChanged
    If ComboBox8.Focused Then
      CheckBox8.Checked = True
    End If
  End Sub

  ''' <summary>
  ''' Same focus-guarded tick, for maximum speed.
  ''' </summary>
  Private Sub ComboBox9_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox9.SelectedIndexChanged
    If ComboBox9.Focused Then
      CheckBox9.Checked = True
    End If
  End Sub

  ''' <summary>
  ''' Same focus-guarded tick, for pause_mp3_sooner.
  ''' </summary>
  Private Sub ComboBox14_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox14.SelectedIndexChanged
    If ComboBox14.Focused Then
      CheckBox14.Checked = True
    End If
  End Sub

  ''' <summary>
  ''' Same focus-guarded tick, for the speech delay.
  ''' </summary>
  Private Sub ComboBox15_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox15.SelectedIndexChanged
    If ComboBox15.Focused Then
      CheckBox15.Checked = True
    End If
  End Sub

  ''' <summary>
  ''' Same focus-guarded tick, for guidance volume.
  ''' </summary>
  Private Sub ComboBox16_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox16.SelectedIndexChanged
    If ComboBox16.Focused Then
      CheckBox16.Checked = True
    End If
  End Sub

  ''' <summary>
  ''' Same focus-guarded tick, for TTS volume.
  ''' </summary>
  Private Sub ComboBox17_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox17.SelectedIndexChanged
    If ComboBox17.Focused Then
      CheckBox17.Checked = True
    End If
  End Sub

  ''' <summary>
  ''' Same focus-guarded tick, for alarm volume.
  ''' </summary>
  Private Sub ComboBox18_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox18.SelectedIndexChanged
    If ComboBox18.Focused Then
      CheckBox18.Checked = True
    End If
  End Sub

  ''' <summary>
  ''' Same focus-guarded tick, for effect volume.
  ''' </summary>
  Private Sub ComboBox19_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox19.SelectedIndexChanged
    If ComboBox19.Focused Then
      CheckBox19.Checked = True
    End If
  End Sub

  ''' <summary>
  ''' Same focus-guarded tick, for microphone volume.
  ''' </summary>
  Private Sub ComboBox20_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox20.SelectedIndexChanged
    If ComboBox20.Focused Then
      CheckBox20.Checked = True
    End If
  End Sub

  ''' <summary>
  ''' Exclusive pairing for the csv_voice_enabled boxes. As with the other pairs, both may be clear.
  ''' </summary>
  Private Sub CheckBox26_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox26.CheckedChanged
    If CheckBox26.Checked Then
      CheckBox26n.Checked = False
    End If
  End Sub

  Private Sub CheckBox26n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox26n.CheckedChanged
    If CheckBox26n.Checked Then
      CheckBox26.Checked = False
    End If
  End Sub

  ''' <summary>
  ''' Sets Idioma from the first line of LangSPPC, or 5 when that file is absent, then rewrites the
  ''' texts of the labels, option boxes, Sí boxes, GroupBox2, the button and the title. 5 selects
  ''' Spanish, 0 English and 1 French; any other code leaves the designer texts. The No boxes and
  ''' the titles of GroupBox1 and GroupBox3 are not changed by any branch.
  ''' </summary>
  Private Sub FunIdioma()
    ' Reset on every call, so a missing file always yields Spanish.
    Idioma = 5
    If System.IO.File.Exists(LangSPPC) Then
      Dim idioma_txt As System.IO.StreamReader = New System.IO.StreamReader(LangSPPC)
      ' The line is stored as text, and each comparison below converts it to a number.
      Idioma = idioma_txt.ReadLine
      idioma_txt.Close()
    End If
    'Espanol
    If Idioma = 5 Then
      ' The Spanish texts match the designer's, so this branch restores them.
      Label1.Text = "Sonido en las teclas"
      Label11.Text = "Apagar volumen maestro (S.O.)"
      CheckBox3.Text = "Corregir voz entrecortada (en milisegundos)"
      CheckBox5.Text = "Ajuste volumen de la voz guía"
      CheckBox4.Text = "Ajuste volumen maestro"
      Label10.Text = "Ding antes de cada instrucción de voz"
      Label4.Text = "Volumen dinámico"
      CheckBox8.Text = "Ajuste volumen dinámico  Velocidad mínima en Km/h"
      CheckBox9.Text = "Ajuste volumen dinámico  Velocidad máxima en Km/h"
      Label2.Text = "Sin sonido en las teclas"
      Label3.Text = "Sin sonido en la barra de desplazamiento del menú"
      Label6.Text = "Anunciar ""Señal de GPS perdida"""
      Label5.Text = "Anunciar ""GPS desconectado"""
      Label8.Text = "Habilitar voces viejas"
      CheckBox22.Text = "Mayor volumen en las voces TTS"
      CheckBox14.Text = "Corregir demoras en voces TTS (1= un poco, 2= mucho)"
      CheckBox15.Text = "Tiempo (en milisegundos) entre instrucciones"
      CheckBox16.Text = "Ajustar volumen de la voz guía"
      CheckBox17.Text = "Ajustar volumen voces TTS"
      CheckBox18.Text = "Ajustar volumen de alarmas"
      CheckBox19.Text = "Ajustar volumen para efectos"
      CheckBox20.Text = "Ajustar volumen de micrófono"
      CheckBox1.Text = "Sí"
      CheckBox2.Text = "Sí"
      CheckBox6.Text = "Sí"
      CheckBox7.Text = "Sí"
      CheckBox10.Text = "Sí"
      CheckBox11.Text = "Sí"
      CheckBox12.Text = "Sí"
      CheckBox13.Text = "Sí"
      CheckBox26.Text = "Sí"
      GroupBox2.Text = "iGO8 y Primo"
      Button2.Text = "Aceptar"
      Me.Text = "Sonido"
    End If
    'Ingles
    If Idioma = 0 Then
      ' English labels.
      Label1.Text = "Sound keys"
      Label11.Text = "Shut down the master volume (OS)"
      CheckBox3.Text = "Correct a broken voice (in miliseconds)"
      CheckBox5.Text = "Adjusting volume of voice"
      CheckBox4.Text = "Adjusting master volume"
      Label10.Text = "The ding before every voice instruction"
      Label4.Text = "Dynamic volume"
      CheckBox8.Text = "Dynamic volume set minimum speed in km/h"
      CheckBox9.Text = "Dynamic volume set maximum speed in km/h"
      Label2.Text = "No sound on the keys"
      Label3.Text = "No sound on the scroll bar menu"
      Label6.Text = "Announcing ""GPS signal lost"""
      Label5.Text = "Announcing ""GPS disconnected"""
      Label8.Text = "Enable old voices"
      CheckBox22.Text = "High TTS volume"
      CheckBox14.Text = "Correct delays TTS (1= slightly 2= long)"
      CheckBox15.Text = "Time between instructions (in miliseconds)"
      CheckBox16.Text = "Adjusting volume of voice"
      CheckBox17.Text = "Adjust volume TTS"
      CheckBox18.Text = "Adjust alarm volume"
      CheckBox19.Text = "Adjust effects volume"
      CheckBox20.Text = "Adjust microphone volume"
      CheckBox1.Text = "Yes"
      CheckBox2.Text = "Yes"
      CheckBox6.Text = "Yes"
      CheckBox7.Text = "Yes"
      CheckBox10.Text = "Yes"
      CheckBox11.Text = "Yes"
      CheckBox12.Text = "Yes"
      CheckBox13.Text = "Yes"
      CheckBox26.Text = "Yes"
      GroupBox2.Text = "iGO8 and Primo"
      Button2.Text = "OK"
      Me.Text = "Sound"
    End If
    If Idioma = 1 Then 'Frances
      ' French labels, written without accents.
      Label1.Text = "Touche son"
      Label11.Text = "Arreter le volume principal (OS)"
      CheckBox3.Text = "Corriger voix brisee (en milisecondes)"
      CheckBox5.Text = "Reglage volume de voix"
      CheckBox4.Text = "Reglage volume maitre"
      Label10.Text = "Ding avant chaque instruction vocale"
      Label4.Text = "Volume dynamique"
      CheckBox8.Text = "Volume dynamique minimal vitesse en km/h"
      CheckBox9.Text = "Volume dynamique maximum vitesse en km/h"
      Label2.Text = "Pas de son, touches"
      Label3.Text = "Pas de son, touche defilement"
      Label6.Text = "Annoncer ""Perte de signal GPS"""
      Label5.Text = "Annoncer ""GPS deconnecte"""
      Label8.Text = "Activer anciennes voix"
      CheckBox22.Text = "Plus volume TTS"
      CheckBox14.Text = "Corriger retards TTS (1= leger 2= long)"
      CheckBox15.Text = "Delai entre les instructions (en milisecondes)"
      CheckBox16.Text = "Reglage volume de voix guidage"
      CheckBox17.Text = "Reglage volume TTS"
      CheckBox18.Text = "Reglage volume de l'alarme"
      CheckBox19.Text = "Reglage volume effects"
      CheckBox20.Text = "Reglage volume du microphone"
      CheckBox1.Text = "Oui"
      CheckBox2.Text = "Oui"
      CheckBox6.Text = "Oui"
      CheckBox7.Text = "Oui"
      CheckBox10.Text = "Oui"
      CheckBox11.Text = "Oui"
      CheckBox12.Text = "Oui"
      CheckBox13.Text = "Oui"
      CheckBox26.Text = "Oui"
      GroupBox2.Text = "iGO8 et Primo"
      Button2.Text = "OK"
      Me.Text = "Sons"
    End If
  End Sub

End Class
