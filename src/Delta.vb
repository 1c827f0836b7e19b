''' <summary>
''' Moves a spectacle correction from one vertex distance to another: the click reads the entries
''' into the shared fields, converts the sphere meridian and the sphere-plus-cylinder meridian
''' through calcDelta, and shows the rounded sphere, the rounded difference as cylinder, and the
''' axis unchanged.
''' </summary>
Public Class Delta

    Private Sub Delta_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = TabTexte(4, Langue)
        GroupBox1.Text = TabTexte(11, Langue)
        Label1.Text = TabTexte(15, Langue)
        Label2.Text = TabTexte(16, Langue)
        Label3.Text = TabTexte(17, Langue)
        Label4.Text = TabTexte(82, Langue)
        Label5.Text = TabTexte(83, Langue)
        Button1.Text = TabTexte(80, Langue)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Sph = Val(TextBox1.Text)
        Cyl = Val(TextBox2.Text)
        Axe = Val(TextBox3.Text)
        ' Each principal meridian is moved on its own, since the conversion is not linear.
        Fv1 = calcDelta(Sph, Val(TextBox4.Text), Val(TextBox5.Text))
        Fv2 = calcDelta(Sph + Cyl, Val(TextBox4.Text), Val(TextBox5.Text))
        ' With -8.00 -2.00 x 180 moved from 12 to 0 mm at a 0.25 step, this shows -7.25 -1.75
        ' 180°.
        Label6.Text = mRound(Fv1, ValArrondi).ToString("+#0.00;-#0.00;0.00") & "      " &
            mRound(Fv2 - Fv1, ValArrondi).ToString("0.00") & "      " & Axe.ToString("0°")
    End Sub

End Class
