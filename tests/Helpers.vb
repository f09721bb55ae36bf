' What the tests share: the forms' working folder, joined as the forms join it, and the way the
' program opens a form from its main window.
Module Helpers
    Public ReadOnly Folder As String = Path.GetTempPath() & "sysconfigurator"

    Public Sub Clean()
        If Directory.Exists(Folder) Then Directory.Delete(Folder, True)
        For Each lang As String In {"LangSPPC.tmp", "LangTELRANIX.tmp"}
            If File.Exists(Path.GetTempPath() & lang) Then File.Delete(Path.GetTempPath() & lang)
        Next
        SysConfigurator.Principal.Preparar(New String() {})
    End Sub

    Public ReadOnly Q As String = Chr(34)

    ' The lines of a file as the forms write them, with ' standing for a double quote.
    Public Function Lines(ParamArray text() As String) As String
        Return String.Join(Environment.NewLine, text).Replace("'", Q) & Environment.NewLine
    End Function

    Public Sub WriteTmp(ByVal name As String, ByVal text As String)
        File.WriteAllText(Path.GetTempPath() & "sysconfigurator\" & name, text)
    End Sub

    Public Function ReadTmp(ByVal name As String) As String
        Return File.ReadAllText(Path.GetTempPath() & "sysconfigurator\" & name)
    End Function

    Public Function TmpExists(ByVal name As String) As Boolean
        Return File.Exists(Path.GetTempPath() & "sysconfigurator\" & name)
    End Function

    ' Shows the main window and clicks the button that carries the form's name.
    Public Function Open(ByVal name As String) As Form
        Dim main As New SysConfigurator.Principal()
        main.Show()
        For Each b As Control In main.Controls
            If b.Text = name Then CType(b, Button).PerformClick()
        Next
        Application.DoEvents()
        Return Application.OpenForms(name)
    End Function

    Public Function Ctl(ByVal f As Form, ByVal name As String) As Control
        Return f.Controls.Find(name, True)(0)
    End Function

    Public Function Ticked(ByVal f As Form, ByVal name As String) As Boolean
        Return CType(Ctl(f, name), CheckBox).Checked
    End Function

    Public Sub Tick(ByVal f As Form, ByVal name As String, ByVal value As Boolean)
        CType(Ctl(f, name), CheckBox).Checked = value
    End Sub

    ' Picks an item of a list the way a user does, with the list focused.
    Public Sub Choose(ByVal f As Form, ByVal name As String, ByVal index As Integer)
        Dim list As ComboBox = CType(Ctl(f, name), ComboBox)
        f.Activate()
        list.Focus()
        Application.DoEvents()
        If Not list.Focused Then Throw New Exception(name & " took no focus")
        list.SelectedIndex = index
        Application.DoEvents()
    End Sub

    ' Answers every message box a form shows, as a user pressing OK, and counts them.
    Public Messages As Integer
    Private Answerer As Timer

    Public Sub AnswerMessages()
        Messages = 0
        If Answerer IsNot Nothing Then Return
        Answerer = New Timer() With {.Interval = 50}
        AddHandler Answerer.Tick, Sub()
                                      For Each box As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
                                          If box.Modal Then
                                              Messages += 1
                                              box.Close()
                                          End If
                                      Next
                                  End Sub
        Answerer.Start()
    End Sub

    Public Sub Accept(ByVal f As Form, Optional ByVal button As String = "Button2")
        CType(Ctl(f, button), Button).PerformClick()
        Application.DoEvents()
    End Sub

    Public Sub Same(ByVal expected As Object, ByVal actual As Object, Optional ByVal what As String = "")
        If Not Object.Equals(expected, actual) Then
            Throw New Exception(what & " expected <" & CStr(expected) & "> but was <" & CStr(actual) & ">")
        End If
    End Sub

    Public Sub Has(ByVal text As String, ByVal part As String)
        If Not text.Contains(part) Then Throw New Exception("<" & part & "> not in:" & vbLf & text)
    End Sub

    Public Sub HasNot(ByVal text As String, ByVal part As String)
        If text.Contains(part) Then Throw New Exception("<" & part & "> should not be in:" & vbLf & text)
    End Sub
End Module
