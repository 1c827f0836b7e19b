''' <summary>
''' Loading checks the radio button equal to the shared ValArrondi, and checking another one stores
''' the step read from its caption, which the forms then pass to mRound for every result they show.
''' </summary>
Public Class Arrondi

    Private Sub Arrondi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = TabTexte(9, Langue)
        RadioButton1.Checked = (ValArrondi = 0.25)
        RadioButton2.Checked = (ValArrondi = 0.125)
        RadioButton3.Checked = (ValArrondi = 0.01F)
    End Sub

    Private Sub RadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged,
        RadioButton2.CheckedChanged, RadioButton3.CheckedChanged
        ' Each button's caption is its step.
        Dim Bouton As RadioButton = sender
        If Bouton.Checked Then ValArrondi = Val(Bouton.Text)
    End Sub

End Class
