' Energia, _2d, Ruta and Rutas: values read from sys.tmp or the form's own fragment, and the
' fragment written by the accept button.
Module SettingsTests
    ''' <summary>
    ''' Sys.tmp alone feeds the form here. Quoted '80' and unquoted 30 both show without quotes. The
    ''' live powermgm_state=0 ticks CheckBox3, and the later commented ;powermgm_state line is
    ''' passed over. After accept, power.tmp holds every value quoted. Reopening shows the 50 typed
    ''' into ComboBox2 rather than sys.tmp's 30, so power.tmp wins over sys.tmp.
    ''' </summary>
    Public Sub EnergiaRoundTrip()
        WriteTmp("sys.tmp", Lines("[power]", "backlight_day='80'", "backlight_night=30", "powermgm_state=0", ";powermgm_state='1'", "skip_suspend_process_all='1'"))
        Dim f As Form = Open("Energia")
        Same("80", Ctl(f, "ComboBox1").Text)
        Same("30", Ctl(f, "ComboBox2").Text)
        Same(True, Ticked(f, "CheckBox3"), "commented powermgm_state skipped")
        Same(True, Ticked(f, "CheckBox4"))
        Ctl(f, "ComboBox2").Text = "50"
        ' CheckBox4n is the other half of the skip_suspend_process_all pair: ticking it writes '0'
        ' in place of sys.tmp's '1'. On reopen CheckBox4n is ticked and CheckBox4 is clear.
        Tick(f, "CheckBox4n", True)
        Accept(f)
        Same(Lines("[power]", "backlight_day='80'", "backlight_night='50'", "powermgm_state='0'", "skip_suspend_process_all='0'"), ReadTmp("power.tmp"))
        f = Open("Energia")
        Same("50", Ctl(f, "ComboBox2").Text, "power.tmp preferred to sys.tmp")
        Same(True, Ticked(f, "CheckBox4n"))
        Same(False, Ticked(f, "CheckBox4"))
    End Sub

    ' An unticked key is left out; a fragment holding only its header is removed.
    Public Sub UntickedKeysAreLeftOutAndAnEmptyFragmentRemoved()
        WriteTmp("sys.tmp", Lines("[power]", "backlight_day='80'", "[2d]", "maxcarsize='60'", "[route]", "offroad_speed='40'", "[tts]", "tts_buffer='1'"))
        ' Each row gives a form, the checkbox that its one sys.tmp key ticks, and the fragment the
        ' form writes. Unticking that box leaves only the section header, so after accept the
        ' fragment must not exist.
        For Each form As String() In {New String() {"Energia", "CheckBox1", "power.tmp"}, New String() {"_2d", "CheckBox3", "2d.tmp"}, New String() {"Ruta", "CheckBox9", "route.tmp"}, New String() {"TTS", "CheckBox1", "tts.tmp"}}
            Dim f As Form = Open(form(0))
            Same(True, Ticked(f, form(1)), form(0))
            Tick(f, form(1), False)
            Accept(f)
            Same(False, TmpExists(form(2)), form(2))
        Next
    End Sub

    ''' <summary>
    ''' Show_planned_route_arrows=1 ticks CheckBox1, and ticking CheckBox1n writes '0'. ComboBox7
    ''' shows a Spanish label for label_rendering_order, yet the file gets back the raw
    ''' 'shields,texts,icons'.
    ''' </summary>
    Public Sub TwoDRoundTrip()
        WriteTmp("sys.tmp", Lines("[2d]", "show_planned_route_arrows=1", "max_icons_shown='5'", ";maxcarsize='90'", "mincarsize=20", "label_rendering_order='shields,texts,icons'"))
        Dim f As Form = Open("_2d")
        Same(True, Ticked(f, "CheckBox1"))
        Same("5", Ctl(f, "ComboBox2").Text)
        Same(False, Ticked(f, "CheckBox3"), "commented maxcarsize skipped")
        Same("20", Ctl(f, "ComboBox4").Text)
        Same("pantallas, textos, icoons", Ctl(f, "ComboBox7").Text)
        Tick(f, "CheckBox1n", True)
        Ctl(f, "ComboBox2").Text = "7"
        Accept(f)
        Same(Lines("[2d]", "show_planned_route_arrows='0'", "max_icons_shown='7'", "mincarsize='20'", "label_rendering_order='shields,texts,icons'"), ReadTmp("2d.tmp"))
        f = Open("_2d")
        Same(True, Ticked(f, "CheckBox1n"))
        Same("7", Ctl(f, "ComboBox2").Text)
    End Sub

    ''' <summary>
    ''' Route_type 'FAST' shows as RÁPIDO and is written back as FAST. Guidance_at_highway_entry=1
    ''' ticks CheckBox4, and CheckBox4n turns it to '0'.
    ''' </summary>
    Public Sub RutaRoundTrip()
        WriteTmp("sys.tmp", Lines("[route]", "route_type='FAST'", "vehicle_type='car'", "guidance_at_highway_entry=1", ";slow_car_speed='30'", "fast_car_speed=120"))
        Dim f As Form = Open("Ruta")
        Same("RÁPIDO", Ctl(f, "ComboBox1").Text)
        Same("car", Ctl(f, "ComboBox2").Text)
        Same(True, Ticked(f, "CheckBox4"))
        Same(False, Ticked(f, "CheckBox6"), "commented slow_car_speed skipped")
        Same("120", Ctl(f, "ComboBox7").Text)
        Ctl(f, "ComboBox2").Text = "truck"
        Tick(f, "CheckBox4n", True)
        Accept(f)
        Same(Lines("[route]", "route_type='FAST'", "vehicle_type='truck'", "guidance_at_highway_entry='0'", "fast_car_speed='120'"), ReadTmp("route.tmp"))
        f = Open("Ruta")
        Same("truck", Ctl(f, "ComboBox2").Text)
        Same(True, Ticked(f, "CheckBox4n"))
        f.Close()
        ' Route.tmp now holds an unquoted route_type and vehicle_type 'bus'. The unquoted value
        ' must map to the same label, and bus must beat sys.tmp's car.
        WriteTmp("route.tmp", Lines("[route]", "route_type=FAST", "vehicle_type='bus'"))
        f = Open("Ruta")
        Same("RÁPIDO", Ctl(f, "ComboBox1").Text, "unquoted route_type")
        Same("bus", Ctl(f, "ComboBox2").Text)
    End Sub

    ''' <summary>
    ''' Rutas saves through Button1, not the Button2 that Accept presses by default. The commented
    ''' ;data line neither fills ComboBox3 nor reaches folders.tmp, and maps, absent from sys.tmp,
    ''' is written once typed.
    ''' </summary>
    Public Sub RutasRoundTrip()
        WriteTmp("sys.tmp", Lines("[folders]", "app='\SDMMC\iGO8'", "content='\SD\c1'", ";data='\old'", "buildings=\SDMMC\b", "has_secondary_root='0'"))
        Dim f As Form = Open("Rutas")
        Same("\SDMMC\iGO8", Ctl(f, "ComboBox1").Text)
        Same("\SD\c1", Ctl(f, "ComboBox2").Text)
        Same("", Ctl(f, "ComboBox3").Text, "commented data skipped")
        Same("\SDMMC\b", Ctl(f, "ComboBox14").Text)
        Same(True, Ticked(f, "CheckBox11"))
        Ctl(f, "ComboBox2").Text = "\SD\content"
        Ctl(f, "ComboBox13").Text = "\SD\maps"
        Accept(f, "Button1")
        Same(Lines("[folders]", "app='\SDMMC\iGO8'", "content='\SD\content'", "has_secondary_root='0'", "maps='\SD\maps'", "buildings='\SDMMC\b'"), ReadTmp("folders.tmp"))
        f = Open("Rutas")
        Same("\SD\content", Ctl(f, "ComboBox2").Text)
        Same("\SD\maps", Ctl(f, "ComboBox13").Text)
    End Sub

    ' A cleared box becomes a commented key only where sys.tmp holds the key and no commented one.
    Public Sub RutasCommentsAClearedKeyOnlyWhenSysTmpHoldsIt()
        ' Data is held both live and commented, so setting ComboBox3 to Por defecto writes no data
        ' line at all. Content is held only live, so emptying ComboBox2 writes ;content=''.
        ' Unticking CheckBox11 comments out has_secondary_root with its value.
        WriteTmp("sys.tmp", Lines("[folders]", "app='\SDMMC\iGO8'", "content='\SD\c1'", "data='\d'", ";data='\old'", "has_secondary_root='0'"))
        Dim f As Form = Open("Rutas")
        Ctl(f, "ComboBox2").Text = ""
        Ctl(f, "ComboBox3").Text = "Por defecto"
        Tick(f, "CheckBox11", False)
        Accept(f, "Button1")
        Same(Lines("[folders]", "app='\SDMMC\iGO8'", ";content=''", ";has_secondary_root='0'"), ReadTmp("folders.tmp"))
    End Sub

    ''' <summary>
    ''' Clean deletes LangSPPC.tmp, so the first pass shows the Spanish title. A first line of 0 in
    ''' LangSPPC.tmp gives English and 1 gives French.
    ''' </summary>
    Public Sub RutasTextsFollowTheLanguageFile()
        For Each lang As String() In {New String() {Nothing, "Configuración Carpetas y Rutas"}, New String() {"0", "Folders and Pathes configuration"}, New String() {"1", "Chemin dossiers de configuration"}}
            If lang(0) IsNot Nothing Then File.WriteAllText(Path.GetTempPath() & "LangSPPC.tmp", lang(0) & vbCrLf)
            Dim f As Form = Open("Rutas")
            Same(lang(1), f.Text, "LangSPPC " & lang(0))
            f.Close()
        Next
    End Sub
End Module
