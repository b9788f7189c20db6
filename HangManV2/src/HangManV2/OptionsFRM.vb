' Edits the dictionary choice and the word-length limits kept in My.Settings. Load copies the
' settings into the controls, and the ValueChanged handlers keep the minimum below the maximum.
' Button1 writes the controls back and closes the form, while Button2 closes it without saving.
Namespace HangManV2
Public Class OptionsFRM

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Checked stores dictionary 1, and unchecked stores 2.
        If (UseMore.Checked) Then
            My.Settings.DictNum = 1
        Else
            My.Settings.DictNum = 2
        End If
        My.Settings.MinWords = minletters.Value
        My.Settings.MaxWords = Maxletters.Value
        Me.Close()
    End Sub

    Private Sub UseMore_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UseMore.CheckedChanged
        If UseMore.Checked = False Then
            ' A NumericUpDown pulls a Value above a new Maximum down to that Maximum.
            Maxletters.Maximum = 21
        Else
            Maxletters.Maximum = 30
        End If
    End Sub

    Private Sub minletters_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles minletters.ValueChanged
        ' Keeps the maximum at least one above the minimum, so a minimum of 5 forces a maximum of
        ' 6 or more.
        Maxletters.Minimum = minletters.Value + 1
    End Sub

    Private Sub Maxletters_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Maxletters.ValueChanged
        minletters.Maximum = Maxletters.Value - 1
    End Sub

    Private Sub OptionsFRM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If My.Settings.DictNum = 1 Then
            UseMore.Checked = True
        Else
            UseMore.Checked = False
        End If
        ' Each assignment fires its ValueChanged handler, which shifts the other control's bounds
        ' as the settings load.
        minletters.Value = My.Settings.MinWords
        Maxletters.Value = My.Settings.MaxWords
    End Sub
End Class
End Namespace
