''' <summary>
''' Computes the rigid lens power to order from the worn lens's radius and power, a sphere
''' over-refraction at its vertex distance and a new back radius, then shows the new radius beside
''' the rounded power.
''' </summary>
Public Class Rigides

    Private Sub Rigides_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = TabTexte(7, Langue)
        Label1.Text = TabTexte(85, Langue)
        Label2.Text = TabTexte(86, Langue)
        Label3.Text = TabTexte(3, Langue)
        Label4.Text = TabTexte(4, Langue)
        Label5.Text = TabTexte(87, Langue)
        Button1.Text = TabTexte(80, Langue)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        r0 = Val(TextBox1.Text)
        Fv1 = Val(TextBox2.Text)
        SrSph = Val(TextBox3.Text)
        r0Nouveau = Val(TextBox5.Text)
        ' The over-refraction brought to the cornea is added, and the tear lens gains what the new
        ' radius steepens.
        Fv2 = Fv1 + calcDelta(SrSph, Val(TextBox4.Text), 0) - LentLarmes(r0Nouveau, r0, NLarmes)
        ' The radius is shown as typed and only the power goes through mRound, so 7.80, -3.00,
        ' -1.00 at 12 mm and 7.70 show 7.70 -4.50.
        Label6.Text = r0Nouveau.ToString("#0.00") & "      " & mRound(Fv2, ValArrondi).ToString("+#0.00;-#0.00;0.00")
    End Sub

End Class
