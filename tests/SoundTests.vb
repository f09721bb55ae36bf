' Sonido's four sound sections and TTS's [tts] section.
Module SoundTests
    ''' <summary>
    ''' Sound_muted='0' ticks CheckBox1, whereas os_muted=1 ticks CheckBox2, so the first pair reads
    ''' the other way round. Each of the four sections is written to a fragment named after it.
    ''' </summary>
    Public Sub SonidoRoundTrip()
        WriteTmp("sys.tmp", Lines("[sound]", "sound_muted='0'", "os_muted=1", "queue_length='300'", ";voice_volume='50'", "tts_volume=80",
            "[sound.announcer]", "gps_signal_lost='1'", "[sound.speech]", "delay_msec_between_speeches=500",
            "[dynamiccompressor]", "compressor='1'", "a0='56806'", "thrs='24703'", "ratio='8'", "gain='12'"))
        Dim f As Form = Open("Sonido")
        Same(True, Ticked(f, "CheckBox1"), "sound_muted 0 is Sí")
        Same(True, Ticked(f, "CheckBox2"))
        Same("300", Ctl(f, "ComboBox3").Text)
        Same(False, Ticked(f, "CheckBox5"), "commented voice_volume skipped")
        Same("80", Ctl(f, "ComboBox17").Text)
        Same(True, Ticked(f, "CheckBox12"))
        Same("500", Ctl(f, "ComboBox15").Text)
        Same(True, Ticked(f, "CheckBox22"), "compressor group")
        Tick(f, "CheckBox1n", True)
        Ctl(f, "ComboBox17").Text = "60"
        ' Unticking the CheckBox22 group comments out every dynamiccompressor key that sys.tmp
        ' held, keeping their values. On reopen the group stays clear because commented lines are
        ' skipped.
        Tick(f, "CheckBox22", False)
        Accept(f)
        Same(Lines("[sound]", "sound_muted='1'", "os_muted='1'", "queue_length='300'", "tts_volume='60'"), ReadTmp("sound.tmp"))
        Same(Lines("[sound.announcer]", "gps_signal_lost='1'"), ReadTmp("sound.announcer.tmp"))
        Same(Lines("[sound.speech]", "delay_msec_between_speeches='500'"), ReadTmp("sound.speech.tmp"))
        Same(Lines("[dynamiccompressor]", ";compressor='1'", ";a0='56806'", ";thrs='24703'", ";ratio='8'", ";gain='12'"), ReadTmp("dynamiccompressor.tmp"))
        f = Open("Sonido")
        Same(True, Ticked(f, "CheckBox1n"))
        Same(False, Ticked(f, "CheckBox1"))
        Same("60", Ctl(f, "ComboBox17").Text)
        Same(False, Ticked(f, "CheckBox22"))
    End Sub

    ' Each section comes from its own fragment or else sys.tmp; a pair left clear is written
    ' commented out where sys.tmp holds the key; a section with nothing to write loses its file.
    Public Sub SonidoSectionsAndPairs()
        ' Sound.tmp exists, so [sound] is read only from it: its os_muted '0' ticks CheckBox2n,
        ' and sys.tmp's ding=1 leaves CheckBox6 clear. [sound.announcer] has no fragment, so its
        ' gps_signal_lost=0 comes from sys.tmp.
        WriteTmp("sys.tmp", Lines("[sound]", "os_muted=1", "ding=1", "[sound.announcer]", "gps_signal_lost=0"))
        WriteTmp("sound.tmp", Lines("[sound]", "os_muted='0'"))
        WriteTmp("sound.speech.tmp", Lines("[sound.speech]"))
        Dim f As Form = Open("Sonido")
        Same(True, Ticked(f, "CheckBox2n"), "sound.tmp preferred to sys.tmp")
        Same(False, Ticked(f, "CheckBox6"), "sys.tmp not read for [sound] beside sound.tmp")
        Same(True, Ticked(f, "CheckBox12n"), "announcer from sys.tmp")
        Tick(f, "CheckBox2n", False)
        Accept(f)
        ' With neither os_muted box ticked, both os_muted and the unset ding are written commented
        ' as '0', since sys.tmp holds them. The header-only sound.speech.tmp is deleted, and
        ' dynamiccompressor.tmp is never made.
        Same(Lines("[sound]", ";os_muted='0'", ";ding='0'"), ReadTmp("sound.tmp"))
        Same(False, TmpExists("sound.speech.tmp"))
        Same(False, TmpExists("dynamiccompressor.tmp"))
    End Sub

    ''' <summary>
    ''' Priority HIGH shows as Alta, and choosing Baja writes LOW. Always_say_road_names='1' ticks
    ''' CheckBox4 but is written back as '3'. Ticking CheckBox2n writes announce_exit_directions '0'
    ''' and leaves CheckBox2 clear on reopen.
    ''' </summary>
    Public Sub TtsRoundTrip()
        WriteTmp("sys.tmp", Lines("[tts]", "tts_buffer='65536'", "announce_exit_directions=1", ";tts_logics=3", "always_say_road_names='1'", "priority='HIGH'"))
        Dim f As Form = Open("TTS")
        Same("65536", Ctl(f, "ComboBox1").Text)
        Same(True, Ticked(f, "CheckBox2"))
        Same(False, Ticked(f, "CheckBox3"), "commented tts_logics skipped")
        Same(True, Ticked(f, "CheckBox4"))
        Same("Alta", Ctl(f, "ComboBox9").Text)
        Tick(f, "CheckBox2n", True)
        Ctl(f, "ComboBox9").Text = "Baja"
        Accept(f)
        Same(Lines("[tts]", "tts_buffer='65536'", "announce_exit_directions='0'", "always_say_road_names='3'", "priority='LOW'"), ReadTmp("tts.tmp"))
        f = Open("TTS")
        Same(True, Ticked(f, "CheckBox2n"))
        Same(False, Ticked(f, "CheckBox2"))
        Same("Baja", Ctl(f, "ComboBox9").Text)
        f.Close()
        ' The unquoted CRITICAL in tts.tmp must still map to Crítica.
        WriteTmp("tts.tmp", Lines("[tts]", "priority=CRITICAL"))
        f = Open("TTS")
        Same("Crítica", Ctl(f, "ComboBox9").Text, "unquoted priority")
    End Sub
End Module
