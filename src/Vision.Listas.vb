' Ties four combo boxes to matching check boxes, so that choosing an entry in a combo box ticks
' the check box with the same number.
Partial Public Class Vision
    Inherits System.Windows.Forms.Form

    Private Sub ComboBox11_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox11.SelectedIndexChanged
        ' The focus test ticks the box only for changes made while the combo box has focus, so
        ' selections set from code while focus is elsewhere leave it unchanged.
        If ComboBox11.Focused = True Then
            ' This handler never unchecks the box.
            CheckBox11.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule as above, for pair 15.
    ''' </summary>
    Private Sub ComboBox15_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox15.SelectedIndexChanged
        If ComboBox15.Focused = True Then
            CheckBox15.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule, for pair 16.
    ''' </summary>
    Private Sub ComboBox16_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox16.SelectedIndexChanged
        If ComboBox16.Focused = True Then
            CheckBox16.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule, for pair 17.
    ''' </summary>
    Private Sub ComboBox17_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox17.SelectedIndexChanged
        If ComboBox17.Focused = True Then
            CheckBox17.Checked = True
        End If
    End Sub
End Class
