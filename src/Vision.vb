' Lets the user pick a value in ComboBox0 and edit a set of paired combo box and check box
' settings, with Funcionlectura run on load and whenever that selection changes. Changing
' ComboBox0 runs three steps in order: funcionescritura first, then the shared field variable
' takes the new text, then Funcionlectura again. Each of ComboBox1 to ComboBox10 ticks the check
' box with the same number when an entry is chosen. Every handler acts only while its combo box
' has focus, so selection changes made from code while focus is elsewhere do nothing.
Partial Public Class Vision
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below attach to whatever control is stored in
    ''' each field; putting a different control in a field moves its handler with it.
    ''' </summary>
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox16 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox15 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox11 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox17 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox0 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CheckBox0 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox14n As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox13n As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox12n As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CheckBox0n As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox19n As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CheckBox19 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox18n As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox18 As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    ''' <summary>
    ''' Holds the current ComboBox0 choice as text; it starts as "1", so the first Funcionlectura
    ''' call on load already has a value, and it is replaced only after funcionescritura has run.
    ''' </summary>
    Dim variable As String = "1"
    Dim Linea As String
    Dim Posicion As Integer
    Dim Posicion1 As Integer
    ''' <summary>
    ''' GetTempPath ends with a directory separator, so plain concatenation gives
    ''' &lt;temp&gt;\sysconfigurator\sys.tmp; the path is fixed when the form is constructed.
    ''' </summary>
    Dim rusystxt As String = System.IO.Path.GetTempPath & "sysconfigurator\sys.tmp"
    Dim rutrabajo2 As String = System.IO.Path.GetTempPath & "sysconfigurator\camera.intersection_zoom.tmp"
    Dim rutrabajo3 As String = System.IO.Path.GetTempPath & "sysconfigurator\camera.roundabout.tmp"

    ''' <summary>
    ''' Runs once, before any user choice, so variable still holds "1" here.
    ''' </summary>
    Private Sub Vision_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Funcionlectura()
    End Sub

    Private Sub ComboBox0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox0.SelectedIndexChanged
        ' SelectedIndexChanged also fires when the selection is changed from code; the focus test
        ' makes such a change do nothing here unless ComboBox0 has focus.
        If ComboBox0.Focused = True Then
            ' Order matters: funcionescritura is called while variable still holds the previous
            ' choice, and Funcionlectura after it holds the new one. For example, switching from
            ' "1" to "2" calls funcionescritura with variable at "1", then Funcionlectura with it
            ' at "2".
            funcionescritura()
            variable = ComboBox0.Text
            Funcionlectura()
        End If
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' If the selection is changed from code while this box lacks focus, CheckBox1 keeps
        ' whatever state it had.
        If ComboBox1.Focused = True Then
            CheckBox1.Checked = True
        End If
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        ' Nothing here ever clears CheckBox2, so moving the selection back to its old value leaves
        ' the box ticked.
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

    Private Sub ComboBox7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox7.SelectedIndexChanged
        If ComboBox7.Focused = True Then
            CheckBox7.Checked = True
        End If
    End Sub

    Private Sub ComboBox8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox8.SelectedIndexChanged
        If ComboBox8.Focused = True Then
            CheckBox8.Checked = True
        End If
    End Sub

    Private Sub ComboBox9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox9.SelectedIndexChanged
        If ComboBox9.Focused = True Then
            CheckBox9.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Like the other pairs, this only ever sets Checked to True, so unticking CheckBox10 is left
    ''' to the user.
    ''' </summary>
    Private Sub ComboBox10_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox10.SelectedIndexChanged
        If ComboBox10.Focused = True Then
            CheckBox10.Checked = True
        End If
    End Sub


End Class
