Public Class Souples

    Private Sub Souples_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = TabTexte(5, Langue)
        GroupBox1.Text = TabTexte(11, Langue)
        Label1.Text = TabTexte(15, Langue)
        Label2.Text = TabTexte(16, Langue)
        Label3.Text = TabTexte(17, Langue)
        Label4.Text = TabTexte(4, Langue)
        Button1.Text = TabTexte(80, Langue)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Sph = Val(TextBox1.Text)
        Cyl = Val(TextBox2.Text)
        Axe = Val(TextBox3.Text)
        ' Each principal meridian is brought from the spectacle plane to the cornea on its own.
        Dim SphLent As Single = calcDelta(Sph, Val(TextBox4.Text), 0)
        Dim CylLent As Single = calcDelta(Sph + Cyl, Val(TextBox4.Text), 0) - SphLent
        Dim SphTexte As String = mRound(SphLent, ValArrondi).ToString("+#0.00;-#0.00;0.00")
        ' As in LentilleTest, below 0.50 D of cylinder only the sphere is shown.
        If Math.Abs(CylLent) < 0.5 Then
            Label5.Text = TabTexte(24, Langue) & vbCrLf & SphTexte
        Else
            Label5.Text = TabTexte(25, Langue) & vbCrLf & SphTexte & "      " &
                mRound(CylLent, ValArrondi).ToString("0.00") & "      " & Axe.ToString("0°")
        End If
    End Sub

End Class
