' Vision: the camera chosen in ComboBox0 in camera<N>.tmp, and the intersection zoom and
' roundabout sections in their own files.
Module VisionTests
    ''' <summary>
    ''' [camera11] precedes [camera1] with another maxdistance, and ComboBox1 must show 600, so a
    ''' header that only begins with [camera1] must not match. In [camera.roundabout] the commented
    ''' enabled='1' is skipped and the live enabled=0 ticks CheckBox19n.
    ''' </summary>
    Public Sub VisionRoundTrip()
        WriteTmp("sys.tmp", Lines("[camera11]", "maxdistance='999'", "[camera1]", "maxdistance='600'", "minzoom2d=40", ";maxzoom2d='250'", "speedzoom='1'",
            "[camera2]", "maxdistance='700'", "overview_enabled=0",
            "[camera.intersection_zoom]", "enabled='1'", "[camera.roundabout]", ";enabled='1'", "enabled=0"))
        Dim f As Form = Open("Vision")
        Same("600", Ctl(f, "ComboBox1").Text, "[camera1], not [camera11]")
        Same("40", Ctl(f, "ComboBox2").Text)
        Same(False, Ticked(f, "CheckBox3"), "commented maxzoom2d skipped")
        Same(True, Ticked(f, "CheckBox12"))
        Same(True, Ticked(f, "CheckBox18"))
        Same(True, Ticked(f, "CheckBox19n"), "commented enabled skipped")
        Ctl(f, "ComboBox1").Text = "650"
        ' ComboBox1 was edited to 650 before camera 2 is chosen. Camera1.tmp still gets 650 on
        ' accept, beside camera2.tmp, though only camera 2 is shown then.
        Choose(f, "ComboBox0", 2)
        Same("700", Ctl(f, "ComboBox1").Text)
        ' Overview_enabled=0 leaves CheckBox2 clear and ticks CheckBox14n, and ticking CheckBox14
        ' writes '1'.
        Same(False, Ticked(f, "CheckBox2"))
        Same(True, Ticked(f, "CheckBox14n"))
        Tick(f, "CheckBox14", True)
        Tick(f, "CheckBox18n", True)
        Accept(f)
        Same(Lines("[camera1]", "maxdistance='650'", "minzoom2d='40'", "speedzoom='1'"), ReadTmp("camera1.tmp"))
        Same(Lines("[camera2]", "maxdistance='700'", "overview_enabled='1'"), ReadTmp("camera2.tmp"))
        Same(Lines("[camera.intersection_zoom]", "enabled='0'"), ReadTmp("camera.intersection_zoom.tmp"))
        Same(Lines("[camera.roundabout]", "enabled='0'"), ReadTmp("camera.roundabout.tmp"))
        f = Open("Vision")
        Same("650", Ctl(f, "ComboBox1").Text)
        Same(True, Ticked(f, "CheckBox18n"))
        Choose(f, "ComboBox0", 2)
        Same("700", Ctl(f, "ComboBox1").Text)
        Same(True, Ticked(f, "CheckBox14"))
        f.Close()
        ' The maxdistance value lacks its closing quote, and the form must still read 800.
        WriteTmp("camera1.tmp", Lines("[camera1]", "maxdistance='800", "minzoom2d='30'"))
        f = Open("Vision")
        Same("800", Ctl(f, "ComboBox1").Text, "no closing quote")
        Same("30", Ctl(f, "ComboBox2").Text)
    End Sub

    ' With nothing ticked the camera file and both section files are removed on accept.
    Public Sub VisionRemovesEmptyFiles()
        ' With no sys.tmp, only this fragment feeds the form. Unticking its one key leaves camera
        ' 1 and both sections with nothing set.
        WriteTmp("camera.roundabout.tmp", Lines("[camera.roundabout]", "enabled='1'"))
        Dim f As Form = Open("Vision")
        Same(True, Ticked(f, "CheckBox19"))
        Tick(f, "CheckBox19", False)
        Accept(f)
        For Each name As String In {"camera1.tmp", "camera.intersection_zoom.tmp", "camera.roundabout.tmp"}
            Same(False, TmpExists(name), name)
        Next
    End Sub

    ' Each profile box writes all six cameras and switches both sections off, then shows camera 1.
    Public Sub ProfilesWriteEveryCamera()
        ' Each profile box fills ComboBox5 with its own value, 15 or 25, and ticks CheckBox18n.
        ' After accept all six camera files carry maxdistance '500' and the roundabout file holds
        ' enabled '0'.
        For Each profile As String() In {New String() {"CheckBox0", "15"}, New String() {"CheckBox0n", "25"}}
            Dim f As Form = Open("Vision")
            Tick(f, profile(0), True)
            Same(profile(1), Ctl(f, "ComboBox5").Text, profile(0))
            Same(True, Ticked(f, "CheckBox18n"), profile(0))
            Accept(f)
            For Each camera As String In {"1", "11", "2", "21", "3", "31"}
                Has(ReadTmp("camera" & camera & ".tmp"), "maxdistance=" & Q & "500" & Q)
            Next
            Same(Lines("[camera.roundabout]", "enabled='0'"), ReadTmp("camera.roundabout.tmp"))
        Next
    End Sub
End Module
