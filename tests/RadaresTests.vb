' Radares: [speedcam] in speedcam.tmp, each camera category in speedcam_category..N.tmp, the
' language file and the warning files.
Module RadaresTests
    Private ReadOnly Sys As String = Lines("[speedcam]", "Speedcam_max_angle='15'", "Speedcam_snap_distance=300", ";Speedcam_max_lookahead='500'",
        "[speedcam_category:0]", "activated_spoken_type=speech", "activated_speech='Radar'", "approach_beep_sound=!ding",
        "[speedcam_category:10]", "overspeed_spoken_type=speech",
        "[speedcam_category:1]", "activated_spoken_type='none'", ";overspeed_spoken_type=speech", "activated_min_speech_repeat_delay=0",
        "[warning]", "warn_distances='100,200'")

    Public Sub RadaresRoundTrip()
        WriteTmp("sys.tmp", Sys)
        Dim f As Form = Open("Radares")
        Same("15", Ctl(f, "ComboBox1").Text)
        Same("300", Ctl(f, "ComboBox2").Text)
        Same(False, Ticked(f, "CheckBox3"), "commented lookahead skipped")
        Same(True, Ticked(f, "CheckBox6"))
        Same("Radar", Ctl(f, "ComboBox9").Text)
        Same("!ding", Ctl(f, "ComboBox10").Text)
        Tick(f, "CheckBox13", True)
        Choose(f, "ComboBox0", 1)
        Same(True, Ticked(f, "CheckBox6n"))
        Same(True, Ticked(f, "CheckBox8n"))
        Same(False, Ticked(f, "CheckBox13"), "category 1 shows neither category 10 nor its commented line")
        Tick(f, "CheckBox7", True)
        Ctl(f, "ComboBox1").Text = "20"
        Accept(f)
        Same(Lines("[speedcam]", "Speedcam_max_angle='20'", "Speedcam_snap_distance='300'"), ReadTmp("speedcam.tmp"))
        Same(Lines("[speedcam_category:0]", "activated_spoken_type=speech", "activated_speech='Radar'", "approach_beep_sound='!ding'", "overspeed_spoken_type=speech"), ReadTmp("speedcam_category..0.tmp"))
        Same(Lines("[speedcam_category:1]", "activated_spoken_type=none", "approach_beep_spoken_type=speech", "activated_min_speech_repeat_delay=-1"), ReadTmp("speedcam_category..1.tmp"))
        WriteTmp("speedcam_category..1.tmp", ReadTmp("speedcam_category..1.tmp") & "approach_beep_sound=!wheel" & Environment.NewLine)
        f = Open("Radares")
        Same("20", Ctl(f, "ComboBox1").Text)
        Same(True, Ticked(f, "CheckBox13"))
        Choose(f, "ComboBox0", 1)
        Same(True, Ticked(f, "CheckBox7"))
        Same(True, Ticked(f, "CheckBox6n"))
        Same("!wheel", Ctl(f, "ComboBox10").Text, "unquoted beep in a category file")
    End Sub

    ' A category left with nothing to write loses its file; an unticked key that sys.tmp holds
    ' uncommented is written commented out.
    Public Sub CategoryFilesKeepOnlyWhatIsSet()
        WriteTmp("sys.tmp", Sys)
        WriteTmp("speedcam_category..2.tmp", Lines("[speedcam_category:2]"))
        Dim f As Form = Open("Radares")
        Tick(f, "CheckBox6", False)
        Tick(f, "CheckBox9", False)
        Tick(f, "CheckBox10", False)
        Tick(f, "CheckBox2", False)
        Accept(f)
        Same(Lines("[speedcam_category:0]", ";activated_spoken_type=none", ";activated_speech='Radar'", ";approach_beep_sound=none"), ReadTmp("speedcam_category..0.tmp"))
        Same(Lines("[speedcam]", "Speedcam_max_angle='15'", ";Speedcam_snap_distance='300'"), ReadTmp("speedcam.tmp"))
        Same(False, TmpExists("speedcam_category..2.tmp"), "header-only category file")
    End Sub

    Public Sub RadaresTextsFollowTheLanguageFile()
        AnswerMessages()
        For Each lang As String() In {New String() {Nothing, "Aceptar", "Atención. Radar fijo."}, New String() {"0", "OK", "Attention. Fixec camera."}, New String() {"1", "Ok", "Attention. Radars fixes."}}
            If lang(0) IsNot Nothing Then File.WriteAllText(Path.GetTempPath() & "LangTELRANIX.tmp", lang(0) & vbCrLf)
            Dim f As Form = Open("Radares")
            Same(lang(1), Ctl(f, "Button2").Text, "LangTELRANIX " & lang(0))
            ' The all-radars preset names the camera shown in the list in the same language.
            Tick(f, "CheckBox11", True)
            Same(lang(2), Ctl(f, "ComboBox9").Text, "LangTELRANIX " & lang(0))
            Same(0, Messages, "LangTELRANIX " & lang(0))
            f.Close()
        Next
    End Sub

    ' A ticked snap distance or lookahead comments out warn_distances in warning.tmp, or starts a
    ' warning.tmp with it commented.
    Public Sub SnapDistanceCommentsOutWarnDistances()
        AnswerMessages()
        WriteTmp("sys.tmp", Sys)
        Dim f As Form = Open("Radares")
        Accept(f)
        Same(Lines("[warning]", ";warn_distances=''"), ReadTmp("warning.tmp"))
        WriteTmp("warning.tmp", Lines("[warning]", "warn_distances='100,200'"))
        Accept(Open("Radares"))
        Same(Lines("[warning]", ";warn_distances='100,200'", ""), ReadTmp("warning.tmp"))
        Same(1, Messages)
    End Sub

    ' The all-radars preset writes every category and sets four keys in warning.tmp, keeping its
    ' other lines, through warning2.tmp.
    Public Sub AllRadarsPresetWritesEveryCategoryAndTheWarnings()
        AnswerMessages()
        WriteTmp("warning.tmp", Lines("[warning]", "is_spoken='0'", "", "warn_distances='1'"))
        Dim f As Form = Open("Radares")
        Tick(f, "CheckBox11", True)
        Accept(f)
        For i As Integer = 0 To 11
            Has(ReadTmp("speedcam_category.." & i & ".tmp"), "overspeed_spoken_type=speech")
        Next
        Has(ReadTmp("speedcam_category..11.tmp"), "activated_speech='Atención. Radar camuflado de velocidad variable'".Replace("'", Q))
        Same(Lines("[warning]", "warn_distances='1'", "speedcam_warning='1'", "is_spoken='1'", "speedwarn_alt_tolerance='100'", "speedwarn_tolerance='100'"), ReadTmp("warning.tmp"))
        Same(False, TmpExists("warning2.tmp"))
        Same(1, Messages)
        ' A box changed after the preset, then a change of camera, saves the camera shown.
        f = Open("Radares")
        Tick(f, "CheckBox11", True)
        Tick(f, "CheckBox6", False)
        Choose(f, "ComboBox0", 1)
        Has(ReadTmp("speedcam_category..11.tmp"), "activated_speech='Atención. Radar camuflado de velocidad variable'".Replace("'", Q))
        HasNot(ReadTmp("speedcam_category..0.tmp"), "activated_spoken_type=speech")
    End Sub

    ' interc.tmp with a 0 on its first line switches off the snap distance and lookahead; a
    ' single-line interc.tmp is removed on accept.
    Public Sub IntercSwitchesOffSnapDistance()
        WriteTmp("sys.tmp", Sys)
        WriteTmp("interc.tmp", "0" & Environment.NewLine)
        Dim f As Form = Open("Radares")
        Same(False, Ticked(f, "CheckBox2"))
        Accept(f)
        Same(False, TmpExists("interc.tmp"))
        Same(False, TmpExists("warning.tmp"), "nothing to switch off in warning.tmp")
    End Sub
End Module
